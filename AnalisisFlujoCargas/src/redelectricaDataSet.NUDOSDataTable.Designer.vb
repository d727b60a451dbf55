Partial Public Class redelectricaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LINEASCOORDENADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of LINEASCOORDENADASRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLINEASCOORDENADASRow(ByVal parentLINEASRowByRel_B827FCD3_39E3_4B36 As redelectricaDataSet.LINEASRow, ByVal COORDENADAX As Integer, ByVal COORDENADAY As Integer) As LINEASCOORDENADASRow
            Dim rowLINEASCOORDENADASRow As LINEASCOORDENADASRow = CType(Me.NewRow,LINEASCOORDENADASRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, COORDENADAX, COORDENADAY}
            If (Not (parentLINEASRowByRel_B827FCD3_39E3_4B36) Is Nothing) Then
                columnValuesArray(0) = parentLINEASRowByRel_B827FCD3_39E3_4B36(0)
            End If
            rowLINEASCOORDENADASRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLINEASCOORDENADASRow)
            Return rowLINEASCOORDENADASRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LINEASCOORDENADASDataTable = CType(MyBase.Clone,LINEASCOORDENADASDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LINEASCOORDENADASDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDLINEA = MyBase.Columns("IDLINEA")
            Me.columnCOORDENADAX = MyBase.Columns("COORDENADAX")
            Me.columnCOORDENADAY = MyBase.Columns("COORDENADAY")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDLINEA = New Global.System.Data.DataColumn("IDLINEA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLINEA)
            Me.columnCOORDENADAX = New Global.System.Data.DataColumn("COORDENADAX", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOORDENADAX)
            Me.columnCOORDENADAY = New Global.System.Data.DataColumn("COORDENADAY", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOORDENADAY)
            Me.columnIDLINEA.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLINEASCOORDENADASRow() As LINEASCOORDENADASRow
            Return CType(Me.NewRow,LINEASCOORDENADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LINEASCOORDENADASRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LINEASCOORDENADASRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LINEASCOORDENADASRowChangedEvent) Is Nothing) Then
                RaiseEvent LINEASCOORDENADASRowChanged(Me, New LINEASCOORDENADASRowChangeEvent(CType(e.Row,LINEASCOORDENADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LINEASCOORDENADASRowChangingEvent) Is Nothing) Then
                RaiseEvent LINEASCOORDENADASRowChanging(Me, New LINEASCOORDENADASRowChangeEvent(CType(e.Row,LINEASCOORDENADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LINEASCOORDENADASRowDeletedEvent) Is Nothing) Then
                RaiseEvent LINEASCOORDENADASRowDeleted(Me, New LINEASCOORDENADASRowChangeEvent(CType(e.Row,LINEASCOORDENADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LINEASCOORDENADASRowDeletingEvent) Is Nothing) Then
                RaiseEvent LINEASCOORDENADASRowDeleting(Me, New LINEASCOORDENADASRowChangeEvent(CType(e.Row,LINEASCOORDENADASRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLINEASCOORDENADASRow(ByVal row As LINEASCOORDENADASRow)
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
            attribute2.FixedValue = "LINEASCOORDENADASDataTable"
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class NUDOSDataTable
        Inherits Global.System.Data.TypedTableBase(Of NUDOSRow)
        
        Private columnNUMERO As Global.System.Data.DataColumn
        
        Private columnIDNUDO As Global.System.Data.DataColumn
        
        Private columnTIPONUDO As Global.System.Data.DataColumn
        
        Private columnTENSIONMODULO As Global.System.Data.DataColumn
        
        Private columnTENSIONARGUMENTO As Global.System.Data.DataColumn
        
        Private columnTENSIONNOMINAL As Global.System.Data.DataColumn
        
        Private columnCONEXION As Global.System.Data.DataColumn
        
        Private columnTENSIONKV As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "NUDOS"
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
        Public ReadOnly Property NUMEROColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUMERO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDNUDOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDNUDO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TIPONUDOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTIPONUDO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TENSIONMODULOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTENSIONMODULO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TENSIONARGUMENTOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTENSIONARGUMENTO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TENSIONNOMINALColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTENSIONNOMINAL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CONEXIONColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONEXION
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TENSIONKVColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTENSIONKV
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As NUDOSRow
            Get
                Return CType(Me.Rows(index),NUDOSRow)
            End Get
        End Property
        
        Public Event NUDOSRowChanging As NUDOSRowChangeEventHandler
        
        Public Event NUDOSRowChanged As NUDOSRowChangeEventHandler
        
        Public Event NUDOSRowDeleting As NUDOSRowChangeEventHandler
        
        Public Event NUDOSRowDeleted As NUDOSRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddNUDOSRow(ByVal row As NUDOSRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddNUDOSRow(ByVal IDNUDO As String, ByVal TIPONUDO As Integer, ByVal TENSIONMODULO As Double, ByVal TENSIONARGUMENTO As Double, ByVal TENSIONNOMINAL As Double, ByVal CONEXION As Boolean, ByVal TENSIONKV As Double) As NUDOSRow
            Dim rowNUDOSRow As NUDOSRow = CType(Me.NewRow,NUDOSRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, IDNUDO, TIPONUDO, TENSIONMODULO, TENSIONARGUMENTO, TENSIONNOMINAL, CONEXION, TENSIONKV}
            rowNUDOSRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowNUDOSRow)
            Return rowNUDOSRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDNUDO(ByVal IDNUDO As String) As NUDOSRow
            Return CType(Me.Rows.Find(New Object() {IDNUDO}),NUDOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As NUDOSDataTable = CType(MyBase.Clone,NUDOSDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New NUDOSDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNUMERO = MyBase.Columns("NUMERO")
            Me.columnIDNUDO = MyBase.Columns("IDNUDO")
            Me.columnTIPONUDO = MyBase.Columns("TIPONUDO")
            Me.columnTENSIONMODULO = MyBase.Columns("TENSIONMODULO")
            Me.columnTENSIONARGUMENTO = MyBase.Columns("TENSIONARGUMENTO")
            Me.columnTENSIONNOMINAL = MyBase.Columns("TENSIONNOMINAL")
            Me.columnCONEXION = MyBase.Columns("CONEXION")
            Me.columnTENSIONKV = MyBase.Columns("TENSIONKV")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnNUMERO = New Global.System.Data.DataColumn("NUMERO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMERO)
            Me.columnIDNUDO = New Global.System.Data.DataColumn("IDNUDO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDNUDO)
            Me.columnTIPONUDO = New Global.System.Data.DataColumn("TIPONUDO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPONUDO)
            Me.columnTENSIONMODULO = New Global.System.Data.DataColumn("TENSIONMODULO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENSIONMODULO)
            Me.columnTENSIONARGUMENTO = New Global.System.Data.DataColumn("TENSIONARGUMENTO", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENSIONARGUMENTO)
            Me.columnTENSIONNOMINAL = New Global.System.Data.DataColumn("TENSIONNOMINAL", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENSIONNOMINAL)
            Me.columnCONEXION = New Global.System.Data.DataColumn("CONEXION", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONEXION)
            Me.columnTENSIONKV = New Global.System.Data.DataColumn("TENSIONKV", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTENSIONKV)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDNUDO}, true))
            Me.columnNUMERO.AutoIncrement = true
            Me.columnNUMERO.AutoIncrementSeed = -1
            Me.columnNUMERO.AutoIncrementStep = -1
            Me.columnIDNUDO.AllowDBNull = false
            Me.columnIDNUDO.Unique = true
            Me.columnIDNUDO.MaxLength = 20
            Me.columnTIPONUDO.DefaultValue = CType(0,Integer)
            Me.columnTENSIONMODULO.DefaultValue = CType(1,Double)
            Me.columnTENSIONARGUMENTO.DefaultValue = CType(0,Double)
            Me.columnCONEXION.DefaultValue = CType(true,Boolean)
            Me.columnTENSIONKV.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewNUDOSRow() As NUDOSRow
            Return CType(Me.NewRow,NUDOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New NUDOSRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(NUDOSRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.NUDOSRowChangedEvent) Is Nothing) Then
                RaiseEvent NUDOSRowChanged(Me, New NUDOSRowChangeEvent(CType(e.Row,NUDOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.NUDOSRowChangingEvent) Is Nothing) Then
                RaiseEvent NUDOSRowChanging(Me, New NUDOSRowChangeEvent(CType(e.Row,NUDOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.NUDOSRowDeletedEvent) Is Nothing) Then
                RaiseEvent NUDOSRowDeleted(Me, New NUDOSRowChangeEvent(CType(e.Row,NUDOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.NUDOSRowDeletingEvent) Is Nothing) Then
                RaiseEvent NUDOSRowDeleting(Me, New NUDOSRowChangeEvent(CType(e.Row,NUDOSRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveNUDOSRow(ByVal row As NUDOSRow)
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
            attribute2.FixedValue = "NUDOSDataTable"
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class NUDOSCOORDENADASDataTable
        Inherits Global.System.Data.TypedTableBase(Of NUDOSCOORDENADASRow)
        
        Private columnIDNUDO As Global.System.Data.DataColumn
        
        Private columnCOORDENADAX As Global.System.Data.DataColumn
        
        Private columnCOORDENADAY As Global.System.Data.DataColumn
        
        Private columnORIENTACION As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "NUDOSCOORDENADAS"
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
        Public ReadOnly Property IDNUDOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDNUDO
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As NUDOSCOORDENADASRow
            Get
                Return CType(Me.Rows(index),NUDOSCOORDENADASRow)
            End Get
        End Property
        
    End Class
    
End Class
