' Part of the plain SQL Server stand-in for this program: rewrites the T-SQL idioms the program's statements use into
' SQLite, and loads the program's database script (every *.sql file of the folder, in name order).
Public Class Token
    Public Kind As Char ' s string, i identifier/keyword, v @variable, n number, w space/comment, p punctuation
    Public Text As String
    Public Sub New(kind As Char, text As String)
        Me.Kind = kind
        Me.Text = text
    End Sub
    Public Function IsWord(ParamArray words As String()) As Boolean
        Return Kind = "i"c AndAlso words.Any(Function(x) x.Equals(Text, StringComparison.OrdinalIgnoreCase))
    End Function
End Class

''' <summary>A stored procedure the database script or a client created: its parameters (name and default
''' text, Nothing when it has none) and the statements of its body.</summary>
Public Class StoredProcedure
    Public Name As String
    Public ReadOnly Parameters As New List(Of KeyValuePair(Of String, String))
    Public Body As String
End Class

''' <summary>A scalar function the database script created: CREATE FUNCTION name (@param type, ...) RETURNS type AS
''' [BEGIN] RETURN expression [END]. A call runs its expression with the parameters bound (SqlFunctions' sql_udf).</summary>
Public Class UserFunction
    Public Name As String
    Public ReadOnly Parameters As New List(Of KeyValuePair(Of String, String)) ' name and type
    Public ReturnType As String
    Public Body As String ' the RETURN expression, T-SQL
    Public Translated As String ' the same made SQLite's, at the first call
End Class

Public Module TSql
    Public ReadOnly Procedures As New Dictionary(Of String, StoredProcedure)(StringComparer.OrdinalIgnoreCase)
    Public ReadOnly Functions As New Dictionary(Of String, UserFunction)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>Column names of text columns in the loaded schema (for telling string + from numeric +).</summary>
    Public ReadOnly TextColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly StringFunctions As String() = {"sql_left", "sql_right", "substring", "substr", "ltrim", "rtrim", "replace", "upper", "lower", "trim"}
    Private ReadOnly SegmentBreaks As String() = {"SELECT", "FROM", "WHERE", "AND", "OR", "AS", "ON", "WHEN", "THEN", "ELSE", "END", "SET", "BY", "IN", "LIKE", "IS", "NOT", "BETWEEN", "VALUES", "JOIN", "HAVING", "UNION", "ORDER", "GROUP", "CASE", "INTO"}
    Private ReadOnly NowSql As String = "(strftime('%Y-%m-%d %H:%M:%f','now','localtime'))"

    Public Function Tokenize(sql As String) As List(Of Token)
        Dim list As New List(Of Token)
        Dim i = 0, n = sql.Length
        While i < n
            Dim c = sql(i)
            Dim nextChar = If(i + 1 < n, sql(i + 1), ChrW(0))
            Dim j = i + 1
            If Char.IsWhiteSpace(c) Then
                While j < n AndAlso Char.IsWhiteSpace(sql(j)) : j += 1 : End While
                list.Add(New Token("w"c, sql.Substring(i, j - i)))
            ElseIf c = "-"c AndAlso nextChar = "-"c Then
                While j < n AndAlso sql(j) <> vbLf : j += 1 : End While
                list.Add(New Token("w"c, " "))
            ElseIf c = "/"c AndAlso nextChar = "*"c Then
                j = sql.IndexOf("*/", i + 2)
                j = If(j < 0, n, j + 2)
                list.Add(New Token("w"c, " "))
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nextChar = "'"c) Then
                Dim start = If(c = "'"c, i, i + 1)
                j = start + 1
                While j < n
                    If sql(j) = "'"c Then
                        If j + 1 < n AndAlso sql(j + 1) = "'"c Then j += 2 Else Exit While
                    Else
                        j += 1
                    End If
                End While
                j = Math.Min(j + 1, n)
                list.Add(New Token("s"c, sql.Substring(start, j - start)))
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c)
                While j < n AndAlso sql(j) <> close : j += 1 : End While
                list.Add(New Token("i"c, """" & sql.Substring(i + 1, Math.Min(j, n) - i - 1).Replace("""", """""") & """"))
                j = Math.Min(j + 1, n)
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse "_@#$".IndexOf(sql(j)) >= 0) : j += 1 : End While
                list.Add(New Token(If(c = "@"c, "v"c, "i"c), sql.Substring(i, j - i)))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nextChar)) Then
                While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                list.Add(New Token("n"c, sql.Substring(i, j - i)))
            Else
                Dim two = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "!=" OrElse two = "||" Then j = i + 2
                list.Add(New Token("p"c, sql.Substring(i, j - i)))
            End If
            i = j
        End While
        Return list
    End Function

    ''' <summary>The statements of a batch or script: separated by ';', by GO on a line of its own (a CREATE
    ''' PROCEDURE runs to GO or the end, as in SQL Server), or by the word that starts the next statement.</summary>
    Public Function Split(sql As String) As List(Of String)
        Dim result As New List(Of String)
        Dim current As New StringBuilder
        Dim tokens = Tokenize(sql)
        ' head: the statement's first word; body: its SET/VALUES/SELECT part has begun; whole: a statement not split by words
        Dim depth = 0, head = "", body = False, whole = False
        For k = 0 To tokens.Count - 1
            Dim t = tokens(k)
            Dim isGo = t.IsWord("GO") AndAlso (k = 0 OrElse tokens(k - 1).Text.Contains(vbLf)) AndAlso (k = tokens.Count - 1 OrElse tokens(k + 1).Text.Contains(vbLf))
            Dim startsNext = depth = 0 AndAlso head <> "" AndAlso Not whole AndAlso StartsStatement(t, At(tokens, PrevSig(tokens, k)), head, body)
            If isGo OrElse startsNext OrElse (t.Kind = "p"c AndAlso t.Text = ";" AndAlso Not Regex.IsMatch(current.ToString(), "^\s*CREATE\s+(PROC|FUNCTION)", RegexOptions.IgnoreCase)) Then
                If current.ToString().Trim() <> "" Then result.Add(current.ToString())
                current.Clear()
                depth = 0 : head = "" : body = False : whole = False
                If Not startsNext Then Continue For
            End If
            current.Append(t.Text)
            If IsP(tokens, k, "(") Then depth += 1
            If IsP(tokens, k, ")") Then depth -= 1
            If head = "" AndAlso t.Kind = "i"c Then
                head = t.Text.ToUpperInvariant()
                Dim second = At(tokens, NextSig(tokens, k))
                whole = t.IsWord("IF", "WHILE", "ELSE", "GRANT", "REVOKE", "DENY") OrElse (t.IsWord("CREATE") AndAlso second.IsWord("PROC", "PROCEDURE", "VIEW", "TRIGGER", "FUNCTION")) OrElse
                    (t.IsWord("BEGIN") AndAlso Not second.IsWord("TRAN", "TRANSACTION"))
            End If
            ' INSERT ... VALUES or INSERT ... (SELECT ...) has its body
            If (depth = 0 AndAlso t.IsWord("VALUES")) OrElse (head = "INSERT" AndAlso depth = 1 AndAlso IsP(tokens, k, "(") AndAlso At(tokens, NextSig(tokens, k)).IsWord("SELECT")) Then body = True
        Next
        If current.ToString().Trim() <> "" Then result.Add(current.ToString())
        Return result
    End Function

    ''' <summary>Whether the word t, at the outer level of a statement that began with head, starts a new statement.</summary>
    Private Function StartsStatement(t As Token, prev As Token, head As String, ByRef body As Boolean) As Boolean
        If Not t.IsWord("SELECT", "INSERT", "UPDATE", "DELETE", "DECLARE", "SET", "EXEC", "EXECUTE", "CREATE", "DROP", "TRUNCATE") Then Return False
        If prev.IsWord("UNION", "ALL", "EXCEPT", "INTERSECT", "THEN", "FOR", "AS") OrElse prev.Text = "(" Then Return False
        If (prev.IsWord("ON") AndAlso t.IsWord("DELETE", "UPDATE")) OrElse (prev.IsWord("DELETE", "UPDATE") AndAlso t.IsWord("SET")) Then Return False ' ON DELETE SET NULL
        If Not body AndAlso ((head = "INSERT" AndAlso t.IsWord("SELECT", "EXEC", "EXECUTE")) OrElse (head = "UPDATE" AndAlso t.IsWord("SET")) OrElse head = "WITH") Then
            body = True
            Return False
        End If
        Return True
    End Function

    Private Function NextSig(tokens As List(Of Token), k As Integer) As Integer
        k += 1
        While k < tokens.Count AndAlso tokens(k).Kind = "w"c : k += 1 : End While
        Return k
    End Function

    Private Function PrevSig(tokens As List(Of Token), k As Integer) As Integer
        k -= 1
        While k >= 0 AndAlso tokens(k).Kind = "w"c : k -= 1 : End While
        Return k
    End Function

    Private Function At(tokens As List(Of Token), k As Integer) As Token
        Return If(k >= 0 AndAlso k < tokens.Count, tokens(k), New Token("w"c, ""))
    End Function

    Private Function IsP(tokens As List(Of Token), k As Integer, text As String) As Boolean
        Return k >= 0 AndAlso k < tokens.Count AndAlso tokens(k).Kind = "p"c AndAlso tokens(k).Text = text
    End Function

    ''' <summary>Index of the parenthesis that closes the one at k.</summary>
    Private Function Closing(tokens As List(Of Token), k As Integer) As Integer
        Dim depth = 0
        For m = k To tokens.Count - 1
            If IsP(tokens, m, "(") Then depth += 1
            If IsP(tokens, m, ")") Then depth -= 1 : If depth = 0 Then Return m
        Next
        Return tokens.Count - 1
    End Function

    Private Function Join(tokens As IEnumerable(Of Token)) As String
        Return String.Concat(tokens.Select(Function(t) t.Text))
    End Function

    ''' <summary>The last part of a name such as [dbo].[name] or dbo.name at token k; k ends on what follows it.</summary>
    Private Function ObjectName(t As List(Of Token), ByRef k As Integer) As String
        Dim name = ""
        While IsP(t, k, ".") : k = NextSig(t, k) : End While ' ..name: in the current database
        While At(t, k).Kind = "i"c
            name = t(k).Text.Trim(""""c)
            k = NextSig(t, k)
            If Not IsP(t, k, ".") Then Exit While
            While IsP(t, k, ".") : k = NextSig(t, k) : End While
        End While
        Return name
    End Function

    ''' <summary>The pieces between the commas outside parentheses, each from its first non-space token.</summary>
    Private Function CommaList(t As List(Of Token)) As List(Of List(Of Token))
        Dim parts As New List(Of List(Of Token)) From {New List(Of Token)}
        Dim depth = 0
        For k = 0 To t.Count - 1
            If IsP(t, k, "(") Then depth += 1
            If IsP(t, k, ")") Then depth -= 1
            If depth = 0 AndAlso IsP(t, k, ",") Then
                parts.Add(New List(Of Token))
            ElseIf t(k).Kind <> "w"c OrElse parts.Last().Count > 0 Then
                parts.Last().Add(t(k))
            End If
        Next
        Return parts.Where(Function(p) p.Count > 0).ToList()
    End Function

    ''' <summary>CREATE PROC[EDURE] name [(]@param type [= default] [OUTPUT], ...[)] AS body.</summary>
    Public Function ParseProcedure(sql As String) As StoredProcedure
        Dim t = Tokenize(sql)
        Dim k = NextSig(t, NextSig(t, NextSig(t, -1)))
        Dim proc As New StoredProcedure With {.Name = ObjectName(t, k)}
        Dim asAt = t.FindIndex(Math.Min(k, t.Count), Function(x) x.IsWord("AS"))
        If proc.Name = "" OrElse asAt < 0 Then Throw New FormatException("Incorrect syntax near 'PROCEDURE'.")
        For Each part In CommaList(If(IsP(t, k, "("), t.GetRange(k + 1, Closing(t, k) - k - 1), t.GetRange(k, asAt - k)))
            Dim equals = part.FindIndex(Function(x) x.Kind = "p"c AndAlso x.Text = "=")
            Dim defaultText = If(equals < 0, Nothing, Join(part.Skip(equals + 1).Where(Function(x) Not x.IsWord("OUTPUT", "OUT", "READONLY"))))
            proc.Parameters.Add(New KeyValuePair(Of String, String)(part(0).Text, defaultText))
        Next
        proc.Body = Join(t.Skip(asAt + 1))
        Return proc
    End Function

    ''' <summary>CREATE FUNCTION name (@param type, ...) RETURNS type AS [BEGIN] RETURN expression [END].</summary>
    Public Function ParseFunction(sql As String) As UserFunction
        Dim t = Tokenize(sql)
        Dim k = NextSig(t, NextSig(t, NextSig(t, -1)))
        Dim fn As New UserFunction With {.Name = ObjectName(t, k)}
        Dim returnsAt = t.FindIndex(Math.Min(k, t.Count), Function(x) x.IsWord("RETURNS"))
        Dim asAt = If(returnsAt < 0, -1, t.FindIndex(returnsAt, Function(x) x.IsWord("AS")))
        Dim body = Regex.Match(If(asAt < 0, "", Join(t.Skip(asAt + 1))), "^\s*(BEGIN\s+)?RETURN\b(?<e>.*?)(?(1)\bEND)[\s;]*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If fn.Name = "" OrElse Not IsP(t, k, "(") OrElse Not body.Success Then Throw New FormatException("Incorrect syntax near 'FUNCTION' (the stand-in takes a scalar function whose body is RETURN expression).")
        For Each part In CommaList(t.GetRange(k + 1, Closing(t, k) - k - 1))
            fn.Parameters.Add(New KeyValuePair(Of String, String)(part(0).Text, Join(part.Skip(1)).Replace(" ", "").Replace("""", "")))
        Next
        fn.ReturnType = Join(t.GetRange(returnsAt + 1, asAt - returnsAt - 1)).Replace(" ", "").Replace("""", "")
        fn.Body = body.Groups("e").Value
        Return fn
    End Function

    ''' <summary>The procedure an EXEC[UTE] [@status =] name [@param =] value [OUTPUT], ... statement (or a statement
    ''' starting with a name) calls; each value's text goes to args under its parameter's name, "" when by position.</summary>
    Public Function ParseExec(sql As String, args As List(Of KeyValuePair(Of String, String))) As String
        Dim t = Tokenize(sql)
        Dim k = NextSig(t, -1)
        If At(t, k).IsWord("EXEC", "EXECUTE") Then k = NextSig(t, k)
        If At(t, k).Kind = "v"c AndAlso IsP(t, NextSig(t, k), "=") Then k = NextSig(t, NextSig(t, k))
        Dim name = ObjectName(t, k)
        For Each part In CommaList(t.GetRange(Math.Min(k, t.Count), t.Count - Math.Min(k, t.Count)))
            Dim named = part(0).Kind = "v"c AndAlso IsP(part, NextSig(part, 0), "=")
            Dim value = part.Skip(If(named, NextSig(part, NextSig(part, 0)), 0)).Where(Function(x) Not x.IsWord("OUTPUT", "OUT"))
            args.Add(New KeyValuePair(Of String, String)(If(named, part(0).Text, ""), Join(value)))
        Next
        Return name
    End Function

    ''' <summary>DECLARE @name [AS] type [= value], ...: each variable's name, type and value text (Nothing when none).</summary>
    Public Function ParseDeclare(sql As String) As List(Of String())
        Dim t = Tokenize(sql)
        Dim k = NextSig(t, NextSig(t, -1))
        Dim result As New List(Of String())
        For Each part In CommaList(t.GetRange(Math.Min(k, t.Count), t.Count - Math.Min(k, t.Count)))
            Dim equals = part.FindIndex(Function(x) x.Kind = "p"c AndAlso x.Text = "=")
            Dim typeText = Join(part.Skip(1).Take(If(equals < 0, part.Count, equals) - 1)).Trim()
            typeText = Regex.Replace(typeText, "^AS\s+", "", RegexOptions.IgnoreCase)
            If Regex.IsMatch(typeText, "^n?(var)?char$", RegexOptions.IgnoreCase) Then typeText &= "(1)" ' as SQL Server: a DECLAREd char without a length holds one character
            result.Add({part(0).Text, typeText, If(equals < 0, Nothing, Join(part.Skip(equals + 1)))})
        Next
        Return result
    End Function

    ''' <summary>A date written in the statement becomes the form the database keeps dates in.</summary>
    Private Function NormalizeDateLiteral(literal As String) As String
        Dim inner = literal.Substring(1, literal.Length - 2)
        Return If(SqlFunctions.DateWritten.IsMatch(inner), "'" & SqlFunctions.NormalizeDateText(inner) & "'", literal)
    End Function

    ''' <summary>Rewrites one T-SQL statement into SQLite.</summary>
    Public Function Translate(sql As String) As String
        If Regex.IsMatch(sql, "^\s*CREATE\s+TABLE\s+#", RegexOptions.IgnoreCase) Then sql = Regex.Replace(sql, "^\s*CREATE\s+TABLE", "CREATE TEMP TABLE", RegexOptions.IgnoreCase)
        Return If(Regex.IsMatch(sql, "^\s*CREATE\s+(TEMP\s+)?TABLE\b", RegexOptions.IgnoreCase), CreateTable(sql), Rewrite(sql))
    End Function

    Private Function Rewrite(sql As String) As String
        Dim t = Tokenize(sql)
        Dim k = 0
        While k < t.Count
            Dim tok = t(k)
            Dim nx = NextSig(t, k)
            If tok.Kind = "s"c Then
                tok.Text = NormalizeDateLiteral(tok.Text)
            ElseIf tok.IsWord("dbo", """dbo""") AndAlso IsP(t, nx, ".") Then
                ' dbo.Table, Database.dbo.Table
                Dim p = PrevSig(t, k)
                If IsP(t, p, ".") AndAlso PrevSig(t, p) >= 0 Then
                    Dim databaseAt = PrevSig(t, p)
                    t.RemoveRange(databaseAt, k - databaseAt)
                    k = databaseAt
                    Continue While
                End If
                t.RemoveRange(k, nx - k + 1)
                Continue While
            ElseIf tok.IsWord("SELECT") Then
                AssignedAliases(t, k)
            ElseIf tok.Kind = "i"c AndAlso tok.Text.StartsWith("#") Then
                tok.Text = """" & tok.Text & """" ' #temp table
            ElseIf tok.IsWord("INSERT") Then
                ' INSERT [INTO] t [(columns)] (SELECT ...): SQLite takes the SELECT without its parentheses
                Dim m = If(At(t, nx).IsWord("INTO"), NextSig(t, nx), nx)
                ObjectName(t, m)
                If IsP(t, m, "(") AndAlso Not At(t, NextSig(t, m)).IsWord("SELECT") Then m = NextSig(t, Closing(t, m))
                If IsP(t, m, "(") AndAlso At(t, NextSig(t, m)).IsWord("SELECT") Then
                    t.RemoveAt(Closing(t, m))
                    t.RemoveAt(m)
                End If
            ElseIf tok.IsWord("UPDATE") AndAlso Not At(t, PrevSig(t, k)).IsWord("ON") Then
                ' UPDATE t SET t.col = ...: SQLite takes the column without its table
                Dim m = nx
                While m < t.Count AndAlso Not t(m).IsWord("SET") : m = NextSig(t, m) : End While
                Do
                    m = NextSig(t, m)
                    If At(t, m).Kind = "i"c AndAlso IsP(t, NextSig(t, m), ".") AndAlso IsP(t, NextSig(t, NextSig(t, NextSig(t, m))), "=") Then t.RemoveRange(m, NextSig(t, m) - m + 1)
                    While m < t.Count AndAlso Not IsP(t, m, ",") AndAlso Not IsP(t, m, ";") AndAlso Not t(m).IsWord("FROM", "WHERE")
                        m = If(IsP(t, m, "("), Closing(t, m) + 1, m + 1)
                    End While
                Loop While IsP(t, m, ",")
            ElseIf tok.IsWord("DELETE") AndAlso At(t, nx).Kind = "i"c AndAlso Not At(t, nx).IsWord("FROM") AndAlso Not At(t, NextSig(t, nx)).IsWord("FROM") Then
                t.Insert(k + 1, New Token("i"c, " FROM")) ' T-SQL lets FROM out: DELETE Table WHERE ...
            ElseIf tok.IsWord("WITH") AndAlso IsP(t, nx, "(") AndAlso At(t, NextSig(t, nx)).IsWord("NOLOCK", "UPDLOCK", "HOLDLOCK") Then
                t.RemoveRange(k, Closing(t, nx) - k + 1)
                Continue While
            ElseIf IsP(t, k, "(") AndAlso At(t, nx).IsWord("NOLOCK") Then
                t.RemoveRange(k, Closing(t, k) - k + 1)
                Continue While
            ElseIf tok.Kind = "i"c AndAlso IsP(t, nx, "(") AndAlso Not tok.IsWord("TOP") Then
                Dim arg = NextSig(t, nx)
                If Functions.ContainsKey(tok.Text.Trim(""""c)) Then
                    ' udf_X(a, b) -> sql_udf('udf_X', a, b)
                    t.Insert(nx + 1, New Token("s"c, "'" & tok.Text.Trim(""""c) & "'" & If(IsP(t, arg, ")"), "", ",")))
                    tok.Text = "sql_udf"
                ElseIf tok.IsWord("ISNULL") Then
                    tok.Text = "ifnull"
                ElseIf tok.IsWord("LEFT", "RIGHT") Then
                    tok.Text = "sql_" & tok.Text.ToLowerInvariant()
                ElseIf tok.IsWord("DATEADD", "DATEDIFF", "DATEPART", "DATENAME") AndAlso At(t, arg).Kind = "i"c Then
                    t(arg) = New Token("s"c, "'" & t(arg).Text.ToLowerInvariant() & "'")
                    If tok.IsWord("DATEDIFF") Then
                        ' DATEDIFF is an int: CAST(... AS INTEGER) makes it compare with '1' as a number, as SQL Server does.
                        t.Insert(Closing(t, nx) + 1, New Token("i"c, " AS INTEGER)"))
                        t.InsertRange(k, {New Token("i"c, "CAST"), New Token("p"c, "(")})
                        k += 2
                    End If
                ElseIf tok.IsWord("CONVERT") Then
                    ' CONVERT(type, expr[, style]) -> convert('type', expr[, style])
                    Dim comma = arg
                    Dim close = Closing(t, nx)
                    While comma < close AndAlso Not IsP(t, comma, ",") : comma = If(IsP(t, comma, "("), Closing(t, comma) + 1, comma + 1) : End While
                    Dim typeText = Join(t.GetRange(arg, comma - arg)).Replace(" ", "").Replace("""", "")
                    t.RemoveRange(arg, comma - arg)
                    t.Insert(arg, New Token("s"c, "'" & typeText & "'"))
                ElseIf tok.IsWord("CAST") Then
                    ' CAST(expr AS type) -> convert('type', expr), but for the integer types
                    Dim close = Closing(t, nx)
                    Dim asAt = -1, m = arg
                    While m < close
                        If t(m).IsWord("AS") Then asAt = m
                        m = If(IsP(t, m, "("), Closing(t, m) + 1, m + 1)
                    End While
                    Dim typeText = If(asAt > 0, Join(t.GetRange(asAt + 1, close - asAt - 1)).Replace(" ", "").Replace("""", ""), "")
                    If {"int", "bigint", "smallint", "tinyint"}.Contains(typeText.ToLowerInvariant()) Then
                        ' SQLite's own CAST to INTEGER: a view's column so made compares with '15' as a number.
                        t.RemoveRange(asAt + 1, close - asAt - 1)
                        t.InsertRange(asAt + 1, {New Token("w"c, " "), New Token("i"c, "INTEGER")})
                    ElseIf asAt > 0 Then
                        t.RemoveRange(asAt, close - asAt)
                        t.InsertRange(arg, {New Token("s"c, "'" & typeText & "'"), New Token("p"c, ","), New Token("w"c, " ")})
                        tok.Text = "convert"
                    End If
                End If
            ElseIf tok.IsWord("TOP") AndAlso At(t, PrevSig(t, k)).IsWord("SELECT", "DISTINCT", "ALL") Then
                ' SELECT TOP n ... -> SELECT ... LIMIT n, at the end of this SELECT
                Dim countEnd = nx
                If IsP(t, nx, "(") Then countEnd = Closing(t, nx)
                Dim count = Join(t.GetRange(nx, countEnd - nx + 1))
                Dim after = NextSig(t, countEnd)
                Dim percent = At(t, after).IsWord("PERCENT")
                If percent Then countEnd = after
                If At(t, NextSig(t, countEnd)).IsWord("WITH") AndAlso At(t, NextSig(t, NextSig(t, countEnd))).IsWord("TIES") Then countEnd = NextSig(t, NextSig(t, countEnd))
                t.RemoveRange(k, countEnd - k + 1)
                If Not percent Then
                    Dim depth = 0, m = k
                    While m < t.Count
                        If IsP(t, m, "(") Then depth += 1
                        If IsP(t, m, ")") Then depth -= 1 : If depth < 0 Then Exit While
                        If depth = 0 AndAlso (IsP(t, m, ";") OrElse t(m).IsWord("UNION", "EXCEPT", "INTERSECT")) Then Exit While
                        m += 1
                    End While
                    t.Insert(m, New Token("i"c, " LIMIT " & count & " "))
                End If
                Continue While
            End If
            k += 1
        End While
        StringConcatenation(t)
        NestedJoins(t)
        NumberComparisons(t)
        Return Join(t)
    End Function

    ''' <summary>SQL Server compares a number with a string as numbers; SQLite does so only where a column's type says so. An
    ''' expression compared with a number (ISNULL(x, 0) = 5, LEFT(x, 3) IN (123)), and a numeric string compared with
    ''' ISNULL(x, number), get the CAST that makes SQLite compare them as numbers.</summary>
    Private Sub NumberComparisons(t As List(Of Token))
        For k = 0 To t.Count - 1
            Dim l = PrevSig(t, k), r = NextSig(t, k)
            If t(k).Kind = "p"c AndAlso {"=", "<>", "!=", "<", ">", "<=", ">="}.Contains(t(k).Text) AndAlso IsP(t, l, ")") Then
                Dim number = If(IsP(t, r, "-"), NextSig(t, r), r)
                If At(t, number).Kind = "n"c Then
                    t(number).Text = "CAST(" & If(number = r, "", "-") & t(number).Text & " AS NUMERIC)"
                    If number <> r Then t(r).Text = ""
                ElseIf At(t, r).Kind = "s"c AndAlso Double.TryParse(t(r).Text.Trim("'"c), NumberStyles.Float, CultureInfo.InvariantCulture, Nothing) AndAlso
                        At(t, PrevSig(t, Opening(t, l))).IsWord("ifnull") AndAlso At(t, PrevSig(t, l)).Kind = "n"c Then
                    t(r).Text = "CAST(" & t(r).Text & " AS NUMERIC)"
                End If
            ElseIf t(k).IsWord("IN") AndAlso IsP(t, r, "(") AndAlso IsP(t, If(At(t, l).IsWord("NOT"), PrevSig(t, l), l), ")") Then
                Dim items = t.GetRange(r + 1, Closing(t, r) - r - 1).Where(Function(x) x.Kind <> "w"c).ToList()
                If items.Count = 0 OrElse Not items.All(Function(x) x.Kind = "n"c OrElse x.Text = "," OrElse x.Text = "-") Then Continue For
                Dim close = If(At(t, l).IsWord("NOT"), PrevSig(t, l), l), open = Opening(t, close)
                Dim fn = PrevSig(t, open)
                Dim start = If(At(t, fn).Kind = "i"c AndAlso Not SegmentBreaks.Any(Function(b) t(fn).IsWord(b)), fn, open)
                t(start).Text = "CAST(" & t(start).Text
                t(close).Text &= " AS NUMERIC)"
            End If
        Next
    End Sub

    ''' <summary>Index of the parenthesis that opens the one that closes at k.</summary>
    Private Function Opening(tokens As List(Of Token), k As Integer) As Integer
        Dim depth = 0
        For m = k To 0 Step -1
            If IsP(tokens, m, ")") Then depth += 1
            If IsP(tokens, m, "(") Then depth -= 1 : If depth = 0 Then Return m
        Next
        Return 0
    End Function

    ''' <summary>T-SQL's "alias = expr" items of the select list of the SELECT at k become "expr AS alias".</summary>
    Private Sub AssignedAliases(t As List(Of Token), k As Integer)
        Dim m = NextSig(t, k)
        If At(t, m).IsWord("DISTINCT", "ALL") Then m = NextSig(t, m)
        If At(t, m).IsWord("TOP") Then
            m = NextSig(t, m)
            m = NextSig(t, If(IsP(t, m, "("), Closing(t, m), m))
            If At(t, m).IsWord("PERCENT") Then m = NextSig(t, m)
            If At(t, m).IsWord("WITH") AndAlso At(t, NextSig(t, m)).IsWord("TIES") Then m = NextSig(t, NextSig(t, m))
        End If
        Do
            Dim e = m
            While e < t.Count AndAlso Not (IsP(t, e, ",") OrElse IsP(t, e, ")") OrElse IsP(t, e, ";") OrElse t(e).IsWord("FROM", "INTO", "WHERE", "GROUP", "ORDER", "HAVING", "UNION", "EXCEPT", "INTERSECT", "FOR", "OPTION"))
                e = If(IsP(t, e, "("), Closing(t, e) + 1, e + 1)
            End While
            Dim equals = NextSig(t, m)
            If At(t, m).Kind = "i"c AndAlso IsP(t, equals, "=") AndAlso Not At(t, m).IsWord("CASE", "NOT", "NULL") Then
                t.InsertRange(e, {New Token("w"c, " "), New Token("i"c, "AS"), New Token("w"c, " "), New Token("i"c, t(m).Text), New Token("w"c, " ")})
                t.RemoveRange(m, equals - m + 1)
                e += 5 - (equals - m + 1)
            End If
            If Not IsP(t, e, ",") Then Exit Do
            m = NextSig(t, e)
        Loop
    End Sub

    ''' <summary>T-SQL's nested joins (A JOIN B JOIN C ON b-c ON a-b) get the parentheses SQLite needs: A JOIN (B JOIN C ON b-c) ON a-b.</summary>
    Private Sub NestedJoins(t As List(Of Token))
        Dim pending As New Stack(Of Integer()) ' per JOIN without its ON yet: depth, its right source, joins at that depth before it
        Dim joins As New Dictionary(Of Integer, Integer)
        Dim depth = 0
        For k = 0 To t.Count - 1
            If IsP(t, k, "(") Then depth += 1
            If IsP(t, k, ")") Then
                depth -= 1
                While pending.Count > 0 AndAlso pending.Peek()(0) > depth : pending.Pop() : End While
            End If
            If t(k).IsWord("JOIN") AndAlso Not At(t, PrevSig(t, k)).IsWord("CROSS") Then
                joins(depth) = If(joins.ContainsKey(depth), joins(depth), 0) + 1
                pending.Push({depth, NextSig(t, k), joins(depth)})
            ElseIf t(k).IsWord("ON") AndAlso pending.Count > 0 AndAlso pending.Peek()(0) = depth Then
                Dim j = pending.Pop()
                If joins(depth) > j(2) Then
                    t(j(1)).Text = "(" & t(j(1)).Text
                    t(k).Text = ") " & t(k).Text
                End If
            End If
        Next
    End Sub

    ''' <summary>'+' between strings becomes '||': every '+' of an expression that has a string operand next to a '+'.</summary>
    Private Sub StringConcatenation(t As List(Of Token))
        Dim segmentOf(t.Count - 1) As Integer
        Dim stringSegments As New HashSet(Of Integer)
        Dim stack As New Stack(Of Integer)
        Dim segment = 0
        For k = 0 To t.Count - 1
            Dim tok = t(k)
            If IsP(t, k, "(") Then
                stack.Push(segment) : segment = k * 2 + 1
            ElseIf IsP(t, k, ")") Then
                segment = If(stack.Count > 0, stack.Pop(), segment)
            ElseIf (tok.Kind = "p"c AndAlso "+-*/%".IndexOf(tok.Text) < 0 AndAlso tok.Text <> "||" AndAlso tok.Text <> ".") OrElse
                    (tok.Kind = "i"c AndAlso SegmentBreaks.Any(Function(b) tok.IsWord(b))) Then
                segment = k * 2 + 2
            End If
            segmentOf(k) = segment
            If IsP(t, k, "+") AndAlso (IsStringOperand(t, PrevSig(t, k), True) OrElse IsStringOperand(t, NextSig(t, k), False)) Then stringSegments.Add(segment)
        Next
        For k = 0 To t.Count - 1
            If IsP(t, k, "+") AndAlso stringSegments.Contains(segmentOf(k)) Then t(k).Text = "||"
        Next
    End Sub

    Private Function IsStringOperand(t As List(Of Token), k As Integer, leftSide As Boolean) As Boolean
        If k < 0 OrElse k >= t.Count Then Return False
        Dim tok = t(k)
        If tok.Kind = "s"c Then Return True
        If Not leftSide AndAlso tok.IsWord("CASE") Then
            ' a CASE whose first THEN gives a string
            Dim m = k
            While m < t.Count AndAlso Not t(m).IsWord("THEN") : m = If(IsP(t, m, "("), Closing(t, m) + 1, m + 1) : End While
            Return IsStringOperand(t, NextSig(t, m), False)
        End If
        If Not leftSide Then
            While tok.Kind = "i"c AndAlso IsP(t, NextSig(t, k), ".")
                k = NextSig(t, NextSig(t, k))
                tok = At(t, k)
            End While
        End If
        If tok.Kind = "i"c AndAlso Not (Not leftSide AndAlso IsP(t, NextSig(t, k), "(")) Then Return TextColumns.Contains(tok.Text.Trim(""""c))
        Dim open = -1
        If leftSide AndAlso IsP(t, k, ")") Then
            Dim depth = 0
            For m = k To 0 Step -1
                If IsP(t, m, ")") Then depth += 1
                If IsP(t, m, "(") Then depth -= 1 : If depth = 0 Then open = m : Exit For
            Next
        ElseIf Not leftSide AndAlso t(k).Kind = "i"c Then
            open = NextSig(t, k)
        End If
        If open <= 0 Then Return False
        Dim fn = At(t, PrevSig(t, open))
        If StringFunctions.Any(Function(f) fn.IsWord(f)) Then Return True
        Return fn.IsWord("convert") AndAlso Regex.IsMatch(At(t, NextSig(t, open)).Text, "char|text", RegexOptions.IgnoreCase)
    End Function

    ''' <summary>The SQL Server type of result columns named after a CONVERT/CAST (e.g. convert(bit,0) as chkSelect).</summary>
    Public Function TypeHints(sql As String) As Dictionary(Of String, String)
        Dim hints As New Dictionary(Of String, String)
        Dim pattern = "(?:convert\s*\(\s*(?<t>\w+)[^(),]*(?:\([^()]*\))?\s*,(?:[^()]|\([^()]*\))*\)|cast\s*\((?:[^()]|\([^()]*\))*?\bas\s+(?<t>\w+)\s*(?:\([^()]*\))?\s*\))\s*(?:as\s+)?[\[""]?(?<a>\w+)"
        For Each m As Match In Regex.Matches(sql, pattern, RegexOptions.IgnoreCase)
            hints(m.Groups("a").Value.ToLowerInvariant()) = m.Groups("t").Value.ToLowerInvariant()
        Next
        ' and a select list's "alias = convert(type, ...)", also when a CASE's first branch is such a convert
        For Each m As Match In Regex.Matches(sql, "(?:\bselect\s+(?:distinct\s+)?|,)\s*[\[""]?(?<a>\w+)[\]""]?\s*=\s*(?:case\s+when\b(?:(?!\bend\b).)*?\bthen\s+)?convert\s*\(\s*(?<t>\w+)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            hints(m.Groups("a").Value.ToLowerInvariant()) = m.Groups("t").Value.ToLowerInvariant()
        Next
        ' a select list's "alias = number" (Co_chk=1) is an int, so an empty result reads as a full one
        For Each m As Match In Regex.Matches(sql, "(?:\bselect\s+(?:distinct\s+)?(?:top\s+\d+\s+)?|,)\s*[\[""]?(?<a>\w+)[\]""]?\s*=\s*-?\d+\s*(?=,|\bfrom\b)", RegexOptions.IgnoreCase)
            hints("?" & m.Groups("a").Value.ToLowerInvariant()) = "int"
        Next
        ' COUNT(...) AS alias is an int; an alias over arithmetic, SUM/AVG or a number (key "?alias") a float or an
        ' int, for a result with no value to tell its type (so an empty result reads as the same types as a full one)
        Dim item = "(?<=(?:\bselect\s+(?:distinct\s+)?(?:top\s+\d+\s+)?|,)\s*)(?<e>(?:[^(),']|'[^']*'|\((?>[^()]+|\((?<d>)|\)(?<-d>))*(?(d)(?!))\))+?)\s+as\s+[\[""]?(?<a>\w+)[\]""]?(?=\s*(?:,|\bfrom\b|\)|$))"
        For Each m As Match In Regex.Matches(sql, item, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Dim e = m.Groups("e").Value.Trim(), a = m.Groups("a").Value.ToLowerInvariant()
            If Regex.IsMatch(e, "^count\s*\((?>[^()]+|\((?<d>)|\)(?<-d>))*(?(d)(?!))\)$", RegexOptions.IgnoreCase) Then
                hints(a) = "int"
            ElseIf Regex.IsMatch(e, "^-?\d+$") Then
                hints("?" & a) = "int"
            ElseIf Regex.IsMatch(e, "^-?\d*\.\d+$|[*/]|\b(sum|avg)\s*\(", RegexOptions.IgnoreCase) AndAlso Not e.StartsWith("'") Then
                hints("?" & a) = "float"
            End If
        Next
        Return hints
    End Function

    ''' <summary>CREATE TABLE as SQL Server takes it, made SQLite's: types keep their names behind "sql_" (the
    ''' stand-in reads them back for the result's column types), text compares as SQL Server's does (SqlFunctions'
    ''' collation sql_ci), IDENTITY autoincrements.</summary>
    Private Function CreateTable(sql As String) As String
        sql = Regex.Replace(sql, "getdate\s*\(\s*\)", NowSql, RegexOptions.IgnoreCase)
        Dim t = Tokenize(sql)
        Dim open = t.FindIndex(Function(x) x.Kind = "p"c AndAlso x.Text = "(")
        If open < 0 Then Return sql
        Dim close = Closing(t, open)
        Dim head = Rewrite(Join(t.GetRange(0, open)))
        Dim parts As New List(Of List(Of Token))
        Dim current As New List(Of Token)
        Dim k = open + 1
        While k < close
            If IsP(t, k, ",") Then
                parts.Add(current) : current = New List(Of Token)
                k += 1
            ElseIf IsP(t, k, "(") Then
                Dim c = Closing(t, k)
                current.Add(New Token("p"c, Join(t.GetRange(k, c - k + 1))))
                k = c + 1
            Else
                current.Add(t(k)) : k += 1
            End If
        End While
        parts.Add(current)
        Dim hasIdentity = parts.Any(Function(p) p.Any(Function(x) x.IsWord("IDENTITY")))
        Dim output As New List(Of String)
        For Each part In parts
            Dim sig = part.Where(Function(x) x.Kind <> "w"c).ToList()
            If sig.Count = 0 Then Continue For
            ' drop what SQLite has no use for: CLUSTERED, WITH (...), ON [PRIMARY], NOT FOR REPLICATION, ROWGUIDCOL
            Dim kept As New List(Of Token)
            For m = 0 To sig.Count - 1
                Dim x = sig(m)
                If x.IsWord("CLUSTERED", "NONCLUSTERED", "ROWGUIDCOL") Then Continue For
                If x.IsWord("WITH") AndAlso m + 1 < sig.Count AndAlso sig(m + 1).Text.StartsWith("(") Then m += 1 : Continue For
                If x.IsWord("ON") AndAlso m + 1 < sig.Count AndAlso Not sig(m + 1).IsWord("DELETE", "UPDATE") Then m += 1 : Continue For
                If x.IsWord("NOT") AndAlso m + 2 < sig.Count AndAlso sig(m + 1).IsWord("FOR") Then m += 2 : Continue For
                kept.Add(x)
            Next
            If kept(0).IsWord("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK", "INDEX") Then
                If hasIdentity AndAlso kept.Any(Function(x) x.IsWord("PRIMARY")) Then Continue For
                output.Add(Rewrite(String.Join(" ", kept.Select(Function(x) x.Text))))
                Continue For
            End If
            ' column: name type[(n[,m])] rest
            Dim typeName = If(kept.Count > 1, kept(1).Text.Trim(""""c), "")
            Dim rest = 2
            If kept.Count > 2 AndAlso kept(2).Text.StartsWith("(") Then typeName &= Regex.Replace(kept(2).Text.Replace(" ", ""), "\(max\)", "(-1)", RegexOptions.IgnoreCase) : rest = 3
            Dim restText = String.Join(" ", kept.Skip(rest).Select(Function(x) x.Text))
            If kept.Any(Function(x) x.IsWord("IDENTITY")) Then
                restText = Regex.Replace(restText, "IDENTITY\s*(\([^)]*\))?|PRIMARY\s+KEY|\bNOT\s+NULL\b|\bNULL\b", "", RegexOptions.IgnoreCase)
                output.Add(kept(0).Text & " INTEGER PRIMARY KEY AUTOINCREMENT " & Rewrite(restText))
            Else
                Dim collate = If(Regex.IsMatch(typeName, "char|text", RegexOptions.IgnoreCase) AndAlso Not restText.ToUpperInvariant().Contains("COLLATE"), " COLLATE sql_ci", "")
                restText = Regex.Replace(restText, "COLLATE\s+\w+", "COLLATE sql_ci", RegexOptions.IgnoreCase)
                output.Add(kept(0).Text & " sql_" & typeName & collate & " " & Rewrite(restText))
            End If
        Next
        Return head & "(" & vbLf & "  " & String.Join("," & vbLf & "  ", output) & vbLf & ")"
    End Function
End Module

Public Module ScriptLoader
    ''' <summary>Runs every *.sql file of the folder in name order (a CREATE PROCEDURE is kept by name); a statement SQLite
    ''' refuses is reported and skipped.</summary>
    Public Sub Load(folder As String)
        If Not Directory.Exists(folder) Then
            Console.Error.WriteLine("Database script folder not found: " & folder)
            Return
        End If
        Dim files = Directory.GetFiles(folder, "*.sql").OrderBy(Function(f) Path.GetFileName(f), StringComparer.Ordinal).ToList()
        Dim ok = 0, failed = 0
        For Each file In files
            For Each statement In TSql.Split(IO.File.ReadAllText(file))
                If Regex.IsMatch(statement, "^\s*(SET|USE|PRINT)\b", RegexOptions.IgnoreCase) Then Continue For
                Try
                    If Regex.IsMatch(statement, "^\s*CREATE\s+PROC", RegexOptions.IgnoreCase) Then
                        Dim proc = TSql.ParseProcedure(statement)
                        TSql.Procedures(proc.Name) = proc
                    ElseIf Regex.IsMatch(statement, "^\s*CREATE\s+FUNCTION", RegexOptions.IgnoreCase) Then
                        Dim fn = TSql.ParseFunction(statement)
                        TSql.Functions(fn.Name) = fn
                    Else
                        SqlFunctions.Exec(TSql.Translate(statement))
                    End If
                    ok += 1
                Catch ex As Exception
                    failed += 1
                    Console.Error.WriteLine(Path.GetFileName(file) & ": " & ex.Message.Replace(vbLf, " ") & " in: " & Left(statement.Trim(), 200))
                End Try
            Next
        Next
        ' Remember which column names hold text, for telling string '+' from numeric '+'.
        Dim numeric As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type = 'table'", Db)
            Dim tables As New List(Of String)
            Using r = cmd.ExecuteReader()
                While r.Read() : tables.Add(r.GetString(0)) : End While
            End Using
            For Each table In tables
                cmd.CommandText = "PRAGMA table_info(""" & table.Replace("""", """""") & """)"
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        If Regex.IsMatch(Convert.ToString(r.GetValue(2)), "char|text", RegexOptions.IgnoreCase) Then TSql.TextColumns.Add(Convert.ToString(r.GetValue(1))) Else numeric.Add(Convert.ToString(r.GetValue(1)))
                    End While
                End Using
            Next
        End Using
        TSql.TextColumns.ExceptWith(numeric)
        ' SQL Server's catalog view of the database's objects (xtype U a table, V a view), over SQLite's
        SqlFunctions.Exec("CREATE TEMP VIEW sysobjects AS SELECT rowid AS id, name COLLATE NOCASE AS name, " &
            "(CASE type WHEN 'table' THEN 'U' WHEN 'view' THEN 'V' ELSE upper(substr(type, 1, 1)) END) COLLATE NOCASE AS xtype FROM main.sqlite_master")
        Console.WriteLine("Loaded " & files.Count & " script file(s): " & ok & " statement(s) run, " & failed & " refused.")
    End Sub
End Module
