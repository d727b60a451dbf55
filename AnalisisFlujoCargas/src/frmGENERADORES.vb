' Edits the generator records of the data set loaded by this form, with the node table loaded
' alongside it. The binding source tracks the current generator, and each button ends the dialog
' through DialogResult so the caller can tell a save, a cancel or no change apart. The node text
' box stays locked for existing rows and is unlocked only once a new row is being added.
Imports SistemasElectricos
Public Class frmGENERADORES

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.GENERADORESTableAdapter.Connection.ConnectionString = cadenaDeConexion
        ' Both adapters must target the same database before Load calls Fill.
        Me.NUDOSTableAdapter.Connection.ConnectionString = cadenaDeConexion
    End Sub

    Private Sub GENERADORES_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Nodes are filled before generators.
        Me.NUDOSTableAdapter.Fill(Me.RedelectricaDataSet.NUDOS)
        Me.GENERADORESTableAdapter.Fill(Me.RedelectricaDataSet.GENERADORES)
        Me.IDNUDOTextBox.Enabled = False
        Me.ActiveControl = Me.IDGENERADORTextBox
        ' Moves to the generator whose IDGENERADOR matches registroinicial.
        Me.GENERADORESBindingSource.Position = Me.GENERADORESBindingSource.Find("IDGENERADOR", registroinicial)
        Me.IDGENERADORTextBox.Focus()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        ' Discards uncommitted edits to the current row before the dialog closes.
        Me.GENERADORESBindingSource.CancelEdit()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    ''' <summary>
    ''' The VprogTextBox can be edited only while VregulCheckBox is checked.
    ''' </summary>
    Private Sub VregulCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VregulCheckBox.CheckedChanged
        If Me.VregulCheckBox.Checked = True Then
            Me.VprogTextBox.Enabled = True
        Else
            Me.VprogTextBox.Enabled = False
        End If


    End Sub
    ''' <summary>
    ''' Stops at the first empty required field, focuses it and returns False, so only one message
    ''' is shown.
    ''' </summary>
    Private Function validar() As Boolean
        If (Me.IDGENERADORTextBox.Text = "") Then
            MsgBox("Tiene que nombrar el generador")
            IDGENERADORTextBox.Focus()
            Return False
        End If
        If (IDNUDOTextBox.Text = "") Then
            MsgBox("Es imprescindible que se asigne el elemento a un nudo del sistema")
            IDNUDOTextBox.Focus()
            Return False
        End If
        Return True
    End Function
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If validar() Then
            Try
                ' EndEdit must run first so that pending edits are part of the data set before
                ' HasChanges checks it.
                Me.GENERADORESBindingSource.EndEdit()
                If Me.RedelectricaDataSet.HasChanges() = True Then
                    Me.GENERADORESTableAdapter.Update(Me.RedelectricaDataSet.GENERADORES)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else : Me.DialogResult = Windows.Forms.DialogResult.No
                End If

            Catch ex As Exception
                MsgBox(ex.Message)
                Me.IDGENERADORTextBox.Focus()
                Me.IDGENERADORTextBox.SelectAll()
                ' None keeps the form open so the user can correct the row.
                DialogResult = Windows.Forms.DialogResult.None
            End Try
        End If
    End Sub



    Private Sub btnBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrar.Click
        ' Only a True result from borrarActual closes the dialog with OK.
        If borrarActual(Me.GENERADORESBindingSource, Sub() Me.GENERADORESTableAdapter.Update(Me.RedelectricaDataSet.GENERADORES)) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub GENERADORESbindingsource_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles GENERADORESBindingSource.AddingNew
        IDNUDOTextBox.Enabled = True

    End Sub
End Class
