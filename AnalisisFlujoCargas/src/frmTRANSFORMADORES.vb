' Edits rows of the TRANSFORMADORES table in a dialog. The constructor points the table adapter at
' the shared connection string, and Load fills the dataset and moves to the row whose IDTRAFO
' matches registroinicial. Accept validates the form, commits the current edit and writes any
' changes, then reports OK if something was saved, No if nothing changed, or None on error. Cancel
' discards the pending edit, and delete passes an update callback to borrarActual.
Imports InterfaceGrafica
Public Class FrmTRANSFORMADORES

#Region "Declaraciones"
#End Region
#Region "Constructor"
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' This must run after InitializeComponent creates the adapter and before Load calls Fill.
        TRANSFORMADORESTableAdapter.Connection.ConnectionString = frmDatos.cadenaDeConexion
    End Sub
#End Region

#Region "Métodos Ayudantes"
#End Region

#Region "Métodos Generados por el programador"
    Private Sub TRANSFORMADORES_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TRANSFORMADORESTableAdapter.Fill(Me.RedelectricaDataSet.TRANSFORMADORES)
        ' Node IDs of an existing transformer are read-only; only the Add New button unlocks them.
        Me.IDNUDO1TextBox.Enabled = False
        Me.IDNUDO2TextBox.Enabled = False
        ActiveControl = IDTRAFOTextBox

        Me.TRANSFORMADORESBindingSource.Position = Me.TRANSFORMADORESBindingSource.Find("IDTRAFO", registroinicial)
        Me.IDTRAFOTextBox.Focus()

    End Sub
    Private Sub CONEXIONCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CONEXIONCheckBox.CheckedChanged
        If Me.CONEXIONCheckBox.Checked = False Then
            ' Unchecking the connection zeroes P and Q at both nodes, and the integer 0 becomes
            ' the text "0". Checking it again leaves the values as they are.
            Me.PNUDO1TextBox.Text = 0
            Me.PNUDO2TextBox.Text = 0
            Me.QNUDO1TextBox.Text = 0
            Me.QNUDO2TextBox.Text = 0

        End If

    End Sub
    ''' <summary>
    ''' Returns False and focuses the first offending box, so the accept handler saves nothing.
    ''' </summary>
    Private Function validar()
        If Me.IDTRAFOTextBox.Text = "" Then
            MsgBox("Tiene que nombrar el transformador")
            Me.IDTRAFOTextBox.Focus()
            Me.IDTRAFOTextBox.SelectAll()
            Return False
        End If

        ' X is compared numerically; zero reactance is rejected while zero resistance is allowed. An
        ' empty or unreadable box counts as 0.
        If Nz(Me.XTRAFOTextBox.Text) = 0 Then
            MsgBox("La inductancia de linea no puede ser 0")
            Me.XTRAFOTextBox.Focus()
            Me.XTRAFOTextBox.SelectAll()
            Return False
        End If

        Return True
    End Function
    Private Sub frmTRANSFORMADORES_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.IDTRAFOTextBox.Focus()
    End Sub
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        Me.IDNUDO1TextBox.Enabled = True
        Me.IDNUDO1TextBox.TabStop = True
        Me.IDNUDO2TextBox.Enabled = True
        Me.IDNUDO2TextBox.TabStop = True

    End Sub
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If validar() Then
            Try
                ' EndEdit pushes the bound boxes' values into the current row; without it,
                ' HasChanges would miss the pending edit.
                Me.TRANSFORMADORESBindingSource.EndEdit()

                If RedelectricaDataSet.HasChanges Then
                    Me.TRANSFORMADORESTableAdapter.Update(Me.RedelectricaDataSet.TRANSFORMADORES)

                    Me.DialogResult = System.Windows.Forms.DialogResult.OK

                Else
                    Me.DialogResult = System.Windows.Forms.DialogResult.No
                End If
            Catch ex As System.Exception
                MsgBox(ex.Message)
                Me.IDTRAFOTextBox.Focus()
                Me.IDTRAFOTextBox.SelectAll()

                ' None keeps the dialog open so the user can correct the data after the error
                ' message.
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            End Try
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Only the pending edit of the current row is discarded.
        Me.TRANSFORMADORESBindingSource.CancelEdit()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub btnBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrar.Click, BindingNavigatorDeleteItem.Click
        ' The lambda lets borrarActual write the deletion through the adapter; the dialog closes
        ' with OK only when the call returns True.
        If borrarActual(Me.TRANSFORMADORESBindingSource, Sub() Me.TRANSFORMADORESTableAdapter.Update(Me.RedelectricaDataSet.TRANSFORMADORES)) Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub
#End Region

End Class
