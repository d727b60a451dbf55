Public NotInheritable Class AboutBox1

    ''' <summary>
    ''' The designer texts for caption, product and version are overwritten here on every load, so
    ''' changes belong in the assembly information.
    ''' </summary>
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Configurar dinámicamente el texto del Cuadro de diálogo Acerca de en función de la información de la aplicación
        ' de ensamblado.

        '  Título del Cuadro de diálogo Acerca de
        Dim applicationTitle As String
        ' An empty assembly title falls back to the assembly name without its extension.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("Acerca de {0}", applicationTitle)

        '  Texto del producto
        Me.LabelProductName.Text = My.Application.Info.ProductName
        '  Versión
        Me.LabelVersion.Text = String.Format("Versión {0}", My.Application.Info.Version.ToString)
    End Sub

    ''' <summary>
    ''' Escape also closes the dialog, because this button is the form's CancelButton with
    ''' DialogResult Cancel.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub LabelCompanyName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelCompanyName.Click

    End Sub

    Private Sub LabelCopyright_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelCopyright.Click

    End Sub
End Class
