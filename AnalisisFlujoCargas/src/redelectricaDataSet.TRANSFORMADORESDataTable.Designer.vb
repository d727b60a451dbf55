Option Strict Off
Option Explicit On

Partial Public Class redelectricaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SHUNTSCOORDENADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of SHUNTSCOORDENADASRow)
        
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
            attribute2.FixedValue = "SHUNTSCOORDENADASDataTable"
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
    Public Class TRANSFORMADORESDataTable
        Inherits Global.System.Data.TypedTableBase(Of TRANSFORMADORESRow)
        
        Private columnIDTRAFO As Global.System.Data.DataColumn
        
        Private columnIDNUDO1 As Global.System.Data.DataColumn
        
        Private columnIDNUDO2 As Global.System.Data.DataColumn
        
        Private columnSN As Global.System.Data.DataColumn
        
        Private columnRTRAFO As Global.System.Data.DataColumn
        
        Private columnXTRAFO As Global.System.Data.DataColumn
        
        Private columnTTRAFO As Global.System.Data.DataColumn
        
        Private columnTANGTRAFO As Global.System.Data.DataColumn
        
        Private columnPNUDO1 As Global.System.Data.DataColumn
        
        Private columnPNUDO2 As Global.System.Data.DataColumn
        
        Private columnQNUDO1 As Global.System.Data.DataColumn
        
        Private columnQNUDO2 As Global.System.Data.DataColumn
        
        Private columnCONEXION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TRANSFORMADORES"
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
        Public ReadOnly Property IDTRAFOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTRAFO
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
        Public ReadOnly Property SNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RTRAFOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRTRAFO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property XTRAFOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXTRAFO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TTRAFOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTTRAFO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TANGTRAFOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTANGTRAFO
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As TRANSFORMADORESRow
            Get
                Return CType(Me.Rows(index),TRANSFORMADORESRow)
            End Get
        End Property
        
        Public Event TRANSFORMADORESRowChanging As TRANSFORMADORESRowChangeEventHandler
        
        Public Event TRANSFORMADORESRowChanged As TRANSFORMADORESRowChangeEventHandler
        
        Public Event TRANSFORMADORESRowDeleting As TRANSFORMADORESRowChangeEventHandler
        
        Public Event TRANSFORMADORESRowDeleted As TRANSFORMADORESRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddTRANSFORMADORESRow(ByVal row As TRANSFORMADORESRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddTRANSFORMADORESRow( _
                    ByVal IDTRAFO As String,  _
                    ByVal parentNUDOSRowByNUDOSTRANSFORMADORES As NUDOSRow,  _
                    ByVal parentNUDOSRowByNUDOSTRANSFORMADORES1 As NUDOSRow,  _
                    ByVal SN As Double,  _
                    ByVal RTRAFO As Double,  _
                    ByVal XTRAFO As Double,  _
                    ByVal TTRAFO As Double,  _
                    ByVal TANGTRAFO As Double,  _
                    ByVal PNUDO1 As Double,  _
                    ByVal PNUDO2 As Double,  _
                    ByVal QNUDO1 As Double,  _
                    ByVal QNUDO2 As Double,  _
                    ByVal CONEXION As Boolean) As TRANSFORMADORESRow
            Dim rowTRANSFORMADORESRow As TRANSFORMADORESRow = CType(Me.NewRow,TRANSFORMADORESRow)
            Dim columnValuesArray() As Object = New Object() {IDTRAFO, Nothing, Nothing, SN, RTRAFO, XTRAFO, TTRAFO, TANGTRAFO, PNUDO1, PNUDO2, QNUDO1, QNUDO2, CONEXION}
            If (Not (parentNUDOSRowByNUDOSTRANSFORMADORES) Is Nothing) Then
                columnValuesArray(1) = parentNUDOSRowByNUDOSTRANSFORMADORES(1)
            End If
            If (Not (parentNUDOSRowByNUDOSTRANSFORMADORES1) Is Nothing) Then
                columnValuesArray(2) = parentNUDOSRowByNUDOSTRANSFORMADORES1(1)
            End If
            rowTRANSFORMADORESRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTRANSFORMADORESRow)
            Return rowTRANSFORMADORESRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDTRAFO(ByVal IDTRAFO As String) As TRANSFORMADORESRow
            Return CType(Me.Rows.Find(New Object() {IDTRAFO}),TRANSFORMADORESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TRANSFORMADORESDataTable = CType(MyBase.Clone,TRANSFORMADORESDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TRANSFORMADORESDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDTRAFO = MyBase.Columns("IDTRAFO")
            Me.columnIDNUDO1 = MyBase.Columns("IDNUDO1")
            Me.columnIDNUDO2 = MyBase.Columns("IDNUDO2")
            Me.columnSN = MyBase.Columns("SN")
            Me.columnRTRAFO = MyBase.Columns("RTRAFO")
            Me.columnXTRAFO = MyBase.Columns("XTRAFO")
            Me.columnTTRAFO = MyBase.Columns("TTRAFO")
            Me.columnTANGTRAFO = MyBase.Columns("TANGTRAFO")
            Me.columnPNUDO1 = MyBase.Columns("PNUDO1")
            Me.columnPNUDO2 = MyBase.Columns("PNUDO2")
            Me.columnQNUDO1 = MyBase.Columns("QNUDO1")
            Me.columnQNUDO2 = MyBase.Columns("QNUDO2")
            Me.columnCONEXION = MyBase.Columns("CONEXION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDTRAFO = New Global.System.Data.DataColumn("IDTRAFO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDTRAFO)
            Me.columnIDNUDO1 = New Global.System.Data.DataColumn("IDNUDO1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDNUDO1)
            Me.columnIDNUDO2 = New Global.System.Data.DataColumn("IDNUDO2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDNUDO2)
            Me.columnSN = New Global.System.Data.DataColumn("SN", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSN)
            Me.columnRTRAFO = New Global.System.Data.DataColumn("RTRAFO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRTRAFO)
            Me.columnXTRAFO = New Global.System.Data.DataColumn("XTRAFO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXTRAFO)
            Me.columnTTRAFO = New Global.System.Data.DataColumn("TTRAFO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTTRAFO)
            Me.columnTANGTRAFO = New Global.System.Data.DataColumn("TANGTRAFO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTANGTRAFO)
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
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDTRAFO}, true))
            Me.columnIDTRAFO.AllowDBNull = false
            Me.columnIDTRAFO.Unique = true
            Me.columnIDTRAFO.MaxLength = 20
            Me.columnIDNUDO1.MaxLength = 20
            Me.columnIDNUDO2.MaxLength = 20
            Me.columnSN.DefaultValue = CType(9999,Double)
            Me.columnRTRAFO.DefaultValue = CType(0,Double)
            Me.columnXTRAFO.DefaultValue = CType(0.01,Double)
            Me.columnTTRAFO.DefaultValue = CType(1,Double)
            Me.columnTANGTRAFO.DefaultValue = CType(0,Double)
            Me.columnCONEXION.DefaultValue = CType(true,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewTRANSFORMADORESRow() As TRANSFORMADORESRow
            Return CType(Me.NewRow,TRANSFORMADORESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TRANSFORMADORESRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TRANSFORMADORESRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TRANSFORMADORESRowChangedEvent) Is Nothing) Then
                RaiseEvent TRANSFORMADORESRowChanged(Me, New TRANSFORMADORESRowChangeEvent(CType(e.Row,TRANSFORMADORESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TRANSFORMADORESRowChangingEvent) Is Nothing) Then
                RaiseEvent TRANSFORMADORESRowChanging(Me, New TRANSFORMADORESRowChangeEvent(CType(e.Row,TRANSFORMADORESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TRANSFORMADORESRowDeletedEvent) Is Nothing) Then
                RaiseEvent TRANSFORMADORESRowDeleted(Me, New TRANSFORMADORESRowChangeEvent(CType(e.Row,TRANSFORMADORESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TRANSFORMADORESRowDeletingEvent) Is Nothing) Then
                RaiseEvent TRANSFORMADORESRowDeleting(Me, New TRANSFORMADORESRowChangeEvent(CType(e.Row,TRANSFORMADORESRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveTRANSFORMADORESRow(ByVal row As TRANSFORMADORESRow)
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
            attribute2.FixedValue = "TRANSFORMADORESDataTable"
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
    Partial Public Class TRANSFORMADORESCOORDENADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of TRANSFORMADORESCOORDENADASRow)
        
        Private columnIDTRAFO As Global.System.Data.DataColumn
        
        Private columnCOORDENADAX As Global.System.Data.DataColumn
        
        Private columnCOORDENADAY As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TRANSFORMADORESCOORDENADAS"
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
        Public ReadOnly Property IDTRAFOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDTRAFO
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As TRANSFORMADORESCOORDENADASRow
            Get
                Return CType(Me.Rows(index),TRANSFORMADORESCOORDENADASRow)
            End Get
        End Property
        
        Public Event TRANSFORMADORESCOORDENADASRowChanging As TRANSFORMADORESCOORDENADASRowChangeEventHandler
        
        Public Event TRANSFORMADORESCOORDENADASRowChanged As TRANSFORMADORESCOORDENADASRowChangeEventHandler
        
        Public Event TRANSFORMADORESCOORDENADASRowDeleting As TRANSFORMADORESCOORDENADASRowChangeEventHandler
        
    End Class
    
End Class
