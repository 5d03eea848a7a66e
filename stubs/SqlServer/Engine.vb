' Stand-in for SQL Server (test use only): runs each T-SQL statement on SQLite, after rewriting
' the few T-SQL date functions and SCOPE_IDENTITY(); derives SQL Server column types for the results.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Public Enum ColumnKind
    Int
    Bit
    Dec
    Flt
    Dt
    Str
End Enum

Public Class ColType
    Public Kind As ColumnKind, Size As Integer, Prec As Integer, Scale As Integer, Identity As Boolean
End Class

Public Class ResultSet
    Public IsQuery As Boolean, Count As Long, CurCmd As Integer
    Public Names As New List(Of String), Types As New List(Of ColType), Rows As New List(Of Object())
End Class

Public Module Engine
    Public DbPath As String
    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    ' "[col] decimal(18,0) IDENTITY(1,1) [NOT NULL] PRIMARY KEY" -> "[col] INTEGER PRIMARY KEY AUTOINCREMENT /*decimal(18,0)*/"
    Const IdentityDecl = "(?<c>\[[^\]]+\]|""[^""]+""|\w+)\s+(?<t>\w+(?:\s*\(\s*\d+\s*(?:,\s*\d+\s*)?\))?)\s+IDENTITY(?:\s*\(\s*\d+\s*,\s*\d+\s*\))?(?:\s+NOT\s+NULL)?\s+PRIMARY\s+KEY"
    Const IdentityMark = "(\[[^\]]+\]|""[^""]+""|\w+)\s+INTEGER\s+PRIMARY\s+KEY\s+AUTOINCREMENT\s*/\*(.*?)\*/"
    ReadOnly Funcs As New HashSet(Of String) From {"DATEADD", "DATEDIFF", "DATEPART", "CONVERT", "SCOPE_IDENTITY"}

    Function Open() As SqliteConnection
        Dim c As New SqliteConnection("Data Source=" & DbPath & ";Pooling=False")
        c.Open()
        Return c
    End Function

    Sub Run(db As SqliteConnection, sql As String)
        Using cmd = db.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Creates the tables of src/CD.sql that the database lacks (all of CD.sql when it has no user tables).
    Sub EnsureSchema(db As SqliteConnection)
        Dim have As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Using cmd = db.CreateCommand()
            cmd.CommandText = "SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite_%'"
            Using r = cmd.ExecuteReader()
                Do While r.Read() : have.Add(r.GetString(0)) : Loop
            End Using
        End Using
        Dim file = FindSchema()
        If file Is Nothing Then
            If have.Count = 0 Then Console.Error.WriteLine("warning: src/CD.sql not found; the database has no tables")
            Return
        End If
        Dim text = Regex.Replace(IO.File.ReadAllText(file), "^\s*GO\s*$", ";", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
        Run(db, "BEGIN")
        For Each st In SplitTop(text, ";"c)
            If IsBlank(st) Then Continue For
            Dim m = Regex.Match(st, "CREATE\s+TABLE\s+(?:\[(?<n>[^\]]+)\]|""(?<n>[^""]+)""|(?<n>\w+))", RegexOptions.IgnoreCase)
            If have.Count > 0 AndAlso Not (m.Success AndAlso Not have.Contains(m.Groups("n").Value)) Then Continue For
            Try
                Run(db, SchemaRewrite(st))
            Catch ex As SqliteException
                Throw New InvalidDataException(file & ": " & ex.Message & " in:" & vbLf & st.Trim())
            End Try
        Next
        Run(db, "COMMIT")
    End Sub

    Function FindSchema() As String
        For Each start In {Directory.GetCurrentDirectory(), AppContext.BaseDirectory}
            Dim d = New DirectoryInfo(start)
            Do While d IsNot Nothing
                Dim f = Path.Combine(d.FullName, "src", "CD.sql")
                If IO.File.Exists(f) Then Return f
                d = d.Parent
            Loop
        Next
        Return Nothing
    End Function

    Function SchemaRewrite(st As String) As String
        ' Only IDENTITY columns declared PRIMARY KEY are rewritten, and the IDENTITY seed and
        ' increment are dropped, so new keys follow SQLite's AUTOINCREMENT numbering rather than
        ' the seed and step that SQL Server would honor.
        Return Regex.Replace(st, IdentityDecl, "${c} INTEGER PRIMARY KEY AUTOINCREMENT /*${t}*/", RegexOptions.IgnoreCase)
    End Function

    ' ---- scanning T-SQL text ----
    ' Returns the index just past a quoted name/string or comment starting at i, or i when none starts there.
    Function SkipQuoted(s As String, i As Integer) As Integer
        Dim c = s(i)
        If c = "'"c OrElse c = """"c OrElse c = "["c Then
            Dim close = If(c = "["c, "]"c, c), j = i + 1
            Do While j < s.Length
                If s(j) = close Then
                    If j + 1 < s.Length AndAlso s(j + 1) = close Then
                        j += 2
                        Continue Do
                    End If
                    Return j + 1
                End If
                j += 1
            Loop
            Return s.Length
        ElseIf c = "-"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "-"c Then
            Dim j = s.IndexOf(ChrW(10), i)
            Return If(j < 0, s.Length, j + 1)
        ElseIf c = "/"c AndAlso i + 1 < s.Length AndAlso s(i + 1) = "*"c Then
            Dim j = s.IndexOf("*/", i + 2, StringComparison.Ordinal)
            Return If(j < 0, s.Length, j + 2)
        End If
        Return i
    End Function

    ' Splits s from index start at sep where it stands outside quotes, comments and parentheses, up to the end
    ' (returns s.Length) or, when nested, up to the ")" closing an enclosing "(" (returns its index).
    Function Scan(s As String, start As Integer, sep As Char, parts As List(Of String), nested As Boolean) As Integer
        Dim depth = 0, i = start
        Do While i < s.Length
            Dim j = SkipQuoted(s, i)
            If j > i Then
                i = j
                Continue Do
            End If
            If s(i) = "("c Then depth += 1
            If s(i) = ")"c Then depth = If(nested, depth - 1, Math.Max(0, depth - 1))
            If depth < 0 OrElse (s(i) = sep AndAlso depth = 0) Then
                parts.Add(s.Substring(start, i - start))
                start = i + 1
                If depth < 0 Then Return i
            End If
            i += 1
        Loop
        parts.Add(s.Substring(start))
        Return s.Length
    End Function

    Function SplitTop(s As String, sep As Char) As List(Of String)
        Dim parts As New List(Of String)
        Scan(s, 0, sep, parts, False)
        Return parts
    End Function

    ' Index of the first character that is neither white space nor part of a comment.
    Function LeadSkip(s As String) As Integer
        Dim i = 0
        Do While i < s.Length
            If Char.IsWhiteSpace(s(i)) Then
                i += 1
            ElseIf s(i) = "-"c OrElse s(i) = "/"c Then
                Dim j = SkipQuoted(s, i)
                If j = i Then Exit Do
                i = j
            Else
                Exit Do
            End If
        Loop
        Return i
    End Function

    Function IsBlank(s As String) As Boolean
        Return LeadSkip(s) >= s.Length
    End Function

    ' TDS curCmd of a statement: SELECT 0xC1, INSERT 0xC3, DELETE 0xC4, UPDATE 0xC5, other 0.
    Function CmdOf(s As String) As Integer
        Select Case Regex.Match(s.Substring(LeadSkip(s)), "^[\s(]*(\w+)").Groups(1).Value.ToUpperInvariant()
            Case "SELECT", "WITH", "VALUES" : Return &HC1
            Case "INSERT", "REPLACE" : Return &HC3
            Case "DELETE" : Return &HC4
            Case "UPDATE" : Return &HC5
        End Select
        Return 0
    End Function

    ' Rewrites DATEADD, DATEDIFF, DATEPART, CONVERT(..., 111) and SCOPE_IDENTITY() into SQLite expressions.
    Function Rewrite(s As String) As String
        Dim sb As New StringBuilder, i = 0
        Do While i < s.Length
            Dim j = SkipQuoted(s, i)
            If j > i Then
                sb.Append(s, i, j - i)
                i = j
                Continue Do
            End If
            If Not (Char.IsLetter(s(i)) OrElse s(i) = "_"c OrElse s(i) = "@"c OrElse s(i) = "#"c) Then
                sb.Append(s(i))
                i += 1
                Continue Do
            End If
            j = i
            Do While j < s.Length AndAlso (Char.IsLetterOrDigit(s(j)) OrElse "_@#$".IndexOf(s(j)) >= 0) : j += 1 : Loop
            Dim word = s.Substring(i, j - i), k = j
            Do While k < s.Length AndAlso Char.IsWhiteSpace(s(k)) : k += 1 : Loop
            Dim args As New List(Of String)
            Dim close = If(k < s.Length AndAlso s(k) = "("c AndAlso Funcs.Contains(word.ToUpperInvariant()) AndAlso (i = 0 OrElse s(i - 1) <> "."c), Scan(s, k + 1, ","c, args, True), s.Length)
            If close >= s.Length Then
                sb.Append(word)
                i = j
                Continue Do
            End If
            args = args.Select(Function(a) Rewrite(a).Trim()).ToList()
            sb.Append(If(Translate(word.ToUpperInvariant(), args), word & "(" & String.Join(", ", args) & ")"))
            i = close + 1
        Loop
        Return sb.ToString()
    End Function

    ' The date units the project's SQL uses: DATEADD(d, ...), DATEPART(hour, ...), DATEDIFF(minute, ...).
    Function Unit(u As String) As String
        Select Case u.Trim().ToLowerInvariant()
            Case "day", "dd", "d" : Return "day"
            Case "hour", "hh" : Return "hour"
            Case "minute", "mi", "n" : Return "minute"
        End Select
        Return ""
    End Function

    Function Translate(f As String, a As List(Of String)) As String
        ' Only the forms below are translated; any other unit, style or argument count returns
        ' Nothing, and Rewrite then passes the call on unchanged to SQLite, whereas SQL Server
        ' supports many more units and styles.
        Select Case f
            Case "SCOPE_IDENTITY"
                If a.Count = 1 AndAlso a(0) = "" Then Return "last_insert_rowid()"
            Case "DATEADD"
                ' The result is text to whole seconds, so the input's milliseconds are lost,
                ' unlike SQL Server's DATEADD, which returns a datetime that keeps them.
                If a.Count = 3 AndAlso Unit(a(0)) = "day" Then Return $"strftime('%Y-%m-%d %H:%M:%S', {a(2)}, printf('%+d days', {a(1)}))"
            Case "DATEPART"
                If a.Count = 2 AndAlso Unit(a(0)) = "hour" Then Return $"CAST(strftime('%H', {a(1)}) AS INTEGER)"
            Case "DATEDIFF"
                ' Minute boundaries crossed, as SQL Server counts them.
                If a.Count = 3 AndAlso Unit(a(0)) = "minute" Then Return $"((CAST(strftime('%s', {a(2)}) AS INTEGER) / 60) - (CAST(strftime('%s', {a(1)}) AS INTEGER) / 60))"
            Case "CONVERT"
                If a.Count <> 3 OrElse a(2) <> "111" Then Return Nothing
                Dim m = Regex.Match(a(0), "^n?(var)?char\s*(\(\s*(\d+)\s*\))?$", RegexOptions.IgnoreCase)
                If m.Success Then Return $"substr(strftime('%Y/%m/%d', {a(1)}), 1, {If(m.Groups(3).Success, m.Groups(3).Value, "30")})"
        End Select
        Return Nothing
    End Function

    ' ---- running a statement ----
    Function Exec(db As SqliteConnection, stmt As String, prms As List(Of KeyValuePair(Of String, Object))) As ResultSet
        Dim res As New ResultSet With {.CurCmd = CmdOf(stmt)}
        Dim origin As New List(Of String())
        Using cmd = db.CreateCommand()
            cmd.CommandText = Rewrite(stmt)
            For Each p In prms : cmd.Parameters.AddWithValue(p.Key, If(p.Value, DBNull.Value)) : Next
            Using r = cmd.ExecuteReader()
                res.IsQuery = r.FieldCount > 0
                If res.IsQuery Then
                    Dim sch = r.GetSchemaTable()
                    For i = 0 To r.FieldCount - 1
                        res.Names.Add(r.GetName(i))
                        origin.Add({TryCast(sch.Rows(i)("BaseTableName"), String), TryCast(sch.Rows(i)("BaseColumnName"), String)})
                    Next
                    Do While r.Read()
                        Dim v(r.FieldCount - 1) As Object
                        r.GetValues(v)
                        For i = 0 To v.Length - 1
                            If v(i) Is DBNull.Value Then v(i) = Nothing
                        Next
                        res.Rows.Add(v)
                    Loop
                End If
                res.Count = If(res.IsQuery, res.Rows.Count, r.RecordsAffected)
            End Using
        End Using
        Dim decls As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
        For i = 0 To origin.Count - 1
            res.Types.Add(If(FromDecl(DeclOf(db, decls, origin(i)(0), origin(i)(1))), FromValues(res.Rows, i)))
        Next
        Return res
    End Function

    ' Declared type of table.col as written in the schema ("identity <type>" for a rewritten IDENTITY column).
    Function DeclOf(db As SqliteConnection, cache As Dictionary(Of String, Dictionary(Of String, String)), table As String, col As String) As String
        If String.IsNullOrEmpty(table) OrElse String.IsNullOrEmpty(col) Then Return Nothing
        Dim cols As Dictionary(Of String, String) = Nothing
        If Not cache.TryGetValue(table, cols) Then
            cols = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Using cmd = db.CreateCommand()
                cmd.CommandText = "SELECT name, type FROM pragma_table_info($t)"
                cmd.Parameters.AddWithValue("$t", table)
                Using r = cmd.ExecuteReader()
                    Do While r.Read() : cols(r.GetString(0)) = r.GetString(1) : Loop
                End Using
                cmd.CommandText = "SELECT sql FROM sqlite_master WHERE name = $t"
                For Each m As Match In Regex.Matches(If(TryCast(cmd.ExecuteScalar(), String), ""), IdentityMark, RegexOptions.IgnoreCase)
                    cols(m.Groups(1).Value.Trim("[]""".ToCharArray())) = "identity " & m.Groups(2).Value
                Next
            End Using
            cache(table) = cols
        End If
        Dim d As String = Nothing
        cols.TryGetValue(col, d)
        Return d
    End Function

    Function FromDecl(decl As String) As ColType
        If String.IsNullOrWhiteSpace(decl) Then Return Nothing
        Dim t As New ColType, d = decl.ToLowerInvariant().Replace(" ", "")
        If d.StartsWith("identity") Then
            t.Identity = True
            d = d.Substring(8)
        End If
        Dim m = Regex.Match(d, "^\[?(\w+)\]?(?:\((\w+)(?:,(\d+))?\))?")
        Dim a1 As Integer, hasA1 = Integer.TryParse(m.Groups(2).Value, a1)
        Select Case m.Groups(1).Value
            Case "int" : t.Kind = ColumnKind.Int : t.Size = 4
            Case "bit" : t.Kind = ColumnKind.Bit
            Case "decimal"
                t.Kind = ColumnKind.Dec
                t.Prec = If(hasA1, Math.Max(1, Math.Min(38, a1)), 18)
                t.Scale = Math.Min(t.Prec, Val(m.Groups(3).Value))
            Case "datetime" : t.Kind = ColumnKind.Dt
            ' Every declared type other than int, bit, decimal and datetime is reported as a
            ' string, so bigint, float or smalldatetime columns differ from SQL Server. The length
            ' is doubled as for nvarchar, varchar included, and a missing length or max gives
            ' 8000.
            Case Else : t.Kind = ColumnKind.Str : t.Size = If(hasA1 AndAlso a1 > 0 AndAlso a1 < 4000, a1 * 2, 8000)
        End Select
        Return t
    End Function

    ' Type of an expression column, from its values: text (or blob) -> nvarchar(4000), real -> float, integer -> bigint.
    Function FromValues(rows As List(Of Object()), i As Integer) As ColType
        Dim types = rows.Select(Function(r) r(i)).Where(Function(v) v IsNot Nothing).Select(Function(v) v.GetType()).Distinct().ToList()
        ' An expression column that is all NULL or holds any text becomes a string column, whereas
        ' SQL Server types an expression from its operands, not from the rows returned.
        If types.Count = 0 OrElse types.Contains(GetType(String)) OrElse types.Contains(GetType(Byte())) Then Return New ColType With {.Kind = ColumnKind.Str, .Size = 8000}
        Return New ColType With {.Kind = If(types.Contains(GetType(Double)), ColumnKind.Flt, ColumnKind.Int), .Size = 8}
    End Function

    ' ---- datetime text ----
    Function DateText(d As DateTime) As String
        Return d.ToString(If(d.Millisecond <> 0, "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss"), Inv)
    End Function

    ReadOnly DateFormats As String() = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-dd", "yyyy-MM-dd HH:mm",
        "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss"}

    Function ParseDate(v As Object) As DateTime
        If TypeOf v Is DateTime Then Return v
        Dim d As DateTime
        ' Only these exact text forms are read as dates, while SQL Server accepts more, such as
        ' month names; the error text mimics SQL Server's conversion message.
        If TypeOf v Is String AndAlso DateTime.TryParseExact(v, DateFormats, Inv, DateTimeStyles.None, d) Then Return d
        Throw New FormatException("Conversion failed when converting '" & Convert.ToString(v, Inv) & "' to datetime.")
    End Function
End Module
