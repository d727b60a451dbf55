Partial Public Class NumericTextBox
    Inherits System.Windows.Forms.TextBox

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'NumericTextBox
        '
        Me.ResumeLayout(False)

    End Sub
End Class
