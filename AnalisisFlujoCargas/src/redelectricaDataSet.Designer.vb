'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("redelectricaDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class redelectricaDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableCARGASCOORDENADAS As CARGASCOORDENADASDataTable
    
    Private tableGENERADORES As GENERADORESDataTable
    
    Private tableGENERADORESCOORDENADAS As GENERADORESCOORDENADASDataTable
    
    Private tableLINEAS As LINEASDataTable
    
    Private tableLINEASCOORDENADAS As LINEASCOORDENADASDataTable
    
    Private tableNUDOS As NUDOSDataTable
    
    Private tableNUDOSCOORDENADAS As NUDOSCOORDENADASDataTable
    
    Private tablePARAMETROSFC As PARAMETROSFCDataTable
    
    Private tableSHUNTS As SHUNTSDataTable
    
    Private tableSHUNTSCOORDENADAS As SHUNTSCOORDENADASDataTable
    
    Private tableTRANSFORMADORES As TRANSFORMADORESDataTable
    
    Private tableTRANSFORMADORESCOORDENADAS As TRANSFORMADORESCOORDENADASDataTable
    
    Private tableCARGAS As CARGASDataTable
    
    Private tableTIPONUDO As TIPONUDODataTable
    
    Private relationNUDOSGENERADORES As Global.System.Data.DataRelation
    
    Private relationRel_41B07091_8D00_4B2F As Global.System.Data.DataRelation
    
    Private relationNUDOSLINEAS As Global.System.Data.DataRelation
    
    Private relationNUDOSLINEAS1 As Global.System.Data.DataRelation
    
    Private relationRel_B827FCD3_39E3_4B36 As Global.System.Data.DataRelation
    
    Private relationNUDOSSHUNTS As Global.System.Data.DataRelation
    
    Private relationRel_46E354C3_DD88_49FD As Global.System.Data.DataRelation
    
    Private relationRel_124E20C3_A4FE_4EA6 As Global.System.Data.DataRelation
    
    Private relationNUDOSTRANSFORMADORES As Global.System.Data.DataRelation
    
    Private relationNUDOSTRANSFORMADORES1 As Global.System.Data.DataRelation
    
    Private relationRel_278DBE80_4A5D_4BC1 As Global.System.Data.DataRelation
    
    Private relationRel_3E34CF0E_0041_4D4F As Global.System.Data.DataRelation
    
    Private relationNUDOSCARGAS As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("CARGASCOORDENADAS")) Is Nothing) Then
                MyBase.Tables.Add(New CARGASCOORDENADASDataTable(ds.Tables("CARGASCOORDENADAS")))
            End If
            If (Not (ds.Tables("GENERADORES")) Is Nothing) Then
                MyBase.Tables.Add(New GENERADORESDataTable(ds.Tables("GENERADORES")))
            End If
            If (Not (ds.Tables("GENERADORESCOORDENADAS")) Is Nothing) Then
                MyBase.Tables.Add(New GENERADORESCOORDENADASDataTable(ds.Tables("GENERADORESCOORDENADAS")))
            End If
            If (Not (ds.Tables("LINEAS")) Is Nothing) Then
                MyBase.Tables.Add(New LINEASDataTable(ds.Tables("LINEAS")))
            End If
            If (Not (ds.Tables("LINEASCOORDENADAS")) Is Nothing) Then
                MyBase.Tables.Add(New LINEASCOORDENADASDataTable(ds.Tables("LINEASCOORDENADAS")))
            End If
            If (Not (ds.Tables("NUDOS")) Is Nothing) Then
                MyBase.Tables.Add(New NUDOSDataTable(ds.Tables("NUDOS")))
            End If
            If (Not (ds.Tables("NUDOSCOORDENADAS")) Is Nothing) Then
                MyBase.Tables.Add(New NUDOSCOORDENADASDataTable(ds.Tables("NUDOSCOORDENADAS")))
            End If
            If (Not (ds.Tables("PARAMETROSFC")) Is Nothing) Then
                MyBase.Tables.Add(New PARAMETROSFCDataTable(ds.Tables("PARAMETROSFC")))
            End If
            If (Not (ds.Tables("SHUNTS")) Is Nothing) Then
                MyBase.Tables.Add(New SHUNTSDataTable(ds.Tables("SHUNTS")))
            End If
            If (Not (ds.Tables("SHUNTSCOORDENADAS")) Is Nothing) Then
                MyBase.Tables.Add(New SHUNTSCOORDENADASDataTable(ds.Tables("SHUNTSCOORDENADAS")))
            End If
            If (Not (ds.Tables("TRANSFORMADORES")) Is Nothing) Then
                MyBase.Tables.Add(New TRANSFORMADORESDataTable(ds.Tables("TRANSFORMADORES")))
            End If
            If (Not (ds.Tables("TRANSFORMADORESCOORDENADAS")) Is Nothing) Then
                MyBase.Tables.Add(New TRANSFORMADORESCOORDENADASDataTable(ds.Tables("TRANSFORMADORESCOORDENADAS")))
            End If
            If (Not (ds.Tables("CARGAS")) Is Nothing) Then
                MyBase.Tables.Add(New CARGASDataTable(ds.Tables("CARGAS")))
            End If
            If (Not (ds.Tables("TIPONUDO")) Is Nothing) Then
                MyBase.Tables.Add(New TIPONUDODataTable(ds.Tables("TIPONUDO")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CARGASCOORDENADAS() As CARGASCOORDENADASDataTable
        Get
            Return Me.tableCARGASCOORDENADAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GENERADORES() As GENERADORESDataTable
        Get
            Return Me.tableGENERADORES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GENERADORESCOORDENADAS() As GENERADORESCOORDENADASDataTable
        Get
            Return Me.tableGENERADORESCOORDENADAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LINEAS() As LINEASDataTable
        Get
            Return Me.tableLINEAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LINEASCOORDENADAS() As LINEASCOORDENADASDataTable
        Get
            Return Me.tableLINEASCOORDENADAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NUDOS() As NUDOSDataTable
        Get
            Return Me.tableNUDOS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property NUDOSCOORDENADAS() As NUDOSCOORDENADASDataTable
        Get
            Return Me.tableNUDOSCOORDENADAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PARAMETROSFC() As PARAMETROSFCDataTable
        Get
            Return Me.tablePARAMETROSFC
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SHUNTS() As SHUNTSDataTable
        Get
            Return Me.tableSHUNTS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SHUNTSCOORDENADAS() As SHUNTSCOORDENADASDataTable
        Get
            Return Me.tableSHUNTSCOORDENADAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TRANSFORMADORES() As TRANSFORMADORESDataTable
        Get
            Return Me.tableTRANSFORMADORES
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TRANSFORMADORESCOORDENADAS() As TRANSFORMADORESCOORDENADASDataTable
        Get
            Return Me.tableTRANSFORMADORESCOORDENADAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CARGAS() As CARGASDataTable
        Get
            Return Me.tableCARGAS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TIPONUDO() As TIPONUDODataTable
        Get
            Return Me.tableTIPONUDO
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As redelectricaDataSet = CType(MyBase.Clone,redelectricaDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("CARGASCOORDENADAS")) Is Nothing) Then
                MyBase.Tables.Add(New CARGASCOORDENADASDataTable(ds.Tables("CARGASCOORDENADAS")))
            End If
            If (Not (ds.Tables("GENERADORES")) Is Nothing) Then
                MyBase.Tables.Add(New GENERADORESDataTable(ds.Tables("GENERADORES")))
            End If
            If (Not (ds.Tables("GENERADORESCOORDENADAS")) Is Nothing) Then
                MyBase.Tables.Add(New GENERADORESCOORDENADASDataTable(ds.Tables("GENERADORESCOORDENADAS")))
            End If
            If (Not (ds.Tables("LINEAS")) Is Nothing) Then
                MyBase.Tables.Add(New LINEASDataTable(ds.Tables("LINEAS")))
            End If
            If (Not (ds.Tables("LINEASCOORDENADAS")) Is Nothing) Then
                MyBase.Tables.Add(New LINEASCOORDENADASDataTable(ds.Tables("LINEASCOORDENADAS")))
            End If
            If (Not (ds.Tables("NUDOS")) Is Nothing) Then
                MyBase.Tables.Add(New NUDOSDataTable(ds.Tables("NUDOS")))
            End If
            If (Not (ds.Tables("NUDOSCOORDENADAS")) Is Nothing) Then
                MyBase.Tables.Add(New NUDOSCOORDENADASDataTable(ds.Tables("NUDOSCOORDENADAS")))
            End If
            If (Not (ds.Tables("PARAMETROSFC")) Is Nothing) Then
                MyBase.Tables.Add(New PARAMETROSFCDataTable(ds.Tables("PARAMETROSFC")))
            End If
            If (Not (ds.Tables("SHUNTS")) Is Nothing) Then
                MyBase.Tables.Add(New SHUNTSDataTable(ds.Tables("SHUNTS")))
            End If
            If (Not (ds.Tables("SHUNTSCOORDENADAS")) Is Nothing) Then
                MyBase.Tables.Add(New SHUNTSCOORDENADASDataTable(ds.Tables("SHUNTSCOORDENADAS")))
            End If
            If (Not (ds.Tables("TRANSFORMADORES")) Is Nothing) Then
                MyBase.Tables.Add(New TRANSFORMADORESDataTable(ds.Tables("TRANSFORMADORES")))
            End If
            If (Not (ds.Tables("TRANSFORMADORESCOORDENADAS")) Is Nothing) Then
                MyBase.Tables.Add(New TRANSFORMADORESCOORDENADASDataTable(ds.Tables("TRANSFORMADORESCOORDENADAS")))
            End If
            If (Not (ds.Tables("CARGAS")) Is Nothing) Then
                MyBase.Tables.Add(New CARGASDataTable(ds.Tables("CARGAS")))
            End If
            If (Not (ds.Tables("TIPONUDO")) Is Nothing) Then
                MyBase.Tables.Add(New TIPONUDODataTable(ds.Tables("TIPONUDO")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableCARGASCOORDENADAS = CType(MyBase.Tables("CARGASCOORDENADAS"),CARGASCOORDENADASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCARGASCOORDENADAS) Is Nothing) Then
                Me.tableCARGASCOORDENADAS.InitVars
            End If
        End If
        Me.tableGENERADORES = CType(MyBase.Tables("GENERADORES"),GENERADORESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGENERADORES) Is Nothing) Then
                Me.tableGENERADORES.InitVars
            End If
        End If
        Me.tableGENERADORESCOORDENADAS = CType(MyBase.Tables("GENERADORESCOORDENADAS"),GENERADORESCOORDENADASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGENERADORESCOORDENADAS) Is Nothing) Then
                Me.tableGENERADORESCOORDENADAS.InitVars
            End If
        End If
        Me.tableLINEAS = CType(MyBase.Tables("LINEAS"),LINEASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLINEAS) Is Nothing) Then
                Me.tableLINEAS.InitVars
            End If
        End If
        Me.tableLINEASCOORDENADAS = CType(MyBase.Tables("LINEASCOORDENADAS"),LINEASCOORDENADASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLINEASCOORDENADAS) Is Nothing) Then
                Me.tableLINEASCOORDENADAS.InitVars
            End If
        End If
        Me.tableNUDOS = CType(MyBase.Tables("NUDOS"),NUDOSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNUDOS) Is Nothing) Then
                Me.tableNUDOS.InitVars
            End If
        End If
        Me.tableNUDOSCOORDENADAS = CType(MyBase.Tables("NUDOSCOORDENADAS"),NUDOSCOORDENADASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableNUDOSCOORDENADAS) Is Nothing) Then
                Me.tableNUDOSCOORDENADAS.InitVars
            End If
        End If
        Me.tablePARAMETROSFC = CType(MyBase.Tables("PARAMETROSFC"),PARAMETROSFCDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePARAMETROSFC) Is Nothing) Then
                Me.tablePARAMETROSFC.InitVars
            End If
        End If
        Me.tableSHUNTS = CType(MyBase.Tables("SHUNTS"),SHUNTSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSHUNTS) Is Nothing) Then
                Me.tableSHUNTS.InitVars
            End If
        End If
        Me.tableSHUNTSCOORDENADAS = CType(MyBase.Tables("SHUNTSCOORDENADAS"),SHUNTSCOORDENADASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSHUNTSCOORDENADAS) Is Nothing) Then
                Me.tableSHUNTSCOORDENADAS.InitVars
            End If
        End If
        Me.tableTRANSFORMADORES = CType(MyBase.Tables("TRANSFORMADORES"),TRANSFORMADORESDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTRANSFORMADORES) Is Nothing) Then
                Me.tableTRANSFORMADORES.InitVars
            End If
        End If
        Me.tableTRANSFORMADORESCOORDENADAS = CType(MyBase.Tables("TRANSFORMADORESCOORDENADAS"),TRANSFORMADORESCOORDENADASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTRANSFORMADORESCOORDENADAS) Is Nothing) Then
                Me.tableTRANSFORMADORESCOORDENADAS.InitVars
            End If
        End If
        Me.tableCARGAS = CType(MyBase.Tables("CARGAS"),CARGASDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCARGAS) Is Nothing) Then
                Me.tableCARGAS.InitVars
            End If
        End If
        Me.tableTIPONUDO = CType(MyBase.Tables("TIPONUDO"),TIPONUDODataTable)
        If (initTable = true) Then
            If (Not (Me.tableTIPONUDO) Is Nothing) Then
                Me.tableTIPONUDO.InitVars
            End If
        End If
        Me.relationNUDOSGENERADORES = Me.Relations("NUDOSGENERADORES")
        Me.relationRel_41B07091_8D00_4B2F = Me.Relations("Rel_41B07091_8D00_4B2F")
        Me.relationNUDOSLINEAS = Me.Relations("NUDOSLINEAS")
        Me.relationNUDOSLINEAS1 = Me.Relations("NUDOSLINEAS1")
        Me.relationRel_B827FCD3_39E3_4B36 = Me.Relations("Rel_B827FCD3_39E3_4B36")
        Me.relationNUDOSSHUNTS = Me.Relations("NUDOSSHUNTS")
        Me.relationRel_46E354C3_DD88_49FD = Me.Relations("Rel_46E354C3_DD88_49FD")
        Me.relationRel_124E20C3_A4FE_4EA6 = Me.Relations("Rel_124E20C3_A4FE_4EA6")
        Me.relationNUDOSTRANSFORMADORES = Me.Relations("NUDOSTRANSFORMADORES")
        Me.relationNUDOSTRANSFORMADORES1 = Me.Relations("NUDOSTRANSFORMADORES1")
        Me.relationRel_278DBE80_4A5D_4BC1 = Me.Relations("Rel_278DBE80_4A5D_4BC1")
        Me.relationRel_3E34CF0E_0041_4D4F = Me.Relations("Rel_3E34CF0E_0041_4D4F")
        Me.relationNUDOSCARGAS = Me.Relations("NUDOSCARGAS")
    End Sub
    
End Class
