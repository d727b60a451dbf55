Imports System.Windows.Forms
Imports System
Imports System.Drawing
Public Class ListNudos

  Private Sub ListNudos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Multiplying by -CONEXION keeps a value when CONEXION is -1 and zeroes it when it is 0, per
    ' node and per generator or load. VKV is nominal kV times per-unit modulus, e.g. 132 x 1.02 =
    ' 134.64 kV. QMAX and QMIN are summed without that filter for the limit check. Each element
    ' table is summed per bus before the join, so two loads on a bus do not count its generators
    ' twice.
    Me.DataSource = "SELECT NUDOS.IDNUDO ,NUDOS.TIPONUDO AS TIPONUDO, NUDOS.TENSIONNOMINAL AS TENSIONNOMINAL, NUDOS.TENSIONNOMINAL*NUDOS.TENSIONMODULO*-NUDOS.CONEXION AS VKV, NUDOS.TENSIONMODULO*-NUDOS.CONEXION AS TENSION, NUDOS.TENSIONARGUMENTO*-NUDOS.CONEXION AS ANGULO, SUM(GENERADORES.PG)*-NUDOS.CONEXION AS PG, SUM(GENERADORES.QG)*-NUDOS.CONEXION AS QG, SUM(CARGAS.PCARGA)*-NUDOS.CONEXION AS PD, SUM(CARGAS.QCARGA)*-NUDOS.CONEXION AS QD, SUM(SHUNTS.PS) AS PS, SUM(SHUNTS.QS) AS QS, SUM(GENERADORES.QMAX) AS QMAX, SUM(GENERADORES.QMIN) AS QMIN, NUDOS.CONEXION AS CONEXION FROM ((NUDOS LEFT JOIN (SELECT IDNUDO, SUM(PG*-CONEXION) AS PG, SUM(QG*-CONEXION) AS QG, SUM(QMAX) AS QMAX, SUM(QMIN) AS QMIN FROM GENERADORES GROUP BY IDNUDO) AS GENERADORES ON NUDOS.IDNUDO = GENERADORES.IDNUDO) LEFT JOIN (SELECT IDNUDO, SUM(PCARGA*-CONEXION) AS PCARGA, SUM(QCARGA*-CONEXION) AS QCARGA FROM CARGAS GROUP BY IDNUDO) AS CARGAS ON NUDOS.IDNUDO = CARGAS.IDNUDO) LEFT JOIN (SELECT IDNUDO, SUM(PS*-CONEXION) AS PS, SUM(QS*-CONEXION) AS QS FROM SHUNTS GROUP BY IDNUDO) AS SHUNTS ON NUDOS.IDNUDO = SHUNTS.IDNUDO GROUP BY NUMERO,NUDOS.IDNUDO,TIPONUDO,TENSIONMODULO,TENSIONARGUMENTO,TENSIONNOMINAL,NUDOS.CONEXION "
    requery()
    ' Columns are looked up by the query aliases, so they exist only after requery(). Renaming an
    ' alias means changing the lookups here.
    With Me.DataGridView1
      .DefaultCellStyle.Format = formatoDecimal
      .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
      .Columns("TIPONUDO").HeaderText = "Tipo de Nudo"
      .Columns("IDNUDO").HeaderText = "NOMBRE"
      .Columns("TENSIONNOMINAL").HeaderText = "V nom.(kV)"
      .Columns("VKV").HeaderText = "V (kV)"
      .Columns("TENSION").HeaderText = "V (P.U)"
      .Columns("ANGULO").HeaderText = "Ángulo (º)"
      .Columns("PG").HeaderText = "Pg (MW)"
      .Columns("QG").HeaderText = "Qg (MVAr)"
      .Columns("PD").HeaderText = "Pcarga (MW)"
      .Columns("QD").HeaderText = "Qcarga (MVAr)"
      .Columns("PS").HeaderText = "Pshunt (MW)"
      .Columns("QS").HeaderText = "Qshunt (MVAr)"
    End With
  End Sub

  ''' <summary>
  ''' Colors are recomputed after every refresh because they depend on the reloaded values.
  ''' </summary>
  Public Overrides Sub Refresh()
    MyBase.Refresh()
    DetectarLimitesExcedidos()
  End Sub
  Private Sub DetectarLimitesExcedidos()
    Dim i As Integer
    Dim qg As Double
    Dim qmax As Double
    Dim qmin As Double
    ' The last grid row is not checked. An empty grid skips the loop.
    For i = 0 To Me.DataGridView1.RowCount - 2
      qg = Nz(Me.DataGridView1.Rows(i).Cells("QG").Value, 0)
      qmax = Nz(Me.DataGridView1.Rows(i).Cells("QMAX").Value, 9999)
      qmin = Nz(Me.DataGridView1.Rows(i).Cells("QMIN").Value, -9999)
      ' Reaching a limit also counts, e.g. QMAX = 50 with Qg = 50 marks Qg and V in red.
      If qg >= qmax Or qg <= qmin Then
        Me.DataGridView1.Rows(i).Cells("QG").Style.ForeColor = Color.Red
        Me.DataGridView1.Rows(i).Cells("TENSION").Style.ForeColor = Color.Red
        Me.DataGridView1.RefreshEdit()
      End If
    Next
  End Sub
End Class
