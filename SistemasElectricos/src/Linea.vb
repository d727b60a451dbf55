''' <summary>
''' Models a line as a Rama with series impedance z and total shunt admittance y, and computes the
''' complex power leaving each end from its buses' present voltages. nombre, bus1 and bus2 expose
''' the inherited fields, and ToString formats one row ending with the flow from nudo1.
''' </summary>
Public Class Linea
    Inherits Rama
    Public Sub New(ByVal id As String, ByVal nudo1 As Nudo, ByVal nudo2 As Nudo, ByVal r As Double, ByVal x As Double, ByVal g As Double, ByVal b As Double)
        MyBase.New(id, nudo1, nudo2, r, x, g, b)
    End Sub

    Public Function nombre() As String
        Return id
    End Function

    Public Function bus1() As Nudo
        Return nudo1
    End Function
    Public Function bus2() As Nudo
        Return nudo2
    End Function

    Public Overrides Function S12() As Complejos.Complejo
        Dim v1 As Complejos.Complejo = nudo1.U
        Dim v2 As Complejos.Complejo = nudo2.U

        ' In this pi model, the current from bus 1 is the series current (v1 - v2)/z plus half of
        ' y times v1, and S = V times the conjugate of that current. For example, v1 = 1, v2 =
        ' 0.9, z = j0.1 and y = 0 give S12 = j1.
        Return v1 * (((v1 - v2) / z + v1 * y / 2).Conjugado)
    End Function
    Public Overrides Function S21() As Complejos.Complejo
        Dim v1 As Complejos.Complejo = nudo1.U
        Dim v2 As Complejos.Complejo = nudo2.U

        Return v2 * (((v2 - v1) / z + v2 * y / 2).Conjugado)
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
