Imports System.Data.OleDb

Namespace redelectricaDataSetTableAdapters

    ''' <summary>
    ''' What every TableAdapter of the study file shares. Its columns are those of its typed table,
    ''' less the autonumber and the read-only ones: Insert takes them in that order, and Update
    ''' writes each added, changed or deleted row, a change keyed by the row's original id.
    ''' </summary>
    Public MustInherit Class TableAdapterBase(Of TTabla As {DataTable, New})
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' Name of the typed table, used both as the database table in every statement and as the
        ''' name Update(ds) looks up in the DataSet, so the two names must match.
        ''' </summary>
        Private ReadOnly nombreTabla As String
        ''' <summary>
        ''' The SELECT that Fill runs: by default every column of the table, while a subclass may
        ''' pass its own, as NUDOSTableAdapter does to add a computed column.
        ''' </summary>
        Private ReadOnly consulta As String
        ''' <summary>
        ''' When False, Fill keeps the rows already in the table instead of clearing them first.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True
        ''' <summary>
        ''' Starts with no connection string, so a caller must set ConnectionString before any Fill
        ''' or statement, as frmSHUNTS does in its constructor.
        ''' </summary>
        Public ReadOnly Property Connection As New OleDbConnection

        Protected Sub New(Optional ByVal consulta As String = Nothing)
            ' A fresh empty typed table is made only to read its TableName.
            nombreTabla = New TTabla().TableName
            Me.consulta = If(consulta, "SELECT * FROM " & nombreTabla)
        End Sub

        Private Function Columnas() As String()
            ' Column order follows the typed table's definition, and autonumber columns are left
            ' for the database to fill. A new table is built on each call, so this reads the
            ' schema only, never data.
            Return New TTabla().Columns.Cast(Of DataColumn)().Where(Function(c) Not c.AutoIncrement And Not c.ReadOnly).Select(Function(c) c.ColumnName).ToArray()
        End Function

        Private Function Clave(ByVal tabla As DataTable) As String
            ' Only the first primary-key column is used; a table with no key falls back to its
            ' first column.
            Return If(tabla.PrimaryKey.Length > 0, tabla.PrimaryKey(0), tabla.Columns(0)).ColumnName
        End Function

        Public Function Fill(ByVal tabla As TTabla) As Integer
            If ClearBeforeFill Then tabla.Clear()
            ' Returns the count of rows read; each call builds a new data adapter on the shared
            ' Connection.
            Return New OleDbDataAdapter(consulta, Connection).Fill(tabla)
        End Function

        ''' <summary>
        ''' Runs one statement with its ? parameters on the adapter's connection, opening and
        ''' closing it when it was closed.
        ''' </summary>
        Protected Function Ejecutar(ByVal sql As String, ByVal escalar As Boolean, ByVal ParamArray valores() As Object) As Object
            ' Parameters carry no names: they bind to the ? markers by position, so valores must
            ' follow the order of the ? in sql.
            Dim cmd As New OleDbCommand(sql, Connection)
            For Each v As Object In valores
                cmd.Parameters.Add(New OleDbParameter With {.Value = v})
            Next
            ' A connection the caller already opened, for example around several calls, is left
            ' open; otherwise the Finally closes it even when the statement throws.
            Dim abierta As Boolean = Connection.State = ConnectionState.Open
            If Not abierta Then Connection.Open()
            Try
                ' ExecuteScalar gives the first column of the first row, or Nothing when there are
                ' no rows; ExecuteNonQuery gives the count of affected rows.
                Return If(escalar, cmd.ExecuteScalar(), cmd.ExecuteNonQuery())
            Finally
                If Not abierta Then Connection.Close()
            End Try
        End Function

        Public Function Insert(ByVal ParamArray valores() As Object) As Integer
            Dim cols() As String = Columnas()
            ' valores must match Columnas in count and order; for columns A, B, C the text is
            ' INSERT INTO T (A, B, C) VALUES (?, ?, ?).
            Return Ejecutar("INSERT INTO " & nombreTabla & " (" & String.Join(", ", cols) & ") VALUES (" &
                            String.Join(", ", cols.Select(Function(c) "?")) & ")", False, valores)
        End Function

        Public Function borrar(ByVal id As String) As Integer
            ' Deletes by the key column and returns 0 when no row has that id.
            Return Ejecutar("DELETE FROM " & nombreTabla & " WHERE " & Clave(New TTabla()) & " = ?", False, id)
        End Function

        Public Function Update(ByVal ds As DataSet) As Integer
            ' The DataSet must hold a table named like TTabla; its other tables are left alone.
            Return Update(CType(ds.Tables(nombreTabla), TTabla))
        End Function

        Public Function Update(ByVal tabla As TTabla) As Integer
            Dim cols() As String = Columnas()
            Dim clave As String = Me.Clave(tabla)
            Dim n As Integer = 0
            ' Unchanged rows match no case and are skipped; deleted rows stay in Rows, with their
            ' Original values, until the AcceptChanges below.
            For Each fila As DataRow In tabla.Rows.Cast(Of DataRow)().ToArray()
                Select Case fila.RowState
                    Case DataRowState.Added
                        n += Insert(cols.Select(Function(c) fila(c)).ToArray())
                    Case DataRowState.Modified
                        ' The row is found by its Original key, so a renamed id still matches: a
                        ' key changed from S1 to S2 gives SET key = S2, ... WHERE key = S1.
                        n += Ejecutar("UPDATE " & nombreTabla & " SET " & String.Join(", ", cols.Select(Function(c) c & " = ?")) &
                                      " WHERE " & clave & " = ?", False,
                                      cols.Select(Function(c) fila(c)).Concat({fila(clave, DataRowVersion.Original)}).ToArray())
                    Case DataRowState.Deleted
                        ' A deleted row has no current version, so its key is read from the
                        ' Original one.
                        n += Ejecutar("DELETE FROM " & nombreTabla & " WHERE " & clave & " = ?", False, fila(clave, DataRowVersion.Original))
                End Select
            Next
            ' Reached only when every statement succeeded; if one throws, the rows already written
            ' stay marked as added, changed or deleted in the table.
            tabla.AcceptChanges()
            Return n
        End Function
    End Class

    Public Class NUDOSTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.NUDOSDataTable)

        Public Sub New()
            ' TENSIONKV is worked out by the query: a nominal voltage of 220 with a modulus of
            ' 1.02 gives 224.4.
            MyBase.New("SELECT NUDOS.*, TENSIONNOMINAL * TENSIONMODULO AS TENSIONKV FROM NUDOS")
        End Sub

        ''' <summary>
        ''' Flat start: every bus at 1 p.u. and 0°.
        ''' </summary>
        Public Function reset() As Integer
            ' No WHERE, so every row changes. Only the database is written; a NUDOS table filled
            ' earlier keeps its old values until it is filled again.
            Return Ejecutar("UPDATE NUDOS SET TENSIONMODULO = ?, TENSIONARGUMENTO = ?", False, 1, 0)
        End Function
    End Class

    Public Class GENERADORESTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.GENERADORESDataTable)

        ''' <summary>
        ''' Clears the reactive output that the solver writes to the regulating generators.
        ''' </summary>
        Public Function resetPV() As Integer
            ' Rows whose Vregul is false keep their Qg.
            Return Ejecutar("UPDATE GENERADORES SET Qg = ? WHERE Vregul = ?", False, 0, True)
        End Function
    End Class

    Public Class CARGASTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.CARGASDataTable)
    End Class

    Public Class SHUNTSTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.SHUNTSDataTable)

        Public Function reset() As Integer
            ' Zeroes PS and QS in every row, the same two values frmSHUNTS zeroes when CONEXION is
            ' unchecked.
            Return Ejecutar("UPDATE SHUNTS SET PS = ?, QS = ?", False, 0, 0)
        End Function
    End Class

    Public Class LINEASTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.LINEASDataTable)

        Public Function reset() As Integer
            ' Zeroes the flows at both ends of every line row.
            Return Ejecutar("UPDATE LINEAS SET PNUDO1 = ?, PNUDO2 = ?, QNUDO1 = ?, QNUDO2 = ?", False, 0, 0, 0, 0)
        End Function
    End Class

    Public Class TRANSFORMADORESTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.TRANSFORMADORESDataTable)

        Public Function reset() As Integer
            ' Zeroes the flows at both ends of every transformer row.
            Return Ejecutar("UPDATE TRANSFORMADORES SET PNUDO1 = ?, PNUDO2 = ?, QNUDO1 = ?, QNUDO2 = ?", False, 0, 0, 0, 0)
        End Function
    End Class

    Public Class PARAMETROSFCTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.PARAMETROSFCDataTable)

        ''' <summary>
        ''' Overloads adds this to the inherited Update(ds) and Update(tabla). With no WHERE, every
        ''' PARAMETROSFC row gets these six values, passed in the order of the SET list.
        ''' </summary>
        Public Overloads Function Update(ByVal tolerancia As Decimal, ByVal maxiteraciones As Integer, ByVal sbase As Decimal,
                                         ByVal usematlab As Boolean, ByVal iteraciones As Integer, ByVal fecha As Date) As Integer
            Return Ejecutar("UPDATE PARAMETROSFC SET TOLERANCIA = ?, MAXITERACIONES = ?, SBASE = ?, USEMATLAB = ?, ITERACIONES = ?, FECHA = ?",
                            False, tolerancia, maxiteraciones, sbase, usematlab, iteraciones, fecha)
        End Function

        Public Function SBASE() As Double
            ' Read from the first row. With no rows, ExecuteScalar gives Nothing and CDbl turns it
            ' into 0, while a null SBASE makes CDbl throw.
            Return CDbl(Ejecutar("SELECT SBASE FROM PARAMETROSFC", True))
        End Function

        Public Function TOLERANCIA() As Double
            ' Reads the first row as SBASE does, with the same result on no rows or a null value.
            Return CDbl(Ejecutar("SELECT TOLERANCIA FROM PARAMETROSFC", True))
        End Function
    End Class

    ''' <summary>
    ''' Like the other adapters with no body, this one only uses the base class's Fill, Insert,
    ''' borrar and Update on its own table.
    ''' </summary>
    Public Class NUDOSCOORDENADASTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.NUDOSCOORDENADASDataTable)
    End Class

    Public Class GENERADORESCOORDENADASTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.GENERADORESCOORDENADASDataTable)
    End Class

    Public Class CARGASCOORDENADASTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.CARGASCOORDENADASDataTable)
    End Class

    Public Class SHUNTSCOORDENADASTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.SHUNTSCOORDENADASDataTable)
    End Class

    Public Class LINEASCOORDENADASTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.LINEASCOORDENADASDataTable)
    End Class

    Public Class TRANSFORMADORESCOORDENADASTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.TRANSFORMADORESCOORDENADASDataTable)
    End Class

    Public Class TIPONUDOTableAdapter
        Inherits TableAdapterBase(Of redelectricaDataSet.TIPONUDODataTable)
    End Class

    ''' <summary>
    ''' Holds the adapters that a form's designer hands it; the forms save through each adapter.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        ''' <summary>
        ''' An adapter left unset is skipped by UpdateAll.
        ''' </summary>
        Public Property NUDOSTableAdapter As NUDOSTableAdapter
        Public Property GENERADORESTableAdapter As GENERADORESTableAdapter
        Public Property CARGASTableAdapter As CARGASTableAdapter
        Public Property SHUNTSTableAdapter As SHUNTSTableAdapter
        Public Property LINEASTableAdapter As LINEASTableAdapter
        Public Property TRANSFORMADORESTableAdapter As TRANSFORMADORESTableAdapter
        Public Property PARAMETROSFCTableAdapter As PARAMETROSFCTableAdapter
        Public Property NUDOSCOORDENADASTableAdapter As NUDOSCOORDENADASTableAdapter
        Public Property GENERADORESCOORDENADASTableAdapter As GENERADORESCOORDENADASTableAdapter
        Public Property CARGASCOORDENADASTableAdapter As CARGASCOORDENADASTableAdapter
        Public Property SHUNTSCOORDENADASTableAdapter As SHUNTSCOORDENADASTableAdapter
        Public Property LINEASCOORDENADASTableAdapter As LINEASCOORDENADASTableAdapter
        Public Property TRANSFORMADORESCOORDENADASTableAdapter As TRANSFORMADORESCOORDENADASTableAdapter
        Public Property TIPONUDOTableAdapter As TIPONUDOTableAdapter

        ''' <summary>
        ''' Saves the dataset through each adapter it holds, buses first.
        ''' </summary>
        Public Function UpdateAll(ByVal ds As redelectricaDataSet) As Integer
            Dim n As Integer = 0
            ' The order is fixed, and each adapter sends its inserts, changes and deletes
            ' together, so a new bus reaches the database before the elements saved after it.
            For Each adaptador As Object In New Object() {NUDOSTableAdapter, GENERADORESTableAdapter, CARGASTableAdapter, SHUNTSTableAdapter,
                    LINEASTableAdapter, TRANSFORMADORESTableAdapter, PARAMETROSFCTableAdapter, NUDOSCOORDENADASTableAdapter,
                    GENERADORESCOORDENADASTableAdapter, CARGASCOORDENADASTableAdapter, SHUNTSCOORDENADASTableAdapter,
                    LINEASCOORDENADASTableAdapter, TRANSFORMADORESCOORDENADASTableAdapter, TIPONUDOTableAdapter}
                ' adaptador is Object, so Update is bound at run time; the DataSet argument picks
                ' the one-argument Update(ds) overload, also on PARAMETROSFCTableAdapter.
                If adaptador IsNot Nothing Then n += adaptador.Update(CType(ds, DataSet))
            Next
            Return n
        End Function
    End Class
End Namespace
