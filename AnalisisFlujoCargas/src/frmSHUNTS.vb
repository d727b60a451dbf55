''' <summary>
''' Edits rows of the SHUNTS table in a dialog bound through SHUNTSBindingSource, with the NUDOS
''' table loaded alongside. The constructor sets both table adapters to cadenaDeConexion before Load
''' fills the dataset and moves to the row whose IDSHUNT equals registroinicial. Accepting checks
''' the name, commits the pending edit and writes SHUNTS back. It returns OK when something was
''' saved and No when nothing changed, while cancelling discards the current edit.
''' </summary>
Public Class frmSHUNTS
    Inherits frmDatos

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        SHUNTSTableAdapter.Connection.ConnectionString = cadenaDeConexion
        NUDOSTableAdapter.Connection.ConnectionString = cadenaDeConexion
    End Sub

    Private Sub SHUNTS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.NUDOSTableAdapter.Fill(Me.RedelectricaDataSet.NUDOS)
        Me.SHUNTSTableAdapter.Fill(Me.RedelectricaDataSet.SHUNTS)
        ' IDNUDOTextBox stays locked while browsing existing rows; only the add-new button unlocks
        ' it.
        IDNUDOTextBox.Enabled = False
        Me.ActiveControl = Me.IDSHUNTTextBox
        SHUNTSBindingSource.Position = SHUNTSBindingSource.Find("IDSHUNT", registroinicial)
        IDSHUNTTextBox.Focus()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        SHUNTSBindingSource.CancelEdit()
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Public Function validar() As Boolean
        If IDSHUNTTextBox.Text = "" Then
            MsgBox("El elemento paralelo debe tener un nombre y ser único")
            IDSHUNTTextBox.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        IDNUDOTextBox.Enabled = True
        IDNUDOTextBox.TabStop = True
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If validar() Then
            Try
                SHUNTSBindingSource.EndEdit()
                ' HasChanges looks at the whole dataset, but only the SHUNTS table is written
                ' back.
                If Me.RedelectricaDataSet.HasChanges Then
                    SHUNTSTableAdapter.Update(RedelectricaDataSet.SHUNTS)
                    Me.DialogResult = DialogResult.OK
                Else 'no hubo cambios
                    ' No tells the caller the dialog closed without saving anything.
                    Me.DialogResult = DialogResult.No
                End If
            Catch ex As Exception
                ' The last edit in the name box is undone and the text selected, so the user can
                ' retype it.
                IDSHUNTTextBox.Undo()
                MsgBox(ex.Message)
                IDSHUNTTextBox.Focus()
                IDSHUNTTextBox.SelectAll()
                ' None keeps the form open after the error message.
                Me.DialogResult = DialogResult.None 'garantiza que no se sigan cerrando los dialogos y mensajes de esta ventana
            End Try
        End If

    End Sub

    Private Sub btnBorrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBorrar.Click
        ' The SHUNTS update is passed to borrarActual as a delegate, and OK is set only when it
        ' returns True.
        If borrarActual(SHUNTSBindingSource, Sub() SHUNTSTableAdapter.Update(Me.RedelectricaDataSet.SHUNTS)) Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub SHUNTSBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Validate()
        Me.SHUNTSBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(Me.RedelectricaDataSet)

    End Sub

    Private Sub BindingNavigatorAddNewItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CONEXIONCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CONEXIONCheckBox.CheckedChanged
        If Not CONEXIONCheckBox.Checked Then
            ' Unchecking the connection box sets the PS and Qs fields to 0.
            PSTextBox.Text = 0
            QsTextBox.Text = 0
        End If
    End Sub


End Class
