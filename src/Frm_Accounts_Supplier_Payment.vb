' Records a payment voucher to a supplier in cash, LBP, cheque or gold, one line at a time, and
' posts it on save. Each Add inserts a Supplier_Payment_Details row with receipt number '0', and
' cheque lines from a bank account are charged at that moment. The lines of one voucher are tied
' together by the form's Entry_Date text, and load_grid re-reads them to rebuild the totals and
' the Deducted_* sums. Save_Payment then assigns the next receipt number and posts the supplier
' statement and balance, a new Funds row and Fund_Statement lines, and can print through staging
' tables and a Crystal report. The form expects Load, then one or more Adds, then Save, and
' closing without saving soft-deletes the listed lines.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Math
Imports System.Configuration
Imports CrystalDecisions.Shared

''' <summary>
''' RECEIVER picks the mode: "NEW" builds a voucher line by line, and "PRINT" shows a saved voucher
''' found by T_Receipt_Number and only reprints it. MOF, Mobile, Address and RECEIVER are read here
''' but never assigned in this class, so their values must already be in place when Load runs.
''' </summary>
Public Class Frm_Accounts_Supplier_Payment
#Region "Variables"
    ''' <summary>
    ''' The connection, command, adapter and SQL text are shared by every method. Each statement
    ''' opens con just before one call and closes it right after, so no connection is held between
    ''' user actions.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim temp As Double
    ''' <summary>
    ''' 0 while the voucher is unsaved; Save_Payment and PRINT mode set it to 1, and FormClosing
    ''' soft-deletes the listed lines only when it is not 1.
    ''' </summary>
    Dim save As Integer 'Document Saved Flag
    ''' <summary>
    ''' Set once from Now() at Load in NEW mode, so it holds the date text in the current culture's
    ''' format. load_grid and Save_Payment's receipt update both match rows by equality on this
    ''' text, so it must not change between the first Add and Save.
    ''' </summary>
    Dim Entry_Date As String '@ For the insert of the Payments Details
    ''' <summary>
    ''' RB_Load_Source sets it to "Cashier", "Safe" or "Bank Account". Save_Payment writes Funds and
    ''' Fund_Statement rows only for the first two.
    ''' </summary>
    Dim Source As String '@ Safe or Cashier
    Dim Invoice_txt_G As String
    ''' <summary>
    ''' Setup_accounts ID chosen through CB_Account. An empty value makes Add store the literal '0',
    ''' which load_grid and Reverse_Bank_Line read as a line not charged to a bank account.
    ''' </summary>
    Public A_ID As String
    ''' <summary>
    ''' Compared with "Expense" at Load and in load_grid. RB_LOAD overwrites it with the chosen
    ''' method name, which is then stored as Payment_Type.
    ''' </summary>
    Public Type As String
    Public Safe_Cheques_Before As String
    Public Cashier_Cheques_Before As String
    Public Safe_Cheques_After As String
    Public Cashier_Cheques_After As String
    ''' <summary>
    ''' Gold grams and USD to take off the supplier's balances, summed by load_grid from the listed
    ''' lines and used by Save_Payment.
    ''' </summary>
    Public Deducted_Gold As String
    Public Deducted_USD As String
    Public Safe_Usd_Before As String
    Public Safe_Gold_Balance_18K As String
    Public Safe_Gold_Balance_21K As String
    Public Safe_Gold_Balance_24K As String
    Public Safe_Gold_Balance_14K As String
    Public Safe_Gold_Balance_995 As String
    Public Cashier_Usd_Before As String
    Public Safe_Usd_After As String
    Public Safe_Gold_After As String
    Public Cashier_Usd_After As String
    Public RECEIVER As String
    Public MOF As String
    Public Invoice_txt As String
    Public Mobile As String
    Public Address As String
    Public Balance_Before As String 'Account Balance$ Before the Transaction
    Public Balance_Before_Gold As String
    ''' <summary>
    ''' USD equivalent of the line being added, worked out in B_Add_Click and stored as
    ''' Total_Amount.
    ''' </summary>
    Public Converted_Amount As String
    Public A_Balance_Before As String 'Account Balance$ Before the Transaction
    Public A_Balance_After As String
    ''' <summary>
    ''' Holds a single USD entry; Print_Receipt passes currencies(0) to ToWord.
    ''' </summary>
    Dim currencies As New List(Of CurrencyInfo)
#End Region

    Public Sub New()
        InitializeComponent()
        ' Frm_Lookup_PV sets DTP_Entry_Date.Text to a date as DateTime.ToString writes it, and
        ' Mono's picker reads a text back only in its own format, so the two are made the same.
        With Globalization.CultureInfo.CurrentCulture.DateTimeFormat
            DTP_Entry_Date.CustomFormat = .ShortDatePattern & " " & .LongTimePattern
            DTP_Cash_Date.CustomFormat = .ShortDatePattern
        End With
    End Sub

    ''' <summary>
    ''' Concatenating with "" turns Nothing into an empty string and any other value into its text.
    ''' Every parameter therefore reaches the server as a string, and SQL Server converts it to the
    ''' column type. A date such as Now() arrives formatted in the current culture.
    ''' </summary>
    Private Sub Add_Parameter(ByVal Name As String, ByVal Value As Object)
        '@ Values are passed as text, the same way they were written into the statement
        cmd.Parameters.AddWithValue(Name, "" & Value)
    End Sub

    ''' <summary>
    ''' Gives back to its bank account the amount of a listed row charged to one at Add time, with a
    ''' matching Bank_History entry. Rows with A_ID "0" or none are left alone.
    ''' </summary>
    Private Sub Reverse_Bank_Line(ByVal Row As Integer)
        ' DG_PMT column indexes are one past their position in load_grid's select list: 1 is Id, 6
        ' is Total_Amount and 11 is A_ID.
        Dim Line_A_ID As String = DG_PMT.Item(11, Row).Value.ToString
        If Line_A_ID = "0" Or Line_A_ID = "" Then Exit Sub
        ' The amount given back is Total_Amount, the same Converted_Amount charged in B_Add_Click,
        ' with the line's date, supplier and receipt text.
        Give_Back(Line_A_ID, DG_PMT.Item(6, Row).Value.ToString, DTP_Entry_Date.Text, "Supplier PV", T_S_ID.Text, T_Receipt_Number.Text)
    End Sub

    ''' <summary>
    ''' Closing an unsaved voucher soft-deletes every row already inserted by Add, so those rows
    ''' never get a receipt number, and gives bank account charges made at Add time back.
    ''' </summary>
    Private Sub Frm_Accounts_Supplier_Payment_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If save <> 1 Then
            ' A row count of 1 means only the grid's empty new row is present, so there is nothing
            ' to undo.
            If DG_PMT.RowCount <> 1 Then
                If T_Total_USD.Text = "" Then
                    T_Total_USD.Text = "0"
                End If
                If T_Total_Gold.Text = "" Then
                    T_Total_Gold.Text = "0"
                End If
                Dim Counter As Integer = 0
                ' The body runs before the test, walking rows 0 to RowCount - 2, so the empty new
                ' row at the end is never touched.
                Do
                    sql = "update Supplier_payment_Details set delete_flag='1',delete_date =@Delete_Date, delete_user =@Delete_User where id = @ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    Add_Parameter("@Delete_Date", Now())
                    Add_Parameter("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                    Add_Parameter("@ID", DG_PMT.Item(1, Counter).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    ' The grid is not reloaded inside this loop, so row Counter still shows the
                    ' line just soft-deleted when its bank charge is given back.
                    Reverse_Bank_Line(Counter)

                    Counter += 1
                Loop Until Counter = DG_PMT.RowCount - 1

            End If


        End If
    End Sub

    Private Sub Frm_Accounts_Supplier_Payment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts each opening as unsaved so that closing without Save removes the lines added
        ' here.
        save = 0 'Document not saved
        con = New SqlClient.SqlConnection
        ' The connection string is taken by position as the first appSettings entry, so the order
        ' of keys in the configuration matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        '@ LOAD Form Data
        If Type = "Expense" Then
            P_Gold.Visible = False
            RB_Gold.Visible = False
            RB_Gold_Cash.Visible = False
            RB_Gold_Cheque.Visible = False
            L_Balance_Gold.Visible = False
            T_Account_Gold.Visible = False
            T_Total_Gold.Visible = False
            L_T_Gold.Visible = False
        End If
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))
        load_drop_down_lists()
        ' An access right of "0" fixes the source to Cashier. If RB_Cashier was not already
        ' checked, checking it raises its CheckedChanged handler, which sets Source through
        ' RB_Load_Source. Account balances are also hidden for this user.
        If Frm_Login.T_Access_Right.Text <> "0" Then
            GB_Payment_Source.Enabled = True
        Else
            GB_Payment_Source.Enabled = False
            RB_Cashier.Checked = True
            L_Balance_Gold.Visible = False
            T_Account_USD.Visible = False
            T_Account_Gold.Visible = False
            L_Balance_USD.Visible = False

        End If
        '1 For the Add button (inserting single transaction )
        If RECEIVER = "NEW" Then
            ' Assigning Now() to a String stores its culture-formatted text. This becomes the key
            ' that groups the voucher's lines before a receipt number exists.
            Entry_Date = Now()
            ' These are the values shown at load; Save_Payment re-reads both balances from
            ' Suppliers before it posts anything.
            Balance_Before = T_Account_USD.Text
            Balance_Before_Gold = T_Account_Gold.Text
            '2 For print Receipt
        ElseIf RECEIVER = "PRINT" Then

            ' Marking the voucher saved keeps FormClosing from soft-deleting lines that already
            ' carry a receipt number. Add and the grid are disabled so the printed voucher cannot
            ' change.
            save = 1 'Document Saved 
            B_Add.Enabled = False
            DG_PMT.Enabled = False

            B_Save_Close.Text = "Print PV"
            ' Loads by receipt number, so T_Receipt_Number must already hold it when Load runs.
            load_grid()
        End If
    End Sub

    Private Sub B_Save_Close_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click


        ' The button does nothing while the grid holds only its empty new row.
        If DG_PMT.RowCount <> 1 Then
            ' The source is required only when building a new voucher; PRINT mode goes straight to
            ' printing.
            If RB_Cashier.Checked = False And RB_Safe.Checked = False And RB_Bank_Account.Checked = False And RECEIVER = "NEW" Then
                MsgBox("Payment Source is mandatory", vbInformation, "")
            Else
                '1 For the Save and Close button (inserting Details of the Transactions into payment details)
                If RECEIVER = "NEW" Then

                    ' Save_Payment sets save to 1 before Close, so FormClosing leaves the posted
                    ' lines in place.
                    Save_Payment()
                    Me.Close()

                    '2 For print Receipt 

                ElseIf RECEIVER = "PRINT" Then
                    If MessageBox.Show("Are you Sure you want to Print?", "Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                        Print_Receipt()
                    End If
                    Me.Close()
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Posts a voucher whose lines Add already inserted, in this order: receipt number, supplier
    ''' statement and balance, Funds snapshot and Fund_Statement lines, then an optional print. It
    ''' relies on load_grid having filled T_Total_USD, T_Total_Cheque, T_Total_Gold and the
    ''' Deducted_* sums from the current lines.
    ''' </summary>
    Public Sub Save_Payment()
        save = 1 'Saved  Document 

        '1 Insert is Done in the Add Button
        '2-Get max Payment id from payment details table
        '@ Retreive DATA
        sql = " select max(receipt_number) FROM Supplier_Payment_Details  "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Drop.DataSource = dt
        T_Receipt_Number.Text = DG_Drop.Item(0, 0).Value.ToString
        '3 -Update Payment id from payment details table
        If T_Receipt_Number.Text = "" Then
            T_Receipt_Number.Text = "1"
        Else
            T_Receipt_Number.Text = CInt(DG_Drop.Item(0, 0).Value.ToString) + 1
        End If
        ' Stamps the number, source and user on every row that shares this voucher's Entry_Date
        ' text. The rows were inserted with receipt number '0'.
        sql = "Update Supplier_Payment_Details set Modified_By =@Modified_By,Payment_Source=@Payment_Source,Receipt_Number =@Receipt_Number where entry_date =@Entry_Date"
        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Parameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        Add_Parameter("@Payment_Source", Source)
        Add_Parameter("@Receipt_Number", T_Receipt_Number.Text)
        Add_Parameter("@Entry_Date", Entry_Date)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        '@ Retreive Account Balance$
        sql = "Select Account_Balance,Account_Balance_Gold from Suppliers where id =@ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Parameter("@ID", T_S_ID.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt1 As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_Drop.DataSource = dt1
        Balance_Before = DG_Drop(0, 0).Value.ToString
        Balance_Before_Gold = DG_Drop(1, 0).Value.ToString
        '@ Update The User Balance In the DataBase
        T_Account_USD.Text = Balance_Before - Deducted_USD
        T_Account_USD.Text = Math.Round(CDbl(T_Account_USD.Text), 2)
        T_Account_Gold.Text = Balance_Before_Gold - Deducted_Gold
        T_Account_Gold.Text = Math.Round(CDbl(T_Account_Gold.Text), 3)
        '@ Insert history into Statement
        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'Payment Voucher',@S_ID,@R_ID,'3')"
        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Parameter("@Entry_Date", DTP_Entry_Date.Text)
        Add_Parameter("@Debit_Dollar", Deducted_USD)
        Add_Parameter("@Balance_Before_Dollar", Balance_Before)
        Add_Parameter("@Balance_After_Dollar", T_Account_USD.Text)
        Add_Parameter("@Debit_Grams", Deducted_Gold)
        Add_Parameter("@Balance_Before_Grams", Balance_Before_Gold)
        Add_Parameter("@Balance_After_Grams", T_Account_Gold.Text)
        Add_Parameter("@S_ID", T_S_ID.Text)
        Add_Parameter("@R_ID", T_Receipt_Number.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The USD balance is written as the value computed above. The gold balance is computed in
        ' SQL from the stored value, rounded to 3 places.
        sql = "Update Suppliers set last_Transaction=@Last_Transaction,  account_balance =@Account_Balance, account_balance_Gold =round(account_balance_Gold-@Deducted_Gold,3) where id= @ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Parameter("@Last_Transaction", Now())
        Add_Parameter("@Account_Balance", T_Account_USD.Text)
        ' Passed as a Double rather than through Add_Parameter so the subtraction in the SQL works
        ' on a number instead of text.
        cmd.Parameters.AddWithValue("@Deducted_Gold", CDbl(Deducted_Gold))
        Add_Parameter("@ID", T_S_ID.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        '@ Update Safe & Cashier balances
        '@ Retreive Safe and Cashier Balances
        sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_995  from Funds order by ID desc"
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt2 As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_TEMP.DataSource = dt2
        Safe_Usd_Before = DG_TEMP(0, 0).Value.ToString
        Safe_Gold_Balance_18K = DG_TEMP(1, 0).Value.ToString
        Safe_Gold_Balance_21K = DG_TEMP(2, 0).Value.ToString
        Safe_Gold_Balance_14K = DG_TEMP(3, 0).Value.ToString
        Safe_Gold_Balance_24K = DG_TEMP(4, 0).Value.ToString
        Cashier_Usd_Before = DG_TEMP(5, 0).Value.ToString
        Safe_Cheques_Before = DG_TEMP(6, 0).Value.ToString
        Cashier_Cheques_Before = DG_TEMP(7, 0).Value.ToString
        Safe_Gold_Balance_995 = DG_TEMP(8, 0).Value.ToString

        '@ Deduct the USD without the Cheques
        Safe_Usd_After = Safe_Usd_Before - T_Total_USD.Text
        Cashier_Usd_After = Cashier_Usd_Before - T_Total_USD.Text
        Safe_Gold_After = Safe_Gold_Balance_995 - T_Total_Gold.Text
        Safe_Cheques_After = Safe_Cheques_Before - T_Total_Cheque.Text
        Cashier_Cheques_After = Cashier_Cheques_Before - T_Total_Cheque.Text
        ' Each payment inserts a new Funds row instead of updating one, and the next read takes it
        ' as current. For Safe, only the safe USD and safe cheque figures change; the cashier
        ' figures are copied over unchanged.
        If Source = "Safe" Then
            '@ Update Fund table
            sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_Modified,@Modified_By)"
            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Parameter("@Safe_Usd", Safe_Usd_After)
            Add_Parameter("@Safe_Gold_18K", Safe_Gold_Balance_18K)
            Add_Parameter("@Safe_Gold_21K", Safe_Gold_Balance_21K)
            Add_Parameter("@Safe_Gold_14K", Safe_Gold_Balance_14K)
            Add_Parameter("@Safe_Gold_24K", Safe_Gold_Balance_24K)
            Add_Parameter("@Safe_Gold_995", Safe_Gold_After)
            Add_Parameter("@Cashier_Usd", Cashier_Usd_Before)
            Add_Parameter("@Safe_Cheques", Safe_Cheques_After)
            Add_Parameter("@Cashier_Cheques", Cashier_Cheques_Before)
            Add_Parameter("@Last_Modified", Now())
            Add_Parameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            '@Add to funds statement 
            If T_Total_USD.Text <> "0" Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Supplier Payment',N'USD',@Notes,'3')"
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Credit", T_Total_USD.Text)
                Add_Parameter("@Balance_Before", Safe_Usd_Before)
                Add_Parameter("@Balance_After", Safe_Usd_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
            If T_Total_Cheque.Text <> "0" Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Supplier Payment',N'CHEQUES',@Notes,'3')"
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Credit", T_Total_Cheque.Text)
                Add_Parameter("@Balance_Before", Safe_Cheques_Before)
                Add_Parameter("@Balance_After", Safe_Cheques_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
            If T_Total_Gold.Text <> "0" Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Supplier Payment',N'GOLD 995',@Notes,'4')"
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Credit", T_Total_Gold.Text)
                Add_Parameter("@Balance_Before", Safe_Gold_Balance_995)
                Add_Parameter("@Balance_After", Safe_Gold_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        ElseIf Source = "Cashier" Then

            '@ Update Fund table
            sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_Modified,@Modified_By)"
            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Parameter("@Safe_Usd", Safe_Usd_Before)
            Add_Parameter("@Safe_Gold_18K", Safe_Gold_Balance_18K)
            Add_Parameter("@Safe_Gold_21K", Safe_Gold_Balance_21K)
            Add_Parameter("@Safe_Gold_14K", Safe_Gold_Balance_14K)
            Add_Parameter("@Safe_Gold_24K", Safe_Gold_Balance_24K)
            Add_Parameter("@Safe_Gold_995", Safe_Gold_After)
            Add_Parameter("@Cashier_Usd", Cashier_Usd_After)
            Add_Parameter("@Safe_Cheques", Safe_Cheques_Before)
            Add_Parameter("@Cashier_Cheques", Cashier_Cheques_After)
            Add_Parameter("@Last_Modified", Now())
            Add_Parameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            '@ Add to funds statement 
            If T_Total_USD.Text <> "0" Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Supplier Payment',N'USD',@Notes,'3')"
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Credit", T_Total_USD.Text)
                Add_Parameter("@Balance_Before", Cashier_Usd_Before)
                Add_Parameter("@Balance_After", Cashier_Usd_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
            If T_Total_Cheque.Text <> "0" Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Supplier Payment',N'CHEQUES',@Notes,'3')"
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Credit", T_Total_Cheque.Text)
                Add_Parameter("@Balance_Before", Cashier_Cheques_Before)
                Add_Parameter("@Balance_After", Cashier_Cheques_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
            If T_Total_Gold.Text <> "0" Then
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Supplier Payment',N'GOLD 995',@Notes,'4')"
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Credit", T_Total_Gold.Text)
                Add_Parameter("@Balance_Before", Safe_Gold_Balance_995)
                Add_Parameter("@Balance_After", Safe_Gold_After)
                Add_Parameter("@Notes", T_Receipt_Number.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        End If

        ' Printing comes last because Print_Receipt overwrites T_Total_USD with cash plus cheques,
        ' and the fund postings above needed the cash-only figure.
        If MessageBox.Show("Are you Sure you want to Print?", "Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

            Print_Receipt()
        End If


    End Sub

    ''' <summary>
    ''' The amount in words is built from cash plus cheques, the total the header shows.
    ''' </summary>
    Public Sub Print_Receipt()

        Dim oToWord As ToWord
        ' A blank cheque total is set to "0" so the CDbl calls below can convert it.
        If T_Total_Cheque.Text = "" Then T_Total_Cheque.Text = "0"
        oToWord = New ToWord(Convert.ToDecimal(CDbl(T_Total_USD.Text) + CDbl(T_Total_Cheque.Text)), currencies(0))
        Invoice_txt = oToWord.ConvertToEnglish()
        ' Staging rows are keyed by Frm_Main.Counter. Clearing both tables first leaves the report
        ' with only this voucher's header and lines.
        sql = " Delete Z_Receipt_Manager Where Counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Parameter("@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = " Delete Z_Receipt_Details_Manager Where Counter=@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Parameter("@Counter", Frm_Main.Counter)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' From here T_Total_USD holds cash plus cheques, for example 100 + 50 = 150, so the
        ' printed total matches the amount in words.
        T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(T_Total_Cheque.Text)

        sql = "Insert into Z_Receipt_Manager ( Counter,Entry_Date, Value_Date, PV_id, Total_USD, Total_Gold, S_ID, Name, MOF, Invoice_txt, Phone, Address, Balance_USD, balance_Gold) values " & _
              " (@Counter,@Entry_Date,@Value_Date,@PV_ID,@Total_USD,@Total_Gold,@S_ID,@Name,@MOF,@Invoice_Txt,@Phone,@Address,@Balance_USD,@Balance_Gold)"

        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Parameter("@Counter", Frm_Main.Counter)
        Add_Parameter("@Entry_Date", Entry_Date)
        Add_Parameter("@Value_Date", DTP_Entry_Date.Text)
        Add_Parameter("@PV_ID", T_Receipt_Number.Text)
        Add_Parameter("@Total_USD", T_Total_USD.Text)
        Add_Parameter("@Total_Gold", T_Total_Gold.Text)
        Add_Parameter("@S_ID", T_S_ID.Text)
        Add_Parameter("@Name", T_NAME.Text)
        Add_Parameter("@MOF", MOF)
        Add_Parameter("@Invoice_Txt", Invoice_txt)
        Add_Parameter("@Phone", Mobile)
        Add_Parameter("@Address", Address)
        ' The balances printed are whatever the account boxes hold. After Save_Payment, these are
        ' the balances once the payment is taken off.
        Add_Parameter("@Balance_USD", T_Account_USD.Text)
        Add_Parameter("@Balance_Gold", T_Account_Gold.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim a As Short = 0
        ' Writes one detail row per listed grid line, reading the same column positions load_grid
        ' binds.
        Do
            sql = "insert into Z_Receipt_DETAILS_Manager (Counter,Amount_Gold, Amount_USD, Amount_LBP, Rate, Total_Amount, Payment_Type, Bank, Cheque_Number, Cash_Date) values " & _
                  "(@Counter,@Amount_Gold,@Amount_USD,@Amount_LBP,@Rate ,@Total_Amount,@Payment_Type,@Bank,@Cheque_Number,@Cash_Date)"
            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Parameter("@Counter", Frm_Main.Counter)
            Add_Parameter("@Amount_Gold", DG_PMT.Item(2, a).Value.ToString)
            Add_Parameter("@Amount_USD", DG_PMT.Item(3, a).Value.ToString)
            Add_Parameter("@Amount_LBP", DG_PMT.Item(4, a).Value.ToString)
            Add_Parameter("@Rate", DG_PMT.Item(5, a).Value.ToString)
            Add_Parameter("@Total_Amount", DG_PMT.Item(6, a).Value.ToString)
            Add_Parameter("@Payment_Type", DG_PMT.Item(7, a).Value.ToString)
            Add_Parameter("@Bank", DG_PMT.Item(8, a).Value.ToString)
            Add_Parameter("@Cheque_Number", DG_PMT.Item(9, a).Value.ToString)
            Add_Parameter("@Cash_Date", DG_PMT.Item(10, a).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            a += 1
        Loop Until a = DG_PMT.Rows.Count - 1

        Dim rptFilename As String = "CR_PV_Manager.rpt"
        Dim recordSelectionFormula As String
        Dim dbname As String = "Receipt_Manager"

        ' The selection joins the header and detail staging rows on the same counter value.
        recordSelectionFormula = "select * from Z_Receipt_Manager Z1,Z_receipt_Details_Manager Z2" & vbCrLf & _
                        "                        Where Z1.Counter='" & Frm_Main.Counter & "' and Z2.Counter='" & Frm_Main.Counter & "' "

        Cls_Print_Control.Fn_Print_Direct_CR(recordSelectionFormula, dbname, rptFilename, Frm_Main.Printer_Cashier)

    End Sub

    ''' <summary>
    ''' Fills the bank and bank-account combo boxes, passing each query's result through DG_Drop and
    ''' copying column 0 row by row.
    ''' </summary>
    Sub load_drop_down_lists()
        Try


            '@ Load All banks in combo list
            CB_Bank.Items.Clear()
            '@ Retreive DATA
            sql = " select Bank FROM Setup_Bank "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Drop.DataSource = dt
            ' If reading a row fails, the inner Try ends the copy and keeps the names added so
            ' far. The outer Try leaves the form usable if a query itself fails.
            Try
                Dim y As Short = 0
                Do
                    CB_Bank.Items.Add(DG_Drop.Item(0, y).Value.ToString)


                    y += 1
                Loop Until y = DG_Drop.Rows.Count
            Catch
            End Try
            '@ Load All the Account Safe balance in accounts tab
            CB_Account.Items.Clear()
            '@ Retreive DATA
            sql = " select Account FROM Setup_Accounts where delete_flag='0' order by id asc "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt1 As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Drop.DataSource = dt1
            Try
                Dim z As Short = 0
                Do
                    CB_Account.Items.Add(DG_Drop.Item(0, z).Value.ToString)
                    z += 1
                Loop Until z = DG_Drop.Rows.Count
            Catch
            End Try
        Catch
        End Try
    End Sub

    Private Sub RB_Cash_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cash.CheckedChanged
        RB_LOAD()
    End Sub

    ''' <summary>
    ''' Shows the entry panels for the chosen method: Cash shows P1; Cheque shows P1 and P_Cheque;
    ''' Gold-Gold shows only P_Gold; Gold-Cash shows P1 and P_Gold; Gold-Cheque shows all three. The
    ''' Type strings are stored as Payment_Type, and load_grid tests them by equality with
    ''' "Gold-Gold" and by containing "Cheque" or "Gold", so their spelling matters.
    ''' </summary>
    Public Sub RB_LOAD()
        If RB_Cash.Checked = True Then
            P1.Visible = True
            Type = "Cash"
            P_Cheque.Visible = False
            P_Gold.Visible = False

        ElseIf RB_Cheque.Checked = True Then
            Type = "Cheque"
            P1.Visible = True
            P_Cheque.Visible = True
            P_Gold.Visible = False

        ElseIf RB_Gold.Checked = True Then
            Type = "Gold-Gold"
            P1.Visible = False
            P_Cheque.Visible = False
            P_Gold.Visible = True


        ElseIf RB_Gold_Cash.Checked = True Then
            Type = "Gold-Cash"
            P1.Visible = True
            P_Cheque.Visible = False
            P_Gold.Visible = True


        ElseIf RB_Gold_Cheque.Checked = True Then
            Type = "Gold-Cheque"
            P1.Visible = True
            P_Cheque.Visible = True
            P_Gold.Visible = True

        End If
    End Sub

    ''' <summary>
    ''' Checks run in order and only the first failure is reported. Cash or LBP is required unless
    ''' the method is Gold-Gold, and the mixed gold methods need both sides. Cheque details are
    ''' required for either cheque method, and a bank account is required when paying a cheque from
    ''' one.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If RB_Cashier.Checked = False And RB_Safe.Checked = False And RB_Bank_Account.Checked = False And RECEIVER = "NEW" Then
            MsgBox("Payment Source is mandatory", vbInformation, "")
        ElseIf T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "" And RB_Gold.Checked = False Then
            MsgBox("Payment Amount is mandatory", vbInformation, "")
        ElseIf T_Amount_Gold.Text = "" And RB_Gold.Checked = True Then
            MsgBox("Gold Amount is mandatory", vbInformation, "")
        ElseIf RB_Cash.Checked = False And RB_Cheque.Checked = False And RB_Gold.Checked = False And RB_Gold_Cash.Checked = False And RB_Gold_Cheque.Checked = False Then
            MsgBox("Payment Method is mandatory", vbInformation, "")
        ElseIf (RB_Gold_Cash.Checked = True Or RB_Gold_Cheque.Checked = True) And ((T_AMOUNT_usd.Text = "" And T_Amount_LBP.Text = "") Or T_Amount_Gold.Text = "") Then
            MsgBox("Gold Amount Deducted, and Payment amount is mandatory", vbInformation, "")
        ElseIf (RB_Cheque.Checked = True Or RB_Gold_Cheque.Checked = True) And (T_ChequeNum.Text = "" Or CB_Bank.Text = "") Then
            MsgBox("Checque details are mandatory", vbInformation, "")
        ElseIf RB_Bank_Account.Checked = True And CB_Account.Text = "" And (RB_Cheque.Checked = True Or RB_Gold_Cheque.Checked = True) Then
            MsgBox("Bank Account is mandatory", vbInformation, "")
        Else

            ' Blank amounts become "0" so the conversion below and the inserted values are numeric
            ' text.
            If T_AMOUNT_usd.Text = "" Then
                T_AMOUNT_usd.Text = "0"
            End If
            If T_Amount_LBP.Text = "" Then
                T_Amount_LBP.Text = "0"
            End If

            If T_Amount_Gold.Text = "" Then
                T_Amount_Gold.Text = "0"
            End If
            Dim LBP = Frm_Main.LBP_RATE_Buy
            ' Division binds before +, and VB adds a String to a number numerically. For example,
            ' 100 USD plus 1,500,000 LBP at a rate of 15000 gives 100 + 100 = 200, which is then
            ' rounded to 3 places.
            Converted_Amount = T_AMOUNT_usd.Text + T_Amount_LBP.Text / Frm_Main.LBP_RATE_Buy
            Converted_Amount = Math.Round(CDbl(Converted_Amount), 3)
            ' Every branch inserts one line with receipt number '0' and delete flag '0', keyed to
            ' this voucher by Entry_Date. The cheque branches also store the cheque number, bank,
            ' cash date and account.
            If RB_Cash.Checked = True Then
                LBP = Frm_Main.LBP_RATE_Buy
                sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"

                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Value_Date", DTP_Entry_Date.Text)
                Add_Parameter("@Amount_Gold", T_Amount_Gold.Text)
                Add_Parameter("@Amount_Usd", T_AMOUNT_usd.Text)
                Add_Parameter("@Amount_LBP", T_Amount_LBP.Text)
                Add_Parameter("@Rate", Frm_Main.LBP_RATE_Buy)
                Add_Parameter("@Total_Amount", Converted_Amount)
                Add_Parameter("@Operation_Day", Frm_Main.Operation_Day)
                Add_Parameter("@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                Add_Parameter("@Shift_ID", Frm_Main.Shift_Id)
                Add_Parameter("@Payment_Type", Type)
                Add_Parameter("@Payment_Source", Source)
                Add_Parameter("@S_ID", T_S_ID.Text)
                Add_Parameter("@Operator", Frm_Login.T_USER.Text.ToUpper)
                Add_Parameter("@Counter", Frm_Main.Counter)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            ElseIf RB_Gold.Checked = True Then 'Gold-Gold
                sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Value_Date", DTP_Entry_Date.Text)
                Add_Parameter("@Amount_Gold", T_Amount_Gold.Text)
                Add_Parameter("@Amount_Usd", T_AMOUNT_usd.Text)
                Add_Parameter("@Amount_LBP", T_Amount_LBP.Text)
                Add_Parameter("@Rate", Frm_Main.LBP_RATE_Buy)
                Add_Parameter("@Total_Amount", Converted_Amount)
                Add_Parameter("@Operation_Day", Frm_Main.Operation_Day)
                Add_Parameter("@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                Add_Parameter("@Shift_ID", Frm_Main.Shift_Id)
                Add_Parameter("@Payment_Type", Type)
                Add_Parameter("@Payment_Source", Source)
                Add_Parameter("@S_ID", T_S_ID.Text)
                Add_Parameter("@Operator", Frm_Login.T_USER.Text.ToUpper)
                Add_Parameter("@Counter", Frm_Main.Counter)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            ElseIf RB_Cheque.Checked = True Then
                If T_ChequeNum.Text = "" Then
                    MsgBox("Cheque Number is mandatory", vbInformation, "")
                ElseIf CB_Bank.Text = "" Then
                    MsgBox("Bank Selection is mandatory", vbInformation, "")
                Else
                    ' With no account chosen, A_ID is stored as '0'. load_grid counts such cheque
                    ' lines into T_Total_Cheque, which Save_Payment then takes from the Safe or
                    ' Cashier cheque balance.
                    If A_ID = "" Then
                        sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,'0',@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"

                    Else
                        sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,@A_ID,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"
                    End If
                    cmd = New SqlClient.SqlCommand(sql, con)
                    Add_Parameter("@Entry_Date", Entry_Date)
                    Add_Parameter("@Value_Date", DTP_Entry_Date.Text)
                    Add_Parameter("@Amount_Gold", T_Amount_Gold.Text)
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
                    Add_Parameter("@S_ID", T_S_ID.Text)
                    Add_Parameter("@Operator", Frm_Login.T_USER.Text.ToUpper)
                    Add_Parameter("@Counter", Frm_Main.Counter)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    '@ Update bank_acount table 
                    If RB_Bank_Account.Checked = True Then
                        '@ Retreive DATA
                        sql = " Select Balance from Setup_accounts where ID =@A_ID"
                        ' The bank account is charged when the row is added, not at Save. A later
                        ' soft delete, on close or from the grid, gives it back through
                        ' Reverse_Bank_Line. Example: a balance of 5,000 and a cheque of 150 leave
                        ' 4,850.
                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Parameter("@A_ID", A_ID)
                        adp = New SqlClient.SqlDataAdapter(cmd)
                        Dim dt As DataTable = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt)
                        con.Close()
                        DG_TEMP.DataSource = dt
                        A_Balance_Before = DG_TEMP(0, 0).Value.ToString

                        ' Both operands are strings, so VB converts them to Double before
                        ' subtracting.
                        A_Balance_After = A_Balance_Before - Converted_Amount

                        sql = " Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Supplier PV',@S_ID,@R_ID,@A_ID)"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Parameter("@Entry_Date", DTP_Entry_Date.Text)
                        Add_Parameter("@Credit", Converted_Amount)
                        Add_Parameter("@Balance_Before", A_Balance_Before)
                        Add_Parameter("@Balance_After", A_Balance_After)
                        Add_Parameter("@S_ID", T_S_ID.Text)
                        ' This holds whatever the receipt box shows when the line is added;
                        ' Save_Payment assigns the actual number later.
                        Add_Parameter("@R_ID", T_Receipt_Number.Text)
                        Add_Parameter("@A_ID", A_ID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        sql = " Update Setup_accounts set Balance = @Balance where ID =@A_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Parameter("@Balance", A_Balance_After)
                        Add_Parameter("@A_ID", A_ID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                    End If
                End If
            ElseIf RB_Gold_Cash.Checked = True Then
                sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"
                cmd = New SqlClient.SqlCommand(sql, con)
                Add_Parameter("@Entry_Date", Entry_Date)
                Add_Parameter("@Value_Date", DTP_Entry_Date.Text)
                Add_Parameter("@Amount_Gold", T_Amount_Gold.Text)
                Add_Parameter("@Amount_Usd", T_AMOUNT_usd.Text)
                Add_Parameter("@Amount_LBP", T_Amount_LBP.Text)
                Add_Parameter("@Rate", Frm_Main.LBP_RATE_Buy)
                Add_Parameter("@Total_Amount", Converted_Amount)
                Add_Parameter("@Operation_Day", Frm_Main.Operation_Day)
                Add_Parameter("@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID)
                Add_Parameter("@Shift_ID", Frm_Main.Shift_Id)
                Add_Parameter("@Payment_Type", Type)
                Add_Parameter("@Payment_Source", Source)
                Add_Parameter("@S_ID", T_S_ID.Text)
                Add_Parameter("@Operator", Frm_Login.T_USER.Text.ToUpper)
                Add_Parameter("@Counter", Frm_Main.Counter)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            ElseIf RB_Gold_Cheque.Checked = True Then
                If T_ChequeNum.Text = "" Then
                    MsgBox("Cheque Number is mandatory", vbInformation, "")
                ElseIf CB_Bank.Text = "" Then
                    MsgBox("Bank Selection is mandatory", vbInformation, "")
                Else
                    If A_ID = "" Then
                        sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,'0',@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"

                    Else
                        sql = "Insert into Supplier_Payment_Details (Receipt_Number,Entry_Date,Value_Date, Amount_Gold,Amount_Usd,Amount_LBP,Rate,Total_Amount, Cheque_Number,Bank,Cash_Date,A_ID, Operation_Day, Operation_Day_Order_ID, Shift_ID, Payment_Type,Payment_Source,S_ID,Operator,Counter,Delete_Flag) values ('0',@Entry_Date,@Value_Date, @Amount_Gold,@Amount_Usd,@Amount_LBP,@Rate,@Total_Amount,@Cheque_Number,@Bank,@Cash_Date,@A_ID,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID, @Payment_Type,@Payment_Source,@S_ID,@Operator,@Counter,'0')"
                    End If

                    cmd = New SqlClient.SqlCommand(sql, con)
                    Add_Parameter("@Entry_Date", Entry_Date)
                    Add_Parameter("@Value_Date", DTP_Entry_Date.Text)
                    Add_Parameter("@Amount_Gold", T_Amount_Gold.Text)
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
                    Add_Parameter("@S_ID", T_S_ID.Text)
                    Add_Parameter("@Operator", Frm_Login.T_USER.Text.ToUpper)
                    Add_Parameter("@Counter", Frm_Main.Counter)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    '@ Update bank_acount table 
                    If RB_Bank_Account.Checked = True Then
                        '@ Retreive DATA
                        sql = " Select Balance from Setup_accounts where ID =@A_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Parameter("@A_ID", A_ID)
                        adp = New SqlClient.SqlDataAdapter(cmd)
                        Dim dt As DataTable = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(dt)
                        con.Close()
                        DG_TEMP.DataSource = dt
                        A_Balance_Before = DG_TEMP(0, 0).Value.ToString

                        A_Balance_After = A_Balance_Before - Converted_Amount

                        sql = " Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Supplier PV',@S_ID,@R_ID,@A_ID)"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Parameter("@Entry_Date", DTP_Entry_Date.Text)
                        Add_Parameter("@Credit", Converted_Amount)
                        Add_Parameter("@Balance_Before", A_Balance_Before)
                        Add_Parameter("@Balance_After", A_Balance_After)
                        Add_Parameter("@S_ID", T_S_ID.Text)
                        Add_Parameter("@R_ID", T_Receipt_Number.Text)
                        Add_Parameter("@A_ID", A_ID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        sql = " Update Setup_accounts set Balance = @Balance where ID =@A_ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        Add_Parameter("@Balance", A_Balance_After)
                        Add_Parameter("@A_ID", A_ID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                    End If
                End If
            End If
            ' Reloading rebuilds the totals from the stored lines and locks the payment source
            ' once a line exists.
            load_grid()

            ' Only the amount and cheque inputs are cleared, so the next line keeps the same
            ' method and source.
            Clear_Boxes()
        End If
        If DG_PMT.Rows.Count <> 1 Then B_Save_Close.Visible = True Else B_Save_Close.Visible = False
    End Sub

    ''' <summary>
    ''' In NEW mode, lines are found by the voucher's Entry_Date text; in PRINT mode, by receipt
    ''' number. Soft-deleted lines are left out either way. Both parameters are added on every call,
    ''' and the query uses the one it names.
    ''' </summary>
    Public Sub load_grid()
        '@ Load User DataBase to the Grid in Login Form
        If RECEIVER = "NEW" Then
            sql = " select SP.Id,Amount_Gold,Amount_USD,Amount_LBP,Rate,Total_Amount,Payment_Type,Bank,Cheque_Number,CASH_DATE,A_ID from Supplier_Payment_Details SP " & _
            " where Sp.Entry_Date =@Entry_Date and delete_Flag = '0'  "
        ElseIf RECEIVER = "PRINT" Then
            sql = " select SP.Id,Amount_Gold,Amount_USD,Amount_LBP,Rate,Total_Amount,Payment_Type,Bank,Cheque_Number,CASH_DATE,A_ID from Supplier_Payment_Details SP " & _
            " where Sp.Receipt_Number =@Receipt_Number  and delete_Flag = '0'  "
        End If

        cmd = New SqlClient.SqlCommand(sql, con)
        Add_Parameter("@Entry_Date", Entry_Date)
        Add_Parameter("@Receipt_Number", T_Receipt_Number.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_PMT.DataSource = dt
        With DG_PMT
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG_PMT"
            ' Column 0 comes before the bound columns, so Id lands at 1 and A_ID at 11. Both stay
            ' hidden.
            DG_PMT.Columns.Item(1).Visible = False
            DG_PMT.Columns.Item(11).Visible = False
            If Type = "Expense" Then DG_PMT.Columns.Item(2).Visible = False
        End With
        Dim temp As String 'For the Total Amount 
        ' Totals and deductions restart from zero and are summed again from the listed lines. If a
        ' conversion throws, the loop stops and the totals keep what was summed so far.
        Try
            T_Total_USD.Text = "0"
            T_Total_Gold.Text = "0"
            T_Total_Cheque.Text = "0"
            Deducted_Gold = "0"
            Deducted_USD = "0"
            Dim Counter As Integer = 0

            Do
                DG_PMT.Rows.Item(Counter).DefaultCellStyle.BackColor = Color.White
                DG_PMT.Rows.Item(Counter).Height = 29
                DG_PMT.Rows.Item(Counter).DefaultCellStyle.ForeColor = Color.Black
                ' Gold-Gold lines add their grams to the gold total. Cheque lines add to the
                ' cheque total only when not charged to a bank account. Every other line adds its
                ' Total_Amount to the cash total. For example, Cash 100, an unbanked Cheque 50 and
                ' Gold-Gold 10 g give cash 100, cheques 50 and gold 10.
                If DG_PMT.Item(7, Counter).Value.ToString = "Gold-Gold" Then
                    T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + CDbl(DG_PMT.Item(2, Counter).Value.ToString)
                ElseIf DG_PMT.Item(7, Counter).Value.ToString.Contains("Cheque") Then
                    If DG_PMT.Item(11, Counter).Value.ToString = "0" Then
                        T_Total_Cheque.Text = CDbl(T_Total_Cheque.Text) + CDbl(DG_PMT.Item(6, Counter).Value.ToString)
                    End If
                Else
                    T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(DG_PMT.Item(6, Counter).Value.ToString)
                End If

                ' Any method containing "Gold" adds its grams to Deducted_Gold; the rest add
                ' Total_Amount to Deducted_USD. In the example above, that gives Deducted_USD 150
                ' and Deducted_Gold 10.
                If DG_PMT.Item(7, Counter).Value.ToString.Contains("Gold") Then
                    Deducted_Gold = CDbl(Deducted_Gold) + CDbl(DG_PMT.Item(2, Counter).Value.ToString)
                Else : Deducted_USD = CDbl(Deducted_USD) + CDbl(DG_PMT.Item(6, Counter).Value.ToString)
                End If

                Counter += 1

            Loop Until Counter = DG_PMT.Rows.Count - 1
        Catch
        End Try

        temp = T_Total_USD.Text

        If DG_PMT.Rows.Count <> 1 Then B_Save_Close.Visible = True Else B_Save_Close.Visible = False
        ' Save_Payment stamps every row with the one Source and pays from it, so the source stays
        ' as it is while rows are listed.
        GB_Payment_Source.Enabled = DG_PMT.Rows.Count = 1 And Frm_Login.T_Access_Right.Text <> "0"
    End Sub
    ''' <summary>
    ''' Leaves the method and source selections in place so several lines can be entered in a row.
    ''' </summary>
    Public Sub Clear_Boxes()
        '@ Clear Text Boxes After Adding new Raw until Save or Close
        T_AMOUNT_usd.Clear()
        T_Amount_LBP.Clear()
        T_ChequeNum.Clear()
        CB_Bank.Text = ""
        T_Amount_Gold.Clear()

    End Sub


    Private Sub RB_Cheque_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cheque.CheckedChanged
        RB_LOAD()
    End Sub

    Private Sub RB_Credit_Card_CheckedChanged(sender As Object, e As EventArgs)
        RB_LOAD()
    End Sub

    ''' <summary>
    ''' Any content click on a data row, not only on the DELETE button, asks for confirmation; the
    ''' empty new row is ignored. The delete is a soft delete that gives a bank account charge back,
    ''' and load_grid then recomputes the totals.
    ''' </summary>
    Private Sub DG_PMT_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_PMT.CellContentClick
        ' The last index is the grid's empty new row, so clicks on it are ignored.
        If DG_PMT.SelectedRows(0).Index <> DG_PMT.RowCount - 1 Then
            '@ Check if the user clciked on the delete button
            Dim varBox = "Are you sure you want to Delete the Payment Entry ?"
            Dim varstyle = MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical
            Dim vartitle = "Confirm Delete !"

            Dim response
            response = MsgBox(varBox, varstyle, vartitle)
            If response = MsgBoxResult.Yes Then    ' User chose Yes.
                ' A failed delete is swallowed, and the grid is then not reloaded.
                Try
                    sql = "update Supplier_payment_Details set delete_flag='1',delete_date =@Delete_Date, delete_user =@Delete_User where id = @ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    Add_Parameter("@Delete_Date", Now())
                    Add_Parameter("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                    Add_Parameter("@ID", DG_PMT.Item(1, DG_PMT.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    ' The reversal reads the row before load_grid rebinds the grid. After the
                    ' rebind, the deleted line is gone and the index would point at a different
                    ' line.
                    Reverse_Bank_Line(DG_PMT.SelectedRows(0).Index)
                    load_grid()

                Catch
                End Try
            Else
                Exit Sub
            End If
        End If


    End Sub

    Private Sub T_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_AMOUNT_usd.KeyPress
        ' Accepts digits, backspace and a single decimal point; character code 46 is '.'.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_AMOUNT_usd.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
            Exit Sub
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_NAME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_NAME.KeyPress
        ' The supplier name can only be set by code, not typed.
        e.Handled = True
    End Sub

    Private Sub B_CLOSE_Click_1(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Amount_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount_LBP.KeyPress
        ' Accepts digits and backspace. The minus sign (code 45) is allowed only while the box is
        ' empty, so it can only lead the number.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 45 Then
            If Asc(e.KeyChar) = 45 Then
                If T_Amount_LBP.Text = "" Then
                    e.Handled = False
                Else : e.Handled = True
                End If
            Else
                e.Handled = False
            End If
            Exit Sub
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub RB_Gold_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gold.CheckedChanged
        RB_LOAD()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()
    End Sub

    Private Sub RB_Gold_Cash_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gold_Cash.CheckedChanged
        RB_LOAD()
    End Sub

    Private Sub RB_Gold_Cheque_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gold_Cheque.CheckedChanged
        RB_LOAD()
    End Sub

    Private Sub RB_Safe_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Safe.CheckedChanged
        RB_Load_Source()
    End Sub

    Private Sub RB_Cashier_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Cashier.CheckedChanged
        RB_Load_Source()
    End Sub

    ''' <summary>
    ''' Cashier and Safe clear any chosen account, so later cheque lines store A_ID '0'. Bank
    ''' Account disables Cash, Gold and Gold-Cash and checks Cheque; that raises RB_Cheque's
    ''' CheckedChanged, which runs RB_LOAD.
    ''' </summary>
    Public Sub RB_Load_Source()
        If RB_Cashier.Checked = True Then
            Source = "Cashier"
            CB_Account.Text = ""
            A_ID = ""
            P_Bank_Account.Visible = False
            RB_Cash.Enabled = True
        ElseIf RB_Safe.Checked = True Then

            Source = "Safe"
            P_Bank_Account.Visible = False
            CB_Account.Text = ""
            A_ID = ""
            RB_Cash.Enabled = True
        ElseIf RB_Bank_Account.Checked = True Then
            Source = "Bank Account"
            RB_Cash.Enabled = False
            RB_Gold.Enabled = False
            RB_Gold_Cash.Enabled = False
            RB_Cheque.Checked = True
            P_Bank_Account.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' The account balance boxes are display only.
    ''' </summary>
    Private Sub T_Account_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account_USD.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Account_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account_Gold.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Amount_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount_Gold.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Amount_Gold.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
            Exit Sub
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Total_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_USD.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Total_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Gold.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_ChequeNum_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_ChequeNum.KeyPress
        ' Character code 39, the apostrophe, is refused in cheque numbers.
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

    Private Sub CB_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Bank.KeyPress
        ' Only backspace gets through, so a bank can be chosen from the list but not typed in.
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Amount_LBP_TextChanged(sender As Object, e As EventArgs) Handles T_Amount_LBP.TextChanged
    End Sub

    Private Sub CB_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Account.SelectedIndexChanged
        ' Finds the account's ID and balance by name among accounts not flagged deleted, taking
        ' the first match. Any failure, including no match, leaves A_ID empty.
        Try
            '@ Retreive A_Id DATA
            sql = " Select ID,Balance from Setup_accounts where account =@Account and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            Add_Parameter("@Account", CB_Account.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            A_ID = DG_TEMP(0, 0).Value.ToString
            A_Balance_Before = DG_TEMP(1, 0).Value.ToString
        Catch
            A_ID = ""
        End Try
    End Sub

    Private Sub RB_Bank_Account_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Bank_Account.CheckedChanged
        RB_Load_Source()
    End Sub


End Class
