''' <summary>
''' Starts the SMS gateway stand-in (stubs/SmsGateway) for a test class, on a free port that the
''' "SMS Gateway" setting is pointed at, and with a fresh folder; Messages reads back what it kept.
''' </summary>
Public Class SmsGatewayFixture
    Implements IDisposable

    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "sms_gateway_" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Gateway As Diagnostics.Process

    Public Sub New()
        Dim Port = Free_Port()
        Gateway = Start_Stand_In("SmsGateway", $"{Port} ""{Folder}""")
        Set_Setting("SMS Gateway", $"http://127.0.0.1:{Port}/")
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
