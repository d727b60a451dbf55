Imports System.Windows.Forms
Imports AnalisisFlujoCargas
Imports AnalisisFlujoCargas.VariablesGlobales

' The one-line panel as MAIN shows it: FormPanelUnifilar hands its events to VariablesGlobales.
Public Class PanelTests

    ''' <summary>
    ''' This is the My.Forms default instance, so MAIN and every test share one panel. The reopening
    ''' test relies on Close keeping that same instance.
    ''' </summary>
    Private Shared ReadOnly Property Panel As FormPanelUnifilar
        Get
            Return Global.AnalisisFlujoCargas.My.MyProject.Forms.AnalisisFlujoCargas_FormPanelUnifilar
        End Get
    End Property

    ''' <summary>A tool of the panel's strip chosen, then a click on its canvas, as a user does.</summary>
    Private Shared Sub Clic(ByVal herramienta As String, ByVal x As Integer, ByVal y As Integer)
        ' The private herramientas strip and lienzo canvas are reached by reflection, and their
        ' protected OnItemClicked and OnMouseClick are raised directly, so the panel's own
        ' handlers run. Passing Nothing clicks with the tool already chosen.
        Dim tipo As Type = GetType(InterfaceGrafica.formPanelUnifilar)
        Dim privado As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim herramientas As ToolStrip = tipo.GetProperty("herramientas", privado).GetValue(Panel)
        If herramienta IsNot Nothing Then
            ' First throws if no item on the strip has this Text.
            Dim boton As ToolStripItem = herramientas.Items.Cast(Of ToolStripItem)().First(Function(b) b.Text = herramienta)
            GetType(ToolStrip).GetMethod("OnItemClicked", privado).Invoke(herramientas, {New ToolStripItemClickedEventArgs(boton)})
        End If
        Dim lienzo As Control = tipo.GetProperty("lienzo", privado).GetValue(Panel)
        GetType(Control).GetMethod("OnMouseClick", privado).Invoke(lienzo, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    ''' <summary>Answers the next dialog: fills its boxes and presses one of its buttons.</summary>
    Private Shared Sub Responder(ByVal boton As String, ByVal ParamArray cajas() As String)
        ' The dialog is modal, so the click that opens it blocks until it closes. The answer must
        ' be set up before the click, and the 200 ms timer then fires inside the dialog's message
        ' loop. The timer stops on its first tick so it answers one dialog only.
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   reloj.Stop()
                                   Dim dialogo As frmDatos = Application.OpenForms.OfType(Of frmDatos)().Last()
                                   ' cajas holds pairs of control name and text, so an odd count
                                   ' fails on the last pair.
                                   For i As Integer = 0 To cajas.Length - 1 Step 2
                                       dialogo.Controls.Find(cajas(i), True)(0).Text = cajas(i + 1)
                                   Next
                                   CType(dialogo.Controls.Find(boton, True)(0), Button).PerformClick()
                               End Sub
        reloj.Start()
    End Sub

    <Fact>
    Public Sub UnNudoColocadoQuedaEnElArchivoYCanceladoNo()
        RedElectricaTests.NuevaRed()
        VentanasTests.Principal.archivo = miRed.Archivo
        Panel.Show()
        ' The first nudo click is answered with N4 and 132. The second is cancelled, so no bus
        ' with an empty id may be stored. That leaves four coordinates: N1 to N3 from NuevaRed
        ' plus N4.
        Responder("btnAceptar", "IDNUDOTextBox", "N4", "TENSIONNOMINALTextBox", "132")
        Clic("nudo", 500, 300)
        Responder("btnCancelar")
        Clic("nudo", 600, 300)
        Dim ds As redelectricaDataSet = RedElectricaTests.Leer()
        Assert.Equal(132, ds.NUDOS.FindByIDNUDO("N4").TENSIONNOMINAL)
        Assert.Null(ds.NUDOS.FindByIDNUDO(""))
        Dim coordenada As redelectricaDataSet.NUDOSCOORDENADASRow = ds.NUDOSCOORDENADAS.Single(Function(c) c.IDNUDO = "N4")
        Assert.Equal({500, 300}, {coordenada.COORDENADAX, coordenada.COORDENADAY})
        Assert.Equal(4, ds.NUDOSCOORDENADAS.Count)
        ' A load placed on N3 is filed under N3 in the tree.
        Responder("btnAceptar", "IDCARGATextBox", "C4")
        ' The point (200, 250) is where NuevaRed placed N3, so the load attaches to N3.
        Clic("carga", 200, 250)
        Assert.Equal("C4(N3)", VentanasTests.Principal.RedTreeView1.Nodes("Cargas").Nodes("C4").Text)
    End Sub

    <Fact>
    Public Sub UnaLineaSeTrazaDeUnNudoAOtro()
        RedElectricaTests.NuevaRed()
        VentanasTests.Principal.archivo = miRed.Archivo
        Panel.Show()
        ' The line starts at N2's point (300, 100). The click at (250, 180) is a middle point, and
        ' the dialog is armed before the final click near N3. Only the x values 300 and 200 are
        ' expected, so the middle click stores no point.
        Clic("linea", 300, 100)
        Clic(Nothing, 250, 180)
        ' The text 0,1 assumes a culture whose decimal separator is a comma.
        Responder("btnAceptar", "IDLINEATextBox", "L23", "XLINEATextBox", "0,1")
        Clic(Nothing, 200, 240)
        Dim ds As redelectricaDataSet = RedElectricaTests.Leer()
        Dim linea As redelectricaDataSet.LINEASRow = ds.LINEAS.FindByIDLINEA("L23")
        Assert.Equal({"N2", "N3"}, {linea.IDNUDO1, linea.IDNUDO2})
        Assert.Equal({300, 200}, ds.LINEASCOORDENADAS.Where(Function(c) c.IDLINEA = "L23").Select(Function(c) c.COORDENADAX))
    End Sub

    <Fact>
    Public Sub LosRotulosMuestranLaSolucion()
        RedElectricaTests.NuevaRed()
        VentanasTests.Principal.archivo = miRed.Archivo
        RedElectricaTests.Resolver()
        Panel.updateRotulos()
        Dim privado As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim rotulos As New Dictionary(Of String, String)
        ' dibujos is private and its item type is not referenced here, so each drawing's public id
        ' and rotulo fields are read by reflection after updateRotulos has refreshed them.
        For Each d As Object In GetType(InterfaceGrafica.formPanelUnifilar).GetField("dibujos", privado).GetValue(Panel)
            rotulos(d.GetType().GetField("id").GetValue(d)) = d.GetType().GetField("rotulo").GetValue(d)
        Next
        Dim n3 As redelectricaDataSet.NUDOSRow = RedElectricaTests.Leer().NUDOS.FindByIDNUDO("N3")
        ' A bus label is its id, the modulus with four decimals in pu, and the angle with two
        ' decimals in degrees. N2 shows 1,0200 because it is held at G2's setpoint.
        Assert.Equal("N2  1,0200 pu  " & Format(RedElectricaTests.Leer().NUDOS.FindByIDNUDO("N2").TENSIONARGUMENTO, "0.00") & "°", rotulos("N2"))
        Assert.StartsWith("N3  " & Format(n3.TENSIONMODULO, "0.0000") & " pu", rotulos("N3"))
        ' Power flows from N1 toward N3, so the L13 label shows a P that starts with a nonzero
        ' digit.
        Assert.Matches("^L13  P=[1-9]", rotulos("L13"))
    End Sub

    <Fact>
    Public Sub CerradoPorElUsuarioVuelveAVerseConSuDiagrama()
        RedElectricaTests.NuevaRed()
        Dim principal As MAIN = VentanasTests.Principal
        principal.Show()
        principal.archivo = miRed.Archivo
        Dim panelAbierto As FormPanelUnifilar = Panel
        panelAbierto.Show()
        panelAbierto.Close()
        Assert.False(panelAbierto.Visible)
        principal.VerPanelUnifilarToolStripMenuItem.PerformClick()
        Assert.Same(panelAbierto, Panel)
        Assert.True(Panel.Visible)
        Assert.Same(principal, Panel.MdiParent)
        Dim privado As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' Four drawings means N1 to N3 and L13, the items NuevaRed gives coordinates, so reopening
        ' must redraw the diagram from the file.
        Assert.Equal(4, GetType(InterfaceGrafica.formPanelUnifilar).GetField("dibujos", privado).GetValue(Panel).Count)
    End Sub
End Class
