Imports System.Data.SqlClient
Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServer, built by test.sh) on a free port with a new database
''' file, made from src/Database/DrateNex Office.sql, and points the program's connection setting at it;
''' stops it and deletes the file afterwards. Tests that use the database join the "Database" collection.
''' </summary>
Public Class SqlServerFixture
    Implements IDisposable

    Public ReadOnly ConnectionString As String
    ReadOnly server As Process
    ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "mitatix-tests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(root, "stubs", "SqlServer", "bin"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
            If root Is Nothing Then Throw New InvalidOperationException("stubs/SqlServer is not built: run ./test.sh")
        End While
        Dim dll = Directory.GetFiles(Path.Combine(root, "stubs", "SqlServer", "bin"), "SqlServer.dll", SearchOption.AllDirectories).
            OrderByDescending(Function(f) File.GetLastWriteTimeUtc(f)).First()
        Dim free As New TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Directory.CreateDirectory(folder)
        server = Process.Start(New ProcessStartInfo("dotnet", String.Format("""{0}"" ""{1}"" {2}", dll, Path.Combine(folder, "DrateNex Office.mdf"), port)) With
                               {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim line As String
        Do
            line = server.StandardOutput.ReadLine()
            If line Is Nothing Then Throw New InvalidOperationException("the SQL Server stand-in did not start (exit code " & server.ExitCode & ")")
        Loop Until line.StartsWith("listening")
        ConnectionString = String.Format("Data Source=127.0.0.1,{0};Initial Catalog=DrateNex Office;User ID=sa;Password=tests", port)
        MitaTix.My.MySettings.Default("MitaTixConnectionString") = ConnectionString
    End Sub

    ''' <summary>The rows the SQL gives, with the values as its parameters @p0, @p1, ...</summary>
    Public Function Query(sql As String, ParamArray values As Object()) As DataTable
        Using adapter As New SqlDataAdapter(sql, ConnectionString), result As New DataTable
            For i = 0 To values.Length - 1
                adapter.SelectCommand.Parameters.AddWithValue("@p" & i, values(i))
            Next
            adapter.Fill(result)
            Return result
        End Using
    End Function

    ''' <summary>Runs the INSERT and gives the new row's id.</summary>
    Public Function Insert(sql As String, ParamArray values As Object()) As Integer
        Return Query(sql & "; SELECT CONVERT(int, SCOPE_IDENTITY())", values).Rows(0)(0)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        SqlConnection.ClearAllPools()
        If Not server.HasExited Then server.Kill()
        server.WaitForExit()
        Directory.Delete(folder, True)
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of SqlServerFixture)
End Class
