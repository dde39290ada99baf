Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' Receipt voucher entry, the receipt side of Frm_Accounts_Client_Payment_Voucher. In NEW mode
''' each Add inserts a Client_Payment_Details line at once, and Save numbers the lines, credits
''' the client's balance and statement, adds cash and cheques to the cashier funds and card
''' amounts (less the card rate) to the card's bank account, and adds the amount to the paid
''' amount of the order scanned in Frm_Lookup_Barcode; closing without saving soft-deletes the
''' lines. PRINT mode reloads a saved receipt by T_Receipt_Number for reprinting.
''' </summary>
Public Class Frm_Accounts_Client_Receipt_Voucher
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>Becomes 1 once the receipt is saved or opened for printing.</summary>
    Dim save As Integer
    Dim Entry_Date As String
    Dim Type As String
    ''' <summary>This receipt's lines as load_grid last read them, DG_PMT's source.</summary>
    Dim Lines As New DataTable
    Dim Received_Amount As Double
    Dim Card_ID, Card_Rate, Card_A_ID As String
    Public RECEIVER As String
    Public Mobile As String
    Public Address As String
    Public Balance_Before As String
    ''' <summary>Set by Frm_Lookup_Barcode: the order's ID and its total and paid amounts.</summary>
    Public R_ID As String
    Public Accumulated_Total_Amount As String
    Public Accumulated_Paid_Amount As String
    Dim Invoice_txt As String
    Dim currencies As New List(Of CurrencyInfo)()

    Public Sub New()
        InitializeComponent()
        ' Frm_Lookup_RV sets DTP_Entry_Date.Text to a date as DateTime.ToString writes it, and
        ' Mono's picker reads a text back only in its own format, so the two are made the same.
        With Globalization.CultureInfo.CurrentCulture.DateTimeFormat
            DTP_Entry_Date.CustomFormat = .ShortDatePattern & " " & .LongTimePattern
        End With
    End Sub

    Private Sub Add_Parameter(ByVal name As String, ByVal value As String)
        cmd.Parameters.AddWithValue(name, If(value, ""))
    End Sub

    Private Function Read_Table() As DataTable
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        Return dt
    End Function

    Private Sub Execute()
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub

    Private Sub Frm_Accounts_Client_Receipt_Voucher_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        save = 0
        con = New SqlConnection(ConfigurationManager.AppSettings.Get(0))
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))
        load_drop_down_lists()

        If RECEIVER = "NEW" Then
            ' This timestamp, kept as text, ties together the lines added in this session until
            ' Save_Receipt gives them a receipt number.
            Entry_Date = Now
            Balance_Before = T_Account_USD.Text
        ElseIf RECEIVER = "PRINT" Then
            save = 1
            Entry_Date = DTP_Entry_Date.Text
            B_Add.Enabled = False
            DG_PMT.Enabled = False
            B_Save_Close.Text = "Print RV"
            load_grid()
        End If
    End Sub

    Private Sub Frm_Accounts_Client_Receipt_Voucher_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' An unsaved receipt's lines were inserted by B_Add, so they are soft-deleted here.
        If save <> 1 And Lines.Rows.Count > 0 Then
            sql = "update Client_Payment_Details set delete_flag='1',delete_date=@Delete_Date,delete_user=@Delete_User where Entry_Date=@Entry_Date and C_ID=@C_ID and delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Delete_Date", CStr(Now))
            Add_Parameter("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            Add_Parameter("@Entry_Date", Entry_Date)
            Add_Parameter("@C_ID", T_C_ID.Text)
            Execute()
        End If
    End Sub

    Private Sub B_Save_Close_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        If Lines.Rows.Count > 0 Then
            If RECEIVER = "NEW" Then
                Save_Receipt()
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
    ''' Finalises a NEW receipt. Each statement opens and closes the connection by itself, as in
    ''' the payment voucher, so a failure part way leaves the earlier writes in place.
    ''' </summary>
    Sub Save_Receipt()
        save = 1
        sql = "select max(Receipt_Number) from Client_Payment_Details"
        cmd = New SqlCommand(sql, con)
        Dim last As String = Read_Table().Rows(0)(0).ToString
        T_Receipt_Number.Text = If(last = "", 1, CInt(last) + 1)

        ' Without a scanned order the lines keep I_ID "0" and an empty Source.
        sql = "Update Client_Payment_Details set Modified_By=@Modified_By,Source=@Source,I_ID=@I_ID,Receipt_Number=@Receipt_Number where Entry_Date=@Entry_Date and C_ID=@C_ID and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        Add_Parameter("@Source", If(R_ID = "", "", L_Source.Text))
        Add_Parameter("@I_ID", If(R_ID = "", "0", R_ID))
        Add_Parameter("@Receipt_Number", T_Receipt_Number.Text)
        Add_Parameter("@Entry_Date", Entry_Date)
        Add_Parameter("@C_ID", T_C_ID.Text)
        Execute()

        ' The client owes less by everything received, cards at their full amount: a balance of
        ' 500 and a receipt of 200 give 300.
        sql = "Select Account_Balance from Clients where id=@ID"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@ID", T_C_ID.Text)
        Balance_Before = Read_Table().Rows(0)(0).ToString
        T_Account_USD.Text = Math.Round(CDbl(Balance_Before) - Received_Amount, 2)

        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Receipt Voucher',@C_ID,@R_ID,'3')"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Entry_Date", CStr(Now))
        Add_Parameter("@Credit", CStr(Received_Amount))
        Add_Parameter("@Balance_Before", Balance_Before)
        Add_Parameter("@Balance_After", T_Account_USD.Text)
        Add_Parameter("@C_ID", T_C_ID.Text)
        Add_Parameter("@R_ID", T_Receipt_Number.Text)
        Execute()

        sql = "Update Clients Set Last_Transaction=@Last_Transaction, Account_Balance=@Account_Balance where id=@ID"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Last_Transaction", CStr(Now))
        Add_Parameter("@Account_Balance", T_Account_USD.Text)
        Add_Parameter("@ID", T_C_ID.Text)
        Execute()

        ' Cash and cheques are received at the cashier: a new Funds snapshot copies the newest
        ' row forward with the cashier's USD and cheque balances raised.
        sql = "Select TOP (1) Safe_Usd,Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques From Funds order by ID desc"
        cmd = New SqlCommand(sql, con)
        Dim funds As DataRow = Read_Table().Rows(0)
        Dim Cashier_Usd_After As String = CDbl(funds("Cashier_Usd")) + CDbl(T_Total_USD.Text)
        Dim Cashier_Cheques_After As String = CDbl(funds("Cashier_Cheques")) + CDbl(T_Total_Cheques.Text)

        sql = "Insert into funds(Safe_Usd,Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_Modified,@Modified_By)"
        cmd = New SqlCommand(sql, con)
        For Each column As String In {"Safe_Usd", "Safe_Gold_18K", "Safe_Gold_21K", "Safe_Gold_14K", "Safe_Gold_24K", "Safe_Gold_995", "Safe_Cheques"}
            Add_Parameter("@" & column, funds(column).ToString)
        Next
        Add_Parameter("@Cashier_Usd", Cashier_Usd_After)
        Add_Parameter("@Cashier_Cheques", Cashier_Cheques_After)
        Add_Parameter("@Last_Modified", CStr(Now))
        Add_Parameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        Execute()

        If T_Total_USD.Text <> "0" Then Fund_Statement("USD", T_Total_USD.Text, funds("Cashier_Usd").ToString, Cashier_Usd_After)
        If T_Total_Cheques.Text <> "0" Then Fund_Statement("CHEQUES", T_Total_Cheques.Text, funds("Cashier_Cheques").ToString, Cashier_Cheques_After)

        ' A card line goes to the bank account its card type names, less the card rate.
        For Each line As DataRow In Lines.Rows
            If line("Payment_Type").ToString = "CREDIT CARD" Then
                sql = "Select Balance from Setup_Accounts where ID=@A_ID"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@A_ID", line("A_ID").ToString)
                Dim A_Balance_Before As String = Read_Table().Rows(0)(0).ToString
                Dim A_Balance_After As String = CDbl(A_Balance_Before) + CDbl(line("Amount_After_Card_Rate"))

                sql = " Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Client RV',@S_ID,@R_ID,@A_ID)"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", DTP_Entry_Date.Text)
                Add_Parameter("@Debit", line("Amount_After_Card_Rate").ToString)
                Add_Parameter("@Balance_Before", A_Balance_Before)
                Add_Parameter("@Balance_After", A_Balance_After)
                Add_Parameter("@S_ID", T_C_ID.Text)
                Add_Parameter("@R_ID", T_Receipt_Number.Text)
                Add_Parameter("@A_ID", line("A_ID").ToString)
                Execute()

                sql = " Update Setup_Accounts set Balance=@Balance where ID=@A_ID"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Balance", A_Balance_After)
                Add_Parameter("@A_ID", line("A_ID").ToString)
                Execute()
            End If
        Next

        ' A receipt against an order adds to what that order has been paid; CB_PAID marks it paid.
        If R_ID <> "" Then
            If L_Source.Text = "Sales Order" Then
                sql = "Update Order_Main set Paid_Amount=@Paid_Amount,Payment_Flag=@Payment_Flag where I_ID=@ID"
            Else
                sql = "Update Product set Paid_Amount=@Paid_Amount,Payment_Flag=@Payment_Flag where ID=@ID"
            End If
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Paid_Amount", CStr(Math.Round(Val(Accumulated_Paid_Amount) + Received_Amount, 3)))
            Add_Parameter("@Payment_Flag", If(CB_PAID.Checked, "1", "0"))
            Add_Parameter("@ID", R_ID)
            Execute()
        End If

        If MessageBox.Show("Are you Sure you want to Print?", "Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Print_Receipt()
        End If
    End Sub

    Sub Fund_Statement(ByVal account As String, ByVal amount As String, ByVal before As String, ByVal after As String)
        sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Client RV',@Account,@Notes,'3')"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Entry_Date", Entry_Date)
        Add_Parameter("@Debit", amount)
        Add_Parameter("@Balance_Before", before)
        Add_Parameter("@Balance_After", after)
        Add_Parameter("@Account", account)
        Add_Parameter("@Notes", T_Receipt_Number.Text)
        Execute()
    End Sub

    ''' <summary>
    ''' Stages the receipt in this counter's Z_Receipt tables ("Cashier" uses the Cashier pair,
    ''' any other counter the Manager pair) and hands the rows to the matching print form.
    ''' </summary>
    Sub Print_Receipt()
        Invoice_txt = New ToWord(Convert.ToDecimal(Received_Amount), currencies(0)).ConvertToEnglish()
        Dim pair As String = If(Frm_Main.Counter = "Cashier", "Cashier", "Manager")

        For Each table As String In {"Z_Receipt_", "Z_Receipt_Details_"}
            sql = " Delete " & table & pair & " Where Counter=@Counter "
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Counter", Frm_Main.Counter)
            Execute()
        Next

        sql = "Insert into Z_Receipt_" & pair & " (Counter,Entry_Date,Value_Date,RV_id,Total_USD,C_ID,Name,Invoice_txt,Phone,Address,Balance_USD,Description) values (@Counter,@Entry_Date,@Value_Date,@RV_ID,@Total_USD,@C_ID,@Name,@Invoice_txt,@Phone,@Address,@Balance_USD,@Description)"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Counter", Frm_Main.Counter)
        Add_Parameter("@Entry_Date", Entry_Date)
        Add_Parameter("@Value_Date", DTP_Entry_Date.Text)
        Add_Parameter("@RV_ID", T_Receipt_Number.Text)
        Add_Parameter("@Total_USD", CStr(Received_Amount))
        Add_Parameter("@C_ID", T_C_ID.Text)
        Add_Parameter("@Name", T_Client_NAME.Text)
        Add_Parameter("@Invoice_txt", Invoice_txt)
        Add_Parameter("@Phone", Mobile)
        Add_Parameter("@Address", Address)
        Add_Parameter("@Balance_USD", T_Account_USD.Text)
        Add_Parameter("@Description", If(R_ID = "", "", L_Source.Text & " " & L_Reference.Text))
        Execute()

        For Each line As DataRow In Lines.Rows
            sql = "insert into Z_Receipt_Details_" & pair & " (Counter,Amount_USD,Amount_LBP,Rate,Total_Amount,Payment_Type,Bank,Cheque_Number,Cash_Date,Credit_Card_Type) values (@Counter,@Amount_USD,@Amount_LBP,@Rate,@Total_Amount,@Payment_Type,@Bank,@Cheque_Number,@Cash_Date,@Credit_Card_Type)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter)
            For Each column As String In {"Amount_USD", "Amount_LBP", "Rate", "Total_Amount", "Payment_Type", "Bank", "Cheque_Number", "Cash_Date"}
                cmd.Parameters.AddWithValue("@" & column, line(column))
            Next
            cmd.Parameters.AddWithValue("@Credit_Card_Type", line("Card_Type"))
            Execute()
        Next

        sql = "select * from Z_Receipt_" & pair & " Z1, Z_Receipt_Details_" & pair & " Z2 where Z1.Counter=@Counter and Z2.Counter=@Counter"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Counter", Frm_Main.Counter)
        Dim receipt As DataTable = Read_Table()
        If pair = "Cashier" Then
            Frm_Print_RV_Cashier.CR_RV_Cashier1.SetDataSource(receipt)
            Frm_Print_RV_Cashier.Show()
        Else
            Frm_Print_RV_Manager.CR_RV_Manager1.SetDataSource(receipt)
            Frm_Print_RV_Manager.Show()
        End If
    End Sub

    ''' <summary>Fills the bank and card type lists; a failed query leaves a list empty.</summary>
    Sub load_drop_down_lists()
        Try
            CB_Bank.Items.Clear()
            cmd = New SqlCommand("select Bank FROM Setup_Bank", con)
            For Each row As DataRow In Read_Table().Rows
                CB_Bank.Items.Add(row(0).ToString)
            Next

            CB_Card_Type.Items.Clear()
            cmd = New SqlCommand("select Card_Type FROM Setup_Cards_Type order by ID", con)
            For Each row As DataRow In Read_Table().Rows
                CB_Card_Type.Items.Add(row(0).ToString)
            Next
        Catch
        End Try
    End Sub

    Private Sub RB_Cash_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cash.CheckedChanged, RB_Cheque.CheckedChanged, RB_Credit_Card.CheckedChanged
        ' Type is stored as Payment_Type in the upper-case form the reversal and the statistics
        ' compare with.
        If RB_Cash.Checked Then
            Type = "CASH"
        ElseIf RB_Cheque.Checked Then
            Type = "CHEQUE"
        ElseIf RB_Credit_Card.Checked Then
            Type = "CREDIT CARD"
        End If
        P_Cheque.Visible = RB_Cheque.Checked
        P_Card.Visible = RB_Credit_Card.Checked
    End Sub

    Private Sub CB_Card_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Card_Type.SelectedIndexChanged
        sql = "Select ID,Rate,A_ID from Setup_Cards_Type where Card_Type=@Card_Type"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Card_Type", CB_Card_Type.Text)
        Dim card As DataRow = Read_Table().Rows(0)
        Card_ID = card("ID").ToString
        Card_Rate = card("Rate").ToString
        Card_A_ID = card("A_ID").ToString
    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "" Then
            MsgBox("Payment Amount is mandatory", MsgBoxStyle.Information, "")
        ElseIf Not (RB_Cash.Checked Or RB_Cheque.Checked Or RB_Credit_Card.Checked) Then
            MsgBox("Payment Method is mandatory", MsgBoxStyle.Information, "")
        ElseIf RB_Cheque.Checked And T_ChequeNum.Text = "" Then
            MsgBox("Cheque Number is mandatory", MsgBoxStyle.Information, "")
        ElseIf RB_Cheque.Checked And CB_Bank.Text = "" Then
            MsgBox("Bank Selection is mandatory", MsgBoxStyle.Information, "")
        ElseIf RB_Credit_Card.Checked And CB_Card_Type.Text = "" Then
            MsgBox("Card Type is mandatory", MsgBoxStyle.Information, "")
        Else
            If T_AMOUNT_usd.Text = "" Then T_AMOUNT_usd.Text = "0"
            If T_Amount_LBP.Text = "" Then T_Amount_LBP.Text = "0"

            ' LBP is taken at the sell rate: 20 USD and 150000 LBP at 15000 give 30. A card line
            ' also keeps what reaches the bank after the card rate: 100 at 2.5 gives 97.5.
            Dim Converted_Amount As Double = Math.Round(CDbl(T_AMOUNT_usd.Text) + CDbl(T_Amount_LBP.Text) / CDbl(Frm_Main.LBP_RATE_SELL), 3)
            Dim After_Card_Rate As Double = Converted_Amount
            If RB_Credit_Card.Checked Then After_Card_Rate = Math.Round(Converted_Amount - Converted_Amount * CDbl(Card_Rate) / 100, 3)

            sql = "Insert into Client_Payment_Details (Receipt_Number,Entry_Date,Value_Date,Amount_USD,Amount_LBP,Rate,Total_Amount,Amount_After_Card_Rate,Cheque_Number,Bank,Cash_Date,Credit_Card_Id,A_ID,Operation_Day,Operation_Day_Order_ID,Shift_ID,Payment_Type,Payment_Source,C_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date,@Amount_USD,@Amount_LBP,@Rate,@Total_Amount,@Amount_After_Card_Rate,@Cheque_Number,@Bank,@Cash_Date,@Credit_Card_Id,@A_ID,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Payment_Type,'Cashier',@C_ID,@Operator,@Counter,'0')"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Entry_Date", Entry_Date)
            Add_Parameter("@Value_Date", DTP_Entry_Date.Text)
            Add_Parameter("@Amount_USD", T_AMOUNT_usd.Text)
            Add_Parameter("@Amount_LBP", T_Amount_LBP.Text)
            Add_Parameter("@Rate", Frm_Main.LBP_RATE_SELL)
            Add_Parameter("@Total_Amount", CStr(Converted_Amount))
            Add_Parameter("@Amount_After_Card_Rate", CStr(After_Card_Rate))
            Add_Parameter("@Cheque_Number", If(RB_Cheque.Checked, T_ChequeNum.Text, ""))
            Add_Parameter("@Bank", If(RB_Cheque.Checked, CB_Bank.Text, ""))
            cmd.Parameters.AddWithValue("@Cash_Date", If(RB_Cheque.Checked, CObj(DTP_Cash_Date.Text), DBNull.Value))
            Add_Parameter("@Credit_Card_Id", If(RB_Credit_Card.Checked, Card_ID, "0"))
            Add_Parameter("@A_ID", If(RB_Credit_Card.Checked, Card_A_ID, "0"))
            Add_Parameter("@Operation_Day", Frm_Main.Operation_Day)
            Add_Parameter("@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
            Add_Parameter("@Shift_ID", Frm_Main.Shift_Id)
            Add_Parameter("@Payment_Type", Type)
            Add_Parameter("@C_ID", T_C_ID.Text)
            Add_Parameter("@Operator", Frm_Login.T_USER.Text.ToUpper)
            Add_Parameter("@Counter", Frm_Main.Counter)
            Execute()

            load_grid()
            T_AMOUNT_usd.Clear()
            T_Amount_LBP.Clear()
            T_ChequeNum.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Reads this receipt's lines, by Entry_Date in NEW mode and by receipt number in PRINT
    ''' mode, and totals them: every line counts in Received_Amount, and each also in the box of
    ''' its type.
    ''' </summary>
    Sub load_grid()
        sql = "select CP.ID,CP.Amount_USD,CP.Amount_LBP,CP.Rate,CP.Total_Amount,CP.Payment_Type,CP.Bank,CP.Cheque_Number,CP.Cash_Date,SC.Card_Type,CP.Amount_After_Card_Rate,CP.A_ID from Client_Payment_Details CP left join Setup_Cards_Type SC on SC.ID=CP.Credit_Card_Id where CP.delete_flag='0' and "
        If RECEIVER = "PRINT" Then
            sql &= "CP.Receipt_Number=@Receipt_Number"
        Else
            sql &= "CP.Entry_Date=@Entry_Date and CP.C_ID=@C_ID"
        End If
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Receipt_Number", T_Receipt_Number.Text)
        Add_Parameter("@Entry_Date", Entry_Date)
        Add_Parameter("@C_ID", T_C_ID.Text)
        Lines = Read_Table()
        DG_PMT.DataSource = Lines
        ' Column 0 is the designer's DELETE button column, so the ID is column 1.
        DG_PMT.Columns(1).Visible = False
        DG_PMT.Columns(12).Visible = False

        Dim cash, cheques, cards As Double
        For Each line As DataRow In Lines.Rows
            If line("Payment_Type").ToString = "CHEQUE" Then
                cheques += CDbl(line("Total_Amount"))
            ElseIf line("Payment_Type").ToString = "CREDIT CARD" Then
                cards += CDbl(line("Total_Amount"))
            Else
                cash += CDbl(line("Total_Amount"))
            End If
        Next
        Received_Amount = Math.Round(cash + cheques + cards, 3)
        T_Total_USD.Text = Math.Round(cash, 3)
        T_Total_Cheques.Text = Math.Round(cheques, 3)
        T_Total_Cards.Text = Math.Round(cards, 3)
        B_Save_Close.Visible = Lines.Rows.Count > 0
    End Sub

    Private Sub DG_PMT_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_PMT.CellContentClick
        ' Only the DELETE button of a listed line removes it.
        If e.ColumnIndex = 0 And e.RowIndex >= 0 And e.RowIndex < Lines.Rows.Count Then
            If MsgBox("Are you sure you want to Delete the Payment Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !") = MsgBoxResult.Yes Then
                sql = "update Client_Payment_Details set delete_flag='1',delete_date=@Delete_Date,delete_user=@Delete_User where id=@ID"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Delete_Date", CStr(Now))
                Add_Parameter("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                Add_Parameter("@ID", Lines.Rows(e.RowIndex)("ID").ToString)
                Execute()
                load_grid()
            End If
        End If
    End Sub

    Private Sub T_AMOUNT_usd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_AMOUNT_usd.KeyPress
        ' Digits, backspace and a single dot.
        If Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or (e.KeyChar = "." And T_AMOUNT_usd.Text.IndexOf(".") = -1)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub T_Amount_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount_LBP.KeyPress
        ' LBP takes whole numbers only.
        If Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
