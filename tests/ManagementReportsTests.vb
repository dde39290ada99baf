''' <summary>
''' The Adjustments Report, Gold Stock Movement's two prints, the Gold Stock Summary's print, the
''' Sales Report's views and the Client Details report, opened from Frm_Main's menus against the
''' SQL Server stand-in.
''' </summary>
Public Class ManagementReportsTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    Public Sub New(Database As SqlServerFixture)
        ' xUnit builds the class for each test, so every test starts signed in as SUPPORT through
        ' the default Sign_In.
        Sign_In()
    End Sub

    <Fact>
    Public Sub The_adjustments_report_shows_who_made_each_adjustment()
        ' Client_Adjustment opens Adjustment New for a new client with a balance of 100.
        Dim Adjustment = Client_Adjustment("Adjusted Client")
        Adjustment.RB_DR.Checked = True
        Adjustment.T_Amount.Text = "25"
        Adjustment.T_Reason.Text = "Rounding"
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Adjustment.B_Save_Close.PerformClick()
            Assert.Contains("Adjustment Saved Successfully", Box.Texts.Single())
        End Using

        Forms.Frm_Main.MI_Reports_Adjustments.PerformClick()
        Forms.Frm_Reports_Adjustments.B_Search.PerformClick()
        Dim Row = Forms.Frm_Reports_Adjustments.DG.Rows(0)
        ' Cells are read by column name. "Adjusted by" must name SUPPORT, the user signed in by
        ' the constructor.
        Assert.Equal({"Adjusted Client", "Rounding", "SUPPORT"}, {"Name", "Adjustment Reason", "Adjusted by"}.Select(Function(Column) Row.Cells(Column).Value.ToString()))
    End Sub

    <Fact>
    Public Sub An_adjustment_whose_type_changes_after_its_client_needs_its_supplier()
        Dim Adjustment = Client_Adjustment("Switched Client")
        ' The type moves to a supplier type after a client has already been looked up, so no
        ' supplier is chosen.
        Adjustment.CB_Type.SelectedItem = "Supplier - USD"
        Adjustment.RB_DR.Checked = True
        Adjustment.T_Amount.Text = "25"
        Adjustment.T_Reason.Text = "Rounding"
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Adjustment.B_Save_Close.PerformClick()
            ' Trim is applied because the shown text may carry surrounding spaces.
            Assert.Equal("Supplier is mandatory", Box.Texts.Single().Trim())
        End Using
        ' The refused save must leave no row under the number the form holds.
        Assert.Equal("0", Scalar("select count(*) from Adjustments where A_ID=@P0", Adjustment.A_ID))
    End Sub

    <Fact>
    Public Sub An_adjustment_takes_its_number_and_bank_balance_as_they_stand_at_save()
        Dim Adjustment = Client_Adjustment("Late Client")
        ' Another user saves an adjustment under the number that this form saw when it opened.
        Scalar("insert into Adjustments (A_ID,Adjustment_Type,Debit,Credit,Reason) values (@P0,'Client - USD',5,0,'Other user')", Adjustment.A_ID)
        Adjustment.RB_DR.Checked = True
        Adjustment.T_Amount.Text = "25"
        Adjustment.T_Reason.Text = "Late save"
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Adjustment.B_Save_Close.PerformClick()
        End Using
        ' The late save must get a number of its own rather than the one the form saw at open.
        Dim Number = Scalar("select A_ID from Adjustments where Reason='Late save'")
        Assert.Equal("1", Scalar("select count(*) from Adjustments where A_ID=@P0", Number))
        ' The client statement row points to that same new number.
        Assert.Equal(Number, Scalar("select R_ID from Client_Statement where Remarks='Late save'"))

        ' Another user moves the bank account's balance from 100 to 150 after it was picked here.
        Scalar("insert into Setup_Accounts (Account,Balance,Delete_Flag) values ('Adjusted Bank',100,'0')")
        Forms.Frm_Main.AdjustmentNewToolStripMenuItem.PerformClick()
        Adjustment = Forms.Frm_Operations_Adjustments_New
        Adjustment.CB_Type.SelectedItem = "Bank Account"
        Adjustment.B_Load.PerformClick()
        Forms.Frm_Lookup_Bank_Account.B_Search.PerformClick()
        ' The bank account row is picked by its ID in the lookup grid.
        PaymentVoucherTests.Click(Forms.Frm_Lookup_Bank_Account.DG, Scalar("select ID from Setup_Accounts where Account='Adjusted Bank'"))
        ' The balance changes after the pick and before the save.
        Scalar("update Setup_Accounts set Balance=150 where Account='Adjusted Bank'")
        Adjustment.RB_DR.Checked = True
        Adjustment.T_Amount.Text = "10"
        Adjustment.T_Reason.Text = "Bank fee back"
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Adjustment.B_Save_Close.PerformClick()
        End Using
        ' The save works from the current balance: 150 + 10 = 160, not 100 + 10.
        Assert.Equal("160", Scalar("select Balance from Setup_Accounts where Account='Adjusted Bank'"))
        ' The bank history records 150, the balance as it stood at save time, as the balance
        ' before.
        Assert.Equal("150", Scalar("select Balance_Before from Bank_History where Reference='Adjustment'"))
    End Sub

    <Fact>
    Public Sub Gold_stock_movements_prints_hold_each_movements_fields()
        ' The category and sub-category must exist for the report's filters to select them.
        Scalar("insert into Setup_Category (Category,Delete_Flag) values ('Chains','0')")
        Scalar("insert into Setup_Sub_Category (Sub_Category,C_ID,Delete_Flag) select 'Gold Chain',ID,'0' from Setup_Category where Category='Chains'")
        ' Two chains of 20 g in all enter the safe; one of 10 g goes on to the showroom.
        Scalar("insert into Stock_Trace (Image_File_Directory,Ref_Number,Description,Category,Sub_Category,Source,Cost_Price_USD,Qty,Weight_Gold,Qty_B,Weight_Gold_B,Last_Modified,Last_Modified_By,Qty_B_Stock,Weight_Gold_B_Stock) values " &
               "('','GC1','Chain GC1','Chains','Gold Chain','NEW',100,2,20,0,0,@P0,'SUPPORT',0,0), ('','GC1','Chain GC1','Chains','Gold Chain','TRANSFER',100,0,0,1,10,@P1,'MANAGER',1,10)", Date.Now.AddMinutes(-2), Date.Now.AddMinutes(-1))
        Forms.Frm_Main.GoldStockMovementToolStripMenuItem.PerformClick()
        Dim Form = Forms.Frm_Reports_Gold_Stock_Movement
        Form.CB_S_Category.Text = "Chains"
        Form.CB_S_SubCategory.Text = "Gold Chain"
        ' The loaded view is filtered to Chains and Gold Chain before Button1 prints it.
        Form.B_Load_Report.PerformClick()
        Form.Button1.PerformClick()
        Assert.True(Forms.Frm_Print_Gold_Stock_Movement.Visible)
        ' Each printed row joins the fields named in Printed, in that order: ref, description,
        ' sub-category, source, the safe and showroom quantities and weights, and the user.
        Assert.Equal({"GC1 Chain GC1 Gold Chain NEW 2 20 0 0 SUPPORT", "GC1 Chain GC1 Gold Chain TRANSFER 0 0 1 10 MANAGER"}, Printed())

        ' With the category cleared again, the report covers every category.
        Form.CB_S_Category.Text = ""
        ' An empty category text removes the category filter.
        Form.B_Load_Report.PerformClick()
        ' Column 2 of the grid holds the reference number.
        Assert.Contains("GC1", Form.DG.Rows.Cast(Of DataGridViewRow).Select(Function(Row) CStr(Row.Cells(2).Value)))

        ' The showroom's movements, with the showroom's stock after each.
        Form.T_S_REF_NUMBER.Text = "GC1"
        ' Button3 loads the showroom movements of GC1.
        Form.Button3.PerformClick()
        Form.Button1.PerformClick()
        Assert.True(Forms.Frm_Print_Stock_Gold_Movement_Showroom.Visible)
        ' Only the transfer is printed. Its first quantity and weight show the showroom stock
        ' after it (1 and 10), where the trace row itself holds 0 and 0.
        Assert.Equal({"GC1 Chain GC1 Gold Chain TRANSFER 1 10 1 10 MANAGER"}, Printed())
    End Sub

    <Fact>
    Public Sub The_gold_stock_summary_prints_a_period_without_stock_as_empty()
        Forms.Frm_Main.GoldStockSummaryReportToolStripMenuItem.PerformClick()
        Dim Form = Forms.Frm_Reports_Gold_Stock_Summary
        ' The report covers January 2001, when there is no stock.
        Form.DTP_From.Value = New Date(2001, 1, 1)
        Form.DTP_TO.Value = New Date(2001, 1, 31)
        Form.B_Load_Report.PerformClick()
        Form.Button1.PerformClick()
        Assert.True(Forms.Frm_Print_Gold_Stock_Summary.Visible)
        ' With no stock in the period, Z_Stock has no rows, so the print is empty.
        Assert.Empty(Printed())
    End Sub

    <Fact>
    Public Sub The_sales_summarys_total_is_the_sum_of_the_orders_totals()
        ' Orders 1, 2 and 3 of 500, 700 and 800.
        For Each Order In {1, 2, 3}
            ' Each order uses its number as both O_ID and I_ID. Its total comes from the array at
            ' index Order - 1: 500, 700 and 800.
            Scalar("insert into Order_Main (O_ID,I_ID,O_Date,Total,Delete_Flag) values (@P0,@P0,@P1,@P2,'0')", Order, Date.Now, {500, 700, 800}(Order - 1))
        Next
        Forms.Frm_Main.SalesReportToolStripMenuItem.PerformClick()
        Forms.Frm_Reports_Sales.B_Load_Sales_Summary.PerformClick()
        ' 500 + 700 + 800 = 2000, compared in the Standard number format the form uses.
        Assert.Equal(Format(2000, "Standard"), Forms.Frm_Reports_Sales.T_Total_Sales.Text)
    End Sub

    <Fact>
    Public Sub A_sales_detail_row_opens_its_clients_statement_and_prints_its_employee()
        Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Address,Delete_Flag,Block_Client) values ('Mr','Detail Client',250,'70111222','Beirut','0','0')")
        Dim Client = Scalar("select ID from Clients where Name='Detail Client'")
        ' The sale is dated ten days back so it falls inside the chosen period.
        Dim Sold = Now.AddDays(-10)
        Scalar("insert into Order_Main (O_ID,I_ID,O_Date,C_ID,Employee,Delete_Flag) values (1,1,@P0,@P1,'ALI','0')", Sold, Client)
        Scalar("insert into Order_Details (O_ID,Entry_Date,Ref_Number,Description,Price,Qty,Total_Price,Item_Discount,Final_Price,Cost_Price,Cost_Price_Gram,Weight_Gold,Stock_Type,Employee,Delete_Flag) values (1,@P0,'R1','Ring',500,1,500,0,500,2,40,10,'GOLD STOCK','ALI','0')", Sold)
        Dim Form = Sales_Report(Sold, Sold)
        Form.B_Load_Details.PerformClick()
        ' Clicking a detail row brings up the option panel.
        Click_Row(Form.DG)
        Assert.True(Form.P_Option.Visible)
        ' Button1 opens the client statement for the row's client, by ID and name.
        Form.Button1.PerformClick()
        Assert.Equal({Client, "Detail Client"}, {Forms.Frm_Accounts_Client_Statement.T_Client_ID.Text, Forms.Frm_Accounts_Client_Statement.T_NAME.Text})

        Form.B_Print.PerformClick()
        ' The detail print writes one Z_Sales row with the line's description and employee.
        Assert.Equal("Ring ALI", Scalar("select Description+' '+Employee from Z_Sales"))

        ' The paid/remaining and per-month views have no print, as the category view.
        For Each Load In {Form.Button3, Form.Button4}
            Form.B_Load_Details.PerformClick()
            Load.PerformClick()
            Form.B_Print.PerformClick()
            ' In these views the print button is hidden, and clicking it anyway writes nothing.
            Assert.False(Form.B_Print.Visible)
        Next
        ' Z_Sales still holds the row from the detail print, so the hidden print did not overwrite
        ' it.
        Assert.Equal("Ring ALI", Scalar("select Description+' '+Employee from Z_Sales"))
    End Sub

    <Fact>
    Public Sub Printing_the_sales_details_of_a_period_without_sales_prints_an_empty_report()
        Dim Form = Sales_Report(New Date(2001, 1, 1), New Date(2001, 1, 31))
        Form.B_Load_Details.PerformClick()
        Form.B_Print.PerformClick()
        Assert.True(Forms.Frm_Print_Sales_Report.Visible)
        ' An empty period leaves Z_Sales with no rows, but the print form still opens.
        Assert.Equal("0", Scalar("select count(*) from Z_Sales"))
    End Sub

    <Fact>
    Public Sub The_sales_category_view_counts_each_line_once_when_orders_share_a_date()
        Scalar("insert into Clients (Name,Account_Balance,Delete_Flag) values ('Category Client',0,'0')")
        Scalar("insert into Setup_Category (Category,Other_Flag,Delete_Flag) values ('Bracelets','0','0')")
        Dim Sold = Now.AddDays(-11)
        ' Two orders of the same moment, a 500 and a 300 bracelet.
        For Each Order In {1, 2}
            ' Both orders get the same O_Date, so a join on date could match each line twice.
            Scalar("insert into Order_Main (O_ID,I_ID,O_Date,C_ID,Delete_Flag) select @P0,@P0,@P1,ID,'0' from Clients where Name='Category Client'", Order, Sold)
            Scalar("insert into Order_Details (O_ID,Entry_Date,Description,Qty,Final_Price,Weight_Gold,CT_ID,Stock_Type,Employee,Delete_Flag) select @P0,@P1,'Bracelet',1,@P2,@P3,ID,'GOLD STOCK','ALI','0' from Setup_Category where Category='Bracelets'", Order, Sold, {500, 300}(Order - 1), {5, 3}(Order - 1))
        Next
        Dim Form = Sales_Report(Sold, Sold)
        Form.Button2.PerformClick()
        ' Both lines share one category, so the view must return exactly one row.
        Dim Row = CType(Form.DG.DataSource, DataTable).Rows.Cast(Of DataRow).Single()
        ' Price is 500 + 300 = 800 and gold is 5 + 3 = 8; each line is counted once.
        Assert.Equal({"Bracelets", "800", "8"}, {Row("Category"), Row("Price"), Row("Gold")}.Select(Function(Value) Value.ToString()))
    End Sub

    <Fact>
    Public Sub The_sales_others_view_finds_a_gold_sale_by_its_category()
        Scalar("insert into Clients (Name,Account_Balance,Delete_Flag) values ('Charm Client',0,'0')")
        ' Charms carries Other_Flag 1, and the sale is entered under Charms.
        Scalar("insert into Setup_Category (Category,Other_Flag,Delete_Flag) values ('Pendants','0','0'), ('Charms','1','0')")
        Scalar("insert into Setup_Sub_Category (Sub_Category,C_ID,Delete_Flag) select 'Charm',ID,'0' from Setup_Category where Category='Charms'")
        Dim Sold = Now.AddDays(-13)
        Scalar("insert into Order_Main (O_ID,I_ID,O_Date,C_ID,Delete_Flag) select 41,41,@P0,ID,'0' from Clients where Name='Charm Client'", Sold)
        ' The line takes its category and sub-category IDs from the Charm sub-category.
        Scalar("insert into Order_Details (O_ID,Entry_Date,Description,Price,Qty,Total_Price,Item_Discount,Final_Price,Cost_Price,Cost_Price_Gram,Weight_Gold,CT_ID,SC_ID,Stock_Type,Delete_Flag) " &
               "select 41,@P0,'Charm',200,1,200,0,200,1,10,4,SSC.C_ID,SSC.ID,'GOLD STOCK','0' from Setup_Sub_Category SSC where Sub_Category='Charm'", Sold)
        Dim Form = Sales_Report(Sold, Sold)
        Form.RB_Others.Checked = True
        Form.B_Load_Details.PerformClick()
        Assert.Equal("Charm", CType(Form.DG.DataSource, DataTable).Rows.Cast(Of DataRow).Single()("Description"))
        ' The total is the single sale's final price of 200, shown with two decimals.
        Assert.Equal("200.00", Form.T_Total_Sales.Text)
    End Sub

    <Fact>
    Public Sub The_sales_per_month_view_nets_a_stock_return_out_of_its_month()
        Scalar("insert into Clients (Name,Account_Balance,Delete_Flag) values ('Month Client',0,'0')")
        Scalar("insert into Setup_Category (Category,Other_Flag,Delete_Flag) values ('Anklets','0','0'), ('Brooches','1','0')")
        Dim Sold = Now.AddDays(-14)
        Scalar("insert into Order_Main (O_ID,I_ID,O_Date,C_ID,Delete_Flag) select 51,51,@P0,ID,'0' from Clients where Name='Month Client'", Sold)
        ' Gold, stock and other sales of one day; the stock piece of 300 comes back the same day.
        For Each Line In {({"Anklets", "GOLD STOCK", "500"}), ({"Anklets", "STOCK", "300"}), ({"Brooches", "GOLD STOCK", "200"})}
            ' @P1 serves as both the description and the category name. @P2 is the stock type, @P3
            ' the final price, and SC_ID is 0.
            Scalar("insert into Order_Details (O_ID,Entry_Date,Description,Qty,Final_Price,Cost_Price,Cost_Price_Gram,Weight_Gold,CT_ID,SC_ID,Stock_Type,Delete_Flag) select 51,@P0,@P1,1,@P3,100,0,1,ID,0,@P2,'0' from Setup_Category where Category=@P1", Sold, Line(0), Line(1), Line(2))
        Next
        Scalar("insert into Order_Return (Return_Number,Invoice_Number,Entry_Date,Branch) values (1,51,@P0,'')", Sold)
        ' The return takes back the 300 STOCK line on the day of the sale.
        Scalar("insert into Order_Return_Details (Return_Number,Invoice_Number,Qty,Final_Price,Total_Cost,OD_ID,Branch,Delete_Flag) select 1,51,1,300,100,ID,'','0' from Order_Details where O_ID=51 and Stock_Type='STOCK'")
        Dim Form = Sales_Report(Sold, Sold)
        Form.Button4.PerformClick()
        Dim Row = CType(Form.DG.DataSource, DataTable).Rows.Cast(Of DataRow).Single()
        ' Gold is the Anklets gold line at 500. Diamonds is the 300 stock sale less its 300
        ' return, which is 0. Other is the Brooches line at 200.
        Assert.Equal({"500", "0", "200"}, {Row("Gold Sales"), Row("Diamonds Sales"), Row("Other Sales")}.Select(Function(Value) Value.ToString()))
    End Sub

    <Fact>
    Public Sub A_clients_gold_line_of_two_pieces_costs_its_weight_once_when_a_description_is_given()
        Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Address,Delete_Flag,Block_Client) values ('Mr','Pair Client',0,'70333444','Beirut','0','0')")
        Dim Sold = Now.AddDays(-12)
        ' A pair of earrings of 10 g in all, sold for 500 at 2 + 40 of cost a gram: cost 420, revenue 80.
        Scalar("insert into Order_Main (O_ID,I_ID,O_Date,C_ID,Employee,Delete_Flag) select 1,1,@P0,ID,'ALI','0' from Clients where Name='Pair Client'", Sold)
        ' Qty is 2 while Weight_Gold 10 is the pair's total. So the cost is (2 + 40) × 10 = 420,
        ' not twice that.
        Scalar("insert into Order_Details (O_ID,Entry_Date,Ref_Number,Description,Price,Qty,Total_Price,Item_Discount,Final_Price,Cost_Price,Cost_Price_Gram,Weight_Gold,Stock_Type,Employee,Delete_Flag) values (1,@P0,'E1','Earrings',500,2,500,0,500,2,40,10,'GOLD STOCK','ALI','0')", Sold)
        Forms.Frm_Main.ClientDetailsToolStripMenuItem.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = "Pair Client"
        Forms.Frm_LookUp.B_Search.PerformClick()
        Dim Form = Forms.Frm_Report_Client_Details
        Form.DTP_From.Value = Sold
        Form.DTP_TO.Value = Sold
        ' "Earring" matches the description "Earrings" as part of it.
        Form.T_Description.Text = "Earring"
        For Each Choice In {Form.RB_All_Stock, Form.RB_Gold_Items}
            Choice.Checked = True
            Form.B_Load_Details.PerformClick()
            Dim Row = CType(Form.DG.DataSource, DataTable).Rows.Cast(Of DataRow).Single()
            Assert.Equal({"420", "80"}, {Row("CostPrice"), Row("Revenue")}.Select(Function(Value) Value.ToString()))
            ' The total cost box shows two decimals, while the revenue box shows 80 as it is.
            Assert.Equal({"420.00", "80"}, {Form.T_Total_Costs.Text, Form.T_Total_Revenue.Text})
        Next
    End Sub

    <Fact>
    Public Sub A_line_without_a_gold_weight_counts_in_the_client_details_and_sales_totals()
        Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Address,Delete_Flag,Block_Client) values ('Mr','Pearl Client',0,'70333555','Beirut','0','0')")
        ' A pearl of 300 at a cost of 100, with no gold weight, then a bangle of 500 and 10 g at 2 + 40 a gram.
        Dim Sold = {Now.AddDays(-16), Now.AddDays(-15)}
        For Each Order In {0, 1}
            Scalar("insert into Order_Main (O_ID,I_ID,O_Date,C_ID,Employee,Delete_Flag) select @P0,@P0,@P1,ID,'ALI','0' from Clients where Name='Pearl Client'", 61 + Order, Sold(Order))
        Next
        ' The pearl line has no gram cost and no gold weight, so only its cost price of 100
        ' counts.
        Scalar("insert into Order_Details (O_ID,Entry_Date,Ref_Number,Description,Price,Qty,Total_Price,Item_Discount,Final_Price,Cost_Price,Stock_Type,Employee,Delete_Flag) values (61,@P0,'P1','Pearl',300,1,300,0,300,100,'STOCK','ALI','0')", Sold(0))
        Scalar("insert into Order_Details (O_ID,Entry_Date,Ref_Number,Description,Price,Qty,Total_Price,Item_Discount,Final_Price,Cost_Price,Cost_Price_Gram,Weight_Gold,Stock_Type,Employee,Delete_Flag) values (62,@P0,'B1','Bangle',500,1,500,0,500,2,40,10,'GOLD STOCK','ALI','0')", Sold(1))
        Forms.Frm_Main.ClientDetailsToolStripMenuItem.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = "Pearl Client"
        Forms.Frm_LookUp.B_Search.PerformClick()
        Dim Details = Forms.Frm_Report_Client_Details
        Details.DTP_From.Value = Sold(0)
        Details.DTP_TO.Value = Sold(1)
        Details.B_Load_Details.PerformClick()
        ' Sales are 300 + 500 = 800, costs 100 + 420 = 520, gold is the bangle's 10, and revenue
        ' is 800 - 520 = 280.
        Assert.Equal({"800.00", "520.00", "10", "280"}, {Details.T_Total_Sales.Text, Details.T_Total_Costs.Text, Details.T_TOTAL_GOLD.Text, Details.T_Total_Revenue.Text})

        Dim Sales = Sales_Report(Sold(0), Sold(1))
        Sales.B_Load_Details.PerformClick()
        ' The sales report must reach the same four totals for the same two days.
        Assert.Equal({"800.00", "520.00", "10", "280"}, {Sales.T_Total_Sales.Text, Sales.T_Total_Costs.Text, Sales.T_TOTAL_GOLD.Text, Sales.T_Total_Revenue.Text})
    End Sub

    <Fact>
    Public Sub Gold_stock_movements_totals_are_the_loaded_views_own()
        ' Two rings of 20 g enter the safe; one of 10 g goes on to the showroom.
        Scalar("insert into Stock_Trace (Image_File_Directory,Ref_Number,Description,Category,Sub_Category,Source,Cost_Price_USD,Qty,Weight_Gold,Qty_B,Weight_Gold_B,Last_Modified,Last_Modified_By,Qty_B_Stock,Weight_Gold_B_Stock) values " &
               "('','GR1','Ring GR1','Rings','Gold Ring','NEW',100,2,20,0,0,@P0,'SUPPORT',0,0), ('','GR1','Ring GR1','Rings','Gold Ring','TRANSFER',100,0,0,1,10,@P1,'MANAGER',1,10)", Date.Now.AddMinutes(-2), Date.Now.AddMinutes(-1))
        Forms.Frm_Main.GoldStockMovementToolStripMenuItem.PerformClick()
        Dim Form = Forms.Frm_Reports_Gold_Stock_Movement
        Dim Totals = {Form.T_QTY, Form.T_Weight_Gold, Form.T_Qty_B, Form.T_Weight_Gold_B, Form.T_Qty_Total, Form.T_Weight_Gold_Total}
        Form.T_S_REF_NUMBER.Text = "GR1"
        Form.Button3.PerformClick()
        ' The showroom view counts only the transfer. Safe quantity and weight are 0 and 0,
        ' showroom and total are 1 and 10.
        Assert.Equal(New Double() {0, 0, 1, 10, 1, 10}, Totals.Select(Function(Box) CDbl(Box.Text)))

        ' A load that finds nothing, after each view that found the rings, shows no stock.
        For Each Load In {Form.B_Load_Report, Form.Button3, Form.Button4}
            ' Loading GR1 first fills the totals, so the GR2 load must actively clear them.
            Form.T_S_REF_NUMBER.Text = "GR1"
            Load.PerformClick()
            Form.T_S_REF_NUMBER.Text = "GR2"
            Load.PerformClick()
            ' A load that finds nothing must set all six totals to 0.
            Assert.Equal(New Double() {0, 0, 0, 0, 0, 0}, Totals.Select(Function(Box) CDbl(Box.Text)))
        Next
        ' And prints as an empty report.
        Form.Button1.PerformClick()
        Assert.True(Forms.Frm_Print_Stock_Gold_Movement_Showroom.Visible)
        ' The last load found nothing, so Z_Stock has no rows to print.
        Assert.Empty(Printed())
    End Sub

    ''' <summary>The sales report opened from the menu for the days From to To.</summary>
    Private Shared Function Sales_Report(From As Date, [To] As Date) As Frm_Reports_Sales
        Forms.Frm_Main.SalesReportToolStripMenuItem.PerformClick()
        ' The function's name serves as its return variable, so the form is returned after its
        ' dates are set.
        Sales_Report = Forms.Frm_Reports_Sales
        Sales_Report.DTP_From.Value = From
        Sales_Report.DTP_TO.Value = [To]
    End Function

    ''' <summary>Z_Stock's rows as the prints read them: ref, description, sub-category, source, quantities, weights and user, each dated today.</summary>
    Private Shared Function Printed() As IEnumerable(Of String)
        Dim Rows = Table("select * from Z_Stock").Rows.Cast(Of DataRow).ToList()
        ' Every row must be dated today, so the prints are checked to have stamped today's date.
        Assert.All(Rows, Sub(Row) Assert.Equal(Today, CDate(Row("Entry_Date")).Date))
        ' The joined fields are listed in the order the expected strings in the tests use.
        Return Rows.Select(Function(Row) String.Join(" ", {"Ref_Number", "Description", "Sub_Category", "Source", "Qty", "Weight_Gold", "Qty_B", "Weight_Gold_B", "Employee"}.Select(Function(Column) Row(Column)))).ToList()
    End Function

    ''' <summary>A new client, and Adjustment New from the menu for it: the type Client - USD, the client looked up.</summary>
    Private Shared Function Client_Adjustment(Client As String) As Global.SyriLix.Frm_Operations_Adjustments_New
        ' The client starts with an account balance of 100.
        Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Address,Delete_Flag,Block_Client) values ('Mr',@P0,100,'70777888','Beirut','0','0')", Client)
        Forms.Frm_Main.AdjustmentNewToolStripMenuItem.PerformClick()
        Dim Adjustment = Forms.Frm_Operations_Adjustments_New
        Adjustment.CB_Type.SelectedItem = "Client - USD"
        Adjustment.B_Load.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = Client
        ' The lookup search picks the client and fills the adjustment form with it.
        Forms.Frm_LookUp.B_Search.PerformClick()
        Return Adjustment
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the forms after each test keeps default instances from carrying state into the
        ' next one.
        Close_Forms()
    End Sub
End Class
