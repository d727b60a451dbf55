' Stand-in for Jet OLE DB 4.0 (Access .mdb), which Mono does not have: the System.Data.OleDb
' classes the program calls, compiled into the program, keeping each study in an SQLite file at
' the connection string's "Data Source=" path through Mono.Data.Sqlite. The Jet SQL the program
' writes is translated by TraduccionJet.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Date]
    End Enum

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OleDbParameter)

        Public Overloads Function Add(ByVal nombre As String, ByVal tipo As OleDbType) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = nombre, .OleDbType = tipo}
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Private conexion As SqliteConnection
        Public Property ConnectionString As String

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(Sqr))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal cadena As String)
            ConnectionString = cadena
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(conexion Is Nothing, ConnectionState.Closed, conexion.State)
            End Get
        End Property

        Friend ReadOnly Property Sqlite As SqliteConnection
            Get
                Return conexion
            End Get
        End Property

        ''' <summary>
        ''' Like Jet, a missing file is an error; foreign keys are enforced, so deletes and
        ''' renames cascade.
        ''' </summary>
        Public Sub Open()
            conexion = New SqliteConnection("Data Source=" & Archivo(ConnectionString) & ";FailIfMissing=True")
            conexion.Open()
            Using c As New SqliteCommand("PRAGMA foreign_keys = ON", conexion)
                c.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            If conexion IsNot Nothing Then conexion.Dispose()
            conexion = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        Friend Shared Function Archivo(ByVal cadena As String) As String
            For Each parte As String In cadena.Split(";"c)
                Dim par() As String = parte.Split(New Char() {"="c}, 2)
                If par.Length = 2 AndAlso par(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then Return par(1).Trim()
            Next
            Throw New ArgumentException("La cadena de conexión no indica Data Source: " & cadena)
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal sql As String, ByVal conexion As OleDbConnection)
            CommandText = sql
            Connection = conexion
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using c As SqliteCommand = Sqlite()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c As SqliteCommand = Sqlite()
                Return c.ExecuteScalar()
            End Using
        End Function

        ''' <summary>
        ''' The translated command; ? parameters bind by position, True as -1 as in Jet.
        ''' </summary>
        Friend Function Sqlite() As SqliteCommand
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("ExecuteNonQuery requiere una conexión abierta.")
            End If
            Dim c As New SqliteCommand(TraduccionJet.Traducir(CommandText), Connection.Sqlite)
            For Each p As OleDbParameter In Parameters
                Dim valor As Object = p.Value
                If TypeOf valor Is Boolean Then valor = If(CBool(valor), -1, 0)
                If TypeOf valor Is Decimal Then valor = CDbl(valor)
                c.Parameters.Add(New SqliteParameter With {.Value = If(valor, DBNull.Value)})
            Next
            Return c
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New(ByVal sql As String, ByVal conexion As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, conexion)
        End Sub

        Public Sub New(ByVal sql As String, ByVal cadenaConexion As String)
            Me.New(sql, New OleDbConnection(cadenaConexion))
        End Sub

        Public Function Fill(ByVal ds As DataSet) As Integer
            Return Fill(ds, "Table")
        End Function

        Public Function Fill(ByVal ds As DataSet, ByVal tabla As String) As Integer
            Return Llenar(If(ds.Tables(tabla), ds.Tables.Add(tabla)), Function(a) a.Fill(ds, tabla))
        End Function

        Public Function Fill(ByVal tabla As DataTable) As Integer
            Return Llenar(tabla, Function(a) a.Fill(tabla))
        End Function

        ''' <summary>
        ''' A closed connection is opened for the fill and closed again, as ADO.NET adapters do.
        ''' </summary>
        Private Function Llenar(ByVal tabla As DataTable, ByVal accion As Func(Of SqliteDataAdapter, Integer)) As Integer
            Dim conexion As OleDbConnection = SelectCommand.Connection
            Dim abierta As Boolean = conexion.State = ConnectionState.Open
            If Not abierta Then conexion.Open()
            Try
                Using c As SqliteCommand = SelectCommand.Sqlite(), a As New SqliteDataAdapter(c)
                    TiparColumnas(c, tabla)
                    Return accion(a)
                End Using
            Finally
                If Not abierta Then conexion.Close()
            End Try
        End Function

        ''' <summary>
        ''' Jet types a column by all its values (whole and fractional numbers make a Double, as in
        ''' a UNION of 1 AS T and a tap); SQLite's adapter types it by the first row and rounds the
        ''' rest. The columns the table lacks are added with Jet's type before the fill.
        ''' </summary>
        Private Shared Sub TiparColumnas(ByVal c As SqliteCommand, ByVal tabla As DataTable)
            Using r As SqliteDataReader = c.ExecuteReader()
                Dim tipos(r.FieldCount - 1) As Type
                While r.Read()
                    For i As Integer = 0 To r.FieldCount - 1
                        If r.IsDBNull(i) Then Continue For
                        Dim tipo As Type = r.GetValue(i).GetType()
                        If tipos(i) Is Nothing OrElse tipos(i) Is tipo Then
                            tipos(i) = tipo
                        ElseIf {tipos(i), tipo}.All(Function(t) t Is GetType(Long) OrElse t Is GetType(Double)) Then
                            tipos(i) = GetType(Double)
                        Else
                            tipos(i) = GetType(Object)
                        End If
                    Next
                End While
                For i As Integer = 0 To r.FieldCount - 1
                    If tipos(i) IsNot Nothing AndAlso Not tabla.Columns.Contains(r.GetName(i)) Then tabla.Columns.Add(r.GetName(i), tipos(i))
                Next
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' Jet's Sqr (square root), which the branch lists use.
    ''' </summary>
    <SqliteFunction(Name:="SQR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class Sqr
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return DBNull.Value
            Return Math.Sqrt(CDbl(args(0)))
        End Function
    End Class
End Namespace
