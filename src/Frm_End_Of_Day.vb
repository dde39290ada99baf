' Closes the current operation day. The button marks the Operation_Day row as done and moves the
' cashier's USD and cheque balances into the safe. Both steps run inside one SQL transaction.
' After that it prints the day's report and resets the main form's day state. The Load handler
' builds the connection and enables the button only when the day has exactly one Operation_Shift
' row with status '0'. Move_Funds_To_Safe shares the form-level con, cmd and tr fields with the
' click handler, so it must run while that connection is open and the transaction is active.
Imports System.Configuration
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Public Class Frm_End_Of_Day
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Transaction opened by the click handler and read by Move_Funds_To_Safe, so every command in
    ''' both belongs to the same commit or rollback.
    ''' </summary>
    Dim tr As SqlTransaction
    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub B_END_DAY_Click(sender As Object, e As EventArgs) Handles B_END_DAY.Click
        ' Hiding the button stops a second click while the work runs; it is shown again only if
        ' the transaction fails.
        B_END_DAY.Visible = False
        sql = " update Operation_Day set status='1' where Operation_Day =@Operation_Day and order_id=@Order_ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Operation_Day", T_Entry_D.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Order_ID", T_Operation_Day_Order_ID.Text.ToUpper)
        con.Open()
        tr = con.BeginTransaction()
        Try
            cmd.Transaction = tr
            cmd.ExecuteNonQuery()
            ' Runs inside the same transaction, so an exception while moving funds also undoes the
            ' status update above.
            Call Move_Funds_To_Safe()
            tr.Commit()
        Catch
            ' On any error the status change and fund rows are rolled back and the exception is
            ' rethrown, so the report, message and main-form reset below never run.
            tr.Rollback()
            B_END_DAY.Visible = True
            Throw
        Finally
            Call con.Close()
        End Try
        ' Only reached after a commit: the statistics form is set to today, tagged "EndDay", and
        ' its search and print handlers are called directly with Nothing arguments.
        Frm_Reports_Statistics.DTP_From.Text = Today
        Frm_Reports_Statistics.DTP_TO.Text = Today
        Frm_Reports_Statistics.Receiver = "EndDay"
        Frm_Reports_Statistics.Show()
        Frm_Reports_Statistics.B_Search_Click(Nothing, Nothing)
        Frm_Reports_Statistics.B_Print_Click(Nothing, Nothing)
        MsgBox("END OF DAY Successfully Done!", MsgBoxStyle.Exclamation, "")
        ' Resets the main form so a new day must be started before shifts can be used again.
        Frm_Main.MI_Start_Day.Text = "Start Day"
        Frm_Main.MI_Start_Shift.Enabled = False
        Frm_Main.DAY_FLAG = 0
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the newest funds row, writes a cashier credit and a safe debit to Fund_Statement for
    ''' USD and for cheques, then inserts a new funds row. For example, Safe_Usd 1000 and
    ''' Cashier_Usd 250 give a cashier row with balance 250 to 0, a safe row with 1000 to 1250, and
    ''' a new funds row with Safe_Usd 1250 and Cashier_Usd 0. It relies on the caller's open
    ''' connection and transaction.
    ''' </summary>
    Sub Move_Funds_To_Safe()
        Dim Da As Date = Now
        Dim Cashier_USD, Safe_USD, Safe_Cheques, Cashier_Cheques, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K, Safe_Gold_24K, Safe_Gold_995 As String
        sql = "Select top 5  Safe_Usd,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995 from funds order by id desc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        cmd.Transaction = tr
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        DG_Temp.DataSource = Dt
        ' Cells are read by column index from row 0 only, which is the highest id because of the
        ' ordering. Indexes follow the select list: 0 Safe_Usd, 1 Cashier_Usd, 2 Safe_Cheques, 3
        ' Cashier_Cheques, 4 to 8 the gold columns.
        Safe_USD = DG_Temp.Item(0, 0).Value.ToString
        Cashier_USD = DG_Temp.Item(1, 0).Value.ToString
        Safe_Cheques = DG_Temp.Item(2, 0).Value.ToString
        Cashier_Cheques = DG_Temp.Item(3, 0).Value.ToString
        Safe_Gold_18K = DG_Temp.Item(4, 0).Value.ToString
        Safe_Gold_21K = DG_Temp.Item(5, 0).Value.ToString
        Safe_Gold_14K = DG_Temp.Item(6, 0).Value.ToString
        Safe_Gold_24K = DG_Temp.Item(7, 0).Value.ToString
        Safe_Gold_995 = DG_Temp.Item(8, 0).Value.ToString
        ' Cashier side of the transfer: the whole cashier amount is credited, balance_before is
        ' that amount and balance_after is 0. Priority '1' marks it as the first of the pair.
        sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Amount,@Amount,'0','Cashier','Transfer Cashier to Safe',N'USD','End OF Day','1')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Da)
        cmd.Parameters.AddWithValue("@Amount", CDbl(Cashier_USD))
        cmd.Transaction = tr
        cmd.ExecuteNonQuery()
        ' Safe side of the transfer: the same amount is debited, and the safe balance grows from
        ' Safe_USD to Safe_USD plus Cashier_USD.
        sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Transfer Cashier to Safe',N'USD','End OF Day','2')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Da)
        cmd.Parameters.AddWithValue("@Amount", CDbl(Cashier_USD))
        cmd.Parameters.AddWithValue("@Balance_Before", CDbl(Safe_USD))
        cmd.Parameters.AddWithValue("@Balance_After", CDbl(Safe_USD) + CDbl(Cashier_USD))
        cmd.Transaction = tr
        cmd.ExecuteNonQuery()
        sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Amount,@Amount,'0','Cashier','Transfer Cashier to Safe',N'CHEQUES','End OF Day','1')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Da)
        cmd.Parameters.AddWithValue("@Amount", CDbl(Cashier_Cheques))
        cmd.Transaction = tr
        cmd.ExecuteNonQuery()
        sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Safe','Transfer Cashier to Safe',N'CHEQUES','End OF Day','2')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Da)
        cmd.Parameters.AddWithValue("@Amount", CDbl(Cashier_Cheques))
        cmd.Parameters.AddWithValue("@Balance_Before", CDbl(Safe_Cheques))
        cmd.Parameters.AddWithValue("@Balance_After", CDbl(Safe_Cheques) + CDbl(Cashier_Cheques))
        cmd.Transaction = tr
        cmd.ExecuteNonQuery()
        ' New funds snapshot: cashier USD and cheques are set to 0, the safe gets the summed
        ' totals, and gold is carried over unchanged. The next call reads this row because it has
        ' the newest id.
        sql = "Insert into funds(Safe_Usd,  Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,'0',@Safe_Cheques,'0',@Last_Modified,@Modified_By)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Safe_Usd", CDbl(Safe_USD) + CDbl(Cashier_USD))
        cmd.Parameters.AddWithValue("@Safe_Gold_18K", CDbl(Safe_Gold_18K))
        cmd.Parameters.AddWithValue("@Safe_Gold_21K", CDbl(Safe_Gold_21K))
        cmd.Parameters.AddWithValue("@Safe_Gold_14K", CDbl(Safe_Gold_14K))
        cmd.Parameters.AddWithValue("@Safe_Gold_24K", CDbl(Safe_Gold_24K))
        cmd.Parameters.AddWithValue("@Safe_Gold_995", CDbl(Safe_Gold_995))
        cmd.Parameters.AddWithValue("@Safe_Cheques", CDbl(Safe_Cheques) + CDbl(Cashier_Cheques))
        cmd.Parameters.AddWithValue("@Last_Modified", Da)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        cmd.Transaction = tr
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub Frm_End_Of_Day_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Day and order values copied from the main form; the click handler reads them back from
        ' these text boxes for its update.
        T_Entry_D.Text = Frm_Main.Operation_Day
        T_Operation_Day_Order_ID.Text = Frm_Main.Operation_Day_Order_ID
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        sql = " Select * from Operation_Shift where status ='0' and operation_day =@Operation_Day and order_id =@Order_ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Operation_Day", Frm_Main.Operation_Day & "")
        cmd.Parameters.AddWithValue("@Order_ID", Frm_Main.Operation_Day_Order_ID & "")
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        Call con.Close()

        DG_Temp.DataSource = dt3
        ' The button is enabled only when exactly one matching shift row exists; with zero or
        ' several rows it stays disabled and L_C stays visible.
        If DG_Temp.RowCount <> 1 Then
            Me.B_END_DAY.Enabled = False
        Else
            L_C.Visible = False
            Me.B_END_DAY.Enabled = True
        End If
    End Sub
End Class
