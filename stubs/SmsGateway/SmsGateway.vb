' A stand-in for the SMS gateway, written for this project: the real gateway can't be had here.
' Started as "mono SmsGateway.exe <port> <folder>", it listens on 127.0.0.1 and takes two calls:
'   POST /send  with JSON {"bulkId", "mobiles" (numbers joined by commas), "text", "sender", "coding"}
'               answers {"bulkId", "messages": [{"id", "mobile", "status": "Sent", "description"}]},
'               or 400 {"error"} when the call has no number or no text.
'   GET /status?id=<id>  answers {"id", "status": "Delivered", "description"}, or 404 {"error"}.
' Each message it takes is kept in memory and as a line in <folder>/messages.txt (id, time, bulk
' id, sender, coding, mobile, text, split by tabs; a tab, line break or backslash in the text is
' written \t, \r, \n or \\), which is read back at start. A message counts as delivered once it is
' written there. Nothing is sent to a phone.
Imports System.Web.Script.Serialization

Module Program

    ReadOnly Json As New JavaScriptSerializer
    ReadOnly Messages As New Dictionary(Of String, String())
    Dim Messages_File As String

    Sub Main(args As String())
        Directory.CreateDirectory(args(1))
        Messages_File = Path.Combine(args(1), "messages.txt")
        If File.Exists(Messages_File) Then
            For Each Line In File.ReadAllLines(Messages_File)
                Dim Fields = Line.Split(ControlChars.Tab)
                Messages(Fields(0)) = Fields
            Next
        End If

        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        Listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & args(0))
        Do
            Dim Context = Listener.GetContext()
            Dim Status As Integer = 200
            Dim Answer As Object
            Try
                Answer = Handle(Context.Request, Status)
            Catch ex As Exception
                Answer = Refuse(Status, 400, ex.Message)
            End Try
            Dim Bytes = Text.Encoding.UTF8.GetBytes(Json.Serialize(Answer))
            Context.Response.StatusCode = Status
            Context.Response.ContentType = "application/json; charset=utf-8"
            Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
            Context.Response.Close()
        Loop
    End Sub

    Function Handle(Request As HttpListenerRequest, ByRef Status As Integer) As Object
        Select Case Request.Url.AbsolutePath
            Case "/send"
                Dim Fields As Dictionary(Of String, String)
                Using Reader As New StreamReader(Request.InputStream, Text.Encoding.UTF8)
                    Fields = Json.Deserialize(Of Dictionary(Of String, String))(Reader.ReadToEnd())
                End Using
                Dim Field = Function(Name As String) If(Fields.ContainsKey(Name) AndAlso Fields(Name) IsNot Nothing, Fields(Name), "")
                Dim Mobiles As New List(Of String)
                For Each Mobile In Field("mobiles").Split(","c)
                    If Mobile.Trim() <> "" Then Mobiles.Add(Mobile.Trim())
                Next
                If Mobiles.Count = 0 Then Return Refuse(Status, 400, "no mobile number")
                If Field("text") = "" Then Return Refuse(Status, 400, "no message text")

                Dim Taken As New List(Of Object)
                For Each Mobile In Mobiles
                    Dim Id = (Messages.Count + 1).ToString()
                    Dim Text_Written = Field("text").Replace("\", "\\").Replace(vbTab, "\t").Replace(vbCr, "\r").Replace(vbLf, "\n")
                    Dim Line = {Id, Now.ToString("yyyy-MM-dd HH:mm:ss"), Field("bulkId"), Field("sender"), Field("coding"), Mobile, Text_Written}
                    File.AppendAllText(Messages_File, String.Join(vbTab, Line) & vbLf, New Text.UTF8Encoding(False))
                    Messages(Id) = Line
                    Taken.Add(New Dictionary(Of String, String) From {{"id", Id}, {"mobile", Mobile}, {"status", "Sent"}, {"description", "Message accepted"}})
                Next
                Return New Dictionary(Of String, Object) From {{"bulkId", Field("bulkId")}, {"messages", Taken}}

            Case "/status"
                Dim Id = Request.QueryString("id")
                If Id Is Nothing OrElse Not Messages.ContainsKey(Id) Then Return Refuse(Status, 404, "unknown message id")
                Return New Dictionary(Of String, String) From {{"id", Id}, {"status", "Delivered"}, {"description", "Delivered to " & Messages(Id)(5) & " at " & Messages(Id)(1)}}

            Case Else
                Return Refuse(Status, 404, "unknown call")
        End Select
    End Function

    Function Refuse(ByRef Status As Integer, Code As Integer, Reason As String) As Object
        Status = Code
        Return New Dictionary(Of String, String) From {{"error", Reason}}
    End Function

End Module
