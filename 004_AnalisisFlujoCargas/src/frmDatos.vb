''' <summary>
''' Base of the element dialogs: every one edits a table of the study file that MAIN names, opens
''' on one record and is answered through btnAceptar, btnBorrar and btnCancelar, which each dialog
''' places and handles.
''' </summary>
Public Class frmDatos

    Protected Shared cadenaDeConexion As String
    Protected registroinicial As String

    Public Shared WriteOnly Property Archivo() As String
        Set(ByVal value As String)
            cadenaDeConexion = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & value
        End Set
    End Property

    ''' <summary>
    ''' Shows the dialog modally on the record with this id.
    ''' </summary>
    Public Sub open(ByVal id As String)
        registroinicial = id
        Me.ShowDialog()
    End Sub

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

    Private Sub escribirTexto(ByVal sender As Object, ByVal e As EventArgs)
        Try
            CType(sender, Control).DataBindings("Text").WriteValue()
        Catch
            ' A box emptied or half typed keeps the last value it could write.
        End Try
    End Sub

    Private Sub irAlAnadido(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded Then
            CType(sender, BindingSource).Position = e.NewIndex
        End If
    End Sub
End Class
