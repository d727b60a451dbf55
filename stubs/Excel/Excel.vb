' Stand-in for Microsoft Excel, which cannot be had here: the application object the program
' creates with CreateObject("Excel.Application"), with only the members it calls. Workbooks are
' real .xls files, read and written through NPOI. Showing the application (Visible = True) writes
' the active workbook to a new .xls in the system temp folder and prints its path.
Imports System.IO
Imports System.Runtime.InteropServices
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

<ProgId("Excel.Application"), ComVisible(True)>
Public Class Aplicacion
    Private ReadOnly libros As New Libros(Me)
    Friend activo As Libro
    Public Property AlertBeforeOverwriting As Boolean = True

    Public ReadOnly Property Workbooks As Libros
        Get
            Return libros
        End Get
    End Property

    ''' <summary>A cell of the active workbook's first sheet.</summary>
    Public Property Cells(ByVal fila As Integer, ByVal columna As Integer) As Object
        Get
            Return activo.Worksheets(1).Cells(fila, columna)
        End Get
        Set(ByVal valor As Object)
            activo.Worksheets(1).Cells(fila, columna) = valor
        End Set
    End Property

    ''' <summary>The number format given here applies to the numbers written afterwards.</summary>
    Public ReadOnly Property Columns As Columnas
        Get
            Return New Columnas(activo)
        End Get
    End Property

    Public ReadOnly Property Range(ByVal direccion As String) As Rango
        Get
            Return New Rango(activo.Worksheets(1), CellRangeAddress.ValueOf(direccion))
        End Get
    End Property

    Public Property Visible As Boolean
        Get
            ' Always False in this stub, unlike Excel, where it tells whether the application
            ' window is shown.
            Return False
        End Get
        Set(ByVal valor As Boolean)
            If valor AndAlso activo IsNot Nothing Then
                Dim ruta As String = Path.Combine(Path.GetTempPath(), "Libro" & Guid.NewGuid().ToString("N") & ".xls")
                activo.SaveAs(ruta)
                Console.WriteLine(ruta)
            End If
        End Set
    End Property

    Public Sub Quit()
        ' Only forgets the active workbook here; Excel's Quit ends the application itself.
        activo = Nothing
    End Sub
End Class

Public Class Libros
    Private ReadOnly aplicacion As Aplicacion

    Friend Sub New(ByVal aplicacion As Aplicacion)
        Me.aplicacion = aplicacion
    End Sub

    Public Function Add() As Libro
        Dim libro As New HSSFWorkbook()
        libro.CreateSheet("Hoja1")
        aplicacion.activo = New Libro(libro)
        Return aplicacion.activo
    End Function

    Public Function Open(ByVal ruta As String) As Libro
        Using archivo As FileStream = File.OpenRead(ruta)
            aplicacion.activo = New Libro(New HSSFWorkbook(archivo))
        End Using
        Return aplicacion.activo
    End Function
End Class

Public Class Libro
    Friend ReadOnly libro As HSSFWorkbook
    Friend formato As ICellStyle

    Friend Sub New(ByVal libro As HSSFWorkbook)
        Me.libro = libro
    End Sub

    ''' <summary>Sheets count from 1.</summary>
    Public ReadOnly Property Worksheets(ByVal indice As Integer) As Hoja
        Get
            Return New Hoja(Me, libro.GetSheetAt(indice - 1))
        End Get
    End Property

    Public Sub SaveAs(ByVal ruta As String)
        ' Overwrites an existing file without asking, where Excel asks first when its alerts are
        ' on.
        Using archivo As FileStream = File.Create(ruta)
            libro.Write(archivo)
        End Using
    End Sub

    ''' <summary>
    ''' Does nothing in this stub, while Excel's Close closes the workbook.
    ''' </summary>
    Public Sub Close()
    End Sub
End Class

Public Class Hoja
    Private ReadOnly libro As Libro
    Friend ReadOnly hoja As ISheet

    Friend Sub New(ByVal libro As Libro, ByVal hoja As ISheet)
        Me.libro = libro
        Me.hoja = hoja
    End Sub

    Friend Function Buscar(ByVal fila As Integer, ByVal columna As Integer) As ICell
        Dim f As IRow = If(hoja.GetRow(fila - 1), hoja.CreateRow(fila - 1))
        Return If(f.GetCell(columna - 1), f.CreateCell(columna - 1))
    End Function

    ''' <summary>Rows and columns count from 1; setting the cell itself sets its value.</summary>
    Public Property Cells(ByVal fila As Integer, ByVal columna As Integer) As Object
        Get
            Return New Celda(libro, Buscar(fila, columna))
        End Get
        Set(ByVal valor As Object)
            Dim celda As New Celda(libro, Buscar(fila, columna))
            celda.Value = valor
        End Set
    End Property
End Class

Public Class Celda
    Private ReadOnly libro As Libro
    Private ReadOnly celda As ICell

    Friend Sub New(ByVal libro As Libro, ByVal celda As ICell)
        Me.libro = libro
        Me.celda = celda
    End Sub

    ''' <summary>A number, a text, a truth value or Nothing for an empty cell.</summary>
    Public Property Value As Object
        Get
            Select Case celda.CellType
                Case CellType.Numeric : Return celda.NumericCellValue
                Case CellType.String : Return celda.StringCellValue
                Case CellType.Boolean : Return celda.BooleanCellValue
                ' Formula cells give Nothing here; Excel gives their computed value.
                Case Else : Return Nothing
            End Select
        End Get
        Set(ByVal valor As Object)
            If valor Is Nothing OrElse TypeOf valor Is DBNull Then
                celda.SetCellType(CellType.Blank)
            ElseIf TypeOf valor Is Boolean Then
                celda.SetCellValue(CBool(valor))
            ElseIf TypeOf valor Is String OrElse Not IsNumeric(valor) Then
                celda.SetCellValue(valor.ToString())
            Else
                celda.SetCellValue(CDbl(valor))
                If libro.formato IsNot Nothing Then celda.CellStyle = libro.formato
            End If
        End Set
    End Property
End Class

Public Class Columnas
    Private ReadOnly libro As Libro

    Friend Sub New(ByVal libro As Libro)
        Me.libro = libro
    End Sub

    Public WriteOnly Property NumberFormat As String
        Set(ByVal valor As String)
            libro.formato = libro.libro.CreateCellStyle()
            libro.formato.DataFormat = libro.libro.CreateDataFormat().GetFormat(valor)
        End Set
    End Property
End Class

Public Class Rango
    Private ReadOnly hoja As Hoja
    Private ReadOnly celdas As CellRangeAddress

    Friend Sub New(ByVal hoja As Hoja, ByVal celdas As CellRangeAddress)
        Me.hoja = hoja
        Me.celdas = celdas
    End Sub

    Private fuente As Fuente

    ''' <summary>One font for the whole range, given to each of its cells.</summary>
    Public ReadOnly Property Font As Fuente
        Get
            If fuente Is Nothing Then
                Dim libro As IWorkbook = hoja.hoja.Workbook
                ' Each Range call makes a new style that replaces the cells' whole style, dropping
                ' a number format set through Columns; in Excel, setting the font keeps the number
                ' format.
                Dim estilo As ICellStyle = libro.CreateCellStyle()
                fuente = New Fuente(libro.CreateFont())
                estilo.SetFont(fuente.fuente)
                For fila As Integer = celdas.FirstRow To celdas.LastRow
                    For columna As Integer = celdas.FirstColumn To celdas.LastColumn
                        hoja.Buscar(fila + 1, columna + 1).CellStyle = estilo
                    Next
                Next
            End If
            Return fuente
        End Get
    End Property
End Class

Public Class Fuente
    Friend ReadOnly fuente As IFont

    Friend Sub New(ByVal fuente As IFont)
        Me.fuente = fuente
    End Sub

    Public WriteOnly Property Bold As Boolean
        Set(ByVal valor As Boolean)
            fuente.IsBold = valor
        End Set
    End Property

    Public WriteOnly Property Italic As Boolean
        Set(ByVal valor As Boolean)
            fuente.IsItalic = valor
        End Set
    End Property
End Class
