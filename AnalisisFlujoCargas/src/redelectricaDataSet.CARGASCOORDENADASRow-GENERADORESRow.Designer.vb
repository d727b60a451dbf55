Option Strict Off
Option Explicit On

Partial Public Class redelectricaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TIPONUDODataTable
        Inherits Global.System.Data.TypedTableBase(Of TIPONUDORow)
        
        Public Event TIPONUDORowDeleting As TIPONUDORowChangeEventHandler
        
        Public Event TIPONUDORowDeleted As TIPONUDORowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTIPONUDORow(ByVal row As TIPONUDORow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTIPONUDORow(ByVal ID As Integer, ByVal DESCRIPCION As String) As TIPONUDORow
            Dim rowTIPONUDORow As TIPONUDORow = CType(Me.NewRow,TIPONUDORow)
            Dim columnValuesArray() As Object = New Object() {ID, DESCRIPCION}
            rowTIPONUDORow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTIPONUDORow)
            Return rowTIPONUDORow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TIPONUDODataTable = CType(MyBase.Clone,TIPONUDODataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TIPONUDODataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnDESCRIPCION = MyBase.Columns("DESCRIPCION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDESCRIPCION = New Global.System.Data.DataColumn("DESCRIPCION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDESCRIPCION)
            Me.columnDESCRIPCION.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTIPONUDORow() As TIPONUDORow
            Return CType(Me.NewRow,TIPONUDORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TIPONUDORow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TIPONUDORow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TIPONUDORowChangedEvent) Is Nothing) Then
                RaiseEvent TIPONUDORowChanged(Me, New TIPONUDORowChangeEvent(CType(e.Row,TIPONUDORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TIPONUDORowChangingEvent) Is Nothing) Then
                RaiseEvent TIPONUDORowChanging(Me, New TIPONUDORowChangeEvent(CType(e.Row,TIPONUDORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TIPONUDORowDeletedEvent) Is Nothing) Then
                RaiseEvent TIPONUDORowDeleted(Me, New TIPONUDORowChangeEvent(CType(e.Row,TIPONUDORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TIPONUDORowDeletingEvent) Is Nothing) Then
                RaiseEvent TIPONUDORowDeleting(Me, New TIPONUDORowChangeEvent(CType(e.Row,TIPONUDORow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTIPONUDORow(ByVal row As TIPONUDORow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As redelectricaDataSet = New redelectricaDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TIPONUDODataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CARGASCOORDENADASRow
        Inherits Global.System.Data.DataRow
        
        Private tableCARGASCOORDENADAS As CARGASCOORDENADASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCARGASCOORDENADAS = CType(Me.Table,CARGASCOORDENADASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCARGA() As String
            Get
                Try 
                    Return CType(Me(Me.tableCARGASCOORDENADAS.IDCARGAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDCARGA' de la tabla 'CARGASCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCARGASCOORDENADAS.IDCARGAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COORDENADAX() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCARGASCOORDENADAS.COORDENADAXColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COORDENADAX' de la tabla 'CARGASCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCARGASCOORDENADAS.COORDENADAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COORDENADAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCARGASCOORDENADAS.COORDENADAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COORDENADAY' de la tabla 'CARGASCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCARGASCOORDENADAS.COORDENADAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ORIENTACION() As Short
            Get
                Try 
                    Return CType(Me(Me.tableCARGASCOORDENADAS.ORIENTACIONColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ORIENTACION' de la tabla 'CARGASCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCARGASCOORDENADAS.ORIENTACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CARGASRow() As CARGASRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Rel_3E34CF0E_0041_4D4F")),CARGASRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Rel_3E34CF0E_0041_4D4F"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDCARGANull() As Boolean
            Return Me.IsNull(Me.tableCARGASCOORDENADAS.IDCARGAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDCARGANull()
            Me(Me.tableCARGASCOORDENADAS.IDCARGAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOORDENADAXNull() As Boolean
            Return Me.IsNull(Me.tableCARGASCOORDENADAS.COORDENADAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOORDENADAXNull()
            Me(Me.tableCARGASCOORDENADAS.COORDENADAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOORDENADAYNull() As Boolean
            Return Me.IsNull(Me.tableCARGASCOORDENADAS.COORDENADAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOORDENADAYNull()
            Me(Me.tableCARGASCOORDENADAS.COORDENADAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsORIENTACIONNull() As Boolean
            Return Me.IsNull(Me.tableCARGASCOORDENADAS.ORIENTACIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetORIENTACIONNull()
            Me(Me.tableCARGASCOORDENADAS.ORIENTACIONColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class GENERADORESRow
        Inherits Global.System.Data.DataRow
        
        Private tableGENERADORES As GENERADORESDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGENERADORES = CType(Me.Table,GENERADORESDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDGENERADOR() As String
            Get
                Return CType(Me(Me.tableGENERADORES.IDGENERADORColumn),String)
            End Get
            Set
                Me(Me.tableGENERADORES.IDGENERADORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDNUDO() As String
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORES.IDNUDOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDNUDO' de la tabla 'GENERADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORES.IDNUDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Pg() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORES.PgColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Pg' de la tabla 'GENERADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORES.PgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qg() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORES.QgColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Qg' de la tabla 'GENERADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORES.QgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vregul() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORES.VregulColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Vregul' de la tabla 'GENERADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORES.VregulColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Vprog() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORES.VprogColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Vprog' de la tabla 'GENERADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORES.VprogColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PMAX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORES.PMAXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PMAX' de la tabla 'GENERADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORES.PMAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PMIN() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORES.PMINColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PMIN' de la tabla 'GENERADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORES.PMINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QMAX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORES.QMAXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'QMAX' de la tabla 'GENERADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORES.QMAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QMIN() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORES.QMINColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'QMIN' de la tabla 'GENERADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORES.QMINColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CONEXION() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORES.CONEXIONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CONEXION' de la tabla 'GENERADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORES.CONEXIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUDOSRow() As NUDOSRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("NUDOSGENERADORES")),NUDOSRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("NUDOSGENERADORES"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNUDONull() As Boolean
            Return Me.IsNull(Me.tableGENERADORES.IDNUDOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNUDONull()
            Me(Me.tableGENERADORES.IDNUDOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPgNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORES.PgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPgNull()
            Me(Me.tableGENERADORES.PgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQgNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORES.QgColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQgNull()
            Me(Me.tableGENERADORES.QgColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVregulNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORES.VregulColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVregulNull()
            Me(Me.tableGENERADORES.VregulColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVprogNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORES.VprogColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVprogNull()
            Me(Me.tableGENERADORES.VprogColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPMAXNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORES.PMAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPMAXNull()
            Me(Me.tableGENERADORES.PMAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPMINNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORES.PMINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPMINNull()
            Me(Me.tableGENERADORES.PMINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQMAXNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORES.QMAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQMAXNull()
            Me(Me.tableGENERADORES.QMAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQMINNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORES.QMINColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQMINNull()
            Me(Me.tableGENERADORES.QMINColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCONEXIONNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORES.CONEXIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCONEXIONNull()
            Me(Me.tableGENERADORES.CONEXIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetGENERADORESCOORDENADASRows() As GENERADORESCOORDENADASRow()
            If (Me.Table.ChildRelations("Rel_41B07091_8D00_4B2F") Is Nothing) Then
                Return New GENERADORESCOORDENADASRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Rel_41B07091_8D00_4B2F")),GENERADORESCOORDENADASRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class GENERADORESCOORDENADASRow
        Inherits Global.System.Data.DataRow
        
        Private tableGENERADORESCOORDENADAS As GENERADORESCOORDENADASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGENERADORESCOORDENADAS = CType(Me.Table,GENERADORESCOORDENADASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDGENERADOR() As String
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORESCOORDENADAS.IDGENERADORColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDGENERADOR' de la tabla 'GENERADORESCOORDENADAS' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORESCOORDENADAS.IDGENERADORColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COORDENADAX() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORESCOORDENADAS.COORDENADAXColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COORDENADAX' de la tabla 'GENERADORESCOORDENADAS' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORESCOORDENADAS.COORDENADAXColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
