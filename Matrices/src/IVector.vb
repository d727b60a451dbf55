''' <summary>
''' Contract for an indexed sequence of T with a size, element deletion and array export.
''' </summary>
Public Interface IVector(Of T As New)
    Default Property elemento(ByVal i As Integer) As T
    Function size() As Integer
    Sub borrarElemento(ByVal i As Integer)
    Function toArray() As T()

End Interface
