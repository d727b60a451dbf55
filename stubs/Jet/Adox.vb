' Stand-in for ADOX (see OleDb.vb): Catalog.Create makes the empty study file that the OleDb
' stand-in then opens.
Namespace Global.ADOX

    Public Class Catalog
        Public Property ActiveConnection As Object

        Public Sub Create(ByVal cadenaConexion As String)
            Mono.Data.Sqlite.SqliteConnection.CreateFile(Global.System.Data.OleDb.OleDbConnection.Archivo(cadenaConexion))
        End Sub
    End Class
End Namespace
