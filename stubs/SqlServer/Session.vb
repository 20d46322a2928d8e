' Stand-in for SQL Server, part 1: one client connection speaking TDS 7.4 (what System.Data.SqlClient sends):
' PRELOGIN without encryption, LOGIN7 with any user and password, SQL batches, RPC sp_executesql with its
' parameters, transaction-manager requests (LINQ to SQL's SubmitChanges), connection reset and attention.
' Replies are token streams: COLMETADATA/ROW/DONE, ERROR for a statement that fails, ENVCHANGE, LOGINACK.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

Friend Class Session
    ReadOnly client As TcpClient, net As NetworkStream, path As String
    ReadOnly buf As New MemoryStream, w As New BinaryWriter(buf)
    Dim eng As Engine, tranId As Long
    Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}    ' SQL_Latin1_General_CP1_CI_AS
    Shared ReadOnly Epoch1 As New Date(1, 1, 1), Epoch1900 As New Date(1900, 1, 1)

    Sub New(client As TcpClient, path As String)
        Me.client = client : net = client.GetStream() : Me.path = path
    End Sub

    Sub Run()
        Try
            Do
                Dim type, status As Byte, msg = Receive(type, status)
                If msg Is Nothing Then Exit Do
                If (status And &H18) <> 0 AndAlso eng IsNot Nothing Then eng.Reset((status And &H8) <> 0)   ' &H10: reset, keep the transaction
                Select Case type
                    Case &H12 : Prelogin()
                    Case &H10 : Login(msg)
                    Case &H1 : Execute(Encoding.Unicode.GetString(msg, Headers(msg), msg.Length - Headers(msg)), New Dictionary(Of String, Object), False)
                    Case &H3 : Rpc(msg)
                    Case &HE : Tm(msg)
                    Case &H6 : Done(&HFD, &H20, 0, 0)
                End Select
                Send()
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As Exception
            Console.Error.WriteLine("error: connection closed after " & ex.ToString())
        Finally
            eng?.Dispose()
            client.Close()
        End Try
    End Sub

    ' A message is one or more packets (8-byte header, big-endian length) up to the end-of-message bit.
    Function Receive(ByRef type As Byte, ByRef status As Byte) As Byte()
        Dim ms As New MemoryStream, h(7) As Byte
        Do
            If Not ReadAll(h) Then Return Nothing
            If ms.Length = 0 Then type = h(0) : status = h(1)
            Dim data((h(2) * 256 + h(3)) - 9) As Byte
            If Not ReadAll(data) Then Return Nothing
            ms.Write(data, 0, data.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Function ReadAll(b As Byte()) As Boolean
        Dim n = 0
        While n < b.Length
            Dim k = net.Read(b, n, b.Length - n)
            If k = 0 Then Return False
            n += k
        End While
        Return True
    End Function

    Sub Send()
        Dim data = buf.ToArray(), pos = 0, id As Byte = 1
        buf.SetLength(0)
        Do
            Dim n = Math.Min(4088, data.Length - pos), last = pos + n >= data.Length
            Dim h As Byte() = {4, If(last, 1, 0), CByte((n + 8) >> 8), CByte((n + 8) And 255), 0, 0, id, 0}
            net.Write(h, 0, 8) : net.Write(data, pos, n)
            pos += n : id = CByte((id + 1) And 255)
            If last Then Exit Do
        Loop
    End Sub

    Shared Function Headers(msg As Byte()) As Integer           ' ALL_HEADERS: skipped, it only carries the transaction descriptor
        Return BitConverter.ToInt32(msg, 0)
    End Function

    ' --- token writers ---
    Sub BVarChar(s As String)
        w.Write(CByte(s.Length)) : w.Write(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub Token(type As Byte, body As Action)
        w.Write(type)
        Dim at = buf.Position
        w.Write(CShort(0)) : body()
        Dim [end] = buf.Position
        buf.Position = at : w.Write(CUShort([end] - at - 2)) : buf.Position = [end]
    End Sub
    Sub EnvChange(type As Byte, newValue As Byte(), oldValue As Byte(), Optional unit As Integer = 1)   ' unit 2: lengths in characters
        Token(&HE3, Sub()
                        w.Write(type) : w.Write(CByte(newValue.Length \ unit)) : w.Write(newValue) : w.Write(CByte(oldValue.Length \ unit)) : w.Write(oldValue)
                    End Sub)
    End Sub
    Sub Done(token As Byte, status As Integer, cmd As Integer, count As Long)
        w.Write(token) : w.Write(CUShort(status)) : w.Write(CUShort(cmd)) : w.Write(count)
    End Sub
    Sub ErrorToken(msg As String)
        Token(&HAA, Sub()
                        ' Every error goes out as number 50000 with state 1 and severity 16,
                        ' whatever failed, whereas SQL Server reports the specific error number
                        ' and severity of the failure.
                        w.Write(50000) : w.Write(CByte(1)) : w.Write(CByte(16))
                        w.Write(CUShort(msg.Length)) : w.Write(Encoding.Unicode.GetBytes(msg))
                        BVarChar("DrateNex") : BVarChar("") : w.Write(1)
                    End Sub)
    End Sub

    ''' <summary>
    ''' The client's PRELOGIN message is never read and the same fixed reply goes back each time, so
    ''' no encryption is negotiated, unlike SQL Server, which answers according to the options the
    ''' client sent.
    ''' </summary>
    Sub Prelogin()
        ' VERSION 11.0.2100, ENCRYPTION not supported, INSTOPT, THREADID (empty), MARS off
        w.Write(New Byte() {0, 0, 26, 0, 6, 1, 0, 32, 0, 1, 2, 0, 33, 0, 1, 3, 0, 34, 0, 0, 4, 0, 34, 0, 1, &HFF,
                            11, 0, 8, &H34, 0, 0, 2, 0, 0})
    End Sub

    ''' <summary>
    ''' The user name and password in LOGIN7 are never read, so any login succeeds, unlike SQL
    ''' Server, which rejects credentials it cannot authenticate.
    ''' </summary>
    Sub Login(msg As Byte())
        Dim at = BitConverter.ToUInt16(msg, 68), len = BitConverter.ToUInt16(msg, 70)
        ' The requested database name is only echoed back in the ENVCHANGE, and the one file given
        ' at start-up is opened whatever name was asked for; SQL Server switches to the named
        ' database and fails the login when it does not exist.
        Dim database = If(len = 0, "master", Encoding.Unicode.GetString(msg, at, len * 2))
        Try
            eng = New Engine(path)
        Catch ex As Exception
            ErrorToken("Cannot open the database: " & ex.Message) : Done(&HFD, 2, 0, 0) : Return
        End Try
        EnvChange(1, Encoding.Unicode.GetBytes(database), {}, 2)
        EnvChange(7, Collation, {})
        Token(&HAD, Sub()
                        w.Write(CByte(1)) : w.Write(New Byte() {&H74, 0, 0, 4})
                        BVarChar("Microsoft SQL Server") : w.Write(New Byte() {11, 0, 8, &H34})
                    End Sub)
        Done(&HFD, 0, 0, 0)
    End Sub

    ' Runs a batch (or the statement of an RPC) and writes one result per statement.
    Sub Execute(sql As String, params As Dictionary(Of String, Object), rpc As Boolean)
        Dim results As New List(Of Result), err As String = Nothing
        Try
            eng.Execute(sql, params, AddressOf results.Add)
        Catch ex As SqlError
            err = ex.Message
        End Try
        Dim doneToken As Byte = If(rpc, &HFF, &HFD)
        For i = 0 To results.Count - 1
            Dim r = results(i), more = rpc OrElse i < results.Count - 1 OrElse err IsNot Nothing
            If r.Names IsNot Nothing Then Rows(r)
            Dim counted = r.Count >= 0 AndAlso Not (eng.NoCount AndAlso r.Cmd <> &HC1)
            Done(doneToken, If(more, 1, 0) Or If(counted, &H10, 0), r.Cmd, If(counted, r.Count, 0))
        Next
        If err IsNot Nothing Then
            ErrorToken(err) : Done(doneToken, If(rpc, 3, 2), 0, 0)
        ElseIf results.Count = 0 AndAlso Not rpc Then
            Done(&HFD, 0, 0, 0)
        End If
        If rpc Then
            w.Write(CByte(&H79)) : w.Write(0)                      ' RETURNSTATUS
            Done(&HFE, If(err Is Nothing, 0, 2), 0, 0)
        End If
    End Sub

    Sub Rows(r As Result)
        w.Write(CByte(&H81)) : w.Write(CUShort(r.Names.Length))
        For i = 0 To r.Names.Length - 1
            w.Write(0) : w.Write(CUShort(1))                      ' user type; flags: nullable
            Select Case r.Kinds(i)
                Case "i"c : w.Write(New Byte() {&H26, 4})
                Case "l"c : w.Write(New Byte() {&H26, 8})
                Case "b"c : w.Write(New Byte() {&H68, 1})
                Case "f"c : w.Write(New Byte() {&H6D, 8})
                Case "m"c : w.Write(New Byte() {&H6A, 17, 38, CByte(r.Scales(i))})
                Case "d"c : w.Write(CByte(&H28))
                Case "t"c : w.Write(New Byte() {&H6F, 8})
                Case "x"c : w.Write(New Byte() {&HA5, &HFF, &HFF})
                Case Else : w.Write(New Byte() {&HE7, &HFF, &HFF}) : w.Write(Collation)
            End Select
            BVarChar(r.Names(i))
        Next
        For Each row In r.Rows
            w.Write(CByte(&HD1))
            For i = 0 To row.Length - 1
                Value(r.Kinds(i), r.Scales(i), row(i))
            Next
        Next
    End Sub

    Sub Value(kind As Char, scale As Integer, v As Object)
        Select Case kind
            Case "i"c, "l"c, "b"c
                v = ToLong(v)
                If v Is Nothing Then
                    w.Write(CByte(0))
                ElseIf kind = "i"c Then
                    w.Write(CByte(4)) : w.Write(CInt(v))
                ElseIf kind = "l"c Then
                    w.Write(CByte(8)) : w.Write(CLng(v))
                Else
                    w.Write(CByte(1)) : w.Write(CByte(If(CLng(v) <> 0, 1, 0)))
                End If
            Case "f"c
                v = ToDbl(v)
                If v Is Nothing Then w.Write(CByte(0)) Else w.Write(CByte(8)) : w.Write(CDbl(v))
            Case "m"c
                v = ToDec(v)
                If v Is Nothing Then w.Write(CByte(0)) : Return
                Dim d As Decimal = v, mag = New BigInteger(Math.Round(Math.Abs(d) * CDec(BigInteger.Pow(10, scale)))).ToByteArray()
                w.Write(CByte(17)) : w.Write(CByte(If(d < 0, 0, 1))) : w.Write(mag.Concat(New Byte(15) {}).Take(16).ToArray())
            Case "d"c
                v = ToDate(v)
                If v Is Nothing Then w.Write(CByte(0)) : Return
                Dim days = CInt((CDate(v).Date - Epoch1).TotalDays)
                w.Write(CByte(3)) : w.Write(CByte(days And 255)) : w.Write(CByte((days >> 8) And 255)) : w.Write(CByte(days >> 16))
            Case "t"c
                v = ToDate(v)
                If v Is Nothing Then w.Write(CByte(0)) : Return
                Dim d As Date = v
                w.Write(CByte(8)) : w.Write(CInt((d.Date - Epoch1900).TotalDays)) : w.Write(CInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
            Case Else
                If v Is Nothing Then w.Write(-1L) : Return
                Dim b = If(kind = "x"c AndAlso TypeOf v Is Byte(), CType(v, Byte()), If(kind = "x"c, Encoding.UTF8.GetBytes(ToText(v)), Encoding.Unicode.GetBytes(ToText(v))))
                w.Write(CLng(b.Length))
                If b.Length > 0 Then w.Write(b.Length) : w.Write(b)
                w.Write(0)
        End Select
    End Sub

    ' --- RPC: sp_executesql @stmt, @params, @p0 … ---
    Sub Rpc(msg As Byte())
        Dim p = Headers(msg), nameLen = BitConverter.ToUInt16(msg, p), proc As String
        p += 2
        If nameLen = &HFFFF Then
            proc = If(BitConverter.ToUInt16(msg, p) = 10, "sp_executesql", "#" & BitConverter.ToUInt16(msg, p)) : p += 2
        Else
            proc = Encoding.Unicode.GetString(msg, p, nameLen * 2) : p += nameLen * 2
        End If
        p += 2                                                     ' option flags
        Dim args As New List(Of KeyValuePair(Of String, Object))
        While p < msg.Length AndAlso msg(p) <> &H80 AndAlso msg(p) <> &HFF
            Dim name = Encoding.Unicode.GetString(msg, p + 1, msg(p) * 2)
            p += 1 + msg(p) * 2 + 1                               ' name, status flags
            args.Add(New KeyValuePair(Of String, Object)(name.ToLowerInvariant(), Param(msg, p)))
        End While
        ' Only sp_executesql is run; any other procedure name gets the "could not find" error,
        ' where SQL Server would run a procedure of that name held in the database.
        If Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse args.Count = 0 Then
            Console.Error.WriteLine("error: unsupported procedure " & proc)
            ErrorToken("Could not find stored procedure '" & proc & "'.") : Done(&HFE, 2, 0, 0) : Return
        End If
        Dim ps As New Dictionary(Of String, Object)
        For Each a In args.Skip(2)
            ps(a.Key) = a.Value
        Next
        Execute(CStr(args(0).Value), ps, True)
    End Sub

    ' One RPC parameter value (TYPE_INFO then data), as the value SQLite keeps: Long, Double, String
    ' (dates in one canonical form), Byte() or Nothing.
    Shared Function Param(m As Byte(), ByRef p As Integer) As Object
        Dim ty = m(p)
        p += 1
        Select Case ty
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24, &H6A, &H6C, &H28, &H2A
                Dim scale = 0
                If ty <> &H28 Then p += 1                              ' max length (for DATETIME2N: the scale)
                If ty = &H2A Then scale = m(p - 1)
                If ty = &H6A OrElse ty = &H6C Then scale = m(p + 1) : p += 2
                Dim len = m(p), at = p + 1
                p += 1 + len
                If len = 0 Then Return Nothing
                Select Case ty
                    Case &H26 : Return If(len = 8, BitConverter.ToInt64(m, at), If(len = 4, BitConverter.ToInt32(m, at), If(len = 2, BitConverter.ToInt16(m, at), CLng(m(at)))))
                    Case &H68 : Return CLng(m(at))
                    Case &H6D : Return If(len = 8, BitConverter.ToDouble(m, at), CDbl(BitConverter.ToSingle(m, at)))
                    Case &H24 : Return New Guid(m.Skip(at).Take(16).ToArray()).ToString().ToUpperInvariant()
                    Case &H28 : Return Epoch1.AddDays(m(at) + m(at + 1) * 256 + m(at + 2) * 65536).ToString(DateFmt, Inv)
                    Case &H6F
                        If len = 4 Then Return Epoch1900.AddDays(BitConverter.ToUInt16(m, at)).AddMinutes(BitConverter.ToUInt16(m, at + 2)).ToString(DateTimeFmt, Inv)
                        Return Epoch1900.AddDays(BitConverter.ToInt32(m, at)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(m, at + 4) / 0.3)).ToString(DateTimeFmt, Inv)
                    Case &H2A
                        Dim t As Long = 0
                        For i = len - 4 To 0 Step -1 : t = t * 256 + m(at + i) : Next
                        Dim d = at + len - 3
                        Return Epoch1.AddDays(m(d) + m(d + 1) * 256 + m(d + 2) * 65536).AddTicks(t * CLng(10 ^ (7 - scale))).ToString(DateTimeFmt, Inv)
                    Case &H6E
                        Dim money = If(len = 4, BitConverter.ToInt32(m, at), (CLng(BitConverter.ToInt32(m, at)) << 32) Or BitConverter.ToUInt32(m, at + 4))
                        Return Number(money / 10000D)
                    Case Else
                        Dim mag = New BigInteger(m.Skip(at + 1).Take(len - 1).Concat({CByte(0)}).ToArray())
                        Return Number(CDec(mag) / CDec(BigInteger.Pow(10, scale)) * If(m(at) = 0, -1, 1))
                End Select
            Case &HE7, &HA7, &HEF, &HAF, &HA5, &HAD
                Dim max = BitConverter.ToUInt16(m, p), text = ty = &HE7 OrElse ty = &HA7 OrElse ty = &HEF OrElse ty = &HAF
                p += 2 + If(text, 5, 0)
                Dim b As Byte()
                If max = &HFFFF Then
                    b = Plp(m, p)
                Else
                    Dim len = BitConverter.ToUInt16(m, p)
                    p += 2
                    If len = &HFFFF Then Return Nothing
                    b = m.Skip(p).Take(len).ToArray() : p += len
                End If
                If b Is Nothing OrElse Not text Then Return b
                Return If(ty = &HE7 OrElse ty = &HEF, Encoding.Unicode, Encoding.GetEncoding(1252)).GetString(b)
            Case &H22, &H23, &H63
                p += 4 + If(ty = &H22, 0, 5)
                Dim len = BitConverter.ToInt32(m, p)
                p += 4
                If len < 0 Then Return Nothing
                Dim b = m.Skip(p).Take(len).ToArray()
                p += len
                Return If(ty = &H22, b, If(ty = &H63, Encoding.Unicode, Encoding.GetEncoding(1252)).GetString(b))
            Case &H38 : p += 4 : Return CLng(BitConverter.ToInt32(m, p - 4))
            Case &H7F : p += 8 : Return BitConverter.ToInt64(m, p - 8)
            Case &H32 : p += 1 : Return CLng(m(p - 1))
            Case &H3E : p += 8 : Return BitConverter.ToDouble(m, p - 8)
        End Select
        Throw New SqlError("The stand-in does not read parameters of TDS type 0x" & ty.ToString("X2") & ".")
    End Function

    Shared Function Number(d As Decimal) As Object      ' a decimal as SQLite keeps it without loss
        If d = Decimal.Truncate(d) AndAlso Math.Abs(d) < Long.MaxValue Then Return CLng(d)
        If CDec(CDbl(d)) = d Then Return CDbl(d)
        Return d.ToString(Inv)
    End Function

    Shared Function Plp(m As Byte(), ByRef p As Integer) As Byte()
        Dim total = BitConverter.ToUInt64(m, p), ms As New MemoryStream
        p += 8
        If total = ULong.MaxValue Then Return Nothing
        Do
            Dim n = BitConverter.ToInt32(m, p)
            p += 4
            If n = 0 Then Return ms.ToArray()
            ms.Write(m, p, n) : p += n
        Loop
    End Function

    ' --- transaction manager requests (SqlTransaction, LINQ to SQL's SubmitChanges) ---
    Sub Tm(msg As Byte())
        Dim p = Headers(msg), req = BitConverter.ToUInt16(msg, p)
        p += 2
        ' The requested isolation level is skipped and has no effect on the transaction, unlike
        ' SQL Server, which begins the transaction at that level.
        If req = 5 Then p += 1                                     ' isolation level
        Dim name = If(p < msg.Length, Encoding.Unicode.GetString(msg, p + 1, msg(p)), "")
        Try
            Select Case req
                Case 5 : eng.Tran("BEGIN") : tranId += 1 : EnvChange(8, BitConverter.GetBytes(tranId), {})
                Case 7 : eng.Tran("COMMIT") : EnvChange(9, {}, BitConverter.GetBytes(tranId))
                Case 8
                    eng.Tran("ROLLBACK", name)
                    If name = "" Then EnvChange(10, {}, BitConverter.GetBytes(tranId))
                Case 9 : eng.Tran("SAVE", name)
                Case Else : Throw New SqlError("Unsupported transaction request " & req & ".")
            End Select
            Done(&HFD, 0, 0, 0)
        Catch ex As SqlError
            Console.Error.WriteLine("error: " & ex.Message)
            ErrorToken(ex.Message) : Done(&HFD, 2, 0, 0)
        End Try
    End Sub
End Class
