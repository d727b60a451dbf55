''' <summary>
''' A complex number, mutable and held by reference: changing modulo or argumento of a bus voltage
''' changes the bus itself. It is kept in polar form (argumento in radians); Real and Imaginario
''' are worked out from it and, when set, keep the other rectangular part.
''' </summary>
Public Class Complejo
    Private moduloC As Double
    Private argumentoC As Double

    Public Sub New()
    End Sub

    Public Sub New(ByVal modulo As Double, ByVal argumento As Double)
        moduloC = modulo
        argumentoC = argumento
    End Sub

    Public Property modulo() As Double
        Get
            Return moduloC
        End Get
        Set(ByVal value As Double)
            moduloC = value
        End Set
    End Property

    Public Property argumento() As Double
        Get
            Return argumentoC
        End Get
        Set(ByVal value As Double)
            argumentoC = value
        End Set
    End Property

    Public Property Real() As Double
        Get
            Return moduloC * Math.Cos(argumentoC)
        End Get
        Set(ByVal value As Double)
            SetComplejoByBinomial(value, Imaginario)
        End Set
    End Property

    Public Property Imaginario() As Double
        Get
            Return moduloC * Math.Sin(argumentoC)
        End Get
        Set(ByVal value As Double)
            SetComplejoByBinomial(Real, value)
        End Set
    End Property

    Public Sub SetComplejoByBinomial(ByVal re As Double, ByVal im As Double)
        moduloC = Math.Sqrt(re * re + im * im)
        argumentoC = Math.Atan2(im, re)
    End Sub

    Public Function Conjugado() As Complejo
        Return New Complejo(moduloC, -argumentoC)
    End Function

    Private Shared Function Binomial(ByVal re As Double, ByVal im As Double) As Complejo
        Dim c As New Complejo
        c.SetComplejoByBinomial(re, im)
        Return c
    End Function

    ''' <summary>
    ''' A real number is the complex number with that real part, so every operator below also takes
    ''' a Double on either side.
    ''' </summary>
    Public Shared Widening Operator CType(ByVal d As Double) As Complejo
        Return Binomial(d, 0)
    End Operator

    Public Shared Operator +(ByVal a As Complejo, ByVal b As Complejo) As Complejo
        Return Binomial(a.Real + b.Real, a.Imaginario + b.Imaginario)
    End Operator

    Public Shared Operator -(ByVal a As Complejo, ByVal b As Complejo) As Complejo
        Return Binomial(a.Real - b.Real, a.Imaginario - b.Imaginario)
    End Operator

    Public Shared Operator *(ByVal a As Complejo, ByVal b As Complejo) As Complejo
        Return New Complejo(a.moduloC * b.moduloC, a.argumentoC + b.argumentoC)
    End Operator

    Public Shared Operator /(ByVal a As Complejo, ByVal b As Complejo) As Complejo
        Return New Complejo(a.moduloC / b.moduloC, a.argumentoC - b.argumentoC)
    End Operator

    Public Overrides Function ToString() As String
        Return Format(Real, "0.0000") & If(Imaginario < 0, " - j", " + j") & Format(Math.Abs(Imaginario), "0.0000")
    End Function
End Class
