Imports SistemasElectricos
Imports Matrices.Matrices
Public Class FormPlus : Inherits Form
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Modified keys like Shift+Enter don't match Keys.Enter.
        Select Case keyData
            Case Keys.Enter
                If TypeOf Me.ActiveControl Is Button Then
                    Return MyBase.ProcessDialogKey(keyData)
                Else
                    ' Queue a Tab to move focus; returning True consumes Enter so the AcceptButton
                    ' never fires.
                    SendKeys.Send(vbTab)
                    Return True
                End If
            Case Else
                Return MyBase.ProcessDialogKey(keyData)
        End Select
    End Function
End Class
