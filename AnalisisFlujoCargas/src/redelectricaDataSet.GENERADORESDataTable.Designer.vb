Partial Public Class redelectricaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GENERADORESDataTable
        Inherits Global.System.Data.TypedTableBase(Of GENERADORESRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDGENERADORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDGENERADOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDNUDOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDNUDO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VregulColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVregul
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VprogColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVprog
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PMAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPMAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PMINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPMIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QMAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQMAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QMINColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQMIN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CONEXIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONEXION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As GENERADORESRow
            Get
                Return CType(Me.Rows(index),GENERADORESRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddGENERADORESRow(ByVal row As GENERADORESRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddGENERADORESRow(ByVal IDGENERADOR As String, ByVal parentNUDOSRowByNUDOSGENERADORES As NUDOSRow, ByVal Pg As Double, ByVal Qg As Double, ByVal Vregul As Boolean, ByVal Vprog As Double, ByVal PMAX As Double, ByVal PMIN As Double, ByVal QMAX As Double, ByVal QMIN As Double, ByVal CONEXION As Boolean) As GENERADORESRow
            Dim rowGENERADORESRow As GENERADORESRow = CType(Me.NewRow,GENERADORESRow)
            Dim columnValuesArray() As Object = New Object() {IDGENERADOR, Nothing, Pg, Qg, Vregul, Vprog, PMAX, PMIN, QMAX, QMIN, CONEXION}
            If (Not (parentNUDOSRowByNUDOSGENERADORES) Is Nothing) Then
                columnValuesArray(1) = parentNUDOSRowByNUDOSGENERADORES(1)
            End If
            rowGENERADORESRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowGENERADORESRow)
            Return rowGENERADORESRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDGENERADOR(ByVal IDGENERADOR As String) As GENERADORESRow
            Return CType(Me.Rows.Find(New Object() {IDGENERADOR}),GENERADORESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GENERADORESDataTable = CType(MyBase.Clone,GENERADORESDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GENERADORESDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDGENERADOR = MyBase.Columns("IDGENERADOR")
            Me.columnIDNUDO = MyBase.Columns("IDNUDO")
            Me.columnPg = MyBase.Columns("Pg")
            Me.columnQg = MyBase.Columns("Qg")
            Me.columnVregul = MyBase.Columns("Vregul")
            Me.columnVprog = MyBase.Columns("Vprog")
            Me.columnPMAX = MyBase.Columns("PMAX")
            Me.columnPMIN = MyBase.Columns("PMIN")
            Me.columnQMAX = MyBase.Columns("QMAX")
            Me.columnQMIN = MyBase.Columns("QMIN")
            Me.columnCONEXION = MyBase.Columns("CONEXION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDGENERADOR = New Global.System.Data.DataColumn("IDGENERADOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDGENERADOR)
            Me.columnIDNUDO = New Global.System.Data.DataColumn("IDNUDO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDNUDO)
            Me.columnPg = New Global.System.Data.DataColumn("Pg", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPg)
            Me.columnQg = New Global.System.Data.DataColumn("Qg", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQg)
            Me.columnVregul = New Global.System.Data.DataColumn("Vregul", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVregul)
            Me.columnVprog = New Global.System.Data.DataColumn("Vprog", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVprog)
            Me.columnPMAX = New Global.System.Data.DataColumn("PMAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPMAX)
            Me.columnPMIN = New Global.System.Data.DataColumn("PMIN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPMIN)
            Me.columnQMAX = New Global.System.Data.DataColumn("QMAX", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQMAX)
            Me.columnQMIN = New Global.System.Data.DataColumn("QMIN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQMIN)
            Me.columnCONEXION = New Global.System.Data.DataColumn("CONEXION", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONEXION)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDGENERADOR}, true))
            Me.columnIDGENERADOR.AllowDBNull = false
            Me.columnIDGENERADOR.Unique = true
            Me.columnIDGENERADOR.MaxLength = 20
            Me.columnIDNUDO.MaxLength = 20
            Me.columnPg.DefaultValue = CType(0,Double)
            Me.columnQg.DefaultValue = CType(0,Double)
            Me.columnVregul.DefaultValue = CType(true,Boolean)
            Me.columnVprog.DefaultValue = CType(1,Double)
            Me.columnPMAX.DefaultValue = CType(9999,Double)
            Me.columnPMIN.DefaultValue = CType(-9999,Double)
            Me.columnQMAX.DefaultValue = CType(9999,Double)
            Me.columnQMIN.DefaultValue = CType(-9999,Double)
            Me.columnCONEXION.DefaultValue = CType(true,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewGENERADORESRow() As GENERADORESRow
            Return CType(Me.NewRow,GENERADORESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GENERADORESRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GENERADORESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent GENERADORESRowChanged(Me, New GENERADORESRowChangeEvent(CType(e.Row,GENERADORESRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent GENERADORESRowChanging(Me, New GENERADORESRowChangeEvent(CType(e.Row,GENERADORESRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent GENERADORESRowDeleted(Me, New GENERADORESRowChangeEvent(CType(e.Row,GENERADORESRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent GENERADORESRowDeleting(Me, New GENERADORESRowChangeEvent(CType(e.Row,GENERADORESRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveGENERADORESRow(ByVal row As GENERADORESRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As redelectricaDataSet = New redelectricaDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "GENERADORESDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class GENERADORESCOORDENADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of GENERADORESCOORDENADASRow)
        
        Private columnIDGENERADOR As Global.System.Data.DataColumn
        
        Private columnCOORDENADAX As Global.System.Data.DataColumn
        
        Private columnCOORDENADAY As Global.System.Data.DataColumn
        
        Private columnORIENTACION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "GENERADORESCOORDENADAS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDGENERADORColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDGENERADOR
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property COORDENADAXColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOORDENADAX
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property COORDENADAYColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOORDENADAY
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ORIENTACIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnORIENTACION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As GENERADORESCOORDENADASRow
            Get
                Return CType(Me.Rows(index),GENERADORESCOORDENADASRow)
            End Get
        End Property
        
        Public Event GENERADORESCOORDENADASRowChanging As GENERADORESCOORDENADASRowChangeEventHandler
        
        Public Event GENERADORESCOORDENADASRowChanged As GENERADORESCOORDENADASRowChangeEventHandler
        
        Public Event GENERADORESCOORDENADASRowDeleting As GENERADORESCOORDENADASRowChangeEventHandler
        
        Public Event GENERADORESCOORDENADASRowDeleted As GENERADORESCOORDENADASRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddGENERADORESCOORDENADASRow(ByVal row As GENERADORESCOORDENADASRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddGENERADORESCOORDENADASRow(ByVal parentGENERADORESRowByRel_41B07091_8D00_4B2F As GENERADORESRow, ByVal COORDENADAX As Integer, ByVal COORDENADAY As Integer, ByVal ORIENTACION As Short) As GENERADORESCOORDENADASRow
            Dim rowGENERADORESCOORDENADASRow As GENERADORESCOORDENADASRow = CType(Me.NewRow,GENERADORESCOORDENADASRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, COORDENADAX, COORDENADAY, ORIENTACION}
            If (Not (parentGENERADORESRowByRel_41B07091_8D00_4B2F) Is Nothing) Then
                columnValuesArray(0) = parentGENERADORESRowByRel_41B07091_8D00_4B2F(0)
            End If
            rowGENERADORESCOORDENADASRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowGENERADORESCOORDENADASRow)
            Return rowGENERADORESCOORDENADASRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As GENERADORESCOORDENADASDataTable = CType(MyBase.Clone,GENERADORESCOORDENADASDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New GENERADORESCOORDENADASDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDGENERADOR = MyBase.Columns("IDGENERADOR")
            Me.columnCOORDENADAX = MyBase.Columns("COORDENADAX")
            Me.columnCOORDENADAY = MyBase.Columns("COORDENADAY")
            Me.columnORIENTACION = MyBase.Columns("ORIENTACION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDGENERADOR = New Global.System.Data.DataColumn("IDGENERADOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDGENERADOR)
            Me.columnCOORDENADAX = New Global.System.Data.DataColumn("COORDENADAX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOORDENADAX)
            Me.columnCOORDENADAY = New Global.System.Data.DataColumn("COORDENADAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOORDENADAY)
            Me.columnORIENTACION = New Global.System.Data.DataColumn("ORIENTACION", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnORIENTACION)
            Me.columnIDGENERADOR.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewGENERADORESCOORDENADASRow() As GENERADORESCOORDENADASRow
            Return CType(Me.NewRow,GENERADORESCOORDENADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GENERADORESCOORDENADASRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GENERADORESCOORDENADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent GENERADORESCOORDENADASRowChanged(Me, New GENERADORESCOORDENADASRowChangeEvent(CType(e.Row,GENERADORESCOORDENADASRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent GENERADORESCOORDENADASRowChanging(Me, New GENERADORESCOORDENADASRowChangeEvent(CType(e.Row,GENERADORESCOORDENADASRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent GENERADORESCOORDENADASRowDeleted(Me, New GENERADORESCOORDENADASRowChangeEvent(CType(e.Row,GENERADORESCOORDENADASRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent GENERADORESCOORDENADASRowDeleting(Me, New GENERADORESCOORDENADASRowChangeEvent(CType(e.Row,GENERADORESCOORDENADASRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveGENERADORESCOORDENADASRow(ByVal row As GENERADORESCOORDENADASRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
