Imports SistemasElectricos
Imports System.Data.OleDb
Imports System.Data
Imports System

Public Class ListMatrizYbus

  Private Sub ListMatrizYbus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Refresh()
  End Sub
  ''' <summary>
  ''' Column 0 and the column headers carry the node ids, so Ybus element (i, j) goes to grid column
  ''' j + 1.
  ''' </summary>
  Public Overrides Sub Refresh()
    Dim i As Integer
    Dim j As Integer
    Dim n As Integer
    Dim matrizY As Matrices.IMatriz(Of Complejos.Complejo)
    Dim red As SistemasElectricos.SistemaElectrico
    miRed.CargarSistema(red)
    matrizY = red.getYbus()
    n = matrizY.filas()
    Me.DataGridView1.ClearSelection()

    DataGridView1.ColumnCount = n + 1
    DataGridView1.RowCount = n + 1
    DataGridView1.RowHeadersWidth = 70
    'titulos
    For i = 0 To n - 1
      ' igualmente se puede filtrar solo los campos que nos interesan cambiando for por 1.......

      DataGridView1.Rows(i).Cells(0).Value = red.nudo(i).id

      DataGridView1.Columns(i + 1).HeaderText = red.nudo(i).id

      For j = 0 To n - 1 ' 1 tiene en cuenta la columna de numeros que se inserta
        ' Entries with zero modulus are left blank, so the grid shows only the nonzero pattern.
        If matrizY.elemento(i, j).modulo <> 0.0 Then
          DataGridView1.Rows(i).Cells(j + 1).Value = matrizY.elemento(i, j)
        End If
      Next
    Next
  End Sub

End Class
