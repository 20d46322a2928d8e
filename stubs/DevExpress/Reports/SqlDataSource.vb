' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 4 (data sources): SQL data sources built as select queries in the designers and filled at run time.

Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.Utils

Namespace DevExpress.DataAccess.Sql

    ''' <summary>Runs each of its queries as one SELECT through System.Data.SqlClient and keeps the rows in a
    ''' DataTable named as the query. Grids and reports bind to it with the query's name as DataMember: as an
    ''' IListSource it hands WinForms binding its DataSet (ListBindingHelper.GetList(source, "query name") gives
    ''' that table's view). The tables exist, empty, from the first look on, and Fill refills the same tables.</summary>
    Partial Public Class SqlDataSource
        Inherits Component
        Implements IListSource

        Private ReadOnly results As New DataSet()

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ConnectionName As String
        Public Property ResultSchemaSerializable As String
        Public Property Name As String = ""
        Public ReadOnly Property Connection As New SqlDataConnection
        Public ReadOnly Property Queries As New DXCollection(Of SqlQuery)

        Public Sub Fill()
            ' Every query runs through a System.Data.SqlClient connection, so only SQL Server is
            ' reached here, unlike the library's SqlDataSource, which also serves other database
            ' providers through its connection parameters.
            Using cn As New SqlConnection(ConnectionString())
                cn.Open()
                For Each q In Queries
                    Dim table = Result(q.Name)
                    Using cmd = q.CreateCommand(cn), adapter As New SqlDataAdapter(cmd)
                        table.Clear()
                        adapter.Fill(table)
                    End Using
                Next
            End Using
        End Sub

        ''' <summary>The rows of the query (empty until Fill).</summary>
        Friend Function Result(queryName As String) As DataTable
            If Not results.Tables.Contains(queryName) Then results.Tables.Add(queryName)
            Return results.Tables(queryName)
        End Function

        ' The connection string set in code, less its XPO provider key; when none is set, the application
        ' setting that ConnectionName names (e.g. "MitaTix.Settings.MitaTixConnectionString").
        Private Function ConnectionString() As String
            Dim b As New Common.DbConnectionStringBuilder() With {.ConnectionString = Connection.ConnectionString}
            b.Remove("XpoProvider")
            If b.Count = 0 AndAlso Not String.IsNullOrEmpty(ConnectionName) Then Return SettingValue(ConnectionName.Split("."c).Last())
            Return b.ConnectionString
        End Function

        Private Shared Function SettingValue(name As String) As String
            For Each asm In AppDomain.CurrentDomain.GetAssemblies()
                Dim types As Type()
                Try
                    types = asm.GetTypes()
                Catch
                    Continue For
                End Try
                For Each t In types.Where(Function(x) GetType(Configuration.ApplicationSettingsBase).IsAssignableFrom(x) AndAlso x.GetProperty(name) IsNot Nothing)
                    Dim settings = t.GetProperty("Default", Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
                    If settings IsNot Nothing Then Return CStr(CType(settings.GetValue(Nothing), Configuration.ApplicationSettingsBase)(name))
                Next
            Next
            Return ""
        End Function

        Public ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return True
            End Get
        End Property

        Public Function GetList() As IList Implements IListSource.GetList
            For Each q In Queries
                Result(q.Name)
            Next
            If fMembers Is Nothing Then fMembers = New Members(Me)
            Return fMembers
        End Function

        Private fMembers As Members

        ''' <summary>The tables as binding members, as the DataSet gives them. The designers set a BindingSource's
        ''' DataMember before its DataSource and the queries: WinForms keeps the member while the BindingSource
        ''' initializes, Mono drops a member its source doesn't list. So while there are no queries yet, a member
        ''' looked for is a query still to come, and its table is made for it.</summary>
        Private Class Members
            Inherits DataViewManager
            Implements ITypedList

            Private ReadOnly source As SqlDataSource

            Public Sub New(source As SqlDataSource)
                MyBase.New(source.results)
                Me.source = source
            End Sub

            Private Function GetItemProperties(accessors As PropertyDescriptor()) As PropertyDescriptorCollection Implements ITypedList.GetItemProperties
                Dim found = CType(source.results.DefaultViewManager, ITypedList).GetItemProperties(accessors)
                If source.Queries.Count > 0 OrElse accessors?.Length > 0 Then Return found
                Return New ToCome(source, found)
            End Function

            Private Function GetListName(accessors As PropertyDescriptor()) As String Implements ITypedList.GetListName
                Return CType(source.results.DefaultViewManager, ITypedList).GetListName(accessors)
            End Function
        End Class

        Private Class ToCome
            Inherits PropertyDescriptorCollection

            Private ReadOnly source As SqlDataSource

            Public Sub New(source As SqlDataSource, found As PropertyDescriptorCollection)
                MyBase.New(found.Cast(Of PropertyDescriptor)().ToArray())
                Me.source = source
            End Sub

            Public Overrides Function Find(name As String, ignoreCase As Boolean) As PropertyDescriptor
                source.Result(name)
                Return CType(source.results.DefaultViewManager, ITypedList).GetItemProperties(Nothing).Find(name, ignoreCase)
            End Function
        End Class
    End Class

    Partial Public Class SqlDataConnection
        Public Property ConnectionString As String = ""
    End Class

    Partial Public Class SqlQuery
        Public Property Name As String = ""
        Public ReadOnly Property Parameters As New DXCollection(Of QueryParameter)

        Friend Overridable Function CommandText() As String
            Return ""
        End Function

        Friend Function CreateCommand(cn As SqlConnection) As SqlCommand
            Dim cmd As New SqlCommand(CommandText(), cn)
            For Each p In Parameters
                cmd.Parameters.AddWithValue("@" & p.Name, If(p.TypedValue(), DBNull.Value))
            Next
            Return cmd
        End Function
    End Class

    ''' <summary>A query given as SQL text (the report layout files carry their data source this way).</summary>
    Partial Public Class CustomSqlQuery
        Inherits SqlQuery

        Public Property Sql As String = ""

        Friend Overrides Function CommandText() As String
            Return Sql
        End Function
    End Class

    ''' <summary>A query built from tables, joins, columns, groups and criteria; its text is one T-SQL SELECT
    ''' with the ?parameters of the criteria as @parameters.</summary>
    Partial Public Class SelectQuery
        Inherits SqlQuery

        Public Property FilterString As String
        Public Property GroupFilterString As String
        Public Property MetaSerializable As String
        Public ReadOnly Property Columns As New DXCollection(Of Column)
        Public ReadOnly Property Groups As New DXCollection(Of Group)
        Public ReadOnly Property Relations As New DXCollection(Of Join)
        Public ReadOnly Property Tables As New DXCollection(Of Table)

        ''' <summary>
        ''' The text never carries TOP, DISTINCT or ORDER BY, unlike the library's SelectQuery,
        ''' which also has Top, Distinct and Sorting settings for its result.
        ''' </summary>
        Friend Overrides Function CommandText() As String
            Dim s As New Text.StringBuilder("SELECT ")
            s.Append(String.Join(", ", Columns.Select(Function(c) c.Sql(Me))))
            s.Append(" FROM ").Append(Quote(Tables(0).Name))
            Dim joined As New List(Of Table) From {Tables(0)}
            For Each j In Relations
                Dim parentJoined = joined.Contains(j.Parent)
                Dim other = If(parentJoined, j.Nested, j.Parent)
                s.Append(If(j.Type = Xpo.DB.JoinType.Inner, " INNER JOIN ", " LEFT OUTER JOIN ")).Append(Quote(other.Name)).Append(" ON ")
                s.Append(String.Join(" AND ", j.KeyColumns.Select(Function(k) Quote(j.Parent.Name) & "." & Quote(k.ParentKeyColumn) & " = " & Quote(j.Nested.Name) & "." & Quote(k.NestedKeyColumn))))
                joined.Add(other)
            Next
            If Not String.IsNullOrWhiteSpace(FilterString) Then s.Append(" WHERE ").Append(Criteria.ToSql(FilterString, Me))
            If Groups.Count > 0 Then s.Append(" GROUP BY ").Append(String.Join(", ", Groups.Select(Function(g) g.Expression.Sql(Me))))
            If Not String.IsNullOrWhiteSpace(GroupFilterString) Then s.Append(" HAVING ").Append(Criteria.ToSql(GroupFilterString, Me))
            Return s.ToString()
        End Function

        Friend Shared Function Quote(name As String) As String
            Return "[" & name.Replace("]", "]]") & "]"
        End Function
    End Class

    Partial Public Class QueryParameter
        Public Property Name As String
        Public Property [Type] As Type
        Public Property ValueInfo As String
        Public Property Value As Object

        ' The value set in code, else the designer's ValueInfo, as the parameter's type where it converts.
        Friend Function TypedValue() As Object
            Dim v = If(Value, CObj(ValueInfo))
            If v Is Nothing OrElse [Type] Is Nothing Then Return v
            Try
                Return Convert.ChangeType(v, [Type], Globalization.CultureInfo.InvariantCulture)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                Return v
            End Try
        End Function
    End Class

    Partial Public Class Table
        Public Property MetaSerializable As String
        Public Property Name As String
    End Class

    Partial Public Class Column
        Public Property [Alias] As String
        Public Property Expression As SqlExpression

        Friend Overridable Function Sql(q As SelectQuery) As String
            Dim name = If(String.IsNullOrEmpty([Alias]), TryCast(Expression, ColumnExpression)?.ColumnName, [Alias])
            Return Expression.Sql(q) & If(name Is Nothing, "", " AS " & SelectQuery.Quote(name))
        End Function
    End Class

    Partial Public Class AllColumns
        Inherits Column

        Public Property Table As Table

        Friend Overrides Function Sql(q As SelectQuery) As String
            Return SelectQuery.Quote(Table.Name) & ".*"
        End Function
    End Class

    ''' <summary>A column of a select query: a table column or a custom expression, maybe aggregated.</summary>
    Partial Public Class SqlExpression
        Public Property Aggregate As AggregationType

        Friend Function Sql(q As SelectQuery) As String
            Dim inner = Plain(q)
            Return If(Aggregate = AggregationType.None, inner, Aggregate.ToString().ToUpperInvariant() & "(" & inner & ")")
        End Function

        Protected Overridable Function Plain(q As SelectQuery) As String
            Return ""
        End Function
    End Class

    Partial Public Class ColumnExpression
        Inherits SqlExpression

        Public Property ColumnName As String
        Public Property Table As Table

        Protected Overrides Function Plain(q As SelectQuery) As String
            Return SelectQuery.Quote(Table.Name) & "." & SelectQuery.Quote(ColumnName)
        End Function
    End Class

    Partial Public Class CustomExpression
        Inherits SqlExpression

        Public Property Expression As String

        Protected Overrides Function Plain(q As SelectQuery) As String
            Return Criteria.ToSql(Expression, q)
        End Function
    End Class

    Partial Public Class Group
        Public Property Expression As ColumnExpression
    End Class

    Partial Public Class Join
        Public Property Nested As Table
        Public Property Parent As Table
        Public Property [Type] As Xpo.DB.JoinType
        Public ReadOnly Property KeyColumns As New DXCollection(Of RelationColumnInfo)
    End Class

    Partial Public Class RelationColumnInfo
        Public Property NestedKeyColumn As String
        Public Property ParentKeyColumn As String
    End Class

    ''' <summary>
    ''' Only these four values exist here, while the library's AggregationType also has Min and Avg
    ''' among its members.
    ''' </summary>
    Public Enum AggregationType
        None
        Count
        Max
        Sum
    End Enum

    ''' <summary>DevExpress criteria (as the designers write FilterString and custom expressions) in T-SQL:
    ''' [Table.Column], ?parameter, 'text', numbers, And/Or/Not, comparisons, + - * /, and the functions
    ''' StartsWith, IsNullOrEmpty, Iif, ToStr (other functions, e.g. Replace, keep their name).</summary>
    Friend Module Criteria
        Private ReadOnly TokenRx As New Text.RegularExpressions.Regex("\[[^\]]*\]|\?\w+|'(?:[^']|'')*'|\d+(?:\.\d+)?|\w+|<>|<=|>=|!=|==|\S")

        Function ToSql(text As String, q As SelectQuery) As String
            Dim toks = TokenRx.Matches(text).Cast(Of Text.RegularExpressions.Match)().Select(Function(m) m.Value).ToList()
            Return Translate(toks, q)
        End Function

        Private Function Translate(toks As List(Of String), q As SelectQuery) As String
            Dim s As New Text.StringBuilder(), i = 0
            While i < toks.Count
                Dim t = toks(i)
                If i + 1 < toks.Count AndAlso toks(i + 1) = "(" AndAlso Char.IsLetter(t(0)) AndAlso Not IsWord(t) Then
                    Dim close = Closing(toks, i + 1)
                    Dim args = Arguments(toks.GetRange(i + 2, close - i - 2)).Select(Function(a) Translate(a, q)).ToList()
                    s.Append(FunctionSql(t, args)).Append(" "c)
                    i = close + 1
                    Continue While
                End If
                If t.StartsWith("[") Then
                    s.Append(ColumnSql(t.Substring(1, t.Length - 2), q))
                ElseIf t.StartsWith("?") Then
                    s.Append("@"c).Append(t.Substring(1))
                ElseIf IsWord(t) Then
                    s.Append(t.ToUpperInvariant())
                ElseIf t = "==" Then
                    s.Append("=")
                Else
                    s.Append(t)
                End If
                s.Append(" "c)
                i += 1
            End While
            Return s.ToString().Trim()
        End Function

        Private Function IsWord(t As String) As Boolean
            Return {"AND", "OR", "NOT", "IS", "NULL", "LIKE", "IN", "BETWEEN"}.Contains(t.ToUpperInvariant())
        End Function

        Private Function FunctionSql(name As String, a As List(Of String)) As String
            Select Case name.ToUpperInvariant()
                Case "STARTSWITH" : Return "(" & a(0) & " LIKE " & a(1) & " + '%')"
                Case "ISNULLOREMPTY" : Return "(" & a(0) & " IS NULL OR " & a(0) & " = '')"
                Case "IIF" : Return "(CASE WHEN " & a(0) & " THEN " & a(1) & " ELSE " & a(2) & " END)"
                Case "TOSTR" : Return "CONVERT(nvarchar(max), " & a(0) & ")"
            End Select
            Return name.ToUpperInvariant() & "(" & String.Join(", ", a) & ")"
        End Function

        ' [Table.Column]: the table is the longest of the query's table names the reference starts with.
        Private Function ColumnSql(ref As String, q As SelectQuery) As String
            Dim table = q.Tables.Select(Function(x) x.Name).Where(Function(n) ref.StartsWith(n & ".")).OrderByDescending(Function(n) n.Length).FirstOrDefault()
            If table Is Nothing Then Return SelectQuery.Quote(ref)
            Return SelectQuery.Quote(table) & "." & SelectQuery.Quote(ref.Substring(table.Length + 1))
        End Function

        Private Function Closing(toks As List(Of String), open As Integer) As Integer
            Dim depth = 0
            For i = open To toks.Count - 1
                If toks(i) = "(" Then depth += 1
                If toks(i) = ")" Then depth -= 1
                If depth = 0 Then Return i
            Next
            Return toks.Count - 1
        End Function

        Private Function Arguments(toks As List(Of String)) As List(Of List(Of String))
            Dim r As New List(Of List(Of String)) From {New List(Of String)}, depth = 0
            For Each t In toks
                If t = "(" Then depth += 1
                If t = ")" Then depth -= 1
                If t = "," AndAlso depth = 0 Then r.Add(New List(Of String)) Else r.Last().Add(t)
            Next
            Return r
        End Function
    End Module

End Namespace

Namespace DevExpress.Xpo.DB

    Public Enum JoinType
        Inner
        LeftOuter
        LeftOuterJoin
    End Enum

End Namespace
