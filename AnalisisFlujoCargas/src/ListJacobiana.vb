' Shows the Jacobian of the loaded electrical system in a grid whose column 0 and last row are
' reserved for labels. Only nonzero entries are written, so structural zeros stay blank. Row and
' column titles are then built from the ids of the nodes that are not slack (OSCILANTE). Refresh
' runs when the form loads.
Imports SistemasElectricos
Imports System.Data.OleDb
Imports System.Data
Imports System
Public Class ListJacobiana


  Public Overrides Sub Refresh()
    Dim n As Integer
    Dim i As Integer
    Dim j As Integer
    Dim k As Integer
    Dim k1 As Integer

    Dim jac As Matrices.IMatriz(Of Double)


    Dim nudo As SistemasElectricos.Nudo
    Dim red As SistemasElectricos.SistemaElectrico
    miRed.CargarSistema(red)
    jac = red.getJacobiana
    n = jac.filas()
    ' One extra column and row beyond n, because column 0 holds the row titles.
    DataGridView1.ColumnCount = n + 1
    DataGridView1.RowCount = n + 1

    For i = 0 To n - 1
      For j = 0 To n - 1 ' 1 tiene en cuenta la columna de numeros que se inserta
        If jac.elemento(i, j) <> 0.0 Then
          DataGridView1.Rows(i).Cells(j + 1).Value = jac.elemento(i, j)
        End If
      Next
    Next
    k = 0
    k1 = miRed.size()
    'Titulos de las dos primeras filas
    For i = 0 To k1 - 1
      ' igualmente se puede filtrar solo los campos que nos interesan cambiando for por 1....... 


      nudo = red.nudo(i)
      If nudo.tipoNudo <> SistemasElectricos.TIPONUDO.OSCILANTE Then
        ' Non-slack nodes share counter k. With k1 = 3 nodes, the first one gets angle column 1,
        ' voltage column 3, P row 0 and Q row 2.
        DataGridView1.Columns(k + 1).HeaderText = nudo.id & " (ang.)"
        DataGridView1.Rows(k).Cells(0).Value = nudo.id & " (P)"
        DataGridView1.Columns(k + k1).HeaderText = nudo.id & " (volt)"
        DataGridView1.Rows(k + k1 - 1).Cells(0).Value = nudo.id & " (Q)"
        k = k + 1
      End If

    Next

    Me.DataGridView1.DefaultCellStyle.Format = formatoDecimal
  End Sub

  Private Sub ListJacobiana_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Refresh()
  End Sub
End Class
