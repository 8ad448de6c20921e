''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServer) on a test port with the program's database script
''' (007_WMSSiteIXLANORRM/src/Database) and points W_Module.WV_ConnectionString at it. Test classes that need
''' the database join the "Database" collection.
''' </summary>
Public Class DatabaseFixture
    Implements IDisposable
    ''' <summary>A free loopback port, so that test runs side by side each get their own server.</summary>
    Public Shared ReadOnly Port As Integer = FreePort()
    Private ReadOnly Server As Process

    Public Sub New()
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        While Not IO.Directory.Exists(IO.Path.Combine(root, "stubs"))
            root = IO.Path.GetDirectoryName(root.TrimEnd(IO.Path.DirectorySeparatorChar))
        End While
        Dim configuration = New IO.DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory).Name
        Dim exe = IO.Path.Combine(root, "stubs", "SqlServer", "bin", configuration, "SqlServer.exe")
        Dim scripts = IO.Path.Combine(root, "007_WMSSiteIXLANORRM", "src", "Database")
        Server = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" {Port} ""{scripts}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Server.BeginOutputReadLine()
        Server.BeginErrorReadLine()
        Dim deadline = Date.Now.AddSeconds(30)
        Do
            Try
                Using probe As New System.Net.Sockets.TcpClient("127.0.0.1", Port)
                End Using
                Exit Do
            Catch ex As System.Net.Sockets.SocketException When Date.Now < deadline AndAlso Not Server.HasExited
                Threading.Thread.Sleep(200)
            End Try
        Loop
        W_Module.WV_ConnectionString = $"Data Source=127.0.0.1,{Port};Initial Catalog=WMS;User ID=sa;Password=sa"
    End Sub

    Private Shared Function FreePort() As Integer
        Dim listener As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim free = CType(listener.LocalEndpoint, System.Net.IPEndPoint).Port
        listener.Stop()
        Return free
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        System.Data.SqlClient.SqlConnection.ClearAllPools()
        If Not Server.HasExited Then Server.Kill()
        Server.Dispose()
    End Sub
End Class

<CollectionDefinition("Database")>
Public Class DatabaseCollection
    Implements ICollectionFixture(Of DatabaseFixture)
End Class

