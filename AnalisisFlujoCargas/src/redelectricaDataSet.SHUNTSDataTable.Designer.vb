Option Strict Off
Option Explicit On

Partial Public Class redelectricaDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SHUNTSDataTable
        Inherits Global.System.Data.TypedTableBase(Of SHUNTSRow)
        
        Private columnIDSHUNT As Global.System.Data.DataColumn
        
        Private columnIDNUDO As Global.System.Data.DataColumn
        
        Private columnG As Global.System.Data.DataColumn
        
        Private columnB As Global.System.Data.DataColumn
        
        Private columnPs As Global.System.Data.DataColumn
        
        Private columnQs As Global.System.Data.DataColumn
        
        Private columnCONEXION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SHUNTS"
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
        Public ReadOnly Property IDSHUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDSHUNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDNUDOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDNUDO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnG
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQs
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SHUNTSRow
            Get
                Return CType(Me.Rows(index),SHUNTSRow)
            End Get
        End Property
        
        Public Event SHUNTSRowChanging As SHUNTSRowChangeEventHandler
        
        Public Event SHUNTSRowChanged As SHUNTSRowChangeEventHandler
        
        Public Event SHUNTSRowDeleting As SHUNTSRowChangeEventHandler
        
        Public Event SHUNTSRowDeleted As SHUNTSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSHUNTSRow(ByVal row As SHUNTSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSHUNTSRow(ByVal IDSHUNT As String, ByVal parentNUDOSRowByNUDOSSHUNTS As NUDOSRow, ByVal G As Double, ByVal B As Double, ByVal Ps As Double, ByVal Qs As Double, ByVal CONEXION As Boolean) As SHUNTSRow
            Dim rowSHUNTSRow As SHUNTSRow = CType(Me.NewRow,SHUNTSRow)
            Dim columnValuesArray() As Object = New Object() {IDSHUNT, Nothing, G, B, Ps, Qs, CONEXION}
            If (Not (parentNUDOSRowByNUDOSSHUNTS) Is Nothing) Then
                columnValuesArray(1) = parentNUDOSRowByNUDOSSHUNTS(1)
            End If
            rowSHUNTSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSHUNTSRow)
            Return rowSHUNTSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDSHUNT(ByVal IDSHUNT As String) As SHUNTSRow
            Return CType(Me.Rows.Find(New Object() {IDSHUNT}),SHUNTSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SHUNTSDataTable = CType(MyBase.Clone,SHUNTSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SHUNTSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDSHUNT = MyBase.Columns("IDSHUNT")
            Me.columnIDNUDO = MyBase.Columns("IDNUDO")
            Me.columnG = MyBase.Columns("G")
            Me.columnB = MyBase.Columns("B")
            Me.columnPs = MyBase.Columns("Ps")
            Me.columnQs = MyBase.Columns("Qs")
            Me.columnCONEXION = MyBase.Columns("CONEXION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDSHUNT = New Global.System.Data.DataColumn("IDSHUNT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDSHUNT)
            Me.columnIDNUDO = New Global.System.Data.DataColumn("IDNUDO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDNUDO)
            Me.columnG = New Global.System.Data.DataColumn("G", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG)
            Me.columnB = New Global.System.Data.DataColumn("B", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB)
            Me.columnPs = New Global.System.Data.DataColumn("Ps", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPs)
            Me.columnQs = New Global.System.Data.DataColumn("Qs", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQs)
            Me.columnCONEXION = New Global.System.Data.DataColumn("CONEXION", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONEXION)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDSHUNT}, true))
            Me.columnIDSHUNT.AllowDBNull = false
            Me.columnIDSHUNT.Unique = true
            Me.columnIDSHUNT.MaxLength = 20
            Me.columnIDNUDO.MaxLength = 20
            Me.columnG.DefaultValue = CType(0,Double)
            Me.columnB.DefaultValue = CType(0,Double)
            Me.columnPs.DefaultValue = CType(0,Double)
            Me.columnQs.DefaultValue = CType(0,Double)
            Me.columnCONEXION.DefaultValue = CType(true,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSHUNTSRow() As SHUNTSRow
            Return CType(Me.NewRow,SHUNTSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SHUNTSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SHUNTSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SHUNTSRowChangedEvent) Is Nothing) Then
                RaiseEvent SHUNTSRowChanged(Me, New SHUNTSRowChangeEvent(CType(e.Row,SHUNTSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SHUNTSRowChangingEvent) Is Nothing) Then
                RaiseEvent SHUNTSRowChanging(Me, New SHUNTSRowChangeEvent(CType(e.Row,SHUNTSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SHUNTSRowDeletedEvent) Is Nothing) Then
                RaiseEvent SHUNTSRowDeleted(Me, New SHUNTSRowChangeEvent(CType(e.Row,SHUNTSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SHUNTSRowDeletingEvent) Is Nothing) Then
                RaiseEvent SHUNTSRowDeleting(Me, New SHUNTSRowChangeEvent(CType(e.Row,SHUNTSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSHUNTSRow(ByVal row As SHUNTSRow)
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
            attribute2.FixedValue = "SHUNTSDataTable"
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
    Partial Public Class SHUNTSCOORDENADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of SHUNTSCOORDENADASRow)
        
        Private columnIDSHUNT As Global.System.Data.DataColumn
        
        Private columnCOORDENADAX As Global.System.Data.DataColumn
        
        Private columnCOORDENADAY As Global.System.Data.DataColumn
        
        Private columnORIENTACION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SHUNTSCOORDENADAS"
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
        Public ReadOnly Property IDSHUNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDSHUNT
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SHUNTSCOORDENADASRow
            Get
                Return CType(Me.Rows(index),SHUNTSCOORDENADASRow)
            End Get
        End Property
        
        Public Event SHUNTSCOORDENADASRowChanging As SHUNTSCOORDENADASRowChangeEventHandler
        
        Public Event SHUNTSCOORDENADASRowChanged As SHUNTSCOORDENADASRowChangeEventHandler
        
        Public Event SHUNTSCOORDENADASRowDeleting As SHUNTSCOORDENADASRowChangeEventHandler
        
        Public Event SHUNTSCOORDENADASRowDeleted As SHUNTSCOORDENADASRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSHUNTSCOORDENADASRow(ByVal row As SHUNTSCOORDENADASRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSHUNTSCOORDENADASRow(ByVal parentSHUNTSRowByRel_46E354C3_DD88_49FD As SHUNTSRow, ByVal COORDENADAX As Integer, ByVal COORDENADAY As Integer, ByVal ORIENTACION As Short) As SHUNTSCOORDENADASRow
            Dim rowSHUNTSCOORDENADASRow As SHUNTSCOORDENADASRow = CType(Me.NewRow,SHUNTSCOORDENADASRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, COORDENADAX, COORDENADAY, ORIENTACION}
            If (Not (parentSHUNTSRowByRel_46E354C3_DD88_49FD) Is Nothing) Then
                columnValuesArray(0) = parentSHUNTSRowByRel_46E354C3_DD88_49FD(0)
            End If
            rowSHUNTSCOORDENADASRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSHUNTSCOORDENADASRow)
            Return rowSHUNTSCOORDENADASRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SHUNTSCOORDENADASDataTable = CType(MyBase.Clone,SHUNTSCOORDENADASDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SHUNTSCOORDENADASDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDSHUNT = MyBase.Columns("IDSHUNT")
            Me.columnCOORDENADAX = MyBase.Columns("COORDENADAX")
            Me.columnCOORDENADAY = MyBase.Columns("COORDENADAY")
            Me.columnORIENTACION = MyBase.Columns("ORIENTACION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDSHUNT = New Global.System.Data.DataColumn("IDSHUNT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDSHUNT)
            Me.columnCOORDENADAX = New Global.System.Data.DataColumn("COORDENADAX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOORDENADAX)
            Me.columnCOORDENADAY = New Global.System.Data.DataColumn("COORDENADAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOORDENADAY)
            Me.columnORIENTACION = New Global.System.Data.DataColumn("ORIENTACION", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnORIENTACION)
            Me.columnIDSHUNT.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSHUNTSCOORDENADASRow() As SHUNTSCOORDENADASRow
            Return CType(Me.NewRow,SHUNTSCOORDENADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SHUNTSCOORDENADASRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SHUNTSCOORDENADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SHUNTSCOORDENADASRowChangedEvent) Is Nothing) Then
                RaiseEvent SHUNTSCOORDENADASRowChanged(Me, New SHUNTSCOORDENADASRowChangeEvent(CType(e.Row,SHUNTSCOORDENADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SHUNTSCOORDENADASRowChangingEvent) Is Nothing) Then
                RaiseEvent SHUNTSCOORDENADASRowChanging(Me, New SHUNTSCOORDENADASRowChangeEvent(CType(e.Row,SHUNTSCOORDENADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SHUNTSCOORDENADASRowDeletedEvent) Is Nothing) Then
                RaiseEvent SHUNTSCOORDENADASRowDeleted(Me, New SHUNTSCOORDENADASRowChangeEvent(CType(e.Row,SHUNTSCOORDENADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SHUNTSCOORDENADASRowDeletingEvent) Is Nothing) Then
                RaiseEvent SHUNTSCOORDENADASRowDeleting(Me, New SHUNTSCOORDENADASRowChangeEvent(CType(e.Row,SHUNTSCOORDENADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSHUNTSCOORDENADASRow(ByVal row As SHUNTSCOORDENADASRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
