' Keeps the safe and cashier balances for USD, cheques and gold by purity, and records each
' movement against them. Load_Summary reads the newest row of the funds table into read-only text
' boxes. Each action first reloads those boxes and copies the old values into form fields. It then
' works out the new balances in the boxes, inserts a complete new funds row from them, and writes
' Fund_Statement rows with the before and after values. Transfers to a bank account also update
' Setup_Accounts and add a Bank_History row. Pages are shown and hidden by adding them to and
' removing them from the tab control.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Setup_Funds

    ''' <summary>
    ''' Shared by every handler: each query replaces sql, cmd and adp, and all of them run on the
    ''' one connection, which is opened just before each command and closed just after.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' Set to "Cheque" by Button6 or "Cash" by Button8 when the account-transfer page opens, and
    ''' read by Button5 to choose which balance pair it draws from.
    ''' </summary>
    Dim Source As String

    ''' <summary>
    ''' Id of the account chosen in CB_Account, filled by its SelectedIndexChanged handler and set
    ''' to "" when that lookup fails; Button5 refuses to run while it is empty.
    ''' </summary>
    Dim A_ID As String
    ''' <summary>
    ''' Account balance as text, read with A_ID; Button5 overwrites it with the increased balance,
    ''' so it stays current for a second transfer to the same account without reselecting it.
    ''' </summary>
    Dim A_Balance As String
    ''' <summary>
    ''' The account balance before the current transfer, written to Bank_History as balance_before.
    ''' </summary>
    Dim A_Balance_Before As String
    ''' <summary>
    ''' Old value of whichever cashier or safe balance Button5 reduces, kept for the Fund_Statement
    ''' balance_before column.
    ''' </summary>
    Dim Balance_Before As String
    ''' <summary>
    ''' Snapshots of the cheque balances, taken right after a reload and before the boxes are
    ''' changed, so the statement rows can record the value from before the movement.
    ''' </summary>
    Dim Safe_Cheques As String
    Dim Cashier_Cheques As String

    ''' <summary>
    ''' More pre-change snapshots: Safe_Gold holds the balance of the purity being adjusted, and
    ''' Safe_USD and Cashier_Usd hold the USD balances before a transfer or adjustment.
    ''' </summary>
    Dim Safe_USD As String
    Dim Safe_Gold As String
    Dim Cashier_Usd As String
    ''' <summary>
    ''' One timestamp per action, shared by the funds row and all statement and history rows it
    ''' writes, so those rows carry the same Entry_date and Last_modified text.
    ''' </summary>
    Dim Transfer_Date As String

    Private Sub Add_Parameters(command As SqlCommand, ParamArray values() As String)
        For i As Integer = 0 To values.Length - 1
            ' A Nothing entry, such as a field that was never assigned, is sent as an empty string
            ' instead of a null value.
            command.Parameters.AddWithValue("@p" & i, If(values(i), ""))
        Next
    End Sub

    ''' <summary>
    ''' Returns from the transfer page: the summary page is added first, so the control still holds
    ''' a page when the transfer page is removed.
    ''' </summary>
    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        TC_Funds.Controls.Add(TP_Summary)
        TC_Funds.Controls.Remove(TP_Transfers)
        TC_Funds.SelectTab(TP_Summary)
    End Sub

    ''' <summary>
    ''' The form swaps its pages by adding one and removing the selected one. Mono's TabControl keeps
    ''' the selected index when that page goes, so the page that moves into its place stays hidden
    ''' and SelectTab, finding the index unchanged, does not show it.
    ''' </summary>
    Private Sub TC_Funds_ControlRemoved(sender As Object, e As ControlEventArgs) Handles TC_Funds.ControlRemoved
        If TC_Funds.SelectedTab IsNot Nothing Then TC_Funds.SelectedTab.Show()
    End Sub

    ''' <summary>
    ''' The connection object is built once here and reused by every handler. The summary is loaded
    ''' before the extra pages are detached, so only the summary page remains visible at start.
    ''' </summary>
    Private Sub Frm_Setup_Funds_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        ' The connection string comes from the appSettings key "Connectionstring", not from the
        ' connectionStrings section.
        con.ConnectionString = ConfigurationManager.AppSettings.Get("Connectionstring")

        Load_Summary()

        ' These pages are kept as form members while they are out of the tab control, and the
        ' navigation buttons add them back when needed.
        TC_Funds.Controls.Remove(TP_Cheques_Bank)
        TC_Funds.Controls.Remove(TP_Transfers)
        TC_Funds.Controls.Remove(TP_Adjustment)

        TC_Funds.SelectTab(TP_Summary)
    End Sub

    ''' <summary>
    ''' Refreshes the account list and the nine balance boxes from the newest funds row. Every
    ''' action calls it before computing, so the boxes hold the latest stored balances rather than
    ''' values left from an earlier, possibly failed, action. Both queries reuse DG_Temp as a
    ''' scratch grid, so its contents after this call are the funds row.
    ''' </summary>
    Public Sub Load_Summary()

        CB_Account.Items.Clear()

        ' Only accounts whose delete_flag is '0' are listed, in id order. The Fill result is bound
        ' to DG_Temp and read back cell by cell.
        sql = " select Account FROM Setup_Accounts where delete_flag='0' order by id asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim myDataTable As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(myDataTable)
        con.Close()
        DG_Temp.DataSource = myDataTable

        ' Any error while copying the account names, including an empty result, is swallowed, so
        ' the combo box can end up empty without a message.
        Try
            Dim I As Short = 0
            Do
                CB_Account.Items.Add(DG_Temp.Item(0, I).Value.ToString)
                I = I + 1
            Loop Until I = DG_Temp.Rows.Count - 1
        Catch

        End Try

        ' Top 1 by id descending picks the most recently inserted funds row. Every action writes a
        ' full new row, so that row holds the current value of all nine balances.
        sql = "Select top 1 Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K, 
            Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_995 
                from funds order by id desc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        myDataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(myDataTable)
        con.Close()
        DG_Temp.DataSource = myDataTable

        ' Cell indexes follow the select list order, not the insert order: 995 gold is column 8
        ' here but parameter @p5 in the inserts.
        T_Safe_Usd_Balance.Text = DG_Temp.Item(0, 0).Value.ToString
        T_Safe_Gold_Balance_18K.Text = DG_Temp.Item(1, 0).Value.ToString
        T_Safe_Gold_Balance_21K.Text = DG_Temp.Item(2, 0).Value.ToString
        T_Safe_Gold_Balance_14K.Text = DG_Temp.Item(3, 0).Value.ToString
        T_Safe_Gold_Balance_24K.Text = DG_Temp.Item(4, 0).Value.ToString
        T_Cashier_Balance_USD.Text = DG_Temp.Item(5, 0).Value.ToString
        T_Safe_Cheque_Balance.Text = DG_Temp.Item(6, 0).Value.ToString
        T_Cashier_Cheque_Balance.Text = DG_Temp.Item(7, 0).Value.ToString
        T_Safe_Gold_Balance_995.Text = DG_Temp.Item(8, 0).Value.ToString
    End Sub

    ''' <summary>
    ''' Setting Handled on every key stops typing into the balance box, so its text only changes
    ''' through code.
    ''' </summary>
    Private Sub T_Safe_Usd_Balance_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Safe_Usd_Balance.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Safe_Gold_Balance_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Safe_Gold_Balance_18K.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Reloads balances before the transfer page is shown, so the amounts it starts from match the
    ''' stored funds row.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Load_Summary()
        TC_Funds.Controls.Add(TP_Transfers)
        TC_Funds.Controls.Remove(TP_Summary)
        TC_Funds.SelectTab(TP_Transfers)
    End Sub

    ''' <summary>
    ''' Opens the adjustment page the same way, reloading the balances first.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Load_Summary()
        TC_Funds.Controls.Add(TP_Adjustment)
        TC_Funds.Controls.Remove(TP_Summary)
        TC_Funds.SelectTab(TP_Adjustment)
    End Sub

    ''' <summary>
    ''' Returns from the adjustment page to the summary page, adding the summary page before
    ''' removing the current one.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        TC_Funds.Controls.Add(TP_Summary)
        TC_Funds.Controls.Remove(TP_Adjustment)
        TC_Funds.SelectTab(TP_Summary)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub T_Cashier_Balance_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cashier_Balance_USD.KeyPress
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Moves USD or cheques between cashier and safe. It reloads the balances and snapshots the old
    ''' values into fields. It then changes the two boxes by the amount, inserts a new funds row
    ''' from all the boxes, and writes a pair of Fund_Statement rows. The source row is a credit
    ''' with Priority 1, and the destination row is a debit with Priority 2.
    ''' </summary>
    Private Sub B_Transfer_Click(sender As Object, e As EventArgs) Handles B_Transfer.Click

        Dim Msg As Object

        Msg = MsgBox("Are you sure you want to proceed with the transfer ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirm Transfer !")

        If Msg = MsgBoxResult.Yes Then
            ' The four direction buttons appear to form one radio group, so at most one branch
            ' below applies; with none selected the handler stops before anything changes.
            If Not RB_Cashier_Safe_USD.Checked And Not RB_Safe_Cashier_USD.Checked And Not RB_Cashier_Safe_Cheque.Checked And Not RB_Safe_Cashier_Cheque.Checked Then
                MsgBox("Transfer Option is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If T_Transfer_Amount.Text = "" Then
                MsgBox("Transfer Amount is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If


            ' The reload happens after validation and before the snapshots, so the before-values
            ' come from the database and not from stale box text.
            Load_Summary()

            ' These fields are the balance_before values for the statement rows; the boxes are
            ' changed below and then hold the balance_after values.
            Safe_Gold = T_Safe_Gold_Balance_18K.Text
            Safe_USD = T_Safe_Usd_Balance.Text
            Cashier_Usd = T_Cashier_Balance_USD.Text
            Safe_Cheques = T_Safe_Cheque_Balance.Text
            Cashier_Cheques = T_Cashier_Cheque_Balance.Text
            ' A Date assigned to a String is formatted with the current culture's date settings,
            ' and that text is what the date columns receive.
            Transfer_Date = Now()


            ' With two strings, VB's minus operator converts both to numbers, but plus would join
            ' them as text; "500" + "200" would give "500200". Sums therefore go through CDbl.
            ' Example for cashier to safe with amount 200: a cashier balance of 500 becomes 300,
            ' and a safe balance of 1000 becomes 1200.
            If RB_Cashier_Safe_USD.Checked Then
                T_Cashier_Balance_USD.Text = T_Cashier_Balance_USD.Text - T_Transfer_Amount.Text
                T_Safe_Usd_Balance.Text = CDbl(T_Safe_Usd_Balance.Text) + CDbl(T_Transfer_Amount.Text)
            ElseIf RB_Safe_Cashier_USD.Checked Then
                T_Cashier_Balance_USD.Text = CDbl(T_Cashier_Balance_USD.Text) + CDbl(T_Transfer_Amount.Text)
                T_Safe_Usd_Balance.Text = T_Safe_Usd_Balance.Text - T_Transfer_Amount.Text

            ElseIf RB_Cashier_Safe_Cheque.Checked Then
                T_Cashier_Cheque_Balance.Text = T_Cashier_Cheque_Balance.Text - T_Transfer_Amount.Text
                T_Safe_Cheque_Balance.Text = CDbl(T_Safe_Cheque_Balance.Text) + CDbl(T_Transfer_Amount.Text)
            ElseIf RB_Safe_Cashier_Cheque.Checked Then
                T_Cashier_Cheque_Balance.Text = CDbl(T_Cashier_Cheque_Balance.Text) + CDbl(T_Transfer_Amount.Text)
                T_Safe_Cheque_Balance.Text = T_Safe_Cheque_Balance.Text - T_Transfer_Amount.Text

            End If

            Try
            ' Writes all nine balances, not just the two that changed, because Load_Summary only
            ' ever reads the single newest funds row.
            sql = "Insert into funds(Safe_Usd,  Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)"

            cmd = New SqlCommand(sql, con)
            ' The argument order follows the column list: 995 gold sits between 24K and
            ' Cashier_Usd, and the signed-in user name from Frm_Login is stored in upper case.
            Add_Parameters(cmd, T_Safe_Usd_Balance.Text, T_Safe_Gold_Balance_18K.Text, T_Safe_Gold_Balance_21K.Text, T_Safe_Gold_Balance_14K.Text, T_Safe_Gold_Balance_24K.Text, T_Safe_Gold_Balance_995.Text, T_Cashier_Balance_USD.Text, T_Safe_Cheque_Balance.Text, T_Cashier_Cheque_Balance.Text, Transfer_Date, Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Each direction writes two ledger rows: a credit on the side that loses the amount
            ' and a debit on the side that gains it. Both rows carry the same Action text and the
            ' same notes.
            If RB_Cashier_Safe_USD.Checked Then

                ' With the numbers above, this row stores Credit 200, balance_before 500 and
                ' balance_after 300 for the cashier.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Cashier','Transfer Cashier to Safe',N'USD',@p4,'1')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_Transfer_Amount.Text, Cashier_Usd, T_Cashier_Balance_USD.Text, T_Notes_Transfer.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' The matching safe row stores Debit 200, balance_before 1000 and balance_after
                ' 1200, using the snapshot taken before the change.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,'0',@p2,@p3,'Safe','Transfer Cashier to Safe',N'USD',@p4,'2')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_Transfer_Amount.Text, Safe_USD, T_Safe_Usd_Balance.Text, T_Notes_Transfer.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            ElseIf RB_Safe_Cashier_USD.Checked Then

                'Flow Statement for Cashier an Safe
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Safe','Transfer Safe to Cashier',N'USD',@p4,'1')"
                ' Safe to cashier reverses the roles: the safe row is the Priority 1 credit, and
                ' its before and after values come from Safe_USD and the reduced safe box.
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_Transfer_Amount.Text, Safe_USD, T_Safe_Usd_Balance.Text, T_Notes_Transfer.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,'0',@p2,@p3,'Cashier','Transfer Safe to Cashier',N'USD',@p4,'2')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_Transfer_Amount.Text, Cashier_Usd, T_Cashier_Balance_USD.Text, T_Notes_Transfer.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf RB_Cashier_Safe_Cheque.Checked Then

                ' Cheque transfers follow the same pattern, using the cheque balance boxes and
                ' snapshots and the account label CHEQUES.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Cashier','Transfer Cashier to Safe',N'CHEQUES',@p4,'1')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_Transfer_Amount.Text, Cashier_Cheques, T_Cashier_Cheque_Balance.Text, T_Notes_Transfer.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,'0',@p2,@p3,'Safe','Transfer Cashier to Safe',N'CHEQUES',@p4,'2')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_Transfer_Amount.Text, Safe_Cheques, T_Safe_Cheque_Balance.Text, T_Notes_Transfer.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            ElseIf RB_Safe_Cashier_Cheque.Checked Then

                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Safe','Transfer Safe to Cashier',N'CHEQUES',@p4,'1')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_Transfer_Amount.Text, Safe_Cheques, T_Safe_Cheque_Balance.Text, T_Notes_Transfer.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,'0',@p2,@p3,'Cashier','Transfer Safe to Cashier',N'CHEQUES',@p4,'2')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_Transfer_Amount.Text, Cashier_Cheques, T_Cashier_Cheque_Balance.Text, T_Notes_Transfer.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If
            Catch ex As SqlException
                ' A database error stops the handler here, after any inserts that already ran. The
                ' success message, the clearing of inputs and the reload are then skipped, so the
                ' changed boxes stay on screen until the next reload.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "")
                Exit Sub
            Finally
                ' Closes the connection if an insert threw while it was open; closing an already
                ' closed SqlConnection does nothing.
                con.Close()
            End Try

            MsgBox("Amount Successfully transferred", MsgBoxStyle.Information, "")


            ' Clears the inputs and all four direction buttons, so the next transfer needs a fresh
            ' choice and amount.
            T_Transfer_Amount.Clear()
            T_Notes_Transfer.Clear()

            RB_Cashier_Safe_USD.Checked = False
            RB_Safe_Cashier_USD.Checked = False
            RB_Cashier_Safe_Cheque.Checked = False
            RB_Safe_Cashier_Cheque.Checked = False

            ' Reloads so the boxes show the funds row that was just inserted.
            Load_Summary()

        End If

    End Sub

    ''' <summary>
    ''' Lets through digits, backspace (Keys.Back), and a period (character code 46), but only if
    ''' the box has no period yet. For example, typing "12.5" works, but a second "." is dropped.
    ''' </summary>
    Private Sub T_Adjustment_Amount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Adjustment_Amount.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If CStr(e.KeyChar) = "." Then

                If T_Adjustment_Amount.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Blocks only the apostrophe (character code 39); every other key reaches the notes box.
    ''' </summary>
    Private Sub T_Notes_Adjustment_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Notes_Adjustment.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Transfer_Amount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Transfer_Amount.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If CStr(e.KeyChar) = "." Then

                If T_Transfer_Amount.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Notes_Transfer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Notes_Transfer.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Corrects one safe balance up or down. CR options subtract the amount, and DR options add it.
    ''' Gold changes apply to the purity chosen in CB_Stock_Type. A new funds row is written,
    ''' followed by one Fund_Statement row on the Safe side.
    ''' </summary>
    Private Sub B_Submit_Adjustment_Click(sender As Object, e As EventArgs) Handles B_Submit_Adjustment.Click

        Dim Msg As Object

        Msg = MsgBox("Are you sure you want to proceed with the Adjustment ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirm Adjustment !")

        If Msg = MsgBoxResult.Yes Then

            ' Unlike the transfer handler, this reload runs before validation, so an early exit
            ' still leaves freshly loaded boxes.
            Load_Summary()
            If Not RB_CR_Gold.Checked And Not RB_DR_Gold.Checked And Not RB_CR_USD.Checked And Not RB_DR_USD.Checked And Not RB_CR_Cheque.Checked And Not RB_DR_Cheque.Checked Then
                MsgBox("Adjustment Option is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' A purity is required only for the gold options; USD and cheque adjustments ignore
            ' CB_Stock_Type.
            If RB_CR_Gold.Checked Or RB_DR_Gold.Checked Then
                If CB_Stock_Type.Text = "" Then
                    MsgBox("Stock Type is mandatory", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
            End If
            If T_Adjustment_Amount.Text = "" Then
                MsgBox("Adjustment Amount is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            If T_Notes_Adjustment.Text = "" Then
                MsgBox("Adjustment Note is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If


            ' The USD and cheque snapshots are taken for every option, but the gold snapshot is
            ' taken inside the branch because it depends on the purity chosen.
            Safe_USD = T_Safe_Usd_Balance.Text
            Safe_Cheques = T_Safe_Cheque_Balance.Text
            Transfer_Date = Now()

            ' A CR adjustment lowers the chosen gold balance. For example, 18K at 50 with amount
            ' 2.5 becomes 47.5, and Safe_Gold keeps the 50 for balance_before.
            If RB_CR_Gold.Checked Then
                If CB_Stock_Type.Text = "18K" Then
                    Safe_Gold = T_Safe_Gold_Balance_18K.Text
                    T_Safe_Gold_Balance_18K.Text = T_Safe_Gold_Balance_18K.Text - T_Adjustment_Amount.Text
                ElseIf CB_Stock_Type.Text = "21K" Then
                    Safe_Gold = T_Safe_Gold_Balance_21K.Text
                    T_Safe_Gold_Balance_21K.Text = T_Safe_Gold_Balance_21K.Text - T_Adjustment_Amount.Text
                ElseIf CB_Stock_Type.Text = "14K" Then
                    Safe_Gold = T_Safe_Gold_Balance_14K.Text
                    T_Safe_Gold_Balance_14K.Text = T_Safe_Gold_Balance_14K.Text - T_Adjustment_Amount.Text
                ElseIf CB_Stock_Type.Text = "24K" Then
                    Safe_Gold = T_Safe_Gold_Balance_24K.Text
                    T_Safe_Gold_Balance_24K.Text = T_Safe_Gold_Balance_24K.Text - T_Adjustment_Amount.Text
                ElseIf CB_Stock_Type.Text = "995" Then
                    Safe_Gold = T_Safe_Gold_Balance_995.Text
                    T_Safe_Gold_Balance_995.Text = T_Safe_Gold_Balance_995.Text - T_Adjustment_Amount.Text
                End If
            ElseIf RB_DR_Gold.Checked Then
                ' A DR adjustment raises the chosen gold balance, using CDbl so the addition is
                ' numeric rather than string joining.
                If CB_Stock_Type.Text = "18K" Then
                    Safe_Gold = T_Safe_Gold_Balance_18K.Text
                    T_Safe_Gold_Balance_18K.Text = CDbl(T_Safe_Gold_Balance_18K.Text) + CDbl(T_Adjustment_Amount.Text)
                ElseIf CB_Stock_Type.Text = "21K" Then
                    Safe_Gold = T_Safe_Gold_Balance_21K.Text
                    T_Safe_Gold_Balance_21K.Text = CDbl(T_Safe_Gold_Balance_21K.Text) + CDbl(T_Adjustment_Amount.Text)
                ElseIf CB_Stock_Type.Text = "14K" Then
                    Safe_Gold = T_Safe_Gold_Balance_14K.Text
                    T_Safe_Gold_Balance_14K.Text = CDbl(T_Safe_Gold_Balance_14K.Text) + CDbl(T_Adjustment_Amount.Text)
                ElseIf CB_Stock_Type.Text = "24K" Then
                    Safe_Gold = T_Safe_Gold_Balance_24K.Text
                    T_Safe_Gold_Balance_24K.Text = CDbl(T_Safe_Gold_Balance_24K.Text) + CDbl(T_Adjustment_Amount.Text)
                ElseIf CB_Stock_Type.Text = "995" Then
                    Safe_Gold = T_Safe_Gold_Balance_995.Text
                    T_Safe_Gold_Balance_995.Text = CDbl(T_Safe_Gold_Balance_995.Text) + CDbl(T_Adjustment_Amount.Text)
                End If


            ElseIf RB_CR_USD.Checked Then
                ' USD and cheque adjustments touch only the safe boxes; the cashier balances are
                ' copied into the new funds row unchanged.
                T_Safe_Usd_Balance.Text = T_Safe_Usd_Balance.Text - T_Adjustment_Amount.Text
            ElseIf RB_DR_USD.Checked Then
                T_Safe_Usd_Balance.Text = CDbl(T_Safe_Usd_Balance.Text) + CDbl(T_Adjustment_Amount.Text)
            ElseIf RB_CR_Cheque.Checked Then
                T_Safe_Cheque_Balance.Text = T_Safe_Cheque_Balance.Text - T_Adjustment_Amount.Text
            ElseIf RB_DR_Cheque.Checked Then
                T_Safe_Cheque_Balance.Text = CDbl(T_Safe_Cheque_Balance.Text) + CDbl(T_Adjustment_Amount.Text)
            End If

            Try

            sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)"
            cmd = New SqlCommand(sql, con)
            Add_Parameters(cmd, T_Safe_Usd_Balance.Text, T_Safe_Gold_Balance_18K.Text, T_Safe_Gold_Balance_21K.Text, T_Safe_Gold_Balance_14K.Text, T_Safe_Gold_Balance_24K.Text, T_Safe_Gold_Balance_995.Text, T_Cashier_Balance_USD.Text, T_Safe_Cheque_Balance.Text, T_Cashier_Cheque_Balance.Text, Transfer_Date, Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Gold CR rows are written with Priority 2, while the other adjustment rows use
            ' Priority 1. Action and Account record the direction and the purity.
            If RB_CR_Gold.Checked Then
                If CB_Stock_Type.Text = "18K" Then
                    sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Safe','Adjustment CR',N'GOLD 18K',@p4,'2')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_Gold, T_Safe_Gold_Balance_18K.Text, T_Notes_Adjustment.Text)
                ElseIf CB_Stock_Type.Text = "21K" Then
                    sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Safe','Adjustment CR',N'GOLD 21K',@p4,'2')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_Gold, T_Safe_Gold_Balance_21K.Text, T_Notes_Adjustment.Text)
                ElseIf CB_Stock_Type.Text = "14K" Then
                    sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Safe','Adjustment CR',N'GOLD 14K',@p4,'2')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_Gold, T_Safe_Gold_Balance_14K.Text, T_Notes_Adjustment.Text)
                ElseIf CB_Stock_Type.Text = "24K" Then
                    sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Safe','Adjustment CR',N'GOLD 24K',@p4,'2')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_Gold, T_Safe_Gold_Balance_24K.Text, T_Notes_Adjustment.Text)
                ElseIf CB_Stock_Type.Text = "995" Then
                    sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Safe','Adjustment CR',N'GOLD 995',@p4,'2')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_Gold, T_Safe_Gold_Balance_995.Text, T_Notes_Adjustment.Text)
                End If
                ' A single execute follows the purity branch, so it runs whichever command that
                ' branch built.
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            ElseIf RB_DR_Gold.Checked Then
                If CB_Stock_Type.Text = "18K" Then
                    ' DR rows put the amount in Debit and '0' in Credit, the opposite of the CR
                    ' rows.
                    sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,'0',@p2,@p3,'Safe','Adjustment DR',N'GOLD 18K',@p4,'1')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_Gold, T_Safe_Gold_Balance_18K.Text, T_Notes_Adjustment.Text)
                ElseIf CB_Stock_Type.Text = "21K" Then
                    sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,'0',@p2,@p3,'Safe','Adjustment DR',N'GOLD 21K',@p4,'1')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_Gold, T_Safe_Gold_Balance_21K.Text, T_Notes_Adjustment.Text)
                ElseIf CB_Stock_Type.Text = "14K" Then
                    sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,'0',@p2,@p3,'Safe','Adjustment DR',N'GOLD 14K',@p4,'1')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_Gold, T_Safe_Gold_Balance_14K.Text, T_Notes_Adjustment.Text)
                ElseIf CB_Stock_Type.Text = "24K" Then
                    sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,'0',@p2,@p3,'Safe','Adjustment DR',N'GOLD 24K',@p4,'1')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_Gold, T_Safe_Gold_Balance_24K.Text, T_Notes_Adjustment.Text)
                ElseIf CB_Stock_Type.Text = "995" Then
                    sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,'0',@p2,@p3,'Safe','Adjustment DR',N'GOLD 995',@p4,'1')"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_Gold, T_Safe_Gold_Balance_995.Text, T_Notes_Adjustment.Text)
                End If
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf RB_CR_USD.Checked Then
                ' USD adjustment rows use the Safe_USD snapshot as balance_before and the updated
                ' safe box as balance_after.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Safe','Adjustment CR',N'USD',@p4,'1')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_USD, T_Safe_Usd_Balance.Text, T_Notes_Adjustment.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf RB_DR_USD.Checked Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,'0',@p2,@p3,'Safe','Adjustment DR',N'USD',@p4,'1')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_USD, T_Safe_Usd_Balance.Text, T_Notes_Adjustment.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf RB_CR_Cheque.Checked Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Safe','Adjustment CR',N'CHEQUES',@p4,'1')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_Cheques, T_Safe_Cheque_Balance.Text, T_Notes_Adjustment.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf RB_DR_Cheque.Checked Then

                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,@p1,'0',@p2,@p3,'Safe','Adjustment DR',N'CHEQUES',@p4,'1')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_Adjustment_Amount.Text, Safe_Cheques, T_Safe_Cheque_Balance.Text, T_Notes_Adjustment.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

            Catch ex As SqlException
                MsgBox(ex.Message, MsgBoxStyle.Critical, "")
                Exit Sub
            Finally
                con.Close()
            End Try

            ' Reached only when no SqlException occurred in the inserts above.
            MsgBox("Amount Successfully Adjusted", MsgBoxStyle.Information, "")

            T_Adjustment_Amount.Clear()
            T_Notes_Adjustment.Clear()

            RB_CR_Gold.Checked = False
            RB_CR_USD.Checked = False
            RB_DR_Gold.Checked = False
            RB_DR_USD.Checked = False
            RB_DR_Cheque.Checked = False
            RB_CR_Cheque.Checked = False
            ' Resets the purity selection too, so the next gold adjustment must pick it again.
            CB_Stock_Type.Text = ""


            Load_Summary()

        End If

    End Sub


    Private Sub T_Safe_Gold_Balance_21K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Safe_Gold_Balance_21K.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Safe_Gold_Balance_14K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Safe_Gold_Balance_14K.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Typing is blocked, so the purity text comes from selecting an item; that text must match one
    ''' of "18K", "21K", "14K", "24K" or "995" to be acted on.
    ''' </summary>
    Private Sub CB_Stock_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Stock_Type.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Safe_Gold_Balance_24K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Safe_Gold_Balance_24K.KeyPress
        e.Handled = True
    End Sub

    Private Sub TP_Transfers_Click(sender As Object, e As EventArgs) Handles TP_Transfers.Click

    End Sub

    Private Sub RB_Safe_Cashier_USD_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Safe_Cashier_USD.CheckedChanged

    End Sub


    ''' <summary>
    ''' Sets up the shared bank-transfer page for cheques: it copies the cheque balances, relabels
    ''' the page and its options, and sets Source so Button5 takes the cheque branch.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Load_Summary()
        TC_Funds.Controls.Add(TP_Cheques_Bank)
        ' The page keeps its own copies of the two balances; Button5 lowers these copies directly,
        ' while the summary boxes are refreshed by reloading.
        T_CA_Safe_Balance.Text = T_Safe_Cheque_Balance.Text
        T_CA_Cashier_Balance.Text = T_Cashier_Cheque_Balance.Text
        TP_Cheques_Bank.Text = "Cheques to Account"
        ' Button5 compares this value with "Cheque" and "Cash" exactly.
        Source = "Cheque"
        RB_CA_Safe.Text = "Safe Cheque Balance"
        RB_CA_Cashier.Text = "Cashier Cheque Balance"
        TC_Funds.Controls.Remove(TP_Summary)
        TC_Funds.SelectTab(TP_Cheques_Bank)
    End Sub

    ''' <summary>
    ''' Moves cheques or cash from the cashier or the safe into the selected bank account. It raises
    ''' the account balance in Setup_Accounts and logs a Bank_History debit. It lowers the chosen
    ''' source box, writes a new funds row, and logs a Fund_Statement credit. The order matters,
    ''' because the reduced source box supplies both the funds row and balance_after.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        If Not RB_CA_Cashier.Checked And Not RB_CA_Safe.Checked Then
            MsgBox("Source Selection is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' A string equal to Nothing also compares equal to "" in VB, so this catches both a failed
        ' lookup and an account that was never chosen.
        If A_ID = "" Then
            MsgBox("Bank Selection is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If


        If T_CA_Transfer_Amount.Text = "" Then
            MsgBox("Amount is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' The reload makes sure the source balances reduced below are the stored ones.
        Load_Summary()


        ' Example: with an account balance of 1000 and an amount of 250, A_Balance_Before keeps
        ' 1000 and A_Balance becomes 1250; both are written to Bank_History.
        A_Balance_Before = A_Balance
        A_Balance = CDbl(A_Balance) + CDbl(T_CA_Transfer_Amount.Text)
        Transfer_Date = Now()

        Try
        ' The cheque and cash branches run the same steps; they differ only in which pair of
        ' balances is reduced and in the Reference, Action and Account texts.
        If Source = "Cheque" Then


            ' Writes the new balance onto the account row whose id was found when the account was
            ' selected.
            sql = "Update Setup_Accounts set balance= @p0 where id= @p1"
            cmd = New SqlCommand(sql, con)
            Add_Parameters(cmd, A_Balance, A_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' @p4, the account id, fills S_ID, R_ID and A_ID alike; Add_Parameters binds it once.
            sql = " Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes) values (@p0,@p1,'0',@p2,@p3,'Transfer Cheque',@p4,@p4,@p4,@p5)"

            cmd = New SqlCommand(sql, con)
            Add_Parameters(cmd, Transfer_Date, T_CA_Transfer_Amount.Text, A_Balance_Before, A_Balance, A_ID, T_CA_Transfer_Notes.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The Balance_Before snapshot is taken before the box is lowered. For example, cashier
            ' cheques at 800 with an amount of 250 gives before 800 and after 550.
            If RB_CA_Cashier.Checked Then
                Balance_Before = T_Cashier_Cheque_Balance.Text
                T_Cashier_Cheque_Balance.Text = T_Cashier_Cheque_Balance.Text - T_CA_Transfer_Amount.Text
                ' The page's own copy is lowered by the same amount, so the figure it shows agrees
                ' with the summary box.
                T_CA_Cashier_Balance.Text = T_CA_Cashier_Balance.Text - T_CA_Transfer_Amount.Text
            ElseIf RB_CA_Safe.Checked Then
                Balance_Before = T_Safe_Cheque_Balance.Text
                T_Safe_Cheque_Balance.Text = T_Safe_Cheque_Balance.Text - T_CA_Transfer_Amount.Text
                T_CA_Safe_Balance.Text = T_CA_Safe_Balance.Text - T_CA_Transfer_Amount.Text
            End If

            ' Like the other actions, this stores all nine balances, including the source balance
            ' just reduced.
            sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)"

            cmd = New SqlCommand(sql, con)
            Add_Parameters(cmd, T_Safe_Usd_Balance.Text, T_Safe_Gold_Balance_18K.Text, T_Safe_Gold_Balance_21K.Text, T_Safe_Gold_Balance_14K.Text, T_Safe_Gold_Balance_24K.Text, T_Safe_Gold_Balance_995.Text, T_Cashier_Balance_USD.Text, T_Safe_Cheque_Balance.Text, T_Cashier_Cheque_Balance.Text, Transfer_Date, Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Only the source side gets a ledger row here: a Priority 2 credit. The bank side is
            ' recorded in Bank_History.
            If RB_CA_Cashier.Checked Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Cashier','Transfer Cheques',N'CHEQUES',@p4,'2')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_CA_Transfer_Amount.Text, Balance_Before, T_Cashier_Cheque_Balance.Text, T_CA_Transfer_Notes.Text)
            ElseIf RB_CA_Safe.Checked Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Safe','Transfer Cheques',N'CHEQUES',@p4,'2')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_CA_Transfer_Amount.Text, Balance_Before, T_Safe_Cheque_Balance.Text, T_CA_Transfer_Notes.Text)
            End If
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        ElseIf Source = "Cash" Then

            ' The cash branch updates and logs the account exactly as the cheque branch does, with
            ' Reference set to 'Transfer Cash'.
            sql = "Update Setup_Accounts set balance= @p0 where id= @p1"
            cmd = New SqlCommand(sql, con)
            Add_Parameters(cmd, A_Balance, A_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = " Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes) values (@p0,@p1,'0',@p2,@p3,'Transfer Cash',@p4,@p4,@p4,@p5)"

            cmd = New SqlCommand(sql, con)
            Add_Parameters(cmd, Transfer_Date, T_CA_Transfer_Amount.Text, A_Balance_Before, A_Balance, A_ID, T_CA_Transfer_Notes.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Cash transfers lower the USD boxes instead of the cheque boxes.
            If RB_CA_Cashier.Checked Then
                Balance_Before = T_Cashier_Balance_USD.Text
                T_Cashier_Balance_USD.Text = T_Cashier_Balance_USD.Text - T_CA_Transfer_Amount.Text
                T_CA_Cashier_Balance.Text = T_CA_Cashier_Balance.Text - T_CA_Transfer_Amount.Text
            ElseIf RB_CA_Safe.Checked Then
                Balance_Before = T_Safe_Usd_Balance.Text
                T_Safe_Usd_Balance.Text = T_Safe_Usd_Balance.Text - T_CA_Transfer_Amount.Text
                T_CA_Safe_Balance.Text = T_CA_Safe_Balance.Text - T_CA_Transfer_Amount.Text
            End If

            sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)"

            cmd = New SqlCommand(sql, con)
            Add_Parameters(cmd, T_Safe_Usd_Balance.Text, T_Safe_Gold_Balance_18K.Text, T_Safe_Gold_Balance_21K.Text, T_Safe_Gold_Balance_14K.Text, T_Safe_Gold_Balance_24K.Text, T_Safe_Gold_Balance_995.Text, T_Cashier_Balance_USD.Text, T_Safe_Cheque_Balance.Text, T_Cashier_Cheque_Balance.Text, Transfer_Date, Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            If RB_CA_Cashier.Checked Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Cashier','Transfer Cash',N'USD',@p4,'2')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_CA_Transfer_Amount.Text, Balance_Before, T_Cashier_Balance_USD.Text, T_CA_Transfer_Notes.Text)
            ElseIf RB_CA_Safe.Checked Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@p0,'0',@p1,@p2,@p3,'Safe','Transfer Cash',N'USD',@p4,'2')"
                cmd = New SqlCommand(sql, con)
                Add_Parameters(cmd, Transfer_Date, T_CA_Transfer_Amount.Text, Balance_Before, T_Safe_Usd_Balance.Text, T_CA_Transfer_Notes.Text)
            End If
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        End If
        Catch ex As SqlException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            Exit Sub
        Finally
            con.Close()
        End Try


        ' Unlike the other two actions, this handler asks for no confirmation before writing.
        MsgBox("Amount Successfully transferred", MsgBoxStyle.Information, "")


        T_CA_Transfer_Amount.Clear()
        T_CA_Transfer_Notes.Clear()


        RB_CA_Cashier.Checked = False
        RB_CA_Safe.Checked = False


        Load_Summary()


    End Sub

    ''' <summary>
    ''' Only backspace reaches the box, so an account has to be picked from the list and cannot be
    ''' typed.
    ''' </summary>
    Private Sub CB_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Account.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Looks up the id and balance of the chosen account for Button5. It reuses the shared DG_Temp
    ''' grid, replacing whatever Load_Summary left in it.
    ''' </summary>
    Private Sub CB_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Account.SelectedIndexChanged
        Try
            ' The match is by account name among rows not flagged as deleted. If several rows
            ' share the name, the first row returned is used.
            sql = " Select ID,Balance from Setup_accounts where account =@p0 and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            Add_Parameters(cmd, CB_Account.Text)
            adp = New SqlDataAdapter(cmd)
            Dim myDataTable As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(myDataTable)
            con.Close()
            DG_Temp.DataSource = myDataTable

            ' Both values are kept as text; Button5 converts A_Balance with CDbl when it adds the
            ' amount.
            A_ID = DG_Temp.Item(0, 0).Value.ToString
            A_Balance = DG_Temp.Item(1, 0).Value.ToString
        Catch
            ' Any failure, such as no matching row, clears A_ID but leaves A_Balance as it was, so
            ' Button5 is blocked by its bank-selection check.
            A_ID = ""
        End Try
    End Sub

    ''' <summary>
    ''' Same filter as the other amount boxes: digits, backspace and at most one period.
    ''' </summary>
    Private Sub T_CA_Transfer_Amount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_CA_Transfer_Amount.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If CStr(e.KeyChar) = "." Then

                If T_CA_Transfer_Amount.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If

            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_CA_Transfer_Notes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_CA_Transfer_Notes.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Returns from the bank-transfer page to the summary page.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        TC_Funds.Controls.Add(TP_Summary)
        TC_Funds.Controls.Remove(TP_Cheques_Bank)
        TC_Funds.SelectTab(TP_Summary)
    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click

    End Sub

    ''' <summary>
    ''' Sets up the shared bank-transfer page for cash, copying the USD balances and setting Source
    ''' to "Cash" so Button5 takes the cash branch.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Load_Summary()
        TC_Funds.Controls.Add(TP_Cheques_Bank)
        T_CA_Safe_Balance.Text = T_Safe_Usd_Balance.Text
        T_CA_Cashier_Balance.Text = T_Cashier_Balance_USD.Text
        TP_Cheques_Bank.Text = "Cash to Account"
        Source = "Cash"
        RB_CA_Safe.Text = "Safe Cash Balance"
        RB_CA_Cashier.Text = "Cashier Cash Balance"
        TC_Funds.Controls.Remove(TP_Summary)
        TC_Funds.SelectTab(TP_Cheques_Bank)
    End Sub
End Class
