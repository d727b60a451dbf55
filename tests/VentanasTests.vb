Imports System.Windows.Forms
Imports AnalisisFlujoCargas
Imports AnalisisFlujoCargas.VariablesGlobales

' The windows as MAIN joins them: MAIN.archivo points every view at the study file.
Public Class VentanasTests

    ''' <summary>The program's own MAIN, the default instance that VariablesGlobales calls.</summary>
    Friend Shared ReadOnly Property Principal As MAIN
        Get
            ' Returns VB's My.Forms default instance of MAIN, which stays the same object until it
            ' is disposed, so the tree and archivo left by one test are still there in the next
            ' one.
            Return Global.AnalisisFlujoCargas.My.MyProject.Forms.MAIN
        End Get
    End Property

    ''' <summary>
    ''' Builds a fresh network and solves it before handing the file to MAIN, so every view opened
    ''' afterwards reads solved results from the study file.
    ''' </summary>
    Private Shared Sub AbrirRedResuelta()
        RedElectricaTests.NuevaRed()
        RedElectricaTests.Resolver()
        Principal.archivo = miRed.Archivo
    End Sub

    ''' <summary>Runs accion, answering each message box it shows with OK; returns how many it showed.</summary>
    Friend Shared Function Avisos(ByVal accion As Action) As Integer
        ' The Tick handler runs on the UI thread only while messages are pumped, which a modal box
        ' does while accion is blocked inside it; each tick closes every open form whose type name
        ' is MessageBoxForm and adds one per form to n.
        Dim n As Integer = 0
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   ' ToArray takes a snapshot first, because closing a form
                                   ' removes it from Application.OpenForms while the loop would
                                   ' still be walking it.
                                   For Each aviso As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
                                       aviso.Close()
                                       n += 1
                                   Next
                               End Sub
        reloj.Start()
        accion()
        ' Stopped once accion returns, so no later tick can close boxes that belong to the next
        ' test.
        reloj.Stop()
        Return n
    End Function

    Private Shared Function Filas(ByVal lista As FrmListado) As DataGridViewRow()
        ' Show loads the form and fills the grid; rows are read only after it.
        lista.Show()
        ' The placeholder row for user input is left out, so the length counts records only.
        Return lista.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(f) Not f.IsNewRow).ToArray()
    End Function

    <Fact>
    Public Sub CadaListaMuestraLasFilasDelCasoResuelto()
        AbrirRedResuelta()
        Dim nudos As DataGridViewRow() = Filas(New ListNudos)
        ' The solved case has 3 buses; N2 is expected at voltage 1.02 and generation 50, compared
        ' to 6 decimal places.
        Assert.Equal(3, nudos.Length)
        Dim n2 As DataGridViewRow = nudos.Single(Function(f) f.Cells("IDNUDO").Value = "N2")
        Assert.Equal(1.02, CDbl(n2.Cells("TENSION").Value), 6)
        Assert.Equal(50, CDbl(n2.Cells("PG").Value), 6)
        Assert.Equal(2, Filas(New ListGeneradores).Length)
        Assert.Equal(100, CDbl(Filas(New ListCargas).Single().Cells("Pd").Value), 6)
        Assert.Equal(1, Filas(New ListShunts).Length)
        Assert.Equal(3, Filas(New ListRamas).Length)
        Assert.Equal("T23", Filas(New ListTransformadores).Single().Cells("IDTRAFO").Value)
        Assert.Equal(2, Filas(New frmListadoDatosLineas).Length)
        ' A second query shows its own columns only.
        Dim shunts As New ListShunts
        shunts.Show()
        ' Reassigning DataSource with a one-column query must rebuild the grid, not append to the
        ' columns ShowShunts already made: 1 column, not the shunt columns plus one.
        shunts.DataSource = "SELECT IDNUDO FROM NUDOS"
        Assert.Equal(1, shunts.DataGridView1.ColumnCount)
    End Sub

    <Fact>
    Public Sub ElArchivoDeMainLlenaElArbol()
        RedElectricaTests.NuevaRed()
        Dim ventana As MAIN = Principal
        ' Shown before archivo is set, so the test expects the Equipos menu still disabled.
        ventana.Show()
        Assert.False(ventana.EquiposToolStripMenuItem.Enabled)
        ventana.archivo = miRed.Archivo
        ' The tree groups nodes under keys such as Nudos, Lineas and Cargas; a line is labelled
        ' id(bus1,bus2) and a load id(bus), e.g. L13(N1,N3) and C3(N3).
        Assert.Equal({"N1", "N2", "N3"}, ventana.RedTreeView1.Nodes("Nudos").Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
        Assert.Equal("L13(N1,N3)", ventana.RedTreeView1.Nodes("Lineas").Nodes("L13").Text)
        Assert.Equal("C3(N3)", ventana.RedTreeView1.Nodes("Cargas").Nodes("C3").Text)
        ' A load with no bus stops one rebuild, not the next.
        miRed.addcarga("C9", Nothing, 0, 0)
        ' With load C9 on no bus, the rebuild triggered by assigning Archivo throws.
        Assert.ThrowsAny(Of Exception)(Sub() ventana.RedTreeView1.Archivo = miRed.Archivo)
        miRed.deleteCarga("C9")
        ' Once C9 is deleted, the same assignment succeeds and shows 3 buses again, so an earlier
        ' failed rebuild leaves nothing behind.
        ventana.RedTreeView1.Archivo = miRed.Archivo
        Assert.Equal(3, ventana.RedTreeView1.Nodes("Nudos").Nodes.Count)
    End Sub

    ''' <summary>A record added as the navigator's add button and the user's typing do, then Aceptar.</summary>
    Private Shared Sub Anadir(ByVal dialogo As frmDatos, ByVal fuente As BindingSource, ByVal ParamArray cajas() As Object)
        ' cajas holds control and text in pairs, read with Step 2; an odd count would index past
        ' the end.
        dialogo.Show()
        ' AddNew comes before typing, so the bound boxes write into the new row; numbers use a
        ' comma decimal, e.g. "10,5" is read back below as Pg 10.5.
        fuente.AddNew()
        For i As Integer = 0 To cajas.Length - 1 Step 2
            CType(cajas(i), Control).Text = cajas(i + 1)
        Next
        dialogo.btnAceptar.PerformClick()
        dialogo.Close()
    End Sub

    Private Shared Sub Borrar(ByVal dialogo As frmDatos, ByVal fuente As BindingSource, ByVal campo As String, ByVal id As String)
        dialogo.Show()
        ' Find gives the row index of the record whose campo equals id, and Borrar then deletes
        ' the current row.
        fuente.Position = fuente.Find(campo, id)
        dialogo.btnBorrar.PerformClick()
        dialogo.Close()
    End Sub

    <Fact>
    Public Sub CadaEditorAnadeYBorraRegistrosEnElArchivo()
        AbrirRedResuelta()
        Dim g As New frmGENERADORES
        ' A new dialog is made for each delete, so it loads what the previous add saved to the
        ' file.
        Anadir(g, g.GENERADORESBindingSource, g.IDGENERADORTextBox, "G3", g.IDNUDOTextBox, "N3", g.PgTextBox, "10,5")
        g = New frmGENERADORES
        Borrar(g, g.GENERADORESBindingSource, "IDGENERADOR", "G2")
        Dim c As New FrmCargas
        Anadir(c, c.CARGASBindingSource, c.IDCARGATextBox, "C2", c.IDNUDOTextBox, "N2", c.PCARGATextBox1, "20", c.QCARGATextBox, "5")
        c = New FrmCargas
        Borrar(c, c.CARGASBindingSource, "IDCARGA", "C3")
        Dim s As New frmSHUNTS
        Anadir(s, s.SHUNTSBindingSource, s.IDSHUNTTextBox, "S2", s.IDNUDOTextBox, "N2", s.B, "0,1")
        s = New frmSHUNTS
        Borrar(s, s.SHUNTSBindingSource, "IDSHUNT", "S3")
        Dim l As New FrmLINEAS
        Anadir(l, l.LINEASBindingSource, l.IDLINEATextBox, "L23", l.IDNUDO1TextBox, "N2", l.IDNUDO2TextBox, "N3", l.XLINEATextBox, "0,2")
        l = New FrmLINEAS
        Borrar(l, l.LINEASBindingSource, "IDLINEA", "L12")
        Dim t As New FrmTRANSFORMADORES
        Anadir(t, t.TRANSFORMADORESBindingSource, t.IDTRAFOTextBox, "T13", t.IDNUDO1TextBox, "N1", t.IDNUDO2TextBox, "N3", t.XTRAFOTextBox, "0,1", t.TTRAFOTextBox, "1")
        t = New FrmTRANSFORMADORES
        Borrar(t, t.TRANSFORMADORESBindingSource, "IDTRAFO", "T23")
        Dim n As New frmNUDOS
        Anadir(n, n.NUDOSBindingSource, n.IDNUDOTextBox, "N4", n.TENSIONNOMINALTextBox, "132", n.TENSIONMODULOTextBox, "1,01")
        n = New frmNUDOS
        Borrar(n, n.NUDOSBindingSource, "IDNUDO", "N1")

        Dim ds As redelectricaDataSet = RedElectricaTests.Leer()
        Assert.Equal(10.5, ds.GENERADORES.FindByIDGENERADOR("G3").Pg)
        Assert.Null(ds.GENERADORES.FindByIDGENERADOR("G2"))
        ' C3 was deleted, so only the added C2 remains.
        Assert.Equal({"C2"}, ds.CARGAS.Select(Function(r) r.IDCARGA))
        Assert.Equal(20, ds.CARGAS(0).PCARGA)
        Assert.Equal({"S2"}, ds.SHUNTS.Select(Function(r) r.IDSHUNT))
        Assert.Equal(0.1, ds.SHUNTS(0).B)
        ' Lines start as L12 and L13; L23 is added and L12 deleted, and deleting N1 also removes
        ' L13, leaving only L23.
        Assert.Equal({"L23"}, ds.LINEAS.Select(Function(r) r.IDLINEA))
        Assert.Equal("N3", ds.LINEAS(0).IDNUDO2)
        ' N1 went last, and its transformer T13 with it.
        Assert.Equal(0, ds.TRANSFORMADORES.Count)
        ' Bus N1 is deleted and N4 is added; ordering makes the check independent of row order.
        Assert.Equal({"N2", "N3", "N4"}, ds.NUDOS.Select(Function(r) r.IDNUDO).OrderBy(Function(i) i))
        Assert.Equal(132, ds.NUDOS.FindByIDNUDO("N4").TENSIONNOMINAL)
        Assert.Equal(1.01, ds.NUDOS.FindByIDNUDO("N4").TENSIONMODULO)
    End Sub

    ''' <summary>
    ''' An empty reactance is refused with a message, and a deletion the study file cannot take
    ''' (the file gone) leaves the record in the file and in the dialog, and the bus in the tree.
    ''' </summary>
    <Fact>
    Public Sub ReactanciaVaciaYBorradoFallidoAvisanSinPerderNada()
        AbrirRedResuelta()
        ' Lists left open by other tests would read the file again behind each message.
        For Each lista As FrmListado In Application.OpenForms.OfType(Of FrmListado)().ToArray()
            lista.Close()
        Next
        Dim l As New FrmLINEAS
        Dim t As New FrmTRANSFORMADORES
        ' A line or transformer with an empty reactance box must raise exactly one message.
        Assert.Equal(1, Avisos(Sub() Anadir(l, l.LINEASBindingSource, l.IDLINEATextBox, "L23", l.IDNUDO1TextBox, "N2", l.IDNUDO2TextBox, "N3", l.XLINEATextBox, "")))
        Assert.Equal(1, Avisos(Sub() Anadir(t, t.TRANSFORMADORESBindingSource, t.IDTRAFOTextBox, "T13", t.IDNUDO1TextBox, "N1", t.IDNUDO2TextBox, "N3", t.XTRAFOTextBox, "")))
        Dim c As New FrmCargas
        Dim s As New frmSHUNTS
        Dim n As New frmNUDOS
        For Each dialogo As Form In New Form() {c, s, n}
            ' The three dialogs load their records now, while the study file is still in place.
            dialogo.Show()
        Next
        Dim archivo As String = miRed.Archivo
        ' With the file moved away, every save fails; the Finally block puts it back even when an
        ' assertion fails.
        IO.File.Move(archivo, archivo & ".fuera")
        Try
            ' Three failed deletions, three messages: c and s delete their current row, and n
            ' first moves to N3.
            Assert.Equal(3, Avisos(Sub()
                                       c.btnBorrar.PerformClick()
                                       s.btnBorrar.PerformClick()
                                       n.NUDOSBindingSource.Position = n.NUDOSBindingSource.Find("IDNUDO", "N3")
                                       n.btnBorrar.PerformClick()
                                   End Sub))
        Finally
            IO.File.Move(archivo & ".fuera", archivo)
        End Try
        ' Each dialog still shows the record it failed to delete.
        Assert.Equal({"C3", "S3", "N3"}, {c.RedelectricaDataSet.CARGAS(0).IDCARGA, s.RedelectricaDataSet.SHUNTS(0).IDSHUNT, n.IDNUDOTextBox.Text})
        Dim ds As redelectricaDataSet = RedElectricaTests.Leer()
        ' The file is unchanged: 1 load, 1 shunt, 3 buses, 2 lines and 1 transformer.
        Assert.Equal({1, 1, 3, 2, 1}, {ds.CARGAS.Count, ds.SHUNTS.Count, ds.NUDOS.Count, ds.LINEAS.Count, ds.TRANSFORMADORES.Count})
        Assert.Equal(3, Principal.RedTreeView1.Nodes("Nudos").Nodes.Count)
    End Sub

    <Fact>
    Public Sub RecorrerLosNudosNoCambiaSuTipoYMarcarMueveElSlack()
        AbrirRedResuelta()
        Dim n As New frmNUDOS
        n.Show()
        ' Type 3 marks the slack bus; the checkbox must follow it for each bus visited.
        Dim tipos As Integer() = RedElectricaTests.Leer().NUDOS.Select(Function(r) r.TIPONUDO).ToArray()
        ' Moving back and forth across rows, including revisits, must not write the checkbox back
        ' into TIPONUDO.
        For Each posicion As Integer In {1, 2, 1, 0, 1}
            n.NUDOSBindingSource.Position = posicion
            Assert.Equal(tipos(posicion) = 3, n.CheckBox1.Checked)
        Next
        n.btnAceptar.PerformClick()
        n.Close()
        ' Accepting after mere browsing leaves every bus type as it was in the file.
        Assert.Equal(tipos, RedElectricaTests.Leer().NUDOS.Select(Function(r) r.TIPONUDO))
        n = New frmNUDOS
        n.Show()
        n.NUDOSBindingSource.Position = 2
        n.CheckBox1.Checked = True
        n.btnAceptar.PerformClick()
        n.Close()
        ' Ticking slack on row 2 makes that row 3 and drops the old slack row to 0, while the row
        ' with type 2 keeps it.
        Assert.Equal({0, 2, 3}, RedElectricaTests.Leer().NUDOS.Select(Function(r) r.TIPONUDO))
    End Sub

    <Fact>
    Public Sub DosCargasNuevasEnUnaAperturaSeGuardanAmbas()
        AbrirRedResuelta()
        Dim c As New FrmCargas
        c.Show()
        For Each carga As String() In {New String() {"C4", "N2", "10", "2"}, New String() {"C5", "N1", "30", "4"}}
            c.CARGASBindingSource.AddNew()
            ' The second AddNew starts with a blank ID box, so the first new load was committed
            ' rather than overwritten.
            Assert.Equal("", c.IDCARGATextBox.Text)
            c.IDCARGATextBox.Text = carga(0)
            c.IDNUDOTextBox.Text = carga(1)
            c.PCARGATextBox1.Text = carga(2)
            c.QCARGATextBox.Text = carga(3)
        Next
        c.btnAceptar.PerformClick()
        c.Close()
        Dim cargas As redelectricaDataSet.CARGASDataTable = RedElectricaTests.Leer().CARGAS
        Assert.Equal({"C3", "C4", "C5"}, cargas.Select(Function(r) r.IDCARGA).OrderBy(Function(i) i))
        ' Each field is checked through one joined string: bus, active and reactive load.
        Assert.Equal("N2 10 2", cargas.FindByIDCARGA("C4").IDNUDO & " " & cargas.FindByIDCARGA("C4").PCARGA & " " & cargas.FindByIDCARGA("C4").QCARGA)
        Assert.Equal("N1 30 4", cargas.FindByIDCARGA("C5").IDNUDO & " " & cargas.FindByIDCARGA("C5").PCARGA & " " & cargas.FindByIDCARGA("C5").QCARGA)
        ' Conectada was left unticked: both are stored as not connected and the solve leaves them out.
        Assert.False(cargas.FindByIDCARGA("C4").CONEXION Or cargas.FindByIDCARGA("C5").CONEXION)
        Dim angulo As Double = RedElectricaTests.Leer().NUDOS.FindByIDNUDO("N3").TENSIONARGUMENTO
        RedElectricaTests.Resolver()
        ' N3's angle after a new solve matches to 9 decimals, which holds only if C4 and C5 are
        ' left out.
        Assert.Equal(angulo, RedElectricaTests.Leer().NUDOS.FindByIDNUDO("N3").TENSIONARGUMENTO, 9)
    End Sub

    <Fact>
    Public Sub BorrarUnNudoQuitaSuShuntDelArbol()
        AbrirRedResuelta()
        Dim n As New frmNUDOS
        Borrar(n, n.NUDOSBindingSource, "IDNUDO", "N3")
        ' N3 carried the only shunt and the only load (C3), so deleting it empties both branches
        ' of MAIN's tree.
        Assert.Equal(0, Principal.RedTreeView1.Nodes("Shunts").Nodes.Count)
        Assert.Equal(0, Principal.RedTreeView1.Nodes("Cargas").Nodes.Count)
    End Sub

    ''' <summary>Characters typed into a box as the window system hands them in (WM_CHAR).</summary>
    Private Shared Sub Teclear(ByVal caja As Control, ByVal texto As String)
        ' WndProc is protected, so it is reached through reflection; each character goes in as a
        ' message with its code in wParam, so KeyPress handlers filter it as they would for real
        ' typing, which setting Text would skip.
        Dim procesar As Reflection.MethodInfo = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For Each letra As Char In texto
            ' Reading Handle creates the window if it does not exist yet.
            procesar.Invoke(caja, {Message.Create(caja.Handle, &H102, New IntPtr(AscW(letra)), IntPtr.Zero)})
        Next
    End Sub

    <Fact>
    Public Sub ParametrosGuardaSusValores()
        AbrirRedResuelta()
        ' The shared default instance is used and later hidden rather than closed, so it is not
        ' disposed.
        Dim parametros As FrmParametros = Global.AnalisisFlujoCargas.My.MyProject.Forms.FrmParametros
        parametros.Show()
        Dim pulsaciones, validaciones As Integer
        AddHandler parametros.TOLERANCIATextBox.KeyPress, Sub() pulsaciones += 1
        AddHandler parametros.TOLERANCIATextBox.Validating, Sub() validaciones += 1
        ' Typed as a user does, with a period; the letter and the symbols are refused.
        parametros.TOLERANCIATextBox.SelectAll()
        Teclear(parametros.TOLERANCIATextBox, "0.0A/+01")
        ' Eight characters give eight KeyPress events; 0, ., 0, 0, 1 are kept with the period
        ' turned into a comma, and A, / and + are dropped, giving "0,001".
        Assert.Equal("0,001", parametros.TOLERANCIATextBox.Text)
        Assert.Equal(8, pulsaciones)
        ' No focus change happens in the test, so OnValidating is invoked directly and must raise
        ' Validating once.
        GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(parametros.TOLERANCIATextBox, {New System.ComponentModel.CancelEventArgs})
        Assert.Equal(1, validaciones)
        parametros.MAXITERACIONESTextBox.SelectAll()
        Teclear(parametros.MAXITERACIONESTextBox, "20")
        parametros.btnAceptar.PerformClick()
        parametros.Hide()
        Dim fila As redelectricaDataSet.PARAMETROSFCRow = RedElectricaTests.Leer().PARAMETROSFC(0)
        Assert.Equal(0.001, fila.TOLERANCIA)
        Assert.Equal(20, fila.MAXITERACIONES)
    End Sub

    ''' <summary>
    ''' A bus with two loads and two generators, two equal parallel lines, and more buses than the
    ''' report's first 40 rows hold.
    ''' </summary>
    <Fact>
    Public Sub ListaEInformeCuentanCadaElementoUnaVez()
        RedElectricaTests.NuevaRed()
        ' Adds the repeated elements described in the summary before solving, so the solved
        ' results include them.
        RedElectricaTests.AnadirElementosRepetidos()
        RedElectricaTests.Resolver()
        Principal.archivo = miRed.Archivo
        For i As Integer = 10 To 49
            ' Adds 40 buses, N10 to N49, pushing the buses past the report's first 40 rows.
            miRed.addNudo("N" & i, 0, 1, 0, 20)
        Next
        Dim n3 As DataGridViewRow = Filas(New ListNudos).Single(Function(f) f.Cells("IDNUDO").Value = "N3")
        ' N3's PD of 110 is the sum of its two loads, each counted once.
        Assert.Equal(110, CDbl(n3.Cells("PD").Value), 6)
        Dim informe As New listInforme
        ' The report must open without any message.
        Assert.Equal(0, Avisos(AddressOf informe.Show))
        Dim celdas As String() = informe.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(f) String.Join("|", f.Cells(0).Value, f.Cells(1).Value, f.Cells(7).Value)).ToArray()
        Assert.Contains("N3|PQ|110", celdas)
        ' The last bus, N49, still appears, typed PQ with an empty eighth column.
        Assert.Contains("N49|PQ|", celdas)
        ' The two equal parallel lines give exactly two rows, not one and not four.
        Assert.Equal(2, celdas.Count(Function(f) f.StartsWith("N1|N2|")))
    End Sub

    <Fact>
    Public Sub YbusJacobianaEInformeLlenanSusRejillas()
        AbrirRedResuelta()
        Dim ybus As New ListMatrizYbus
        ybus.Show()
        Assert.Equal("N1", ybus.DataGridView1.Rows(0).Cells(0).Value)
        ' Column 0 holds row labels, so the bus columns start at 1 and column 2 is N2.
        Assert.Equal("N2", ybus.DataGridView1.Columns(2).HeaderText)
        Assert.NotNull(ybus.DataGridView1.Rows(1).Cells(3).Value)
        Dim jacobiana As New ListJacobiana
        jacobiana.Show()
        Dim etiquetas As Object() = jacobiana.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(f) f.Cells(0).Value).ToArray()
        ' Rows are the P equations for N2 and N3, then the Q equations in the same order; the
        ' trailing Nothing is the grid's placeholder row.
        Assert.Equal({"N2 (P)", "N3 (P)", "N2 (Q)", "N3 (Q)", Nothing}, etiquetas)
        Assert.Equal("N3 (volt)", jacobiana.DataGridView1.Columns(4).HeaderText)
        Dim informe As New listInforme
        informe.Show()
        Dim filas As String() = informe.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(f) CStr(f.Cells(0).Value) & "|" & CStr(f.Cells(1).Value)).ToArray()
        ' The report opens with the parameters row; bus rows show the bus and its type (N2 PV, N1
        ' OSC), and branch rows show both ends (N2|N3).
        Assert.Equal("PARAMETROS|", filas(0))
        Assert.Contains("N2|PV", filas)
        Assert.Contains("N1|OSC", filas)
        Assert.Contains("N2|N3", filas)
    End Sub
End Class
