' Stand-in for SQL Server, part 3: T-SQL to SQLite. Splits a batch into statements (with or without ';')
' and rewrites the T-SQL the program sends into SQLite's terms: the dbo prefix, TOP (n), CONVERT(type, x),
' ISNULL, @@IDENTITY, string + in LIKE patterns and next to string literals, N'' and 0x literals,
' IDENTITY / (max) / text collation in CREATE TABLE and ALTER TABLE … ADD.

Friend Class Tok
    Public Kind As Char     ' W word, Q quoted name, S string, N number, P parameter, O operator
    Public Text As String
    Sub New(kind As Char, text As String)
        Me.Kind = kind : Me.Text = text
    End Sub
    Function [Is](ParamArray words As String()) As Boolean
        Return Kind = "W"c AndAlso words.Contains(Text.ToUpperInvariant())
    End Function
    ReadOnly Property Name As String
        Get
            Return If(Kind = "Q"c, Text.Substring(1, Text.Length - 2), Text)
        End Get
    End Property
End Class

Friend Module TSql
    Function Tokenize(sql As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0, n = sql.Length
        While i < n
            Dim c = sql(i), nx = If(i + 1 < n, sql(i + 1), ChrW(0)), j = i + 1
            If Char.IsWhiteSpace(c) Then
                i += 1 : Continue While
            ElseIf c = "-"c AndAlso nx = "-"c Then
                j = sql.IndexOf(vbLf, i) : i = If(j < 0, n, j) : Continue While
            ElseIf c = "/"c AndAlso nx = "*"c Then
                j = sql.IndexOf("*/", i + 2) : i = If(j < 0, n, j + 2) : Continue While
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                If c <> "'"c Then i += 1 : j += 1
                Do
                    j = sql.IndexOf("'"c, j)
                    If j < 0 Then j = n - 1 : Exit Do
                    If j + 1 < n AndAlso sql(j + 1) = "'"c Then j += 2 Else Exit Do
                Loop
                r.Add(New Tok("S"c, sql.Substring(i, j + 1 - i)))
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c)
                Do
                    j = sql.IndexOf(close, j)
                    If j < 0 Then j = n - 1 : Exit Do
                    If j + 1 < n AndAlso sql(j + 1) = close Then j += 2 Else Exit Do
                Loop
                r.Add(New Tok("Q"c, "[" & sql.Substring(i + 1, j - i - 1) & "]"))
            ElseIf c = "0"c AndAlso (nx = "x"c OrElse nx = "X"c) Then
                j = i + 2
                While j < n AndAlso Uri.IsHexDigit(sql(j)) : j += 1 : End While
                r.Add(New Tok("S"c, "X'" & sql.Substring(i + 2, j - i - 2) & "'")) : j -= 1
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                While j < n AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c OrElse
                      ((sql(j) = "e"c OrElse sql(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(sql(j + 1)) OrElse sql(j + 1) = "-"c)))
                    j += If(sql(j) = "e"c OrElse sql(j) = "E"c, 2, 1)
                End While
                r.Add(New Tok("N"c, sql.Substring(i, j - i))) : j -= 1
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "@"c Then
                While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse "_@#$".Contains(sql(j))) : j += 1 : End While
                r.Add(New Tok(If(c = "@"c, "P"c, "W"c), sql.Substring(i, j - i))) : j -= 1
            ElseIf "<>!|".Contains(c) AndAlso "=>|".Contains(nx) Then
                r.Add(New Tok("O"c, c & nx)) : j = i + 1
            Else
                r.Add(New Tok("O"c, c.ToString())) : j = i
            End If
            i = j + 1
        End While
        Return r
    End Function

    ' Statements end at ';' or where a statement keyword starts at paren depth 0 (LINQ to SQL and the
    ' FMTONLY wrapper send statements with no ';' between them).
    Function Split(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)), cur As New List(Of Tok), depth = 0
        For Each t In toks
            If t.Text = ";" AndAlso t.Kind = "O"c Then
                If cur.Count > 0 Then r.Add(cur) : cur = New List(Of Tok)
                Continue For
            End If
            If depth = 0 AndAlso cur.Count > 0 AndAlso t.Kind = "W"c AndAlso Starts(cur, t) Then r.Add(cur) : cur = New List(Of Tok)
            If t.Text = "(" Then depth += 1 Else If t.Text = ")" Then depth -= 1
            cur.Add(t)
        Next
        If cur.Count > 0 Then r.Add(cur)
        Return r
    End Function

    Private Function Starts(cur As List(Of Tok), t As Tok) As Boolean
        Dim first = cur(0), prev = cur(cur.Count - 1)
        Select Case t.Text.ToUpperInvariant()
            Case "SELECT"
                Return Not prev.Is("UNION", "ALL", "EXCEPT", "INTERSECT", "AS") AndAlso
                       Not (first.Is("INSERT") AndAlso Not cur.Any(Function(x) x.Is("VALUES")))
            Case "SET" : Return Not first.Is("UPDATE", "CREATE", "ALTER")
            Case "INSERT", "UPDATE", "DELETE" : Return Not first.Is("CREATE", "ALTER")
            Case "ALTER", "DROP" : Return Not first.Is("ALTER")
            Case "CREATE", "BEGIN", "COMMIT", "ROLLBACK", "SAVE", "DECLARE", "EXEC", "EXECUTE", "TRUNCATE"
                Return True
        End Select
        Return False
    End Function

    ' Rewrites one statement's tokens (from..to-1) into SQLite text.
    Function Rewrite(t As List(Of Tok), Optional from As Integer = 0, Optional [to] As Integer = -1) As String
        If [to] < 0 Then [to] = t.Count
        Dim sb As New Text.StringBuilder, depth = 0, limits As New Dictionary(Of Integer, String), likeDepth = -1
        Dim i = from
        While i < [to]
            Dim k = t(i), nx = If(i + 1 < [to], t(i + 1), New Tok("O"c, ""))
            Dim s = k.Text
            If (k.Kind = "W"c OrElse k.Kind = "Q"c) AndAlso k.Name.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso nx.Text = "." Then
                i += 2 : Continue While
            ElseIf k.Is("TOP") Then
                ' TOP (n) / TOP n becomes LIMIT n at the end of this SELECT's scope
                If nx.Text = "(" Then
                    Dim e = i + 2
                    While t(e).Text <> ")" : e += 1 : End While
                    limits(depth) = String.Join(" ", t.Skip(i + 2).Take(e - i - 2).Select(Function(x) x.Text)) : i = e + 1
                Else
                    limits(depth) = nx.Text : i += 2
                End If
                Continue While
            ElseIf k.Is("CONVERT", "TRY_CONVERT") AndAlso nx.Text = "(" Then
                ' the type becomes a string argument of the CONVERT function (Engine.vb)
                sb.Append("CONVERT('" & t(i + 2).Name & "'") : i += 3 : depth += 1
                If t(i).Text = "(" Then
                    While t(i).Text <> ")" : i += 1 : End While
                    i += 1
                End If
                Continue While
            ElseIf k.Text = "(" AndAlso nx.Is("MAX") AndAlso i + 2 < [to] AndAlso t(i + 2).Text = ")" Then
                i += 3 : Continue While                      ' varchar(max) → varchar
            ElseIf k.Is("ISNULL") AndAlso nx.Text = "(" Then
                s = "IFNULL"
            ElseIf k.Kind = "W"c AndAlso i > 0 AndAlso t(i - 1).Is("AS") AndAlso nx.Text = ")" AndAlso k.Is("DATE", "DATETIME", "DATETIME2", "SMALLDATETIME") Then
                ' CAST to TEXT keeps the value as it stands, so CAST(x AS DATE) keeps any time
                ' part that SQL Server would drop.
                s = "TEXT"                                   ' CAST(x AS DATETIME): SQLite would make a number of it
            ElseIf k.Is("CLUSTERED", "NONCLUSTERED") Then
                i += 1 : Continue While
            ElseIf k.Kind = "P"c Then
                s = k.Text.ToLowerInvariant()
                If s = "@@identity" Then s = "SCOPE_IDENTITY()"
                ' SQLite's changes() counts only rows written by the last INSERT, UPDATE or
                ' DELETE, so after a SELECT it does not give the number of rows read, as SQL
                ' Server's @@ROWCOUNT does.
                If s = "@@rowcount" Then s = "changes()"
            ElseIf k.Is("LIKE") Then
                likeDepth = depth
            ElseIf likeDepth >= 0 AndAlso depth = likeDepth AndAlso (k.Is("AND", "OR", "ESCAPE", "THEN", "WHEN", "ELSE", "END", "ORDER", "GROUP") OrElse k.Text = ",") Then
                likeDepth = -1
            ElseIf k.Text = "+" AndAlso k.Kind = "O"c AndAlso i > from Then
                Dim p = t(i - 1)
                ' Only a + beside a string literal or inside a LIKE pattern becomes ||; between
                ' two string columns or parameters it stays +, which SQLite treats as numeric
                ' addition, unlike SQL Server, which concatenates them.
                If (likeDepth >= 0 OrElse p.Kind = "S"c OrElse nx.Kind = "S"c) AndAlso (p.Kind <> "O"c OrElse p.Text = ")") Then s = "||"
            End If
            If k.Text = "(" AndAlso k.Kind = "O"c Then depth += 1
            If k.Text = ")" AndAlso k.Kind = "O"c Then
                If limits.ContainsKey(depth) Then sb.Append(" LIMIT " & limits(depth)) : limits.Remove(depth)
                If likeDepth = depth Then likeDepth = -1
                depth -= 1
            End If
            sb.Append(s).Append(" "c)
            i += 1
        End While
        If limits.ContainsKey(depth) Then sb.Append(" LIMIT " & limits(depth))
        Return sb.ToString()
    End Function

    ' One column definition of CREATE TABLE / ALTER TABLE ADD: IDENTITY columns become SQLite's
    ' autoincrement key, text columns compare case-insensitively as under SQL Server's default collation.
    Function ColumnDef(t As List(Of Tok)) As String
        If t(0).Is("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then Return Rewrite(t)
        Dim idn = t.FindIndex(Function(x) x.Is("IDENTITY"))
        If idn > 0 Then
            Dim e = idn + 1
            ' The IDENTITY seed and increment in parentheses are dropped, so keys follow SQLite's
            ' AUTOINCREMENT numbering rather than the seed and step SQL Server would use.
            If e < t.Count AndAlso t(e).Text = "(" Then e = t.FindIndex(e, Function(x) x.Text = ")") + 1
            Dim rest = t.Skip(e).ToList(), pk = rest.FindIndex(Function(x) x.Is("KEY"))
            Return t(0).Text & " INTEGER " & Rewrite(rest, 0, pk + 1) & If(pk < 0, " PRIMARY KEY", "") & " AUTOINCREMENT " & Rewrite(rest, pk + 1)
        End If
        Dim ty = t(1).Text.ToUpperInvariant(), typeEnd = 2
        If t.Count > 2 AndAlso t(2).Text = "(" Then typeEnd = t.FindIndex(2, Function(x) x.Text = ")") + 1
        Dim coll = If(ty.Contains("CHAR") OrElse ty.Contains("TEXT"), " COLLATE NOCASE ", " ")
        Return Rewrite(t, 0, typeEnd) & coll & Rewrite(t, typeEnd)
    End Function

    ' Splits tokens at the commas of one paren depth.
    Function Items(t As List(Of Tok), from As Integer, [to] As Integer) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)), cur As New List(Of Tok), depth = 0
        For i = from To [to] - 1
            If t(i).Text = "(" Then depth += 1
            If t(i).Text = ")" Then depth -= 1
            If depth = 0 AndAlso t(i).Text = "," AndAlso t(i).Kind = "O"c Then r.Add(cur) : cur = New List(Of Tok) Else cur.Add(t(i))
        Next
        If cur.Count > 0 Then r.Add(cur)
        Return r
    End Function

    ' CREATE TABLE name ( items ) [ON [PRIMARY] …]
    Function CreateTable(t As List(Of Tok)) As String
        Dim open = t.FindIndex(Function(x) x.Text = "("), depth = 0, close = open
        Do
            If t(close).Text = "(" Then depth += 1
            If t(close).Text = ")" Then depth -= 1
            If depth = 0 Then Exit Do
            close += 1
        Loop
        Return Rewrite(t, 0, open) & "(" & String.Join(", ", Items(t, open + 1, close).Select(AddressOf ColumnDef)) & ")"
    End Function
End Module
