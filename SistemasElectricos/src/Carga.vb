''' <summary>
''' Holds a load on a bus: an id, the Nudo it belongs to, and its active and reactive demand in pc
''' and qc, which the P and Q properties read and write directly.
''' </summary>
Public Class Carga
    Friend id As String
    Friend nudo As Nudo
    Friend pc, qc As Double

    Public Sub New(ByVal id As String, ByVal nudo As Nudo, ByVal p As Double, ByVal q As Double)
        MyBase.New()
        Me.id = id
        Me.nudo = nudo
        pc = p
        qc = q

    End Sub
    Public Property P() As Double
        Get
            Return pc
        End Get
        Set(ByVal Value As Double)
            pc = Value
        End Set
    End Property
    Public Property Q() As Double
        Get
            Return qc
        End Get
        Set(ByVal Value As Double)
            qc = Value
        End Set
    End Property

End Class
