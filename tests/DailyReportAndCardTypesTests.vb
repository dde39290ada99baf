''' <summary>The daily sales report, and the card types that the vouchers offer.</summary>
Public Class DailyReportAndCardTypesTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    Public Sub New(Database As SqlServerFixture)
        ' Sign_In runs for every test, since xUnit builds a new instance of this class each time.
        Sign_In()
    End Sub

    <Fact>
    Public Sub The_daily_report_shows_the_days_sales_by_counter_and_employee_as_the_sales_report_totals_them()
        ' Sell finds this client by name, so it must exist before any sale is written.
        Scalar("insert into Clients (Name,Account_Balance,Delete_Flag) values ('Daily Client',0,'0')")
        Dim Sold = Now
        ' A gold sale (10 g at 42 of cost a gram) by ALI at counter 1 and a stock sale by RANA at counter 2.
        Sell(1, Sold, "1", "ALI", "GOLD STOCK", 500, 10, 2, 40)
        Sell(2, Sold, "2", "RANA", "STOCK", 300, 0, 120, 0)
        ' Yesterday's sale of 999 must stay out of both reports' totals for today.
        Sell(3, Sold.AddDays(-1), "1", "ALI", "STOCK", 999, 0, 1, 0)

        Dim Daily = Forms.Frm_Reports_Sales_Report_Daily
        Daily.Show()
        Daily.DTP_Date.Value = Sold
        Daily.B_Load_Report.PerformClick()
        Dim Rows = CType(Daily.DG.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(Row) $"{Row("Counter")} {Row("Employee")} {Row("Sales")} {Row("Revenue")}")
        ' One row is shown for each counter and employee, and the totals add up to 500 + 300 = 800
        ' in sales and 80 + 180 = 260 in revenue.
        Assert.Equal({"1 ALI 500 80", "2 RANA 300 180"}, Rows)
        Assert.Equal({"800.00", "260.00"}, {Daily.T_Total_Sales.Text, Daily.T_Total_Revenue.Text})

        Dim Sales = Forms.Frm_Reports_Sales
        Sales.Show()
        Sales.DTP_From.Value = Sold
        Sales.DTP_TO.Value = Sold
        Sales.RB_All_Stock.Checked = True
        ' The sales report covers the same single day across all stock types, so its total must
        ' equal the daily report's 800.00.
        Sales.B_Load_Details.PerformClick()
        Assert.Equal(Daily.T_Total_Sales.Text, Sales.T_Total_Sales.Text)
    End Sub

    <Fact>
    Public Sub A_card_type_set_up_here_is_offered_for_card_payments()
        ' An account is needed because a card type is stored against an account's ID.
        Scalar("insert into Setup_Accounts (Account,Balance,Delete_Flag) values ('Bank A',0,'0')")
        Dim Setup = Forms.Frm_Setup_Cards_Type
        Setup.Show()
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Setup.Button1.PerformClick()
            ' The first click with every field empty is refused with exactly one message.
            Assert.Contains("Card Type can not be Empty", Box.Texts.Single())
            Setup.T_Card_Type.Text = "VISA"
            Setup.T_Rate.Text = "2.5"
            Setup.CB_Account.SelectedItem = "Bank A"
            Setup.Button1.PerformClick()
        End Using
        ' The join on A_ID checks that the card type was stored against Bank A's ID, with its
        ' rate.
        Assert.Equal("VISA 2.5 Bank A", Scalar("select Card_Type+' '+cast(Rate as nvarchar)+' '+Account from Setup_Cards_Type CT, Setup_Accounts SA where SA.ID=CT.A_ID"))

        Dim Voucher = Forms.Frm_Accounts_Client_Receipt_Voucher
        Voucher.Show()
        Assert.Contains("VISA", Voucher.CB_Card_Type.Items.Cast(Of Object).Select(Function(Item) Item.ToString()))
    End Sub

    ''' <summary>
    ''' Each sale writes one head and one detail line of quantity 1 with no discount, so Total_Price
    ''' and Final_Price both equal Price, and O_ID serves as the invoice number too.
    ''' </summary>
    Private Shared Sub Sell(O_ID As Integer, Sold As Date, Counter As String, Employee As String, Stock_Type As String, Price As Double, Weight As Double, Cost As Double, Cost_Gram As Double)
        Scalar("insert into Order_Main (O_ID,I_ID,O_Date,O_Status,Counter,Employee,C_ID,Delete_Flag) select @P0,@P0,@P1,'1',@P2,@P3,ID,'0' from Clients where Name='Daily Client'", O_ID, Sold, Counter, Employee)
        Scalar("insert into Order_Details (O_ID,Entry_Date,Ref_Number,Description,Price,Qty,Total_Price,Item_Discount,Final_Price,Cost_Price,Cost_Price_Gram,Weight_Gold,Stock_Type,Employee,Counter,Delete_Flag) values (@P0,@P1,'X','Item',@P2,1,@P2,0,@P2,@P3,@P4,@P5,@P6,@P7,@P8,'0')", O_ID, Sold, Price, Cost, Cost_Gram, Weight, Stock_Type, Employee, Counter)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
