' Lists failed bulk SMS records from Bulk_SMS_Failure and lets the user cancel them, one at a time
' or all at once, or resend them under a new bulk ID. Every method reuses the one SqlConnection
' built on load, opening and closing it around each command. The grid DG is the working set for
' cancelling and resending, so B_Load_Details_Click must fill it first; it is also called again
' after each change to refresh the rows. Status '0' and 'R0' rows are listed, cancelling sets '2'
' and reprocessing sets '1'.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Bulk_SMS_Reprocess_Pending
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim Entry_Date As String
    Dim Bulk_ID As String
    Dim Mobile As String
    Dim message_Body As String
    Dim Mobiles_String As String
    Dim Result As String
    Dim Sender_ID As String
    Private Sub Frm_Bulk_SMS_Reprocess_Pending_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is taken by position, as the first appSettings entry, so
        ' reordering appSettings changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Count_Pending()
    End Sub
    Sub Count_Pending()
        ' Only 'R0' rows are counted here, although the detail grid also lists status '0' rows.
        sql = "select count(ID) FROM Bulk_SMS_Failure where Status='R0' "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        ' The count is read back through the first cell of DG_Temp rather than from dt directly.
        L_Pending_SMS.Text = "Pending SMS: " & DG_Temp.Item(0, 0).Value.ToString
    End Sub


    Private Sub B_Load_Details_Click(sender As Object, e As EventArgs) Handles B_Load_Details.Click
        sql = "Select ID,Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status from Bulk_SMS_Failure where Status in ('0','R0') and entry_date between @From and @To"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' Stretching To to the last second of its day makes BETWEEN cover the whole day; for
        ' example, a To date of the 5th becomes the 5th at 23:59:59.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Column 1 is hidden, but the cancel and send methods still read the record Id from that
        ' grid column.
        DG.Columns(1).Visible = False
    End Sub

    ''' <summary>
    ''' Any content click in DG brings up the cancel prompt for the selected row, whichever column
    ''' was clicked.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        Try
            Dim Message As Object
            Dim Style As Object
            Dim Title As Object
            Dim Response As Object
            Message = "Are you sure you want to Cancel the selected SMS ?"    ' Define message.
            Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            Title = "Confirm Cnacellation !"    ' Define title.
            Response = MsgBox(Message, Style, Title)

            If Response = vbYes Then    ' User chose Yes.
                ' Perform some action.


                sql = " update Bulk_SMS_Failure set status ='2',Reprocess_By=@User,Reprocess_Date=@Date where Id= @Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                ' The date is sent as text, so its format follows the current culture's Now
                ' conversion.
                cmd.Parameters.AddWithValue("@Date", CStr(Now))
                ' The Id comes from the selected row, not from e.RowIndex. With no row selected,
                ' SelectedRows(0) throws and the Catch below reports it.
                cmd.Parameters.AddWithValue("@Id", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' Reloading drops the cancelled row, because status '2' is outside the listing
                ' filter.
                B_Load_Details_Click(Nothing, Nothing)

            Else    ' User chose No.
                Exit Sub

            End If

        Catch ex As Exception
            If con.State <> ConnectionState.Closed Then con.Close()
            MsgBox("The SMS could not be cancelled: " & ex.Message, vbCritical)
        End Try
    End Sub

    Private Sub B_Cancel_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        Try
            Dim Message As Object
            Dim Style As Object
            Dim Title As Object
            Dim Response As Object
            Message = "Are you sure you want to Cancel all the SMS in the Grid ?"    ' Define message.
            Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            Title = "Confirm Cnacellation !"    ' Define title.
            Response = MsgBox(Message, Style, Title)
            If Response = vbYes Then    ' User chose Yes.
                ' Perform some action.
                Dim c As Integer = 0
                ' One timestamp is shared by every row cancelled in this batch.
                Dim Reprocess_Date As String = Now
                ' The loop stops one short of RowCount, so the grid's last row is never processed.
                Do While c < DG.RowCount - 1

                    sql = " update Bulk_SMS_Failure set status ='2',Reprocess_By=@User,Reprocess_Date=@Date where Id= @Id"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                    cmd.Parameters.AddWithValue("@Date", Reprocess_Date)
                    cmd.Parameters.AddWithValue("@Id", DG.Item(1, c).Value.ToString)

                    con.Open()
                    ' Each row is committed on its own, so if an error stops the loop, the rows
                    ' already updated stay cancelled.
                    cmd.ExecuteNonQuery()
                    con.Close()
                    c = c + 1
                Loop

                B_Load_Details_Click(Nothing, Nothing)

            Else    ' User chose No.
                Exit Sub

            End If

        Catch ex As Exception
            If con.State <> ConnectionState.Closed Then con.Close()
            MsgBox("Cancellation stopped before all the SMS were cancelled: " & ex.Message, vbCritical)
        End Try
    End Sub

    Sub Send_SMS_To_Client()
        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtx As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtx)
        con.Close()
        DG_Temp.DataSource = dtx
        ' An empty Bulk_SMS_Details gives DBNull, which converts to "" and starts the numbering at
        ' "1".
        Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
        If Bulk_ID = "" Then
            Bulk_ID = "1"
        Else
            ' The next ID is the stored maximum plus one; for example, a max of 41 gives "42",
            ' converted back to String on assignment.
            Bulk_ID = CInt(Bulk_ID) + 1
        End If

        Try
            Dim c As Integer = 0
            Entry_Date = Now

            ' Grid columns 4 to 7 are read as Mobile, Body, Sender_ID and Status, so the select
            ' list in B_Load_Details_Click must keep this order.
            Do While c < DG.RowCount - 1

                Mobile = DG.Item(4, c).Value.ToString
                message_Body = DG.Item(5, c).Value.ToString
                Sender_ID = DG.Item(6, c).Value.ToString

                ' Only rows whose status is not '0' are sent, but every row, sent or not, is then
                ' marked '1'.
                If DG.Item(7, c).Value.ToString = "0" Then
                Else
                    Result = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, message_Body, Sender_ID)
                End If

                sql = " update Bulk_SMS_Failure set status ='1',Reprocess_By=@User,Reprocess_Date=@Date where Id= @Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Id", DG.Item(1, c).Value.ToString)

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                c = c + 1
            Loop

            B_Load_Details_Click(Nothing, Nothing)

        Catch ex As Exception
            If con.State <> ConnectionState.Closed Then con.Close()
            MsgBox("Sending stopped before all the SMS were processed: " & ex.Message, vbCritical)
        End Try
    End Sub

    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click

        Dim Message As Object
        Dim Style As Object
        Dim Title As Object
        Dim Response As Object

        Message = "Are you sure you want to proceed with sending the pending SMS ?"
        Style = vbYesNo + vbCritical + vbDefaultButton2

        Title = "Confirm SMS Sending !"    ' Define title.
        Response = MsgBox(Message, Style, Title)

        ' Sending starts only on Yes; any other answer leaves the grid and the table untouched.
        If Response = vbYes Then    ' User chose Yes.
            Send_SMS_To_Client()

        Else    ' User chose No.


        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
