''' <summary>
''' Starts the SMS gateway stand-in (stubs/SmsGateway) for a test class, on the port of the
''' "SMS Gateway" setting and with a fresh folder; Messages reads back what it kept.
''' </summary>
Public Class SmsGatewayFixture
    Implements IDisposable

    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "sms_gateway_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Gateway As Diagnostics.Process

    Public Sub New()
        Dim Port = New Uri(Configuration.ConfigurationManager.AppSettings.Get("SMS Gateway")).Port
        Dim Root = IO.Directory.GetCurrentDirectory()
        While Not IO.Directory.Exists(IO.Path.Combine(Root, "stubs")) : Root = IO.Path.GetDirectoryName(Root) : End While
        Gateway = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", $"stubs/SmsGateway/bin/Debug/net48/SmsGateway.exe {Port} ""{Folder}""") With {
            .WorkingDirectory = Root, .UseShellExecute = False, .RedirectStandardOutput = True})
        If Not If(Gateway.StandardOutput.ReadLine(), "").StartsWith("listening") Then Throw New InvalidOperationException("the SMS gateway stand-in did not start")
    End Sub

    ''' <summary>Each message kept: id, time, bulk id, sender, coding, mobile, text.</summary>
    Public Function Messages() As List(Of String())
        Dim Messages_File = IO.Path.Combine(Folder, "messages.txt")
        If Not IO.File.Exists(Messages_File) Then Return New List(Of String())
        Return IO.File.ReadAllLines(Messages_File).Select(Function(Line) Line.Split(ControlChars.Tab)).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Gateway.Kill()
        Gateway.WaitForExit()
    End Sub
End Class
