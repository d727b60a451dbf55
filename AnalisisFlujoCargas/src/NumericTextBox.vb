' A text box for numbers that filters keystrokes, rounds its text on every paint and adds a
' missing zero after a leading minus on validation. Typed dots become commas, giving the text one
' comma separator.
Imports System.ComponentModel

Partial Public Class NumericTextBox
    Private formato As String = "0.0000"
    Private misdecimales As Integer = 6

    Public Property Decimales() As Integer
        Get
            Return misdecimales
        End Get
        Set(ByVal value As Integer)
            misdecimales = value
        End Set
    End Property
    Public Property formatoDecimal() As String
        Get
            Return formato
        End Get
        Set(ByVal value As String)
            formato = value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The text is parsed as a Double, rounded and written back, so with Decimales = 2 a value
        ' of 3.14159 is redrawn as 3.14.
        Text = Math.Round(CDbl(Text), misdecimales)
    End Sub
    Protected Overrides Sub OnKeyPress(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Only digits, the separators, the minus sign and control keys such as Backspace reach the
        ' box. Keys matched by no branch keep their default handling.
        If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or e.KeyChar = "-" Or e.KeyChar = "," Or e.KeyChar = ".") Then
            e.Handled = True
        ElseIf e.KeyChar > "0" And e.KeyChar < "9" Then
            e.Handled = False
        ElseIf e.KeyChar = "." Or e.KeyChar = "," Then
            ' Both separator keys become a comma, so checking for a comma alone blocks a second
            ' separator whichever key was pressed.
            If Text.IndexOf(",") = -1 Then
                e.KeyChar = ","
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
        MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        If Text.Length >= 2 Then
            If Text(0) = "-" And Text(1) = "," Then
                ' Turns "-,5" into "-0,5"; text shorter than two characters is left as typed.
                Text = Text.Insert(1, "0")
                Update()
            End If
        End If
        MyBase.OnValidating(e)
    End Sub
End Class
