Imports System.Data.OleDb
Imports AnalisisFlujoCargas.VariablesGlobales

Namespace Global.InterfaceGrafica

    ''' <summary>
    ''' The values 1 to 6 match the NUDO to TRAFO codes of tipoEquipo. The value 0 has no member and
    ''' stands for the select tool. updateDiagrama turns the codes "2" to "6" back into members with
    ''' CInt, and lienzo_Paint's Choose relies on generador, carga and shunt being 2, 3 and 4.
    ''' </summary>
    Public Enum tipoDibujo
        nudo = 1
        generador = 2
        carga = 3
        shunt = 4
        linea = 5
        transformador = 6
    End Enum

    ''' <summary>
    ''' The one-line diagram of a study: it draws the elements that have coordinates, places new ones
    ''' with the tool strip's tools (raising the alta events) and asks for an editor on a
    ''' double-click (editar). Every update method reads the file again and redraws.
    ''' </summary>
    Public Class formPanelUnifilar
        Inherits Form

        ''' <summary>
        ''' Each alta event is raised once per completed placement, after the tool has gone back to
        ''' selecting, and this form always passes 0 as the angle.
        ''' </summary>
        Public Event altaNudo(ByVal punto As Point, ByVal angulo As Integer)
        Public Event altaGenerador(ByVal punto As Point, ByVal idnudo As String, ByVal angulo As Short)
        Public Event altaCarga(ByVal punto As Point, ByVal idnudo As String, ByVal angulo As Short)
        Public Event altashunt(ByVal punto As Point, ByVal idnudo As String, ByVal angulo As Short)
        ''' <summary>
        ''' Both branch events carry exactly two points, the first and second click, but as PointF
        ''' for lines and Point for transformers.
        ''' </summary>
        Public Event altaLinea(ByVal puntos() As PointF, ByVal idnudo1 As String, ByVal idnudo2 As String)
        Public Event altaTrafo(ByVal puntos() As Point, ByVal idnudo1 As String, ByVal idnudo2 As String)
        Public Event editar(ByVal tipoElemento As tipoDibujo, ByVal id As String)

        ''' <summary>
        ''' The bus bar is drawn 2 * MEDIABARRA (60) pixels long and 4 wide. RADIO is the symbol
        ''' radius and also the half-width of the symbol hit box.
        ''' </summary>
        Private Const MEDIABARRA As Integer = 30
        Private Const RADIO As Integer = 10

        ''' <summary>
        ''' One drawn element: its points (a bus has one, a symbol its own and its bus's, a branch
        ''' all of its path) and its label.
        ''' </summary>
        Private Class Dibujo
            Public tipo As tipoDibujo
            Public id As String
            ''' <summary>
            ''' puntos(0) is the anchor of every drawing. A symbol gets puntos(1), its bus's point,
            ''' only when that bus was drawn. Otherwise it has no connecting line.
            ''' </summary>
            Public puntos As New List(Of Point)
            ''' <summary>
            ''' Only buses set this, from ORIENTACION = 90.
            ''' </summary>
            Public vertical As Boolean
            Public rotulo As String = ""
        End Class

        Private cadenaConexion As String
        ''' <summary>
        ''' updateDiagrama fills this with buses first, then symbols, then branches. Buscar returns
        ''' the first hit, so a bus wins over anything drawn over it.
        ''' </summary>
        Private dibujos As New List(Of Dibujo)
        Private herramienta As tipoDibujo = 0
        ''' <summary>
        ''' Nothing means no first bus has been picked yet for a line or transformer. Elegir clears
        ''' it, so switching tools abandons a half-drawn branch.
        ''' </summary>
        Private primerNudo As String
        Private primerPunto As Point
        Private WithEvents herramientas As New ToolStrip
        Private WithEvents lienzo As New PictureBox

        Public Sub New()
            Text = "Panel unifilar"
            lienzo.Dock = DockStyle.Fill
            lienzo.BackColor = Color.White
            ' The Tag of 0 and the initial check match herramienta's starting value. Elegir and
            ' the click handlers read the tool back from Tag.
            herramientas.Items.Add(New ToolStripButton("Seleccionar") With {.Checked = True, .Tag = 0})
            For Each t As tipoDibujo In [Enum].GetValues(GetType(tipoDibujo))
                herramientas.Items.Add(New ToolStripButton(t.ToString()) With {.Tag = t})
            Next
            Controls.Add(lienzo)
            Controls.Add(herramientas)
        End Sub

        Public WriteOnly Property Archivo() As String
            Set(ByVal value As String)
                ' Leer builds every query's adapter from this string, so it is set before the
                ' first redraw, which happens here.
                cadenaConexion = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & value
                updateDiagrama()
            End Set
        End Property

        Public Sub updatenudos()
            updateDiagrama()
        End Sub
        Public Sub updateGeneradores()
            updateDiagrama()
        End Sub
        Public Sub updateCargas()
            updateDiagrama()
        End Sub
        Public Sub updateShunts()
            updateDiagrama()
        End Sub
        Public Sub updateLineas()
            updateDiagrama()
        End Sub
        Public Sub updateTransformadores()
            updateDiagrama()
        End Sub
        Public Sub updateRotulos()
            updateDiagrama()
        End Sub

        Private Function Leer(ByVal sql As String) As DataTable
            Dim tabla As New DataTable
            ' The adapter opens and closes the connection itself during Fill, so no connection is
            ' held between queries.
            Call New OleDbDataAdapter(sql, cadenaConexion).Fill(tabla)
            Return tabla
        End Function

        ''' <summary>
        ''' Reads the coordinates joined to their elements and the solved values, then redraws:
        ''' each bus is labelled with its voltage (p.u.) and angle (°), each branch with P and Q at
        ''' its first end.
        ''' </summary>
        Public Sub updateDiagrama()
            ' Buses are read first so that barras is complete before any symbol looks up its bus.
            dibujos.Clear()
            Dim barras As New Dictionary(Of String, Point)
            For Each f As DataRow In Leer("SELECT NUDOSCOORDENADAS.IDNUDO, COORDENADAX, COORDENADAY, ORIENTACION, TENSIONMODULO, TENSIONARGUMENTO " &
                                          "FROM NUDOSCOORDENADAS INNER JOIN NUDOS ON NUDOSCOORDENADAS.IDNUDO = NUDOS.IDNUDO").Rows
                ' A missing orientation goes through Nz as 0 and draws horizontal. Example: id B1,
                ' 1.02 and -3.456 give "B1  1.0200 pu  -3.46°".
                Dim d As New Dibujo With {.tipo = tipoDibujo.nudo, .id = f("IDNUDO"), .vertical = Nz(f("ORIENTACION")) = 90,
                    .rotulo = f("IDNUDO") & "  " & Format(Nz(f("TENSIONMODULO")), "0.0000") & " pu  " & Format(Nz(f("TENSIONARGUMENTO")), "0.00") & "°"}
                d.puntos.Add(New Point(f("COORDENADAX"), f("COORDENADAY")))
                ' If an id appears twice, the later point replaces the earlier in barras, but both
                ' bars are still drawn.
                barras(d.id) = d.puntos(0)
                dibujos.Add(d)
            Next
            ' Each triple is the table, its id column and the tipo code. The coordinate table is
            ' the table name plus COORDENADAS, and the inner join skips coordinates whose element
            ' no longer exists.
            For Each e As String() In {New String() {"GENERADORES", "IDGENERADOR", "2"}, New String() {"CARGAS", "IDCARGA", "3"}, New String() {"SHUNTS", "IDSHUNT", "4"}}
                For Each f As DataRow In Leer("SELECT C." & e(1) & ", COORDENADAX, COORDENADAY, IDNUDO FROM " & e(0) & "COORDENADAS AS C INNER JOIN " &
                                              e(0) & " AS T ON C." & e(1) & " = T." & e(1)).Rows
                    Dim d As New Dibujo With {.tipo = CInt(e(2)), .id = f(e(1)), .rotulo = f(e(1))}
                    d.puntos.Add(New Point(f("COORDENADAX"), f("COORDENADAY")))
                    If barras.ContainsKey(f("IDNUDO")) Then d.puntos.Add(barras(f("IDNUDO")))
                    dibujos.Add(d)
                Next
            Next
            ' A branch has one coordinate row per path point. No ORDER BY is given, so the path
            ' follows the order the rows are returned.
            For Each e As String() In {New String() {"LINEAS", "IDLINEA", "5"}, New String() {"TRANSFORMADORES", "IDTRAFO", "6"}}
                Dim ramas As New Dictionary(Of String, Dibujo)
                For Each f As DataRow In Leer("SELECT C." & e(1) & ", COORDENADAX, COORDENADAY, PNUDO1, QNUDO1 FROM " & e(0) & "COORDENADAS AS C INNER JOIN " &
                                              e(0) & " AS T ON C." & e(1) & " = T." & e(1)).Rows
                    ' Only the first row of an id creates the drawing and its label, for example
                    ' "L1  P=0.50 Q=-0.12". Later rows just extend the path.
                    If Not ramas.ContainsKey(f(e(1))) Then
                        ramas(f(e(1))) = New Dibujo With {.tipo = CInt(e(2)), .id = f(e(1)),
                            .rotulo = f(e(1)) & "  P=" & Format(Nz(f("PNUDO1")), "0.00") & " Q=" & Format(Nz(f("QNUDO1")), "0.00")}
                        dibujos.Add(ramas(f(e(1))))
                    End If
                    ramas(f(e(1))).puntos.Add(New Point(f("COORDENADAX"), f("COORDENADAY")))
                Next
            Next
            ' Invalidate only queues the repaint; lienzo_Paint draws from dibujos.
            lienzo.Invalidate()
        End Sub

        ''' <summary>
        ''' A close by the user hides the panel, so that it can be shown again with the study drawn;
        ''' leaving the program still closes it.
        ''' </summary>
        Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
            ' Other reasons, such as the application exiting, are not cancelled.
            If e.CloseReason = CloseReason.UserClosing Then
                e.Cancel = True
                Hide()
            End If
            MyBase.OnFormClosing(e)
        End Sub

        Private Sub lienzo_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles lienzo.Paint
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each d As Dibujo In dibujos
                Dim p As Point = d.puntos(0)
                Select Case d.tipo
                    Case tipoDibujo.nudo
                        g.FillRectangle(Brushes.Black, Barra(d))
                        ' The label starts at the bar's left end. It sits below the bar:
                        ' MEDIABARRA under a vertical bar's centre, or 4 pixels under a horizontal
                        ' one.
                        g.DrawString(d.rotulo, Font, Brushes.DarkBlue, p.X - MEDIABARRA, p.Y + If(d.vertical, MEDIABARRA, 4))
                    Case tipoDibujo.linea, tipoDibujo.transformador
                        If d.puntos.Count > 1 Then g.DrawLines(Pens.Black, d.puntos.ToArray())
                        ' Two overlapping circles centred 5 pixels either side of the first
                        ' segment's midpoint. For (100,100)-(200,100) they span x 135-155 and
                        ' 145-165.
                        If d.tipo = tipoDibujo.transformador And d.puntos.Count > 1 Then
                            Dim m As New Point((p.X + d.puntos(1).X) \ 2, (p.Y + d.puntos(1).Y) \ 2)
                            g.FillEllipse(Brushes.White, m.X - RADIO - 5, m.Y - RADIO, 2 * RADIO, 2 * RADIO)
                            g.DrawEllipse(Pens.Black, m.X - RADIO - 5, m.Y - RADIO, 2 * RADIO, 2 * RADIO)
                            g.DrawEllipse(Pens.Black, m.X - RADIO + 5, m.Y - RADIO, 2 * RADIO, 2 * RADIO)
                        End If
                        If d.puntos.Count > 1 Then
                            ' At the middle of the path, clear of the bus labels and of the symbol.
                            Dim i As Integer = d.puntos.Count \ 2
                            ' With i = Count \ 2, a two-point path uses segment 0-1 and a
                            ' five-point path uses segment 1-2. The label sits 20 pixels right of
                            ' and 10 below that segment's midpoint.
                            g.DrawString(d.rotulo, Font, Brushes.DarkGreen, (d.puntos(i - 1).X + d.puntos(i).X) \ 2 + 2 * RADIO, (d.puntos(i - 1).Y + d.puntos(i).Y) \ 2 + RADIO)
                        End If
                    Case Else
                        ' The connecting line is drawn before the filled circle, so the circle
                        ' hides its end.
                        If d.puntos.Count > 1 Then g.DrawLine(Pens.Black, p, d.puntos(1))
                        Dim r As New Rectangle(p.X - RADIO, p.Y - RADIO, 2 * RADIO, 2 * RADIO)
                        g.FillEllipse(Brushes.White, r)
                        g.DrawEllipse(Pens.Black, r)
                        ' Choose is 1-based, so generador (2) gives "G", carga gives "C" and shunt
                        ' gives "S".
                        g.DrawString(Choose(d.tipo - 1, "G", "C", "S"), Font, Brushes.Black, p.X - 5, p.Y - 7)
                        g.DrawString(d.rotulo, Font, Brushes.Black, p.X + RADIO + 2, p.Y - 7)
                End Select
            Next
        End Sub

        Private Function Barra(ByVal d As Dibujo) As Rectangle
            Dim p As Point = d.puntos(0)
            ' For a horizontal bus at (100,50) the rectangle spans x 70-130 and y 48-52.
            Return If(d.vertical, New Rectangle(p.X - 2, p.Y - MEDIABARRA, 4, 2 * MEDIABARRA), New Rectangle(p.X - MEDIABARRA, p.Y - 2, 2 * MEDIABARRA, 4))
        End Function

        ''' <summary>
        ''' The element under the point: a bus within 4 pixels of its bar, a symbol within its
        ''' circle, a branch within 4 pixels of its path.
        ''' </summary>
        Private Function Buscar(ByVal punto As Point, Optional ByVal soloNudos As Boolean = False) As Dibujo
            For Each d As Dibujo In dibujos
                Select Case d.tipo
                    Case tipoDibujo.nudo
                        Dim r As Rectangle = Barra(d)
                        ' Inflating by 4 on each side turns a horizontal bar into a 68 by 12
                        ' target.
                        r.Inflate(4, 4)
                        If r.Contains(punto) Then Return d
                    Case tipoDibujo.linea, tipoDibujo.transformador
                        For i As Integer = 1 To d.puntos.Count - 1
                            ' With soloNudos set, branches and symbols are skipped, so placement
                            ' tools only snap to buses.
                            If Not soloNudos AndAlso Distancia(punto, d.puntos(i - 1), d.puntos(i)) <= 4 Then Return d
                        Next
                    Case Else
                        ' The test is the square that bounds the circle: |dx| and |dy| both at
                        ' most RADIO.
                        If Not soloNudos AndAlso Math.Abs(punto.X - d.puntos(0).X) <= RADIO AndAlso Math.Abs(punto.Y - d.puntos(0).Y) <= RADIO Then Return d
                End Select
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Projects p onto segment ab, clamps t to 0..1 and measures to that point. A zero-length
        ''' segment measures to a. Example: a=(0,0), b=(10,0); p=(5,3) gives t=0.5 and 3, while
        ''' p=(14,3) clamps to t=1 and gives 5.
        ''' </summary>
        Private Shared Function Distancia(ByVal p As Point, ByVal a As Point, ByVal b As Point) As Double
            Dim dx As Double = b.X - a.X, dy As Double = b.Y - a.Y
            Dim t As Double = If(dx = 0 And dy = 0, 0, Math.Max(0, Math.Min(1, ((p.X - a.X) * dx + (p.Y - a.Y) * dy) / (dx * dx + dy * dy))))
            Return Math.Sqrt((p.X - a.X - t * dx) ^ 2 + (p.Y - a.Y - t * dy) ^ 2)
        End Function

        Private Sub herramientas_ItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles herramientas.ItemClicked
            Elegir(CType(e.ClickedItem.Tag, tipoDibujo))
        End Sub

        Private Sub Elegir(ByVal t As tipoDibujo)
            herramienta = t
            primerNudo = Nothing
            For Each b As ToolStripButton In herramientas.Items
                ' Only the button whose Tag equals t stays checked. The select button's Integer 0
                ' converts to the tipoDibujo value 0.
                b.Checked = CType(b.Tag, tipoDibujo) = t
            Next
        End Sub

        ''' <summary>
        ''' A click with a tool places one element and goes back to selecting. Generators are placed
        ''' above the bus and loads and shunts below it; a click that misses a bus where one is
        ''' needed does nothing.
        ''' </summary>
        Private Sub lienzo_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lienzo.MouseClick
            Dim t As tipoDibujo = herramienta
            ' In select mode a single click does nothing; double-clicks are handled separately.
            If t = 0 Then Return
            ' A bus can be placed anywhere, with no bus under the click.
            If t = tipoDibujo.nudo Then
                Elegir(0)
                RaiseEvent altaNudo(e.Location, 0)
                Return
            End If
            Dim nudo As Dibujo = Buscar(e.Location, True)
            If nudo Is Nothing Then Return
            Select Case t
                Case tipoDibujo.generador, tipoDibujo.carga, tipoDibujo.shunt
                    Elegir(0)
                    ' The symbol goes 40 pixels off the click, across the bar: a generator above
                    ' or left of it, a load or shunt below or right. A generator clicked at
                    ' (100,200) on a horizontal bar goes to (100,160).
                    Dim desplazamiento As New Size(If(nudo.vertical, If(t = tipoDibujo.generador, -40, 40), 0), If(nudo.vertical, 0, If(t = tipoDibujo.generador, -40, 40)))
                    Dim punto As Point = Point.Add(e.Location, desplazamiento)
                    If t = tipoDibujo.generador Then RaiseEvent altaGenerador(punto, nudo.id, 0)
                    If t = tipoDibujo.carga Then RaiseEvent altaCarga(punto, nudo.id, 0)
                    If t = tipoDibujo.shunt Then RaiseEvent altashunt(punto, nudo.id, 0)
                Case Else
                    ' The first click on a bus is remembered. A second click on the same bus is
                    ' ignored and keeps waiting, and one on another bus completes the branch.
                    If primerNudo Is Nothing Then
                        primerNudo = nudo.id
                        primerPunto = e.Location
                    ElseIf nudo.id <> primerNudo Then
                        ' The id is copied first because Elegir clears primerNudo.
                        Dim idnudo1 As String = primerNudo
                        Elegir(0)
                        ' The path is just the two click positions, not the bus centres.
                        If t = tipoDibujo.linea Then RaiseEvent altaLinea(New PointF() {primerPunto, e.Location}, idnudo1, nudo.id)
                        If t = tipoDibujo.transformador Then RaiseEvent altaTrafo(New Point() {primerPunto, e.Location}, idnudo1, nudo.id)
                    End If
            End Select
        End Sub

        Private Sub lienzo_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lienzo.MouseDoubleClick
            ' Double-clicks open an editor only in select mode, so clicks meant for placing never
            ' also open one.
            If herramienta <> 0 Then Return
            Dim d As Dibujo = Buscar(e.Location)
            If d IsNot Nothing Then RaiseEvent editar(d.tipo, d.id)
        End Sub
    End Class
End Namespace
