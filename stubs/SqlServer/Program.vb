' Stand-in for SQL Server ("DrateNex Office"): a small local server that speaks SQL Server's wire protocol
' (TDS) to the program's System.Data.SqlClient and keeps the data in one SQLite file.
' Usage: SqlServer <database file> [port, default 1433] [schema script, default "DrateNex Office.sql" beside
' this program]. It listens on 127.0.0.1; when the database file does not exist yet, it is created by
' running the schema script (src/Database/DrateNex Office.sql, copied here by the build).
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: SqlServer <database file> [port] [schema script]")
            Return 2
        End If
        Text.Encoding.RegisterProvider(Text.CodePagesEncodingProvider.Instance)
        Dim path = IO.Path.GetFullPath(args(0)), port = If(args.Length > 1, CInt(args(1)), 1433)
        Dim script = If(args.Length > 2, args(2), IO.Path.Combine(AppContext.BaseDirectory, "DrateNex Office.sql"))
        If Not IO.File.Exists(path) Then
            Try
                Using e As New Engine(path)
                    e.RunScript(script)
                End Using
            Catch ex As Exception
                Console.Error.WriteLine("could not create " & path & " from " & script & ": " & ex.Message)
                IO.File.Delete(path)
                Return 1
            End Try
            Console.WriteLine("created " & path & " from " & script)
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1," & port & ", database " & path)
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim t As New Thread(AddressOf New Session(client, path).Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function
End Module
