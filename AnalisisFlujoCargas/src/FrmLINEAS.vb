''' <summary>
''' Edits one record of the line table and reports the outcome through DialogResult: OK after a save
''' or delete, No when Accept finds nothing changed, Cancel when the edit is discarded. The
''' constructor points both table adapters at cadenaDeConexion before Load fills the line and node
''' tables from it. Load then moves the binding source to the row whose IDLINEA equals
''' registroinicial. Accept validates, commits the edit and writes the line table, while Delete
''' hands the current row and that same write to borrarActual.
''' </summary>
Public Class FrmLINEAS

    Public Sub New()

        ' Esta llamada es exigida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me.LINEASTableAdapter.Connection.ConnectionString = cadenaDeConexion
        Me.NUDOSTableAdapter.Connection.ConnectionString = cadenaDeConexion

    End Sub

    Private Sub LINEAS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LINEASTableAdapter.Fill(Me.RedelectricaDataSet.LINEAS)
        Me.NUDOSTableAdapter.Fill(Me.RedelectricaDataSet.NUDOS)

        ' The two node ID boxes are disabled, so a line's endpoints can't be typed in this form.
        Me.IDNUDO1TextBox.Enabled = False
        Me.IDNUDO2TextBox.Enabled = False

        Me.ActiveControl = IDLINEATextBox
        Me.LINEASBindingSource.Position = Me.LINEASBindingSource.Find("IDLINEA", Me.registroinicial)

        Me.Focus()
        Me.IDLINEATextBox.Focus()
    End Sub

    Private Sub CONEXIONCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CONEXIONCheckBox.CheckedChanged
        ' Unchecking the connection zeroes P and Q at both ends, so a disconnected line keeps no
        ' power values in its record.
        If Not CONEXIONCheckBox.Checked Then
            Me.PNUDO1TextBox.Text = 0
            Me.PNUDO2TextBox.Text = 0
            Me.QNUDO1TextBox.Text = 0
            Me.QNUDO2TextBox.Text = 0
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        LINEASBindingSource.CancelEdit()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Function validar() As Boolean
        If Me.IDLINEATextBox.Text = "" Then
            MsgBox("La línea debe tener un nombre y ha de ser único")
            Me.IDLINEATextBox.Focus()
            Me.IDLINEATextBox.SelectAll()
            Return False
        End If
        ' An empty or unreadable box counts as 0.
        If Nz(Me.XLINEATextBox.Text) = 0 Then
            MsgBox("La inductancia de linea no puede ser 0")
            Me.XLINEATextBox.Focus()
            Me.XLINEATextBox.SelectAll()
            Return False
        End If
        Return True
    End Function

    Private Sub frmLINEAS_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.IDLINEATextBox.Focus()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If validar() Then
            Try
                LINEASBindingSource.EndEdit()
                ' EndEdit has to run first: it moves the box values into the row, and until then
                ' HasChanges would be False and the dialog would close with No.
                If RedelectricaDataSet.HasChanges Then
                    LINEASTableAdapter.Update(RedelectricaDataSet.LINEAS)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    Me.DialogResult = Windows.Forms.DialogResult.No
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
                Me.IDLINEATextBox.Focus()
                Me.IDLINEATextBox.SelectAll()
                ' None keeps the dialog open after a failed write, with the edit still in place,
                ' so the user can correct the line's name and retry.
                Me.DialogResult = Windows.Forms.DialogResult.None
            End Try
        End If
    End Sub

    Private Sub btnBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrar.Click
        ' The write is passed as a lambda, so it runs only if borrarActual calls it; the dialog
        ' closes with OK only when borrarActual returns True.
        If borrarActual(LINEASBindingSource, Sub() LINEASTableAdapter.Update(RedelectricaDataSet.LINEAS)) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub IDNUDO1ComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
