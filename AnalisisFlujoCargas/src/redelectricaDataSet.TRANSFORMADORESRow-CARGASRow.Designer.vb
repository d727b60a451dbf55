Option Strict Off
Option Explicit On

Partial Public Class redelectricaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SHUNTSCOORDENADASRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ORIENTACION() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSHUNTSCOORDENADAS.ORIENTACIONColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ORIENTACION' de la tabla 'SHUNTSCOORDENADAS' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHUNTSCOORDENADAS.ORIENTACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SHUNTSRow() As SHUNTSRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Rel_46E354C3_DD88_49FD")),SHUNTSRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Rel_46E354C3_DD88_49FD"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDSHUNTNull() As Boolean
            Return Me.IsNull(Me.tableSHUNTSCOORDENADAS.IDSHUNTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDSHUNTNull()
            Me(Me.tableSHUNTSCOORDENADAS.IDSHUNTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOORDENADAXNull() As Boolean
            Return Me.IsNull(Me.tableSHUNTSCOORDENADAS.COORDENADAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOORDENADAXNull()
            Me(Me.tableSHUNTSCOORDENADAS.COORDENADAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOORDENADAYNull() As Boolean
            Return Me.IsNull(Me.tableSHUNTSCOORDENADAS.COORDENADAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOORDENADAYNull()
            Me(Me.tableSHUNTSCOORDENADAS.COORDENADAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsORIENTACIONNull() As Boolean
            Return Me.IsNull(Me.tableSHUNTSCOORDENADAS.ORIENTACIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetORIENTACIONNull()
            Me(Me.tableSHUNTSCOORDENADAS.ORIENTACIONColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TRANSFORMADORESRow
        Inherits Global.System.Data.DataRow
        
        Private tableTRANSFORMADORES As TRANSFORMADORESDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTRANSFORMADORES = CType(Me.Table,TRANSFORMADORESDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDTRAFO() As String
            Get
                Return CType(Me(Me.tableTRANSFORMADORES.IDTRAFOColumn),String)
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.IDTRAFOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDNUDO1() As String
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORES.IDNUDO1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDNUDO1' de la tabla 'TRANSFORMADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.IDNUDO1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDNUDO2() As String
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORES.IDNUDO2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDNUDO2' de la tabla 'TRANSFORMADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.IDNUDO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SN() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORES.SNColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SN' de la tabla 'TRANSFORMADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.SNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RTRAFO() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORES.RTRAFOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RTRAFO' de la tabla 'TRANSFORMADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.RTRAFOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XTRAFO() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORES.XTRAFOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'XTRAFO' de la tabla 'TRANSFORMADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.XTRAFOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TTRAFO() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORES.TTRAFOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TTRAFO' de la tabla 'TRANSFORMADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.TTRAFOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TANGTRAFO() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORES.TANGTRAFOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TANGTRAFO' de la tabla 'TRANSFORMADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.TANGTRAFOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PNUDO1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORES.PNUDO1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PNUDO1' de la tabla 'TRANSFORMADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.PNUDO1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PNUDO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORES.PNUDO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PNUDO2' de la tabla 'TRANSFORMADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.PNUDO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QNUDO1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORES.QNUDO1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'QNUDO1' de la tabla 'TRANSFORMADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.QNUDO1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QNUDO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORES.QNUDO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'QNUDO2' de la tabla 'TRANSFORMADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.QNUDO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CONEXION() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORES.CONEXIONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CONEXION' de la tabla 'TRANSFORMADORES' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORES.CONEXIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUDOSRowByNUDOSTRANSFORMADORES() As NUDOSRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("NUDOSTRANSFORMADORES")),NUDOSRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("NUDOSTRANSFORMADORES"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUDOSRowByNUDOSTRANSFORMADORES1() As NUDOSRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("NUDOSTRANSFORMADORES1")),NUDOSRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("NUDOSTRANSFORMADORES1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNUDO1Null() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORES.IDNUDO1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNUDO1Null()
            Me(Me.tableTRANSFORMADORES.IDNUDO1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNUDO2Null() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORES.IDNUDO2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNUDO2Null()
            Me(Me.tableTRANSFORMADORES.IDNUDO2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSNNull() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORES.SNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSNNull()
            Me(Me.tableTRANSFORMADORES.SNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRTRAFONull() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORES.RTRAFOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRTRAFONull()
            Me(Me.tableTRANSFORMADORES.RTRAFOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXTRAFONull() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORES.XTRAFOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXTRAFONull()
            Me(Me.tableTRANSFORMADORES.XTRAFOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTTRAFONull() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORES.TTRAFOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTTRAFONull()
            Me(Me.tableTRANSFORMADORES.TTRAFOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTANGTRAFONull() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORES.TANGTRAFOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTANGTRAFONull()
            Me(Me.tableTRANSFORMADORES.TANGTRAFOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPNUDO1Null() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORES.PNUDO1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPNUDO1Null()
            Me(Me.tableTRANSFORMADORES.PNUDO1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPNUDO2Null() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORES.PNUDO2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPNUDO2Null()
            Me(Me.tableTRANSFORMADORES.PNUDO2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQNUDO1Null() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORES.QNUDO1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQNUDO1Null()
            Me(Me.tableTRANSFORMADORES.QNUDO1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQNUDO2Null() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORES.QNUDO2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQNUDO2Null()
            Me(Me.tableTRANSFORMADORES.QNUDO2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCONEXIONNull() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORES.CONEXIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCONEXIONNull()
            Me(Me.tableTRANSFORMADORES.CONEXIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetTRANSFORMADORESCOORDENADASRows() As TRANSFORMADORESCOORDENADASRow()
            If (Me.Table.ChildRelations("Rel_124E20C3_A4FE_4EA6") Is Nothing) Then
                Return New TRANSFORMADORESCOORDENADASRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Rel_124E20C3_A4FE_4EA6")),TRANSFORMADORESCOORDENADASRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TRANSFORMADORESCOORDENADASRow
        Inherits Global.System.Data.DataRow
        
        Private tableTRANSFORMADORESCOORDENADAS As TRANSFORMADORESCOORDENADASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTRANSFORMADORESCOORDENADAS = CType(Me.Table,TRANSFORMADORESCOORDENADASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDTRAFO() As String
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORESCOORDENADAS.IDTRAFOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDTRAFO' de la tabla 'TRANSFORMADORESCOORDENADAS' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORESCOORDENADAS.IDTRAFOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COORDENADAX() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORESCOORDENADAS.COORDENADAXColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COORDENADAX' de la tabla 'TRANSFORMADORESCOORDENADAS' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORESCOORDENADAS.COORDENADAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COORDENADAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTRANSFORMADORESCOORDENADAS.COORDENADAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COORDENADAY' de la tabla 'TRANSFORMADORESCOORDENADAS' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTRANSFORMADORESCOORDENADAS.COORDENADAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TRANSFORMADORESRow() As TRANSFORMADORESRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Rel_124E20C3_A4FE_4EA6")),TRANSFORMADORESRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Rel_124E20C3_A4FE_4EA6"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDTRAFONull() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORESCOORDENADAS.IDTRAFOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDTRAFONull()
            Me(Me.tableTRANSFORMADORESCOORDENADAS.IDTRAFOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOORDENADAXNull() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORESCOORDENADAS.COORDENADAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOORDENADAXNull()
            Me(Me.tableTRANSFORMADORESCOORDENADAS.COORDENADAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOORDENADAYNull() As Boolean
            Return Me.IsNull(Me.tableTRANSFORMADORESCOORDENADAS.COORDENADAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOORDENADAYNull()
            Me(Me.tableTRANSFORMADORESCOORDENADAS.COORDENADAYColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CARGASRow
        Inherits Global.System.Data.DataRow
        
        Private tableCARGAS As CARGASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCARGAS = CType(Me.Table,CARGASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCARGA() As String
            Get
                Return CType(Me(Me.tableCARGAS.IDCARGAColumn),String)
            End Get
            Set
                Me(Me.tableCARGAS.IDCARGAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDNUDO() As String
            Get
                Try 
                    Return CType(Me(Me.tableCARGAS.IDNUDOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDNUDO' de la tabla 'CARGAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCARGAS.IDNUDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PCARGA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCARGAS.PCARGAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PCARGA' de la tabla 'CARGAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCARGAS.PCARGAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QCARGA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCARGAS.QCARGAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'QCARGA' de la tabla 'CARGAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCARGAS.QCARGAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CONEXION() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCARGAS.CONEXIONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CONEXION' de la tabla 'CARGAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCARGAS.CONEXIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUDOSRow() As NUDOSRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("NUDOSCARGAS")),NUDOSRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("NUDOSCARGAS"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNUDONull() As Boolean
            Return Me.IsNull(Me.tableCARGAS.IDNUDOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNUDONull()
            Me(Me.tableCARGAS.IDNUDOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPCARGANull() As Boolean
            Return Me.IsNull(Me.tableCARGAS.PCARGAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPCARGANull()
            Me(Me.tableCARGAS.PCARGAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQCARGANull() As Boolean
            Return Me.IsNull(Me.tableCARGAS.QCARGAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQCARGANull()
            Me(Me.tableCARGAS.QCARGAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCONEXIONNull() As Boolean
            Return Me.IsNull(Me.tableCARGAS.CONEXIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCONEXIONNull()
            Me(Me.tableCARGAS.CONEXIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCARGASCOORDENADASRows() As CARGASCOORDENADASRow()
            If (Me.Table.ChildRelations("Rel_3E34CF0E_0041_4D4F") Is Nothing) Then
                Return New CARGASCOORDENADASRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Rel_3E34CF0E_0041_4D4F")),CARGASCOORDENADASRow())
            End If
        End Function
    End Class
    
End Class
