' Records a payment voucher for a client. In "NEW" mode each cash or cheque line is written to
' Client_PV_Details as soon as it is added. Lines are grouped only by the Entry_Date text taken
' when the form opened. Saving gives the group one receipt number, adds its total to the client's
' Account_Balance and appends Funds and Fund_Statement rows for the safe or the cashier. Cheques
' drawn on a bank account lower that account's balance when they are added. Deleting a line, or
' closing without saving, therefore soft-deletes it and gives the bank amount back through
' Reverse_Bank_Line. load_grid recomputes the totals that Save_Payment and Print_Receipt later
' read.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Accounts_Client_Payment_Voucher
    ''' <summary>
    ''' Every query reuses these four fields. Each step builds a new command on the one connection,
    ''' opens the connection, runs and closes it, so a step must close the connection before the
    ''' next one opens it.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim temp As Double
    ''' <summary>
    ''' 0 until the batch is saved or opened for printing. FormClosing soft-deletes the listed lines
    ''' only while this is not 1.
    ''' </summary>
    Dim save As Integer
    ''' <summary>
    ''' Sum of the Total_Amount of every listed line, set by load_grid and added to the client's
    ''' balance by Save_Payment. It is held as text and converted wherever it is used.
    ''' </summary>
    Dim Deducted_Amount As String
    ''' <summary>
    ''' ID of the account picked in CB_Account. It is emptied when the source is Cashier or Safe or
    ''' when the lookup fails, and B_Add_Click stores an empty value as '0'.
    ''' </summary>
    Dim A_ID As String
    Public R_ID As String
    ''' <summary>
    ''' Text of the time the form opened in NEW mode. It is the batch key: B_Add_Click writes it on
    ''' each line, load_grid lists lines by it and Save_Payment stamps the lines that match it.
    ''' </summary>
    Dim Entry_Date As String
    ''' <summary>
    ''' "Cash" or "Cheque", set by RB_LOAD and written as Payment_Type on each new line.
    ''' </summary>
    Dim Type As String
    ''' <summary>
    ''' "Cashier", "Safe" or "Bank Account", set by RB_Load_Source. It is stored on each line and
    ''' decides which Funds columns Save_Payment lowers.
    ''' </summary>
    Dim Source As String
    Dim Invoice_txt_G As String
    ''' <summary>
    ''' Gold balances from the newest Funds row. They are copied unchanged into the new Funds row,
    ''' because this voucher moves only USD and cheques.
    ''' </summary>
    Dim Safe_Gold_Balance_995 As String
    Dim Safe_Gold_Balance_21K As String
    Dim Safe_Gold_Balance_14K As String
    Dim Safe_Gold_Balance_24K As String
    ''' <summary>
    ''' Balances read from and written to Funds by Save_Payment. Before values come from the newest
    ''' Funds row, and After values are the Before values minus this voucher's totals.
    ''' </summary>
    Public Safe_Cheques_Before As String
    Public Cashier_Cheques_Before As String
    Public Safe_Cheques_After As String
    Public Cashier_Cheques_After As String
    Public Safe_Usd_Before As String
    Public Safe_Gold_Before As String
    Public Cashier_Usd_Before As String
    Public Safe_Usd_After As String
    Public Safe_Gold_After As String
    Public Cashier_Usd_After As String

    'Stock Transaction
    Public RECEIVER As String
    ''' <summary>
    ''' Client details that are only read here, by Print_Receipt for the receipt header, so the form
    ''' that opens this one fills them.
    ''' </summary>
    Public MOF As String
    ''' <summary>
    ''' Amount in words, filled by Print_Receipt just before it writes the header.
    ''' </summary>
    Public Invoice_txt As String
    Public Mobile As String
    Public Address As String
    ''' <summary>
    ''' Copied from T_Account_USD on a NEW load. Save_Payment overwrites it with the balance read
    ''' from Clients before changing it.
    ''' </summary>
    Public Balance_Before As String
    Public Balance_Before_Gold As String
    ''' <summary>
    ''' Total of one line in USD, computed in B_Add_Click and stored as the line's Total_Amount.
    ''' </summary>
    Public Converted_Amount As String

    'Account Balance
    Public A_Balance_Before As String
    ''' <summary>
    ''' Bank account balance around one cheque line; B_Add_Click reads the before value fresh from
    ''' Setup_accounts.
    ''' </summary>
    Public A_Balance_After As String

    'Currencies List
    Dim currencies As New List(Of CurrencyInfo)()

    Public Sub New()
        InitializeComponent()
        ' Frm_LookUp_Client_PV sets DTP_Entry_Date.Text to a date as DateTime.ToString writes it, and
        ' Mono's picker reads a text back only in its own format, so the two are made the same.
        With Globalization.CultureInfo.CurrentCulture.DateTimeFormat
            DTP_Entry_Date.CustomFormat = .ShortDatePattern & " " & .LongTimePattern
            DTP_Cash_Date.CustomFormat = .ShortDatePattern
        End With
    End Sub

    ''' <summary>
    ''' Adds to the cmd built just before, so it must follow that New SqlCommand. Nothing is sent as
    ''' an empty string; this applies to Entry_Date in PRINT mode and to A_ID before an account is
    ''' picked.
    ''' </summary>
    Private Sub Add_Parameter(ByVal name As String, ByVal value As String)
        cmd.Parameters.AddWithValue(name, If(value, ""))
    End Sub

    ''' <summary>
    ''' Gives back to its bank account the amount of a listed line drawn from one, with a matching
    ''' Bank_History entry. Lines with A_ID "0" are left alone.
    ''' </summary>
    Private Sub Reverse_Bank_Line(ByVal row As Integer)
        ' Column 11 holds the line's A_ID and column 5 its Total_Amount, the same amount
        ' B_Add_Click took from the account.
        Dim line_A_ID As String = DG_PMT.Item(11, row).Value.ToString
        If line_A_ID = "0" Then Exit Sub
        Give_Back(line_A_ID, DG_PMT.Item(5, row).Value.ToString, DTP_Entry_Date.Text, "Client PV", T_C_ID.Text, T_Receipt_Number.Text)
    End Sub

    ''' <summary>
    ''' Closing before the batch is saved undoes it, so an unsaved voucher leaves no live lines and
    ''' no bank charges. A RowCount of 1 means only the grid's new row is there, so there is nothing
    ''' to undo.
    ''' </summary>
    Private Sub Frm_Account_Client_Payment_Voucher_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If save <> 1 And DG_PMT.RowCount <> 1 Then
            If T_Total_USD.Text = "" Then
                T_Total_USD.Text = "0"
            End If

            ' Visits rows 0 to RowCount - 2 and leaves out the empty new row at the end. Example:
            ' two lines give RowCount 3, so a takes 0 and 1 and the loop stops when it reaches 2.
            Dim a As Integer = 0
            Do

                sql = "update Client_PV_Details set delete_flag='1',delete_date =@Delete_Date, delete_user =@Delete_User where id = @ID"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Delete_Date", CStr(Now))
                Add_Parameter("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                Add_Parameter("@ID", DG_PMT.Item(1, a).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' Runs for each row after that row's delete, while the grid still holds the row's
                ' cells.
                Reverse_Bank_Line(a)

                a = a + 1
            Loop Until a = DG_PMT.RowCount - 1
        End If
    End Sub

    Private Sub Frm_Account_Client_Payment_Voucher_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        save = 0

        con = New SqlConnection
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' The only entry in the list; Print_Receipt passes it as currencies(0) to ToWord.
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))

        load_drop_down_lists()

        ' Users with access right "0" cannot choose the source and always pay from the cashier.
        If Frm_Login.T_Access_Right.Text <> "0" Then
            GB_Payment_Source.Enabled = True
        Else
            GB_Payment_Source.Enabled = False
            ' Checking the button fires RB_Load_Source, which sets Source to "Cashier".
            RB_Cashier.Checked = True
        End If

        If RECEIVER = "NEW" Then

            ' The Date is turned into text in the current culture. That exact text is the batch
            ' key, so every query that matches lines must compare against this same string.
            Entry_Date = Now
            Balance_Before = T_Account_USD.Text


        ElseIf RECEIVER = "PRINT" Then
            ' save = 1 keeps FormClosing from deleting lines that are already part of a saved
            ' voucher.
            save = 1

            B_Add.Enabled = False
            DG_PMT.Enabled = False
            B_Save_Close.Text = "Print PV"

            ' Lists the lines by T_Receipt_Number.Text, so that box must hold the receipt number
            ' before the form loads.
            load_grid()
        End If

    End Sub

    Private Sub B_Save_Close_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        ' A RowCount of 1 is only the new row, so the click does nothing until at least one line
        ' exists.
        If DG_PMT.RowCount <> 1 Then

            ' The source check applies only to NEW, because a printed voucher already has its
            ' source stored.
            If RB_Cashier.Checked = False And RB_Safe.Checked = False And RB_Bank_Account.Checked = False And RECEIVER = "NEW" Then
                MsgBox("Payment Source is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If


            If RECEIVER = "NEW" Then
                ' Save_Payment sets save to 1 first, so the Close below keeps the lines.
                Save_Payment()
                Me.Close()

            ElseIf RECEIVER = "PRINT" Then
                If MessageBox.Show("Are you Sure you want to Print?", "Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Print_Receipt()
                End If
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Commits the batch: numbers it, stamps its lines, posts the total to the client and to the
    ''' safe or cashier, then offers to print. Each step commits on its own, so the order below is
    ''' the order in which changes reach the database.
    ''' </summary>
    Sub Save_Payment()
        save = 1
        ' The next receipt number is the table's maximum plus one. An empty table gives a null
        ' maximum whose text is empty, so numbering then starts at 1. Example: a maximum of 41
        ' gives 42.
        sql = " select max(receipt_number) FROM Client_PV_Details  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtb As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtb)
        con.Close()
        DG_Drop.DataSource = dtb
        T_Receipt_Number.Text = DG_Drop.Item(0, 0).Value.ToString
        If T_Receipt_Number.Text = "" Then
            T_Receipt_Number.Text = "1"
        Else
            T_Receipt_Number.Text = CInt(DG_Drop.Item(0, 0).Value.ToString) + 1
        End If

        Dim Reference As String
        Dim source2 As String

        ' If the label still shows its design text, no reference was picked and "0" is stored.
        ' Otherwise the first four characters of the label are dropped and the rest is stored as
        ' I_ID.
        If L_Reference.Text = "Reference_Number" Then
            Reference = "0"
        Else
            Reference = L_Reference.Text.Substring(4)
        End If

        ' Likewise, the design text of L_Source means no source note, which is stored as an empty
        ' string.
        If L_Source.Text = "Source" Then
            source2 = ""
        Else
            source2 = L_Source.Text
        End If

        ' Matches lines by the batch key, not by ID, so every line added in this form session gets
        ' the same receipt number, reference and payment source in one statement.
        sql = "Update Client_PV_Details set Modified_By =@Modified_By ,Source=@Source,I_ID=@I_ID,Payment_Source=@Payment_Source,Receipt_Number =@Receipt_Number where entry_date =@Entry_Date"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        Add_Parameter("@Source", source2)
        Add_Parameter("@I_ID", Reference)
        Add_Parameter("@Payment_Source", Source)
        Add_Parameter("@Receipt_Number", T_Receipt_Number.Text)
        Add_Parameter("@Entry_Date", Entry_Date)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        'updating U balance
        sql = "Select Account_Balance from Clients where id =@ID"
        ' The balance is read fresh rather than taken from T_Account_USD, then raised by
        ' Deducted_Amount and rounded to cents. Example: 100 plus 25.5 gives 125.5.
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@ID", T_C_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Drop.DataSource = dt
        Balance_Before = DG_Drop.Item(0, 0).Value.ToString
        T_Account_USD.Text = CDbl(Balance_Before) + CDbl(Deducted_Amount)
        T_Account_USD.Text = Math.Round(CDbl(T_Account_USD.Text), 2)

        ' Records the whole voucher as one debit, with the balance before and after, linked to the
        ' receipt by R_ID.
        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Payment Voucher',@C_ID,@R_ID,'3')"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Entry_Date", CStr(Now))
        Add_Parameter("@Debit", Deducted_Amount)
        Add_Parameter("@Balance_Before", Balance_Before)
        Add_Parameter("@Balance_After", T_Account_USD.Text)
        Add_Parameter("@C_ID", T_C_ID.Text)
        Add_Parameter("@R_ID", T_Receipt_Number.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Writes the same rounded balance that the statement row shows as balance_after.
        sql = "Update Clients Set Last_Transaction =@Last_Transaction ,  account_balance =@Account_Balance where id= @ID"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Last_Transaction", CStr(Now))
        Add_Parameter("@Account_Balance", T_Account_USD.Text)
        Add_Parameter("@ID", T_C_ID.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        'getting the Latest Safe and cashier balance
        sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_995 From Funds order by ID desc"
        ' Only the first row of the result is read, and with the descending order that is the
        ' newest Funds row. Each voucher appends a new Funds row rather than editing one.
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dthb As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dthb)
        con.Close()
        DG_Drop.DataSource = dthb
        Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
        Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
        Safe_Gold_Balance_21K = DG_Drop.Item(2, 0).Value.ToString
        Safe_Gold_Balance_14K = DG_Drop.Item(3, 0).Value.ToString
        Safe_Gold_Balance_24K = DG_Drop.Item(4, 0).Value.ToString

        Cashier_Usd_Before = DG_Drop.Item(5, 0).Value.ToString

        Safe_Cheques_Before = DG_Drop.Item(6, 0).Value.ToString
        Cashier_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
        Safe_Gold_Balance_995 = DG_Drop.Item(8, 0).Value.ToString

        'Calculating Safe and Cashier USD and Gold G after Transaction
        Safe_Usd_After = Safe_Usd_Before - T_Total_USD.Text
        ' Both Safe and Cashier after-values are worked out, but only the chosen source's pair is
        ' written below. The text operands are converted to Double by the subtraction. Example:
        ' Safe_Usd_Before 1000 and T_Total_USD 200 give 800.
        Cashier_Usd_After = Cashier_Usd_Before - T_Total_USD.Text
        Safe_Cheques_After = Safe_Cheques_Before - T_Total_Cheques.Text
        Cashier_Cheques_After = Cashier_Cheques_Before - T_Total_Cheques.Text

        'inserting the new Safe or Cashier Transactions in Fund Table
        If Source = "Safe" Then
            ' Safe source: the new Funds row takes the safe's USD and cheque after-values and
            ' carries every other balance forward unchanged.
            sql = "Insert into funds(Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_Modified,@Modified_By)"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Safe_Usd", Safe_Usd_After)
            Add_Parameter("@Safe_Gold_18K", Safe_Gold_Before)
            Add_Parameter("@Safe_Gold_21K", Safe_Gold_Balance_21K)
            Add_Parameter("@Safe_Gold_14K", Safe_Gold_Balance_14K)
            Add_Parameter("@Safe_Gold_24K", Safe_Gold_Balance_24K)
            Add_Parameter("@Safe_Gold_995", Safe_Gold_Balance_995)
            Add_Parameter("@Cashier_Usd", Cashier_Usd_Before)
            Add_Parameter("@Safe_Cheques", Safe_Cheques_After)
            Add_Parameter("@Cashier_Cheques", Cashier_Cheques_Before)
            Add_Parameter("@Last_Modified", CStr(Now))
            Add_Parameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' A statement row is written only for a nonzero total; load_grid leaves a total with
            ' no lines as the text "0".
            If T_Total_USD.Text <> "0" Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Client PV',N'USD',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Credit", T_Total_USD.Text)
                Add_Parameter("@Balance_Before", Safe_Usd_Before)
                Add_Parameter("@Balance_After", Safe_Usd_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

            ' Cheque movement from the safe, logged separately from USD with Account set to
            ' CHEQUES.
            If T_Total_Cheques.Text <> "0" Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Client PV',N'CHEQUES',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Credit", T_Total_Cheques.Text)
                Add_Parameter("@Balance_Before", Safe_Cheques_Before)
                Add_Parameter("@Balance_After", Safe_Cheques_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        ElseIf Source = "Cashier" Then
            ' Cashier source: mirrors the Safe branch but lowers the cashier's USD and cheques and
            ' carries the safe's balances forward.
            sql = "Insert into funds(Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values ( @Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_Modified,@Modified_By)"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Safe_Usd", Safe_Usd_Before)
            Add_Parameter("@Safe_Gold_18K", Safe_Gold_Before)
            Add_Parameter("@Safe_Gold_21K", Safe_Gold_Balance_21K)
            Add_Parameter("@Safe_Gold_14K", Safe_Gold_Balance_14K)
            Add_Parameter("@Safe_Gold_24K", Safe_Gold_Balance_24K)
            Add_Parameter("@Safe_Gold_995", Safe_Gold_Balance_995)
            Add_Parameter("@Cashier_Usd", Cashier_Usd_After)
            Add_Parameter("@Safe_Cheques", Safe_Cheques_Before)
            Add_Parameter("@Cashier_Cheques", Cashier_Cheques_After)
            Add_Parameter("@Last_Modified", CStr(Now))
            Add_Parameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            If T_Total_USD.Text <> "0" Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Client PV',N'USD',@Notes,'3')"

                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Credit", T_Total_USD.Text)
                Add_Parameter("@Balance_Before", Cashier_Usd_Before)
                Add_Parameter("@Balance_After", Cashier_Usd_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

            If T_Total_Cheques.Text <> "0" Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Client PV',N'CHEQUES',@Notes,'3')"

                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Credit", T_Total_Cheques.Text)
                Add_Parameter("@Balance_Before", Cashier_Cheques_Before)
                Add_Parameter("@Balance_After", Cashier_Cheques_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        End If

        ' A "Bank Account" source matches neither branch above. Its cheques already lowered the
        ' account when they were added, and load_grid leaves them out of T_Total_Cheques.
        If MessageBox.Show("Are you Sure you want to Print?", "Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Print_Receipt()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds this counter's receipt tables from the form and prints them. It overwrites
    ''' T_Total_USD with cash plus cheques, so it must run after Save_Payment has used the cash
    ''' total.
    ''' </summary>
    Sub Print_Receipt()

        ' The amount in words is taken from the cash plus cheque total, the same sum the header
        ' shows below.
        Dim TW_Invoice As New ToWord(Convert.ToDecimal(CDbl(T_Total_USD.Text) + CDbl(T_Total_Cheques.Text)), currencies(0))
        Invoice_txt = TW_Invoice.ConvertToEnglish


        ' A counter of "Cashier" uses the cashier tables and any other value uses the manager
        ' tables. Deleting by counter clears only this counter's previous receipt before the new
        ' one is written.
        If Frm_Main.Counter = "Cashier" Then
            sql = " Delete Z_Receipt_Cashier Where Counter=@Counter "
        Else
            sql = " Delete Z_Receipt_Manager Where Counter=@Counter "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        If Frm_Main.Counter = "Cashier" Then
            sql = " Delete Z_Receipt_Details_Cashier Where Counter=@Counter "
        Else
            sql = " Delete Z_Receipt_Details_Manager Where Counter=@Counter "
        End If

        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim temp_receipt As String = T_Receipt_Number.Text
        ' From here T_Total_USD holds cash plus cheques, the figure written to the header.
        ' Example: cash 20 and cheques 30 give 50.
        T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(T_Total_Cheques.Text)
        If Frm_Main.Counter = "Cashier" Then
            sql = "Insert into Z_Receipt_Cashier ( Counter,Entry_Date, Value_Date, PV_id, Total_USD,  C_ID, Name, MOF, Invoice_txt, Phone, Address, Balance_USD) values  (@Counter,@Entry_Date,@Value_Date,@PV_ID,@Total_USD,@C_ID,@Name,@MOF,@Invoice_txt,@Phone,@Address,@Balance_USD)"
        ElseIf Frm_Main.Counter = "Manager" Then
            sql = "Insert into Z_Receipt_Manager (  Counter,Entry_Date, Value_Date, PV_id, Total_USD,  C_ID, Name, MOF, Invoice_txt, Phone, Address, Balance_USD) values  (@Counter,@Entry_Date,@Value_Date,@PV_ID,@Total_USD,@C_ID,@Name,@MOF,@Invoice_txt,@Phone,@Address,@Balance_USD)"
        Else
            sql = "Insert into Z_Receipt_Manager ( Counter, Entry_Date, Value_Date, PV_id, Total_USD,  C_ID, Name, MOF, Invoice_txt, Phone, Address, Balance_USD) values  (@Counter,@Entry_Date,@Value_Date,@PV_ID,@Total_USD,@C_ID,@Name,@MOF,@Invoice_txt,@Phone,@Address,@Balance_USD)"
        End If

        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Counter", Frm_Main.Counter)
        ' In PRINT mode Entry_Date is never set, so Add_Parameter sends an empty string here.
        Add_Parameter("@Entry_Date", Entry_Date)
        Add_Parameter("@Value_Date", DTP_Entry_Date.Text)
        Add_Parameter("@PV_ID", temp_receipt)
        Add_Parameter("@Total_USD", T_Total_USD.Text)
        Add_Parameter("@C_ID", T_C_ID.Text)
        Add_Parameter("@Name", T_NAME.Text)
        Add_Parameter("@MOF", MOF)
        Add_Parameter("@Invoice_txt", Invoice_txt)
        Add_Parameter("@Phone", Mobile)
        Add_Parameter("@Address", Address)
        ' T_Account_USD holds the client balance after this voucher when called from Save_Payment.
        Add_Parameter("@Balance_USD", T_Account_USD.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Sends one detail row per listed line, using rows 0 to Rows.Count - 2, which leaves out
        ' the new row. Columns 2 to 10 carry the line fields in the order of load_grid's query.
        Dim a As Int16 = 0
        Do
            If Frm_Main.Counter = "Cashier" Then
                sql = "insert into Z_Receipt_DETAILS_Cashier ( Counter,Amount_USD, Amount_LBP, Rate, Total_Amount, Payment_Type, Bank, Cheque_Number, Cash_Date,Account) values (@Counter,@Amount_USD,@Amount_LBP,@Rate,@Total_Amount ,@Payment_Type,@Bank,@Cheque_Number,@Cash_Date,@Account)"
            ElseIf Frm_Main.Counter = "Manager" Then
                sql = "insert into Z_Receipt_DETAILS_Manager (Counter, Amount_USD, Amount_LBP, Rate, Total_Amount, Payment_Type, Bank, Cheque_Number, Cash_Date,Account) values (@Counter,@Amount_USD,@Amount_LBP,@Rate,@Total_Amount ,@Payment_Type,@Bank,@Cheque_Number,@Cash_Date,@Account)"
            Else
                sql = "insert into Z_Receipt_DETAILS_Manager ( Counter,Amount_USD, Amount_LBP, Rate, Total_Amount, Payment_Type, Bank, Cheque_Number, Cash_Date,Account) values (@Counter,@Amount_USD,@Amount_LBP,@Rate,@Total_Amount ,@Payment_Type,@Bank,@Cheque_Number,@Cash_Date,@Account)"
            End If

            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Counter", Frm_Main.Counter)
            Add_Parameter("@Amount_USD", DG_PMT.Item(2, a).Value.ToString)
            Add_Parameter("@Amount_LBP", DG_PMT.Item(3, a).Value.ToString)
            Add_Parameter("@Rate", DG_PMT.Item(4, a).Value.ToString)
            Add_Parameter("@Total_Amount", DG_PMT.Item(5, a).Value.ToString)
            Add_Parameter("@Payment_Type", DG_PMT.Item(6, a).Value.ToString)
            Add_Parameter("@Bank", DG_PMT.Item(7, a).Value.ToString)
            Add_Parameter("@Cheque_Number", DG_PMT.Item(8, a).Value.ToString)
            Add_Parameter("@Cash_Date", DG_PMT.Item(9, a).Value.ToString)
            Add_Parameter("@Account", DG_PMT.Item(10, a).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            a = a + 1
        Loop Until a = DG_PMT.Rows.Count - 1

        If Frm_Main.Counter = "Cashier" Then
            ' The report query pairs the counter's header with each of its detail rows. Every
            ' branch prints on Frm_Main.Printer_Cashier.
            Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Receipt_Cashier Z1 ,Z_receipt_Details_Cashier Z2 
                                    where Z1.Counter='" + Frm_Main.Counter + "' and Z2.Counter='" + Frm_Main.Counter + "' ", "Receipt_Cashier", "CR_Client_PV.rpt", Frm_Main.Printer_Cashier)
        ElseIf Frm_Main.Counter = "Manager" Then
            Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Receipt_Manager Z1,Z_receipt_Details_Manager Z2 
                                     where Z1.Counter='" + Frm_Main.Counter + "' and Z2.Counter='" + Frm_Main.Counter + "'", "Receipt_Manager", "CR_Client_PV_Manager.rpt", Frm_Main.Printer_Cashier)
        Else
            Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Receipt_Manager Z1,Z_receipt_Details_Manager Z2
                                         where Z1.Counter='" + Frm_Main.Counter + "' and Z2.Counter='" + Frm_Main.Counter + "'", "Receipt_Manager", "CR_Client_PV_Manager.rpt", Frm_Main.Printer_Cashier)
        End If

    End Sub
    ''' <summary>
    ''' Fills the bank and account combo boxes by binding each query result to DG_Drop and copying
    ''' its first column row by row.
    ''' </summary>
    Sub load_drop_down_lists()
        Try


            CB_Bank.Items.Clear()
            sql = " select Bank FROM Setup_Bank "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dtb As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtb)
            con.Close()
            DG_Drop.DataSource = dtb
            Try


                ' An empty result makes the first Item call fail; the inner Try ends that fill
                ' quietly, and the account list below still loads.
                Dim i As Int16 = 0
                Do
                    CB_Bank.Items.Add(DG_Drop.Item(0, i).Value.ToString)
                    i = i + 1
                Loop Until i = DG_Drop.Rows.Count

            Catch : End Try


            CB_Account.Items.Clear()
            ' Only accounts not flagged deleted are listed, in ID order.
            sql = " select Account FROM Setup_Accounts where delete_flag='0' order by id asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dtb1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtb1)
            con.Close()
            DG_Drop.DataSource = dtb1
            Try


                Dim i As Int16 = 0
                Do
                    CB_Account.Items.Add(DG_Drop.Item(0, i).Value.ToString)
                    i = i + 1
                Loop Until i = DG_Drop.Rows.Count

            Catch : End Try
        Catch

        End Try
    End Sub
    Private Sub RB_Cash_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cash.CheckedChanged
        RB_LOAD()
    End Sub
    ''' <summary>
    ''' Sets Type for the next line and shows the cheque panel only for cheques. With neither button
    ''' checked, nothing changes.
    ''' </summary>
    Sub RB_LOAD()
        If RB_Cash.Checked = True Then
            P1.Visible = True
            Type = "Cash"

            P_Cheque.Visible = False

        ElseIf RB_Cheque.Checked = True Then
            Type = "Cheque"
            P1.Visible = True
            P_Cheque.Visible = True

        End If
    End Sub
    ''' <summary>
    ''' Validates the entry and writes one line straight to Client_PV_Details with receipt number
    ''' "0". Lines therefore exist before the voucher is saved and are tied together only by
    ''' Entry_Date.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click


        ' Checks run in order and only the first failing one is reported. The bank account check
        ' applies only to cheques, since a bank source disables cash.
        If RB_Cashier.Checked = False And RB_Safe.Checked = False And RB_Bank_Account.Checked = False And RECEIVER = "NEW" Then
            MsgBox("Payment Source is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "" Then
            MsgBox("Payment Amount is mandatory", MsgBoxStyle.Information, "")
        ElseIf RB_Cash.Checked = False And RB_Cheque.Checked = False Then
            MsgBox("Payment Method is mandatory", MsgBoxStyle.Information, "")
        ElseIf RB_Bank_Account.Checked = True And CB_Account.Text = "" And RB_Cheque.Checked = True Then
            MsgBox("Bank Account is mandatory", MsgBoxStyle.Information, "")
        Else

            ' Empty amounts become "0" so the sum below can convert both.
            If T_AMOUNT_usd.Text = "" Then
                T_AMOUNT_usd.Text = "0"
            End If

            If T_Amount_LBP.Text = "" Then
                T_Amount_LBP.Text = "0"
            End If

            Dim LBP_rate As String = Frm_Main.LBP_RATE_Buy

            ' The USD amount plus the LBP amount divided by Frm_Main.LBP_RATE_Buy, rounded to
            ' three places. Example: 10 USD and 150000 LBP at a rate of 15000 give 20.
            Converted_Amount = T_AMOUNT_usd.Text + (T_Amount_LBP.Text / Frm_Main.LBP_RATE_Buy)
            Converted_Amount = Math.Round(CDbl(Converted_Amount), 3)

            If RB_Cash.Checked = True Then

                Dim Rate As String = Frm_Main.LBP_RATE_Buy

                ' Cash lines are stored with A_ID "0", so Reverse_Bank_Line skips them and
                ' load_grid counts them in T_Total_USD.
                sql = "Insert into Client_PV_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag,A_ID) values ('0',@Entry_Date,@Value_Date, @Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@C_ID,@Operator,@Counter,'0','0')"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Value_Date", DTP_Entry_Date.Text)
                Add_Parameter("@Amount_Usd", T_AMOUNT_usd.Text)
                Add_Parameter("@Amount_LBP", T_Amount_LBP.Text)
                Add_Parameter("@Rate", Frm_Main.LBP_RATE_Buy)
                Add_Parameter("@Total_Amount", Converted_Amount)
                Add_Parameter("@Operation_Day", Frm_Main.Operation_Day)
                Add_Parameter("@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                Add_Parameter("@Shift_ID", Frm_Main.Shift_Id)
                Add_Parameter("@Payment_Type", Type)
                Add_Parameter("@Payment_Source", Source)
                Add_Parameter("@C_ID", T_C_ID.Text)
                Add_Parameter("@Operator", Frm_Login.T_USER.Text.ToUpper)
                Add_Parameter("@Counter", Frm_Main.Counter)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf RB_Cheque.Checked = True Then

                ' A missing cheque number or bank only skips the insert; the grid reload and box
                ' clearing after this block still run.
                If T_ChequeNum.Text = "" Then
                    MsgBox("Cheque Number is mandatory", MsgBoxStyle.Information, "")
                ElseIf CB_Bank.Text = "" Then
                    MsgBox("Bank Selection is mandatory", MsgBoxStyle.Information, "")
                Else

                    ' With no account picked, A_ID is stored as "0", the same value cash lines
                    ' carry.
                    If A_ID = "" Then
                        sql = "Insert into Client_PV_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,'0',@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@C_ID,@Operator,@Counter,'0')"
                    Else
                        sql = "Insert into Client_PV_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,@A_ID,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@C_ID,@Operator,@Counter,'0')"
                    End If

                    cmd = New SqlCommand(sql, con)
                    Add_Parameter("@Entry_Date", Entry_Date)
                    Add_Parameter("@Value_Date", DTP_Entry_Date.Text)
                    Add_Parameter("@Amount_Usd", T_AMOUNT_usd.Text)
                    Add_Parameter("@Amount_LBP", T_Amount_LBP.Text)
                    Add_Parameter("@Rate", Frm_Main.LBP_RATE_Buy)
                    Add_Parameter("@Total_Amount", Converted_Amount)
                    Add_Parameter("@Cheque_Number", T_ChequeNum.Text)
                    Add_Parameter("@Bank", CB_Bank.Text)
                    Add_Parameter("@Cash_Date", DTP_Cash_Date.Text)
                    Add_Parameter("@A_ID", A_ID)
                    Add_Parameter("@Operation_Day", Frm_Main.Operation_Day)
                    Add_Parameter("@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                    Add_Parameter("@Shift_ID", Frm_Main.Shift_Id)
                    Add_Parameter("@Payment_Type", Type)
                    Add_Parameter("@Payment_Source", Source)
                    Add_Parameter("@C_ID", T_C_ID.Text)
                    Add_Parameter("@Operator", Frm_Login.T_USER.Text.ToUpper)
                    Add_Parameter("@Counter", Frm_Main.Counter)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()


                    ' A bank account cheque is paid from the account at once. The balance is read
                    ' fresh, lowered by the line total, logged in Bank_History and saved. Example:
                    ' a balance of 500 and a line of 20 give 480.
                    If RB_Bank_Account.Checked = True Then

                        sql = " Select Balance from Setup_accounts where ID =@A_ID"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@A_ID", A_ID)
                        adp = New SqlDataAdapter(cmd)
                        Dim dt2 As New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt2)
                        con.Close()
                        DG_TEMP.DataSource = dt2
                        A_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString
                        A_Balance_After = A_Balance_Before - Converted_Amount

                        sql = " Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Client PV',@S_ID,@R_ID,@A_ID)"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Entry_Date", DTP_Entry_Date.Text)
                        Add_Parameter("@Credit", Converted_Amount)
                        Add_Parameter("@Balance_Before", A_Balance_Before)
                        Add_Parameter("@Balance_After", A_Balance_After)
                        Add_Parameter("@S_ID", T_C_ID.Text)
                        Add_Parameter("@R_ID", T_Receipt_Number.Text)
                        Add_Parameter("@A_ID", A_ID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                        sql = " Update Setup_accounts set Balance = @Balance where ID =@A_ID"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Balance", A_Balance_After)
                        Add_Parameter("@A_ID", A_ID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                    End If

                End If

            End If

            load_grid()
            Clear_Boxes()
        End If
        ' The save button is shown only while at least one line is listed.
        If DG_PMT.Rows.Count <> 1 Then
            B_Save_Close.Visible = True
        Else
            B_Save_Close.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Lists the batch lines, by Entry_Date in NEW mode or by receipt number in PRINT mode, and
    ''' recomputes T_Total_USD, T_Total_Cheques and Deducted_Amount from them.
    ''' </summary>
    Sub load_grid()
        If RECEIVER = "NEW" Then

            ' Because of the inner join, a line is listed only when its A_ID matches a
            ' Setup_Accounts ID. Lines stored with A_ID "0" therefore appear only if an account
            ' row with ID 0 exists.
            sql = " select SP.Id,Amount_USD,Amount_LBP,Rate,Total_Amount,Payment_Type,Bank,Cheque_Number,CASH_DATE,SA.Account,SP.A_ID from Client_PV_Details SP, Setup_Accounts SA where Sp.Entry_Date =@Entry_Date and SP.A_ID=SA.ID and SP.Delete_Flag='0' "
        ElseIf RECEIVER = "PRINT" Then
            sql = " select SP.Id,Amount_USD,Amount_LBP,Rate,Total_Amount,Payment_Type,Bank,Cheque_Number,CASH_DATE,SA.Account,SP.A_ID from Client_PV_Details SP, Setup_Accounts SA where Sp.Receipt_Number =@Receipt_Number and SP.A_ID=SA.ID and SP.Delete_Flag='0' "
        End If


        cmd = New SqlCommand(sql, con)
        ' Both parameters are always added; each query uses only the one it names.
        Add_Parameter("@Entry_Date", Entry_Date)
        Add_Parameter("@Receipt_Number", T_Receipt_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dtb As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtb)
        con.Close()

        DG_PMT.DataSource = dtb

        With DG_PMT
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG_PMT"


            ' The bound query columns sit at grid indexes 1 to 11, so Columns(1) is the line ID
            ' and Columns(11) its A_ID. Both are hidden, but deleting, closing and the totals read
            ' them.
            DG_PMT.Columns(1).Visible = False
            DG_PMT.Columns(11).Visible = False
        End With


        ' With only the new row listed, the first pass reads that row's empty cells, which fail to
        ' convert, and this Try is what ends the loop with the totals still at zero.
        Try


            ' Totals restart from zero on every reload, so they always match the lines now listed.
            T_Total_USD.Text = "0"
            T_Total_Cheques.Text = "0"
            Deducted_Amount = "0"

            Dim i As Integer = 0
            Do

                DG_PMT.Rows(i).DefaultCellStyle.BackColor = Color.White
                DG_PMT.Rows(i).Height = 29
                DG_PMT.Rows(i).DefaultCellStyle.ForeColor = Color.Black

                'adding amount to the amount to be deducted from user balance 
                Deducted_Amount = CDbl(Deducted_Amount) + CDbl(DG_PMT.Item(5, i).Value.ToString)

                ' Cash lines go to T_Total_USD and cheques with A_ID "0" to T_Total_Cheques.
                ' Cheques drawn on a bank account count only in Deducted_Amount, since their
                ' account was charged when they were added. Example: cash 20, cheque 30 and
                ' account cheque 50 give 20, 30 and 100.
                If DG_PMT.Item(6, i).Value.ToString = "Cheque" Then
                    If DG_PMT.Item(11, i).Value.ToString = "0" Then
                        T_Total_Cheques.Text = CDbl(T_Total_Cheques.Text) + CDbl(DG_PMT.Item(5, i).Value.ToString)
                    End If
                Else
                    T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(DG_PMT.Item(5, i).Value.ToString)
                End If
                i = i + 1
            Loop Until i = DG_PMT.Rows.Count - 1
        Catch : End Try

        Dim t1 As String
        t1 = T_Total_USD.Text

        If DG_PMT.Rows.Count <> 1 Then
            B_Save_Close.Visible = True
        Else
            B_Save_Close.Visible = False
        End If
        ' Save_Payment stamps every line with the one Source and pays from it, so the source stays
        ' as it is while lines are listed.
        GB_Payment_Source.Enabled = DG_PMT.Rows.Count = 1 And Frm_Login.T_Access_Right.Text <> "0"

    End Sub
    ''' <summary>
    ''' Leaves the payment method, source and account as they are, so the next line can reuse them.
    ''' </summary>
    Sub Clear_Boxes()
        T_AMOUNT_usd.Clear()
        T_Amount_LBP.Clear()
        T_ChequeNum.Clear()
        CB_Bank.Text = ""
    End Sub
    Private Sub RB_Cheque_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cheque.CheckedChanged
        RB_LOAD()
    End Sub
    Private Sub RB_Credit_Card_CheckedChanged(sender As Object, e As EventArgs)
        RB_LOAD()
    End Sub
    Private Sub DG_PMT_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_PMT.CellContentClick

        ' The empty new row is ignored. The row removed is the selected one, not necessarily the
        ' clicked one.
        If DG_PMT.SelectedRows(0).Index <> DG_PMT.RowCount - 1 Then
            Dim answer As Object = MsgBox("Are you sure you want to Delete the Payment Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
            If answer = MsgBoxResult.Yes Then
                sql = "update Client_PV_Details set delete_flag='1',delete_date =@Delete_Date, delete_user =@Delete_User where id = @ID"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Delete_Date", CStr(Now))
                Add_Parameter("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                Add_Parameter("@ID", DG_PMT.Item(1, DG_PMT.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' Reverse_Bank_Line reads the row's cells, so it runs before load_grid rebinds the
                ' grid. The reload then recomputes the totals without the deleted line.
                Reverse_Bank_Line(DG_PMT.SelectedRows(0).Index)

                load_grid()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Allows digits, backspace and a single decimal point; a second "." is dropped.
    ''' </summary>
    Private Sub T_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_AMOUNT_usd.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_AMOUNT_usd.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Swallows every key, so the name can only be set from code.
    ''' </summary>
    Private Sub T_NAME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_NAME.KeyPress
        e.Handled = True
    End Sub


    Private Sub B_CLOSE_Click_1(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    Private Sub T_Amount_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount_LBP.KeyPress
        ' Allows digits, backspace and a minus sign only while the box is empty, so a negative
        ' amount must start with it. A decimal point is not accepted.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 45 Then
            If Asc(e.KeyChar) = 45 Then
                If T_Amount_LBP.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub RB_Safe_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Safe.CheckedChanged
        RB_Load_Source()
    End Sub

    Private Sub RB_Bank_Account_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Bank_Account.CheckedChanged
        RB_Load_Source()
    End Sub

    Private Sub RB_Cashier_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cashier.CheckedChanged
        RB_Load_Source()
    End Sub
    ''' <summary>
    ''' Cashier and Safe clear any chosen account so A_ID cannot carry over to their lines. Bank
    ''' Account forces the cheque method, because B_Add_Click charges an account only for cheque
    ''' lines.
    ''' </summary>
    Sub RB_Load_Source()
        If RB_Cashier.Checked = True Then
            Source = "Cashier"
            P_Bank_Account.Visible = False
            RB_Cash.Enabled = True
            CB_Account.Text = ""
            A_ID = ""
        ElseIf RB_Safe.Checked = True Then
            Source = "Safe"
            P_Bank_Account.Visible = False
            RB_Cash.Enabled = True
            CB_Account.Text = ""
            A_ID = ""
        ElseIf RB_Bank_Account.Checked = True Then
            Source = "Bank Account"
            RB_Cash.Enabled = False
            ' Checking the button fires RB_LOAD, which sets Type to "Cheque" and shows the cheque
            ' panel.
            RB_Cheque.Checked = True
            P_Bank_Account.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Swallows every key; the client balance is set only from code.
    ''' </summary>
    Private Sub T_Account_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account_USD.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Total_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_USD.KeyPress
        e.Handled = True
    End Sub


    Private Sub T_ChequeNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_ChequeNum.KeyPress
        ' Blocks the apostrophe (character 39) in cheque numbers; every other key passes.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub CB_Account_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only backspace reaches the box, so a bank must be picked from the list filled by
    ''' load_drop_down_lists.
    ''' </summary>
    Private Sub CB_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Bank.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' As for banks, only backspace passes, so the account must come from the list and the lookup
    ''' below can find it.
    ''' </summary>
    Private Sub CB_Account_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles CB_Account.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Looks up the chosen account's ID and balance by name. Any failure, including no matching
    ''' row, leaves A_ID empty, which B_Add_Click stores as "0". The balance is read again when a
    ''' line is added.
    ''' </summary>
    Private Sub CB_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Account.SelectedIndexChanged
        Try


            sql = " Select ID,Balance from Setup_accounts where account =@Account and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Account", CB_Account.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            DG_TEMP.DataSource = dt2

            A_ID = DG_TEMP.Item(0, 0).Value.ToString
            A_Balance_Before = DG_TEMP.Item(1, 0).Value.ToString

        Catch
            A_ID = ""
        End Try

    End Sub
End Class
