''' <summary>
''' Lists every line record with type 'L', its two end nodes and its R, X, G and B values.
''' </summary>
Public Class frmListadoDatosLineas

    Private Sub frmListadoDatosLineas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataSource = "SELECT LINEAS.IDLINEA, 'L' AS TIPO, LINEAS.IDNUDO1, LINEAS.IDNUDO2, LINEAS.RLINEA, LINEAS.XLINEA,LINEAS.GLINEA,LINEAS.BLINEA FROM LINEAS "
    End Sub
End Class
