' Sends one SMS to a single typed mobile number, under a sender ID chosen from a list that is
' loaded when the form opens. Sending checks the required fields, takes one more than the highest
' Bulk_ID in Bulk_SMS_Details, adds the 961 prefix to short local numbers, and calls an Arabic or
' a non-Arabic sending class depending on the chosen language. Load must run first, because it
' creates the connection that every later query shares. DG_Temp is the scratch grid through which
' each query's results are read.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Bulk_SMS_Single_Client

    Dim sql As String
    ''' <summary>
    ''' Created once in Load from the first appSettings entry, then opened and closed around each
    ''' query.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Dim Mob As String
    Dim Mobiles_String As String
    Dim Bulk_ID As String

    Private Sub Frm_Bulk_SMS_Single_Client_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        sql = " select Sender_Id FROM Setup_Sender_Id "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim DT As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        Me.DG_Temp.DataSource = DT

        ' Any exception while reading the grid ends the loop and is ignored, so the list keeps
        ' whatever items were already added.
        Try
            Dim i As Int16 = 0
            Do
                Me.CB_Sender_ID.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If CB_Language.Text = "" Then
            MsgBox("Language is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If T_SMS_Body.Text = "" Then
            MsgBox("SMS Body is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If Me.CB_Sender_ID.Text = "" Then
            MsgBox("Sender ID is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim DT As New DataTable

        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try
        Me.DG_Temp.DataSource = DT

        ' MAX gives NULL on an empty table, which reads back as an empty string, so numbering
        ' starts at 1; a maximum of 41 gives "42".
        Bulk_ID = DG_Temp.Item(0, 0).Value.ToString

        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If

        Mob = T_Mobile.Text

        ' For example, "03123456" drops its leading zero to become "9613123456", and "71234567"
        ' becomes "96171234567"; any other input is sent unchanged.
        If Mob.StartsWith("03") And Mob.Length = 8 Then
            Mob = "961" + Mob.Substring(1, 7)
        ElseIf (Mob.StartsWith("7") Or Mob.StartsWith("8")) And Mob.Length = 8 Then
            Mob = "961" + Mob
        End If

        If CB_Language.Text = "Arabic" Then
            Try
                Cls_Send_2SMS_Arabic.FnSendSMS(Bulk_ID, Mob, T_SMS_Body.Text, CB_Sender_ID.Text)
            Catch
                Dim Now_Date_Time As String = Now
                sql = "insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values ( @Entry_Date,@Bulk_ID,@Mobile,@Body,@Sender_ID,'0' )"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Now_Date_Time)
                cmd.Parameters.AddWithValue("@Bulk_ID", Bulk_ID)
                cmd.Parameters.AddWithValue("@Mobile", Mob)
                cmd.Parameters.AddWithValue("@Body", T_SMS_Body.Text)
                cmd.Parameters.AddWithValue("@Sender_ID", CB_Sender_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                MsgBox("SMS Not Sent", MsgBoxStyle.Information, "")
                Exit Sub
            End Try
        Else
            ' Exceptions from this call are not caught here, so the success message appears only
            ' after it returns.
            Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mob, T_SMS_Body.Text, CB_Sender_ID.Text)
        End If


        MsgBox("SMS Sent", MsgBoxStyle.Information, "")

    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub

    Private Sub CB_Sender_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Sender_ID.KeyPress
        ' Every keystroke is discarded, so the sender ID can only be picked from the list.
        e.Handled = True
    End Sub

    Private Sub T_SMS_Body_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SMS_Body.KeyPress

        ' At 160 characters only Backspace is accepted; below that, every key except '&' (code 38)
        ' passes through.
        If Len(T_SMS_Body.Text) >= 160 And Not Asc(e.KeyChar) = Keys.Back Then

            e.Handled = True

        Else

            e.Handled = False

            If (Asc(e.KeyChar) = 38) Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        End If

    End Sub

    Private Sub T_SMS_Body_TextChanged(sender As Object, e As EventArgs) Handles T_SMS_Body.TextChanged

        ' The count is shown before truncation, and longer text, such as a paste, is cut to its
        ' first 160 characters.
        T_Count.Text = T_SMS_Body.Text.Length

        If Len(T_SMS_Body.Text) >= 160 Then
            T_SMS_Body.Text = T_SMS_Body.Text.Substring(0, 160)
        End If

    End Sub

    Private Sub T_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Mobile.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Language_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Language.KeyPress
        ' Typing is blocked so the language comes from the list, since sending matches "Arabic"
        ' exactly.
        e.Handled = True
    End Sub

    Private Sub CB_Language_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Language.SelectedIndexChanged

    End Sub
End Class
