''' <summary>
''' The client receipt voucher, opened from the client lookup as Accounts > Clients > New Receipt
''' Voucher does, against the SQL Server stand-in; and the amounts in words printed on vouchers.
''' </summary>
Public Class ReceiptVoucherTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable


    ''' <summary>
    ''' The constructor only takes the shared database; each test signs in as it needs.
    ''' </summary>
    Public Sub New(Database As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub A_receipt_credits_the_clients_balance_statement_and_cashier()
        Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Address,Delete_Flag,Block_Client) values ('Mr','Receipt Client',500,'70111222','Beirut','0','0')")
        ' At 90,000 LBP a dollar, the 4,500,000 LBP entered is worth 50 USD.
        Scalar("update Exchange_Rates set LBP_Rate_Sell=90000")
        Dim Client_ID = Scalar("select ID from Clients where Name='Receipt Client'")
        ' OK answers any box shown while logging in as SUPPORT.
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Forms.Frm_Login.Show()
            Forms.Frm_Login.T_USER.Text = "SUPPORT"
            Forms.Frm_Login.t_password.Text = "support"
            Forms.Frm_Login.B_Login.PerformClick()
        End Using

        ' The menu opens the client lookup, and searching a name opens the voucher for that
        ' client.
        Forms.Frm_Main.NewReceiptVoucherToolStripMenuItem.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = "Receipt Client"
        Forms.Frm_LookUp.B_Search.PerformClick()

        Dim Voucher = Forms.Frm_Accounts_Client_Receipt_Voucher
        Assert.True(Voucher.Visible)
        Voucher.RB_Cash.Checked = True
        Voucher.T_AMOUNT_usd.Text = "150"
        Voucher.T_Amount_LBP.Text = "4500000"
        Voucher.B_Add.PerformClick()
        ' Single checks that saving shows exactly one box, the print question, which Yes answers.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            Voucher.B_Save_Close.PerformClick()
            Assert.Contains("Are you Sure you want to Print?", Box.Texts.Single())
        End Using

        ' 150 USD and 4,500,000 LBP at 90,000 make 200, received as receipt 1.
        Assert.Equal(300.0, CDbl(Scalar("select Account_Balance from Clients where ID=@ID", Client_ID)))
        ' The client must have exactly one statement row after the receipt.
        Dim Statement = Table("select Credit,Balance_Before,Balance_After,R_ID from Client_Statement where C_ID=@ID", Client_ID).Rows.Cast(Of DataRow).Single()
        ' Credit 200 takes the balance from 500 to 300 on receipt 1, with every value compared as
        ' a Double.
        Assert.Equal({200.0, 500.0, 300.0, 1.0}, Statement.ItemArray.Select(Function(Value) CDbl(Value)))
        ' The latest Funds row has the whole 200 in USD, the LBP part included after conversion.
        Assert.Equal(200.0, CDbl(Scalar("select top 1 Cashier_Usd from Funds order by ID desc")))
        ' The configured counter "1" prints on the manager receipt.
        Assert.Equal("Two Hundred US Dollars", Scalar("select Invoice_txt from Z_Receipt_Manager where RV_id=1"))
    End Sub

    <Fact>
    Public Sub A_scanned_client_and_sales_order_open_the_receipt_voucher_and_a_scan_that_finds_nothing_says_so()
        Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Address,Delete_Flag,Block_Client) values ('Mr','Barcode Client',40,'70111222','Beirut','0','0')")
        Dim Client_ID = Scalar("select ID from Clients where Name='Barcode Client'")
        ' Order 77 has 500 remaining and 200 paid, and the voucher shows "Remaining = $300" (500 −
        ' 200).
        Scalar("insert into Order_Main (I_ID,C_ID,Rem_Amount,Paid_Amount) values (77,@ID,500,200)", Client_ID)
        Sign_In()

        Forms.Frm_Main.ClientReceiptVoucherToolStripMenuItem.PerformClick()
        Dim Lookup = Forms.Frm_Lookup_Barcode
        ' A client barcode is "1000" followed by the client's ID.
        Scan(Lookup.T_Barcode1, "1000" & Client_ID)
        Assert.Equal("Barcode Client", Lookup.L_Name.Text)
        ' A client ID with no client is shown, and barcode 2 no longer takes the last client's name.
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Scan(Lookup.T_Barcode1, "1000999")
            Assert.Single(Box.Texts)
        End Using
        ' After the failed scan, the order barcode box is disabled until a client is found again.
        Assert.False(Lookup.T_Barcode2.Enabled)
        Scan(Lookup.T_Barcode1, "1000" & Client_ID)
        ' An order number with no order is shown too, and the next scan still reads.
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            ' An order barcode is "300" followed by the order number; order 999 does not exist.
            Scan(Lookup.T_Barcode2, "300999")
            Assert.Single(Box.Texts)
        End Using
        ' A scan of order 77 opens the voucher for the client found before.
        Scan(Lookup.T_Barcode2, "30077")

        Dim Voucher = Forms.Frm_Accounts_Client_Receipt_Voucher
        Assert.True(Voucher.Visible)
        Assert.Equal({"Barcode Client", Client_ID, "Remaining = $300"}, {Voucher.T_Client_NAME.Text, Voucher.T_C_ID.Text, Voucher.L_Remaining_Amount.Text})
    End Sub

    ''' <summary>A barcode read into the box, ended by the Enter the scanner sends.</summary>
    Private Shared Sub Scan(Box As TextBox, Barcode As String)
        Box.Text = Barcode
        ' Press_Enter sends the Enter that ends the scan.
        Press_Enter(Box)
    End Sub

    <Fact>
    Public Sub Amounts_are_written_in_words_with_the_currency_names()
        Dim USD As New Global.SyriLix.CurrencyInfo(Global.SyriLix.CurrencyInfo.Currencies.USD)
        ' Zero is written out, and the plural currency name is kept.
        Assert.Equal("Zero US Dollars", New Global.SyriLix.ToWord(0D, USD).ConvertToEnglish())
        Assert.Equal("Seventy-Five US Dollars", New Global.SyriLix.ToWord(75D, USD).ConvertToEnglish())
        ' One dollar takes the singular, and the five hundredths are written as cents.
        Assert.Equal("One US Dollar and Five Cents", New Global.SyriLix.ToWord(1.05D, USD).ConvertToEnglish())
        Assert.Equal("Twelve Thousand Three Hundred Forty-Five US Dollars and Sixty-Seven Cents", New Global.SyriLix.ToWord(12345.67D, USD).ConvertToEnglish())
        ' Zero groups are skipped, so 2,000,100 reads "Two Million One Hundred".
        Assert.Equal("Two Million One Hundred US Dollars", New Global.SyriLix.ToWord(2000100D, USD).ConvertToEnglish())
    End Sub

    Private Shared Function Table(sql As String, Optional ID As String = "") As DataTable
        Dim Result As New DataTable
        Using adp As New SqlDataAdapter(sql, Configuration.ConfigurationManager.AppSettings.Get(0))
            ' @ID is added whether or not the query uses it, so queries without parameters run
            ' through here too.
            adp.SelectCommand.Parameters.AddWithValue("@ID", ID)
            adp.Fill(Result)
        End Using
        Return Result
    End Function

    Private Shared Function Scalar(sql As String, Optional ID As String = "") As String
        Dim Result = Table(sql, ID)
        ' No rows gives an empty string, and otherwise the first cell of the first row is
        ' returned, with Convert.ToString turning a DBNull into an empty string as well.
        Return If(Result.Rows.Count = 0, "", Convert.ToString(Result.Rows(0)(0)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The forms are closed after each test so the next test's default instances start fresh.
        Close_Forms()
    End Sub
End Class
