' Stand-in for SQL Server, part 2: the database side. One SQLite connection per client connection
' (so SCOPE_IDENTITY() and transactions are per connection), statements run one by one, results typed
' from the columns' declared SQL Server types, or from their values where SQLite has no declared type.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

Friend Class SqlError
    Inherits Exception
    Sub New(msg As String)
        MyBase.New(msg)
    End Sub
End Class

Friend Class Result
    Public Names As String()         ' Nothing: the statement returned no result set
    Public Kinds As Char()           ' i int, l bigint, f float, b bit, m decimal, d date, t datetime, s text, x binary
    Public Scales As Integer()
    Public Rows As New List(Of Object())
    Public Count As Long = -1        ' rows touched by INSERT/UPDATE/DELETE
    Public Cmd As Integer            ' TDS CurCmd: &HC1 select, &HC3 insert, &HC4 delete, &HC5 update
End Class

Friend Module Values
    Public ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Public Const DateFmt = "yyyy-MM-dd", DateTimeFmt = "yyyy-MM-dd HH:mm:ss.fff"
    Public ReadOnly DateRx As New Regex("^\d{4}-\d\d-\d\d( \d\d:\d\d:\d\d(\.\d+)?)?$")

    Function ToLong(v As Object) As Object
        If TypeOf v Is Long Then Return v
        If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
        Dim d As Double
        If TypeOf v Is String AndAlso Double.TryParse(v, NumberStyles.Float, Inv, d) Then Return CLng(Math.Truncate(d))
        Return Nothing
    End Function
    Function ToDbl(v As Object) As Object
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return CDbl(v)
        Dim d As Double
        If TypeOf v Is String AndAlso Double.TryParse(v, NumberStyles.Float, Inv, d) Then Return d
        Return Nothing
    End Function
    Function ToDec(v As Object) As Object
        If TypeOf v Is Long Then Return CDec(v)
        If TypeOf v Is Double Then v = CDbl(v).ToString("R", Inv)
        Dim d As Decimal
        If TypeOf v Is String AndAlso Decimal.TryParse(v, NumberStyles.Float, Inv, d) Then Return d
        Return Nothing
    End Function
    Function ToDate(v As Object) As Object
        Dim d As Date
        If TypeOf v Is String AndAlso Date.TryParse(v, Inv, DateTimeStyles.None, d) Then Return d
        Return Nothing
    End Function
    Function ToText(v As Object) As String
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
        If TypeOf v Is Byte() Then Return Text.Encoding.UTF8.GetString(v)
        Return Convert.ToString(v, Inv)
    End Function

    ' CONVERT(type, value [, style]) as a SQLite function; the type arrives as a string (TSql.Rewrite).
    Function ConvertTo(ty As String, v As Object) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
        ty = ty.ToLowerInvariant()
        Select Case ty
            ' A failed conversion gives NULL here, where SQL Server raises a conversion error. Bit
            ' keeps the number as it is: CONVERT(bit, 5) gives 5, where SQL Server gives 1. A
            ' string such as '1.5' is truncated to 1 for an integer type, where SQL Server rejects
            ' it.
            Case "int", "bigint", "smallint", "tinyint", "bit" : Return ToLong(v)
            ' Exact types come back as double here, so CONVERT(decimal(10,2), …) keeps neither the
            ' precision nor the scale that SQL Server would round to.
            Case "float", "real", "decimal", "numeric", "money", "smallmoney" : Return ToDbl(v)
            Case "date" : Dim d = ToDate(v) : Return If(d Is Nothing, Nothing, CDate(d).ToString(DateFmt, Inv))
            Case "datetime", "datetime2", "smalldatetime" : Dim d = ToDate(v) : Return If(d Is Nothing, Nothing, CDate(d).ToString(DateTimeFmt, Inv))
        End Select
        Return If(ty.Contains("binary") OrElse ty = "image", If(TypeOf v Is Byte(), v, Text.Encoding.UTF8.GetBytes(ToText(v))), ToText(v))
    End Function

    ' Declared SQL Server type → result kind; "?" where the kind comes from the values.
    Function KindOf(decl As String) As Char
        If decl = "INTEGER" OrElse decl = "REAL" OrElse decl = "TEXT" OrElse decl = "BLOB" Then Return "?"c  ' no declared type
        decl = decl.Trim().ToLowerInvariant()
        Select Case decl
            Case "bit" : Return "b"c
            Case "int", "smallint", "tinyint" : Return "i"c
            Case "bigint" : Return "l"c
            Case "float", "real" : Return "f"c
            Case "decimal", "numeric", "money", "smallmoney" : Return "m"c
            Case "date" : Return "d"c
            Case "datetime", "datetime2", "smalldatetime" : Return "t"c
            Case "image" : Return "x"c
        End Select
        If decl.Contains("binary") Then Return "x"c
        If decl.Contains("char") OrElse decl.Contains("text") OrElse decl = "uniqueidentifier" Then Return "s"c
        Return "?"c
    End Function

    Function KindOfValues(vals As List(Of Object)) As Char
        If vals.Any(Function(v) TypeOf v Is Byte()) Then Return "x"c
        If vals.Any(Function(v) TypeOf v Is String) Then
            If Not vals.All(Function(v) TypeOf v Is String AndAlso DateRx.IsMatch(v)) Then Return "s"c
            Return If(vals.All(Function(v) CStr(v).Length = 10), "d"c, "t"c)
        End If
        If vals.Any(Function(v) TypeOf v Is Double) Then Return "f"c
        If vals.Count = 0 Then Return "s"c
        Return If(vals.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), "i"c, "l"c)
    End Function
End Module

Friend Class Engine
    Implements IDisposable
    ReadOnly db As SqliteConnection
    Public NoCount As Boolean

    Sub New(path As String)
        db = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = path, .Pooling = False, .DefaultTimeout = 30}.ToString())
        db.Open()
        SQLitePCL.raw.sqlite3_busy_timeout(db.Handle, 30000)
        ' The id is the connection's last inserted rowid, not the identity of the current scope.
        ' It carries over from earlier batches and counts inserts into tables with no IDENTITY
        ' column, where SQL Server's SCOPE_IDENTITY() would give NULL.
        db.CreateFunction("SCOPE_IDENTITY", Function() As Object
                                                Dim id = SQLitePCL.raw.sqlite3_last_insert_rowid(db.Handle)
                                                Return If(id = 0, Nothing, CObj(id))
                                            End Function)
        ' A third argument, the style, is never read. Dates always come out as yyyy-MM-dd or
        ' yyyy-MM-dd HH:mm:ss.fff, and text keeps its stored form, whatever style SQL Server would
        ' apply.
        db.CreateFunction("CONVERT", Function(a As Object()) ConvertTo(CStr(a(0)), a(1)))
        db.CreateFunction("GETDATE", Function() Now.ToString(DateTimeFmt, Inv))
        db.CreateFunction("LEN", Function(s As Object) If(s Is Nothing, Nothing, CObj(CLng(ToText(s).TrimEnd(" "c).Length))))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        db.Dispose()
    End Sub

    ReadOnly Property InTran As Boolean
        Get
            Return SQLitePCL.raw.sqlite3_get_autocommit(db.Handle) = 0
        End Get
    End Property

    ' Connection reset from the client's pool: what the last user left open is rolled back.
    Sub Reset(rollback As Boolean)
        If rollback AndAlso InTran Then Exec("ROLLBACK")
        NoCount = False
    End Sub

    Sub Tran(verb As String, Optional name As String = "")
        Try
            Select Case verb
                ' SQLite cannot nest transactions, so a BEGIN TRAN while one is open fails here.
                ' SQL Server would nest it and only raise @@TRANCOUNT.
                Case "BEGIN" : Exec("BEGIN IMMEDIATE")
                ' With no open transaction, COMMIT here and a plain ROLLBACK below do nothing,
                ' where SQL Server raises an error for each.
                Case "COMMIT" : If InTran Then Exec("COMMIT")
                Case "SAVE" : Exec("SAVEPOINT [" & name & "]")
                Case Else : If name <> "" Then Exec("ROLLBACK TO [" & name & "]") Else If InTran Then Exec("ROLLBACK")
            End Select
        Catch ex As SqliteException
            Throw New SqlError(ex.Message)
        End Try
    End Sub

    Sub Exec(sql As String, ParamArray args As Object())
        Using c = db.CreateCommand()
            c.CommandText = sql
            For i = 0 To args.Length - 1 : c.Parameters.AddWithValue("@a" & i, If(args(i), DBNull.Value)) : Next
            c.ExecuteNonQuery()
        End Using
    End Sub

    Function Scalar(sql As String, ParamArray args As Object()) As Object
        Using c = db.CreateCommand()
            c.CommandText = sql
            For i = 0 To args.Length - 1 : c.Parameters.AddWithValue("@a" & i, args(i)) : Next
            Dim v = c.ExecuteScalar()
            Return If(IsDBNull(v), Nothing, v)
        End Using
    End Function

    ' Runs a T-SQL batch; each statement's result goes to emit. A statement that fails raises SqlError
    ' (logged with its text) and ends the batch.
    Sub Execute(batch As String, params As Dictionary(Of String, Object), emit As Action(Of Result))
        For Each st In TSql.Split(TSql.Tokenize(batch))
            Dim sql As String = Nothing
            Try
                emit(Run(st, params, sql))
            Catch ex As Exception
                Dim msg = ex.Message.Replace("SQLite Error ", "SQLite error ")
                Console.Error.WriteLine("error: " & msg & vbLf & "  statement: " & String.Join(" ", st.Select(Function(t) t.Text)) &
                                        If(sql Is Nothing, "", vbLf & "  as SQLite: " & sql))
                Throw New SqlError(msg)
            End Try
        Next
    End Sub

    Private Function Run(st As List(Of Tok), params As Dictionary(Of String, Object), ByRef sql As String) As Result
        Dim f = st(0), r As New Result
        If f.Is("SET") Then
            If st.Count > 2 AndAlso st(1).Is("NOCOUNT") Then NoCount = st(2).Is("ON")
            Return r                                         ' other options (FMTONLY, IDENTITY_INSERT, …) change nothing here
        ElseIf f.Is("BEGIN", "COMMIT", "ROLLBACK", "SAVE") Then
            Dim name = st.Skip(1).FirstOrDefault(Function(t) Not t.Is("TRAN", "TRANSACTION", "WORK"))
            Tran(f.Text.ToUpperInvariant(), If(name Is Nothing, "", name.Name))
            Return r
        ElseIf f.Is("CREATE") AndAlso st(1).Is("TABLE") Then
            sql = TSql.CreateTable(st)
            Exec(sql)
            DateTriggers(st(2 + If(st(3).Text = ".", 2, 0)).Name)
            Return r
        ElseIf f.Is("ALTER") AndAlso st(1).Is("TABLE") Then
            Alter(st, sql)
            DateTriggers(st(2 + If(st(3).Text = ".", 2, 0)).Name)
            Return r
        Else
            sql = TSql.Rewrite(st)
        End If
        r.Cmd = If(f.Is("SELECT"), &HC1, If(f.Is("INSERT"), &HC3, If(f.Is("DELETE"), &HC4, If(f.Is("UPDATE"), &HC5, 0))))
        Using c = db.CreateCommand()
            c.CommandText = sql
            For Each p In params
                c.Parameters.AddWithValue(p.Key, If(p.Value, DBNull.Value))
            Next
            Using rd = c.ExecuteReader()
                If rd.FieldCount = 0 Then
                    If r.Cmd <> 0 Then r.Count = rd.RecordsAffected
                    Return r
                End If
                Dim n = rd.FieldCount
                r.Names = Enumerable.Range(0, n).Select(Function(i) rd.GetName(i)).ToArray()
                ' With no row, SQLite names declared types only: INTEGER is then an IDENTITY column (TSql.ColumnDef), an int.
                r.Kinds = Enumerable.Range(0, n).Select(Function(i) If(Not rd.HasRows AndAlso rd.GetDataTypeName(i) = "INTEGER", "i"c, KindOf(rd.GetDataTypeName(i)))).ToArray()
                While rd.Read()
                    Dim row(n - 1) As Object
                    rd.GetValues(row)
                    For i = 0 To n - 1
                        If IsDBNull(row(i)) Then row(i) = Nothing
                    Next
                    r.Rows.Add(row)
                End While
            End Using
        End Using
        r.Count = r.Rows.Count
        r.Scales = New Integer(r.Names.Length - 1) {}
        For i = 0 To r.Names.Length - 1
            Dim c = i, vals = r.Rows.Select(Function(row) row(c)).Where(Function(v) v IsNot Nothing).ToList()
            If r.Kinds(i) = "?"c Then r.Kinds(i) = KindOfValues(vals)
            If r.Kinds(i) = "m"c Then r.Scales(i) = vals.Select(Function(v) (Decimal.GetBits(If(ToDec(v), 0D))(3) >> 16) And &HFF).DefaultIfEmpty(0).Max()
        Next
        Return r
    End Function

    ' ALTER TABLE t ADD col type, … / ALTER COLUMN col type / DROP COLUMN col.
    Private Sub Alter(st As List(Of Tok), ByRef sql As String)
        Dim a = st.FindIndex(3, Function(t) t.Is("ADD", "ALTER", "DROP"))
        Dim table = TSql.Rewrite(st, 2, a)
        If st(a).Is("ADD") Then
            If st(a + 1).Is("CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK") Then Throw New SqlError("ALTER TABLE … ADD CONSTRAINT is not supported by the stand-in.")
            For Each def In TSql.Items(st, a + 1, st.Count)
                sql = "ALTER TABLE " & table & " ADD COLUMN " & TSql.ColumnDef(def)
                Exec(sql)
            Next
        ElseIf st(a).Is("DROP") Then
            sql = TSql.Rewrite(st)
            Exec(sql)
        Else
            AlterColumn(st(2 + If(a > 3, 2, 0)).Name, TSql.ColumnDef(st.Skip(a + 2).ToList()), sql)
        End If
    End Sub

    ' Dates are stored in one form however they arrive (literal, date or datetime parameter):
    ' date columns as yyyy-MM-dd, datetime columns as yyyy-MM-dd HH:mm:ss.fff.
    Private Sub DateTriggers(table As String)
        Dim sets As New List(Of String)
        Using c = db.CreateCommand()
            c.CommandText = "SELECT name, type FROM pragma_table_info(@a0)"
            c.Parameters.AddWithValue("@a0", table)
            Using rd = c.ExecuteReader()
                While rd.Read()
                    Dim k = KindOf(rd.GetString(1)), col = "[" & rd.GetString(0) & "]"
                    If k = "d"c OrElse k = "t"c Then sets.Add(col & " = CASE WHEN typeof(" & col & ") = 'text' THEN COALESCE(" &
                        If(k = "d"c, "date(" & col & ")", "strftime('%Y-%m-%d %H:%M:%f', " & col & ")") & ", " & col & ") ELSE " & col & " END")
                End While
            End Using
        End Using
        For Each ev In {"INSERT", "UPDATE"}
            Dim name = "[" & table & " dates " & ev & "]"
            Exec("DROP TRIGGER IF EXISTS " & name)
            If sets.Count > 0 Then Exec("CREATE TRIGGER " & name & " AFTER " & ev & " ON [" & table & "] BEGIN UPDATE [" & table & "] SET " &
                                        String.Join(", ", sets) & " WHERE rowid = new.rowid; END")
        Next
    End Sub

    ' SQLite has no ALTER COLUMN: the table is rebuilt with the one column definition changed.
    Private Sub AlterColumn(table As String, def As String, ByRef sql As String)
        Dim name = CStr(Scalar("SELECT name FROM sqlite_master WHERE type = 'table' AND name = @a0 COLLATE NOCASE", table))
        If name Is Nothing Then Throw New SqlError("Cannot find the object """ & table & """.")
        Dim t = TSql.Tokenize(CStr(Scalar("SELECT sql FROM sqlite_master WHERE name = @a0", name)))
        Dim open = t.FindIndex(Function(x) x.Text = "("), cols = TSql.Items(t, open + 1, t.Count - 1)
        Dim newDef = TSql.Tokenize(def), defs = cols.Select(Function(c) String.Join(" ", c.Select(Function(x) x.Text))).ToList()
        Dim i = cols.FindIndex(Function(c) c(0).Name.Equals(newDef(0).Name, StringComparison.OrdinalIgnoreCase))
        If i < 0 Then Throw New SqlError("Invalid column name '" & newDef(0).Name & "'.")
        If defs(i) = String.Join(" ", newDef.Select(Function(x) x.Text)) Then Return
        defs(i) = def
        Dim seq = Scalar("SELECT seq FROM sqlite_sequence WHERE name = @a0", name), tmp = "[" & name & " (altered)]"
        sql = "SAVEPOINT alter_column; CREATE TABLE " & tmp & " (" & String.Join(", ", defs) & "); INSERT INTO " & tmp &
              " SELECT * FROM [" & name & "]; DROP TABLE [" & name & "]; ALTER TABLE " & tmp & " RENAME TO [" & name & "];" &
              If(seq Is Nothing, "", " UPDATE sqlite_sequence SET seq = MAX(seq, " & CLng(seq) & ") WHERE name = '" & name.Replace("'", "''") & "';") &
              " RELEASE alter_column;"
        Try
            Exec(sql)
        Catch
            Exec("ROLLBACK TO alter_column; RELEASE alter_column;")
            Throw
        End Try
    End Sub

    ' Runs the schema script (T-SQL, batches separated by GO lines) into a new database.
    Sub RunScript(path As String)
        Exec("BEGIN")
        For Each batch In Regex.Split(IO.File.ReadAllText(path), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
            Execute(batch, New Dictionary(Of String, Object), Sub(r)
                                                              End Sub)
        Next
        Exec("COMMIT")
    End Sub
End Class
