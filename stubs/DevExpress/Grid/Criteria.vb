' Stand-in for the DevExpress WinForms suite (not DevExpress code): only what MitaTix uses.
' Part 2 (grid): the criteria language of filters and unbound expressions ([Field] = 'x', Like, StartsWith, Between,
' Is Null, And/Or/Not, Iif, ToInt, Replace, Today(), + - * /), parsed once and evaluated against a row.

Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace DevExpress.XtraGrid

    ''' <summary>One node of a parsed criteria: Op is "val", "prop", a function name ("fn") or an operator.</summary>
    Friend Class CriteriaNode
        Public Op As String
        Public Value As Object
        Public Args As New List(Of CriteriaNode)
        ' The node's own text in the source, so that filter parts can be handed back as written.
        Public Text As String

        Public Shared Function Parse(text As String) As CriteriaNode
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Dim parser As New CriteriaParser(text)
            Return parser.ParseAll()
        End Function

        ''' <summary>The field names the criteria reads.</summary>
        Public Function Fields() As List(Of String)
            Dim result As New List(Of String)
            If Op = "prop" Then result.Add(CStr(Value))
            For Each a In Args
                result.AddRange(a.Fields())
            Next
            Return result.Distinct(StringComparer.OrdinalIgnoreCase).ToList()
        End Function

        Public Function IsTrue(getField As Func(Of String, Object)) As Boolean
            Dim v = Eval(getField)
            Return TypeOf v Is Boolean AndAlso CBool(v)
        End Function

        Public Function Eval(getField As Func(Of String, Object)) As Object
            Select Case Op
                Case "val" : Return Value
                Case "prop" : Return Norm(getField(CStr(Value)))
                Case "and"
                    For Each a In Args
                        If Not a.IsTrue(getField) Then Return False
                    Next
                    Return True
                Case "or"
                    For Each a In Args
                        If a.IsTrue(getField) Then Return True
                    Next
                    Return False
                Case "not" : Return Not Args(0).IsTrue(getField)
                Case "isnull" : Return Args(0).Eval(getField) Is Nothing
                Case "neg"
                    Dim v = Args(0).Eval(getField)
                    Return If(v Is Nothing, Nothing, -ToNumber(v))
                Case "in"
                    Dim v = Args(0).Eval(getField)
                    Return Args.Skip(1).Any(Function(a) CompareValues(v, a.Eval(getField)) = 0)
                Case "between"
                    Dim v = Args(0).Eval(getField)
                    Return CompareValues(v, Args(1).Eval(getField)) >= 0 AndAlso CompareValues(v, Args(2).Eval(getField)) <= 0
                Case "like"
                    Dim v = Args(0).Eval(getField), p = Args(1).Eval(getField)
                    If v Is Nothing OrElse p Is Nothing Then Return False
                    Dim pattern = "^" & Regex.Escape(ToText(p)).Replace("%", ".*").Replace("_", ".") & "$"
                    Return Regex.IsMatch(ToText(v), pattern, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                Case "=", "<>", "<", "<=", ">", ">="
                    Dim c = CompareValues(Args(0).Eval(getField), Args(1).Eval(getField))
                    If c Is Nothing Then Return Op = "<>"
                    Select Case Op
                        Case "=" : Return c = 0
                        Case "<>" : Return c <> 0
                        Case "<" : Return c < 0
                        Case "<=" : Return c <= 0
                        Case ">" : Return c > 0
                        Case Else : Return c >= 0
                    End Select
                Case "+", "-", "*", "/"
                    Return Arith(Op, Args(0).Eval(getField), Args(1).Eval(getField))
                Case Else
                    Return CallFunction(Op, Args.Select(Function(a) a.Eval(getField)).ToArray())
            End Select
        End Function

        Private Shared Function CallFunction(name As String, a As Object()) As Object
            Select Case name
                Case "iif"
                    ' Iif(c1, v1, c2, v2, ..., else)
                    For i = 0 To a.Length - 2 Step 2
                        If TypeOf a(i) Is Boolean AndAlso CBool(a(i)) Then Return a(i + 1)
                    Next
                    Return If(a.Length Mod 2 = 1, a(a.Length - 1), Nothing)
                Case "toint" : Return If(a(0) Is Nothing, Nothing, CObj(Convert.ToInt32(ToNumber(a(0)))))
                Case "tostr" : Return If(a(0) Is Nothing, Nothing, ToText(a(0)))
                Case "replace"
                    If a(0) Is Nothing Then Return Nothing
                    Return ToText(a(0)).Replace(ToText(a(1)), ToText(a(2)))
                Case "today" : Return Date.Today
                Case "now" : Return Date.Now
                Case "isnull" : Return If(a.Length = 1, CObj(a(0) Is Nothing), If(a(0), a(1)))
                Case "isnullorempty" : Return a(0) Is Nothing OrElse ToText(a(0)) = ""
                Case "startswith", "endswith", "contains"
                    If a(0) Is Nothing OrElse a(1) Is Nothing Then Return False
                    Dim s = ToText(a(0)), t = ToText(a(1))
                    If name = "startswith" Then Return s.StartsWith(t, StringComparison.OrdinalIgnoreCase)
                    If name = "endswith" Then Return s.EndsWith(t, StringComparison.OrdinalIgnoreCase)
                    Return s.IndexOf(t, StringComparison.OrdinalIgnoreCase) >= 0
                Case Else
                    Throw New InvalidOperationException("Unknown criteria function " & name)
            End Select
        End Function

        ' --- values ---

        ''' <summary>DBNull reads as Nothing inside criteria.</summary>
        Private Shared Function Norm(v As Object) As Object
            Return If(TypeOf v Is DBNull, Nothing, v)
        End Function

        Friend Shared Function IsNumber(v As Object) As Boolean
            Select Case Type.GetTypeCode(If(v Is Nothing, GetType(Object), v.GetType()))
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        Private Shared Function ToNumber(v As Object) As Decimal
            If TypeOf v Is Boolean Then Return If(CBool(v), 1D, 0D)
            If TypeOf v Is String Then Return Decimal.Parse(CStr(v), NumberStyles.Any, CultureInfo.InvariantCulture)
            Return Convert.ToDecimal(v, CultureInfo.InvariantCulture)
        End Function

        Friend Shared Function ToText(v As Object) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
            Return v.ToString()
        End Function

        Private Shared Function Arith(op As String, a As Object, b As Object) As Object
            If a Is Nothing OrElse b Is Nothing Then Return Nothing
            If op = "+" AndAlso (TypeOf a Is String OrElse TypeOf b Is String) Then Return ToText(a) & ToText(b)
            If TypeOf a Is Date AndAlso TypeOf b Is TimeSpan Then
                Return If(op = "+", CDate(a).Add(CType(b, TimeSpan)), CDate(a).Subtract(CType(b, TimeSpan)))
            End If
            If TypeOf a Is Date AndAlso TypeOf b Is Date AndAlso op = "-" Then Return CDate(a) - CDate(b)
            ' Every number is turned into a Decimal before the operation, so 1 + 2 gives the
            ' Decimal 3 here, where DevExpress criteria evaluation keeps the operands' numeric
            ' type and gives the Int32 3.
            Dim x = ToNumber(a), y = ToNumber(b)
            Select Case op
                Case "+" : Return x + y
                Case "-" : Return x - y
                Case "*" : Return x * y
                Case Else : Return If(y = 0D, Nothing, CObj(x / y))
            End Select
        End Function

        ''' <summary>Compares two values the way filters do (numbers by value, dates, text ignoring case);
        ''' Nothing when either is null. Sorting uses it too, with nulls first.</summary>
        Friend Shared Function CompareValues(a As Object, b As Object) As Integer?
            a = Norm(a) : b = Norm(b)
            If a Is Nothing OrElse b Is Nothing Then Return Nothing
            Try
                If IsNumber(a) AndAlso IsNumber(b) Then Return ToNumber(a).CompareTo(ToNumber(b))
                If IsNumber(a) AndAlso TypeOf b Is String Then Return ToNumber(a).CompareTo(ToNumber(b))
                If TypeOf a Is String AndAlso IsNumber(b) Then Return ToNumber(a).CompareTo(ToNumber(b))
                If TypeOf a Is Date OrElse TypeOf b Is Date Then Return ToDate(a).CompareTo(ToDate(b))
                If TypeOf a Is Boolean OrElse TypeOf b Is Boolean Then Return ToBool(a).CompareTo(ToBool(b))
            Catch ex As FormatException
            Catch ex As InvalidCastException
            Catch ex As OverflowException
            End Try
            Return String.Compare(ToText(a), ToText(b), StringComparison.CurrentCultureIgnoreCase)
        End Function

        Private Shared Function ToDate(v As Object) As Date
            If TypeOf v Is Date Then Return CDate(v)
            Return Date.Parse(ToText(v), CultureInfo.CurrentCulture)
        End Function

        Private Shared Function ToBool(v As Object) As Boolean
            If TypeOf v Is Boolean Then Return CBool(v)
            If IsNumber(v) Then Return ToNumber(v) <> 0D
            Return Boolean.Parse(ToText(v))
        End Function
    End Class

    ''' <summary>A recursive-descent parser of the criteria language (keywords in any case).</summary>
    Friend Class CriteriaParser
        Private ReadOnly fText As String
        Private fPos As Integer

        Public Sub New(text As String)
            fText = text
        End Sub

        Public Function ParseAll() As CriteriaNode
            Dim node = ParseOr()
            SkipSpace()
            If fPos < fText.Length Then Throw Fail("unexpected '" & fText.Substring(fPos) & "'")
            Return node
        End Function

        Private Function Fail(message As String) As FormatException
            Return New FormatException("Criteria " & fText & ": " & message)
        End Function

        Private Sub SkipSpace()
            While fPos < fText.Length AndAlso Char.IsWhiteSpace(fText(fPos))
                fPos += 1
            End While
        End Sub

        ''' <summary>Consumes the symbol or keyword when it comes next.</summary>
        Private Function Accept(token As String) As Boolean
            SkipSpace()
            If String.Compare(fText, fPos, token, 0, token.Length, StringComparison.OrdinalIgnoreCase) <> 0 Then Return False
            Dim endPos = fPos + token.Length
            If Char.IsLetter(token(0)) AndAlso endPos < fText.Length AndAlso (Char.IsLetterOrDigit(fText(endPos)) OrElse fText(endPos) = "_"c) Then Return False
            fPos = endPos
            Return True
        End Function

        Private Sub Expect(token As String)
            If Not Accept(token) Then Throw Fail("'" & token & "' expected at " & fPos)
        End Sub

        Private Function Node(op As String, start As Integer, ParamArray args As CriteriaNode()) As CriteriaNode
            Dim n As New CriteriaNode With {.Op = op, .Text = fText.Substring(start, fPos - start).Trim()}
            n.Args.AddRange(args)
            Return n
        End Function

        Private Function ParseOr() As CriteriaNode
            SkipSpace()
            Dim start = fPos
            Dim left = ParseAnd()
            While Accept("or") OrElse Accept("||")
                left = Node("or", start, left, ParseAnd())
            End While
            Return left
        End Function

        Private Function ParseAnd() As CriteriaNode
            SkipSpace()
            Dim start = fPos
            Dim left = ParseNot()
            While Accept("and") OrElse Accept("&&")
                left = Node("and", start, left, ParseNot())
            End While
            Return left
        End Function

        Private Function ParseNot() As CriteriaNode
            SkipSpace()
            Dim start = fPos
            If Accept("not") OrElse Accept("!") Then Return Node("not", start, ParseNot())
            Return ParseCompare()
        End Function

        Private Function ParseCompare() As CriteriaNode
            SkipSpace()
            Dim start = fPos
            Dim left = ParseAdd()
            For Each op In {"==", "=", "<>", "!=", "<=", ">=", "<", ">"}
                If Accept(op) Then
                    Dim name = If(op = "==", "=", If(op = "!=", "<>", op))
                    Return Node(name, start, left, ParseAdd())
                End If
            Next
            If Accept("like") Then Return Node("like", start, left, ParseAdd())
            If Accept("is") Then
                Dim negate = Accept("not")
                Expect("null")
                Dim isNull = Node("isnull", start, left)
                Return If(negate, Node("not", start, isNull), isNull)
            End If
            If Accept("between") Then
                Expect("(")
                Dim low = ParseOr()
                Expect(",")
                Dim high = ParseOr()
                Expect(")")
                Return Node("between", start, left, low, high)
            End If
            Dim save = fPos
            Dim negateIn = Accept("not")
            If Accept("in") Then
                Dim items As New List(Of CriteriaNode) From {left}
                items.AddRange(ParseArguments())
                Dim inNode = Node("in", start, items.ToArray())
                Return If(negateIn, Node("not", start, inNode), inNode)
            End If
            fPos = save
            Return left
        End Function

        Private Function ParseAdd() As CriteriaNode
            SkipSpace()
            Dim start = fPos
            Dim left = ParseMul()
            Do
                If Accept("+") Then
                    left = Node("+", start, left, ParseMul())
                ElseIf Accept("-") Then
                    left = Node("-", start, left, ParseMul())
                Else
                    Return left
                End If
            Loop
        End Function

        Private Function ParseMul() As CriteriaNode
            SkipSpace()
            Dim start = fPos
            Dim left = ParseUnary()
            Do
                If Accept("*") Then
                    left = Node("*", start, left, ParseUnary())
                ElseIf Accept("/") Then
                    left = Node("/", start, left, ParseUnary())
                Else
                    Return left
                End If
            Loop
        End Function

        Private Function ParseUnary() As CriteriaNode
            SkipSpace()
            Dim start = fPos
            If Accept("-") Then Return Node("neg", start, ParseUnary())
            Return ParsePrimary()
        End Function

        Private Function ParseArguments() As List(Of CriteriaNode)
            Dim args As New List(Of CriteriaNode)
            Expect("(")
            If Accept(")") Then Return args
            Do
                args.Add(ParseOr())
            Loop While Accept(",")
            Expect(")")
            Return args
        End Function

        Private Function Value(start As Integer, v As Object) As CriteriaNode
            Dim n = Node("val", start)
            n.Value = v
            Return n
        End Function

        Private Function ParsePrimary() As CriteriaNode
            SkipSpace()
            Dim start = fPos
            If fPos >= fText.Length Then Throw Fail("value expected")
            Dim c = fText(fPos)
            If c = "("c Then
                fPos += 1
                Dim inner = ParseOr()
                Expect(")")
                Return inner
            End If
            If c = "'"c Then
                Dim sb As New Text.StringBuilder()
                fPos += 1
                Do
                    If fPos >= fText.Length Then Throw Fail("unclosed string")
                    If fText(fPos) = "'"c Then
                        If fPos + 1 < fText.Length AndAlso fText(fPos + 1) = "'"c Then
                            sb.Append("'"c)
                            fPos += 2
                            Continue Do
                        End If
                        fPos += 1
                        Exit Do
                    End If
                    sb.Append(fText(fPos))
                    fPos += 1
                Loop
                Return Value(start, sb.ToString())
            End If
            If c = "#"c Then
                Dim close = fText.IndexOf("#"c, fPos + 1)
                If close < 0 Then Throw Fail("unclosed date")
                Dim s = fText.Substring(fPos + 1, close - fPos - 1)
                fPos = close + 1
                Dim d As Date
                If Not Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then d = Date.Parse(s, CultureInfo.InvariantCulture)
                Return Value(start, d)
            End If
            If c = "["c Then
                Dim close = fText.IndexOf("]"c, fPos + 1)
                If close < 0 Then Throw Fail("unclosed field name")
                Dim name = fText.Substring(fPos + 1, close - fPos - 1)
                fPos = close + 1
                Dim p = Node("prop", start)
                p.Value = name
                Return p
            End If
            If Char.IsDigit(c) OrElse c = "."c Then
                While fPos < fText.Length AndAlso (Char.IsDigit(fText(fPos)) OrElse fText(fPos) = "."c)
                    fPos += 1
                End While
                Dim s = fText.Substring(start, fPos - start)
                ' a type suffix (m, d, f, L) is accepted and dropped
                If fPos < fText.Length AndAlso "mMdDfFlL".IndexOf(fText(fPos)) >= 0 Then fPos += 1
                If s.Contains(".") Then Return Value(start, Decimal.Parse(s, CultureInfo.InvariantCulture))
                Dim n As Long = Long.Parse(s, CultureInfo.InvariantCulture)
                Return Value(start, If(n <= Integer.MaxValue, CObj(CInt(n)), CObj(n)))
            End If
            If Char.IsLetter(c) OrElse c = "_"c Then
                While fPos < fText.Length AndAlso (Char.IsLetterOrDigit(fText(fPos)) OrElse fText(fPos) = "_"c)
                    fPos += 1
                End While
                Dim word = fText.Substring(start, fPos - start)
                Select Case word.ToLowerInvariant()
                    Case "true" : Return Value(start, True)
                    Case "false" : Return Value(start, False)
                    Case "null" : Return Value(start, Nothing)
                End Select
                SkipSpace()
                If fPos < fText.Length AndAlso fText(fPos) = "("c Then
                    Dim args = ParseArguments()
                    Return Node(word.ToLowerInvariant(), start, args.ToArray())
                End If
                Dim p = Node("prop", start)
                p.Value = word
                Return p
            End If
            Throw Fail("unexpected '" & c & "' at " & fPos)
        End Function
    End Class

End Namespace
