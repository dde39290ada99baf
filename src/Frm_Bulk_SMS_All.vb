' Lets the user write one SMS and send it to the distinct mobiles of the contact group named by
' receiver, through Cls_Send_SMS_Broadnet.FnSendSMSType3. Load fills the sender-ID list and
' creates con. The key and text handlers cap the body length by language. Button1_Click checks the
' input, derives a new bulk ID, reads and reshapes the numbers, and sends them in comma-joined
' batches. Every query reuses the shared con, sql, cmd and adp fields and shows its result in the
' grid DG_TEMP, so Load must run before Button1_Click, and the caller sets receiver first.
Imports System.Data.SqlClient
Public Class Frm_Bulk_SMS_All

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Caller-set group name; only "Other Contacts" and "Clients" pick a query.
    ''' </summary>
    Public receiver As String
    Public Bulk_ID As String
    Dim Mob As String
    Dim Mobiles_String As String
    Dim Result As String
    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Language.KeyPress
        ' Swallowing every key means the language can only be chosen from the list, never typed.
        e.Handled = True
    End Sub

    Private Sub CB_Sender_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Sender_ID.KeyPress
        e.Handled = True
    End Sub
    Private Sub Frm_Bulk_SMS_All_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first appSettings entry.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        sql = " select Sender_Id FROM Setup_Sender_Id "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As DataTable = New DataTable
        Call con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        Call con.Close()
        DG_TEMP.DataSource = DT
        ' The Do loop runs its body once even on an empty table; the empty Catch ends the filling
        ' silently if a row index fails.
        Try
            Dim I As Int16 = 0
            Do

                Me.CB_Sender_ID.Items.Add(DG_TEMP(0, I).Value.ToString())
                I = I + 1
            Loop Until I = DG_TEMP.Rows.Count - 1

        Catch

        End Try

        If CB_Sender_ID.Items.Count > 0 Then
            CB_Sender_ID.Text = CB_Sender_ID.Items.Item(0)
        End If


    End Sub

    Private Sub T_SMS_Body_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_SMS_Body.KeyPress

        If CB_Language.Text = "Arabic" Then
            ' Backspace is still allowed at the limit so the user can shorten the text: 70
            ' characters for Arabic, 160 otherwise.
            If (Len(T_SMS_Body.Text) >= 70) And (Asc(e.KeyChar) <> Keys.Back) Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            If (Len(T_SMS_Body.Text) >= 160) And (Asc(e.KeyChar) <> Keys.Back) Then
                e.Handled = True
            Else
                e.Handled = False
            End If

        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If CB_Language.Text = "" Then

            MsgBox("Language is mandatory", vbInformation, "")
            Exit Sub

        ElseIf T_SMS_Body.Text = "" Then
            MsgBox("SMS Body is mandatory", vbInformation, "")
            Exit Sub

        ElseIf CB_Sender_ID.Text = "" Then
            MsgBox("Sender ID is mandatory", vbInformation, "")
            Exit Sub
        End If


        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT_MAX As DataTable = New DataTable
        Call con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_MAX)
        Call con.Close()

        DG_TEMP.DataSource = DT_MAX
        ' MAX over an empty table gives a null cell, which reads as "", so numbering starts at 1.
        ' Otherwise a stored maximum of 41 gives 42, and every batch below shares that ID.
        Bulk_ID = DG_TEMP(0, 0).Value.ToString
        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            Bulk_ID = CInt(Bulk_ID) + 1
        End If

        If receiver = "Other Contacts" Then

            sql = " select distinct(Mobile) from Other_Contacts where delete_Flag='0' "

        ElseIf receiver = "Clients" Then
            sql = " select distinct(Mobile) from Clients where delete_Flag='0' "

        End If

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT_Total_Mob As DataTable = New DataTable
        Call con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Total_Mob)
        Call con.Close()
        DG_TEMP.DataSource = DT_Total_Mob
        Dim TotNo As String
        TotNo = DG_TEMP.RowCount - 1
        ' With no contact rows there is nothing to send, and the form stays open.
        If DG_TEMP.RowCount - 1 = 0 Then
            Exit Sub
        End If
        Dim I As Integer = 0
        Do
            Mob = DG_TEMP(0, I).Value.ToString.Trim
            ' Eight-digit numbers get the 961 prefix, and a leading 0 is dropped from 03 numbers:
            ' "03123456" becomes "9613123456", while "71123456" becomes "96171123456". Numbers of
            ' any other length are skipped.
            If Mob.StartsWith("03") And Mob.Length = 8 Then
                Mob = "961" + Mob.Substring(1, 7)
            ElseIf Mob.Length = 8 Then
                Mob = "961" + Mob
            Else
                GoTo end_of_loop
            End If

            If Mobiles_String = "" Then
                Mobiles_String = Mob
            Else

                Mobiles_String = Mobiles_String + "," + Mob


            End If
end_of_loop:

            I = I + 1
            If I Mod 100 = 0 Then

                If CB_Language.Text = "Arabic" Then

                    MsgBox("Currently Not Supported", MsgBoxStyle.OkOnly)

                Else

                    Result = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)

                End If


                Mobiles_String = ""

            End If

        Loop Until I = DG_TEMP.Rows.Count - 1

        ' Sends whatever is left over after the last full hundred.
        If Mobiles_String <> "" Then

            If CB_Language.Text = "Arabic" Then

                MsgBox("Currently Not Supported", MsgBoxStyle.OkOnly)

            Else

                Result = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobiles_String, T_SMS_Body.Text, CB_Sender_ID.Text)

            End If

        End If

        Me.Close()
    End Sub

    Private Sub T_SMS_Body_TextChanged(sender As Object, e As EventArgs) Handles T_SMS_Body.TextChanged
        T_Count.Text = T_SMS_Body.Text.Length
        ' Truncating here also catches pasted text, which the KeyPress check does not block.
        If CB_Language.Text = "Arabic" Then
            If (Len(T_SMS_Body.Text) >= 70) Then

                T_SMS_Body.Text = T_SMS_Body.Text.Substring(0, 70)

            End If
        Else
            If (Len(T_SMS_Body.Text) >= 160) Then

                T_SMS_Body.Text = T_SMS_Body.Text.Substring(0, 160)

            End If
        End If

    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub
End Class
