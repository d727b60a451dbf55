Partial Public Class redelectricaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GENERADORESCOORDENADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of GENERADORESCOORDENADASRow)
        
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
            attribute2.FixedValue = "GENERADORESCOORDENADASDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class LINEASDataTable
        Inherits Global.System.Data.TypedTableBase(Of LINEASRow)
        
        Private columnIDLINEA As Global.System.Data.DataColumn
        
        Private columnIDNUDO1 As Global.System.Data.DataColumn
        
        Private columnIDNUDO2 As Global.System.Data.DataColumn
        
        Private columnRLINEA As Global.System.Data.DataColumn
        
        Private columnXLINEA As Global.System.Data.DataColumn
        
        Private columnGLINEA As Global.System.Data.DataColumn
        
        Private columnBLINEA As Global.System.Data.DataColumn
        
        Private columnSN As Global.System.Data.DataColumn
        
        Private columnPNUDO1 As Global.System.Data.DataColumn
        
        Private columnPNUDO2 As Global.System.Data.DataColumn
        
        Private columnQNUDO1 As Global.System.Data.DataColumn
        
        Private columnQNUDO2 As Global.System.Data.DataColumn
        
        Private columnCONEXION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LINEAS"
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
        Public ReadOnly Property IDLINEAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDLINEA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDNUDO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDNUDO1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDNUDO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDNUDO2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RLINEAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRLINEA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XLINEAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXLINEA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GLINEAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGLINEA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BLINEAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBLINEA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PNUDO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPNUDO1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PNUDO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPNUDO2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QNUDO1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQNUDO1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QNUDO2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQNUDO2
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LINEASRow
            Get
                Return CType(Me.Rows(index),LINEASRow)
            End Get
        End Property
        
        Public Event LINEASRowChanging As LINEASRowChangeEventHandler
        
        Public Event LINEASRowChanged As LINEASRowChangeEventHandler
        
        Public Event LINEASRowDeleting As LINEASRowChangeEventHandler
        
        Public Event LINEASRowDeleted As LINEASRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLINEASRow(ByVal row As LINEASRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLINEASRow(ByVal IDLINEA As String, ByVal parentNUDOSRowByNUDOSLINEAS As NUDOSRow, ByVal parentNUDOSRowByNUDOSLINEAS1 As NUDOSRow, ByVal RLINEA As Double, ByVal XLINEA As Double, ByVal GLINEA As Double, ByVal BLINEA As Double, ByVal SN As Double, ByVal PNUDO1 As Double, ByVal PNUDO2 As Double, ByVal QNUDO1 As Double, ByVal QNUDO2 As Double, ByVal CONEXION As Boolean) As LINEASRow
            Dim rowLINEASRow As LINEASRow = CType(Me.NewRow,LINEASRow)
            Dim columnValuesArray() As Object = New Object() {IDLINEA, Nothing, Nothing, RLINEA, XLINEA, GLINEA, BLINEA, SN, PNUDO1, PNUDO2, QNUDO1, QNUDO2, CONEXION}
            If (Not (parentNUDOSRowByNUDOSLINEAS) Is Nothing) Then
                columnValuesArray(1) = parentNUDOSRowByNUDOSLINEAS(1)
            End If
            If (Not (parentNUDOSRowByNUDOSLINEAS1) Is Nothing) Then
                columnValuesArray(2) = parentNUDOSRowByNUDOSLINEAS1(1)
            End If
            rowLINEASRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLINEASRow)
            Return rowLINEASRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDLINEA(ByVal IDLINEA As String) As LINEASRow
            Return CType(Me.Rows.Find(New Object() {IDLINEA}),LINEASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LINEASDataTable = CType(MyBase.Clone,LINEASDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LINEASDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDLINEA = MyBase.Columns("IDLINEA")
            Me.columnIDNUDO1 = MyBase.Columns("IDNUDO1")
            Me.columnIDNUDO2 = MyBase.Columns("IDNUDO2")
            Me.columnRLINEA = MyBase.Columns("RLINEA")
            Me.columnXLINEA = MyBase.Columns("XLINEA")
            Me.columnGLINEA = MyBase.Columns("GLINEA")
            Me.columnBLINEA = MyBase.Columns("BLINEA")
            Me.columnSN = MyBase.Columns("SN")
            Me.columnPNUDO1 = MyBase.Columns("PNUDO1")
            Me.columnPNUDO2 = MyBase.Columns("PNUDO2")
            Me.columnQNUDO1 = MyBase.Columns("QNUDO1")
            Me.columnQNUDO2 = MyBase.Columns("QNUDO2")
            Me.columnCONEXION = MyBase.Columns("CONEXION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDLINEA = New Global.System.Data.DataColumn("IDLINEA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLINEA)
            Me.columnIDNUDO1 = New Global.System.Data.DataColumn("IDNUDO1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDNUDO1)
            Me.columnIDNUDO2 = New Global.System.Data.DataColumn("IDNUDO2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDNUDO2)
            Me.columnRLINEA = New Global.System.Data.DataColumn("RLINEA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRLINEA)
            Me.columnXLINEA = New Global.System.Data.DataColumn("XLINEA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXLINEA)
            Me.columnGLINEA = New Global.System.Data.DataColumn("GLINEA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGLINEA)
            Me.columnBLINEA = New Global.System.Data.DataColumn("BLINEA", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBLINEA)
            Me.columnSN = New Global.System.Data.DataColumn("SN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSN)
            Me.columnPNUDO1 = New Global.System.Data.DataColumn("PNUDO1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNUDO1)
            Me.columnPNUDO2 = New Global.System.Data.DataColumn("PNUDO2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPNUDO2)
            Me.columnQNUDO1 = New Global.System.Data.DataColumn("QNUDO1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQNUDO1)
            Me.columnQNUDO2 = New Global.System.Data.DataColumn("QNUDO2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQNUDO2)
            Me.columnCONEXION = New Global.System.Data.DataColumn("CONEXION", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONEXION)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDLINEA}, true))
            Me.columnIDLINEA.AllowDBNull = false
            Me.columnIDLINEA.Unique = true
            Me.columnIDLINEA.MaxLength = 20
            Me.columnIDNUDO1.MaxLength = 20
            Me.columnIDNUDO2.MaxLength = 20
            Me.columnRLINEA.DefaultValue = CType(0,Double)
            Me.columnXLINEA.DefaultValue = CType(0.01,Double)
            Me.columnGLINEA.DefaultValue = CType(0,Double)
            Me.columnBLINEA.DefaultValue = CType(0,Double)
            Me.columnSN.DefaultValue = CType(9999,Double)
            Me.columnCONEXION.DefaultValue = CType(true,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLINEASRow() As LINEASRow
            Return CType(Me.NewRow,LINEASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LINEASRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LINEASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LINEASRowChangedEvent) Is Nothing) Then
                RaiseEvent LINEASRowChanged(Me, New LINEASRowChangeEvent(CType(e.Row,LINEASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LINEASRowChangingEvent) Is Nothing) Then
                RaiseEvent LINEASRowChanging(Me, New LINEASRowChangeEvent(CType(e.Row,LINEASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LINEASRowDeletedEvent) Is Nothing) Then
                RaiseEvent LINEASRowDeleted(Me, New LINEASRowChangeEvent(CType(e.Row,LINEASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LINEASRowDeletingEvent) Is Nothing) Then
                RaiseEvent LINEASRowDeleting(Me, New LINEASRowChangeEvent(CType(e.Row,LINEASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLINEASRow(ByVal row As LINEASRow)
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
            attribute2.FixedValue = "LINEASDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LINEASCOORDENADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of LINEASCOORDENADASRow)
        
        Private columnIDLINEA As Global.System.Data.DataColumn
        
        Private columnCOORDENADAX As Global.System.Data.DataColumn
        
        Private columnCOORDENADAY As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LINEASCOORDENADAS"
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
        Public ReadOnly Property IDLINEAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDLINEA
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LINEASCOORDENADASRow
            Get
                Return CType(Me.Rows(index),LINEASCOORDENADASRow)
            End Get
        End Property
        
        Public Event LINEASCOORDENADASRowChanging As LINEASCOORDENADASRowChangeEventHandler
        
        Public Event LINEASCOORDENADASRowChanged As LINEASCOORDENADASRowChangeEventHandler
        
        Public Event LINEASCOORDENADASRowDeleting As LINEASCOORDENADASRowChangeEventHandler
        
        Public Event LINEASCOORDENADASRowDeleted As LINEASCOORDENADASRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLINEASCOORDENADASRow(ByVal row As LINEASCOORDENADASRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
