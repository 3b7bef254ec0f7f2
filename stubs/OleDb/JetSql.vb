' Part of the System.Data.OleDb stand-in (OleDb.vb): runs an OleDbCommand on SQLite, translating the Jet SQL
' that the program sends into SQLite's dialect and SQLite's errors into the Jet message texts the code tests.

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql

        ' Tokens: 'text', "text", #date#, [name], `name`, words and numbers (dotted), two-char operators, any other char.
        Private Shared ReadOnly Tok As New Global.System.Text.RegularExpressions.Regex("'(?:[^']|'')*'|""(?:[^""]|"""")*""|#[^#]*#|\[[^\]]*\]|`[^`]*`|[A-Za-z0-9_]+(?:\.[A-Za-z0-9_]+)*|<>|<=|>=|!=|\|\||\S")
        ' FORMAT(...) & FORMAT(...) & ...: the yyyymmdd key, a string; its TEXT affinity makes a number on the other side compare as text too.
        Private Shared ReadOnly Chain As New Global.System.Text.RegularExpressions.Regex("\x01[^\x01\x02]*\x02(?:\s*\|\|\s*\x01[^\x01\x02]*\x02)*")
        Private Shared ReadOnly EnUS As New Global.System.Globalization.CultureInfo("en-US")

        ' what: 0 ExecuteNonQuery, 1 ExecuteScalar, 2 ExecuteReader.
        Friend Shared Function Run(ByVal cmd As OleDbCommand, ByVal what As Integer, Optional ByVal behavior As CommandBehavior = CommandBehavior.Default) As Object
            Dim conn As OleDbConnection = cmd.Connection
            If conn Is Nothing OrElse conn.Sqlite Is Nothing Then Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
            Dim c As Global.Mono.Data.Sqlite.SqliteCommand = conn.Sqlite.CreateCommand()
            Try
                c.CommandTimeout = cmd.CommandTimeout
                If cmd.CommandType = CommandType.StoredProcedure Then
                    c.CommandText = Procedure(c, cmd.CommandText.Trim.TrimStart("["c).TrimEnd("]"c))
                Else
                    c.CommandText = Translate(c, cmd.CommandText)
                End If
                Try
                    For Each p As OleDbParameter In cmd.Parameters.Items
                        c.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter() With {.Value = Bind(p)})
                    Next
                Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                    Throw New OleDbException("Data type mismatch in criteria expression.", ex)
                End Try
                Select Case what
                    Case 0
                        Return c.ExecuteNonQuery()
                    Case 1
                        Return c.ExecuteScalar()
                    Case Else
                        Return c.ExecuteReader(behavior)
                End Select
            Catch ex As Global.Mono.Data.Sqlite.SqliteException
                Throw JetError(ex, conn.DataSource)
            Finally
                ' A command with an open reader is disposed by Mono.Data.Sqlite when the reader closes.
                c.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Only these five kinds of SQLite error are reworded into Jet's texts; any other error
        ''' keeps SQLite's own message, which Jet would never give.
        ''' </summary>
        Friend Shared Function JetError(ByVal ex As Global.Mono.Data.Sqlite.SqliteException, ByVal file As String) As OleDbException
            Dim m As String = ex.Message.ToLowerInvariant
            Dim jet As String = ex.Message
            If m Like "*unique*" OrElse m Like "*primary key*" Then
                jet = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship. Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again."
            ElseIf m Like "*locked*" OrElse m Like "*busy*" Then
                jet = "Could not lock file."
            ElseIf m Like "*mismatch*" Then
                jet = "Data type mismatch in criteria expression."
            ElseIf m Like "*disk i/o*" OrElse m Like "*unable to open*" Then
                jet = "Disk or network error."
            ElseIf m Like "*not a database*" Then
                jet = "Unrecognized database format '" & file & "'."
            End If
            Return New OleDbException(jet, ex)
        End Function

        ' Values as this database keeps them: dates as 'yyyy-MM-dd HH:mm:ss' text, Yes/No as 1/0.
        Private Shared Function Bind(ByVal p As OleDbParameter) As Object
            Dim v As Object = p.Value
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            Select Case p.OleDbType
                Case OleDbType.Boolean
                    Return If(CBool(v), 1, 0)
                Case OleDbType.DBTimeStamp, OleDbType.Date
                    ' Dates are bound as text, so comparisons with them are string comparisons on
                    ' this 'yyyy-MM-dd HH:mm:ss' form, where Jet compares date values.
                    Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", Global.System.Globalization.CultureInfo.InvariantCulture)
                Case OleDbType.Currency, OleDbType.Decimal, OleDbType.Double, OleDbType.Single
                    Return CDbl(v)
                Case OleDbType.Integer
                    Return CInt(v)
            End Select
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", Global.System.Globalization.CultureInfo.InvariantCulture)
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            If TypeOf v Is Decimal Then Return CDbl(v)
            Return v
        End Function

        ' A saved query: a procedure is kept as a view holding its SQL (see CREATE PROCEDURE below).
        Private Shared Function Procedure(ByVal c As Global.Mono.Data.Sqlite.SqliteCommand, ByVal name As String) As String
            c.CommandText = "SELECT * FROM [" & name & "]"
            Using r As Global.Mono.Data.Sqlite.SqliteDataReader = c.ExecuteReader()
                If r.FieldCount = 1 AndAlso r.GetName(0) = "JET_PROCEDURE" AndAlso r.Read() Then Return CStr(r(0))
            End Using
            Return c.CommandText
        End Function

        Friend Shared Function Translate(ByVal c As Global.Mono.Data.Sqlite.SqliteCommand, ByVal sql As String) As String
            Dim t As New List(Of String)
            For Each m As Global.System.Text.RegularExpressions.Match In Tok.Matches(sql)
                t.Add(m.Value)
            Next
            If t.Count < 3 Then Return Xl(t, 0, t.Count, False)
            Dim u0 As String = t(0).ToUpperInvariant, u1 As String = t(1).ToUpperInvariant

            ' [t.c] where the statement names no t: the column "t.c" of a saved query it names (see Aliases), else column c.
            For i As Integer = 1 To t.Count - 1
                Dim w As String = t(i), k As Integer = w.IndexOf("."c)
                If w.StartsWith("[") AndAlso k > 0 AndAlso Not OneName(t, i) AndAlso Not Named(t, w.Substring(1, k - 1)) Then
                    c.CommandText = "SELECT name FROM sqlite_master WHERE type = 'view' AND sql LIKE '%AS " & w.Replace("'", "''") & "%'"
                    Dim found As Boolean = False
                    Using r As Global.Mono.Data.Sqlite.SqliteDataReader = c.ExecuteReader()
                        While r.Read()
                            found = found OrElse Named(t, r.GetString(0))
                        End While
                    End Using
                    If Not found Then t(i) = "[" & w.Substring(k + 1)
                End If
            Next

            If u0 = "CREATE" AndAlso u1 = "PROCEDURE" Then
                Dim body As String = Translate(c, String.Join(" ", t.Skip(4)))
                ' The procedure is kept as a one-row view whose JET_PROCEDURE column holds the
                ' translated SQL, which Procedure reads back and runs; for example, CREATE
                ' PROCEDURE q AS DELETE FROM t becomes CREATE VIEW q AS SELECT 'DELETE FROM t ' AS
                ' JET_PROCEDURE.
                Return "CREATE VIEW " & t(2) & " AS SELECT '" & body.Replace("'", "''") & "' AS JET_PROCEDURE"
            End If

            If u0 = "CREATE" AndAlso u1 = "VIEW" Then Aliases(t)

            If u0 = "DELETE" Then
                ' DELETE * FROM t, DELETE t.* FROM t
                While t.Count > 1 AndAlso t(1).ToUpperInvariant <> "FROM"
                    t.RemoveAt(1)
                End While
            End If

            ' LIMIT n returns exactly n rows, whereas Jet's TOP n also returns any further rows
            ' that tie with the last one on the ORDER BY.
            If u0 = "SELECT" AndAlso u1 = "TOP" Then
                Dim n As String = t(2)
                t.RemoveRange(1, 2)
                If t(t.Count - 1) = ";" Then t.RemoveAt(t.Count - 1)
                t.Add("LIMIT")
                t.Add(n)
            End If

            If u0 = "UPDATE" Then UpdateJoin(t)

            If u0 = "ALTER" AndAlso u1 = "TABLE" AndAlso t.Count > 6 AndAlso (t(3).ToUpperInvariant = "ADD" OrElse t(3).ToUpperInvariant = "ALTER") Then
                Dim def As List(Of String) = t.GetRange(6, t.Count - 6)
                If Not def.Exists(Function(x) x.ToUpperInvariant = "DEFAULT") Then
                    ' Jet adds a required column to a filled table; SQLite takes NOT NULL only with a default.
                    Dim k As Integer = def.FindIndex(Function(x) x.ToUpperInvariant = "NOT")
                    If k >= 0 Then def.RemoveRange(k, 2)
                End If
                If t(3).ToUpperInvariant = "ALTER" Then Return AlterColumn(c, t(2), t(5), t(5) & " " & Xl(def, 0, def.Count, True))
                Return "ALTER TABLE " & t(2) & " ADD COLUMN " & t(5) & " " & Xl(def, 0, def.Count, True)
            End If

            Return Xl(t, 0, t.Count, u0 = "CREATE" AndAlso u1 = "TABLE")
        End Function

        ' Jet lets a SELECT list use an alias made earlier in the same list; SQLite does not: put the expression in.
        Private Shared Sub Aliases(ByVal t As List(Of String))
            Dim s As Integer = t.FindIndex(Function(x) x.ToUpperInvariant = "SELECT")
            If s < 0 Then Return
            Dim f As Integer = s + 1, d As Integer = 0
            While f < t.Count AndAlso Not (d = 0 AndAlso t(f).ToUpperInvariant = "FROM")
                If t(f) = "(" Then d += 1
                If t(f) = ")" Then d -= 1
                f += 1
            End While
            Dim known As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)
            Dim items As New List(Of String)
            ' Two sources giving one column name: Jet names each such column "t.c".
            Dim parts As List(Of Integer()) = Args(t, s + 1, f)
            Dim names As New List(Of String)
            For Each r As Integer() In parts
                If r(1) - r(0) = 1 AndAlso Char.IsLetter(t(r(0))(0)) Then names.Add(t(r(0)).Substring(t(r(0)).LastIndexOf("."c) + 1).ToUpperInvariant)
            Next
            For Each r As Integer() In parts
                Dim item As New List(Of String)
                Dim w1 As String = t(r(0)), a As Integer = r(0)
                If r(1) - r(0) = 1 AndAlso w1.Contains(".") AndAlso Char.IsLetter(w1(0)) AndAlso names.FindAll(Function(x) x = w1.Substring(w1.LastIndexOf("."c) + 1).ToUpperInvariant).Count > 1 Then
                    item.AddRange({w1, "AS", "[" & w1 & "]"})
                    a = r(1)
                End If
                For i As Integer = a To r(1) - 1
                    Dim w As String = t(i)
                    If w.StartsWith("[") AndAlso Not w.Contains(".") AndAlso known.ContainsKey(w.Trim("["c, "]"c)) Then
                        item.Add("(")
                        item.AddRange(known(w.Trim("["c, "]"c)))
                        item.Add(")")
                    Else
                        item.Add(w)
                    End If
                Next
                If item.Count > 2 AndAlso item(item.Count - 2).ToUpperInvariant = "AS" Then
                    known(item(item.Count - 1).Trim("["c, "]"c)) = item.GetRange(0, item.Count - 2)
                End If
                If items.Count > 0 Then items.Add(",")
                items.AddRange(item)
            Next
            t.RemoveRange(s + 1, f - s - 1)
            t.InsertRange(s + 1, items)
        End Sub

        ' Whether the statement names table or query n (as a word, [n] or n.c).
        Private Shared Function Named(ByVal t As List(Of String), ByVal n As String) As Boolean
            Return t.Exists(Function(x) x.Trim("["c, "]"c).Equals(n, StringComparison.OrdinalIgnoreCase) OrElse x.StartsWith(n & ".", StringComparison.OrdinalIgnoreCase))
        End Function

        ' A bracketed name after "x." or AS is one name, dots and all.
        Private Shared Function OneName(ByVal t As List(Of String), ByVal i As Integer) As Boolean
            Return i = 0 OrElse t(i - 1) = "." OrElse t(i - 1).ToUpperInvariant = "AS"
        End Function

        ' UPDATE t1, t2 SET t1.c = ... WHERE ...  ->  UPDATE t1 SET c = ... FROM t2 WHERE ...
        Private Shared Sub UpdateJoin(ByVal t As List(Of String))
            Dim s As Integer = t.FindIndex(Function(x) x.ToUpperInvariant = "SET")
            If s < 0 Then Return
            Dim w As Integer = s + 1, d As Integer = 0
            While w < t.Count AndAlso Not (d = 0 AndAlso t(w).ToUpperInvariant = "WHERE")
                If t(w) = "(" Then d += 1
                If t(w) = ")" Then d -= 1
                w += 1
            End While
            For Each r As Integer() In Args(t, s + 1, w)
                If r(1) = r(0) Then Continue For
                Dim target As String = t(r(0))
                If target.Contains(".") Then t(r(0)) = If(target.StartsWith("["), "[", "") & target.Substring(target.LastIndexOf("."c) + 1)
            Next
            If s > 2 Then
                Dim others As List(Of String) = t.GetRange(3, s - 3)
                t.InsertRange(w, others)
                t.Insert(w, "FROM")
                t.RemoveRange(2, s - 2)
            End If
        End Sub

        ' ALTER COLUMN: SQLite has none, so the column's definition is changed in the stored CREATE TABLE text
        ' (type name, default and NOT NULL do not change how rows are kept).
        Private Shared Function AlterColumn(ByVal c As Global.Mono.Data.Sqlite.SqliteCommand, ByVal table As String, ByVal column As String, ByVal def As String) As String
            c.CommandText = "SELECT sql FROM sqlite_master WHERE type = 'table' AND name = '" & table.Trim("["c, "]"c).Replace("'", "''") & "' COLLATE NOCASE"
            Dim sql As String = CStr(c.ExecuteScalar())
            If sql Is Nothing Then Throw New OleDbException("The Microsoft Jet database engine cannot find the input table or query '" & table & "'.", Nothing)
            Dim t As New List(Of String)
            For Each m As Global.System.Text.RegularExpressions.Match In Tok.Matches(sql)
                t.Add(m.Value)
            Next
            Dim p As Integer = t.IndexOf("(")
            Dim found As Boolean = False
            Dim defs As New List(Of String)
            For Each r As Integer() In Args(t, p + 1, Close(t, p))
                If t(r(0)).Trim("["c, "]"c, """"c).Equals(column.Trim("["c, "]"c), StringComparison.OrdinalIgnoreCase) Then
                    ' A key stays as it was made (a column made the key later would need the rows rewritten).
                    Dim old As String = String.Join(" ", t.GetRange(r(0), r(1) - r(0)))
                    If def.ToUpperInvariant.Contains("PRIMARY KEY") AndAlso Not old.ToUpperInvariant.Contains("PRIMARY KEY") Then Throw New OleDbException("Cannot make '" & column & "' the primary key of a table that has rows.", Nothing)
                    defs.Add(If(old.ToUpperInvariant.Contains("PRIMARY KEY"), old, def))
                    found = True
                Else
                    defs.Add(String.Join(" ", t.GetRange(r(0), r(1) - r(0))))
                End If
            Next
            If Not found Then Throw New OleDbException("Invalid field definition '" & column & "' in definition of index or relationship.", Nothing)
            c.CommandText = "PRAGMA schema_version"
            Dim v As Long = CLng(c.ExecuteScalar())
            Dim newSql As String = String.Join(" ", t.GetRange(0, p)) & " (" & String.Join(", ", defs) & ")"
            ' The rewrite touches only the schema text, so existing rows keep their stored values
            ' unconverted, where Jet's ALTER COLUMN converts each value to the new type.
            Return "BEGIN; PRAGMA writable_schema = ON; UPDATE sqlite_master SET sql = '" & newSql.Replace("'", "''") & "' WHERE type = 'table' AND sql = '" & sql.Replace("'", "''") & "'; PRAGMA schema_version = " & (v + 1) & "; PRAGMA writable_schema = OFF; COMMIT;"
        End Function

        Private Shared Function Close(ByVal t As List(Of String), ByVal open As Integer) As Integer
            Dim d As Integer = 0
            For i As Integer = open To t.Count - 1
                If t(i) = "(" Then d += 1
                If t(i) = ")" Then d -= 1
                If d = 0 Then Return i
            Next
            Return t.Count
        End Function

        ' The comma-separated parts of tokens a..b-1 at depth 0, as {start, end} pairs.
        Private Shared Function Args(ByVal t As List(Of String), ByVal a As Integer, ByVal b As Integer) As List(Of Integer())
            Dim r As New List(Of Integer())
            Dim d As Integer = 0, s As Integer = a
            For i As Integer = a To b - 1
                If t(i) = "(" Then d += 1
                If t(i) = ")" Then d -= 1
                If d = 0 AndAlso t(i) = "," Then
                    r.Add(New Integer() {s, i})
                    s = i + 1
                End If
            Next
            r.Add(New Integer() {s, b})
            Return r
        End Function

        ' Jet expressions, literals and (in DDL) types of tokens a..b-1 in SQLite's words.
        Private Shared Function Xl(ByVal t As List(Of String), ByVal a As Integer, ByVal b As Integer, ByVal ddl As Boolean) As String
            Dim o As New Global.System.Text.StringBuilder
            Dim i As Integer = a
            While i < b
                Dim w As String = t(i), u As String = w.ToUpperInvariant, s As String = w
                If i + 1 < b AndAlso t(i + 1) = "(" AndAlso Char.IsLetter(w(0)) Then
                    Dim e As Integer = Math.Min(Close(t, i + 1), b)
                    Dim x As New List(Of String)
                    For Each r As Integer() In Args(t, i + 2, e)
                        x.Add(Xl(t, r(0), r(1), ddl))
                    Next
                    Select Case u
                        Case "IIF"
                            s = "(CASE WHEN " & x(0) & " THEN " & x(1) & " ELSE " & x(2) & " END)"
                        Case "ISNULL"
                            s = "((" & x(0) & ") IS NULL)"
                        Case "YEAR"
                            s = "CAST(strftime('%Y', " & x(0) & ") AS INTEGER)"
                        Case "MONTH"
                            s = "CAST(strftime('%m', " & x(0) & ") AS INTEGER)"
                        Case "DAY"
                            s = "CAST(strftime('%d', " & x(0) & ") AS INTEGER)"
                        Case "FORMAT"
                            ' Only the length of the pattern is used. With x(1) = "'00000000' "
                            ' the trimmed length is 10, minus 2 quotes gives 8, so the value is
                            ' left-padded with zeros and cut to its last 8 characters, with at
                            ' most ten zeros added. Jet's Format applies the whole pattern
                            ' instead.
                            s = ChrW(1) & "substr('0000000000' || (" & x(0) & "), -" & (x(1).Trim.Length - 2) & ")" & ChrW(2)
                        Case "FIRST"
                            ' MIN gives the smallest value in the group, whereas Jet's First gives
                            ' the value from the group's first record.
                            s = "MIN(" & x(0) & ")"
                        Case Else
                            s = If(ddl AndAlso u = "TEXT", "TEXT COLLATE NOCASE", w & "(" & String.Join(",", x) & ")")
                    End Select
                    i = e + 1
                Else
                    If w.StartsWith("""") Then
                        s = "'" & w.Substring(1, w.Length - 2).Replace("""""", """").Replace("'", "''") & "'"
                    ElseIf w.StartsWith("#") Then
                        s = "'" & Date.Parse(w.Trim("#"c), EnUS).ToString("yyyy-MM-dd HH:mm:ss", Global.System.Globalization.CultureInfo.InvariantCulture) & "'"
                    ElseIf w.StartsWith("[") Then
                        ' [t.c] is column c of t where the statement names t; else one name (see Translate and Aliases).
                        Dim k As Integer = w.IndexOf("."c)
                        If k > 0 AndAlso Not OneName(t, i) AndAlso Named(t, w.Substring(1, k - 1)) Then s = w.Replace(".", "].[")
                    ElseIf u = "TRUE" Then
                        s = "1"
                    ElseIf u = "FALSE" Then
                        s = "0"
                    ElseIf w = "&" Then
                        ' SQLite's || gives NULL when either side is NULL, while Jet's & treats a
                        ' Null operand as an empty string, so 'A' & Null is 'A' in Jet but NULL
                        ' here.
                        s = "||"
                    ElseIf ddl AndAlso (u = "TEXT" OrElse u = "MEMO") Then
                        s = "TEXT COLLATE NOCASE"
                    ElseIf ddl AndAlso u = "SINGLE" Then
                        s = "REAL"
                    ElseIf ddl AndAlso u = "NUMBER" Then
                        s = "DOUBLE"
                    ElseIf ddl AndAlso u = "COUNTER" Then
                        s = "INTEGER PRIMARY KEY AUTOINCREMENT"
                        If i + 2 < b AndAlso t(i + 1).ToUpperInvariant = "PRIMARY" Then i += 2
                    End If
                    i += 1
                End If
                o.Append(s).Append(" ")
            End While
            Return Chain.Replace(o.ToString, Function(m) "CAST(" & m.Value.Replace(ChrW(1), "").Replace(ChrW(2), "") & " AS TEXT)")
        End Function

    End Class

    ' Jet's CDbl: a value that is no number is an error (the code tells numeric invoice numbers by it).
    <Global.Mono.Data.Sqlite.SqliteFunction(Name:="CDBL", Arguments:=1, FuncType:=Global.Mono.Data.Sqlite.FunctionType.Scalar)>
    Friend NotInheritable Class JetCDbl
        Inherits Global.Mono.Data.Sqlite.SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d As Double
            If args(0) Is Nothing OrElse IsDBNull(args(0)) Then Return DBNull.Value
            ' Text is parsed with the invariant culture whatever the system locale, whereas Jet's
            ' CDbl follows the locale. With NumberStyles.Any the comma is taken as a thousands
            ' separator, so '1,5' gives 15.
            If Double.TryParse(Convert.ToString(args(0), Global.System.Globalization.CultureInfo.InvariantCulture), Global.System.Globalization.NumberStyles.Any, Global.System.Globalization.CultureInfo.InvariantCulture, d) Then Return d
            Return New OleDbException("Data type mismatch in criteria expression.", Nothing)
        End Function
    End Class

End Namespace
