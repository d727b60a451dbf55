' Solves the load flow of a bus network: buses are registered by name into a list, while
' generators, loads, shunts, lines and transformers either adjust those buses or stamp entries
' into the complex admittance matrix Ybus. ResolverNewtonRaphson (full Jacobian) or
' ResolverNewtonRaphsonD (decoupled, with constant B1/B2 matrices factored once per pass) then
' corrects voltage angles and magnitudes until the specified-minus-computed P and Q mismatches
' fall under the tolerance. Both solvers first mark buses with no connections as disconnected,
' return early when one bus is left, and require a slack bus with a regulated voltage. The
' counters nnudos, nPV and ndesconectados are shared state that set the length of every residual
' vector and the size of every Jacobian; they can change mid-solve when PV buses hit reactive
' limits. After convergence the slack and PV generation is recomputed, and limit or stability
' problems are reported by message box rather than by exception.
Imports Matrices
Imports Complejos
Public Class FlujoDeCargas

    Const MAXNUDOSPERMITIDOS = 500
    ''' <summary>
    ''' Largest angle difference, 30 degrees (about 0.5236 rad), allowed across any connected pair
    ''' of buses before limiteEstabilidadEstatica reports a violation.
    ''' </summary>
    Const deltaMax As Double = Math.PI / 6

    ''' <summary>
    ''' Chooses the linear solver in IterarNR: the MATLAB bridge when True, the Gauss elimination of
    ''' Sistema otherwise; the decoupled solver ignores it.
    ''' </summary>
    Private useMatLab As Boolean = False
    ''' <summary>
    ''' Reset at the start of each solve; in the decoupled solver it counts every inner step of
    ''' iterarNRD, not outer passes.
    ''' </summary>
    Private iteraciones As Integer
    Private msgAlert As String
    ''' <summary>
    ''' Bus objects in insertion order; a bus's position here is also its row and column in Ybus.
    ''' </summary>
    Private nudos As New ArrayList
    ''' <summary>
    ''' Maps bus name to its position in nudos; the value stored is nnudos at the time the bus was
    ''' added, so both collections must always be filled together.
    ''' </summary>
    Private hsNudos As New Hashtable
    Private nnudos As Integer = 0
    ''' <summary>
    ''' Number of buses currently of type PV; residuoQ, necuaciones and maxErrorNRD all size their
    ''' work from it, so every type change to or from PV must adjust it.
    ''' </summary>
    Private nPV As Integer
    ''' <summary>
    ''' Buses marked DESCONECTADO by ChequearNudosDesconectados; they drop out of every residual
    ''' vector and Jacobian.
    ''' </summary>
    Private ndesconectados As Integer
    Private Ybus As IMatriz(Of Complejo)

    Sub New(ByVal Tamano As Integer)

        ' Ybus is sized once here and bus indices handed out by add/addNudo index into it, so the
        ' network should not hold more than Tamano buses.
        Ybus = New MatrizCompacta(Of Complejo)(Tamano, Tamano)

    End Sub

    Public Function numeroIteraciones() As Integer
        Return iteraciones
    End Function

    Public Sub setMatlab(ByVal opcion As Boolean)
        useMatLab = opcion
    End Sub

    Public Function npq() As Integer
        ' PQ buses are what remains after removing one slack, the PV buses and the disconnected
        ' ones; for example 5 buses with 2 PV and none disconnected give 2.
        Return nnudos - 1 - nPV - ndesconectados
    End Function
    Public Function necuaciones() As Integer
        ' One P equation for each connected non-slack bus plus one Q equation for each PQ bus:
        ' (n-1-d)+(n-1-nPV-d); for 5 buses with 2 PV this is 4+2 = 6.
        Return 2 * nnudos - 2 - nPV - 2 * ndesconectados
    End Function

    Public Function size() As Integer
        Return nnudos
    End Function

    Default Property nudo(ByVal i As Integer) As Nudo
        Get
            If i > nnudos - 1 Then
                Throw New Exception("Intento de acceso a un nudo que no existe, indice " & i)
            Else : Return nudos(i)
            End If
        End Get
        Set(ByVal value As Nudo)
            If i > nnudos - 1 Then
                Throw New Exception("Intento de escritura en un nudo que no existe, indice " & i)
            Else : nudos(i) = value
            End If
        End Set
    End Property

    Default Property nudo(ByVal nombre As String) As Nudo
        Get
            Try
                ' The name is turned into a list position through hsNudos; the Catch rethrows any
                ' failure of that lookup with the bus name in the message.
                Return nudos(hsNudos(nombre))
            Catch
                Throw New Exception("No existe nudo con nombre " & nombre & " en el sistema")
            End Try
        End Get
        Set(ByVal value As Nudo)
            nudos(hsNudos(nombre)) = value
        End Set
    End Property

    Public Property Y(ByVal i, ByVal j) As Complejo
        Get
            Return Ybus(i, j)
        End Get
        Set(ByVal value As Complejo)
            Ybus(i, j) = value
        End Set
    End Property
    ''' <summary>
    ''' Name-based overload of Y; both names go through hsNudos to reach the same Ybus cell the
    ''' index overload uses.
    ''' </summary>
    Public Property Y(ByVal idnudo1 As String, ByVal idnudo2 As String) As Complejo
        Get
            Return Ybus(hsNudos(idnudo1), hsNudos(idnudo2))
        End Get
        Set(ByVal value As Complejo)
            Ybus(hsNudos(idnudo1), hsNudos(idnudo2)) = value
        End Set
    End Property
    'Estas funciones son únicamente de lectura
    Protected Property U(ByVal i As Integer) As Double
        Get
            Return nudos(i).U.modulo
        End Get
        Set(ByVal value As Double)
            nudos(i).U.modulo = value
        End Set
    End Property
    Protected ReadOnly Property delta(ByVal i As Integer, ByVal j As Integer) As Double
        Get
            ' Angle difference θi − θj of the bus voltages, in radians as stored in
            ' Complejo.argumento.
            Return nudos(i).U.argumento - nudos(j).U.argumento
        End Get
    End Property
    Protected ReadOnly Property gamma(ByVal i As Integer, ByVal j As Integer) As Double
        Get
            ' Angle of the admittance element Yij, used with delta in the polar power equations.
            Return Y(i, j).argumento
        End Get
    End Property
    'Cálculos del flujo de cargas
    Protected Function Pi(ByVal i As Integer) As Double
        Return nudo(i).Pi
    End Function
    Protected Function Qi(ByVal i As Integer) As Double
        Return nudo(i).Qi
    End Function
    Protected Function P(ByVal i As Integer) As Double
        'Calcula la potencia activa que llega al nudo i-esimo
        Dim j As Integer
        Dim p_res As Double = 0
        For j = 0 To nnudos - 1
            If Me.Y(i, j).modulo <> 0 Then
                ' Polar form Pi = Ui Σ Uj|Yij|cos(θi−θj−γij); zero elements are skipped only
                ' because they add nothing. Example: Y12 = +10j (γ = π/2), θ1−θ2 = 0.1, unit
                ' voltages and a purely imaginary Y11 give P1 = 10·sin 0.1 ≈ 0.998.
                p_res = p_res + U(j) * Me.Y(i, j).modulo _
                * Math.Cos(delta(i, j) - gamma(i, j))
            End If
        Next j
        p_res = p_res * U(i)
        Return p_res
    End Function
    Protected Function Q(ByVal i As Integer) As Double
        'Calcula la potencia reactiva que llega al nudo i-esimo
        Dim j As Integer
        Dim Q_res As Double = 0
        For j = 0 To nnudos - 1
            If Y(i, j).modulo <> 0 Then
                ' Same sum as P(i) with sine in place of cosine, giving the reactive injection Qi
                ' = Ui Σ Uj|Yij|sin(θi−θj−γij).
                Q_res = Q_res + U(j) * Me.Y(i, j).modulo _
                * Math.Sin(delta(i, j) - gamma(i, j))
            End If
        Next j
        Q_res = Q_res * U(i)
        Return Q_res
    End Function

    Public Function addNudo(ByVal idnudo As String, ByVal tipo As Integer, ByVal V As Double, ByVal Vangle As Double, ByVal Vnom As Double) As Boolean
        Dim miNudo As New Nudo(idnudo)
        ' Only OSCILANTE is kept; every other type becomes PQ, because a bus turns PV only when
        ' addGenerador attaches a voltage-regulating generator, which is also what keeps nPV
        ' counting correctly.
        If tipo = TIPONUDO.OSCILANTE Then
            miNudo.tipoNudo = TIPONUDO.OSCILANTE
        Else
            miNudo.tipoNudo = TIPONUDO.PQ
        End If
        ' A zero magnitude means no starting voltage was given, so the bus starts flat at 1∠0.
        If V = 0 Then
            miNudo.U.modulo = 1
            miNudo.U.argumento = 0
        Else
            miNudo.U.modulo = V
            miNudo.U.argumento = Vangle
        End If
        miNudo.Un = Vnom
        nudos.Add(miNudo)
        ' Hashtable.Add throws on a name that is already registered.
        hsNudos.Add(idnudo, nnudos)
        nnudos = nnudos + 1
    End Function
    Public Sub addGenerador(ByVal idnudo As String, ByVal Vprog As Double, ByVal P As Double, ByVal Q As Double, ByVal Pmax As Double, ByVal Pmin As Double, ByVal Qmax As Double, ByVal Qmin As Double)
        Dim miNudo As Nudo = Me(idnudo)
        With miNudo
            ' A non-zero Vprog marks a voltage-regulating generator; with Vprog = 0 the generator
            ' is handled in the Else branch as a negative load.
            If Vprog <> 0 Then
                Select Case .tipoNudo
                    Case TIPONUDO.OSCILANTE
                        ' At the slack bus only P is accumulated; Q is left for calcularSlack to
                        ' derive from the solved network, and every generator there must agree on
                        ' one regulated voltage.
                        .Pg = .Pg + P
                        If .Uprog <> Vprog And .Uprog <> 0 Then
                            Throw New Exception("Intenta conectar dos generadores con diferente tensión de regulación en el nudo " & .id)
                        Else
                            .Uprog = Vprog
                            .U.modulo = Vprog
                        End If
                    Case Else
                        .Pg = .Pg + P
                        .Qg = .Qg + Q
                        ' Each conversion to PV adds one to nPV, which shrinks necuaciones and the
                        ' Q residual vector; a second generator on a PV bus converts nothing.
                        If .tipoNudo <> TIPONUDO.PV Then nPV = nPV + 1
                        .tipoNudo = TIPONUDO.PV
                        .U.modulo = Vprog
                End Select
                .Uprog = Vprog
                ' Limits are added to the bus's existing limits, so several generators on one bus
                ' pool their ranges; Qmax of 50 and 30 gives a bus Qmax of 80.
                .Pmin = .Pmin + Pmin
                .Pmax = .Pmax + Pmax
                .Qmin = .Qmin + Qmin
                .Qmax = .Qmax + Qmax
            Else
                ' Subtracting from demand nets this generator against loads added by addCarga on
                ' the same bus.
                .Pd = .Pd - P
                .Qd = .Qd - Q
            End If
        End With
    End Sub
    Public Sub addCarga(ByVal idnudo As String, ByVal P As Double, ByVal Q As Double)
        Dim miNudo As Nudo = Me(idnudo)
        With miNudo
            'A veces los bancos capacitivos tienen signo positivo.
            .Pd = .Pd + P 'Signo negativo debido al 
            .Qd = .Qd + Q 'convenio generador/consumo.
        End With
    End Sub
    Public Sub addShunt(ByVal idnudo As String, ByVal G As Double, ByVal B As Double)
        Dim miNudo As Nudo = Me(idnudo)
        Dim shuntNudo As Integer
        Dim miY As New Complejo
        shuntNudo = hsNudos(idnudo)
        miY.Real = G
        miY.Imaginario = B
        ' A shunt only touches the diagonal element of its own bus, adding G + jB there.
        Y(shuntNudo, shuntNudo) = Y(shuntNudo, shuntNudo) + miY
    End Sub

    Public Sub addLinea(ByVal idNudo1 As String, ByVal idNudo2 As String, ByVal R As Double, ByVal X As Double, ByVal G As Double, ByVal B As Double)
        Dim Nudo1 As Integer = hsNudos(idNudo1)
        Dim Nudo2 As Integer = hsNudos(idNudo2)
        Dim Z As New Complejo
        ' This local Y hides the Y property, which is why the matrix is reached through Me.Y
        ' below.
        Dim Y As New Complejo
        Z.SetComplejoByBinomial(R, X)
        Y.SetComplejoByBinomial(G, B)
        ' Pi model: the series admittance 1/Z is subtracted off the diagonal and added to both
        ' diagonals, each of which also gets half the total shunt Y. Example: R=0, X=0.1, B=0.2
        ' gives +10j off the diagonal and −10j+0.1j = −9.9j on each diagonal.
        Me.Y(Nudo1, Nudo2) = Me.Y(Nudo1, Nudo2) - 1 / Z
        Me.Y(Nudo2, Nudo1) = Me.Y(Nudo2, Nudo1) - 1 / Z
        Me.Y(Nudo1, Nudo1) = Me.Y(Nudo1, Nudo1) + 1 / Z + Y / 2
        Me.Y(Nudo2, Nudo2) = Me.Y(Nudo2, Nudo2) + 1 / Z + Y / 2
    End Sub
    Public Sub addTrafo(ByVal strnombre As String, ByVal idNudo1 As String, ByVal idNudo2 As String, _
    ByVal r As Double, ByVal x As Double, ByVal tmod As Double, ByVal tang As Double)
        Dim Nudo1 As Integer = hsNudos(idNudo1)
        Dim Nudo2 As Integer = hsNudos(idNudo2)
        Dim z As New Complejo
        z.Real = r
        z.Imaginario = x
        z = 1 / z
        ' Ratio t is built from the magnitude and angle passed in; the tap sits on the Nudo1 side,
        ' so only Y11 is divided by |t|².
        Dim t As New Complejo(tmod, tang)
        Me.Y(Nudo1, Nudo1) = Me.Y(Nudo1, Nudo1) + z / t.modulo ^ 2
        ' Y12 uses the conjugate of t and Y21 uses t itself, so with a non-zero tap angle the
        ' matrix is no longer symmetric. Example with t = 1.05 and y = −10j: Y11 gains about
        ' −9.07j, Y12 and Y21 gain about +9.52j, Y22 gains −10j.
        Me.Y(Nudo1, Nudo2) = Me.Y(Nudo1, Nudo2) - z / t.Conjugado
        Me.Y(Nudo2, Nudo1) = Me.Y(Nudo2, Nudo1) - z / t
        Me.Y(Nudo2, Nudo2) = Me.Y(Nudo2, Nudo2) + z
    End Sub

    'Esta función inserta los objetos del tipo Nudo en el Sistema
    Public Overloads Sub add(ByVal nudo As Nudo)
        ' As in addNudo, any incoming type other than OSCILANTE is reset to PQ so PV status can
        ' only come from addGenerador.
        If nudo.tipoNudo <> TIPONUDO.OSCILANTE Then
            nudo.tipoNudo = TIPONUDO.PQ
        End If
        If nudo.U.modulo = 0 Then

            ' Flat start for a bus supplied without a voltage.
            nudo.U = New Complejo(1.0, 0)
        End If
        nudos.Add(nudo)
        hsNudos.Add(nudo.id, nnudos)
        nnudos = nnudos + 1
    End Sub
    Public Overloads Sub add(ByVal gen As Generador)
        With gen
            addGenerador(.nudo.id, .Vprog, .Pg, .Qg, .Pmax, .Pmin, .Qmax, .Qmin)
        End With
    End Sub
    Public Overloads Sub add(ByVal c As Carga)
        addCarga(c.nudo.id, c.P, c.Q)
    End Sub
    Public Overloads Sub add(ByVal s As Shunt)
        With s
            addShunt(.bus.id, .G, .B)
        End With
    End Sub
    Public Overloads Sub add(ByVal miLinea As Linea)
        With miLinea
            addLinea(.bus1.id, .bus2.id, .z.Real, .z.Imaginario, .y.Real, .y.Imaginario)
        End With
    End Sub
    Public Overloads Sub add(ByVal miTrafo As Transformador)
        With miTrafo
            addTrafo(.id, .nudo1.id, .nudo2.id, .z.Real, .z.Imaginario, .t.modulo, .t.argumento)
        End With
    End Sub
    Protected Sub ChequearNudosDesconectados()
        Dim i As Integer = 0
        Dim cuenta As Boolean
        Dim j As Integer
        ' A bus counts as disconnected when every off-diagonal entry of its Ybus row is zero; the
        ' While loop stops at the first non-zero one it finds.
        For i = 0 To nnudos - 1
            cuenta = True
            j = 0
            While j < nnudos And cuenta = True
                If Me.Y(i, j).modulo <> 0 And i <> j Then cuenta = False
                j = j + 1
            End While
            ' The DESCONECTADO guard keeps a bus from being counted twice when a solve is
            ' repeated, and a PV bus gives back its share of nPV. A slack bus with no connections
            ' is also marked here, after which comprobarSlack finds no slack and throws.
            If cuenta = True And Me(i).tipoNudo <> TIPONUDO.DESCONECTADO Then
                If Me(i).tipoNudo = TIPONUDO.PV Then
                    nPV = nPV - 1
                End If
                Me(i).tipoNudo = TIPONUDO.DESCONECTADO
                ndesconectados = ndesconectados + 1
            End If
        Next i
    End Sub

    Protected Function ChequearNudoUnico() As Boolean
        'Si solo queda un nudo
        If nnudos - ndesconectados = 1 Then
            Me(0).Pg = Me(0).Pd _
            + Me(0).U.modulo ^ 2 * Me.Y(0, 0).Real
            Me(0).Qg = Me(0).Qd _
            - Me(0).U.modulo ^ 2 * Me.Y(0, 0).Imaginario
            Return True
        End If
        Return False
    End Function
    Public Function comprobarSlack() As Boolean
        'Comprobamos datos de existencia del nudo oscilante
        Dim i As Integer
        Dim nudoOsc As Integer = -1
        ' The scan does not stop at the first slack, so with several OSCILANTE buses the last one
        ' is the one checked.
        For i = 0 To nnudos - 1
            With nudo(i)
                If .tipoNudo = TIPONUDO.OSCILANTE Then
                    nudoOsc = i
                End If
            End With
        Next i
        If nudoOsc = -1 Then
            Throw New Exception("No se ha seleccionado nudo slack o está aislado " _
            + "de la red")
        ElseIf Me(nudoOsc).Uprog = 0 Then
            Throw New Exception("No se ha seleccionado tensión de regulación en nudo " _
            + "slack. Introduzca el dato " _
            + "en el generador conectado a dicho nudo")
        Else
            Return True
        End If
    End Function

    Private Sub calcularSlack()
        Dim i As Integer
        Dim miNudo As Nudo
        For i = 0 To nnudos - 1
            miNudo = nudos(i)
            If miNudo.tipoNudo = TIPONUDO.OSCILANTE Then   'Cálculo C.S.S. OSCILANTE
                ' Generation equals the computed net injection plus local demand; the reactive
                ' limit is only checked when the active limit holds, so at most one slack message
                ' appears.
                miNudo.Pg = P(i) + miNudo.Pd
                miNudo.Qg = Q(i) + miNudo.Qd
                If miNudo.Pg > miNudo.Pmax Or miNudo.Pg < miNudo.Pmin Then
                    MsgBox("Imposible encontrar solución sin exceder límites de Potencia activa " _
                    + "en el nudo oscilante")
                Else
                    If miNudo.Qg > miNudo.Qmax Or miNudo.Qg < miNudo.Qmin Then
                        MsgBox("Imposible encontrar solución sin exceder límites de Potencia reactiva " + _
                                        "en el nudo oscilante")
                    End If
                End If
            End If
            If miNudo.tipoNudo = TIPONUDO.PV Then
                ' PV bus reactive output is refreshed from the solved voltages; a violation is
                ' only reported, the result is kept.
                miNudo.Qg = Q(i) + miNudo.Qd
                If miNudo.Qg > miNudo.Qmax Or miNudo.Qg < miNudo.Qmin Then
                    MsgBox("Imposible encontrar solución sin exceder límites de Potencia reactiva " + _
                                 "alguno de los nudos")
                End If
            End If
        Next i
    End Sub

    Public Function PerdidasPotencia() As Double
        Dim PerdidasPa As Double = 0
        Dim i As Integer
        For i = 0 To nnudos - 1
            ' Reads the stored Pi of every bus, disconnected ones included, rather than evaluating
            ' P(i) from the voltages.
            PerdidasPa = PerdidasPa + nudo(i).Pi
        Next i
        Return PerdidasPa
    End Function

    Private Function limiteEstabilidadEstatica() As Boolean
        Dim i, j As Integer
        ' Starting i at 1 leaves bus 0 out, and starting j at i visits each pair once; j = i gives
        ' a zero difference. Example: θi = 0.6, θj = 0.05 on a connected pair gives 0.55 > 0.5236
        ' and returns False.
        For i = 1 To nnudos - 1
            For j = i To nnudos - 1
                'Debemos usar el valor absoluto del delta
                If Y(i, j).modulo <> 0 AndAlso Math.Abs(delta(i, j)) > deltaMax Then
                    Return False
                End If
            Next j
        Next i
        Return True
    End Function

    Private Function MaxErrorNR(ByVal x As IVector(Of Double)) As Double
        Dim i As Integer
        Dim maxError As Double = 0

        ' Infinity norm of the vector; an empty vector gives 0.
        For i = 0 To x.size() - 1
            If Math.Abs(x(i)) > maxError Then
                maxError = Math.Abs(x(i))
            End If
        Next i
        Return maxError
    End Function
    ''' <summary>
    ''' The returned measure is the largest of the dP and dQ entries.
    ''' </summary>
    Private Function maxErrorNRD(ByVal dP As IVector(Of Double), ByVal dQ As IVector(Of Double))
        Dim i As Integer
        Dim maxdQ As Double = MaxErrorNR(dP)
        ' dQ is read at indices 0 through npq()−1, which is exactly the length residuoQ gives it.
        For i = 0 To nnudos - 2 - nPV - ndesconectados
            'el ultimo nudo está conectado con el slack por lo tanto siempre es mayor
            If Math.Abs(dQ(i)) > maxdQ Then
                maxdQ = Math.Abs(dQ(i))
            End If
        Next i
        Return maxdQ
    End Function
    Public Function ResolverNewtonRaphson(ByVal maxIteraciones As Integer, ByVal tolerancia As Double) As Boolean
        Dim MaxErrorAbsoluto As Double = 100
        Dim x As IVector(Of Double)
        iteraciones = 0
        'Los nudos desconectados anulan filas de Ybus,
        'los detectamos antes de continuar
        ChequearNudosDesconectados()
        'Si solo hay un nudo conectado acabamos
        If ChequearNudoUnico() Then Return True
        'Si falta la tensión de alguno de los nudos en la formulación rectangular al inicializar,
        'debe ser cargada
        comprobarSlack()
        'Comienza la resolución
        x = Residuos()
        ' The starting value 100 is replaced by the true mismatch before the loop, so an already
        ' converged start skips iterating.
        MaxErrorAbsoluto = MaxErrorNR(x)
        While iteraciones <= maxIteraciones And tolerancia < MaxErrorAbsoluto
            ' IterarNR replaces x with the correction vector and may change bus types, so the
            ' residual is rebuilt from scratch with the new sizes.
            IterarNR(x)
            iteraciones = iteraciones + 1
            x = Residuos()
            MaxErrorAbsoluto = MaxErrorNR(Residuos())
        End While
        ' Reaching the iteration budget throws, so the False assigned just before is never seen by
        ' a caller.
        If iteraciones >= maxIteraciones Then
            ResolverNewtonRaphson = False
            Throw New Exception("Imposible resolver NewtonRaphson en el numero de iteraciones " + _
                                 "permitidas (" & maxIteraciones & ")")
        End If
        calcularSlack()
        ResolverNewtonRaphson = True
        ' A stability violation only raises a message; the solution and the True result stand.
        If limiteEstabilidadEstatica() = False Then
            MsgBox("El resultado obtenido viola las condiciones " + _
            "de límite de estabilidad estática")
        Else
            calcularSlack()
        End If
    End Function

    Public Function ResolverNewtonRaphsonD(ByVal maxIteraciones As Integer, ByVal tolerancia As Double) As Boolean
        iteraciones = 0
        Dim dP As IVector(Of Double)
        Dim dQ As IVector(Of Double)
        Dim MaxErrorAbsoluto As Double = 100
        ChequearNudosDesconectados()
        'Si solo queda un nudo no vale la pena continuar
        If ChequearNudoUnico() Then Return True
        'Comprobamos datos
        comprobarSlack()
        'Algoritmo de resolucion
        dP = ResiduoP()
        dQ = residuoQ()
        MaxErrorAbsoluto = maxErrorNRD(dP, dQ)
        While iteraciones <= maxIteraciones And tolerancia < MaxErrorAbsoluto
            ' Both loops measure the same mismatch against the same tolerance, so each call makes
            ' at least one inner step and advances iteraciones; up to six inner steps (cont 0 to
            ' 5) reuse one factorisation before the matrices are rebuilt.
            iterarNRD(5, tolerancia)
            MaxErrorAbsoluto = maxErrorNRD(ResiduoP, residuoQ)
        End While
        If iteraciones >= maxIteraciones Then
            ResolverNewtonRaphsonD = False
            Throw New Exception("Imposible resolver NewtonRaphson en el numero de iteraciones " + _
                                                      "permitidas (" & maxIteraciones & ")")
        End If
        ' Unlike ResolverNewtonRaphson, calcularSlack runs here only when the stability check
        ' passes.
        If limiteEstabilidadEstatica() = False Then
            ResolverNewtonRaphsonD = True
            MsgBox("El resultado viola las condiciones " + _
            "de límite de estabilidad estática")
        Else
            ResolverNewtonRaphsonD = True
            calcularSlack()
        End If   'Calculamos las potencias de algunos nudos del generador oscilante

    End Function

    Private Sub IterarNR(ByRef x As IVector(Of Double))
        ' The Jacobian is rebuilt every iteration because its size follows nPV and its entries
        ' follow the current voltages.
        Dim matJacobiana As MatrizCompacta(Of Double) = Jacobiana()
        If useMatLab = True Then
            ' Both branches turn the residual x into the correction vector with the layout
            ' actualizarVariables expects: angle corrections, then relative magnitude corrections.
            x = New VectorCompacto(Of Double)(matlab.ResolverSistemaMlab(matJacobiana.toArray, x.toArray()))
        Else
            Dim resolutor As New Sistema(matJacobiana, x)
            x = resolutor.ResolverGauss()
        End If
        actualizarVariables(x)
        ' Runs after the update so that a PV bus outside its Q limits becomes PQ before the next
        ' residual and Jacobian are built.
        comprobarLimitesReactiva()
    End Sub

    Private Sub iterarNRD(ByVal n As Integer, ByVal precision As Double)
        Dim dP As IVector(Of Double)
        Dim dQ As IVector(Of Double)
        Dim maxErrorAbs As Double
        Dim cont As Integer = 0
        Dim resolutorP As Sistema
        Dim resolutorQ As Sistema
        dP = ResiduoP()
        dQ = residuoQ()
        'Comprobamos si todos estan por debajo de precision
        maxErrorAbs = maxErrorNRD(dP, dQ)
        ' B1 and B2 depend only on Ybus and bus types, so they stay valid for every inner step as
        ' long as no type changes, which only happens after the loop.
        resolutorP = New Sistema(getJacobianaB1, dP)
        resolutorQ = New Sistema(getJacobianaB2, dQ)
        'Resolvemos la factorizacion para agilizar el calculo
        resolutorP.FactorizacionDoolittle()
        resolutorQ.FactorizacionDoolittle()

        While (cont <= n And precision < maxErrorAbs)
            ' Sistema keeps right-hand side and solution in the same x: it holds the dP residual
            ' before the two substitutions and the angle corrections after them.
            resolutorP.SubstitucionProgresiva()
            resolutorP.SubstitucionRegresiva()
            actualizarAngulos(resolutorP.x)
            ' dQ is recomputed with the angles just updated, so each half step sees the other's
            ' latest result.
            resolutorQ.x = residuoQ()
            resolutorQ.SubstitucionProgresiva()
            resolutorQ.SubstitucionRegresiva()
            actualizarTensiones(resolutorQ.x)
            resolutorP.x = ResiduoP()
            maxErrorAbs = maxErrorNRD(resolutorP.x, resolutorQ.x)
            cont = cont + 1
            iteraciones = iteraciones + 1
        End While
        ' Limits are checked once per call, keeping the PQ/PV set, and thus the matrix sizes,
        ' fixed during the inner steps.
        comprobarLimitesReactiva()
    End Sub

    Private Sub actualizarAngulos(ByVal dx As IVector(Of Double))
        Dim miNudo As Nudo
        Dim i As Integer
        Dim j As Integer = 0
        ' dx is indexed in the same bus order as the rows of ResiduoP and B1, one entry per
        ' connected non-slack bus.
        For i = 0 To nnudos - 1
            miNudo = Me(i)
            If Not miNudo.tipoNudo = TIPONUDO.OSCILANTE And _
            Not miNudo.tipoNudo = TIPONUDO.DESCONECTADO Then
                miNudo.U.argumento = miNudo.U.argumento + dx(j)
                j = j + 1
            End If
        Next i
    End Sub
    Private Sub actualizarTensiones(ByVal dx As IVector(Of Double))
        Dim miNudo As Nudo
        Dim i As Integer
        Dim j As Integer = 0
        For i = 0 To nnudos - 1
            If nudo(i).tipoNudo < TIPONUDO.OSCILANTE Then
                miNudo = Me(i)
                If miNudo.tipoNudo < TIPONUDO.PV Then
                    ' Decoupled magnitude corrections are absolute, unlike the relative ones
                    ' applied by actualizarVariables.
                    miNudo.U.modulo = miNudo.U.modulo + dx(j)
                    j = j + 1
                End If
                If miNudo.tipoNudo = TIPONUDO.PV Then
                    ' PV buses get no magnitude correction; their Qg is refreshed so
                    ' comprobarLimitesReactiva sees the current reactive output.
                    miNudo.Qg = Q(i) + miNudo.Qd
                End If
            End If
        Next i
    End Sub
    Private Sub actualizarVariables(ByVal x As IVector(Of Double))
        Dim miNudo As Nudo
        Dim i As Integer
        Dim j As Integer = 0
        Dim k As Integer = 0
        For i = 0 To nnudos - 1
            miNudo = Me(i)
            If miNudo.tipoNudo < TIPONUDO.OSCILANTE Then
                ' x holds the angle correction for each non-slack bus first, then, starting at
                ' offset nnudos−1−ndesconectados (the number of angle rows), one entry per PQ bus.
                miNudo.U.argumento = miNudo.U.argumento + x(j)
                If miNudo.tipoNudo < TIPONUDO.PV Then
                    ' The magnitude entry is ΔU/U because the Jacobian's magnitude columns are
                    ' scaled by U, hence the multiplication. Example: U = 0.98 with an entry of
                    ' 0.01 becomes 0.98 + 0.0098 = 0.9898.
                    miNudo.U.modulo = miNudo.U.modulo + x(k + nnudos - 1 - ndesconectados) _
                    * miNudo.U.modulo
                    k = k + 1
                End If
                j = j + 1
            End If
        Next i
    End Sub

    Private Sub comprobarLimitesReactiva()
        Dim miNudo As Nudo
        Dim i As Integer
        'En el proceso de iteración podemos haber comprometido los límites de P o Q
        For i = 0 To nnudos - 1
            miNudo = Me(i)
            If miNudo.tipoNudo = TIPONUDO.PV Then
                miNudo.Qg = Q(i) + miNudo.Qd
                ' A PV bus outside its Q range is clamped and demoted to PQCONVERSO, which removes
                ' its regulated voltage and adds a Q equation to the next system.
                If comprobarReactiva(miNudo) Then
                    'Esto es una pérdida de información
                    miNudo.tipoNudo = TIPONUDO.PQCONVERSO
                    nPV = nPV - 1
                End If
            ElseIf miNudo.tipoNudo = TIPONUDO.PQCONVERSO Then
                ' Only buses demoted in an earlier pass reach this branch, because the ElseIf
                ' skips a bus just demoted in this iteration.
                ReasignacionPV(miNudo)
            End If
        Next i
    End Sub

    Private Function comprobarReactiva(ByRef miBus As Nudo) As Boolean
        'Esta función realiza el cambio de un nudo PV a PQ
        If miBus.Qg > miBus.Qmax Then
            miBus.Qg = miBus.Qmax
            Return True
        ElseIf miBus.Qg < miBus.Qmin Then
            miBus.Qg = miBus.Qmin
            Return True
        Else
            Return False
        End If
    End Function

    Private Function ReasignacionPV(ByRef bus As Nudo) As Boolean
        'Esta función revierte el cambio de tipoNudo de una iteración anterior
        'y cambia el estado del bus de PQ a PV
        ' Exact equality holds because comprobarReactiva assigned the limit value itself.
        If bus.Qg = bus.Qmin Then
            ' At Qmin the bus is absorbing as much as it can; once its voltage is below the
            ' setpoint it no longer needs to, so it goes back to PV at Uprog. The Qmax case
            ' mirrors this with the voltage above the setpoint.
            If bus.U.modulo < bus.Uprog Then
                bus.tipoNudo = TIPONUDO.PV
                nPV = nPV + 1
                bus.U.modulo = bus.Uprog
                Return True
            End If
        ElseIf bus.Qg = bus.Qmax Then
            If bus.U.modulo > bus.Uprog Then
                bus.tipoNudo = TIPONUDO.PV
                nPV = nPV + 1
                bus.U.modulo = bus.Uprog
                Return True
            End If
        Else
            Return False
        End If
    End Function

    Private Function Residuos() As IVector(Of Double)
        Dim i As Integer
        Dim miNudo As Nudo
        Dim fila As Integer
        ' Layout shared with Jacobiana: P mismatches of every bus below OSCILANTE in bus order,
        ' then Q mismatches of every bus below PV. Each entry is specified minus computed.
        Dim x As New VectorCompacto(Of Double)(necuaciones)
        fila = 0
        For i = 0 To nnudos - 1
            'Nudo slack no se incluye en residuos
            If nudo(i).tipoNudo < TIPONUDO.OSCILANTE Then
                x(fila) = nudos(i).Pi - P(i)
                fila = fila + 1
            End If
        Next i
        For i = 0 To nnudos - 1
            miNudo = Me(i)
            If miNudo.tipoNudo < TIPONUDO.PV Then
                x(fila) = nudos(i).Qi - Q(i)
                fila = fila + 1
            End If
        Next i
        Return x
    End Function
    Private Function ResiduoP() As IVector(Of Double)
        Dim i As Integer
        Dim fila As Integer
        Dim dP As New VectorCompacto(Of Double)(nnudos - 1 - ndesconectados)
        fila = 0
        For i = 0 To nnudos - 1
            If nudo(i).tipoNudo < TIPONUDO.OSCILANTE Then
                ' Dividing by U gives the ΔP/U form the constant B1 matrix expects. Example: Pi
                ' 0.5, P(i) 0.45, U 0.98 gives about 0.051.
                dP(fila) = (nudos(i).Pi - P(i)) / U(i)
                fila = fila + 1
            End If
        Next i
        Return dP
    End Function
    Private Function residuoQ() As IVector(Of Double)
        Dim i As Integer
        Dim miNudo As Nudo
        Dim fila As Integer
        Dim dQ As New VectorCompacto(Of Double)(nnudos - nPV - 1 - ndesconectados)
        fila = 0
        For i = 0 To nnudos - 1
            miNudo = Me(i)
            If miNudo.tipoNudo < TIPONUDO.PV Then
                dQ(fila) = (miNudo.Qi - Q(i)) / U(i)
                fila = fila + 1
            End If
        Next i
        Return dQ
    End Function

    Public Function getYbus() As IMatriz(Of Complejo)
        ' Returns the live matrix, so edits by the caller change the model; after clear() a
        ' reference obtained earlier no longer points at the model's matrix.
        Return Ybus
    End Function
    Public Function getJacobiana() As IMatriz(Of Double)
        ' Full 2n×2n layout with the angle block of bus k in column k and the magnitude block in
        ' column k+n; unlike Jacobiana, PV and disconnected buses keep their rows and columns
        ' here.
        Dim j As New MatrizCompacta(Of Double)(2 * nnudos, 2 * nnudos)
        Dim dPd As New MatrizCompacta(Of Double)(nnudos, nnudos)
        Dim dPu As New MatrizCompacta(Of Double)(nnudos, nnudos)
        Dim dQd As New MatrizCompacta(Of Double)(nnudos, nnudos)
        Dim dQu As New MatrizCompacta(Of Double)(nnudos, nnudos)
        Dim i As Integer
        Dim miNudo As Nudo
        Dim k As Integer
        For i = 0 To nnudos - 1
            If Me(i).tipoNudo < TIPONUDO.OSCILANTE Then
                For k = 0 To nnudos - 1
                    If Me(k).tipoNudo < TIPONUDO.OSCILANTE Then
                        If i <> k Then
                            If Y(i, k).modulo <> 0 Then
                                dPd(i, k) = U(i) * U(k) * Y(i, k).modulo _
                                * Math.Sin(delta(i, k) - gamma(i, k))
                                j(i, k) = dPd(i, k)
                                dPu(i, k) = U(i) * U(k) * Y(i, k).modulo _
                                * Math.Cos(delta(i, k) - gamma(i, k))
                                j(i, k + nnudos) = dPu(i, k)
                                dQd(i, k) = -dPu(i, k)
                                j(i + nnudos, k) = dQd(i, k)
                                dQu(i, k) = dPd(i, k)
                                j(i + nnudos, k + nnudos) = dQu(i, k)
                            Else 'Si el elemento es cero, significa que no hay enlace entre estos dos nudos
                                '                   Pass
                            End If
                        Else
                            'el mismo nudo
                            dPd(i, i) = -Q(i) - U(i) ^ 2 * Y(i, i).Imaginario
                            j(i, i) = dPd(i, i)
                            dQd(i, i) = P(i) - U(i) ^ 2 * Y(i, i).Real
                            j(i + nnudos, i) = dQd(i, i)
                            dQu(i, i) = -dPd(i, i) - 2 * U(i) ^ 2 * Y(i, i).Imaginario
                            j(i + nnudos, i + nnudos) = dQu(i, i)
                            dPu(i, i) = dQd(i, i) + 2 * U(i) ^ 2 * Y(i, i).Real
                            j(i, i + nnudos) = dPu(i, i)
                        End If
                    End If
                Next k
            End If
        Next i
        For i = 0 To nnudos - 1
            miNudo = Me(i)
            If miNudo.tipoNudo = TIPONUDO.OSCILANTE Then
                j.borrarFila(i)
                ' After row i is removed, the Q row of the same bus has moved from i+nnudos to
                ' i+nnudos−1, hence this offset; the same holds for the columns.
                j.borrarFila(i + nnudos - 1)
                j.borrarColumna(i)
                j.borrarColumna(i + nnudos - 1)
            End If
        Next i
        Return j
    End Function
    Private Function Jacobiana() As IMatriz(Of Double)
        Dim j As New MatrizCompacta(Of Double)(necuaciones, necuaciones)
        Dim dPd As New MatrizCompacta(Of Double)(nnudos, nnudos)
        Dim dPu As New MatrizCompacta(Of Double)(nnudos, nnudos)
        Dim dQd As New MatrizCompacta(Of Double)(nnudos, nnudos)
        Dim dQu As New MatrizCompacta(Of Double)(nnudos, nnudos)
        Dim i As Integer
        Dim miNudo As Nudo
        Dim k As Integer
        For i = 0 To nnudos - 1
            If Me(i).tipoNudo < TIPONUDO.OSCILANTE Then
                For k = 0 To nnudos - 1
                    If Me(k).tipoNudo < TIPONUDO.OSCILANTE Then
                        If i <> k Then
                            If Y(i, k).modulo <> 0 Then
                                ' Off-diagonal entries: ∂Pi/∂θk = UiUk|Yik|sin(θik−γik), and the
                                ' magnitude columns hold Uk·∂/∂Uk, which is why dQu equals dPd and
                                ' dQd equals −dPu.
                                dPd(i, k) = U(i) * U(k) * Y(i, k).modulo _
                                 * Math.Sin(delta(i, k) - gamma(i, k))
                                dPu(i, k) = U(i) * U(k) * Y(i, k).modulo _
                                * Math.Cos(delta(i, k) - gamma(i, k))
                                dQd(i, k) = -dPu(i, k)
                                dQu(i, k) = dPd(i, k)
                            Else 'Si el elemento es cero, significa que no existe enlace entre estos dos nudos
                                'pass
                            End If
                        Else
                            'el mismo nudo
                            dPd(i, i) = -Q(i) - U(i) ^ 2 * Y(i, i).Imaginario
                            dQd(i, i) = P(i) - U(i) ^ 2 * Y(i, i).Real
                            dPu(i, i) = dQd(i, i) + 2 * U(i) ^ 2 * Y(i, i).Real
                            dQu(i, i) = -dPd(i, i) - 2 * U(i) ^ 2 * Y(i, i).Imaginario
                        End If
                    Else
                        'pass
                    End If
                Next k
            Else
                'pass
            End If
        Next i
        'Eliminamos las filas correspondientes al slack y las que estén
        'desconectadas de la red
        For i = nnudos - 1 To 0 Step -1
            miNudo = Me(i)
            'Si el nudo está desconectado o es el oscilante hay que eliminar filas
            If miNudo.tipoNudo = TIPONUDO.OSCILANTE Or miNudo.tipoNudo = TIPONUDO.DESCONECTADO Then
                dQu.borrarFila(i)
                dQu.borrarColumna(i)
                dQd.borrarFila(i)
                dQd.borrarColumna(i)
                dPu.borrarFila(i)
                dPu.borrarColumna(i)
                dPd.borrarFila(i)
                dPd.borrarColumna(i)
            ElseIf miNudo.tipoNudo = TIPONUDO.PV Then
                ' A PV bus keeps its P row and angle column but loses its Q row and magnitude
                ' column, matching Residuos and the update in actualizarVariables.
                dQu.borrarFila(i)
                dQu.borrarColumna(i)
                dQd.borrarFila(i)
                dPu.borrarColumna(i)
            End If
        Next i
        ' The reduced blocks are assembled as [dPd dPu; dQd dQu], giving a necuaciones-square
        ' matrix in the row order of Residuos.
        For i = 0 To dPd.filas - 1
            For k = 0 To dPd.columnas - 1
                j(i, k) = dPd(i, k)
            Next k
            For k = 0 To dPu.columnas - 1
                j(i, k + dPd.columnas) = dPu(i, k)
            Next k
        Next i
        For i = 0 To dQd.filas - 1
            For k = 0 To dQd.columnas - 1
                j(i + dPd.filas, k) = dQd(i, k)
            Next k
            For k = 0 To dPu.columnas - 1
                j(i + dPd.filas, k + dPd.columnas) = dQu(i, k)
            Next k
        Next i
        Return j
    End Function

    Private Function getJacobianaB1() As IMatriz(Of Double)
        Dim B1 As MatrizCompacta(Of Double) 'matriz indicada para el proceso de FD
        Dim i As Integer
        Dim k As Integer
        Dim miNudo As Nudo
        B1 = New MatrizCompacta(Of Double)(nnudos, nnudos)
        For i = 0 To nnudos - 1
            If Me(i).tipoNudo < TIPONUDO.OSCILANTE Then
                For k = 0 To nnudos - 1
                    If Me(k).tipoNudo < TIPONUDO.OSCILANTE Then
                        If Y(i, k).modulo <> 0 Then
                            ' B1 is −Im(Yik) over connected non-slack buses, so line charging and
                            ' shunts on the diagonal are included; it is built from Ybus alone and
                            ' never depends on the voltages.
                            B1(i, k) = -Y(i, k).Imaginario
                        End If
                    End If
                Next k
            End If
        Next i
        For i = nnudos - 1 To 0 Step -1
            miNudo = Me(i)
            If miNudo.tipoNudo >= TIPONUDO.OSCILANTE Then
                B1.borrarFila(i)
                B1.borrarColumna(i)
            End If
        Next i
        Return B1
    End Function

    Private Function getJacobianaB2() As IMatriz(Of Double)
        Dim B2 As New MatrizCompacta(Of Double)(nnudos, nnudos) 'matriz indicada para el proceso de FD
        Dim i As Integer
        Dim k As Integer
        Dim miNudo As Nudo
        For i = 0 To nnudos - 1
            If Me(i).tipoNudo < TIPONUDO.OSCILANTE Then
                For k = 0 To nnudos - 1
                    If Me(k).tipoNudo < TIPONUDO.OSCILANTE Then
                        If Y(i, k).modulo <> 0 Then
                            ' Built exactly like B1; the difference is the extra removal of PV
                            ' rows and columns below, so its size matches residuoQ.
                            B2(i, k) = -Y(i, k).Imaginario
                        End If
                    End If
                Next k
            End If
        Next i
        For i = nnudos - 1 To 0 Step -1
            miNudo = Me(i)
            If miNudo.tipoNudo >= TIPONUDO.OSCILANTE Then
                B2.borrarFila(i)
                B2.borrarColumna(i)
            ElseIf miNudo.tipoNudo = TIPONUDO.PV Then
                B2.borrarFila(i)
                B2.borrarColumna(i)
            End If
        Next i
        Return B2
    End Function
    Public Sub clear()
        nudos.Clear()
        hsNudos.Clear()
        ' A fresh matrix of the same dimensions replaces the old one instead of zeroing it;
        ' useMatLab and iteraciones are not reset.
        Ybus = New MatrizCompacta(Of Complejo)(Ybus.filas, Ybus.columnas)
        nnudos = 0
        nPV = 0
        ndesconectados = 0
    End Sub

    Public Sub dispose()
        Me.clear()
    End Sub

    Overrides Function ToString() As String
        Dim strResultado As String = ""
        Dim miNudo As Nudo
        For Each miNudo In nudos
            ' One line per bus in insertion order, each followed by CRLF, using each Nudo's own
            ' ToString.
            strResultado = strResultado & miNudo.ToString & vbCrLf
        Next miNudo
        Return strResultado
    End Function
End Class
