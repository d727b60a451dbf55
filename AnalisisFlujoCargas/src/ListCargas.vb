Public Class ListCargas

    ''' <summary>
    ''' Also handles GotFocus, so the query runs again each time the window gets focus.
    ''' </summary>
    Private Sub ListCargas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.GotFocus
        Dim columnas As DataGridViewColumnCollection
        ' Pd and Qd are zero when either CONEXION column is zero.
        DataSource = "SELECT CARGAS.IDCARGA,CARGAS.IDNUDO, Pcarga*CARGAS.CONEXION*NUDOS.CONEXION AS Pd,Qcarga*CARGAS.CONEXION*NUDOS.CONEXION AS Qd,CARGAS.CONEXION FROM NUDOS INNER JOIN CARGAS ON NUDOS.IDNUDO = CARGAS.IDNUDO;"
        Me.requery()
        With Me.DataGridView1
            columnas = .Columns
            ' Mono looks columns up by their exact name, so these are written as the query names them.
            columnas("IDCARGA").HeaderText = "Nombre"
            columnas("IDNUDO").HeaderText = "Nudo"
            columnas("Pd").HeaderText = " P (MW)"
            columnas("Qd").HeaderText = " Q (MVAr)"
            .DefaultCellStyle.Format = formatoDecimal
        End With
    End Sub
End Class
