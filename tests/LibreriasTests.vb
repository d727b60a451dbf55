Imports Complejos
Imports Matrices
Imports SistemasElectricos

Public Class FlujoCargasTests
    ''' <summary>
    ''' Slack bus 1 at 1.05, PV bus 2 at 1.02 giving 0.5, PQ bus 3 with a 1.0 + j0.4 load; two lines
    ''' with charging and one transformer.
    ''' </summary>
    Public Shared Function RedTresNudos(ByVal qminPV As Double) As SistemaElectrico
        ' The same network is built fresh for each solve, because solving changes the state it
        ' holds. Two tests here compare one copy solved with Newton-Raphson against another copy
        ' solved with the decoupled method.
        Dim red As New SistemaElectrico(3)
        red.addNudo("1", TIPONUDO.OSCILANTE, 1.05, 0, 220)
        ' Bus 2 is added as PQ, yet the tests expect it held at G2's 1.02 and, once its reactive
        ' limit binds, turned into PQCONVERSO.
        red.addNudo("2", TIPONUDO.PQ, 1, 0, 220)
        red.addNudo("3", TIPONUDO.PQ, 1, 0, 220)
        red.addGenerador("G1", "1", 1.05, 0, 0, 10, -10, 10, -10)
        ' qminPV is passed as the last argument. A value of -1 leaves G2 room, while -0.05 is the
        ' binding limit in NudoPVQueExcedeSuReactivaPasaAPQ.
        red.addGenerador("G2", "2", 1.02, 0.5, 0, 2, 0, 1, qminPV)
        red.addCarga("C3", "3", 1.0, 0.4)
        red.addLinea("L12", "1", "2", 0.02, 0.06, 0, 0.06)
        red.addLinea("L13", "1", "3", 0.08, 0.24, 0, 0.05)
        red.addTrafo("T23", "2", "3", 0, 0.1, 1, 0)
        Return red
    End Function

    <Fact>
    Public Sub NewtonRaphsonYDesacopladoCoincidenYElSlackCubrePerdidas()
        Dim nr As SistemaElectrico = RedTresNudos(-1)
        Dim nrd As SistemaElectrico = RedTresNudos(-1)
        Assert.True(nr.ResolverFlujoCargarNR())
        Assert.True(nrd.ResolverFlujoCargarNRD())
        ' Bus 1 is the slack and is fixed, so only buses 2 and 3 are compared. Three decimals is
        ' the agreement asked of the two methods.
        For Each id As String In New String() {"2", "3"}
            Assert.Equal(nr.nudo(id).U.modulo, nrd.nudo(id).U.modulo, 3)
            Assert.Equal(nr.nudo(id).U.argumento, nrd.nudo(id).U.argumento, 3)
        Next
        Assert.Equal(1.02, nr.nudo("2").U.modulo, 6)

        Dim perdidasP, perdidasQ As Double
        For Each r As Rama In New Rama() {nr.linea("L12"), nr.linea("L13"), nr.transformador("T23")}
            ' The power entering a branch at both ends is what the branch loses. For example, 0.50
            ' leaving bus 1 and -0.49 at bus 2 gives a loss of 0.01.
            perdidasP += r.P12 + r.P21
            perdidasQ += r.Q12 + r.Q21
        Next
        Assert.True(perdidasP > 0)
        ' This network has no shunt, so generation must cover the 1.0 + j0.4 load plus the branch
        ' losses. Line charging is already inside Q12 + Q21.
        Assert.Equal(1.0 + perdidasP, nr.generador("G1").P + nr.generador("G2").P, 4)
        Assert.Equal(0.4 + perdidasQ, nr.generador("G1").Q + nr.generador("G2").Q, 3)
    End Sub

    <Fact>
    Public Sub NudoPVQueExcedeSuReactivaPasaAPQ()
        ' Held at 1.02 the bus would absorb 0.177; its limit is 0.05.
        Dim red As SistemaElectrico = RedTresNudos(-0.05)
        Assert.True(red.ResolverFlujoCargarNR())
        ' Once it is converted, the bus holds its Q at the limit and can no longer absorb 0.177,
        ' so its voltage rises above the 1.02 setpoint.
        Assert.Equal(TIPONUDO.PQCONVERSO, red.nudo("2").tipoNudo)
        Assert.Equal(-0.05, red.nudo("2").Qg, 6)
        Assert.True(red.nudo("2").U.modulo > 1.02)
    End Sub

    ''' <summary>
    ''' The counts that size the equations: a second generator on a PV bus, and an isolated bus
    ''' listed before the only other bus, a PV one, in the fast decoupled method.
    ''' </summary>
    <Fact>
    Public Sub LosNudosPVYAisladosSeCuentanUnaVez()
        Dim simple As SistemaElectrico = RedTresNudos(-1)
        Dim doble As SistemaElectrico = RedTresNudos(-1)
        ' A second generator on bus 2 with the same 1.02 setpoint must leave bus 3 unchanged. This
        ' shows that the PV bus is counted once in the equations.
        doble.addGenerador("G2b", "2", 1.02, 0, 0, 2, 0, 1, -1)
        Assert.True(simple.ResolverFlujoCargarNR())
        Assert.True(doble.ResolverFlujoCargarNR())
        Assert.Equal(simple.nudo("3").U.argumento, doble.nudo("3").U.argumento, 6)

        Dim nr As New SistemaElectrico(3)
        Dim nrd As New SistemaElectrico(3)
        For Each red As SistemaElectrico In New SistemaElectrico() {nr, nrd}
            red.addNudo("A", TIPONUDO.OSCILANTE, 1, 0, 20)
            ' Bus X has no branch, so it is isolated, and it sits between the slack bus and B in
            ' the bus order.
            red.addNudo("X", TIPONUDO.PQ, 1, 0, 20)
            red.addNudo("B", TIPONUDO.PQ, 1, 0, 20)
            red.addGenerador("GA", "A", 1, 0, 0, 10, -10, 10, -10)
            red.addGenerador("GB", "B", 1, 0.5, 0, 1, 0, 1, -1)
            red.addLinea("AB", "A", "B", 0, 0.1, 0, 0)
        Next
        Assert.True(nr.ResolverFlujoCargarNR())
        Assert.True(nrd.ResolverFlujoCargarNRD())
        ' B injects 0.5 through x = 0.1 at 1 pu on both ends, so 10·sin δ = 0.5 and δ ≈ 0.05 rad.
        ' The check is therefore > 0.04.
        Assert.True(nr.nudo("B").U.argumento > 0.04)
        Assert.Equal(nr.nudo("B").U.argumento, nrd.nudo("B").U.argumento, 4)
    End Sub

    ''' <summary>A solver solved twice with an isolated bus, then cleared and loaded anew.</summary>
    <Fact>
    Public Sub FlujoResueltoDosVecesYVaciado()
        Dim f As New FlujoDeCargas(3)
        ' Type code 3 is the code that the slack buses carry elsewhere in these tests, and bus X
        ' again has no branch.
        f.addNudo("A", 3, 1, 0, 20)
        f.addNudo("B", 0, 1, 0, 20)
        f.addNudo("X", 0, 1, 0, 20)
        f.addGenerador("A", 1, 0, 0, 10, -10, 10, -10)
        f.addCarga("B", 0.5, 0.2)
        f.addLinea("A", "B", 0.01, 0.1, 0, 0)
        Assert.True(f.ResolverNewtonRaphson(20, 0.00001))
        Dim pg As Double = f("A").Pg
        ' A second solve starting from the converged state must reproduce the slack's output, so
        ' nothing may be left over from the first run.
        Assert.True(f.ResolverNewtonRaphson(20, 0.00001))
        Assert.Equal(pg, f("A").Pg, 6)
        f.clear()
        f.addNudo("A", 3, 1, 0, 20)
        f.addNudo("B", 0, 1, 0, 20)
        f.addLinea("A", "B", 0, 0.2, 0, 0)
        ' After clear, only the new A-B line with x = 0.2 remains, so Y(0,0) = 1/(j0.2) = 0 − j5.
        ' Anything kept from the earlier r = 0.01, x = 0.1 line would change this value.
        Assert.Equal(-5, f.Y(0, 0).Imaginario, 9)
        Assert.Equal(0, f.Y(0, 0).Real, 9)
    End Sub

    <Fact>
    Public Sub ShuntConTensionGiradaDaSuPotencia()
        ' The voltage is rotated by 0.3, so P() and Q() must still agree with the real and
        ' imaginary parts of S().
        Dim s As New Shunt("S", New Nudo("A", TIPONUDO.PQ, 1.05, 0.3, 20), 0.1, 0.2)
        Assert.Equal(s.P(), s.S().Real, 9)
        Assert.Equal(s.Q(), s.S().Imaginario, 9)
    End Sub

    <Fact>
    Public Sub TieneIslasSoloConLaRedPartida()
        Dim conexa As New SistemaElectrico(3)
        Dim partida As New SistemaElectrico(3)
        For Each red As SistemaElectrico In New SistemaElectrico() {conexa, partida}
            red.addNudo("A", TIPONUDO.OSCILANTE, 1, 0, 20)
            red.addNudo("B", TIPONUDO.PQ, 1, 0, 20)
            red.addNudo("C", TIPONUDO.PQ, 1, 0, 20)
            red.addLinea("AB", "A", "B", 0, 0.1, 0, 0)
        Next
        ' The two networks differ only by this transformer. Without it, C has no branch and the
        ' network splits, so a transformer must count as a connection.
        conexa.addTrafo("BC", "B", "C", 0, 0.1, 1, 0)
        Assert.False(conexa.tieneIslas())
        Assert.True(partida.tieneIslas())
        Assert.True(conexa.validar())
    End Sub
End Class

Public Class ComplejoTests
    <Fact>
    Public Sub PolarYBinomicaVanAlaPar()
        ' The constructor is polar, so modulus 2 at π/2 gives 0 + j2. Setting Real to 2 keeps
        ' Imaginario, which gives 2 + j2 with modulus √8 and angle π/4. Setting the modulus to 1
        ' then keeps the angle, so Imaginario becomes √0.5.
        Dim c As New Complejo(2, Math.PI / 2)
        Assert.Equal(0, c.Real, 12)
        Assert.Equal(2, c.Imaginario, 12)
        c.Real = 2
        Assert.Equal(Math.Sqrt(8), c.modulo, 12)
        Assert.Equal(Math.PI / 4, c.argumento, 12)
        c.modulo = 1
        Assert.Equal(Math.Sqrt(0.5), c.Imaginario, 12)
    End Sub

    <Fact>
    Public Sub OperacionesConComplejosYReales()
        Dim a As New Complejo, b As New Complejo
        a.SetComplejoByBinomial(1, 1)
        b.SetComplejoByBinomial(3, -2)
        ' Worked values: (1+j)(1−j) = 2; ((1+j) + (3−j2))/2 = 2 − j0.5; 1/(j2) = −j0.5; and 4 −
        ' (3−j2)·2 = −2 + j4, which checks real-complex mixing on both sides.
        Dim r As Complejo = a * a.Conjugado
        Assert.Equal(2, r.Real, 12)
        Assert.Equal(0, r.Imaginario, 12)
        r = (a + b) / 2
        Assert.Equal(2, r.Real, 12)
        Assert.Equal(-0.5, r.Imaginario, 12)
        r = 1 / New Complejo(2, Math.PI / 2)
        Assert.Equal(-0.5, r.Imaginario, 12)
        r = 4 - b * 2
        Assert.Equal(-2, r.Real, 12)
        Assert.Equal(4, r.Imaginario, 12)
    End Sub
End Class

Public Class MatricesTests
    <Fact>
    Public Sub GaussResuelveUnSistema()
        ' Each row of A sums to its entry in b (2+1+1 = 4, 4+3+3 = 10, 8+7+9 = 24), so the
        ' solution is exactly 1, 1, 1.
        Dim A As New MatrizCompacta(Of Double)(New Double(,) {{2, 1, 1}, {4, 3, 3}, {8, 7, 9}})
        Dim b As New VectorCompacto(Of Double)(New Double() {4, 10, 24})
        Dim x As IVector(Of Double) = New Sistema(A, b).ResolverGauss()
        Assert.Equal(New Double() {1, 1, 1}, x.toArray())
    End Sub

    <Fact>
    Public Sub DoolittleYSustitucionesResuelvenUnSistema()
        Dim A As New MatrizCompacta(Of Double)(New Double(,) {{2, 1, 1}, {4, 3, 3}, {8, 7, 9}})
        ' With b = (5, 13, 33), x = (1, 1, 2), since 2+1+2 = 5, 4+3+6 = 13 and 8+7+18 = 33. The
        ' factorization must come before the forward substitution, which must come before the back
        ' substitution.
        Dim s As New Sistema(A, New VectorCompacto(Of Double)(New Double() {5, 13, 33}))
        s.FactorizacionDoolittle()
        s.SubstitucionProgresiva()
        s.SubstitucionRegresiva()
        For i As Integer = 0 To 2
            Assert.Equal(New Double() {1, 1, 2}(i), s.x(i), 10)
        Next
    End Sub

    <Fact>
    Public Sub BorrarFilasColumnasYElementos()
        Dim m As New MatrizCompacta(Of Double)(New Double(,) {{1, 2, 3}, {4, 5, 6}, {7, 8, 9}})
        ' Indices are zero-based. Removing row 1 leaves {1,2,3},{7,8,9}, and removing column 0
        ' then leaves {2,3},{8,9}, so later elements shift down.
        m.borrarFila(1)
        m.borrarColumna(0)
        Assert.Equal(New Double(,) {{2, 3}, {8, 9}}, m.toArray())
        Dim v As New VectorCompacto(Of Double)(New Double() {1, 2, 3})
        v.borrarElemento(0)
        Assert.Equal(2, v(0))
        Assert.Equal(3, v(1))
    End Sub
End Class

Public Class TablaDatosTests
    <Fact>
    Public Sub QuitarReindexaLasClavesPosteriores()
        Dim t As New EstructurasDatos.TablaDatos(Of String)
        t.add("a", "A")
        t.add("b", "B")
        t.add("c", "C")
        ' Removing "b" at index 1 must move "c" from index 2 to 1. Remove(0) then removes "a" by
        ' position, and a missing key returns False without touching the table.
        t.Remove("b")
        Assert.Equal(2, t.Count)
        Assert.Equal(1, t.getIndex("c"))
        Assert.Equal("C", t("c"))
        t.Remove(0)
        Assert.Equal("C", t("c"))
        Assert.Equal(0, t.getIndex("c"))
        Assert.False(t.Remove("z"))
        Assert.Equal("C", t("c"))
        Assert.Throws(Of KeyNotFoundException)(Function() t("z"))
    End Sub

    <Fact>
    Public Sub GrafoVaciadoSeLlenaDeNuevo()
        ' After clear the graph is empty and reports not connected. Two new nodes without an edge
        ' are still not connected, and one edge joins them.
        Dim g As New EstructurasDatos.Grafo(2)
        g.addNodo("A")
        g.addNodo("B")
        g.addArista("A", "B")
        Assert.True(g.EsConexo())
        g.clear()
        Assert.False(g.EsConexo())
        g.addNodo("C")
        g.addNodo("D")
        Assert.False(g.EsConexo())
        g.addArista("C", "D")
        Assert.True(g.EsConexo())
    End Sub
End Class
