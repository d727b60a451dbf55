Partial Public Class redelectricaDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "redelectricaDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/redelectricaDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableCARGASCOORDENADAS = New CARGASCOORDENADASDataTable()
        MyBase.Tables.Add(Me.tableCARGASCOORDENADAS)
        Me.tableGENERADORES = New GENERADORESDataTable()
        MyBase.Tables.Add(Me.tableGENERADORES)
        Me.tableGENERADORESCOORDENADAS = New GENERADORESCOORDENADASDataTable()
        MyBase.Tables.Add(Me.tableGENERADORESCOORDENADAS)
        Me.tableLINEAS = New LINEASDataTable()
        MyBase.Tables.Add(Me.tableLINEAS)
        Me.tableLINEASCOORDENADAS = New LINEASCOORDENADASDataTable()
        MyBase.Tables.Add(Me.tableLINEASCOORDENADAS)
        Me.tableNUDOS = New NUDOSDataTable()
        MyBase.Tables.Add(Me.tableNUDOS)
        Me.tableNUDOSCOORDENADAS = New NUDOSCOORDENADASDataTable()
        MyBase.Tables.Add(Me.tableNUDOSCOORDENADAS)
        Me.tablePARAMETROSFC = New PARAMETROSFCDataTable()
        MyBase.Tables.Add(Me.tablePARAMETROSFC)
        Me.tableSHUNTS = New SHUNTSDataTable()
        MyBase.Tables.Add(Me.tableSHUNTS)
        Me.tableSHUNTSCOORDENADAS = New SHUNTSCOORDENADASDataTable()
        MyBase.Tables.Add(Me.tableSHUNTSCOORDENADAS)
        Me.tableTRANSFORMADORES = New TRANSFORMADORESDataTable()
        MyBase.Tables.Add(Me.tableTRANSFORMADORES)
        Me.tableTRANSFORMADORESCOORDENADAS = New TRANSFORMADORESCOORDENADASDataTable()
        MyBase.Tables.Add(Me.tableTRANSFORMADORESCOORDENADAS)
        Me.tableCARGAS = New CARGASDataTable()
        MyBase.Tables.Add(Me.tableCARGAS)
        Me.tableTIPONUDO = New TIPONUDODataTable()
        MyBase.Tables.Add(Me.tableTIPONUDO)
        Me.relationNUDOSGENERADORES = New Global.System.Data.DataRelation("NUDOSGENERADORES", New Global.System.Data.DataColumn() {Me.tableNUDOS.IDNUDOColumn}, New Global.System.Data.DataColumn() {Me.tableGENERADORES.IDNUDOColumn}, false)
        Me.Relations.Add(Me.relationNUDOSGENERADORES)
        Me.relationRel_41B07091_8D00_4B2F = New Global.System.Data.DataRelation("Rel_41B07091_8D00_4B2F", New Global.System.Data.DataColumn() {Me.tableGENERADORES.IDGENERADORColumn}, New Global.System.Data.DataColumn() {Me.tableGENERADORESCOORDENADAS.IDGENERADORColumn}, false)
        Me.Relations.Add(Me.relationRel_41B07091_8D00_4B2F)
        Me.relationNUDOSLINEAS = New Global.System.Data.DataRelation("NUDOSLINEAS", New Global.System.Data.DataColumn() {Me.tableNUDOS.IDNUDOColumn}, New Global.System.Data.DataColumn() {Me.tableLINEAS.IDNUDO1Column}, false)
        Me.Relations.Add(Me.relationNUDOSLINEAS)
        Me.relationNUDOSLINEAS1 = New Global.System.Data.DataRelation("NUDOSLINEAS1", New Global.System.Data.DataColumn() {Me.tableNUDOS.IDNUDOColumn}, New Global.System.Data.DataColumn() {Me.tableLINEAS.IDNUDO2Column}, false)
        Me.Relations.Add(Me.relationNUDOSLINEAS1)
        Me.relationRel_B827FCD3_39E3_4B36 = New Global.System.Data.DataRelation("Rel_B827FCD3_39E3_4B36", New Global.System.Data.DataColumn() {Me.tableLINEAS.IDLINEAColumn}, New Global.System.Data.DataColumn() {Me.tableLINEASCOORDENADAS.IDLINEAColumn}, false)
        Me.Relations.Add(Me.relationRel_B827FCD3_39E3_4B36)
        Me.relationNUDOSSHUNTS = New Global.System.Data.DataRelation("NUDOSSHUNTS", New Global.System.Data.DataColumn() {Me.tableNUDOS.IDNUDOColumn}, New Global.System.Data.DataColumn() {Me.tableSHUNTS.IDNUDOColumn}, false)
        Me.Relations.Add(Me.relationNUDOSSHUNTS)
        Me.relationRel_46E354C3_DD88_49FD = New Global.System.Data.DataRelation("Rel_46E354C3_DD88_49FD", New Global.System.Data.DataColumn() {Me.tableSHUNTS.IDSHUNTColumn}, New Global.System.Data.DataColumn() {Me.tableSHUNTSCOORDENADAS.IDSHUNTColumn}, false)
        Me.Relations.Add(Me.relationRel_46E354C3_DD88_49FD)
        Me.relationRel_124E20C3_A4FE_4EA6 = New Global.System.Data.DataRelation("Rel_124E20C3_A4FE_4EA6", New Global.System.Data.DataColumn() {Me.tableTRANSFORMADORES.IDTRAFOColumn}, New Global.System.Data.DataColumn() {Me.tableTRANSFORMADORESCOORDENADAS.IDTRAFOColumn}, false)
        Me.Relations.Add(Me.relationRel_124E20C3_A4FE_4EA6)
        Me.relationNUDOSTRANSFORMADORES = New Global.System.Data.DataRelation("NUDOSTRANSFORMADORES", New Global.System.Data.DataColumn() {Me.tableNUDOS.IDNUDOColumn}, New Global.System.Data.DataColumn() {Me.tableTRANSFORMADORES.IDNUDO1Column}, false)
        Me.Relations.Add(Me.relationNUDOSTRANSFORMADORES)
        Me.relationNUDOSTRANSFORMADORES1 = New Global.System.Data.DataRelation("NUDOSTRANSFORMADORES1", New Global.System.Data.DataColumn() {Me.tableNUDOS.IDNUDOColumn}, New Global.System.Data.DataColumn() {Me.tableTRANSFORMADORES.IDNUDO2Column}, false)
        Me.Relations.Add(Me.relationNUDOSTRANSFORMADORES1)
        Me.relationRel_278DBE80_4A5D_4BC1 = New Global.System.Data.DataRelation("Rel_278DBE80_4A5D_4BC1", New Global.System.Data.DataColumn() {Me.tableNUDOS.IDNUDOColumn}, New Global.System.Data.DataColumn() {Me.tableNUDOSCOORDENADAS.IDNUDOColumn}, false)
        Me.Relations.Add(Me.relationRel_278DBE80_4A5D_4BC1)
        Me.relationRel_3E34CF0E_0041_4D4F = New Global.System.Data.DataRelation("Rel_3E34CF0E_0041_4D4F", New Global.System.Data.DataColumn() {Me.tableCARGAS.IDCARGAColumn}, New Global.System.Data.DataColumn() {Me.tableCARGASCOORDENADAS.IDCARGAColumn}, false)
        Me.Relations.Add(Me.relationRel_3E34CF0E_0041_4D4F)
        Me.relationNUDOSCARGAS = New Global.System.Data.DataRelation("NUDOSCARGAS", New Global.System.Data.DataColumn() {Me.tableNUDOS.IDNUDOColumn}, New Global.System.Data.DataColumn() {Me.tableCARGAS.IDNUDOColumn}, false)
        Me.Relations.Add(Me.relationNUDOSCARGAS)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCARGASCOORDENADAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGENERADORES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGENERADORESCOORDENADAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLINEAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLINEASCOORDENADAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeNUDOS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeNUDOSCOORDENADAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePARAMETROSFC() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSHUNTS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSHUNTSCOORDENADAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTRANSFORMADORES() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTRANSFORMADORESCOORDENADAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCARGAS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTIPONUDO() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As redelectricaDataSet = New redelectricaDataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class CARGASCOORDENADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of CARGASCOORDENADASRow)
        
        Private columnIDCARGA As Global.System.Data.DataColumn
        
        Private columnCOORDENADAX As Global.System.Data.DataColumn
        
        Private columnCOORDENADAY As Global.System.Data.DataColumn
        
        Private columnORIENTACION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CARGASCOORDENADAS"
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
        Public ReadOnly Property IDCARGAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDCARGA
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CARGASCOORDENADASRow
            Get
                Return CType(Me.Rows(index),CARGASCOORDENADASRow)
            End Get
        End Property
        
        Public Event CARGASCOORDENADASRowChanging As CARGASCOORDENADASRowChangeEventHandler
        
        Public Event CARGASCOORDENADASRowChanged As CARGASCOORDENADASRowChangeEventHandler
        
        Public Event CARGASCOORDENADASRowDeleting As CARGASCOORDENADASRowChangeEventHandler
        
        Public Event CARGASCOORDENADASRowDeleted As CARGASCOORDENADASRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCARGASCOORDENADASRow(ByVal row As CARGASCOORDENADASRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCARGASCOORDENADASRow(ByVal parentCARGASRowByRel_3E34CF0E_0041_4D4F As CARGASRow, ByVal COORDENADAX As Integer, ByVal COORDENADAY As Integer, ByVal ORIENTACION As Short) As CARGASCOORDENADASRow
            Dim rowCARGASCOORDENADASRow As CARGASCOORDENADASRow = CType(Me.NewRow,CARGASCOORDENADASRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, COORDENADAX, COORDENADAY, ORIENTACION}
            If (Not (parentCARGASRowByRel_3E34CF0E_0041_4D4F) Is Nothing) Then
                columnValuesArray(0) = parentCARGASRowByRel_3E34CF0E_0041_4D4F(0)
            End If
            rowCARGASCOORDENADASRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCARGASCOORDENADASRow)
            Return rowCARGASCOORDENADASRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CARGASCOORDENADASDataTable = CType(MyBase.Clone,CARGASCOORDENADASDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CARGASCOORDENADASDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDCARGA = MyBase.Columns("IDCARGA")
            Me.columnCOORDENADAX = MyBase.Columns("COORDENADAX")
            Me.columnCOORDENADAY = MyBase.Columns("COORDENADAY")
            Me.columnORIENTACION = MyBase.Columns("ORIENTACION")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDCARGA = New Global.System.Data.DataColumn("IDCARGA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCARGA)
            Me.columnCOORDENADAX = New Global.System.Data.DataColumn("COORDENADAX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOORDENADAX)
            Me.columnCOORDENADAY = New Global.System.Data.DataColumn("COORDENADAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOORDENADAY)
            Me.columnORIENTACION = New Global.System.Data.DataColumn("ORIENTACION", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnORIENTACION)
            Me.columnIDCARGA.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCARGASCOORDENADASRow() As CARGASCOORDENADASRow
            Return CType(Me.NewRow,CARGASCOORDENADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CARGASCOORDENADASRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CARGASCOORDENADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CARGASCOORDENADASRowChangedEvent) Is Nothing) Then
                RaiseEvent CARGASCOORDENADASRowChanged(Me, New CARGASCOORDENADASRowChangeEvent(CType(e.Row,CARGASCOORDENADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CARGASCOORDENADASRowChangingEvent) Is Nothing) Then
                RaiseEvent CARGASCOORDENADASRowChanging(Me, New CARGASCOORDENADASRowChangeEvent(CType(e.Row,CARGASCOORDENADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CARGASCOORDENADASRowDeletedEvent) Is Nothing) Then
                RaiseEvent CARGASCOORDENADASRowDeleted(Me, New CARGASCOORDENADASRowChangeEvent(CType(e.Row,CARGASCOORDENADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CARGASCOORDENADASRowDeletingEvent) Is Nothing) Then
                RaiseEvent CARGASCOORDENADASRowDeleting(Me, New CARGASCOORDENADASRowChangeEvent(CType(e.Row,CARGASCOORDENADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCARGASCOORDENADASRow(ByVal row As CARGASCOORDENADASRow)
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
            attribute2.FixedValue = "CARGASCOORDENADASDataTable"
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
    Partial Public Class GENERADORESDataTable
        Inherits Global.System.Data.TypedTableBase(Of GENERADORESRow)
        
        Private columnIDGENERADOR As Global.System.Data.DataColumn
        
        Private columnIDNUDO As Global.System.Data.DataColumn
        
        Private columnPg As Global.System.Data.DataColumn
        
        Private columnQg As Global.System.Data.DataColumn
        
        Private columnVregul As Global.System.Data.DataColumn
        
        Private columnVprog As Global.System.Data.DataColumn
        
        Private columnPMAX As Global.System.Data.DataColumn
        
        Private columnPMIN As Global.System.Data.DataColumn
        
        Private columnQMAX As Global.System.Data.DataColumn
        
        Private columnQMIN As Global.System.Data.DataColumn
        
        Private columnCONEXION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "GENERADORES"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public Event GENERADORESRowChanging As GENERADORESRowChangeEventHandler
        
        Public Event GENERADORESRowChanged As GENERADORESRowChangeEventHandler
        
        Public Event GENERADORESRowDeleting As GENERADORESRowChangeEventHandler
        
        Public Event GENERADORESRowDeleted As GENERADORESRowChangeEventHandler
        
    End Class
    
End Class
