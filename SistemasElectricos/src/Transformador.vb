' Models a transformer as a Rama with series impedance z, zero shunt admittance and a complex tap
' ratio t built from t and tang. It computes the power leaving each end from the bus voltages.
Imports Complejos

Public Class Transformador
    Inherits Rama
    Friend t As Complejo
    Public Sub New(ByVal id As String, ByVal nudo1 As Nudo, ByVal nudo2 As Nudo, ByVal r As Double, ByVal x As Double, ByVal t As Double, ByVal tang As Double)
        MyBase.New(id, nudo1, nudo2, r, x, 0, 0)
        Me.t = New Complejo(t, tang)
    End Sub

    Public Overrides Function S12() As Complejos.Complejo
        Dim v1 = nudo1.U
        Dim v2 = nudo2.U
        ' The tap sits on the nudo1 side. The current from bus 1 is v1/(z|t|²) minus v2/(z t*),
        ' and from bus 2 it is v2/z minus v1/(z t). With t = 1 and zero angle, both reduce to a
        ' line without shunt.
        Return v1 * (((v1 / (Me.z * t.modulo ^ 2)) - (v2 / (z * t.Conjugado))).Conjugado)
    End Function

    Public Overrides Function S21() As Complejos.Complejo
        Dim v1 = nudo1.U
        Dim v2 = nudo2.U
        Return v2 * (((v2 / z) - (v1 / (z * t))).Conjugado)

    End Function

    Public Overrides Function ToString() As String
        Dim s As String = ""
        s += (id.PadRight(20))
        s += (nudo1.id + "-" + nudo2.id + " ").PadLeft(12)
        s += Math.Round(z.Real, 5).ToString.PadLeft(7)
        s += Math.Round(z.Imaginario, 5).ToString.PadLeft(7)
        s += Math.Round(y.Real, 5).ToString.PadLeft(7)
        s += Math.Round(y.Imaginario, 5).ToString.PadLeft(7)
        s += Math.Round(S12.Real, 4).ToString.PadLeft(7)
        s += "  "
        s += Math.Round(S12.Imaginario, 4).ToString.PadLeft(7)
        Return s

    End Function
End Class
