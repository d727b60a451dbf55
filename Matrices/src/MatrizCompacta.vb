''' <summary>
''' Keeps a matrix in a two-dimensional array sized at construction, while nfilas and ncolumnas hold
''' the logical size. Deleting a row or column shifts the later ones down by one and shrinks the
''' logical size, but the array keeps its size. Rows and columns come out as new VectorCompacto
''' objects filled element by element, and their setters write a vector back the same way.
''' </summary>
Public Class MatrizCompacta(Of T As New)
    Implements IMatriz(Of T)
    Private nfilas As Integer
    Private ncolumnas As Integer
    Private Cmatriz(,) As T

    Public Sub New(ByVal nfilas As Integer, ByVal ncolumnas As Integer)

        ' Cells start at the default of T, which is Nothing for reference types; the indexer
        ' getter turns such cells into New T.
        ReDim Cmatriz(nfilas - 1, ncolumnas - 1)
        Me.nfilas = nfilas
        Me.ncolumnas = ncolumnas
    End Sub

    Public Sub New(ByVal m1 As T(,))
        ' GetUpperBound plus one gives each length; a 3x2 array has upper bounds 2 and 1, so
        ' nfilas=3 and ncolumnas=2.
        nfilas = m1.GetUpperBound(0) + 1
        ncolumnas = m1.GetUpperBound(1) + 1
        ReDim Cmatriz(nfilas - 1, ncolumnas - 1)

        For i As Integer = 0 To nfilas - 1
            For j As Integer = 0 To ncolumnas - 1
                Cmatriz(i, j) = m1(i, j)
            Next
        Next
    End Sub


    Default Public Property elemento(ByVal i As Integer, ByVal j As Integer) As T Implements IMatriz(Of T).elemento
        Get
            ' For reference types an unset cell yields a fresh New T that is not stored, so
            ' reading it twice gives two different objects.
            Return If(IsNothing(Cmatriz(i, j)), New T, Cmatriz(i, j))
        End Get
        Set(ByVal value As T)
            ' The check is against the logical size, so after a deletion, writing to the dropped
            ' last row or column throws even though the array still has room. Example: with 3
            ' columns, j=2 passes and j=3 fails because 4 > 3.
            If i + 1 > nfilas Or j + 1 > ncolumnas Then
                Throw New Exception("Excedido el número de filas o columnas de la matriz")
            End If
            Cmatriz(i, j) = value
        End Set
    End Property

    Public Sub borrarColumna(ByVal columna As Integer) Implements IMatriz(Of T).borrarColumna
        ' Each column right of the deleted one moves one place left. Example: deleting column 1 of
        ' 4 copies columns 2 and 3 into 1 and 2, and ncolumnas becomes 3.
        For j As Integer = columna To ncolumnas - 2
            For i As Integer = 0 To nfilas - 1
                Cmatriz(i, j) = Cmatriz(i, j + 1)
            Next
        Next
        ncolumnas = ncolumnas - 1
    End Sub
    Public Sub borrarFila(ByVal fila As Integer) Implements IMatriz(Of T).borrarFila
        ' Same shift as borrarColumna, applied to rows: every row below the deleted one moves up
        ' by one.
        For i As Integer = fila To nfilas - 2
            For j As Integer = 0 To ncolumnas - 1
                Cmatriz(i, j) = Cmatriz(i + 1, j)
            Next
        Next
        nfilas = nfilas - 1
    End Sub

    Public Function columnas() As Integer Implements IMatriz(Of T).columnas
        Return ncolumnas
    End Function

    Public Function filas() As Integer Implements IMatriz(Of T).filas
        Return nfilas
    End Function

    Public Property fila(ByVal i As Integer) As IVector(Of T) Implements IMatriz(Of T).fila
        Get
            ' Reads Cmatriz directly, so Nothing cells stay Nothing here. Changing the returned
            ' vector does not change the matrix unless it is assigned back through this property.
            Dim v As IVector(Of T) = New VectorCompacto(Of T)(columnas())
            For j As Integer = 0 To columnas() - 1
                v.elemento(j) = Cmatriz(i, j)
            Next
            Return v
        End Get
        Set(ByVal value As IVector(Of T))
            For j As Integer = 0 To columnas() - 1
                ' The value must have at least columnas() entries, or VectorCompacto throws.
                Cmatriz(i, j) = value.elemento(j)
            Next
        End Set
    End Property

    Public Property columna(ByVal j As Integer) As IVector(Of T) Implements IMatriz(Of T).columna
        Get
            Dim v As IVector(Of T) = New VectorCompacto(Of T)(filas())
            For i As Integer = 0 To nfilas - 1
                v.elemento(i) = Cmatriz(i, j)
            Next
            Return v
        End Get
        Set(ByVal value As IVector(Of T))
            For i As Integer = 0 To nfilas - 1
                Cmatriz(i, j) = value.elemento(i)
            Next
        End Set
    End Property

    ''' <summary>
    ''' Works in place and returns Me, so the call can be chained.
    ''' </summary>
    Public Function zero() As MatrizCompacta(Of T)
        For i As Integer = 0 To nfilas - 1
            For j As Integer = 0 To ncolumnas - 1
                Me(i, j) = New T
            Next
        Next
        Return Me
    End Function

    Public Function toArray() As T(,) Implements Matrices.IMatriz(Of T).toArray
        ' Sized by the logical dimensions, so deleted rows and columns are left out.
        Dim matA(nfilas - 1, ncolumnas - 1) As T
        For i As Integer = 0 To nfilas - 1
            For j As Integer = 0 To ncolumnas - 1
                matA(i, j) = Me.Cmatriz(i, j)
            Next
        Next
        Return matA
    End Function

    ''' <summary>
    ''' Each value, written in formato where its type takes a format, is followed by two spaces and
    ''' each row by a newline.
    ''' </summary>
    Public Overloads Function toString(Optional ByVal formato As String = "0.0000000")
        Dim res As String = ""
        For i As Integer = 0 To nfilas - 1
            For j As Integer = 0 To ncolumnas - 1
                ' Reads through the indexer, so Nothing cells print as New T. With the default
                ' format a Double 1.5 prints as "1.5000000".
                Dim valor As Object = Me(i, j)
                res = res & If(TypeOf valor Is IFormattable, CType(valor, IFormattable).ToString(formato, Nothing), valor.ToString()) & "  "
            Next
            res = res & vbNewLine
        Next
        Return res
    End Function

End Class
