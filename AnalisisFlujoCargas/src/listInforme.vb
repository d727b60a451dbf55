' Builds a report in an unbound grid: the single parameter row from parametrosfc, then one row per
' node with generation, load and shunt summed per bus, then line and transformer flows. One
' DataSet is reused and cleared before each query. Row index i places each block, with blank rows
' between blocks. The grid grows by each table's row count before that table's rows are written.
Imports System
Imports System.Collections
Imports System.Data
Imports System.Data.OleDb
Public Class listInforme

  Private Sub Informe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    requery()
  End Sub


  ''' <summary>
  ''' The grid has 11 columns, the width of the node query, and 40 rows for the parameter block
  ''' and the headers, plus one row for each node and each branch.
  ''' </summary>
  Public Sub requery()
    Dim query As String = "SELECT * FROM NUDOS"
    Dim dse As New DataSet
    Dim odda As New OleDbDataAdapter(query, cadenaDeConexion)
    Dim validos As New Hashtable
    DataGridView1.ColumnCount = 11
    ' A fixed 40 rows cover the header block and spacers. Each following block adds its own row
    ' count on top.
    DataGridView1.RowCount = 40
    Me.Width = 1188
    Try

      Dim i As Integer = 0
      Dim fila As DataRow
      Dim j As Integer
      query = "select * from parametrosfc"
      odda.SelectCommand.CommandText = query
      odda.Fill(dse)
      DataGridView1.Rows(i).Cells(0).Value = "PARAMETROS"
      '------------------fecha----------------------------
      i += 1
      ' Row 1 stays blank, so FECHA lands on row 2.
      i += 1
      DataGridView1.Rows(i).Cells(0).Value = "FECHA"
      ' Only the first row of parametrosfc is read, so the query needs at least one row.
      DataGridView1.Rows(i).Cells(1).Value = dse.Tables(0).Rows(0).Item("FECHA")
      '-------------------sbase-----------------------
      i += 1
      DataGridView1.Rows(i).Cells(0).Value = "S Base"
      DataGridView1.Rows(i).Cells(1).Value = dse.Tables(0).Rows(0).Item("sbase")
      '----------------------tolerancia----------------------
      i += 1
      DataGridView1.Rows(i).Cells(0).Value = "Tolerancia"
      DataGridView1.Rows(i).Cells(1).Value = dse.Tables(0).Rows(0).Item("tolerancia")
      '----------------Iteraciones---------------------------------------------
      i += 1
      DataGridView1.Rows(i).Cells(0).Value = "Iteraciones"
      DataGridView1.Rows(i).Cells(1).Value = dse.Tables(0).Rows(0).Item("ITERACIONES")
      ' With the parameters in rows 2 to 5, this skips row 6 and puts NUDOS on row 7, the column
      ' titles on row 8 and the first node on row 9.
      i += 2
      DataGridView1.Rows(i).Cells(0).Value = "NUDOS"
      i += 1
      Dim n As Integer
      n = 1
      query = "SELECT NUDOS.IDNUDO as Id ,NUDOS.TIPONUDO AS TIPO, NUDOS.TENSIONNOMINAL AS Un, NUDOS.TENSIONMODULO AS Umod, NUDOS.TENSIONARGUMENTO AS Uang, SUM(GENERADORES.PG) AS Pg, SUM(GENERADORES.QG) AS Qg, SUM(CARGAS.PCARGA) AS Pd, SUM(CARGAS.QCARGA) AS Qd, SUM(SHUNTS.PS) AS Ps, SUM(SHUNTS.QS) AS Qs FROM ((NUDOS LEFT JOIN (SELECT IDNUDO, SUM(PG) AS PG, SUM(QG) AS QG FROM GENERADORES GROUP BY IDNUDO) AS GENERADORES ON NUDOS.IDNUDO = GENERADORES.IDNUDO) LEFT JOIN (SELECT IDNUDO, SUM(PCARGA) AS PCARGA, SUM(QCARGA) AS QCARGA FROM CARGAS GROUP BY IDNUDO) AS CARGAS ON NUDOS.IDNUDO = CARGAS.IDNUDO) LEFT JOIN (SELECT IDNUDO, SUM(PS) AS PS, SUM(QS) AS QS FROM SHUNTS GROUP BY IDNUDO) AS SHUNTS ON NUDOS.IDNUDO = SHUNTS.IDNUDO GROUP BY NUMERO,NUDOS.IDNUDO,TIPONUDO,TENSIONMODULO,TENSIONARGUMENTO,TENSIONNOMINAL "
      ' Clear empties the rows of every table in the set, so the fill that follows starts from an
      ' empty table.
      dse.Clear()
      odda.SelectCommand.CommandText = query
      odda.Fill(dse, "nudos")
      DataGridView1.RowCount += dse.Tables("nudos").Rows.Count
      For j = 0 To dse.Tables("nudos").Columns.Count - 1
        DataGridView1.Rows(i).Cells(j).Value = dse.Tables("nudos").Columns(j).ColumnName
      Next
      i += 1
      For Each fila In dse.Tables("nudos").Rows
        ' Hashtable.Add throws on a repeated id, and the Catch below reports that error.
        validos.Add(fila.Item("id"), n)
        'igualmente se puede filtrar solo los campos que nos interesan cambiando for por 1 .....
        DataGridView1.Rows(i).Cells(0).Value = n 'indicar el numero de nudo
        For j = 1 To dse.Tables("nudos").Columns.Count
          DataGridView1.Rows(i).Cells(j - 1).Value = fila.Item(j - 1)
        Next
        ' Turns the numeric node type into a label. A value that matches no case keeps the raw
        ' number already copied into cell 1.
        Dim tn As Object = fila.Item("TIPO")
        Select Case tn
          Case TIPONUDO.PQ
            DataGridView1.Rows(i).Cells(1).Value = "PQ"
          Case TIPONUDO.PQCONVERSO
            DataGridView1.Rows(i).Cells(1).Value = "PVCONVERSO"
          Case TIPONUDO.PV
            DataGridView1.Rows(i).Cells(1).Value = "PV"
          Case TIPONUDO.OSCILANTE
            DataGridView1.Rows(i).Cells(1).Value = "OSC"
        End Select
        i += 1
        n += 1
      Next fila
      ' With N nodes, i is 9 + N after the loop. This puts the branch titles on row 11 + N.
      i += 2
      ' PLOSS and QLOSS add the flows measured at both ends, e.g. P12 = 10.0 and P21 = -9.8 give
      ' 0.2. The inner joins leave out branches whose end nodes are not in NUDOS. UNION ALL keeps
      ' two equal parallel branches as two rows.
      query = "SELECT LINEAS.IDNUDO1, LINEAS.IDNUDO2, 'L' AS TIPO, PNUDO1 AS P12, QNUDO1 AS Q12, PNUDO1+PNUDO2 AS PLOSS, QNUDO1 +QNUDO2 AS QLOSS FROM (LINEAS INNER JOIN NUDOS ON LINEAS.IDNUDO1 = NUDOS.IDNUDO) INNER JOIN NUDOS AS NUDOS_1 ON LINEAS.IDNUDO2 = NUDOS_1.IDNUDO UNION ALL SELECT IDNUDO1, IDNUDO2, 'T' AS TIPO,PNUDO1 AS P12, QNUDO1 AS Q12, PNUDO1+PNUDO2 AS PLOSS, QNUDO1 +QNUDO2 AS QLOSS FROM (TRANSFORMADORES INNER JOIN NUDOS ON TRANSFORMADORES.IDNUDO1 = NUDOS.IDNUDO) INNER JOIN NUDOS AS NUDOS_1 ON TRANSFORMADORES.IDNUDO2 = NUDOS_1.IDNUDO "
      dse.Clear()
      ' A new adapter is created with the branch query as its select command.
      odda = New OleDbDataAdapter(query, cadenaDeConexion)
      odda.Fill(dse, "RAMAS")
      DataGridView1.RowCount += dse.Tables("RAMAS").Rows.Count
      'titulos
      For j = 0 To dse.Tables("RAMAS").Columns.Count - 1
        DataGridView1.Rows(i).Cells(j).Value = dse.Tables("RAMAS").Columns(j).ColumnName
      Next
      ' Leaves one blank row between the branch titles and the first branch, which lands on row 13
      ' + N.
      i += 2
      For Each fila In dse.Tables("RAMAS").Rows
        For j = 1 To dse.Tables("RAMAS").Columns.Count()
          DataGridView1.Rows(i).Cells(j - 1).Value = fila.Item(j - 1)
        Next
        i += 1
      Next fila

      Me.DataGridView1.DefaultCellStyle.Format = formatoDecimal
    Catch ex As Exception
      ' Any failure, such as a missing table or a duplicate node id, shows its message and leaves
      ' the rows already written in place.
      MsgBox(ex.Message)
    Finally
      ' Runs on success and on failure, and empties the DataSet after its values are in the grid.
      dse.Clear()
      odda = Nothing
    End Try
  End Sub

End Class
