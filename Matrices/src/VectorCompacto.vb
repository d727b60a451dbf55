''' <summary>
''' Wraps a one-dimensional array and its length Ctamano. It can be built empty-filled with New T,
''' copied from an array, or copied from another IVector. The indexer checks only the upper bound
''' before using the array.
''' </summary>
Public Class VectorCompacto(Of T As New)
    Implements IVector(Of T)
    Private CVector() As T
    Private Ctamano As Integer
    Public Sub New(ByVal Ctamano As Integer)
        ReDim CVector(Ctamano - 1)
        ' Each slot gets its own New T, so reference types never start as Nothing.
        For i = 0 To Ctamano - 1
            CVector(i) = New T
        Next
        Me.Ctamano = Ctamano
    End Sub
    Public Sub New(ByVal v As T())
        ' Length is GetUpperBound plus one; a 3-element array gives Ctamano=3.
        Ctamano = v.GetUpperBound(0) + 1
        ReDim CVector(Ctamano - 1)
        For i = 0 To Ctamano - 1
            CVector(i) = v(i)
        Next
    End Sub
    Public Sub New(ByVal v As IVector(Of T))
        ' A Nothing source leaves Ctamano at 0, so the loop never runs.
        If v IsNot Nothing Then
            Ctamano = v.size()
            ReDim CVector(Ctamano - 1)
        End If
        For i As Integer = 0 To Ctamano - 1
            CVector(i) = v(i)
        Next
    End Sub
    Default Public Property elemento(ByVal i As Integer) As T Implements IVector(Of T).elemento
        Get
            ' A negative index passes this check and fails on the array itself.
            If i > Ctamano - 1 Then Throw New Exception("Intento de acceso a posición de vector mayor que su dimension, pos : " & i)
            Return CVector(i)
        End Get
        Set(ByVal value As T)
            If i > Ctamano - 1 Then Throw New Exception("Intervalo fuera de limites en Vector , pos : " & i)
            CVector(i) = value
        End Set
    End Property
    Public Function size() As Integer Implements IVector(Of T).size
        Return Ctamano
    End Function
    Public Sub borrarElemento(ByVal e As Integer) Implements IVector(Of T).borrarElemento
        ' Moves each later element one place left; [a,b,c] with e=0 becomes [b,c,c].
        For i As Integer = e To Ctamano - 2
            CVector(i) = CVector(i + 1)
        Next
    End Sub
    Public Function toArray() As T() Implements IVector(Of T).toArray
        ' A fresh array, so changing it leaves the vector untouched.
        Dim v(Ctamano - 1) As T
        For i As Integer = 0 To Ctamano - 1
            v(i) = CVector(i)
        Next
        Return v
    End Function

    Public Overrides Function toString() As String
        Dim res As String = ""
        For i As Long = 0 To Ctamano - 1
            res = res & Me.elemento(i).toString() & " , "
        Next
        ' Drops the final ", ". Example: [1,2] gives "1 , 2 , " and then "1 , 2 ". An empty vector
        ' gives "".
        If res.Length = 0 Then Return res
        Return res.Remove(res.Length - 2, 2)
    End Function
End Class
