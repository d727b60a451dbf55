''' <summary>
''' Solves A·x = b through the late-bound MATLAB COM automation server. It puts A and b into the
''' base workspace, runs the backslash operator, and reads x back. Any failure is replaced by one
''' generic exception.
''' </summary>
Module matlab
    Function ResolverSistemaMlab(ByVal A As Double(,), ByVal b As Double()) As Double()
        Try
            ' PutFullMatrix and GetFullMatrix take real and imaginary parts separately, so zero
            ' imaginary arrays are passed.
            Dim bImag(b.GetUpperBound(0)) As Double
            Dim xImag(b.GetUpperBound(0)) As Double
            Dim x(b.GetUpperBound(0)) As Double

            Dim Aimag(A.GetUpperBound(0), A.GetUpperBound(1)) As Double
            Dim matlab_application As Object

            matlab_application = CreateObject("Matlab.Application")
            matlab_application.Execute("syms S;")

            matlab_application.PutFullMatrix("A", "base", A, Aimag)
            matlab_application.PutFullMatrix("b", "base", b, bImag)

            Call matlab_application.Execute("x = A\b")
            ' Fills the preallocated x and xImag with the workspace result.
            matlab_application.GetFullMatrix("x", "base", x, xImag)

            matlab_application = Nothing
            Return x
        Catch ex As Exception
            Throw New Exception("El programa mathlab no se encuentra instalado o disponible")
        End Try
    End Function

End Module
