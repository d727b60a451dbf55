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
            ' Column lookup by name ignores case, so these names match the query aliases.
            columnas("idcarga").HeaderText = "Nombre"
            columnas("idnudo").HeaderText = "Nudo"
            columnas("Pd").HeaderText = " P (MW)"
            columnas("Qd").HeaderText = " Q (MVAr)"
            .DefaultCellStyle.Format = formatoDecimal
        End With
    End Sub
End Class
