''' <summary>
''' The load-flow parameters of the study: the one PARAMETROSFC row, read each time the dialog
''' shows and written on Aceptar.
''' </summary>
Public Class FrmParametros

    Private Sub FrmParametros_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then Me.PARAMETROSFCTableAdapter.Fill(Me.RedelectricaDataSet.PARAMETROSFC)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            Me.PARAMETROSFCBindingSource.EndEdit()
            Me.PARAMETROSFCTableAdapter.Update(Me.RedelectricaDataSet.PARAMETROSFC)
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.PARAMETROSFCBindingSource.CancelEdit()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
