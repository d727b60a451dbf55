''' <summary>
''' Graph of up to n named nodes. Each name maps to a position that is both its index in Nodos and
''' its row and column in Aristas.
''' </summary>
Public Class Grafo
    'Clase Auxiliar que gestiona los vértices del grafo.
    Public Class nodo
        Friend nombre As String
        Friend visitado As Boolean = False
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            nombre = name
            visitado = False
        End Sub
    End Class

    'Atributos privados.
    Public Const MAXNUDOS As Integer = 20
    Private tamano As Integer
    Private nnodos As Integer
    ''' <summary>
    ''' Keys are node names, so names must be unique; values are the insertion positions 0, 1, 2 and
    ''' so on.
    ''' </summary>
    Private hsNodos As New Hashtable
    Private Nodos As New ArrayList
    Private Aristas As Matrices.MatrizCompacta(Of Boolean)

    Public Sub New(ByVal n As Integer)
        tamano = n
        nnodos = 0
        Aristas = New Matrices.MatrizCompacta(Of Boolean)(n, n)
    End Sub


    'Propiedades públicas.

    'Indexador.
    ''' <summary>
    ''' Dado un índice, devuelve el nombre del nodo que ocupa el puesto.
    ''' </summary>
    ''' <param name="i">Índice del nodo en la tabla.</param>
    ''' <returns>Nombre del nodo</returns>
    Default Public Property item(ByVal i As Integer) As String
        Get
            ' i is the insertion position. Renaming here leaves hsNodos keyed by the old name, so
            ' edge methods still need the name given to addNodo.
            Return CType(Nodos(i), nodo).nombre
        End Get
        Set(ByVal Value As String)
            CType(Nodos(i), nodo).nombre = Value
        End Set
    End Property

    'Métodos Público.

    'Devuelve si el grafo es conexo.
    ''' <summary>
    ''' Comprueba si el grafo es conexo.
    ''' </summary>
    ''' <returns>Booleano</returns>
    ''' <remarks>True si es conexo.</remarks>
    Public Function EsConexo() As Boolean
        Dim MatCaminos(,) As Boolean = matrizDeCaminos()
        Dim i, j As Integer
        ' Runs over the full capacity, not nnodos: slots never filled have no edges, so the result
        ' is True only when all tamano nodes exist.
        For i = 0 To tamano - 1
            For j = 0 To tamano - 1
                ' Because i = j is checked too, each node must also reach itself through a cycle
                ' or a self-edge.
                If MatCaminos(i, j) = False Then Return False
            Next
        Next
        Return True
    End Function

    'Inserta un nuevo nodo en el grafo.
    ''' <summary>
    ''' Inserta un nuevo nodo en el grafo.
    ''' </summary>
    ''' <param name="nombre">Nombre del nodo que se produce.</param>
    Public Sub addNodo(ByVal nombre As String)
        If nnodos = tamano Then Throw New Exception("Imposible añadir más nodos al grafo")
        ' The node's position is the count before incrementing, which matches its index in Nodos.
        ' A repeated name throws here, before Nodos grows.
        hsNodos.Add(nombre, nnodos)
        Nodos.Add(New nodo(nombre))
        nnodos += 1
    End Sub

    'Inserta una arista direccional nodo1 -> nodo2
    ''' <summary>
    ''' Inserta una arista direccional nodo1 -> nodo2
    ''' </summary>
    ''' <param name="nodo1">Nodo inicial de la arista.</param>
    ''' <param name="nodo2">Nodo final de la arista.</param>
    Public Sub addAristaD(ByVal nodo1 As String, ByVal nodo2 As String)
        Dim i, j As Integer
        If hsNodos.ContainsKey(nodo1) Then
            i = hsNodos.Item(nodo1)
        Else
            Throw New Exception("El nodo insertado como inicio de arista no pertenece al grafo")
        End If
        If hsNodos.ContainsKey(nodo2) Then
            j = hsNodos.Item(nodo2)
        Else
            Throw New Exception("El nodo insertado como final de arista no pertenece al grafo")
        End If
        ' Row is the origin node, column the destination node.
        Aristas.elemento(i, j) = True
    End Sub
    'Inserta una arista no direccional nodo1 <-> nodo2
    ''' <summary>
    ''' Inserta una arista no direccional nodo1 <-> nodo2
    ''' </summary>
    ''' <param name="nodo1">Nodo inicial de la arista.</param>
    ''' <param name="nodo2">Nodo final de la arista.</param>
    Public Sub addArista(ByVal nodo1 As String, ByVal nodo2 As String)
        addAristaD(nodo1, nodo2)
        ' The first call already validates both names, so the second cannot fail on a missing node
        ' and leave a one-way edge.
        addAristaD(nodo2, nodo1)
    End Sub


    'Elimina la arista direccional nodo1 -> nodo2
    ''' <summary>
    ''' Elimina la arista direccional nodo1 -> nodo2
    ''' </summary>
    ''' <param name="nodo1">Nodo inicial de la arista.</param>
    ''' <param name="nodo2">Nodo final de la arista.</param>
    Public Sub deleteAristaD(ByVal nodo1 As String, ByVal nodo2 As String)
        Dim i, j As Integer
        If hsNodos.ContainsKey(nodo1) Then
            i = hsNodos.Item(nodo1)
        Else
            Throw New Exception("El nodo insertado como inicio de arista no pertenece al grafo")
        End If
        If hsNodos.ContainsKey(nodo2) Then
            j = hsNodos.Item(nodo2)
        Else
            Throw New Exception("El nodo insertado como final de arista no pertenece al grafo")
        End If
        Aristas.elemento(i, j) = False
    End Sub
    'Elimina la arista no direccional nodo1 <-> nodo2
    ''' <summary>
    ''' Elimina la arista no direccional nodo1 <-> nodo2
    ''' </summary>
    ''' <param name="nodo1">Nodo inicial de la arista.</param>
    ''' <param name="nodo2">Nodo final de la arista.</param>
    Public Sub deletearista(ByVal nodo1 As String, ByVal nodo2 As String)
        deleteAristaD(nodo1, nodo2)
        deleteAristaD(nodo2, nodo1)
    End Sub

    'Método Privado.

    'Devuelve la matriz de caminos
    Private Function matrizDeCaminos() As Boolean(,)
        Dim i, j, k As Integer
        Dim MatCaminos(tamano - 1, tamano - 1) As Boolean
        For i = 0 To tamano - 1
            For j = 0 To tamano - 1
                MatCaminos(i, j) = Aristas.elemento(i, j)
            Next
        Next
        ' Warshall's closure: k must be the outermost loop so paths through nodes 0 to k are
        ' complete before k + 1 is used. With edges 0->1 and 1->2, pass k = 1 sets (0, 2).
        For k = 0 To tamano - 1
            For i = 0 To tamano - 1
                For j = 0 To tamano - 1
                    MatCaminos(i, j) = MatCaminos(i, j) Or (MatCaminos(i, k) And MatCaminos(k, j))
                Next
            Next
        Next
        Return MatCaminos
    End Function


    'Método Auxiliar

    ''' <summary>
    ''' Vacia el grafo.
    ''' </summary>
    Public Sub clear()
        hsNodos.Clear()
        Nodos.Clear()
        nnodos = 0
        Aristas = New Matrices.MatrizCompacta(Of Boolean)(tamano, tamano)
    End Sub
End Class
