''' <summary>
''' Lists generators joined to their nodes each time the form loads or gains focus, then renames the
''' headers, right-aligns the cells and marks limit breaches in red. P and Q are shown negated and
''' multiplied by CONEXION, and these shown values are what DetectarLimitesExcedidos compares. For
''' example, Pg = -50 with CONEXION 1 shows P = 50, which is not flagged with PMIN 10 and PMAX 100.
''' A Q at or beyond QMIN or QMAX turns Q red. A P at or beyond its limits turns both P and V red.
''' The loop stops one row short of RowCount, skipping the grid's last row.
''' </summary>
Public Class ListGeneradores

    Private Sub ListGeneradores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.GotFocus
        Dim columnas As DataGridViewColumnCollection
        DataSource = "SELECT IDGENERADOR, GENERADORES.IDNUDO,-generadores.vregul*generadores.vprog as vp, -Pg*GENERADORES.CONEXION AS P, -Qg*GENERADORES.CONEXION AS Q, NUDOS.TENSIONMODULO AS V, PMAX, PMIN, QMAX, QMIN, GENERADORES.CONEXION FROM NUDOS INNER JOIN GENERADORES ON NUDOS.IDNUDO = GENERADORES.IDNUDO;"
        Me.requery()
        With Me.DataGridView1
            columnas = .Columns
            columnas("IDGENERADOR").HeaderText = "Nombre"
            columnas("vp").HeaderText = "Vprog(p.u)"
            columnas("V").HeaderText = "V(p.u)"
            columnas("IDNUDO").HeaderText = "Nudo"
            columnas("P").HeaderText = "P (MW)"
            columnas("Q").HeaderText = "Q (MVAr)"
            columnas("PMAX").HeaderText = "Pmax (MW)"
            columnas("QMAX").HeaderText = "Qmax (MVAr)"
            columnas("PMIN").HeaderText = "Pmin (MW)"
            columnas("QMIN").HeaderText = "Qmin (MVAr)"
            .DefaultCellStyle.Format = formatoDecimal
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End With
        DetectarLimitesExcedidos()
    End Sub

    Private Sub DetectarLimitesExcedidos()
        Dim f As Integer
        Dim P As Double, PMax As Double, Pmin As Double, Q As Double, Qmax As Double, Qmin As Double
        For f = 0 To Me.DataGridView1.RowCount - 2
            Q = DataGridView1.Rows(f).Cells("Q").Value
            Qmax = DataGridView1.Rows(f).Cells("QMAX").Value
            Qmin = DataGridView1.Rows(f).Cells("QMIN").Value
            P = DataGridView1.Rows(f).Cells("P").Value
            PMax = DataGridView1.Rows(f).Cells("PMAX").Value
            Pmin = DataGridView1.Rows(f).Cells("PMIN").Value
            If Q >= Qmax Or Q <= Qmin Then
                DataGridView1.Rows(f).Cells("Q").Style.ForeColor = Color.Red
                DataGridView1.RefreshEdit()
            End If
            If P >= PMax Or P <= Pmin Then
                DataGridView1.Rows(f).Cells("P").Style.ForeColor = Color.Red
                DataGridView1.Rows(f).Cells("V").Style.ForeColor = Color.Red
                DataGridView1.RefreshEdit()
            End If
        Next
    End Sub
End Class
