Partial Public Class redelectricaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GENERADORESCOORDENADASRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COORDENADAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORESCOORDENADAS.COORDENADAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COORDENADAY' de la tabla 'GENERADORESCOORDENADAS' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORESCOORDENADAS.COORDENADAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ORIENTACION() As Short
            Get
                Try 
                    Return CType(Me(Me.tableGENERADORESCOORDENADAS.ORIENTACIONColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ORIENTACION' de la tabla 'GENERADORESCOORDENADAS' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGENERADORESCOORDENADAS.ORIENTACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GENERADORESRow() As GENERADORESRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Rel_41B07091_8D00_4B2F")),GENERADORESRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Rel_41B07091_8D00_4B2F"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDGENERADORNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORESCOORDENADAS.IDGENERADORColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDGENERADORNull()
            Me(Me.tableGENERADORESCOORDENADAS.IDGENERADORColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOORDENADAXNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORESCOORDENADAS.COORDENADAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOORDENADAXNull()
            Me(Me.tableGENERADORESCOORDENADAS.COORDENADAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOORDENADAYNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORESCOORDENADAS.COORDENADAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOORDENADAYNull()
            Me(Me.tableGENERADORESCOORDENADAS.COORDENADAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsORIENTACIONNull() As Boolean
            Return Me.IsNull(Me.tableGENERADORESCOORDENADAS.ORIENTACIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetORIENTACIONNull()
            Me(Me.tableGENERADORESCOORDENADAS.ORIENTACIONColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LINEASRow
        Inherits Global.System.Data.DataRow
        
        Private tableLINEAS As LINEASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLINEAS = CType(Me.Table,LINEASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDLINEA() As String
            Get
                Return CType(Me(Me.tableLINEAS.IDLINEAColumn),String)
            End Get
            Set
                Me(Me.tableLINEAS.IDLINEAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDNUDO1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLINEAS.IDNUDO1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDNUDO1' de la tabla 'LINEAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEAS.IDNUDO1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDNUDO2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLINEAS.IDNUDO2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDNUDO2' de la tabla 'LINEAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEAS.IDNUDO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RLINEA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLINEAS.RLINEAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RLINEA' de la tabla 'LINEAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEAS.RLINEAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property XLINEA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLINEAS.XLINEAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'XLINEA' de la tabla 'LINEAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEAS.XLINEAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GLINEA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLINEAS.GLINEAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'GLINEA' de la tabla 'LINEAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEAS.GLINEAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BLINEA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLINEAS.BLINEAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'BLINEA' de la tabla 'LINEAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEAS.BLINEAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SN() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLINEAS.SNColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SN' de la tabla 'LINEAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEAS.SNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PNUDO1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLINEAS.PNUDO1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PNUDO1' de la tabla 'LINEAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEAS.PNUDO1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PNUDO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLINEAS.PNUDO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PNUDO2' de la tabla 'LINEAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEAS.PNUDO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QNUDO1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLINEAS.QNUDO1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'QNUDO1' de la tabla 'LINEAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEAS.QNUDO1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QNUDO2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableLINEAS.QNUDO2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'QNUDO2' de la tabla 'LINEAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEAS.QNUDO2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CONEXION() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLINEAS.CONEXIONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CONEXION' de la tabla 'LINEAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEAS.CONEXIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUDOSRowByNUDOSLINEAS() As NUDOSRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("NUDOSLINEAS")),NUDOSRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("NUDOSLINEAS"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUDOSRowByNUDOSLINEAS1() As NUDOSRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("NUDOSLINEAS1")),NUDOSRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("NUDOSLINEAS1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNUDO1Null() As Boolean
            Return Me.IsNull(Me.tableLINEAS.IDNUDO1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNUDO1Null()
            Me(Me.tableLINEAS.IDNUDO1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNUDO2Null() As Boolean
            Return Me.IsNull(Me.tableLINEAS.IDNUDO2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNUDO2Null()
            Me(Me.tableLINEAS.IDNUDO2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRLINEANull() As Boolean
            Return Me.IsNull(Me.tableLINEAS.RLINEAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRLINEANull()
            Me(Me.tableLINEAS.RLINEAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsXLINEANull() As Boolean
            Return Me.IsNull(Me.tableLINEAS.XLINEAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetXLINEANull()
            Me(Me.tableLINEAS.XLINEAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGLINEANull() As Boolean
            Return Me.IsNull(Me.tableLINEAS.GLINEAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGLINEANull()
            Me(Me.tableLINEAS.GLINEAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBLINEANull() As Boolean
            Return Me.IsNull(Me.tableLINEAS.BLINEAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBLINEANull()
            Me(Me.tableLINEAS.BLINEAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSNNull() As Boolean
            Return Me.IsNull(Me.tableLINEAS.SNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSNNull()
            Me(Me.tableLINEAS.SNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPNUDO1Null() As Boolean
            Return Me.IsNull(Me.tableLINEAS.PNUDO1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPNUDO1Null()
            Me(Me.tableLINEAS.PNUDO1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPNUDO2Null() As Boolean
            Return Me.IsNull(Me.tableLINEAS.PNUDO2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPNUDO2Null()
            Me(Me.tableLINEAS.PNUDO2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQNUDO1Null() As Boolean
            Return Me.IsNull(Me.tableLINEAS.QNUDO1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQNUDO1Null()
            Me(Me.tableLINEAS.QNUDO1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQNUDO2Null() As Boolean
            Return Me.IsNull(Me.tableLINEAS.QNUDO2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQNUDO2Null()
            Me(Me.tableLINEAS.QNUDO2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCONEXIONNull() As Boolean
            Return Me.IsNull(Me.tableLINEAS.CONEXIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCONEXIONNull()
            Me(Me.tableLINEAS.CONEXIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLINEASCOORDENADASRows() As LINEASCOORDENADASRow()
            If (Me.Table.ChildRelations("Rel_B827FCD3_39E3_4B36") Is Nothing) Then
                Return New LINEASCOORDENADASRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Rel_B827FCD3_39E3_4B36")),LINEASCOORDENADASRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LINEASCOORDENADASRow
        Inherits Global.System.Data.DataRow
        
        Private tableLINEASCOORDENADAS As LINEASCOORDENADASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLINEASCOORDENADAS = CType(Me.Table,LINEASCOORDENADASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDLINEA() As String
            Get
                Try 
                    Return CType(Me(Me.tableLINEASCOORDENADAS.IDLINEAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDLINEA' de la tabla 'LINEASCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEASCOORDENADAS.IDLINEAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COORDENADAX() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLINEASCOORDENADAS.COORDENADAXColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COORDENADAX' de la tabla 'LINEASCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEASCOORDENADAS.COORDENADAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COORDENADAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLINEASCOORDENADAS.COORDENADAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COORDENADAY' de la tabla 'LINEASCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLINEASCOORDENADAS.COORDENADAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LINEASRow() As LINEASRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Rel_B827FCD3_39E3_4B36")),LINEASRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Rel_B827FCD3_39E3_4B36"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDLINEANull() As Boolean
            Return Me.IsNull(Me.tableLINEASCOORDENADAS.IDLINEAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDLINEANull()
            Me(Me.tableLINEASCOORDENADAS.IDLINEAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOORDENADAXNull() As Boolean
            Return Me.IsNull(Me.tableLINEASCOORDENADAS.COORDENADAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOORDENADAXNull()
            Me(Me.tableLINEASCOORDENADAS.COORDENADAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOORDENADAYNull() As Boolean
            Return Me.IsNull(Me.tableLINEASCOORDENADAS.COORDENADAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOORDENADAYNull()
            Me(Me.tableLINEASCOORDENADAS.COORDENADAYColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class NUDOSRow
        Inherits Global.System.Data.DataRow
        
        Private tableNUDOS As NUDOSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNUDOS = CType(Me.Table,NUDOSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUMERO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNUDOS.NUMEROColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NUMERO' de la tabla 'NUDOS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNUDOS.NUMEROColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDNUDO() As String
            Get
                Return CType(Me(Me.tableNUDOS.IDNUDOColumn),String)
            End Get
            Set
                Me(Me.tableNUDOS.IDNUDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TIPONUDO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNUDOS.TIPONUDOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TIPONUDO' de la tabla 'NUDOS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNUDOS.TIPONUDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TENSIONMODULO() As Double
            Get
                Try 
                    Return CType(Me(Me.tableNUDOS.TENSIONMODULOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TENSIONMODULO' de la tabla 'NUDOS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNUDOS.TENSIONMODULOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TENSIONARGUMENTO() As Double
            Get
                Try 
                    Return CType(Me(Me.tableNUDOS.TENSIONARGUMENTOColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TENSIONARGUMENTO' de la tabla 'NUDOS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNUDOS.TENSIONARGUMENTOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TENSIONNOMINAL() As Double
            Get
                Try 
                    Return CType(Me(Me.tableNUDOS.TENSIONNOMINALColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TENSIONNOMINAL' de la tabla 'NUDOS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNUDOS.TENSIONNOMINALColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CONEXION() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableNUDOS.CONEXIONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CONEXION' de la tabla 'NUDOS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNUDOS.CONEXIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TENSIONKV() As Double
            Get
                Try 
                    Return CType(Me(Me.tableNUDOS.TENSIONKVColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TENSIONKV' de la tabla 'NUDOS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNUDOS.TENSIONKVColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNUMERONull() As Boolean
            Return Me.IsNull(Me.tableNUDOS.NUMEROColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNUMERONull()
            Me(Me.tableNUDOS.NUMEROColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTIPONUDONull() As Boolean
            Return Me.IsNull(Me.tableNUDOS.TIPONUDOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTIPONUDONull()
            Me(Me.tableNUDOS.TIPONUDOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTENSIONMODULONull() As Boolean
            Return Me.IsNull(Me.tableNUDOS.TENSIONMODULOColumn)
        End Function
        
    End Class
    
End Class
