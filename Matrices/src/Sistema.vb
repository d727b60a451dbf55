''' <summary>
''' Holds a square system A·x = b by reference and solves it in place, so the caller's matrix and
''' vector are overwritten. FactorizacionGauss stores the multipliers below A's diagonal and the
''' upper factor on and above it, and applies the same elimination to b. SubstitucionRegresiva then
''' solves the upper triangle, leaving x in b. FactorizacionDoolittle factors only A, so it must be
''' followed by SubstitucionProgresiva and then SubstitucionRegresiva. Pivots are used as they are,
''' so a zero on the diagonal gives Infinity or NaN rather than an exception.
''' </summary>
Public Class Sistema
    Private A As IMatriz(Of Double)
    Private b As IVector(Of Double)
    Private necuaciones As Integer


    Sub New(ByVal M As IMatriz(Of Double), ByVal x As IVector(Of Double))
        ' Also rejects a square matrix whose size differs from b's, despite the message.
        If M.filas = M.columnas And M.filas = x.size Then
            A = M
            b = x
            necuaciones = M.filas
        Else
            Throw New Exception("La matriz debe ser cuadrada")
        End If
    End Sub

    Public Property x() As IVector(Of Double)
        Get
            Return b
        End Get
        Set(ByVal value As IVector(Of Double))
            b = value
        End Set
    End Property

    Public Function size() As Integer
        Return necuaciones
    End Function

    Public Sub FactorizacionGauss()

        Dim K As Integer, i As Integer, j As Integer

        For K = 0 To necuaciones - 2
            For i = K + 1 To necuaciones - 1
                ' The multiplier replaces the entry it eliminates. Example: A(0,0)=2 and A(1,0)=4
                ' store 2 in A(1,0).
                A(i, K) = A(i, K) / A(K, K)
                For j = K + 1 To necuaciones - 1
                    A(i, j) = A(i, j) - A(i, K) * A(K, j)
                Next
                ' b is reduced in the same pass, so it matches the upper triangle once the loops
                ' end.
                b(i) = b(i) - A(i, K) * b(K)
            Next
        Next
    End Sub

    Public Sub FactorizacionDoolittle()
        Dim i As Integer, j As Integer, K As Integer
        For j = 0 To necuaciones - 1
            For i = 0 To j - 1
                ' U(j,j) = A(j,j) − Σ L(j,i)·U(i,j), using L and U entries from earlier columns.
                A(j, j) = A(j, j) - A(j, i) * A(i, j)
            Next
            For i = j + 1 To necuaciones - 1
                For K = 0 To j - 1
                    ' Builds row j of U to the right of the diagonal.
                    A(j, i) = A(j, i) - A(j, K) * A(K, i)
                Next
            Next
            For i = j + 1 To necuaciones - 1
                For K = 0 To j - 1
                    A(i, j) = A(i, j) - A(i, K) * A(K, j)
                Next
                ' Dividing by U(j,j) gives L a unit diagonal that is never stored, so A's diagonal
                ' holds U.
                A(i, j) = A(i, j) / A(j, j)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reads only the diagonal and upper part of A and overwrites b from the bottom up. A system of
    ''' no equations is left as is.
    ''' </summary>
    Public Sub SubstitucionRegresiva()

        Dim i As Integer, j As Integer

        ' Example: with 2 equations, U(1,1)=4 and b(1)=8, x(1)=2.
        If necuaciones > 0 Then b(necuaciones - 1) = b(necuaciones - 1) / A(necuaciones - 1, necuaciones - 1)

        For i = necuaciones - 2 To 0 Step -1
            For j = i + 1 To necuaciones - 1
                b(i) = b(i) - A(i, j) * b(j)
            Next
            b(i) = b(i) / A(i, i)
        Next

    End Sub

    Public Sub SubstitucionProgresiva()
        Dim j As Integer, i As Integer
        Dim nfil As Integer = necuaciones - 1
        ' Forward substitution with an implicit unit diagonal, so there is no division; it solves
        ' L·y = b from the multipliers below the diagonal.
        For j = 1 To nfil
            For i = 0 To j - 1
                b(j) = b(j) - A(j, i) * b(i)
            Next
        Next

    End Sub

    ''' <summary>
    ''' Función que resuelve un sistema de ecuaciones por el método de Gauss
    ''' y retorna el resultado
    ''' 
    ''' </summary>
    ''' <returns>
    ''' IVector con el resultado del sistema
    ''' </returns>
    ''' <remarks></remarks>
    Public Function ResolverGauss() As IVector(Of Double)
        ' The order is needed: substitution assumes A is already upper triangular and b already
        ' reduced.
        FactorizacionGauss()
        SubstitucionRegresiva()
        Return b
    End Function

End Class
