''' <summary>
''' Holds a fixed shunt admittance y = G + jB at a bus. S, P and Q scale it by the square of the bus
''' voltage modulus at call time: for example, |U| = 1.05 and B = 0.2 give Q = 1.1025 × 0.2 =
''' 0.2205.
''' </summary>
Public Class Shunt
    Friend id As String
    Friend bus As Nudo
    Friend y As Complejos.Complejo

    Public Sub New(ByVal id As String, ByVal bus As Nudo, ByVal G As Double, ByVal B As Double)
        MyBase.New()
        Me.id = id
        Me.bus = bus
        Me.y = New Complejos.Complejo
        Me.y.SetComplejoByBinomial(G, B)


    End Sub
    Public Function G() As Double
        Return y.Real
    End Function

    Public Function B() As Double
        Return y.Imaginario
    End Function

    Public Function S() As Complejos.Complejo
        Return bus.U.modulo ^ 2 * y
    End Function

    Public Function P() As Double
        Return ((bus.U.modulo) ^ 2) * G()
    End Function

    Public Function Q() As Double
        Return ((bus.U.modulo) ^ 2) * B()
    End Function

End Class
