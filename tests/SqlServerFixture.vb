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
        Dim Port = Free_Port()
        Dim Schemas = {"SyriLix", "CloudDatabase"}.Select(Function(Catalog) $"{Catalog}=src/Database/{Catalog}.sql")
        Server = Start_Stand_In("SqlServer", $"{Port} ""{Folder}"" {String.Join(" ", Schemas)}")
        ' The placeholder picture that the program loads from the literal path C:\Backoffice\Gallery\Empty.jpg.
        IO.File.Copy(IO.Path.Combine(Root(), "src/Gallery/Empty.jpg"), "C:\Backoffice\Gallery\Empty.jpg", True)
        Connection_String = $"Data Source=127.0.0.1,{Port};Initial Catalog=SyriLix;User ID=sa;Password=sa;Encrypt=False;Connect Timeout=3"
        Set_Setting(Configuration.ConfigurationManager.AppSettings.GetKey(0), Connection_String)
        Set_Setting("Cloud Connectionstring", Connection_String.Replace("SyriLix", "CloudDatabase"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
        Server.WaitForExit()
        IO.Directory.Delete(Folder, True)
    End Sub
End Class
