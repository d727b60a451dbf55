Partial Public Class redelectricaDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class NUDOSRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTENSIONMODULONull()
            Me(Me.tableNUDOS.TENSIONMODULOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTENSIONARGUMENTONull() As Boolean
            Return Me.IsNull(Me.tableNUDOS.TENSIONARGUMENTOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTENSIONARGUMENTONull()
            Me(Me.tableNUDOS.TENSIONARGUMENTOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTENSIONNOMINALNull() As Boolean
            Return Me.IsNull(Me.tableNUDOS.TENSIONNOMINALColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTENSIONNOMINALNull()
            Me(Me.tableNUDOS.TENSIONNOMINALColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCONEXIONNull() As Boolean
            Return Me.IsNull(Me.tableNUDOS.CONEXIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCONEXIONNull()
            Me(Me.tableNUDOS.CONEXIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTENSIONKVNull() As Boolean
            Return Me.IsNull(Me.tableNUDOS.TENSIONKVColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTENSIONKVNull()
            Me(Me.tableNUDOS.TENSIONKVColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetGENERADORESRows() As GENERADORESRow()
            If (Me.Table.ChildRelations("NUDOSGENERADORES") Is Nothing) Then
                Return New GENERADORESRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("NUDOSGENERADORES")),GENERADORESRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLINEASRowsByNUDOSLINEAS() As LINEASRow()
            If (Me.Table.ChildRelations("NUDOSLINEAS") Is Nothing) Then
                Return New LINEASRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("NUDOSLINEAS")),LINEASRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetLINEASRowsByNUDOSLINEAS1() As LINEASRow()
            If (Me.Table.ChildRelations("NUDOSLINEAS1") Is Nothing) Then
                Return New LINEASRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("NUDOSLINEAS1")),LINEASRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSHUNTSRows() As SHUNTSRow()
            If (Me.Table.ChildRelations("NUDOSSHUNTS") Is Nothing) Then
                Return New SHUNTSRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("NUDOSSHUNTS")),SHUNTSRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetTRANSFORMADORESRowsByNUDOSTRANSFORMADORES() As TRANSFORMADORESRow()
            If (Me.Table.ChildRelations("NUDOSTRANSFORMADORES") Is Nothing) Then
                Return New TRANSFORMADORESRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("NUDOSTRANSFORMADORES")),TRANSFORMADORESRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetTRANSFORMADORESRowsByNUDOSTRANSFORMADORES1() As TRANSFORMADORESRow()
            If (Me.Table.ChildRelations("NUDOSTRANSFORMADORES1") Is Nothing) Then
                Return New TRANSFORMADORESRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("NUDOSTRANSFORMADORES1")),TRANSFORMADORESRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetNUDOSCOORDENADASRows() As NUDOSCOORDENADASRow()
            If (Me.Table.ChildRelations("Rel_278DBE80_4A5D_4BC1") Is Nothing) Then
                Return New NUDOSCOORDENADASRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Rel_278DBE80_4A5D_4BC1")),NUDOSCOORDENADASRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetCARGASRows() As CARGASRow()
            If (Me.Table.ChildRelations("NUDOSCARGAS") Is Nothing) Then
                Return New CARGASRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("NUDOSCARGAS")),CARGASRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class NUDOSCOORDENADASRow
        Inherits Global.System.Data.DataRow
        
        Private tableNUDOSCOORDENADAS As NUDOSCOORDENADASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNUDOSCOORDENADAS = CType(Me.Table,NUDOSCOORDENADASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDNUDO() As String
            Get
                Try 
                    Return CType(Me(Me.tableNUDOSCOORDENADAS.IDNUDOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDNUDO' de la tabla 'NUDOSCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNUDOSCOORDENADAS.IDNUDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COORDENADAX() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNUDOSCOORDENADAS.COORDENADAXColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COORDENADAX' de la tabla 'NUDOSCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNUDOSCOORDENADAS.COORDENADAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COORDENADAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNUDOSCOORDENADAS.COORDENADAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COORDENADAY' de la tabla 'NUDOSCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNUDOSCOORDENADAS.COORDENADAYColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ORIENTACION() As Short
            Get
                Try 
                    Return CType(Me(Me.tableNUDOSCOORDENADAS.ORIENTACIONColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ORIENTACION' de la tabla 'NUDOSCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNUDOSCOORDENADAS.ORIENTACIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUDOSRow() As NUDOSRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Rel_278DBE80_4A5D_4BC1")),NUDOSRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Rel_278DBE80_4A5D_4BC1"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNUDONull() As Boolean
            Return Me.IsNull(Me.tableNUDOSCOORDENADAS.IDNUDOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNUDONull()
            Me(Me.tableNUDOSCOORDENADAS.IDNUDOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOORDENADAXNull() As Boolean
            Return Me.IsNull(Me.tableNUDOSCOORDENADAS.COORDENADAXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOORDENADAXNull()
            Me(Me.tableNUDOSCOORDENADAS.COORDENADAXColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOORDENADAYNull() As Boolean
            Return Me.IsNull(Me.tableNUDOSCOORDENADAS.COORDENADAYColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOORDENADAYNull()
            Me(Me.tableNUDOSCOORDENADAS.COORDENADAYColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsORIENTACIONNull() As Boolean
            Return Me.IsNull(Me.tableNUDOSCOORDENADAS.ORIENTACIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetORIENTACIONNull()
            Me(Me.tableNUDOSCOORDENADAS.ORIENTACIONColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PARAMETROSFCRow
        Inherits Global.System.Data.DataRow
        
        Private tablePARAMETROSFC As PARAMETROSFCDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePARAMETROSFC = CType(Me.Table,PARAMETROSFCDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TOLERANCIA() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePARAMETROSFC.TOLERANCIAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TOLERANCIA' de la tabla 'PARAMETROSFC' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePARAMETROSFC.TOLERANCIAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MAXITERACIONES() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePARAMETROSFC.MAXITERACIONESColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MAXITERACIONES' de la tabla 'PARAMETROSFC' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePARAMETROSFC.MAXITERACIONESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SBASE() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePARAMETROSFC.SBASEColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SBASE' de la tabla 'PARAMETROSFC' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePARAMETROSFC.SBASEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property USEMATLAB() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePARAMETROSFC.USEMATLABColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'USEMATLAB' de la tabla 'PARAMETROSFC' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePARAMETROSFC.USEMATLABColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ITERACIONES() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePARAMETROSFC.ITERACIONESColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ITERACIONES' de la tabla 'PARAMETROSFC' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePARAMETROSFC.ITERACIONESColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FECHA() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePARAMETROSFC.FECHAColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FECHA' de la tabla 'PARAMETROSFC' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePARAMETROSFC.FECHAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Integer
            Get
                Return CType(Me(Me.tablePARAMETROSFC.idColumn),Integer)
            End Get
            Set
                Me(Me.tablePARAMETROSFC.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTOLERANCIANull() As Boolean
            Return Me.IsNull(Me.tablePARAMETROSFC.TOLERANCIAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTOLERANCIANull()
            Me(Me.tablePARAMETROSFC.TOLERANCIAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMAXITERACIONESNull() As Boolean
            Return Me.IsNull(Me.tablePARAMETROSFC.MAXITERACIONESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMAXITERACIONESNull()
            Me(Me.tablePARAMETROSFC.MAXITERACIONESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSBASENull() As Boolean
            Return Me.IsNull(Me.tablePARAMETROSFC.SBASEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSBASENull()
            Me(Me.tablePARAMETROSFC.SBASEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUSEMATLABNull() As Boolean
            Return Me.IsNull(Me.tablePARAMETROSFC.USEMATLABColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUSEMATLABNull()
            Me(Me.tablePARAMETROSFC.USEMATLABColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsITERACIONESNull() As Boolean
            Return Me.IsNull(Me.tablePARAMETROSFC.ITERACIONESColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetITERACIONESNull()
            Me(Me.tablePARAMETROSFC.ITERACIONESColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFECHANull() As Boolean
            Return Me.IsNull(Me.tablePARAMETROSFC.FECHAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFECHANull()
            Me(Me.tablePARAMETROSFC.FECHAColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SHUNTSRow
        Inherits Global.System.Data.DataRow
        
        Private tableSHUNTS As SHUNTSDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSHUNTS = CType(Me.Table,SHUNTSDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDSHUNT() As String
            Get
                Return CType(Me(Me.tableSHUNTS.IDSHUNTColumn),String)
            End Get
            Set
                Me(Me.tableSHUNTS.IDSHUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDNUDO() As String
            Get
                Try 
                    Return CType(Me(Me.tableSHUNTS.IDNUDOColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDNUDO' de la tabla 'SHUNTS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHUNTS.IDNUDOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property G() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSHUNTS.GColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'G' de la tabla 'SHUNTS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHUNTS.GColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSHUNTS.BColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'B' de la tabla 'SHUNTS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHUNTS.BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ps() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSHUNTS.PsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ps' de la tabla 'SHUNTS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHUNTS.PsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qs() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSHUNTS.QsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Qs' de la tabla 'SHUNTS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHUNTS.QsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CONEXION() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSHUNTS.CONEXIONColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CONEXION' de la tabla 'SHUNTS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHUNTS.CONEXIONColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUDOSRow() As NUDOSRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("NUDOSSHUNTS")),NUDOSRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("NUDOSSHUNTS"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNUDONull() As Boolean
            Return Me.IsNull(Me.tableSHUNTS.IDNUDOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNUDONull()
            Me(Me.tableSHUNTS.IDNUDOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGNull() As Boolean
            Return Me.IsNull(Me.tableSHUNTS.GColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGNull()
            Me(Me.tableSHUNTS.GColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBNull() As Boolean
            Return Me.IsNull(Me.tableSHUNTS.BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBNull()
            Me(Me.tableSHUNTS.BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPsNull() As Boolean
            Return Me.IsNull(Me.tableSHUNTS.PsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPsNull()
            Me(Me.tableSHUNTS.PsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQsNull() As Boolean
            Return Me.IsNull(Me.tableSHUNTS.QsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQsNull()
            Me(Me.tableSHUNTS.QsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCONEXIONNull() As Boolean
            Return Me.IsNull(Me.tableSHUNTS.CONEXIONColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCONEXIONNull()
            Me(Me.tableSHUNTS.CONEXIONColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetSHUNTSCOORDENADASRows() As SHUNTSCOORDENADASRow()
            If (Me.Table.ChildRelations("Rel_46E354C3_DD88_49FD") Is Nothing) Then
                Return New SHUNTSCOORDENADASRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Rel_46E354C3_DD88_49FD")),SHUNTSCOORDENADASRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SHUNTSCOORDENADASRow
        Inherits Global.System.Data.DataRow
        
        Private tableSHUNTSCOORDENADAS As SHUNTSCOORDENADASDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSHUNTSCOORDENADAS = CType(Me.Table,SHUNTSCOORDENADASDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDSHUNT() As String
            Get
                Try 
                    Return CType(Me(Me.tableSHUNTSCOORDENADAS.IDSHUNTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDSHUNT' de la tabla 'SHUNTSCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHUNTSCOORDENADAS.IDSHUNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COORDENADAX() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSHUNTSCOORDENADAS.COORDENADAXColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COORDENADAX' de la tabla 'SHUNTSCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHUNTSCOORDENADAS.COORDENADAXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COORDENADAY() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSHUNTSCOORDENADAS.COORDENADAYColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'COORDENADAY' de la tabla 'SHUNTSCOORDENADAS' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSHUNTSCOORDENADAS.COORDENADAYColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
