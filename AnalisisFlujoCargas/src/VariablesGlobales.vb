''' <summary>
''' Holds the state the whole program shares: the connection string, the single RedElectrica
''' instance miRed, fixed limits, and the node-type and equipment-type enums. It also gives a safe
''' number conversion and two families of form launchers. The abrir procedures open an edit form for
''' an existing id and refresh the diagram and main window only when the form returns OK. The altade
''' procedures first add an element with an empty id and its diagram coordinates to miRed, then open
''' the form with an empty id. On OK they refresh the diagram and add the element to the tree view;
''' otherwise they call miRed's delete method with the empty id.
''' </summary>
Module VariablesGlobales

    Public connectionString2 As String
    Public miRed As RedElectrica = New RedElectrica
    Public Const MAXITERACIONES As Integer = 50
    Public Const MAXNUDOSPERMITIDOS As Integer = 200

    Public Enum TIPONUDO As Integer
        PQREFERENCIA = -1
        PQ = 0
        PQCONVERSO = 1
        PV = 2
        OSCILANTE = 3
        DESCONECTADO = 4
    End Enum

    Enum tipoEquipo
        NADA = 0
        NUDO = 1
        GENERADOR = 2
        CARGA = 3
        SHUNT = 4
        LINEA = 5
        TRAFO = 6
        TRAFO3DEV = 7
    End Enum

    ''' <summary>
    ''' Returns def when o is Nothing or when CDbl throws, so it never raises an exception. For
    ''' example "3.5" gives 3.5, while Nothing, DBNull or "abc" give def, which is 0 unless another
    ''' default is passed.
    ''' </summary>
    Public Function Nz(ByVal o As Object, Optional ByVal def As Double = 0) As Double
        Try
            If IsNothing(o) Then
                Return def
            End If

            Return CDbl(o)
        Catch ex As Exception
            Return def
        End Try
    End Function

    ''' <summary>
    ''' Every abrir procedure follows this pattern: open the form for id, and only on OK run the
    ''' matching FormPanelUnifilar update and MAIN.Refresh. An empty id is the default.
    ''' </summary>
    Public Sub abrirNudo(Optional ByVal id As String = "")
        Dim form As frmNUDOS = New frmNUDOS
        form.open(id)
        If form.DialogResult = Windows.Forms.DialogResult.OK Then
            FormPanelUnifilar.updatenudos()
            MAIN.Refresh()
        End If
    End Sub
    Public Sub abrirGenerador(Optional ByVal id As String = "")
        Dim form As frmGENERADORES = New frmGENERADORES
        form.open(id)

        If form.DialogResult = Windows.Forms.DialogResult.OK Then
            FormPanelUnifilar.updateGeneradores()
            MAIN.Refresh()
        End If
    End Sub

    Public Sub abrirCarga(Optional ByVal id As String = "")
        Dim form As FrmCargas = New FrmCargas
        form.open(id)
        If form.DialogResult = Windows.Forms.DialogResult.OK Then
            FormPanelUnifilar.updateCargas()
            MAIN.Refresh()
        End If
    End Sub

    Public Sub abrirShunt(Optional ByVal id As String = "")
        Dim form As frmSHUNTS = New frmSHUNTS
        form.open(id)
        If form.DialogResult = Windows.Forms.DialogResult.OK Then
            FormPanelUnifilar.updateShunts()
            MAIN.Refresh()
        End If
    End Sub

    Public Sub abrirLinea(Optional ByVal id As String = "")
        Dim form As FrmLINEAS = New FrmLINEAS
        form.open(id)
        If form.DialogResult = Windows.Forms.DialogResult.OK Then
            FormPanelUnifilar.updateLineas()
            MAIN.Refresh()
        End If
    End Sub
    Public Sub abrirTrafo(Optional ByVal id As String = "")
        Dim form As FrmTRANSFORMADORES = New FrmTRANSFORMADORES
        form.open(id)
        If form.DialogResult = Windows.Forms.DialogResult.OK Then
            FormPanelUnifilar.updateTransformadores()
            MAIN.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' The node and its coordinate entry are added to miRed before the form opens. The tree view is
    ''' given the id typed into IDNUDOTextBox, not the empty id used for the new entry. Unlike the
    ''' abrir procedures, OK here redraws through updateDiagrama.
    ''' </summary>
    Public Sub altadenudo(ByVal punto As Point, ByVal orientacion As Short)
        miRed.addNudo("", 0, 1, 0, 1)
        miRed.addCoordenada("", punto.X, punto.Y, tipoEquipo.NUDO, orientacion)
        Dim form As frmNUDOS = New frmNUDOS
        form.open("")

        If form.DialogResult = Windows.Forms.DialogResult.OK Then
            FormPanelUnifilar.updateDiagrama()
            MAIN.RedTreeView1.addNudo(form.IDNUDOTextBox.Text)
            MAIN.Refresh()
        Else
            miRed.deleteNudo("")
        End If
    End Sub

    ''' <summary>
    ''' The same add, open, then keep-or-delete order as altadenudo, with the generator tied to
    ''' idnudo. The tree view receives both the generator id and the node id read from the form.
    ''' </summary>
    Public Sub altadeGenerador(ByVal punto As Point, ByVal idnudo As String, ByVal orientacion As Short)
        miRed.addGenerador("", idnudo, True, 1, 0, 0, 9999, -9999, 9999, -9999)
        miRed.addCoordenada("", punto.X, punto.Y, tipoEquipo.GENERADOR, orientacion)
        Dim form As frmGENERADORES = New frmGENERADORES
        form.open("")
        If form.DialogResult = Windows.Forms.DialogResult.OK Then
            FormPanelUnifilar.updateGeneradores()
            MAIN.RedTreeView1.addGenerador(form.IDGENERADORTextBox.Text, form.IDNUDOTextBox.Text)
            MAIN.Refresh()
        Else
            miRed.deleteGenerador("")
        End If
    End Sub

    ''' <summary>
    ''' The load is added with the given idnudo and its orientation before the form opens. On OK the
    ''' tree view gets the load and node ids from the form; otherwise deleteCarga runs with the
    ''' empty id.
    ''' </summary>
    Public Sub altadeCarga(ByVal punto As Point, ByVal idnudo As String, ByVal orientacion As Short)
        miRed.addcarga("", idnudo, 0, 0)
        miRed.addCoordenada("", punto.X, punto.Y, tipoEquipo.CARGA, orientacion)
        Dim form As FrmCargas = New FrmCargas
        form.open("")
        If form.DialogResult = Windows.Forms.DialogResult.OK Then
            FormPanelUnifilar.updateCargas()
            MAIN.RedTreeView1.addcarga(form.IDCARGATextBox.Text, form.IDNUDOTextBox.Text)
            MAIN.Refresh()
        Else
            miRed.deleteCarga("")
        End If
    End Sub

    ''' <summary>
    ''' The same sequence as altadeCarga, applied to a shunt and refreshed through updateShunts.
    ''' </summary>
    Public Sub altadeshunt(ByVal punto As Point, ByVal idnudo As String, ByVal orientacion As Short)
        miRed.addshunt("", idnudo, 0, 0)
        miRed.addCoordenada("", punto.X, punto.Y, tipoEquipo.SHUNT, orientacion)
        Dim form As frmSHUNTS = New frmSHUNTS
        form.open("")
        If form.DialogResult = Windows.Forms.DialogResult.OK Then
            FormPanelUnifilar.updateShunts()
            MAIN.RedTreeView1.addshunt(form.IDSHUNTTextBox.Text, form.IDNUDOTextBox.Text)
            MAIN.Refresh()
        Else
            miRed.deleteShunt("")
        End If
    End Sub

    ''' <summary>
    ''' Each point of the drawn path becomes its own LINEA coordinate entry with orientation 0. CInt
    ''' rounds to the nearest integer, with halves going to the even value: 2.5 becomes 2 and 3.5
    ''' becomes 4. The tree view then receives the line id and both node ids from the form.
    ''' </summary>
    Public Sub AltadeLinea(ByVal puntos() As PointF, ByVal idnudo1 As String, ByVal idnudo2 As String)
        miRed.addLinea("", idnudo1, idnudo2, 0, 0, 0, 0, 9999)
        For Each punto As PointF In puntos
            miRed.addCoordenada("", CInt(punto.X), CInt(punto.Y), tipoEquipo.LINEA, 0)
        Next
        Dim form As FrmLINEAS = New FrmLINEAS
        form.open("")

        If form.DialogResult = Windows.Forms.DialogResult.OK Then
            FormPanelUnifilar.updateLineas()
            MAIN.RedTreeView1.addlinea(form.IDLINEATextBox.Text, form.IDNUDO1TextBox.Text, form.IDNUDO2TextBox.Text)
            MAIN.Refresh()
        Else
            miRed.deleteLinea("")
        End If
    End Sub

    ''' <summary>
    ''' Unlike AltadeLinea, this takes integer Points, so the coordinates are stored without
    ''' rounding. Each point is stored as a TRAFO entry with orientation 0.
    ''' </summary>
    Public Sub altadeTransformador(ByVal puntos() As Point, ByVal idnudo1 As String, ByVal idnudo2 As String)
        miRed.addtrafo("", idnudo1, idnudo2, 0, 0, 1, 0, 9999)
        For Each punto As Point In puntos
            miRed.addCoordenada("", punto.X, punto.Y, tipoEquipo.TRAFO, 0)
        Next
        Dim form As FrmTRANSFORMADORES = New FrmTRANSFORMADORES

        form.open("")
        If form.DialogResult = Windows.Forms.DialogResult.OK Then
            FormPanelUnifilar.updateTransformadores()
            MAIN.RedTreeView1.addTrafo(form.IDTRAFOTextBox.Text, form.IDNUDO1TextBox.Text, form.IDNUDO2TextBox.Text)
            MAIN.Refresh()
        Else
            miRed.deleteTrafo("")
        End If
    End Sub

    Public Sub deleteNudo(ByVal id As String)
    End Sub
    Public Sub deleteGenerador(ByVal id As String)
    End Sub
    Public Sub deleteCarga(ByVal strCarga As String)
    End Sub
    Public Sub deleteShunt(ByVal strShunt As String)
    End Sub

    Public Sub deleteLinea(ByVal strLinea As String)
    End Sub

    Public Sub deleteTrafo(ByVal strTrafo As String)
    End Sub

End Module
