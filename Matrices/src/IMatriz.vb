''' <summary>
''' Contract for a grid of T indexed by row and column, whose rows and columns can be read, replaced
''' as vectors, or deleted.
''' </summary>
Public Interface IMatriz(Of T As New)
    Default Property elemento(ByVal i As Integer, ByVal j As Integer) As T
    Sub borrarFila(ByVal f As Integer)
    Sub borrarColumna(ByVal c As Integer)
    Function filas() As Integer
    Function columnas() As Integer
    Property fila(ByVal i As Integer) As IVector(Of T)
    Property columna(ByVal j As Integer) As IVector(Of T)
    Function toArray() As T(,)

End Interface
