''' <summary>
''' Holds an electric network as dictionaries of buses, generators, loads, shunts, lines and
''' transformers, each keyed by its id, and keeps a graph of bus connections alongside them.
''' Generators, loads, shunts, lines and transformers look up their buses by id when added, so buses
''' must be added first. Each calculation builds a fresh FlujoDeCargas, loads every element into it
''' through cargarFlujo, and then runs a solver or reads a matrix from it. After a successful solve,
''' generator outputs are written back and the iteration count is stored.
''' </summary>
Public Enum TIPONUDO
    PQREFERENCIA = -1
    PQ = 0
    PQCONVERSO = 1
    PV = 2
    OSCILANTE = 3
    DESCONECTADO = 4
End Enum
Public Class SistemaElectrico
    ''' <summary>
    ''' Keyed by bus id; nudo(index) counts positions in this dictionary's enumeration order.
    ''' </summary>
    Private nudos As Generic.Dictionary(Of String, SistemasElectricos.Nudo)
    Private lineas As Generic.Dictionary(Of String, SistemasElectricos.Linea)
    Private shunts As Generic.Dictionary(Of String, SistemasElectricos.Shunt)
    Private generadores As Generic.Dictionary(Of String, SistemasElectricos.Generador)
    Private cargas As Generic.Dictionary(Of String, Carga)
    Private transformadores As Generic.Dictionary(Of String, SistemasElectricos.Transformador)
    ''' <summary>
    ''' Gets one node per bus and one edge per line or transformer; only tieneIslas reads it.
    ''' </summary>
    Private grafo As EstructurasDatos.Grafo
    ''' <summary>
    ''' These defaults hold until SetParametros replaces them.
    ''' </summary>
    Dim SBASE As Double = 100
    Dim maxIteraciones As Integer = 50
    Dim tolerancia As Double = 0.0001
    Dim useMatLab As Boolean = False
    ''' <summary>
    ''' Set only after a successful solve, so a failed solve leaves the previous value, which starts
    ''' at 0.
    ''' </summary>
    Dim iteraciones As Integer

    ''' <summary>
    ''' tamano only sizes the graph; the dictionaries grow as elements are added.
    ''' </summary>
    Public Sub New(ByVal tamano As Integer)
        Me.nudos = New Generic.Dictionary(Of String, SistemasElectricos.Nudo)
        Me.lineas = New Generic.Dictionary(Of String, SistemasElectricos.Linea)
        Me.shunts = New Generic.Dictionary(Of String, SistemasElectricos.Shunt)
        Me.generadores = New Generic.Dictionary(Of String, SistemasElectricos.Generador)
        Me.cargas = New Generic.Dictionary(Of String, SistemasElectricos.Carga)
        Me.transformadores = New Generic.Dictionary(Of String, SistemasElectricos.Transformador)
        grafo = New EstructurasDatos.Grafo(tamano)
    End Sub
    Public Function size() As Integer
        Return Me.nudos.Count
    End Function


    ''' <summary>
    ''' No return type is declared, so this returns Object; getIteraciones returns the same value as
    ''' Integer.
    ''' </summary>
    Public Function numeroIteraciones()
        Return iteraciones
    End Function

    Public Sub SetParametros(ByVal sbase As Double, ByVal maxIteraciones As Integer, ByVal tolerancia As Double, ByVal useMatlab As Boolean)

        Me.SBASE = sbase
        Me.maxIteraciones = maxIteraciones
        ' The tolerance is divided by the base: 0.01 with sbase 100 stores 0.0001. An sbase of
        ' zero gives an infinite or NaN tolerance.
        Me.tolerancia = tolerancia / sbase
        Me.useMatLab = useMatlab
    End Sub


    ''' <summary>
    ''' A duplicate id makes Dictionary.Add throw before grafo.addNodo runs, so the graph stays in
    ''' step with the dictionary.
    ''' </summary>
    Public Sub addNudo(ByVal idnudo As String, ByVal tipo As Integer, ByVal V As Double, ByVal Vangle As Double, ByVal Vnom As Double)
        Me.nudos.Add(idnudo, New SistemasElectricos.Nudo(idnudo, tipo, V, Vangle, Vnom))
        grafo.addNodo(idnudo)
    End Sub
    Public Sub addGenerador(ByVal id As String, ByVal idnudo As String, ByVal Vprog As Double, ByVal P As Double, ByVal Q As Double, ByVal Pmax As Double, ByVal Pmin As Double, ByVal Qmax As Double, ByVal Qmin As Double)
        ' If idnudo has not been added, the bus lookup throws before anything is stored.
        Me.generadores.Add(id, New SistemasElectricos.Generador(Me.nudos(idnudo), P, Q, Vprog, Pmax, Pmin, Qmax, Qmin))

    End Sub

    Public Sub addCarga(ByVal id As String, ByVal idnudo As String, ByVal P As Double, ByVal Q As Double)
        Me.cargas.Add(id, New SistemasElectricos.Carga(id, Me.nudos(idnudo), P, Q))
    End Sub

    Public Sub addShunt(ByVal id As String, ByVal idnudo As String, ByVal G As Double, ByVal B As Double)
        Me.shunts.Add(id, New SistemasElectricos.Shunt(id, Me.nudos(idnudo), G, B))
    End Sub
    Public Sub addLinea(ByVal id As String, ByVal idNudo1 As String, ByVal idNudo2 As String, ByVal R As Double, ByVal X As Double, ByVal G As Double, ByVal B As Double)
        ' The line is stored before its edge is added, and a missing bus id throws during the
        ' lookup, so neither is recorded.
        Me.lineas.Add(id, New SistemasElectricos.Linea(id, Me.nudos(idNudo1), Me.nudos(idNudo2), R, X, G, B))
        grafo.addArista(idNudo1, idNudo2)
    End Sub
    Public Sub addTrafo(ByVal id As String, ByVal idNudo1 As String, ByVal idNudo2 As String, ByVal r As Double, ByVal x As Double, ByVal tmod As Double, ByVal tang As Double)
        Me.transformadores.Add(id, New SistemasElectricos.Transformador(id, Me.nudos(idNudo1), Me.nudos(idNudo2), r, x, tmod, tang))
        grafo.addArista(idNudo1, idNudo2)
    End Sub

    ''' <summary>
    ''' Moves the enumerator index+1 times, so index 0 gives the first bus. An index at or past
    ''' Count leaves Current at its default, whose key is Nothing, and the lookup then throws.
    ''' </summary>
    Public Function nudo(ByVal index As Integer) As SistemasElectricos.Nudo
        Dim c As Generic.Dictionary(Of String, SistemasElectricos.Nudo).Enumerator = Me.nudos.GetEnumerator
        For x As Integer = 0 To index
            c.MoveNext()
        Next
        Return Me.nudos(c.Current.Key)
    End Function

    Public Function nudo(ByVal id As String) As SistemasElectricos.Nudo
        Return Me.nudos(id)
    End Function
    Public Function generador(ByVal id As String) As SistemasElectricos.Generador
        Return Me.generadores(id)
    End Function
    Public Function carga(ByVal id As String) As SistemasElectricos.Carga
        Return Me.cargas(id)
    End Function
    Public Function shunt(ByVal id As String) As SistemasElectricos.Shunt
        Return Me.shunts(id)
    End Function
    Public Function linea(ByVal id As String) As SistemasElectricos.Linea
        Return Me.lineas(id)
    End Function
    Public Function transformador(ByVal id As String) As SistemasElectricos.Transformador
        Return Me.transformadores(id)
    End Function
    ''' <summary>
    ''' These getters return the live dictionaries, so a caller's changes reach later calculations;
    ''' buses added this way never reach the graph.
    ''' </summary>
    Public Function getNudos() As Generic.Dictionary(Of String, SistemasElectricos.Nudo)
        Return Me.nudos
    End Function
    Public Function getGeneradores() As Generic.Dictionary(Of String, SistemasElectricos.Generador)
        Return Me.generadores
    End Function
    Public Function getCargas() As Generic.Dictionary(Of String, SistemasElectricos.Carga)
        Return Me.cargas
    End Function
    Public Function getShunts() As Generic.Dictionary(Of String, SistemasElectricos.Shunt)
        Return Me.shunts
    End Function
    Public Function getLineas() As Generic.Dictionary(Of String, SistemasElectricos.Linea)
        Return Me.lineas
    End Function
    Public Function getTransformadores() As Generic.Dictionary(Of String, SistemasElectricos.Transformador)
        Return Me.transformadores
    End Function

#Region "Calculos"


    ''' <summary>
    ''' Buses go in first, then the elements that reference them.
    ''' </summary>
    Private Sub cargarFlujo(ByVal f As FlujoDeCargas)
        f.setMatlab(useMatLab)
        For Each n As Nudo In nudos.Values
            f.add(n)
        Next
        For Each n As Generador In generadores.Values
            f.add(n)
        Next
        For Each n As Carga In cargas.Values
            f.add(n)
        Next
        For Each n As Shunt In shunts.Values
            f.add(n)
        Next

        For Each n As Linea In lineas.Values
            f.add(n)
        Next

        For Each n As Transformador In transformadores.Values
            f.add(n)
        Next
    End Sub

    Public Function ResolverFlujoCargarNR() As Boolean

        ' A new solver on each call, sized by bus count, so nothing from earlier runs carries
        ' over.
        Dim FDC As New FlujoDeCargas(nudos.Count)
        cargarFlujo(FDC)

        If FDC.ResolverNewtonRaphson(Me.maxIteraciones, Me.tolerancia) Then
            For Each g As Generador In Me.generadores.Values
                ' Scales the bus totals by this generator's Pmax over the bus Pmax: with a bus
                ' Pmax of 100 and Pg of 80, generators with Pmax 60 and 40 get 48 and 32. Qg uses
                ' the same P ratio. A bus Pmax of zero gives infinity or NaN.
                g.Pg = FDC.nudo(g.nudo.id).Pg * g.Pmax / FDC.nudo(g.nudo.id).Pmax
                g.Qg = FDC.nudo(g.nudo.id).Qg * g.Pmax / FDC.nudo(g.nudo.id).Pmax
            Next
            Me.iteraciones = FDC.numeroIteraciones
            Return True
        End If
        Return False



    End Function
    ''' <summary>
    ''' Same flow as ResolverFlujoCargarNR, except that it calls ResolverNewtonRaphsonD.
    ''' </summary>
    Public Function ResolverFlujoCargarNRD() As Boolean


        Dim FDC As New FlujoDeCargas(nudos.Count)
        cargarFlujo(FDC)


        If FDC.ResolverNewtonRaphsonD(Me.maxIteraciones, Me.tolerancia) Then
            For Each g As Generador In Me.generadores.Values
                g.Pg = FDC.nudo(g.nudo.id).Pg * g.Pmax / FDC.nudo(g.nudo.id).Pmax
                g.Qg = FDC.nudo(g.nudo.id).Qg * g.Pmax / FDC.nudo(g.nudo.id).Pmax
            Next

            Me.iteraciones = FDC.numeroIteraciones
            Return True
        End If
        Return False


    End Function

    ''' <summary>
    ''' Checks only lines, not transformers, by exact equality of Un, and stops at the first
    ''' mismatch after showing a message box.
    ''' </summary>
    Public Function validar() As Boolean
        For Each l As Linea In lineas.Values
            Dim n1 As Nudo = l.nudo1
            Dim n2 As Nudo = l.nudo2
            If n1.Un <> n2.Un Then
                MsgBox("Los nudos " + n1.id + " y " + n2.id + "se encuentran a diferente tensión. No puede unirlos con una linea")
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Any bus not reachable from the others counts as an island.
    ''' </summary>
    Public Function tieneIslas() As Boolean

        Return Not Me.grafo.EsConexo

    End Function
    Public Function getIteraciones() As Integer

        Return iteraciones

    End Function
#End Region

    ''' <summary>
    ''' Lists buses, lines and transformers only; shunts, generators and loads are left out.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim cad As String = ""

        For Each n As Nudo In Me.nudos.Values
            cad += n.ToString + vbNewLine
        Next
        cad += vbNewLine + "lineas" & vbNewLine
        For Each l As SistemasElectricos.Linea In Me.lineas.Values
            cad += l.ToString + vbNewLine
        Next
        cad += vbNewLine + "Trafos" & vbNewLine
        For Each l As SistemasElectricos.Transformador In Me.transformadores.Values
            cad += l.ToString + vbNewLine
        Next
        Return cad
    End Function
    ''' <summary>
    ''' Builds a fresh FlujoDeCargas from the current data on every call.
    ''' </summary>
    Public Function getYbus() As Matrices.MatrizCompacta(Of Complejos.Complejo)
        Dim FC As New FlujoDeCargas(Me.size)
        Me.cargarFlujo(FC)
        Return FC.getYbus
    End Function
    ''' <summary>
    ''' No solve runs here, so the Jacobian reflects whatever state the loaded elements carry.
    ''' </summary>
    Public Function getJacobiana() As Matrices.MatrizCompacta(Of Double)
        Dim FC As New FlujoDeCargas(Me.size)
        Me.cargarFlujo(FC)
        Return FC.getJacobiana
    End Function
End Class
