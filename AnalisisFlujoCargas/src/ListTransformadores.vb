' Shows each transformer's flows at both ends, with P and Q losses given as the absolute sum of
' those end flows.
Imports System.Windows.Forms
Public Class ListTransformadores

  Private Sub ListTransformadores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Me.DataSource = "SELECT TRANSFORMADORES.IDTRAFO, TRANSFORMADORES.IDNUDO1, TRANSFORMADORES.IDNUDO2, TRANSFORMADORES.PNUDO1, TRANSFORMADORES.PNUDO2, TRANSFORMADORES.QNUDO1, TRANSFORMADORES.QNUDO2, Abs(pnudo1+pnudo2) AS Ploss, Abs(qnudo1+qnudo2) AS Qloss, CONEXION FROM TRANSFORMADORES ;"
    requery()

  End Sub
End Class
