' A TreeView that lists the elements of an electrical network read from an OLE DB (Jet) file:
' setting Archivo points the connection at the file and calls actualizar, which rebuilds six
' top-level groups of nudos, generadores, cargas, shunts, lineas and transformadores. Every child
' node uses the element id as its key, and its text adds the connected nudo ids in parentheses,
' which deleteNudo parses to remove dependent elements. The add, delete and clear methods look the
' groups up by key, so those six group nodes must already exist; a missing key yields Nothing and
' the call throws.
Imports System.Data.OleDb
Public Class RedTreeView
    Inherits System.Windows.Forms.TreeView
    ''' <summary>
    ''' Shared by every actualizar call; the Finally there clears it so repeated fills don't pile up
    ''' rows.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Stays Nothing until Archivo is set, so Archivo must be assigned before actualizar is called.
    ''' </summary>
    Dim da As OleDbDataAdapter

    Dim cnn As New OleDbConnection 'conexion

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#Region "constructores"
    Public WriteOnly Property Archivo() As String
        Set(ByVal value As String)
            ' The value is taken as the data file path and appended to the Jet provider string.
            cnn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & value
            ' Only the connection matters here; actualizar replaces the query text before each
            ' Fill.
            da = New OleDbDataAdapter("select * from nudos", cnn)
            Me.actualizar()
        End Set
    End Property
#End Region
#Region "Metodos add"
    Sub addNudo(ByVal idnudo As String)
        ' Key and text are both the id, so RemoveByKey in deleteNudo and deleteGenerador and
        ' friends can find it.
        Nodes("Nudos").Nodes.Add(idnudo, idnudo)
        Me.Invalidate()
    End Sub
    Sub addGenerador(ByVal idgenerador As String, ByVal idnudo As String)
        ' Text looks like "G1(N3)": element id, then its nudo between parentheses, the format
        ' deleteNudo parses.
        Nodes("Generadores").Nodes.Add(idgenerador, idgenerador & "(" & idnudo & ")")
    End Sub
    Sub addcarga(ByVal idcarga As String, ByVal idnudo As String)
        Nodes("Cargas").Nodes.Add(idcarga, idcarga & "(" & idnudo & ")")
    End Sub
    Sub addshunt(ByVal idshunt As String, ByVal idnudo As String)
        Nodes("Shunts").Nodes.Add(idshunt, idshunt & "(" & idnudo & ")")
    End Sub
    Sub addlinea(ByVal idlinea As String, ByVal idnudo1 As String, ByVal idnudo2 As String)
        ' Lines and transformers list both ends, for example "L5(N1,N2)".
        Nodes("Lineas").Nodes.Add(idlinea, idlinea & "(" & idnudo1 & "," & idnudo2 & ")")
    End Sub
    Sub addTrafo(ByVal idtrafo As String, ByVal idnudo1 As String, ByVal idnudo2 As String)
        Nodes("Transformadores").Nodes.Add(idtrafo, idtrafo & "(" & idnudo1 & "," & idnudo2 & ")")
    End Sub
#End Region
#Region "Metodos clear"
    Sub clearNudos()
        Nodes("Nudos").Nodes.Clear()
    End Sub
    Sub deleteNudo(ByVal idnudo As String)
        Dim i, iparentesis As Integer
        ' Removing a nudo also removes every element whose text names it, so nothing points at a
        ' missing nudo.
        Nodes("Nudos").Nodes.RemoveByKey(idnudo)
        If Nodes("generadores").Nodes.Count <> 0 Then
            ' ToArray takes a copy so nodes can be removed while looping; the lowercase key still
            ' matches because TreeNodeCollection key lookup ignores case.
            For Each nodohijo As TreeNode In Nodes("generadores").Nodes.Cast(Of TreeNode)().ToArray()
                i = nodohijo.Text.IndexOf("(")
                iparentesis = nodohijo.Text.IndexOf(")")
                ' For "G1(N3)", i is 2 and iparentesis is 5, so Substring(3, 2) gives "N3" and the
                ' generator is removed when idnudo is "N3".
                If nodohijo.Text.Substring(i + 1, iparentesis - i - 1) = idnudo Then
                    Nodes("generadores").Nodes.Remove(nodohijo)
                End If
            Next nodohijo
        End If
        If Nodes("cargas").Nodes.Count <> 0 Then
            For Each nodohijo As TreeNode In Nodes("cargas").Nodes.Cast(Of TreeNode)().ToArray()
                i = nodohijo.Text.IndexOf("(")
                iparentesis = nodohijo.Text.IndexOf(")")
                If nodohijo.Text.Substring(i + 1, iparentesis - i - 1) = idnudo Then
                    Nodes("cargas").Nodes.Remove(nodohijo)
                End If
            Next nodohijo
        End If
        If Nodes("shunts").Nodes.Count <> 0 Then
            For Each nodohijo As TreeNode In Nodes("shunts").Nodes.Cast(Of TreeNode)().ToArray()
                i = nodohijo.Text.IndexOf("(")
                iparentesis = nodohijo.Text.IndexOf(")")
                If nodohijo.Text.Substring(i + 1, iparentesis - i - 1) = idnudo Then
                    Nodes("shunts").Nodes.Remove(nodohijo)
                End If
            Next nodohijo
        End If
        If Nodes("lineas").Nodes.Count <> 0 Then
            For Each nodohijo As TreeNode In Nodes("lineas").Nodes.Cast(Of TreeNode)().ToArray()
                Dim idnudo1, idnudo2 As String
                Dim icoma As Integer
                i = nodohijo.Text.IndexOf("(")
                icoma = nodohijo.Text.IndexOf(",")
                iparentesis = nodohijo.Text.IndexOf(")")
                ' For "L5(N1,N2)", i is 2, icoma is 5 and iparentesis is 8, giving idnudo1 "N1"
                ' from Substring(3, 2) and idnudo2 "N2" from Substring(6, 2).
                idnudo1 = nodohijo.Text.Substring(i + 1, icoma - i - 1)
                idnudo2 = nodohijo.Text.Substring(icoma + 1, iparentesis - icoma - 1)
                ' A branch goes if either end is the deleted nudo.
                If idnudo1 = idnudo Or idnudo2 = idnudo Then
                    Nodes("lineas").Nodes.Remove(nodohijo)
                End If
            Next nodohijo
        End If
        If Nodes("transformadores").Nodes.Count <> 0 Then
            For Each nodohijo As TreeNode In Nodes("transformadores").Nodes.Cast(Of TreeNode)().ToArray()
                Dim idnudo1, idnudo2 As String
                Dim icoma As Integer
                i = nodohijo.Text.IndexOf("(")
                icoma = nodohijo.Text.IndexOf(",")
                iparentesis = nodohijo.Text.IndexOf(")")
                idnudo1 = nodohijo.Text.Substring(i + 1, icoma - i - 1)
                idnudo2 = nodohijo.Text.Substring(icoma + 1, iparentesis - icoma - 1)

                If idnudo1 = idnudo Or idnudo2 = idnudo Then
                    Nodes("transformadores").Nodes.Remove(nodohijo)
                End If
            Next nodohijo
        End If
        Me.Invalidate()
    End Sub

    Sub clearGeneradores()
        Nodes("Generadores").Nodes.Clear()
        Me.Invalidate()
    End Sub
    ''' <summary>
    ''' RemoveByKey does nothing when no child has that key; unlike deleteNudo, nothing else is
    ''' removed.
    ''' </summary>
    Sub deleteGenerador(ByVal idGen As String)
        Nodes("Generadores").Nodes.RemoveByKey(idGen)
        Me.Invalidate()
    End Sub

    Sub clearCargas()
        Nodes("Cargas").Nodes.Clear()
    End Sub
    Sub deleteCarga(ByVal idLoad As String)
        Nodes("Cargas").Nodes.RemoveByKey(idLoad)
        Me.Invalidate()
    End Sub

    Sub clearShunts()
        Nodes("Shunts").Nodes.Clear()
    End Sub
    Sub deleteShunt(ByVal idshunt As String)
        Nodes("Shunts").Nodes.RemoveByKey(idshunt)
        Me.Invalidate()
    End Sub

    Sub clearLineas()
        Nodes("Lineas").Nodes.Clear()
    End Sub
    Sub deleteLinea(ByVal idLinea As String)
        Nodes("Lineas").Nodes.RemoveByKey(idLinea)
        Me.Invalidate()
    End Sub

    Sub clearTrafos()
        Nodes("Transformadores").Nodes.Clear()
    End Sub
    Sub deleteTrafo(ByVal idtrafo As String)
        Nodes("Transformadores").Nodes.RemoveByKey(idtrafo)
        Me.Invalidate()
    End Sub

    ''' <summary>
    ''' Empties the children but keeps the six group nodes that the add methods rely on.
    ''' </summary>
    Sub clear()
        Nodes("Nudos").Nodes.Clear()
        Nodes("Generadores").Nodes.Clear()
        Nodes("Cargas").Nodes.Clear()
        Nodes("Shunts").Nodes.Clear()
        Nodes("Lineas").Nodes.Clear()
        Nodes("Transformadores").Nodes.Clear()
    End Sub
#End Region

    Public Sub actualizar()
        ' Actualiza los elementos del treeview que representan los elementos del sist electrico
        Dim row As DataRow

        ' The tree is rebuilt from scratch, so items added by hand since the last read are lost.
        Me.clear()


        ' Opened before the Try, so a failed Open skips the Finally and leaves ds untouched.
        cnn.Open()
        Try
            da.SelectCommand.CommandText = "select idnudo from nudos"
            ' Fill creates the table under this name; the lookup with "nudos" below still finds it
            ' because DataSet table names match without case when only one table fits.
            da.Fill(ds, "NUDOS")

            For Each row In ds.Tables("nudos").Rows
                ' The row values are Objects converted implicitly to the String parameters.
                Me.addNudo(row("IDNUDO"))
            Next row


            da.SelectCommand.CommandText = "select idgenerador,idnudo from generadores"
            ' Each query fills its own named table, so earlier tables in ds stay intact during the
            ' loop.
            da.Fill(ds, "GENERADORES")
            For Each row In ds.Tables("GENERADORES").Rows
                Me.addGenerador(row("IDGENERADOR"), row("idnudo"))
            Next row


            da.SelectCommand.CommandText = "select IDCARGA,IDNUDO from CARGAS"
            da.Fill(ds, "CARGAS")
            For Each row In ds.Tables("cargas").Rows
                Me.addcarga(row("IDCARGA"), row("idnudo"))
            Next row


            da.SelectCommand.CommandText = "select IDSHUNT,IDNUDO from SHUNTS"
            da.Fill(ds, "SHUNTS")
            For Each row In ds.Tables("shunts").Rows
                Me.addshunt(row("IDshunt"), row("idnudo"))
            Next row

            da.SelectCommand.CommandText = "select IDLINEA,IDNUDO1,IDNUDO2 from lineas"
            da.Fill(ds, "LINEAS")
            For Each row In ds.Tables("lineas").Rows
                Me.addlinea(row("IDlinea"), row("idnudo1"), row("idnudo2"))
            Next row

            da.SelectCommand.CommandText = "select IDTRAFO,IDNUDO1,IDNUDO2 from transformadoreS"
            da.Fill(ds, "TRANSFORMADORES")
            For Each row In ds.Tables("transformadores").Rows
                Me.addTrafo(row("IDtrafo"), row("idnudo1"), row("idnudo2"))
            Next row

        Finally
            ' Also when a fill or a row fails, so the next call can open the connection again and
            ' starts from empty tables.
            cnn.Close()
            ds.Clear()
        End Try
        ' Opens every group so the reloaded elements are visible at once.
        Me.ExpandAll()
    End Sub
End Class
