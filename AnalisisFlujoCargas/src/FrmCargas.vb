' Edits rows of the CARGAS table through CARGASBindingSource and reports the outcome as the dialog
' result. Loading fills the table and moves to the row whose IDCARGA equals registroinicial.
' Aceptar commits and saves the edit, Borrar deletes the current row, and Cancelar discards the
' edit. IDNUDO is editable only when a new row is being added.
Imports System.ComponentModel

Public Class FrmCargas
    Inherits frmDatos

    Public Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.CARGASTableAdapter.Connection.ConnectionString = cadenaDeConexion

    End Sub

    Private Sub FrmCargas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CARGASTableAdapter.Fill(Me.RedelectricaDataSet.CARGAS)
        Me.IDNUDOTextBox.Enabled = False
        Me.ActiveControl = Me.IDCARGATextBox
        Me.CARGASBindingSource.Position = Me.CARGASBindingSource.Find("IDCARGA", registroinicial)
        Me.IDCARGATextBox.Focus()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If validar() Then
            Try
                Me.CARGASBindingSource.EndEdit()
                ' With nothing changed the result is No rather than OK, so the caller can tell a
                ' save from an unchanged close.
                If RedelectricaDataSet.HasChanges() Then
                    CARGASTableAdapter.Update(RedelectricaDataSet.CARGAS)
                    DialogResult = DialogResult.OK
                Else
                    DialogResult = Windows.Forms.DialogResult.No
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
                Me.IDCARGATextBox.Focus()
                Me.IDCARGATextBox.SelectAll()
                ' None keeps the form open so the user can correct the data and retry.
                DialogResult = Windows.Forms.DialogResult.None
            End Try
        End If

    End Sub

    Private Function validar() As Boolean

        If Me.IDCARGATextBox.Text = "" Then
            MsgBox("Tiene que nombrar la carga")
            IDCARGATextBox.Focus()
            Return False
        End If

        Return True

    End Function

    Private Sub btnBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrar.Click
        If Me.CARGASBindingSource.Position <> -1 Then ' 'Sólo borrar, si hay algo para borrar
            ' borrarActual receives this form's adapter update as a lambda to save the deletion,
            ' and OK is set only when it returns True.
            If borrarActual(Me.CARGASBindingSource, Sub() Me.CARGASTableAdapter.Update(RedelectricaDataSet.CARGAS)) Then
                DialogResult = DialogResult.OK
            End If
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.CARGASBindingSource.CancelEdit()
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub cargasbindingsource_AddingNew(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles CARGASBindingSource.AddingNew
        ' The field is unlocked here, so its value can be set only on new rows.
        Me.IDNUDOTextBox.Enabled = True
        Me.IDNUDOTextBox.TabStop = True
    End Sub

End Class
