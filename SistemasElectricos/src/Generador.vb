''' <summary>
''' Holds a generator's bus, its output Pg and Qg, scheduled voltage Vprog and P and Q limits, with
''' P and Q exposing Pg and Qg. The constructor takes no id, so id stays unset, and it takes its
''' limits in the order pmax, pmin, qmax, qmin.
''' </summary>
Public Class Generador
    Friend id As String
    Friend nudo As Nudo
    Friend Pg, Qg, Vprog, Pmax, Qmax, Pmin, Qmin As Double
    Public Property P() As Double
        Get
            Return Pg
        End Get
        Set(ByVal Value As Double)
            Pg = Value
        End Set
    End Property
    Public Property Q() As Double
        Get
            Return Qg
        End Get
        Set(ByVal Value As Double)
            Qg = Value
        End Set
    End Property
    Public Sub New(ByVal nudo As Nudo, ByVal pg As Double, ByVal qg As Double, ByVal Vprog As Double, ByVal pmax As Double, ByVal pmin As Double, ByVal qmax As Double, ByVal qmin As Double)
        MyBase.New()
        Me.nudo = nudo
        Me.Pg = pg
        Me.Qg = qg
        Me.Vprog = Vprog
        Me.Pmax = pmax
        Me.Pmin = pmin
        Me.Qmax = qmax
        Me.Qmin = qmin

    End Sub
End Class
