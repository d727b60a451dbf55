''' <summary>
''' Edits the buses of the NUDOS table in a dialog. The constructor points the table adapter at the
''' shared connection string; Load then fills the table and moves to the row whose IDNUDO matches
''' registroinicial. Edits to the voltage boxes recompute the kilovolt box, and each record change
''' syncs the slack check box and the type label. Accept validates, commits and writes back,
''' returning OK only when something was saved. Delete goes through borrarActual and also removes
''' the bus from the main tree view.
''' </summary>
Public Class frmNUDOS
    Inherits frmDatos


    Sub New()
        InitializeComponent()
        ' This runs before Load calls Fill, so the first query already uses the configured
        ' connection.
        Me.NUDOSTableAdapter.Connection.ConnectionString = cadenaDeConexion
    End Sub

    Private Sub frmNUDOS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.NUDOSTableAdapter.Fill(Me.RedelectricaDataSet.NUDOS)
        Me.ActiveControl = Me.IDNUDOTextBox
        ' Find returns -1 when no row's IDNUDO equals registroinicial.
        Me.NUDOSBindingSource.Position = NUDOSBindingSource.Find("IDNUDO", registroinicial)
        Me.TENSIONNOMINALTextBox.Focus()
    End Sub

    ''' <summary>
    ''' Validated fires only once focus leaves the box, while the magnitude box recomputes on every
    ''' keystroke.
    ''' </summary>
    Private Sub TENSIONNOMINALTextBox_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TENSIONNOMINALTextBox.Validated
        actualizarTension()
    End Sub

    Private Sub actualizarTension()
        ' Kilovolts are the per-unit magnitude times the nominal voltage; for example, 1.05 × 132
        ' gives 138.6. An empty box, as on a new bus, counts as 0.
        tensionKVTextBox1.Text = Nz(Me.TENSIONMODULOTextBox.Text) * Nz(Me.TENSIONNOMINALTextBox.Text)
    End Sub
    Private Sub TENSIONMODULOTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TENSIONMODULOTextBox.TextChanged
        actualizarTension()
    End Sub
    ''' <summary>
    ''' Returns False at the first empty required box and focuses it, so the click handler skips
    ''' saving.
    ''' </summary>
    Private Function validar() As Boolean
        If IDNUDOTextBox.Text = "" Then
            MsgBox("Tiene que nombrar el nodo")
            IDNUDOTextBox.Focus()
            Return False
        End If
        If Me.TENSIONNOMINALTextBox.Text = "" Then
            MsgBox("La tensión nominal no puede ser nula")
            TENSIONNOMINALTextBox.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If validar() Then
            Try
                ' EndEdit pushes values still held by the bindings into the DataRow; without it
                ' HasChanges could miss the current edit.
                Me.NUDOSBindingSource.EndEdit()

                If Me.RedelectricaDataSet.HasChanges Then

                    Me.NUDOSTableAdapter.Update(Me.RedelectricaDataSet.NUDOS)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    ' Nothing changed, so the caller is told nothing was saved.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If
            Catch ex As ConstraintException
                ' A constraint violation is reported as a duplicate name, and the typed name is
                ' rolled back.
                Me.IDNUDOTextBox.Undo()
                MsgBox("YA EXISTE NUDO CON ESE NOMBRE")
                Me.IDNUDOTextBox.Focus()
                Me.IDNUDOTextBox.SelectAll()
                ' None keeps the dialog open so the user can correct the entry.
                Me.DialogResult = Windows.Forms.DialogResult.None
            Catch ex As Exception
                MsgBox(ex.Message)
                Me.DialogResult = Windows.Forms.DialogResult.None
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Both checks run, so with both boxes empty two messages appear and focus ends on the nominal
    ''' voltage box.
    ''' </summary>
    Private Sub FrmNudos_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Validating
        If IDNUDOTextBox.Text = "" Then
            MsgBox("Tiene que nombrar el nodo")
            IDNUDOTextBox.Focus()
            e.Cancel = True
        End If
        If Me.TENSIONNOMINALTextBox.Text = "" Then
            MsgBox("La tensión nominal no puede ser nula")
            TENSIONNOMINALTextBox.Focus()
            e.Cancel = True
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Discards edits not yet committed to the current row.
        Me.NUDOSBindingSource.CancelEdit()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub btnBorrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBorrar.Click
        ' The name is read before the row goes; the tree entry goes once the database has
        ' dropped it too.
        Dim id As String = Me.IDNUDOTextBox.Text
        borrarActual(NUDOSBindingSource, Sub()
                                             If Me.RedelectricaDataSet.HasChanges Then
                                                 Me.NUDOSTableAdapter.Update(Me.RedelectricaDataSet.NUDOS)
                                                 MAIN.RedTreeView1.deleteNudo(id)
                                                 Me.DialogResult = Windows.Forms.DialogResult.OK
                                             End If
                                         End Sub)
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            Dim pos As Integer
            Dim pos1 As Integer

            'BUSCO SI HAY ALGUN NODO SLACK
            pos = NUDOSBindingSource.Position
            ' At most one slack bus is kept: the first row already of that type is found, set to
            ' PQ, and the original row is restored.
            pos1 = NUDOSBindingSource.Find("TIPONUDO", TIPONUDO.OSCILANTE)
            If pos1 <> -1 Then
                'SI LO HAY LO CONVIERTO EN NO SLACK
                NUDOSBindingSource.Position = pos1
                TIPONUDOTextBox.Text = TIPONUDO.PQ
                NUDOSBindingSource.Position = pos
            End If
            ' Moving Position raises CurrentChanged, which rewrites the check box, so it is set
            ' again here.
            CheckBox1.CheckState = CheckState.Checked
            TIPONUDOTextBox.Text = TIPONUDO.OSCILANTE

        End If
    End Sub

    Private Sub NUDOSBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NUDOSBindingSource.CurrentChanged
        ' Mono raises this before its bindings show the new record; .NET after.
        TIPONUDOTextBox.DataBindings("Text").ReadValue()

        ' The check box mirrors whether the type text is "3".
        If TIPONUDOTextBox.Text = "3" Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        ' An empty or non-numeric type, as on a new row, fails the conversion, and the empty Catch
        ' leaves the label as it was.
        Try
            actualizarTension()
            Dim tipo As TIPONUDO = TIPONUDOTextBox.Text
            txtTipo.Text = tipo.ToString
        Catch : End Try

    End Sub

End Class
