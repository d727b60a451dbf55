''' <summary>
''' Stores values of T in insertion order in an ArrayList and maps each string key to that value's
''' position in a Hashtable, so items can be read or replaced by position or by key. Adding appends
''' the value and records its new index under the key. Each removal path deletes from the list and
''' then calls reindexar, which keeps every stored index matching the list after later items shift
''' left. GetEnumerator hands out the list's own enumerator, while the nested Enumerator walks a T
''' array.
''' </summary>
Public Class TablaDatos(Of T)
    Private datos As New ArrayList()
    Private tablaHash As New Hashtable()
    Public Class Enumerator
        Implements IEnumerator

        Private tArray() As T
        Private indice As Integer

        Public Sub New(ByVal tArray() As T)
            Me.tArray = tArray
            ' Starting at -1 means the first MoveNext lands on element 0.
            indice = -1
        End Sub

        Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
            Get
                ' Reading Current before the first MoveNext or after the end throws.
                If indice < 0 Or indice = tArray.Length Then
                    Throw New InvalidOperationException()
                End If
                Return tArray(indice)
            End Get
        End Property

        Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            ' The index stops at Length, so with two elements MoveNext returns True, True, then
            ' False on every later call.
            If indice < tArray.Length Then
                indice += 1
            End If
            If indice = tArray.Length Then
                Return False
            Else : Return True
            End If
        End Function

        Public Sub Reset() Implements System.Collections.IEnumerator.Reset
            indice = -1
        End Sub
    End Class

    Default Public Property item(ByVal index As Integer) As T
        Get
            Return CType(datos(index), T)
        End Get
        Set(ByVal Value As T)
            ' Replacing by position leaves the key map untouched.
            datos(index) = Value
        End Set
    End Property

    Default Public Property item(ByVal key As String) As T
        Get
            Return CType(datos(getIndex(key)), T)
        End Get
        Set(ByVal Value As T)
            datos(getIndex(key)) = Value
        End Set
    End Property

    Public Function getIndex(ByVal id As String) As Integer
        ' An unknown key throws instead of returning a default.
        If Not tablaHash.ContainsKey(id) Then Throw New KeyNotFoundException("No existe la clave " & id & " en la tabla")
        Return CType(tablaHash(id), Integer)
    End Function


    Public Sub add(ByVal key As String, ByVal dato As T)
        datos.Add(dato)
        ' The index is the count after appending, so the third item added is stored as 2.
        tablaHash.Add(key, datos.Count - 1)
    End Sub

    Public Function Remove(ByVal item As Integer) As Boolean
        Dim key As String = ""
        ' Finding the key for a position is a linear scan over all keys.
        For Each keyi As String In tablaHash.Keys
            If tablaHash.Item(keyi) = item Then
                key = keyi
                Exit For
            End If
        Next
        datos.RemoveAt(item)
        tablaHash.Remove(key)
        reindexar(item)
        Return True
    End Function

    Public Function Remove(ByVal key As String) As Boolean
        ' An unknown key returns False and changes nothing.
        If Not tablaHash.ContainsKey(key) Then Return False
        Dim indice As Integer = CType(tablaHash(key), Integer)
        datos.RemoveAt(indice)
        tablaHash.Remove(key)
        reindexar(indice)
        Return True
    End Function
    Public Function Remove(ByVal item As T) As Boolean
        ' IndexOf matches by Equals and removes only the first equal item.
        Dim i As Integer = datos.IndexOf(item)
        If i < 0 Then Return False
        Return Remove(i)
    End Function

    Public Function Contains(ByVal item As T) As Boolean
        Return datos.Contains(item)
    End Function

    Public Function GetEnumerator() As IEnumerator
        Return datos.GetEnumerator()
    End Function

    Public ReadOnly Property Count() As Integer
        Get
            Return datos.Count
        End Get
    End Property

    Public Function toArray() As Object()
        Return datos.ToArray()
    End Function

    'Desplaza los índices de las claves posteriores al elemento eliminado.
    Private Sub reindexar(ByVal indice As Integer)
        ' The keys are copied first because changing values while enumerating the live key
        ' collection would throw; removing index 1 from 0, 1, 2 turns the 2 into 1.
        For Each clave As Object In New ArrayList(tablaHash.Keys)
            If CInt(tablaHash(clave)) > indice Then tablaHash(clave) = CInt(tablaHash(clave)) - 1
        Next
    End Sub

End Class
