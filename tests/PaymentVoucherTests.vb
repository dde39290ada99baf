''' <summary>
''' Client and supplier payment vouchers, gold purchases, their reprint and cancel screens, and the
''' account screens whose date pickers Mono reads only in their own format, all from Frm_Main's
''' menus against the SQL Server stand-in.
''' </summary>
Public Class PaymentVoucherTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    ''' <summary>
    ''' xUnit builds one SqlServerFixture for this class and hands it to each test's constructor;
    ''' taking it here is what makes the fixture exist before any test runs, even though the body
    ''' never uses it.
    ''' </summary>
    Public Sub New(Database As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub A_cashier_client_PV_of_cash_LBP_and_cheque_shows_its_lines_and_posts_them_dated_today()
        ' The client starts owing -500 and the cashier holds 1000 USD and 400 in cheques, so every
        ' figure below is that start minus this voucher's 300.
        Dim Client_ID = New_Client("PV Client", -500)
        ' The update has no where clause, so it sets every Funds row, including the latest one
        ' that the asserts read.
        Scalar("update Funds set Cashier_Usd=1000, Cashier_Cheques=400")
        Sign_In()

        ' Client_PV with no account adds a cashier cash line and a cashier cheque line, so it
        ' reports 2.
        Dim Lines = Client_PV("PV Client")
        Assert.Equal(2, Lines)
        ' 150 USD and 4,500,000 LBP at 90,000 make 200 in cash, and the cheque 100.
        Assert.Equal(-200.0, CDbl(Scalar("select Account_Balance from Clients where ID=@P0", Client_ID)))
        ' The latest Funds row (highest ID) is read, so the check holds whether posting updates a
        ' row or adds one: 1000 - 200 cash = 800 and 400 - 100 cheque = 300.
        Assert.Equal({800.0, 300.0}, Table("select top 1 Cashier_Usd,Cashier_Cheques from Funds order by ID desc").Rows(0).ItemArray.Select(Function(Value) CDbl(Value)))
        ' The printed receipt spells out the whole voucher, 200 cash plus 100 cheque, and has one
        ' detail row per line.
        Assert.Equal("Three Hundred US Dollars", Scalar("select Invoice_txt from Z_Receipt_Manager"))
        Assert.Equal("2", Scalar("select count(*) from Z_Receipt_Details_Manager"))
        ' min(Value_Date) over all of the client's detail lines being today means no line carries
        ' an earlier date.
        Assert.Equal(Today, CDate(Scalar("select min(Value_Date) from Client_PV_Details where C_ID=@P0", Client_ID)).Date)
    End Sub

    <Fact>
    Public Sub A_supplier_PV_is_dated_today_and_shows_on_the_supplier_statement()
        ' New_Supplier opens every supplier at a balance of 1000, so paying 250 leaves 750.
        Dim Supplier_ID = New_Supplier("Statement House")
        Sign_In()

        Dim Receipt_Number = Supplier_PV("Statement House", 250)
        Assert.Equal(Today, CDate(Scalar("select Value_Date from Supplier_Payment_Details where Receipt_Number=@P0", Receipt_Number)).Date)
        Assert.Equal(750.0, CDbl(Scalar("select Account_Balance from Suppliers where ID=@P0", Supplier_ID)))

        ' The statement for a supplier with this one voucher must hold exactly one row; Single
        ' throws if it holds none or several.
        Forms.Frm_Main.SupplierStatementToolStripMenuItem.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = "Statement House"
        Forms.Frm_LookUp.B_Search.PerformClick()
        Forms.Frm_Accounts_Supplier_Statement.B_Search.PerformClick()
        Dim Statement = CType(Forms.Frm_Accounts_Supplier_Statement.DG.DataSource, DataTable).Rows.Cast(Of DataRow).Single()
        Assert.Equal({"Payment Voucher", Receipt_Number}, {Statement("Reference").ToString, Statement("REF#").ToString})
    End Sub

    <Fact>
    Public Sub A_gold_purchase_is_dated_today_and_credits_the_client()
        ' The seller starts at 0; the purchase of 10 g for 600 takes the balance to -600 and adds
        ' the 10 g to the latest Funds row's 18K safe gold.
        Dim Client_ID = New_Client("Gold Seller", 0)
        Dim Gold = "select top 1 Safe_Gold_18K from Funds order by ID desc"
        Dim Before = CDbl(Scalar(Gold))
        Sign_In()

        Gold_Purchase("Gold Seller")
        Assert.Equal(Today, CDate(Scalar("select Value_Date from Gold_Purchase where C_ID=@P0", Client_ID)).Date)
        Assert.Equal(-600.0, CDbl(Scalar("select Account_Balance from Clients where ID=@P0", Client_ID)))
        Assert.Equal(Before + 10, CDbl(Scalar(Gold)))
    End Sub

    <Fact>
    Public Sub Re_Print_PV_finds_client_and_stock_supplier_vouchers_by_number_and_date_and_loads_them()
        Dim Client_ID = New_Client("Reprint Client", 0)
        New_Supplier("Reprint House")
        Sign_In()
        Client_PV("Reprint Client")
        ' Client_PV returns a line count, not a number, so the voucher number is read back as the
        ' client's highest receipt.
        Dim Client_Receipt = Scalar("select max(Receipt_Number) from Client_PV_Details where C_ID=@P0", Client_ID)
        Dim Supplier_Receipt = Supplier_PV("Reprint House", 100)

        ' Suppliers > Re-Print PV searches every supplier, by number and by the day.
        For Each By_Number In {True, False}
            Forms.Frm_Main.RePrintPaymentVoucherToolStripMenuItem1.PerformClick()
            Dim Lookup = Forms.Frm_Lookup_PV
            If By_Number Then Lookup.T_Payment_Number.Text = Supplier_Receipt
            Lookup.B_Search.PerformClick()
            ' Click picks the row whose column 1 holds this number, so other vouchers listed for
            ' the day do not matter.
            Click(Lookup.DG, Supplier_Receipt)
            Dim Voucher = Forms.Frm_Accounts_Supplier_Payment
            Assert.True(Voucher.Visible)
            Assert.Equal(Today, Voucher.DTP_Entry_Date.Value.Date)
            ' The supplier voucher has one line, and RowCount counts one row more than the lines,
            ' giving 2.
            Assert.Equal(2, Voucher.DG_PMT.RowCount)
            Voucher.Close()
        Next

        For Each By_Number In {True, False}
            Forms.Frm_Main.RePrintPaymentVoucherToolStripMenuItem.PerformClick()
            Dim Lookup = Forms.Frm_LookUp_Client_PV
            If By_Number Then Lookup.T_Payment_Number.Text = Client_Receipt
            Lookup.B_Search.PerformClick()
            Click(Lookup.DG, Client_Receipt)
            Dim Voucher = Forms.Frm_Accounts_Client_Payment_Voucher
            Assert.True(Voucher.Visible)
            Assert.Equal(Today, Voucher.DTP_Entry_Date.Value.Date)
            ' The client voucher has its two lines, cash and cheque, so RowCount is 3.
            Assert.Equal(3, Voucher.DG_PMT.RowCount)
            Voucher.Close()
        Next
    End Sub

    <Fact>
    Public Sub Update_Account_Information_opens_the_picked_account_and_saves_a_change()
        Dim Supplier_ID = New_Supplier("Profile House")
        ' Active_Date is stored with a time of day; the picker and the stored value are compared
        ' by date only, and Inventory is a field the form is not asked to change, so the asserts
        ' show the update leaves both as they were.
        Scalar("update Suppliers set Active_Date=@P0, Inventory='Main safe' where ID=@P1", New Date(2024, 3, 15, 10, 30, 0), Supplier_ID)
        Sign_In()

        Forms.Frm_Main.UpdateSupplierInformationToolStripMenuItem.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = "Profile House"
        Forms.Frm_LookUp.B_Search.PerformClick()
        Dim Profile = Forms.Frm_Accounts_Supplier_New
        Assert.True(Profile.Visible)
        Assert.Equal(New Date(2024, 3, 15), Profile.DTP_Active_Date.Value.Date)
        Profile.T_Remarks.Text = "Pays on Fridays"
        ' Every box during the update is answered Yes, which confirms the save.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            Profile.B_Update.PerformClick()
        End Using
        Assert.Equal("Pays on Fridays", Scalar("select Remarks from Suppliers where ID=@P0", Supplier_ID))
        Assert.Equal(New Date(2024, 3, 15), CDate(Scalar("select Active_Date from Suppliers where ID=@P0", Supplier_ID)).Date)
        Assert.Equal("Main safe", Scalar("select Inventory from Suppliers where ID=@P0", Supplier_ID))
    End Sub

    <Fact>
    Public Sub A_new_clients_birth_date_is_stored_as_picked()
        Sign_In()
        Forms.Frm_Main.NewClientToolStripMenuItem.PerformClick()
        Dim Client = Forms.Frm_Accounts_Client_New
        Client.CB_Title.Text = "Mrs"
        Client.T_Name.Text = "Birthday Client"
        Client.T_Mobile.Text = "70555666"
        ' The birth date is picked directly on the form, and the stored value is compared by date
        ' only.
        Client.DTP_DOB.Value = New Date(1990, 5, 16)
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Client.B_Save.PerformClick()
        End Using
        Assert.Equal(New Date(1990, 5, 16), CDate(Scalar("select DOB from Clients where Name='Birthday Client'")).Date)
    End Sub

    <Fact>
    Public Sub Update_Client_Information_keeps_the_stored_dates_and_saves_a_changed_birth_date()
        Dim Client_ID = New_Client("Profile Client", 0)
        ' Active_Date is set here and never touched on the form, so after the update it must still
        ' read 10 Feb 2023 while DOB moves 10 days, to 14 Jul 1985.
        Scalar("update Clients set Active_Date=@P0, DOB=@P1 where ID=@P2", New Date(2023, 2, 10), New Date(1985, 7, 4), Client_ID)
        Sign_In()

        Forms.Frm_Main.UpdateClientInformationToolStripMenuItem.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = "Profile Client"
        Forms.Frm_LookUp.B_Search.PerformClick()
        Dim Profile = Forms.Frm_Accounts_Client_New
        Assert.True(Profile.Visible)
        Profile.DTP_DOB.Value = New Date(1985, 7, 14)
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            Profile.B_Update.PerformClick()
        End Using
        Assert.Equal({New Date(2023, 2, 10), New Date(1985, 7, 14)}, Table("select Active_Date,DOB from Clients where ID=@P0", Client_ID).Rows(0).ItemArray.Select(Function(Value) CDate(Value).Date))
    End Sub

    <Fact>
    Public Sub A_bank_account_PV_line_taken_off_or_left_unsaved_goes_back_to_the_account_and_out_of_the_voucher()
        Dim Client_ID = New_Client("Cheque Payee", 0)
        ' The bank starts at 500, and adding a line takes its amount off the bank at once, before
        ' the voucher is saved.
        Scalar("insert into Setup_Accounts (Account,Balance,Delete_Flag) values ('Line Bank',500,'0')")
        Dim Bank = "select Balance from Setup_Accounts where Account='Line Bank'"
        Sign_In()

        ' The first pass adds two lines, 100 and 50, takes off the 100 and saves; the second adds
        ' 30 and closes unsaved. Both passes must leave the bank at 450.
        For Each Amounts In {({"100", "50"}), ({"30"})}
            ' A voucher form finds its lines by the second it opened in, so each voucher here
            ' opens in a new second.
            Next_Second()
            Forms.Frm_Main.NewPaymentVoucherToolStripMenuItem1.PerformClick()
            Forms.Frm_LookUp.T_LookUp.Text = "Cheque Payee"
            Forms.Frm_LookUp.B_Search.PerformClick()
            Dim Voucher = Forms.Frm_Accounts_Client_Payment_Voucher
            Voucher.RB_Bank_Account.Checked = True
            Voucher.CB_Account.SelectedItem = "Line Bank"
            For Each Amount In Amounts
                Voucher.T_AMOUNT_usd.Text = Amount
                Voucher.T_ChequeNum.Text = "4455"
                Voucher.CB_Bank.Text = "Test Bank"
                Voucher.B_Add.PerformClick()
            Next
            If Amounts.Length = 2 Then
                ' The 100 line is taken off: it leaves the voucher and goes back to the bank.
                Assert.Equal(350.0, CDbl(Scalar(Bank)))
                ' The first box, taking off the clicked line, is answered Yes; every later one,
                ' including those on saving, is answered No.
                Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.No)
                    ' Clicking the first row takes off the 100 line, so one line remains (RowCount
                    ' 2) and the bank goes from 350 back to 450.
                    Click(Voucher.DG_PMT)
                    Assert.Equal(2, Voucher.DG_PMT.RowCount)
                    Assert.Equal(450.0, CDbl(Scalar(Bank)))
                    Voucher.B_Save_Close.PerformClick()
                End Using
                ' Only the 50 line was saved, so the client goes from 0 to 50.
                Assert.Equal(50.0, CDbl(Scalar("select Account_Balance from Clients where ID=@P0", Client_ID)))
            Else
                ' A voucher closed unsaved gives its line back.
                Assert.Equal(420.0, CDbl(Scalar(Bank)))
                Voucher.Close()
            End If
            Assert.Equal(450.0, CDbl(Scalar(Bank)))
        Next
    End Sub

    <Fact>
    Public Sub A_supplier_PV_bank_line_needs_its_account_and_goes_back_to_it_when_taken_off_or_left_unsaved()
        New_Supplier("Bank House")
        Scalar("insert into Setup_Accounts (Account,Balance,Delete_Flag) values ('Supplier Bank',500,'0')")
        Dim Bank = "select Balance from Setup_Accounts where Account='Supplier Bank'"
        Sign_In()

        ' The supplier's voucher follows the same bank rules: 500 at the start, each listed line
        ' taken off at once.
        Dim Voucher = Open_Supplier_PV("Bank House")
        Voucher.RB_Bank_Account.Checked = True
        Voucher.RB_Gold_Cheque.Checked = True
        Voucher.T_AMOUNT_usd.Text = "100"
        Voucher.T_Amount_Gold.Text = "2"
        Voucher.T_ChequeNum.Text = "5566"
        Voucher.CB_Bank.Text = "Test Bank"
        ' With no bank account picked, adding the line shows exactly one box, which Single checks,
        ' and lists nothing, so RowCount stays 1.
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Voucher.B_Add.PerformClick()
            Assert.Contains("Bank Account is mandatory", Box.Texts.Single())
        End Using
        Assert.Equal(1, Voucher.DG_PMT.RowCount)
        Voucher.CB_Account.SelectedItem = "Supplier Bank"
        Voucher.B_Add.PerformClick()
        Voucher.RB_Cheque.Checked = True
        Voucher.T_AMOUNT_usd.Text = "50"
        Voucher.T_ChequeNum.Text = "5567"
        Voucher.CB_Bank.Text = "Test Bank"
        Voucher.B_Add.PerformClick()
        ' The 100 gold-cheque line and the 50 cheque line both come off the bank: 500 - 150 = 350.
        ' The 2 of gold does not touch this balance.
        Assert.Equal(350.0, CDbl(Scalar(Bank)))

        ' The 100 line is taken off, then the voucher is closed unsaved: both go back to the bank.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            Click(Voucher.DG_PMT)
        End Using
        Assert.Equal(2, Voucher.DG_PMT.RowCount)
        Assert.Equal(450.0, CDbl(Scalar(Bank)))
        ' Closing unsaved returns the remaining 50 as well, so the bank is back at 500.
        Voucher.Close()
        Assert.Equal(500.0, CDbl(Scalar(Bank)))
    End Sub

    <Fact>
    Public Sub A_supplier_or_client_PV_keeps_the_source_of_its_listed_lines_and_pays_them_from_it()
        New_Supplier("Safe House")
        New_Client("Safe Client", 0)
        ' The safe starts at 1000; the supplier voucher takes 200 and the client voucher 300, so
        ' it ends at 500.
        Scalar("update Funds set Safe_Usd=1000")
        Dim Safe = "select top 1 Safe_Usd from Funds order by ID desc"
        Sign_In()

        Dim Voucher = Open_Supplier_PV("Safe House")
        Voucher.RB_Safe.Checked = True
        Voucher.RB_Cash.Checked = True
        Voucher.T_AMOUNT_usd.Text = "200"
        Voucher.B_Add.PerformClick()
        ' A listed line fixes the source, so the bank account cannot be picked for it.
        Assert.False(Voucher.GB_Payment_Source.Enabled)
        ' The boxes shown on saving are all answered No, and the voucher is still saved, as the
        ' safe's balance shows.
        Using Box As New MessageBoxAnswerer(DialogResult.No)
            Voucher.B_Save_Close.PerformClick()
        End Using
        Assert.Equal(800.0, CDbl(Scalar(Safe)))

        Next_Second()
        Forms.Frm_Main.NewPaymentVoucherToolStripMenuItem1.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = "Safe Client"
        Forms.Frm_LookUp.B_Search.PerformClick()
        Dim Client_Voucher = Forms.Frm_Accounts_Client_Payment_Voucher
        Client_Voucher.RB_Safe.Checked = True
        Client_Voucher.RB_Cash.Checked = True
        Client_Voucher.T_AMOUNT_usd.Text = "300"
        Client_Voucher.B_Add.PerformClick()
        Assert.False(Client_Voucher.GB_Payment_Source.Enabled)
        Using Box As New MessageBoxAnswerer(DialogResult.No)
            Client_Voucher.B_Save_Close.PerformClick()
        End Using
        Assert.Equal(500.0, CDbl(Scalar(Safe)))
    End Sub

    Friend Shared Function New_Client(Name As String, Balance As Double) As String
        ' Every client gets the same fixed mobile and address; only the name and balance differ.
        Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Address,Delete_Flag,Block_Client) values ('Mr',@P0,@P1,'70111222','Beirut','0','0')", Name, Balance)
        ' Setting the LBP rate to 90,000 every time makes 4,500,000 LBP worth 50 USD in any test.
        ' Gold rates are reset on every row of Exchange_Rates too.
        Scalar("update Exchange_Rates set LBP_Rate_Buy=90000, LBP_Rate_Sell=90000, Gold_Buying_18K=60, Gold_Buying_18K_Real=65")
        ' Scalar's result is compared as text. 'Test Bank' is added only when no bank exists, so
        ' repeated calls never add it twice.
        If Scalar("select count(*) from Setup_Bank") = "0" Then Scalar("insert into Setup_Bank (Bank) values ('Test Bank')")
        ' The ID is found by name, so each test gives its clients names of their own.
        Return Scalar("select ID from Clients where Name=@P0", Name)
    End Function

    Friend Shared Function New_Supplier(Name As String) As String
        ' A 'Stock' supplier that starts at 1000 and 0 gold; the re-print screen lists such
        ' suppliers' vouchers.
        Scalar("insert into Suppliers (Name,Type,Mobile,Account_Balance,Account_Balance_Gold,Delete_Flag) values (@P0,'Stock','70999888',1000,0,'0')", Name)
        Return Scalar("select ID from Suppliers where Name=@P0", Name)
    End Function

    ''' <summary>
    ''' Accounts > Clients > New Payment Voucher: cash with LBP and a cheque from the cashier, or only
    ''' a cheque from the bank account given. Returns its lines.
    ''' </summary>
    Friend Shared Function Client_PV(Client As String, Optional Account As String = Nothing) As Integer
        Next_Second()
        Forms.Frm_Main.NewPaymentVoucherToolStripMenuItem1.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = Client
        Forms.Frm_LookUp.B_Search.PerformClick()
        Dim Voucher = Forms.Frm_Accounts_Client_Payment_Voucher
        ' With no account given, the voucher gets a cash line of 150 USD + 4,500,000 LBP (200 at
        ' the rate New_Client sets) before the cheque; with an account it gets the bank-account
        ' cheque only.
        If Account Is Nothing Then
            Voucher.RB_Cashier.Checked = True
            Voucher.RB_Cash.Checked = True
            Voucher.T_AMOUNT_usd.Text = "150"
            Voucher.T_Amount_LBP.Text = "4500000"
            Voucher.B_Add.PerformClick()
        Else
            Voucher.RB_Bank_Account.Checked = True
            Voucher.CB_Account.SelectedItem = Account
        End If
        Voucher.RB_Cheque.Checked = True
        Voucher.T_AMOUNT_usd.Text = "100"
        Voucher.T_ChequeNum.Text = "778899"
        Voucher.CB_Bank.Text = "Test Bank"
        Voucher.B_Add.PerformClick()
        ' Assigning to the function's name sets its result yet lets the save below still run: 2
        ' lines on the cashier path, 1 on the bank path.
        Client_PV = Voucher.DG_PMT.RowCount - 1
        ' Every box on saving is answered Yes.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            Voucher.B_Save_Close.PerformClick()
        End Using
    End Function

    ''' <summary>Suppliers > New Payment Voucher in cash from the cashier; returns its number.</summary>
    Friend Shared Function Supplier_PV(Supplier As String, Amount As Double) As String
        ' Saved in cash from the cashier, with every box on saving answered No.
        Dim Voucher = Open_Supplier_PV(Supplier)
        Voucher.RB_Cashier.Checked = True
        Voucher.RB_Cash.Checked = True
        Voucher.T_AMOUNT_usd.Text = CStr(Amount)
        Voucher.B_Add.PerformClick()
        Using Box As New MessageBoxAnswerer(DialogResult.No)
            Voucher.B_Save_Close.PerformClick()
        End Using
        ' The highest receipt number across all suppliers is taken, which is this voucher's only
        ' while it is the newest.
        Return Scalar("select max(Receipt_Number) from Supplier_Payment_Details")
    End Function

    ''' <summary>Suppliers > New Payment Voucher for the supplier named.</summary>
    Private Shared Function Open_Supplier_PV(Supplier As String) As Global.SyriLix.Frm_Accounts_Supplier_Payment
        ' Returns the form's default instance, already holding the picked supplier, for the caller
        ' to fill and save or close.
        Next_Second()
        Forms.Frm_Main.NewPaymentVoucherToolStripMenuItem.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = Supplier
        Forms.Frm_LookUp.B_Search.PerformClick()
        Return Forms.Frm_Accounts_Supplier_Payment
    End Function

    ''' <summary>The Buy toolbar button: 10 g of 18K for 600, printed.</summary>
    Friend Shared Sub Gold_Purchase(Client As String)
        Next_Second()
        Forms.Frm_Main.TB_Buy.PerformClick()
        Dim Purchase = Forms.Frm_Operations_Buy_Gold
        ' Button1 opens the client lookup, and Button4 lists the item once its type, weight and
        ' price are set.
        Purchase.Button1.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = Client
        Forms.Frm_LookUp.B_Search.PerformClick()
        Purchase.CB_Stock_Type.SelectedItem = "18K"
        Purchase.T_Description.Text = "Bracelet"
        Purchase.T_Weight.Text = "10"
        Purchase.T_Buying_Price.Text = "600"
        Purchase.Button4.PerformClick()
        ' The first box on saving gets OK and every later one gets No.
        Using Box As New MessageBoxAnswerer(DialogResult.OK, DialogResult.No)
            Purchase.B_Save.PerformClick()
        End Using
    End Sub

    ''' <summary>Accounts > Clients > New Receipt Voucher of 100, in cash or by card.</summary>
    Friend Shared Sub Receipt_Voucher(Client As String, Card As Boolean)
        Next_Second()
        Forms.Frm_Main.NewReceiptVoucherToolStripMenuItem.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = Client
        Forms.Frm_LookUp.B_Search.PerformClick()
        Dim Voucher = Forms.Frm_Accounts_Client_Receipt_Voucher
        If Card Then
            ' A card receipt needs the VISA card type; VoucherCancelTests ties VISA to the 'Card
            ' Bank' account at a rate of 2.
            Voucher.RB_Credit_Card.Checked = True
            Voucher.CB_Card_Type.SelectedItem = "VISA"
        Else
            Voucher.RB_Cash.Checked = True
        End If
        Voucher.T_AMOUNT_usd.Text = "100"
        Voucher.B_Add.PerformClick()
        Using Box As New MessageBoxAnswerer(DialogResult.No)
            Voucher.B_Save_Close.PerformClick()
        End Using
    End Sub

    ''' <summary>The rows the screen lists for client RVs, client PVs, supplier PVs and gold purchases.</summary>
    Friend Shared Function Listed(Screen As Global.SyriLix.Frm_Operations_Adjustment_RV_PV) As Integer()
        ' Each kind is checked in turn and reloaded, so the counts come back in this order and the
        ' gold-purchase option is left checked.
        Return {Screen.RB_C_RV, Screen.RB_C_PV, Screen.RB_S_PV, Screen.RB_Gold_Purchase}.Select(
            Function(Kind)
                Kind.Checked = True
                Screen.B_Load_Details.PerformClick()
                ' One less than RowCount, the same count of listed rows used elsewhere in these
                ' tests.
                Return Screen.DG.RowCount - 1
            End Function).ToArray()
    End Function

    ''' <summary>
    ''' A voucher's form finds its lines by the second it opened in, so a person's next voucher
    ''' opens a second later at the least; so do the tests'.
    ''' </summary>
    Private Shared Sub Next_Second()
        ' A full second ensures the next form opens in a later second than the last.
        Threading.Thread.Sleep(1000)
    End Sub

    ''' <summary>Clicks the first row of a grid, or the row whose voucher number (column 1) is given.</summary>
    Friend Shared Sub Click(Grid As DataGridView, Optional Number As String = Nothing)
        ' With no number, the first row is used. With a number, Single throws unless exactly one
        ' row's column 1 matches it. Convert.ToString turns an empty cell into "", so empty cells
        ' never match.
        Dim Row = If(Number Is Nothing, 0, Grid.Rows.Cast(Of DataGridViewRow).Single(Function(R) Convert.ToString(R.Cells(1).Value) = Number).Index)
        Click_Row(Grid, Row)
    End Sub

    ''' <summary>
    ''' xUnit disposes each test's class instance after that test, so Close_Forms runs after every
    ''' test, whether it passed or failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class

''' <summary>The cancel screen and Transaction Details, on a database of their own: they list every voucher of the day.</summary>
Public Class VoucherCancelTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    ''' <summary>
    ''' The class fixture is per test class, so this class gets its own SqlServerFixture apart from
    ''' PaymentVoucherTests'.
    ''' </summary>
    Public Sub New(Database As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub The_cancel_screen_lists_each_voucher_and_cancelling_it_reverses_what_it_posted()
        Dim Client_ID = PaymentVoucherTests.New_Client("Cancel Client", 0)
        Dim Supplier_ID = PaymentVoucherTests.New_Supplier("Cancel House")
        ' 'Card Bank' starts at 0. The bank-account client voucher and the VISA card receipt both
        ' touch it, and cancelling must bring it back to 0.
        Scalar("insert into Setup_Accounts (Account,Balance,Delete_Flag) values ('Card Bank',0,'0')")
        Scalar("insert into Setup_Cards_Type (Card_Type,Rate,A_ID) select 'VISA',2,ID from Setup_Accounts where Account='Card Bank'")
        ' The safe and cashier funds are read before any voucher, so the last assert can require
        ' every one of them back as it was.
        Dim Funds = "select top 1 Safe_Usd,Safe_Gold_18K,Cashier_Usd,Safe_Cheques,Cashier_Cheques from Funds order by ID desc"
        Dim Before = Table(Funds).Rows(0).ItemArray.Select(Function(Value) CDbl(Value)).ToArray()
        Sign_In()

        PaymentVoucherTests.Receipt_Voucher("Cancel Client", False)
        PaymentVoucherTests.Receipt_Voucher("Cancel Client", True)
        PaymentVoucherTests.Client_PV("Cancel Client")
        PaymentVoucherTests.Client_PV("Cancel Client", "Card Bank")
        PaymentVoucherTests.Supplier_PV("Cancel House", 100)
        PaymentVoucherTests.Gold_Purchase("Cancel Client")

        ' Transaction Details lists the same rows as the cancel screen, without cancelling.
        Forms.Frm_Main.MI_Reports_Trans_Details.PerformClick()
        Dim Details = Forms.Frm_Operations_Adjustment_RV_PV
        ' Rows are listed per line, not per voucher: two receipts, the client vouchers' 2 + 1
        ' lines, one supplier voucher and one gold purchase.
        Assert.Equal({2, 3, 1, 1}, PaymentVoucherTests.Listed(Details))
        Details.Close()

        ' The cancel screen is the same form type, reached from another menu item, which is why
        ' the details screen was closed first.
        Forms.Frm_Main.CancelRVPVToolStripMenuItem.PerformClick()
        Dim Cancel = Forms.Frm_Operations_Adjustment_RV_PV
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            For Each Kind In {Cancel.RB_C_RV, Cancel.RB_C_PV, Cancel.RB_S_PV, Cancel.RB_Gold_Purchase}
                Kind.Checked = True
                Cancel.B_Load_Details.PerformClick()
                ' VB reads the loop's upper bound once, so the first row is clicked RowCount - 1
                ' times, once per listed row; for the client vouchers, RowCount 4 gives 3 clicks.
                For Row = 2 To Cancel.DG.RowCount
                    PaymentVoucherTests.Click(Cancel.DG)
                Next
            Next
        End Using
        Assert.Equal({0, 0, 0, 0}, PaymentVoucherTests.Listed(Cancel))

        ' Client 0 again after cancelling 200 received, 400 paid and the 600 gold purchase;
        ' supplier back to 1000 after cancelling the 100.
        Assert.Equal(0.0, CDbl(Scalar("select Account_Balance from Clients where ID=@P0", Client_ID)))
        Assert.Equal(1000.0, CDbl(Scalar("select Account_Balance from Suppliers where ID=@P0", Supplier_ID)))
        Assert.Equal(0.0, CDbl(Scalar("select Balance from Setup_Accounts where Account='Card Bank'")))
        ' Each of the five fund balances in the latest Funds row must equal its value before the
        ' vouchers.
        Assert.Equal(Before, Table(Funds).Rows(0).ItemArray.Select(Function(Value) CDbl(Value)).ToArray())
    End Sub

    ''' <summary>
    ''' Closes what each test left open, in the same way as PaymentVoucherTests.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
