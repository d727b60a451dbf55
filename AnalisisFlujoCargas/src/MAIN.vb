' Serves as the MDI main window for electrical-network cases stored in .mdb database files. Every
' file-changing command goes through the write-only archivo property: new, open, import and
' save-as all use it. That property points the connection string, the tree view, the one-line
' panel, the listing form and miRed at one file, then repaints every open form. Solve and validate
' commands build a SistemaElectrico from miRed and work on it; solve writes its results back and
' then refreshes. Menus stay disabled from start-up until a case has been created, opened or
' imported.
Imports SistemasElectricos
Public Class MAIN
    ''' <summary>
    ''' Holds the Jet OLE DB connection string for the active case, rebuilt on each archivo
    ''' assignment.
    ''' </summary>
    Private connectionString As String
    Public WriteOnly Property archivo() As String
        Set(ByVal value As String)
            ' The path is appended as it stands, so "c:\x\caso.mdb" gives
            ' "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\x\caso.mdb". Everything below
            ' receives that same path, and the final actualizar repaints the views once all of
            ' them point at it.
            connectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + value
            frmDatos.Archivo = value
            FrmParametros.PARAMETROSFCTableAdapter.Connection.ConnectionString = connectionString
            RedTreeView1.Archivo = value
            FormPanelUnifilar.Archivo = value
            FrmListado.archivo = value
            miRed.Archivo = value
            actualizar()
        End Set
    End Property
    Private Sub MAIN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Menus start disabled so that no solve, equipment or save command can run before a case
        ' file is set.
        disableMenus()
        SaveFileDialog1.InitialDirectory = "c:\FLUJOCARGAS\"
        OpenFileDialog1.InitialDirectory = "c:\FLUJOCARGAS\"
        ' If the working folder cannot be created, both dialogs fall back to the drive root, and
        ' start-up continues without any error.
        If Not System.IO.Directory.Exists("c:\FLUJOCARGAS\") Then
            Try
                System.IO.Directory.CreateDirectory("c:\FLUJOCARGAS\")
            Catch
                SaveFileDialog1.InitialDirectory = "C:\"
                OpenFileDialog1.InitialDirectory = "C:\"
            End Try
        End If
        ' These lines set MdiParent on the default form instances, so that later Show calls on
        ' them open inside this window. The list menus further down create fresh instances
        ' instead.
        FormPanelUnifilar.MdiParent = Me
        FrmListado.MdiParent = Me
        ListNudos.MdiParent = Me
        ListGeneradores.MdiParent = Me
        ListCargas.MdiParent = Me
        ListShunts.MdiParent = Me
        ListRamas.MdiParent = Me
        ListTransformadores.MdiParent = Me
        ListMatrizYbus.MdiParent = Me
        ListJacobiana.MdiParent = Me
        listInforme.MdiParent = Me
    End Sub
    ''' <summary>
    ''' EnableMenus and disableMenus switch the same six items and must be kept in step when items
    ''' are added.
    ''' </summary>
    Private Sub EnableMenus()
        FlujoDeCargasToolStripMenuItem.Enabled = True
        EquiposToolStripMenuItem.Enabled = True
        ResultadosToolStripMenuItem1.Enabled = True
        SaveToolStripButton.Enabled = True
        GuardarComoToolStripMenuItem.Enabled = True
        ExportarToolStripMenuItem.Enabled = True
    End Sub
    Private Sub disableMenus()
        FlujoDeCargasToolStripMenuItem.Enabled = False
        EquiposToolStripMenuItem.Enabled = False
        ResultadosToolStripMenuItem1.Enabled = False
        SaveToolStripButton.Enabled = False
        GuardarComoToolStripMenuItem.Enabled = False
        ExportarToolStripMenuItem.Enabled = False
    End Sub
    Private Sub RedTreeView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RedTreeView1.DoubleClick
        Try
            ' A root node has no Parent, so this line throws. The empty Catch then makes the
            ' double-click do nothing, and the same happens when a text without "(" reaches
            ' Substring.
            Dim origen As String = RedTreeView1.SelectedNode.Parent.Name
            Dim codigo As String = RedTreeView1.SelectedNode.Text
            If Not IsNothing(codigo) Then
                Select Case origen
                    'Editar nudo
                    Case Is = "Nudos"
                        abrirNudo(codigo)
                        'Editar Generador
                    Case Is = "Generadores"
                        ' Only the text before the first "(" is passed as the code, so a node text
                        ' of "G1(N3)" opens generator "G1".
                        abrirGenerador(codigo.Substring(0, codigo.IndexOf("(")))
                        'Editar Carga
                    Case Is = "Cargas"
                        abrirCarga(codigo.Substring(0, codigo.IndexOf("(")))

                        'Editar Shunt
                    Case Is = "Shunts"
                        abrirShunt(codigo.Substring(0, codigo.IndexOf("(")))

                        'Editar Rama
                    Case Is = "Lineas"
                        abrirLinea(codigo.Substring(0, codigo.IndexOf("(")))

                    Case Is = "Transformadores"
                        abrirTrafo(codigo.Substring(0, codigo.IndexOf("(")))
                End Select

            End If
        Catch
        End Try
    End Sub

    Private Sub NuevoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripMenuItem.Click, NewToolStripButton.Click
        SaveFileDialog1.DefaultExt = ".mdb"
        SaveFileDialog1.Filter = "Archivos Access *.mdb | *.mdb"
        SaveFileDialog1.Title = "Nuevo Caso de estudio"
        SaveFileDialog1.CheckPathExists = True
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' Dir returns an empty string when the file does not exist. If it does exist, the
                ' file is deleted so that CrearArchivo starts from a fresh database.
                If Dir(SaveFileDialog1.FileName) <> "" Then
                    Kill(SaveFileDialog1.FileName)
                End If

                miRed.CrearArchivo(SaveFileDialog1.FileName)
                ' Assigning archivo already calls actualizar. The second call further down comes
                ' after the one-line panel is shown.
                archivo = SaveFileDialog1.FileName
                FormPanelUnifilar.Show()
                actualizar()
                EnableMenus()
                ' Parameters are requested modally right after creation, so a new case gets its
                ' settings before any other work.
                FrmParametros.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message, , "FALLO AL CREAR ARCHIVO")
            End Try
        End If
    End Sub

    Private Sub AbrirArchivoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbrirToolStripMenuItem.Click, OpenToolStripButton.Click
        OpenFileDialog1.DefaultExt = ".mdb"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Archivos Access *.mdb | *.mdb"
        OpenFileDialog1.Title = "Abrir caso de estudio"
        Try
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Menus are enabled only after the assignment and Show succeed. A failure jumps to
                ' the message, and the menus keep their previous state.
                archivo = OpenFileDialog1.FileName
                FormPanelUnifilar.Show()
                EnableMenus()
                actualizar()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "FALLO AL ABRIR ARCHIVO")
        End Try
    End Sub

    Private Sub ImportarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportarToolStripMenuItem.Click
        OpenFileDialog1.DefaultExt = ".xls"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Archivos Excel SELLATIA *.xls | *.xls|IEEE Common Format (*.cf) |*.cf"
        OpenFileDialog1.Title = "Importar caso de estudio"
        Try

            '' Si  no se selecciona archivo, se sale 
            If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Else
                ' FilterIndex is 1-based and follows the order of the filter string: 1 is the .xls
                ' entry and 2 is the .cf text entry.
                Select Case OpenFileDialog1.FilterIndex
                    'Importar con archivo Excel de la sellatia
                    Case 1
                        miRed.importarDeExcelSellatia(OpenFileDialog1.FileName)
                    Case 2
                        miRed.importarDeText(OpenFileDialog1.FileName)
                End Select
                ' After an import, the active case becomes the fixed temp.mdb in the working
                ' folder. Later edits go there until the user saves it elsewhere.
                archivo = "c:\flujocargas\temp.mdb"
                EnableMenus()
                ' The one-line panel is hidden here, whereas new and open show it. It can be shown
                ' again from VerPanelUnifilar.
                FormPanelUnifilar.Hide()
                actualizar()
            End If
        Catch ex As Exception
            ' Any import failure disables the menus again, even if a case was open before.
            disableMenus()
            MsgBox(ex.Message, , "FALLO AL IMPORTAR ARCHIVO")
        End Try
    End Sub

    Private Sub ExportarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarToolStripMenuItem.Click
        Try
            With SaveFileDialog1
                SaveFileDialog1.FileName = ""
                .Filter = "Archivos Excel SELLATIA *.xls | *.xls|IEEE Common Format (*.cf) |*.cf"
                .DefaultExt = "*.xls"
                .Title = "Exportar caso de estudio"
                ' The path is not checked here, unlike the save and new dialogs, which set
                ' CheckPathExists to True.
                .CheckPathExists = False
            End With
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The same index-to-format mapping as the import is used: 1 writes the .xls format
                ' and 2 writes the .cf text format.
                Select Case SaveFileDialog1.FilterIndex
                    Case Is = 1
                        miRed.exportarAExcelSellatia(SaveFileDialog1.FileName)
                    Case Is = 2
                        miRed.ExportToText(SaveFileDialog1.FileName)
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "FALLO AL EXPORTAR ARCHIVO")
        End Try
    End Sub

    Private Sub GuardarComoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarComoToolStripMenuItem.Click, SaveToolStripButton.Click
        Try
            With SaveFileDialog1
                .CheckPathExists = True
                SaveFileDialog1.FileName = ""
                .Filter = "Archivos Access *.mdb | *.mdb"
                .DefaultExt = "*.mdb"
                .Title = "Guardar Caso de estudio"
            End With
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Saving copies the current database file, replacing the target that the dialog
                ' has asked to overwrite; the open file itself already holds the case and is left
                ' as it is. Afterwards the copy becomes the active case, so later edits go to it.
                If IO.Path.GetFullPath(SaveFileDialog1.FileName) <> IO.Path.GetFullPath(miRed.Archivo) Then
                    My.Computer.FileSystem.CopyFile(miRed.Archivo, SaveFileDialog1.FileName, True)
                End If
                archivo = SaveFileDialog1.FileName
                actualizar()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "FALLO AL GUARDAR ARCHIVO")
        End Try
    End Sub
    Private Sub NUDOSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NudosToolStripMenuItem.Click
        frmNUDOS.ShowDialog()
    End Sub


    Private Sub GENERADORESToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeneradoresToolStripMenuItem.Click
        ' Passing an empty code opens the editor without a preselected element. The same applies
        ' to the other equipment menu handlers below.
        abrirGenerador("")
    End Sub

    Private Sub CARGASToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CargasToolStripMenuItem.Click
        abrirCarga("")
    End Sub

    Private Sub LINEASToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineasToolStripMenuItem.Click
        abrirLinea("")
    End Sub

    Private Sub ShuntsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShuntsToolStripMenuItem.Click
        abrirShunt("")
    End Sub

    Private Sub TransformadoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransformadoresToolStripMenuItem.Click
        abrirTrafo("")
    End Sub

    Private Sub ParametrosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParametrosToolStripMenuItem.Click
        FrmParametros.ShowDialog()
    End Sub

    Private Sub ResolverNewtonRaphsonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResolverNewtonRaphsonToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Dim miSis As SistemaElectrico
        Try
            ' miSis is declared without a value and handed to CargarSistema, which builds it from
            ' the data held in miRed.
            miRed.CargarSistema(miSis)

            ' On success, the iteration count is shown and the solved values are written back
            ' through actualizaSistema. If the solver returns False, nothing is written and no
            ' message appears.
            If miSis.ResolverFlujoCargarNR() = True Then
                MsgBox("Iteraciones empleadas : " & miSis.numeroIteraciones())
                miRed.actualizaSistema(miSis)
                actualizar()
                ' The refresh and label update come after actualizaSistema, so that the panel
                ' shows the new results rather than the old ones.
                FormPanelUnifilar.updateRotulos()
                Me.Cursor = Cursors.Arrow
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The cursor is restored here on every path, including a failed solve and an exception.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ResolverNRDesacopladoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResolverNRDesacopladoToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Dim miSis As SistemaElectrico
        Try
            miRed.CargarSistema(miSis)

            ' This follows the same load, solve and write-back sequence as the Newton-Raphson
            ' handler, but without the iteration message.
            If miSis.ResolverFlujoCargarNRD() = True Then
                miRed.actualizaSistema(miSis)
                actualizar()
                FormPanelUnifilar.updateRotulos()
                Me.Cursor = Cursors.Arrow
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ResetearSistemaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetearSistemaToolStripMenuItem.Click
        ' The labels on the one-line panel are updated after reset as well, so that it stops
        ' showing previous results.
        miRed.reset()
        actualizar()
        FormPanelUnifilar.updateRotulos()
    End Sub

    Private Sub VerPanelUnifilarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerPanelUnifilarToolStripMenuItem.Click
        FormPanelUnifilar.Visible = True
    End Sub

    Private Sub NudosToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NudosToolStripMenuItem1.Click
        ' A new list window is created on each click, so several copies can be open at once. Each
        ' is parented to this window before Show.
        Dim mivent As New ListNudos
        mivent.MdiParent = Me
        mivent.Show()
    End Sub

    Private Sub GeneradoresToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GeneradoresToolStripMenuItem1.Click
        Dim mivent As New ListGeneradores
        mivent.MdiParent = Me
        mivent.Show()
    End Sub

    Private Sub LineasToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LineasToolStripMenuItem1.Click
        Dim mivent As New ListRamas
        mivent.MdiParent = Me
        mivent.Show()
    End Sub

    Private Sub CargasToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CargasToolStripMenuItem1.Click
        Dim mivent As New ListCargas
        mivent.MdiParent = Me
        mivent.Show()
    End Sub

    Private Sub ShuntsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShuntsToolStripMenuItem1.Click
        Dim mivent As New ListShunts
        mivent.MdiParent = Me
        mivent.Show()
    End Sub

    Private Sub MatrizDeAdmitanciasYbusToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MatrizDeAdmitanciasYbusToolStripMenuItem.Click
        Dim mivent As New ListMatrizYbus
        mivent.MdiParent = Me
        mivent.Show()
    End Sub

    Private Sub MatrizJacobianaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MatrizJacobianaToolStripMenuItem.Click
        Dim mivent As New ListJacobiana
        mivent.MdiParent = Me
        mivent.Show()
    End Sub
    Private Sub actualizar()
        ' Every open form is refreshed, not only the child windows, so that any view bound to the
        ' case file repaints after a change.
        RedTreeView1.Update()
        Dim forma As Form
        For Each forma In My.Application.OpenForms
            forma.Refresh()
        Next
    End Sub

    Private Sub ACercaDeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click, ACercaDeToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub InformeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformeToolStripMenuItem.Click
        ' Uses the default instance parented in MAIN_Load, so repeated clicks show the same report
        ' window.
        listInforme.Show()
    End Sub

    Private Sub ValidarRedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValidarRedToolStripMenuItem.Click
        Dim sis As SistemaElectrico
        ' Unlike the solver handlers, this handler loads the system outside any Try block.
        miRed.CargarSistema(sis)
        ' Islands are checked first. validar runs only on a connected network, and the success
        ' message follows only when it finds no line between different voltages.
        If sis.tieneIslas Then
            MsgBox("El sistema está dividido en varias islas o hay nudos aislados")
        ElseIf sis.validar() Then
            MsgBox("La topología de la red es correcta")
        End If


    End Sub

    Private Sub DatosLineasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatosLineasToolStripMenuItem.Click
        Dim mivent As New frmListadoDatosLineas
        mivent.MdiParent = Me
        mivent.Show()
    End Sub

    ''' <summary>
    ''' The handler is empty. The item's Enabled flag is what EnableMenus and disableMenus switch.
    ''' </summary>
    Private Sub FlujoDeCargasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlujoDeCargasToolStripMenuItem.Click

    End Sub
End Class
