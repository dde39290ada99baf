' Lists non-deleted clients from the CLIENTS table, filtered by name or id text, balance sign and
' last transaction date, and shows their balance total and count. From that grid the form can fill
' the Z_Clients table for the print form, or send each listed client an SMS. All database work
' shares one connection that each method opens and closes itself. The shared sql field carries the
' query from B_Search_Click into load_grid, so the search must build it first. The print and SMS
' handlers read grid cells by column position, which follows the select column order.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Reports_Clients
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Dim Mob As String
    Dim Mobiles_String As String
    Dim SMS_Body As String
    Dim Bulk_ID As String
    ''' <summary>
    ''' Count is a form-level field and is never reset, so a second SMS send on the same form
    ''' instance starts where the first stopped.
    ''' </summary>
    Dim Count As Integer = 0

    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Private Sub Frm_Reports_Clients_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Key code 39 is the apostrophe; marking it handled keeps single quotes out of typed
        ' input.
        If (Asc(e.KeyChar) = 39) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub Frm_Reports_Clients_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is taken by position, as the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Call check_DG()

        sql = " select Sender_Id FROM Setup_Sender_Id "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_TEMP.DataSource = dt

        Try
            Dim i As Int16
            ' The loop adds rows 0 through Rows.Count - 2. With three rows it adds rows 0 and 1.
            ' With a single row the index runs past the end, and the empty Catch ends the loop.
            Do
                CB_Sender_ID.Items.Add(DG_TEMP.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_TEMP.Rows.Count - 1
        Catch
        End Try
    End Sub
    Sub check_DG()
        ' A RowCount of 1 counts as no results, so the grid's last row is never treated as data.
        If Me.DG.RowCount = 1 Then
            B_Print_Report.Enabled = False
        Else
            B_Print_Report.Enabled = True
        End If
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' If no option is checked, sql keeps its previous text. Only this branch drops the @LookUp
        ' filter when the text is empty; the others then match every row, because the pattern
        ' becomes '%%'.
        If RB_Qty_All.Checked Then
            If T_LookUp.Text = "" Then
                sql = " select  id as [CLIENT ID],Name as [NAME],account_balance as [Balance],mobile,email,address,last_Transaction,REMARKS from CLIENTS where delete_flag='0' "
            Else
                sql = " select  id as [CLIENT ID],Name as [NAME],account_balance as [Balance],mobile,email,address,last_Transaction,REMARKS from CLIENTS where (name like N'%' + @LookUp + N'%'  or id like  N'%' + @LookUp + N'%') and delete_flag='0'  "
            End If

            If CB_Last_Transaction_Less.Checked Then
                sql = sql & " and Last_Transaction <= @Last_Transaction "
            End If

            sql = sql & " order by Name asc "

        ElseIf RB_QTY_Greater_Zero.Checked Then
            sql = " select  id as [CLIENT ID],Name as [NAME],account_balance as [Balance],mobile,email,address,last_Transaction,REMARKS from CLIENTS  where (name like N'%' + @LookUp + N'%'  or id like  N'%' + @LookUp + N'%') and account_balance >0  and delete_flag='0' "

            If CB_Last_Transaction_Less.Checked Then
                sql = sql & " and Last_Transaction <= @Last_Transaction "
            End If

            sql = sql & " ORDER BY account_balance DESC"

        ElseIf RB_QTY_Less_Zero.Checked Then
            sql = " select  id as [CLIENT ID],Name as [NAME],account_balance as [Balance],mobile,email,address,last_Transaction,REMARKS from CLIENTS  where (name like N'%' + @LookUp + N'%'  or id like  N'%' + @LookUp + N'%') and account_balance <0  and delete_flag='0' "

            If CB_Last_Transaction_Less.Checked Then
                sql = sql & " and Last_Transaction <= @Last_Transaction "
            End If

            sql = sql & " ORDER BY account_balance ASC "

        End If

        Call load_grid()
        Call check_DG()

    End Sub
    Sub load_grid()

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@LookUp", Me.T_LookUp.Text)
        ' The date goes in as the picker's display text, for the server to convert. It is added
        ' even when the query has no @Last_Transaction.
        cmd.Parameters.AddWithValue("@Last_Transaction", DTP_Last_Transaction.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        Me.DG.DataSource = dt

        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"
        End With
        DG.Rows(0).Selected = False
        T_Total.Text = "0"
        Try
            Dim i As Int16
            ' This sums the Balance column. A row whose value cannot be read or converted raises
            ' an exception, and the Catch keeps the total reached so far. For example, balances 10
            ' and -4 give "6", which "Standard" formats as "6.00".
            Do
                T_Total.Text = CDbl(T_Total.Text) + CDbl(DG.Item(2, i).Value.ToString)
                i += 1
            Loop Until i = DG.Rows.Count
        Catch
        End Try
        T_Total.Text = Format(T_Total.Text, "Standard")

        ' Subtracting one matches the last-row exclusion used by check_DG and the other loops.
        T_Total_Clients.Text = DG.RowCount - 1

    End Sub
    Private Sub T_LookUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_LookUp.KeyPress
        If (Asc(e.KeyChar) = 39) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub B_Print_Report_Click(sender As Object, e As EventArgs) Handles B_Print_Report.Click
        Try
            ' Z_Clients is emptied first, so it holds only the current grid rows.
            sql = " delete Z_Clients"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            Dim i As Int16
            ' Each row is inserted with its own open and close. Every row carries the same
            ' formatted total.
            Do While i < DG.Rows.Count - 1

                sql = "insert into Z_Clients (Client_ID,Name,account_balance,mobile,email,address,Active_Date,total) values (@Client_ID,@Name,@account_balance,@mobile ,@email,@address,@Active_Date,@total)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", DG.Item(0, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Name", DG.Item(1, i).Value.ToString)
                cmd.Parameters.AddWithValue("@account_balance", DG.Item(2, i).Value.ToString)
                cmd.Parameters.AddWithValue("@mobile", DG.Item(3, i).Value.ToString)
                cmd.Parameters.AddWithValue("@email", DG.Item(4, i).Value.ToString)
                cmd.Parameters.AddWithValue("@address", DG.Item(5, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Active_Date", DG.Item(6, i).Value.ToString)
                cmd.Parameters.AddWithValue("@total", Me.T_Total.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                i += 1
            Loop
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            Exit Sub
        End Try
        Frm_Print_Clients.Show()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_LookUp_TextChanged(sender As Object, e As EventArgs) Handles T_LookUp.TextChanged

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub RB_SMS1_CheckedChanged(sender As Object, e As EventArgs) Handles RB_SMS1.CheckedChanged
        T_SMS_Body.Text = System.Configuration.ConfigurationManager.AppSettings.Get("Client Report SMS Template")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If T_SMS_Body.Text = "" Then
            MsgBox("SMS Body is mandatory", MsgBoxStyle.Information, "")
        ElseIf CB_Sender_ID.Text = "" Then
            MsgBox("Sender ID is mandatory", MsgBoxStyle.Information, "")
        Else
            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' MAX over an empty table returns NULL, which ToString turns into an empty string, so
            ' numbering starts at 1. If the maximum is 41, this batch gets 42.
            Bulk_ID = dt.Rows(0).ItemArray(0).ToString

            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CInt(Bulk_ID) + 1
            End If

            Do While Count < DG.RowCount - 1
                Mob = DG.Item(3, Count).Value.ToString.Trim
                ' Eight-character numbers get the 961 prefix. "03123456" drops its leading 0 and
                ' becomes "9613123456", while "71123456" becomes "96171123456". Numbers of any
                ' other length are sent unchanged.
                If Mob.StartsWith("03") And Mob.Length = 8 Then
                    Mob = "961" & Mob.Substring(1, 7)
                ElseIf Mob.Length = 8 Then
                    Mob = "961" & Mob
                End If

                SMS_Body = T_SMS_Body.Text
                ' The name prefix and balance suffix are added per client. The body is rebuilt
                ' from the text box for each row.
                If CB_SMS_Client_Name.Checked Then SMS_Body = "Dear " + DG.Item(1, Count).Value.ToString.Trim + ", " + SMS_Body
                If CB_Balance.Checked Then SMS_Body = SMS_Body + " Your remaining balance is: " + DG.Item(2, Count).Value.ToString.Trim

                Try
                    ' Send failures are swallowed and the result is unused, so one bad number does
                    ' not stop the loop.
                    Dim res As String = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mob, SMS_Body, CB_Sender_ID.Text)
                Catch

                End Try
                SMS_Body = T_SMS_Body.Text
                Count += 1
            Loop
            MsgBox("SMS Sending in Progress...Press Ok and Wait", MsgBoxStyle.Information, "")
            ' The box is cleared after Close, so the next RB_SMS1 selection refills the template.
            Me.Close()
            T_SMS_Body.Clear()
        End If
    End Sub

End Class
