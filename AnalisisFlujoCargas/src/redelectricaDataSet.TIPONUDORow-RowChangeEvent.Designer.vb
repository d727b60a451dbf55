Option Strict Off
Option Explicit On

' The end of the typed dataset: the TIPONUDO row and, for every table, the row-change event
' arguments and the delegate its RowChanging, RowChanged, RowDeleting and RowDeleted events use.
Partial Public Class redelectricaDataSet
    Inherits Global.System.Data.DataSet

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class TIPONUDORow
        Inherits Global.System.Data.DataRow

        Private tableTIPONUDO As TIPONUDODataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTIPONUDO = CType(Me.Table, TIPONUDODataTable)
        End Sub

        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableTIPONUDO.IDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTIPONUDO.IDColumn) = value
            End Set
        End Property

        Public Property DESCRIPCION() As String
            Get
                Return CType(Me(Me.tableTIPONUDO.DESCRIPCIONColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableTIPONUDO.DESCRIPCIONColumn) = value
            End Set
        End Property
    End Class

    '''<summary>
    '''Row event argument class: the row and what happened to it.
    '''</summary>
    Public Class FilaCambiadaEvent(Of TRow As Global.System.Data.DataRow)
        Inherits Global.System.EventArgs

        Private eventRow As TRow
        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub CARGASRowChangeEventHandler(ByVal sender As Object, ByVal e As CARGASRowChangeEvent)

    Public Class CARGASRowChangeEvent
        Inherits FilaCambiadaEvent(Of CARGASRow)

        Public Sub New(ByVal row As CARGASRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub CARGASCOORDENADASRowChangeEventHandler(ByVal sender As Object, ByVal e As CARGASCOORDENADASRowChangeEvent)

    Public Class CARGASCOORDENADASRowChangeEvent
        Inherits FilaCambiadaEvent(Of CARGASCOORDENADASRow)

        Public Sub New(ByVal row As CARGASCOORDENADASRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub GENERADORESRowChangeEventHandler(ByVal sender As Object, ByVal e As GENERADORESRowChangeEvent)

    Public Class GENERADORESRowChangeEvent
        Inherits FilaCambiadaEvent(Of GENERADORESRow)

        Public Sub New(ByVal row As GENERADORESRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub GENERADORESCOORDENADASRowChangeEventHandler(ByVal sender As Object, ByVal e As GENERADORESCOORDENADASRowChangeEvent)

    Public Class GENERADORESCOORDENADASRowChangeEvent
        Inherits FilaCambiadaEvent(Of GENERADORESCOORDENADASRow)

        Public Sub New(ByVal row As GENERADORESCOORDENADASRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub LINEASRowChangeEventHandler(ByVal sender As Object, ByVal e As LINEASRowChangeEvent)

    Public Class LINEASRowChangeEvent
        Inherits FilaCambiadaEvent(Of LINEASRow)

        Public Sub New(ByVal row As LINEASRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub LINEASCOORDENADASRowChangeEventHandler(ByVal sender As Object, ByVal e As LINEASCOORDENADASRowChangeEvent)

    Public Class LINEASCOORDENADASRowChangeEvent
        Inherits FilaCambiadaEvent(Of LINEASCOORDENADASRow)

        Public Sub New(ByVal row As LINEASCOORDENADASRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub NUDOSRowChangeEventHandler(ByVal sender As Object, ByVal e As NUDOSRowChangeEvent)

    Public Class NUDOSRowChangeEvent
        Inherits FilaCambiadaEvent(Of NUDOSRow)

        Public Sub New(ByVal row As NUDOSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub NUDOSCOORDENADASRowChangeEventHandler(ByVal sender As Object, ByVal e As NUDOSCOORDENADASRowChangeEvent)

    Public Class NUDOSCOORDENADASRowChangeEvent
        Inherits FilaCambiadaEvent(Of NUDOSCOORDENADASRow)

        Public Sub New(ByVal row As NUDOSCOORDENADASRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub PARAMETROSFCRowChangeEventHandler(ByVal sender As Object, ByVal e As PARAMETROSFCRowChangeEvent)

    Public Class PARAMETROSFCRowChangeEvent
        Inherits FilaCambiadaEvent(Of PARAMETROSFCRow)

        Public Sub New(ByVal row As PARAMETROSFCRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub SHUNTSRowChangeEventHandler(ByVal sender As Object, ByVal e As SHUNTSRowChangeEvent)

    Public Class SHUNTSRowChangeEvent
        Inherits FilaCambiadaEvent(Of SHUNTSRow)

        Public Sub New(ByVal row As SHUNTSRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub SHUNTSCOORDENADASRowChangeEventHandler(ByVal sender As Object, ByVal e As SHUNTSCOORDENADASRowChangeEvent)

    Public Class SHUNTSCOORDENADASRowChangeEvent
        Inherits FilaCambiadaEvent(Of SHUNTSCOORDENADASRow)

        Public Sub New(ByVal row As SHUNTSCOORDENADASRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub TRANSFORMADORESRowChangeEventHandler(ByVal sender As Object, ByVal e As TRANSFORMADORESRowChangeEvent)

    Public Class TRANSFORMADORESRowChangeEvent
        Inherits FilaCambiadaEvent(Of TRANSFORMADORESRow)

        Public Sub New(ByVal row As TRANSFORMADORESRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub TRANSFORMADORESCOORDENADASRowChangeEventHandler(ByVal sender As Object, ByVal e As TRANSFORMADORESCOORDENADASRowChangeEvent)

    Public Class TRANSFORMADORESCOORDENADASRowChangeEvent
        Inherits FilaCambiadaEvent(Of TRANSFORMADORESCOORDENADASRow)

        Public Sub New(ByVal row As TRANSFORMADORESCOORDENADASRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class

    Public Delegate Sub TIPONUDORowChangeEventHandler(ByVal sender As Object, ByVal e As TIPONUDORowChangeEvent)

    Public Class TIPONUDORowChangeEvent
        Inherits FilaCambiadaEvent(Of TIPONUDORow)

        Public Sub New(ByVal row As TIPONUDORow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New(row, action)
        End Sub
    End Class
End Class
