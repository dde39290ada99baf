''' <summary>
''' Starts the SQL Server stand-in (stubs/SqlServer) for a test class: on a free port, with a fresh
''' data folder and the schemas of src/Database, and points the program's connection string, the
''' first appSettings entry, at it.
''' </summary>
Public Class SqlServerFixture
    Implements IDisposable

    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "sql_server_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Connection_String As String
    Private ReadOnly Server As Diagnostics.Process

    Public Sub New()
        Dim Free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Free.Start()
        Dim Port = CType(Free.LocalEndpoint, Net.IPEndPoint).Port
        Free.Stop()
        ' The test runner works in the tests' output folder; the repository is the folder above it that holds stubs/.
        Dim Root = IO.Directory.GetCurrentDirectory()
        While Not IO.Directory.Exists(IO.Path.Combine(Root, "stubs")) : Root = IO.Path.GetDirectoryName(Root) : End While
        Dim Schemas = {"SyriLix", "CloudDatabase"}.Where(Function(Catalog) IO.File.Exists(IO.Path.Combine(Root, $"src/Database/{Catalog}.sql"))).Select(Function(Catalog) $"{Catalog}=src/Database/{Catalog}.sql")
        Server = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", $"stubs/SqlServer/bin/Debug/net48/SqlServer.exe {Port} ""{Folder}"" {String.Join(" ", Schemas)}") With {
            .WorkingDirectory = Root, .UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            If Not If(Server.StandardOutput.ReadLine(), "").StartsWith("listening") Then Throw New InvalidOperationException("the SQL Server stand-in did not start")
            ' The placeholder picture that the program loads from the literal path C:\Backoffice\Gallery\Empty.jpg.
            IO.File.Copy(IO.Path.Combine(Root, "src/Gallery/Empty.jpg"), "C:\Backoffice\Gallery\Empty.jpg", True)
            Connection_String = $"Data Source=127.0.0.1,{Port};Initial Catalog=SyriLix;User ID=sa;Password=sa;Encrypt=False"
            ' Mono's ConfigurationManager hands out appSettings afresh from the configuration it has read, so the
            ' program's next AppSettings.Get(0) sees the new value once it is set there.
            Dim Key = Configuration.ConfigurationManager.AppSettings.GetKey(0), Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance
            Dim Config_System = GetType(Configuration.ConfigurationManager).GetField("configSystem", Flags).GetValue(Nothing)
            CType(Config_System.GetType().GetProperty("Configuration", Flags).GetValue(Config_System), Configuration.Configuration).AppSettings.Settings(Key).Value = Connection_String
            CType(Config_System.GetType().GetProperty("Configuration", Flags).GetValue(Config_System), Configuration.Configuration).AppSettings.Settings("Cloud Connectionstring").Value = Connection_String.Replace("SyriLix", "CloudDatabase")
        Catch
            ' Dispose is not called when the constructor fails: the server is ended here.
            If Not Server.HasExited Then Server.Kill()
            Throw
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
        Server.WaitForExit()
        IO.Directory.Delete(Folder, True)
    End Sub
End Class
