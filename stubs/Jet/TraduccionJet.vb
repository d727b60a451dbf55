' Part of the Jet OLE DB stand-in (see OleDb.vb): turns the Jet SQL that the program writes into
' SQLite SQL, only for the forms that SQL uses.
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend Module TraduccionJet
        Private Const Opciones As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline

        Function Traducir(ByVal sql As String) As String
            ' Jet's Yes/No holds no Null: a Null written to it is stored as No.
            sql = Regex.Replace(sql, "\bYESNO(\s+DEFAULT\s+\w+)?", Function(m) "YESNO NOT NULL ON CONFLICT REPLACE" &
                If(m.Groups(1).Success, m.Groups(1).Value, " DEFAULT 0"), Opciones)
            ' Jet's True is -1.
            sql = Regex.Replace(sql, "\bDEFAULT\s+NO\b", "DEFAULT 0", Opciones)
            sql = Regex.Replace(sql, "\btrue\b", "-1", Opciones)
            sql = Regex.Replace(sql, "\bfalse\b", "0", Opciones)
            sql = Contadores(sql)
            sql = UpdateConJoin(sql)
            ' A constant in Jet's GROUP BY groups nothing; SQLite would read it as a column number. A
            ' GROUP BY inside a subquery ends at its closing parenthesis.
            Return Regex.Replace(sql, "\bGROUP\s+BY\s+(.+?)(?=\s+ORDER\s+BY\b|\s+HAVING\b|\s+UNION\b|\s*\)|;|$)",
                Function(m) "GROUP BY " & String.Join(", ", m.Groups(1).Value.Split(","c).Where(Function(t) Not IsNumeric(t.Trim()))), Opciones)
        End Function

        ''' <summary>
        ''' A COUNTER primary key is SQLite's own row number. Any other COUNTER column is numbered
        ''' by a trigger, one past the highest number in the table.
        ''' </summary>
        Private Function Contadores(ByVal sql As String) As String
            sql = Regex.Replace(sql, "\b(\w+)\s+COUNTER\s+PRIMARY\s+KEY\b", "$1 INTEGER PRIMARY KEY", Opciones)
            Dim m As Match = Regex.Match(sql, "^\s*CREATE\s+TABLE\s+(\w+)\s*\(.*?\b(\w+)\s+COUNTER\b", Opciones)
            If Not m.Success Then Return sql
            Dim tabla As String = m.Groups(1).Value, columna As String = m.Groups(2).Value
            Return Regex.Replace(sql, "\b(\w+)\s+COUNTER\b", "$1 INTEGER", Opciones).TrimEnd(" "c, ";"c) &
                "; CREATE TRIGGER " & tabla & "_" & columna & " AFTER INSERT ON " & tabla & " BEGIN UPDATE " & tabla &
                " SET " & columna & " = (SELECT IFNULL(MAX(" & columna & "), 0) + 1 FROM " & tabla & ") WHERE rowid = NEW.rowid; END;"
        End Function

        ''' <summary>
        ''' UPDATE a INNER JOIN b ON c SET b.x = v WHERE w becomes an UPDATE of b over the rows
        ''' that have a match in a.
        ''' </summary>
        Private Function UpdateConJoin(ByVal sql As String) As String
            Dim m As Match = Regex.Match(sql, "^\s*UPDATE\s+(\w+)\s+INNER\s+JOIN\s+(\w+)\s+ON\s+(.+?)\s+SET\s+(\w+)\.(.+?)(?:\s+WHERE\s+(.+?))?\s*;?\s*$", Opciones)
            If Not m.Success Then Return sql
            Dim destino As String = m.Groups(4).Value
            Dim otra As String = If(destino.Equals(m.Groups(1).Value, StringComparison.OrdinalIgnoreCase), m.Groups(2).Value, m.Groups(1).Value)
            Dim asignaciones As String = Regex.Replace(m.Groups(5).Value, "\b" & destino & "\.", "", Opciones)
            Dim condicion As String = m.Groups(3).Value
            If m.Groups(6).Success Then condicion &= " AND (" & m.Groups(6).Value & ")"
            Return "UPDATE " & destino & " SET " & asignaciones & " WHERE EXISTS (SELECT 1 FROM " & otra & " WHERE " & condicion & ")"
        End Function
    End Module
End Namespace
