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

    ''' <summary>
    ''' The dialogs rely on two things .NET's binding does and Mono's does not: EndEdit takes the
    ''' value of every box, also of those set from code, and a record added through the navigator
    ''' becomes the current one. Each bound box therefore writes its text on every change, and each
    ''' binding source moves to the record added to it.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        enlazar(Me, New List(Of BindingSource))
        MyBase.OnLoad(e)
    End Sub

    Private Sub enlazar(ByVal padre As Control, ByVal fuentes As List(Of BindingSource))
        For Each control As Control In padre.Controls
            Dim enlace As Binding = control.DataBindings("Text")
            If enlace IsNot Nothing Then
                AddHandler control.TextChanged, AddressOf escribirTexto
                AddHandler enlace.Parse, AddressOf vacioComoNulo
                Dim fuente As BindingSource = TryCast(enlace.DataSource, BindingSource)
                If fuente IsNot Nothing AndAlso Not fuentes.Contains(fuente) Then
                    fuentes.Add(fuente)
                    AddHandler fuente.ListChanged, AddressOf irAlAnadido
                End If
            End If
            Dim marca As Binding = control.DataBindings("Checked")
            If marca IsNot Nothing Then AddHandler marca.Format, AddressOf nuloSinMarcar
            enlazar(control, fuentes)
        Next
    End Sub

    ''' <summary>
    ''' An empty check (a new load has no CONEXION) shows unticked, as .NET shows it blank; Mono
    ''' cannot put DBNull into Checked and leaves the other boxes on the previous record.
    ''' </summary>
    Private Sub nuloSinMarcar(ByVal sender As Object, ByVal e As ConvertEventArgs)
        If IsDBNull(e.Value) Then e.Value = False
    End Sub

    ''' <summary>
    ''' An emptied number box writes Null, as .NET's formatted binding does; Mono cannot read ""
    ''' as a number and would keep the focus in the box when it is left.
    ''' </summary>
    Private Sub vacioComoNulo(ByVal sender As Object, ByVal e As ConvertEventArgs)
        If "".Equals(e.Value) AndAlso e.DesiredType IsNot GetType(String) Then e.Value = DBNull.Value
    End Sub

    Private Sub escribirTexto(ByVal sender As Object, ByVal e As EventArgs)
        Try
            CType(sender, Control).DataBindings("Text").WriteValue()
        Catch
            ' A box half typed keeps the last value it could write.
        End Try
    End Sub

    Private Sub irAlAnadido(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded Then
            CType(sender, BindingSource).Position = e.NewIndex
        End If
    End Sub
End Class
