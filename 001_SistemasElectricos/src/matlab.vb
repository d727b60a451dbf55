Module matlab
    Public Function ResolverSistemaMlab(ByVal a As Double(,), ByVal b As Double()) As Double()
        Try
            Dim sala(,) As Double = New Double(a.GetUpperBound(0), a.GetUpperBound(1)) {}

            Dim sb() As Double = New Double(b.GetUpperBound(0)) {}

            Dim sx() As Double = New Double(b.GetUpperBound(0)) {}
            Dim si() As Double = New Double(b.GetUpperBound(0)) {}

            Dim matlab As Object
            matlab = CreateObject("Matlab.Application")


            matlab.Execute("syms S;")
            ' PutFullMatrix takes real and imaginary parts; the zero arrays make A and b real.
            matlab.PutFullMatrix("A", "base", a, sala)
            matlab.PutFullMatrix("b", "base", b, sb)
            matlab.Execute("x = A\b")
            matlab.GetFullMatrix("x", "base", sx, si)
            matlab = Nothing
            Return sx
        Catch
            Throw New Exception("El programa mathlab no se encuentra instalado o disponible")
        End Try

    End Function



End Module
