' Lists lines and transformers in one bound grid, loaded through the base form's DataSource and
' requery. Headers and number format are set after that. Branches whose flow reaches their rating
' are then marked in red.
Imports System.Windows.Forms
Imports System
Imports System.Drawing

Public Class ListRamas

  Private Sub ListRamas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' S12 is the apparent power at the origin end, sqrt(P² + Q²): P = 30 and Q = 40 give 50. The
    ' losses add the flows measured at both ends, and only the transformer P loss is wrapped in
    ' Abs. UNION drops rows that are exactly equal.
    Me.DataSource = "SELECT LINEAS.IDLINEA, 'L' AS TIPO, LINEAS.IDNUDO1, LINEAS.IDNUDO2, LINEAS.PNUDO1, LINEAS.QNUDO1,Sqr(lineas.pnudo1*lineas.pnudo1+lineas.qnudo1*lineas.qnudo1)as S12, SN, (pnudo1+pnudo2) AS Ploss,(lineas.qnudo1+lineas.qnudo2) AS Qloss, CONEXION FROM LINEAS UNION SELECT TRANSFORMADORES.IDTRAFO,'T' AS TIPO, TRANSFORMADORES.IDNUDO1, TRANSFORMADORES.IDNUDO2, TRANSFORMADORES.PNUDO1, TRANSFORMADORES.QNUDO1,sqr(transformadores.pnudo1*transformadores.pnudo1+transformadores.qnudo1*transformadores.qnudo1) as s12, SN, Abs(transformadores.pnudo1+transformadores.pnudo2) AS Ploss, (transformadores.qnudo1+transformadores.qnudo2) AS Qloss, CONEXION FROM TRANSFORMADORES order by idnudo1,idnudo2 ;"
    requery()

    With Me.DataGridView1
      With .Columns("IDLINEA")
        .HeaderText = "Nombre"
        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
      End With
      With .Columns("IDNUDO1")
        .HeaderText = "Nudo origen"
        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
      End With
      With .Columns("IDNUDO2")
        .HeaderText = "Nudo destino"
        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
      End With
      .Columns("PNUDO1").HeaderText = "P (MW)"
      .Columns("QNUDO1").HeaderText = "Q (MVAr)"
      .Columns("S12").HeaderText = "S (MVA)"
      .Columns("Ploss").HeaderText = "Pérd.(MW)"
      .Columns("Qloss").HeaderText = "Pérd. (MVAr)"
      .Columns("SN").HeaderText = "S Nominal(MVA)"
      .DefaultCellStyle.Format = formatoDecimal
      .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
    End With
    ' Runs after requery, because it reads the S12 and SN cells that the query fills.
    DetectarLimitesExcedidos()
  End Sub
  Private Sub DetectarLimitesExcedidos()
    Dim i As Integer
    Dim s12 As Double
    Dim sn As Double
    ' Stops one row before the last grid row.
    For i = 0 To Me.DataGridView1.RowCount - 2
      s12 = Me.DataGridView1.Rows(i).Cells("S12").Value
      sn = Me.DataGridView1.Rows(i).Cells("SN").Value
      ' When S12 is at or above SN, for example 50 against 45, the S, P and Q cells turn red.
      ' Colouring is never cleared here, so a row stays red until the grid rebuilds it.
      If s12 >= sn Then

        Me.DataGridView1.Rows(i).Cells("s12").Style.ForeColor = Color.Red
        Me.DataGridView1.Rows(i).Cells("pnudo1").Style.ForeColor = Color.Red
        Me.DataGridView1.Rows(i).Cells("qnudo1").Style.ForeColor = Color.Red
      End If
    Next
  End Sub
End Class
