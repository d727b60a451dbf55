' Represents a network bus, holding its complex voltage, nominal and scheduled voltage, generated
' and demanded power, and generation limits in private fields behind properties. The net
' injections Pi and Qi are worked out on each read as generation minus demand. Two buses are equal
' when their ids match, while the IComparer implementation orders buses by their TIPONUDO value,
' so sorting groups buses of the same type together.
Imports Complejos

Public Class Nudo
    Implements IComparer(Of Nudo)
    Private Idnudo As String
    ''' <summary>
    ''' A new bus starts as DESCONECTADO unless the five-argument constructor gives it a type.
    ''' </summary>
    Private tipo As TIPONUDO = TIPONUDO.DESCONECTADO
    Private tension As Complejo
    Private tensionNominal As Double, tensionProgramada As Double
    Private pGenerada, qGenerada, Pcarga, Qcarga, Pmaxima, Qmaxima, Pminima, Qminima As Double

    Public Property U() As Complejo
        Get
            Return tension
        End Get
        Set(ByVal Value As Complejo)
            ' The setter copies the modulus and argument into the stored tension rather than
            ' storing Value itself.
            tension.modulo = Value.modulo
            tension.argumento = Value.argumento
        End Set
    End Property
    Public Property Un() As Double
        Get
            Return tensionNominal
        End Get
        Set(ByVal Value As Double)
            tensionNominal = Value
        End Set
    End Property
    Public Property Uprog() As Double
        Get
            Return tensionProgramada
        End Get
        Set(ByVal Value As Double)
            tensionProgramada = Value
        End Set
    End Property

    Public Property Pg() As Double
        Get
            Return pGenerada
        End Get
        Set(ByVal Value As Double)
            pGenerada = Value
        End Set
    End Property

    Public Property Qg() As Double
        Get
            Return qGenerada
        End Get
        Set(ByVal Value As Double)
            qGenerada = Value
        End Set
    End Property
#Region "Propiedades"
    Public Property id() As String
        Get
            Return Idnudo
        End Get
        Set(ByVal Value As String)
            Idnudo = Value
        End Set
    End Property
    Public Property tipoNudo() As TIPONUDO
        Get
            Return tipo
        End Get
        Set(ByVal Value As TIPONUDO)
            tipo = Value
        End Set
    End Property
    Public Property Pd() As Double
        Get
            Return Pcarga
        End Get
        Set(ByVal Value As Double)
            Pcarga = Value
        End Set
    End Property
    Public Property Qd() As Double
        Get
            Return Qcarga
        End Get
        Set(ByVal Value As Double)
            Qcarga = Value
        End Set
    End Property
    Public ReadOnly Property Pi() As Double
        Get
            ' For example, Pg = 1.2 and Pd = 0.5 give a net injection of 0.7, and a bus with load
            ' but no generation gives a negative value.
            Return pGenerada - Pcarga
        End Get
    End Property
    Public ReadOnly Property Qi()
        Get
            Return qGenerada - Qcarga
        End Get
    End Property
    Public Property Pmax() As Double
        Get
            Return Pmaxima
        End Get
        Set(ByVal Value As Double)
            Pmaxima = Value
        End Set
    End Property

    Public Property Pmin() As Double
        Get
            Return Pminima
        End Get

        Set(ByVal Value As Double)
            Pminima = Value
        End Set
    End Property

    Public Property Qmax() As Double
        Get
            Return Qmaxima
        End Get
        Set(ByVal Value As Double)
            Qmaxima = Value
        End Set
    End Property

    Public Property Qmin() As Double
        Get
            Return Qminima
        End Get
        Set(ByVal Value As Double)
            Qminima = Value
        End Set
    End Property


    ''' <summary>
    ''' The one-argument constructor chains to this one, so it also starts the voltage as
    ''' Complejo(1, 0).
    ''' </summary>
    Public Sub New()
        MyBase.New()
        tension = New Complejo(1, 0)

    End Sub

    Public Sub New(ByVal id As String)
        Me.New()
        Me.id = id
    End Sub

    ''' <summary>
    ''' This constructor calls MyBase.New rather than Me.New, so the voltage comes only from v and
    ''' vang, and the power values and limits stay at zero.
    ''' </summary>
    Public Sub New(ByVal id As String, ByVal tipo As TIPONUDO, ByVal v As Double, ByVal vang As Double, ByVal vn As Double)
        MyBase.New()
        Idnudo = id
        Me.tipo = tipo
        tension = New Complejos.Complejo(v, vang)
        tensionNominal = vn

    End Sub

#End Region

#Region "Metodos"


    Public Function Compare(ByVal n1 As Nudo, ByVal n2 As Nudo) As Integer Implements System.Collections.Generic.IComparer(Of Nudo).Compare
        ' Buses are ordered by the numeric value of their type, and two buses of the same type
        ' compare as equal.
        Return n1.tipoNudo.CompareTo(n2.tipoNudo)

    End Function
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        ' Only the ids are compared, whatever the voltage or type. Any argument that is not a
        ' Nudo, including Nothing, gives False.
        If TypeOf obj Is Nudo Then
            Return CType(obj, Nudo).Idnudo = Idnudo
        End If
        Return False
    End Function

    Public Overrides Function ToString() As String
        Dim s As String = ""
        ' Builds one tab-separated row with the padded id, the type, and the voltage modulus and
        ' argument.
        s += Idnudo.PadRight(10) & vbTab
        s += tipo & vbTab
        s += tension.modulo.ToString.PadLeft(8) & vbTab
        s += tension.argumento.ToString.PadLeft(8)
        Return s
    End Function
#End Region


End Class
