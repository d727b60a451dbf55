' Lists shunts from the bound query. P and Q are multiplied by -CONEXION, which keeps each value
' when CONEXION is -1 and zeroes it when CONEXION is 0.
Imports System.Windows.Forms

Public Class ListShunts

  Private Sub ListShunts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.DataSource = "select IDSHUNT ,shunts.IDNUDO as Nudo, -PS*shunts.CONEXION AS Ps,-QS*shunts.CONEXION AS Qs,shunts.CONEXION FROM shunts;"
    requery()
    With Me.DataGridView1
      .Columns("IDSHUNT").HeaderText = "Nombre"
      .Columns("Ps").HeaderText = "P (MW)"
      .Columns("Qs").HeaderText = "Q (MVAr)"
      .DefaultCellStyle.Format = formatoDecimal
    End With

  End Sub

End Class
