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
    ''' Removes the current record and writes the deletion through guardar. A deletion the
    ''' database refuses brings the record back and shows why; the answer tells whether it went.
    ''' </summary>
    Protected Function borrarActual(ByVal fuente As BindingSource, ByVal guardar As Action) As Boolean
        Dim fila As DataRow = CType(fuente.Current, DataRowView).Row
        fuente.RemoveCurrent()
        Try
            guardar()
            Return True
        Catch ex As Exception
            fila.RejectChanges()
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
End Class
