' Shows the result of an SQL query against an Access database file in a grid, lets the user widen
' or narrow the decimal display, and copies the grid into a new Excel workbook. The shared archivo
' setter builds the one OleDb connection that every instance uses, so it must run before any query
' is assigned. Assigning DataSource, or calling requery or Refresh, fills a fresh DataTable
' through an adapter and rebinds the grid.
Imports System.Data.OleDb
Public Class FrmListado
    Protected Friend Shared cadenaDeConexion As String
    Protected Friend Shared cnn As OleDbConnection
    Private comando As OleDbDataAdapter
    Private dt As DataTable
    Private formato As String = "0.0000"
    Private mantisaTipo As String = "0"
    Private sql As String = ""

    Public Sub New()
        InitializeComponent()
        dt = New DataTable
    End Sub

    ''' <summary>
    ''' Write-only: replaces the shared connection string and connection for all instances, so later
    ''' queries read the new file.
    ''' </summary>
    Public Shared WriteOnly Property archivo() As String
        Set(ByVal value As String)
            cadenaDeConexion = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & value
            cnn = New OleDbConnection(cadenaDeConexion)
        End Set
    End Property

    ''' <summary>
    ''' Assigning a query runs it at once and binds the result in a new table, so the columns are
    ''' those of this query alone. An empty string leaves the grid as it was.
    ''' </summary>
    Public Property DataSource() As String
        Get
            Return sql
        End Get
        Set(ByVal vstr_SQL As String)
            sql = vstr_SQL
            Dim obj_column As DataGridViewColumn
            If sql <> "" Then
                dt = New DataTable
                comando = New OleDbDataAdapter(sql, cnn)
                comando.Fill(dt)
                Me.DataGridView1.DataSource = dt
                ' Each column gets 70 pixels plus 70 spare, so a five-column result makes the form
                ' 420 wide.
                Me.Width = 70 * Me.DataGridView1.ColumnCount + 70
                Me.DataGridView1.Width = Me.Width
                For Each obj_column In Me.DataGridView1.Columns
                    obj_column.Width = 70
                Next
            End If
        End Set
    End Property

    ''' <summary>
    ''' Setting a pattern also records the character after its dot as the one to add when widening:
    ''' "0.0000" gives "0" and "#.##" gives "#". A pattern of two characters or fewer keeps the
    ''' previous character.
    ''' </summary>
    Public Property formatoDecimal() As String
        Get
            Return formato
        End Get
        Set(ByVal value As String)
            formato = value
            If formato.Length > 2 Then
                mantisaTipo = formato.Substring(formato.IndexOf(".") + 1, 1)
            End If
        End Set
    End Property

    Public Sub btnAumentarDecimales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAumentarDecimales.Click
        ' Appends one more placeholder, so "0.0000" becomes "0.00000".
        formatoDecimal = formatoDecimal.Insert(formatoDecimal.Length, mantisaTipo)
        DataGridView1.DefaultCellStyle.Format = formatoDecimal
        DataGridView1.Invalidate()
    End Sub

    Public Sub btnReducirDecimales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReducirDecimales.Click
        ' Removes the character at index 2, which is the first after the dot when one integer
        ' character comes before it. For example, "0.00" becomes "0.0" and then "0.". At "0." the
        ' dot is last, so nothing changes.
        If formatoDecimal.IndexOf(".") < formatoDecimal.Length - 1 Then
            formatoDecimal = formatoDecimal.Remove(2, 1)
        End If
        DataGridView1.DefaultCellStyle.Format = formatoDecimal
        DataGridView1.Invalidate()
    End Sub

    Private Sub FrmListado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomCenter
        DataGridView1.DefaultCellStyle.Format = formatoDecimal
    End Sub

    Public Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim appexcel As Object
        appexcel = CreateObject("Excel.Application") 'crear nueva aplicaciòn excel

        Dim libroexcel As Object
        libroexcel = appexcel.Workbooks.Add()  'Crear nuevo libro

        'Adecuar la hoja creada
        Dim hoja As Object
        Try
            Dim row As Integer = 1
            Dim column As Integer
            ' Applied to every column of the sheet with the dot swapped for a comma, so "0.0000"
            ' is set as "0,0000".
            appexcel.Columns.numberFormat = formatoDecimal.Replace(".", ",")
            hoja = libroexcel.Worksheets(1)
            appexcel.Cells(row, 1) = "INFORME DE FLUJO DE CARGAS : " & Me.Text.ToUpper
            row += 2
            For column = 0 To Me.DataGridView1.ColumnCount - 1
                appexcel.Cells(row, column + 1).value = Me.DataGridView1.Columns(column).HeaderText.ToString
            Next
            row += 1
            ' Rows 1 to 3 hold the title, a blank row and the headers, and columns A to X of these
            ' rows are made bold and italic.
            Dim rng = appexcel.Range("A1:X" & row - 1)
            rng.Font.Bold = True
            rng.Font.Italic = True
            rng = Nothing
            'llenado de los datos del grid
            Dim f As Integer
            Dim c As Integer
            ' Data starts on row 4, one sheet row per grid row, and copies the raw cell values
            ' rather than the formatted text.
            For f = 0 To Me.DataGridView1.RowCount - 1
                For c = 0 To Me.DataGridView1.ColumnCount - 1
                    appexcel.Cells(f + row, c + 1).value = Me.DataGridView1.Rows(f).Cells(c).Value
                Next
            Next

            'mostrar la documento xls
            appexcel.Visible = True
        Catch ex As Exception
            ' On any failure the partly filled workbook is closed and the message is shown.
            libroexcel.close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FrmListado_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        DataGridView1.Dock = DockStyle.Fill
        DataGridView1.Width = Me.Width
    End Sub

    Public Overrides Sub Refresh()
        MyBase.Refresh()
        requery()
    End Sub

    ''' <summary>
    ''' Does the same fill and sizing as the DataSource setter but reuses the stored query. With no
    ''' query yet, the grid keeps its current binding.
    ''' </summary>
    Public Sub requery()
        dt = New DataTable
        Dim obj_column As DataGridViewColumn
        If sql <> "" Then
            dt.Clear()
            comando = New OleDbDataAdapter(sql, cnn)
            comando.Fill(dt)
            Me.DataGridView1.DataSource = dt
            Me.Width = 70 * Me.DataGridView1.ColumnCount + 70
            Me.DataGridView1.Width = Me.Width
            For Each obj_column In Me.DataGridView1.Columns
                obj_column.Width = 70
            Next
        End If
    End Sub
End Class
