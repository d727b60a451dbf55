''' <summary>
''' Solves the real linear system A·x = b through a MATLAB instance reached by COM automation. A and
''' b go into MATLAB's base workspace with all-zero imaginary parts, MATLAB computes x = A\b, and x
''' is read back into a new array sized like b. Any failure on the way, including a missing MATLAB,
''' surfaces as one exception with a fixed message.
''' </summary>
Module matlab
    Public Function ResolverSistemaMlab(ByVal a As Double(,), ByVal b As Double()) As Double()
        Try
            Dim aImag(,) As Double = New Double(a.GetUpperBound(0), a.GetUpperBound(1)) {}

            Dim bImag() As Double = New Double(b.GetUpperBound(0)) {}

            Dim x() As Double = New Double(b.GetUpperBound(0)) {}
            Dim xImag() As Double = New Double(b.GetUpperBound(0)) {}

            Dim matlab As Object
            matlab = CreateObject("Matlab.Application")


            matlab.Execute("syms S;")
            ' PutFullMatrix takes real and imaginary parts; the zero arrays make A and b real.
            matlab.PutFullMatrix("A", "base", a, aImag)
            matlab.PutFullMatrix("b", "base", b, bImag)
            matlab.Execute("x = A\b")
            matlab.GetFullMatrix("x", "base", x, xImag)
            matlab = Nothing
            Return x
        Catch
            Throw New Exception("El programa mathlab no se encuentra instalado o disponible")
        End Try

    End Function



End Module
