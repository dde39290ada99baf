Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Net
Imports System.Web.Script.Serialization

''' <summary>
''' Sends SMS through the gateway at the "SMS Gateway" setting (POST send, GET status?id=, JSON
''' answers). Each message the gateway takes is recorded in Bulk_SMS_Details, the gateway's
''' message id in Response_Code. Numbers that the gateway refuses, or that can't reach it, are kept
''' in Bulk_SMS_Failure with status 'R0', which Frm_Bulk_SMS_Reprocess_Pending sends again.
''' </summary>
Public Class Cls_Send_SMS_Broadnet

    ''' <summary>
    ''' Sends Body to Mobiles (one number, or several joined by commas) and returns the gateway's
    ''' answer.
    ''' </summary>
    Public Shared Function FnSendSMSType3(Bulk_ID As String, Mobiles As String, Body As String, Sender_ID As String) As String
        Try
            Return Send(Bulk_ID, Mobiles, Body, Sender_ID, "text")
        Catch ex As WebException
            Dim Entry_Date As String = Now
            For Each Mobile In Mobiles.Split(","c)
                Execute("insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,'R0' )",
                        New SqlParameter("@Entry_Date", Entry_Date), New SqlParameter("@Bulk_ID", Bulk_ID), New SqlParameter("@Mobile", Mobile),
                        New SqlParameter("@Body", Body), New SqlParameter("@Sender_ID", Sender_ID))
            Next
            If ex.Response Is Nothing Then Return ex.Message
            Using Reader As New IO.StreamReader(ex.Response.GetResponseStream())
                Return Reader.ReadToEnd()
            End Using
        End Try
    End Function

    ''' <summary>
    ''' Posts one send call (Coding "text", or "unicode" for Arabic) and records each message taken;
    ''' a refused or unreachable call throws a WebException.
    ''' </summary>
    Friend Shared Function Send(Bulk_ID As String, Mobiles As String, Body As String, Sender_ID As String, Coding As String) As String
        Dim Json As New JavaScriptSerializer
        Dim Answer As String
        Using Client As New WebClient With {.Encoding = Text.Encoding.UTF8}
            Client.Headers(HttpRequestHeader.ContentType) = "application/json"
            Answer = Client.UploadString(Gateway() & "send", Json.Serialize(New Dictionary(Of String, String) From {
                {"bulkId", Bulk_ID}, {"mobiles", Mobiles}, {"text", Body}, {"sender", Sender_ID}, {"coding", Coding}}))
        End Using
        Dim Transaction_Date As String = Now
        For Each Message As Dictionary(Of String, Object) In Json.Deserialize(Of Dictionary(Of String, Object))(Answer)("messages")
            Execute("insert into Bulk_SMS_Details (Bulk_ID,Trasaction_date,Sender_ID,Mobile_Number,SMS_Body,Status,Response_Code,Delivery_Status) values (@Bulk_ID,@Date,@Sender_ID,@Mobile,@Body,@Status,@Response_Code,@Delivery_Status)",
                    New SqlParameter("@Bulk_ID", Bulk_ID), New SqlParameter("@Date", Transaction_Date), New SqlParameter("@Sender_ID", Sender_ID),
                    New SqlParameter("@Mobile", Message("mobile")), New SqlParameter("@Body", Body), New SqlParameter("@Status", Message("status")),
                    New SqlParameter("@Response_Code", Message("id")), New SqlParameter("@Delivery_Status", Message("description")))
        Next
        Return Answer
    End Function

    ''' <summary>
    ''' Asks the gateway for the state of message Response_Code and writes it on row ID of
    ''' Bulk_SMS_Details: Status (e.g. Delivered, which the SMS report counts) and Delivery_Status.
    ''' </summary>
    Public Shared Sub Fn_Bulk_SMS_Refresh_Delivery_Status_API(Response_Code As String, ID As String)
        Dim Answer As String
        Using Client As New WebClient With {.Encoding = Text.Encoding.UTF8}
            Answer = Client.DownloadString(Gateway() & "status?id=" & Uri.EscapeDataString(Response_Code))
        End Using
        Dim Report = New JavaScriptSerializer().Deserialize(Of Dictionary(Of String, Object))(Answer)
        Execute("update Bulk_SMS_Details set Status=@Status,Delivery_Status=@Delivery_Status where ID=@ID",
                New SqlParameter("@Status", Report("status")), New SqlParameter("@Delivery_Status", Report("description")), New SqlParameter("@ID", ID))
    End Sub

    Private Shared Function Gateway() As String
        Return ConfigurationManager.AppSettings.Get("SMS Gateway")
    End Function

    Private Shared Sub Execute(sql As String, ParamArray Parameters As SqlParameter())
        Using con As New SqlConnection(ConfigurationManager.AppSettings.Get(0))
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddRange(Parameters)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
