' Abstract base for branches between two buses, holding the shared id, the end buses, the series
' impedance z and the shunt admittance y. Each subclass supplies S12 and S21, the complex power
' leaving each end.
Imports Complejos

Public MustInherit Class Rama
    Friend id As String
    Friend nudo1 As Nudo
    Friend nudo2 As Nudo
    Friend z As New Complejo
    Friend y As New Complejo

    Public MustOverride Function S12() As Complejo
    Public MustOverride Function S21() As Complejo


    Public Sub New(ByVal id As String, ByVal nudo1 As Nudo, ByVal nudo2 As Nudo, ByVal r As Double, ByVal x As Double, ByVal g As Double, ByVal b As Double)
        MyBase.New()
        Me.id = id
        Me.nudo1 = nudo1
        Me.nudo2 = nudo2
        z.Real = r
        z.Imaginario = x
        y.Real = g
        y.Imaginario = b

    End Sub
    ''' <summary>
    ''' These four accessors call S12 or S21 again, so the flow is recomputed from the present bus
    ''' voltages on every call.
    ''' </summary>
    Public Function P12() As Double
        Return S12.Real
    End Function
    Public Function Q12() As Double
        Return S12.Imaginario
    End Function
    Public Function P21() As Double
        Return S21.Real
    End Function
    Public Function Q21() As Double
        Return S21.Imaginario
    End Function
End Class
