''' <summary>
''' Sends one SMS in Arabic through the same gateway as Cls_Send_SMS_Broadnet, the text coded as
''' Unicode, and records it in Bulk_SMS_Details. A refused or unreachable send throws, and
''' Frm_Bulk_SMS_Single_Client keeps the message in Bulk_SMS_Failure.
''' </summary>
Public Class Cls_Send_2SMS_Arabic

    Public Shared Function FnSendSMS(Bulk_ID As String, Mobile As String, Body As String, Sender_ID As String) As String
        Return Cls_Send_SMS_Broadnet.Send(Bulk_ID, Mobile, Body, Sender_ID, "unicode")
    End Function

End Class
