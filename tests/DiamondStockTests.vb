''' <summary>
''' Stock > New Stock > Diamond &amp; Other and Stock > Add Items > Diamond &amp; Other, against the SQL
''' Server stand-in: the new item labelled and seen in the stock reports and in Stock Maintenance,
''' and items added to an existing one; the gold forms' category checks and the stock report's
''' totals beside them.
''' </summary>
Public Class DiamondStockTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    ''' <summary>
    ''' The label printer writes its labels as files into this folder, which the first test reads
    ''' back.
    ''' </summary>
    Private ReadOnly Labels_Folder As String = Configuration.ConfigurationManager.AppSettings.Get("Label Output Directory")


    Public Sub New(Database As SqlServerFixture)
        ' The user and the barcode printer are set directly, without signing in through the main
        ' window.
        Forms.Frm_Login.T_USER.Text = "admin"
        Forms.Frm_Main.Printer_Barcode = "Label Printer"
        ' The main window is never loaded here, so its orders counter would tick against no connection.
        Forms.Frm_Main.TIMER_Orders_Counter.Enabled = False
    End Sub

    <Fact>
    Public Sub A_new_diamond_item_is_labelled_and_found_in_the_reports_and_stock_maintenance()
        ' The prefix 'D' makes this category's reference numbers start D101, D102, and so on.
        ' Other_Flag '0' sets it apart from the pearl category used later.
        Scalar("insert into Setup_Category (Category,Prefix,Delete_Flag,Other_Flag) values ('Diamond Rings','D','0','0')")
        Scalar("insert into Setup_Sub_Category (Sub_Category,C_ID,Delete_Flag) select 'Solitaire',ID,'0' from Setup_Category where Category='Diamond Rings'")
        Scalar("insert into Setup_Type_Stone (Type_Stone) values ('Brilliant')")
        Scalar("insert into Setup_Quality_Diamond (Quality_Diamond) values ('VS1')")
        Scalar("insert into Setup_Color (Item_Color) values ('White')")
        Scalar("insert into Setup_Size (Item_Size) values ('52')")
        Scalar("insert into Suppliers (Name,Type,Delete_Flag) values ('Diamond House','Stock','0')")
        ' The files present before printing are noted, so that the new label is found by
        ' difference.
        Dim Before = Label_Files()
        Dim Entry = Forms.Frm_Operations_Stock_Diamond_Other_New
        ' Every message during entry is answered OK; none of their texts is checked here.
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Entry.Show()
            Entry.CB_Category.SelectedItem = "Diamond Rings"
            Entry.CB_SubCategory.SelectedItem = "Solitaire"
            Entry.B_Proceed.PerformClick()
            ' D101 is the first number for prefix D when no stock carries it yet.
            Assert.Equal("D101", Entry.T_Ref_Number.Text)
            ' This button opens the supplier lookup; the one match is taken and fills the company
            ' name.
            Entry.B_Load_Client_2.PerformClick()
            Forms.Frm_LookUp.T_LookUp.Text = "Diamond House"
            Forms.Frm_LookUp.B_Search.PerformClick()
            Assert.Equal("Diamond House", Entry.T_Company_Name.Text)
            Entry.T_Description.Text = "Solitaire ring"
            Entry.CB_Type_Stone.SelectedItem = "Brilliant"
            Entry.CB_Quality_Diamond.SelectedItem = "VS1"
            Entry.CB_COLOR.SelectedItem = "White"
            Entry.CB_SIZE.SelectedItem = "52"
            Entry.T_Weight_Gold.Text = "3.2"
            Entry.T_Weight_Diamonds.Text = "0.5"
            Entry.T_QTY.Text = "1"
            Entry.T_Cost_Price_Usd.Text = "900"
            Entry.T_Selling_Price_USD.Text = "1500"
            Entry.B_Save_New.PerformClick()
            ' The form is ready for the next piece, and prints the labels of the one just saved.
            Assert.Equal("D102", Entry.T_Ref_Number.Text)
            Entry.T_Qty_Print.Text = "1"
            ' Printing one label for the item just saved should produce exactly one new file in
            ' the labels folder.
            Entry.B_Print_Barcode.PerformClick()
            Entry.Close()
        End Using
        ' Single fails if printing wrote no file or more than one.
        Dim Label = IO.File.ReadAllText(Label_Files().Except(Before).Single())
        Assert.Contains("Barcode: D101" & Environment.NewLine, Label)
        ' The label carries the barcode on a line of its own and the USD selling price between #
        ' marks.
        Assert.Contains("Price: # 1500 #", Label)

        Dim Stock = Forms.Frm_Reports_Stock
        Stock.Show()
        Stock.RB_Diamond_Others.Checked = True
        Stock.T_S_REF_NUMBER.Text = "D101"
        Stock.B_Load_Report.PerformClick()
        ' Only these columns of the first grid row are compared. They include the quantity 1, cost
        ' 900, price 1500, gold weight 3.2, diamond weight 0.5, quality and stone type entered
        ' above.
        Assert.Equal({"STOCK", "D101", "Solitaire ring", "Diamond Rings", "Solitaire", "White", "52", "1", "900", "1500", "3.2", "0.5", "VS1", "Brilliant"},
                     {2, 3, 4, 5, 6, 7, 8, 9, 11, 14, 17, 19, 20, 21}.Select(Function(Column) Stock.DG(Column, 0).Value.ToString()))
        Stock.Close()

        Dim Diamonds = Forms.Frm_Reports_Diamonds_Stock
        Diamonds.Show()
        Diamonds.T_S_REF_NUMBER.Text = "D101"
        Diamonds.B_Search.PerformClick()
        ' In the diamond report the item shows with quantity 1, price 1500, cost 900 and the
        ' status NEW.
        Assert.Equal({"D101", "Solitaire ring", "1", "1500", "900", "NEW"}, {2, 3, 5, 7, 8, 9}.Select(Function(Column) Diamonds.DG(Column, 0).Value.ToString()))
        Diamonds.Close()

        Dim Maintenance = Forms.Frm_Operations_Stock_Maintenance
        Maintenance.Show()
        Maintenance.T_S_REF_NUMBER.Text = "D101"
        Maintenance.B_Search.PerformClick()
        ' The row is selected first, as a user's click would leave it.
        Maintenance.DG.Rows(0).Selected = True
        ' OnCellContentClick is protected, so it is invoked through reflection to raise the grid's
        ' CellContentClick on row 0, column 0. This fills the edit fields from the item.
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Maintenance.DG, {New DataGridViewCellEventArgs(0, 0)})
        Assert.Equal({"Solitaire ring", "Diamond House", "Diamond Rings", "Brilliant", "VS1", "0.5", "1500"},
                     {Maintenance.T_Description.Text, Maintenance.T_Supplier_Name.Text, Maintenance.CB_Category.Text, Maintenance.CB_Type_Stone.Text, Maintenance.CB_Quality_Diamond.Text, Maintenance.T_Weight_Diamonds.Text, Maintenance.T_Selling_Price_USD.Text})
        Maintenance.Close()
    End Sub

    <Fact>
    Public Sub Adding_items_raises_the_quantities_and_shows_in_the_diamond_report()
        ' The existing item holds 3 pieces in Qty and none in Qty_B.
        Scalar("insert into Stock (Stock_Type,Ref_Number,S_ID,Description,Category,Qty,Qty_B,Cost_Price_USD,Selling_Price_USD,Delete_Flag) values ('STOCK','D301','1','Pearl earrings','Pearls','3','0','40','95','0')")
        Dim Form = Forms.Frm_Operations_Stock_Diamond_Add_Items
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.Show()
            Form.T_Ref_Number_Search.Text = "D301"
            Form.B_Check_By_Ref.PerformClick()
            Assert.Equal({"Pearl earrings", "3"}, {Form.T_Description.Text, Form.T_QTY.Text})
            Form.T_Add_Qty.Text = "2"
            Form.T_Add_Qty_Showroom.Text = "1"
            Form.T_Reason.Text = "New delivery"
            ' Adding 2 pieces, 1 of them to the showroom quantity, with a reason given, is
            ' accepted with a single message.
            Form.B_Save_New.PerformClick()
            Assert.Equal({"Items updated successfully"}, Box.Texts)
            Form.Close()
        End Using
        ' Qty goes from 3 to 3 + 2 = 5, and Qty_B from 0 to 0 + 1 = 1.
        Assert.Equal("5|1", Scalar("select cast(Qty as nvarchar) + '|' + cast(Qty_B as nvarchar) from Stock where Ref_Number='D301'"))

        ' The movement view lists the addition with the totals it left.
        Dim Diamonds = Forms.Frm_Reports_Diamonds_Stock
        Diamonds.Show()
        Diamonds.T_S_REF_NUMBER.Text = "D301"
        Diamonds.Button1.PerformClick()
        ' The movement row shows the 2 and 1 added, the 5 and 1 left, the ADD type and the reason.
        Assert.Equal({"2", "1", "5", "1", "ADD", "New delivery"}, {5, 6, 7, 8, 9, 10}.Select(Function(Column) Diamonds.DG(Column, 0).Value.ToString()))
        Diamonds.Close()
    End Sub

    <Fact>
    Public Sub An_item_without_supplier_and_an_addition_without_reason_are_refused()
        ' This category has prefix P and Other_Flag '1'; P900 below is the only stock with a P
        ' reference.
        Scalar("insert into Setup_Category (Category,Prefix,Delete_Flag,Other_Flag) values ('Pearl Sets','P','0','1')")
        Scalar("insert into Setup_Sub_Category (Sub_Category,C_ID,Delete_Flag) select 'Strands',ID,'0' from Setup_Category where Category='Pearl Sets'")
        Scalar("insert into Stock (Stock_Type,Ref_Number,Description,Qty,Qty_B,Delete_Flag) values ('STOCK','P900','Pearl strand','4','0','0')")
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Dim Entry = Forms.Frm_Operations_Stock_Diamond_Other_New
            Entry.Show()
            Entry.CB_Category.SelectedItem = "Pearl Sets"
            Entry.CB_SubCategory.SelectedItem = "Strands"
            Entry.B_Proceed.PerformClick()
            Entry.T_Description.Text = "Pearl strand"
            Entry.T_QTY.Text = "1"
            Entry.T_Cost_Price_Usd.Text = "50"
            Entry.T_Selling_Price_USD.Text = "120"
            ' No supplier was picked through the lookup, so the save is refused.
            Entry.B_Save_New.PerformClick()
            Entry.Close()

            Dim Form = Forms.Frm_Operations_Stock_Diamond_Add_Items
            Form.Show()
            Form.T_Ref_Number_Search.Text = "P900"
            Form.B_Check_By_Ref.PerformClick()
            Form.T_Add_Qty.Text = "2"
            ' A quantity is given but no reason, so the addition is refused.
            Form.B_Save_New.PerformClick()
            Form.Close()
            ' Exactly these two refusals appear, in order, and nothing else.
            Assert.Equal({"Supplier Is Mandatory", "Reason Is Mandatory"}, Box.Texts)
        End Using
        ' Only P900 still carries a P reference, so the new item was not saved.
        Assert.Equal("1", Scalar("select count(*) from Stock where Ref_Number like 'P%'"))
        ' P900's quantity stays 4, because the 2 pieces were not added.
        Assert.Equal("4", Scalar("select Qty from Stock where Ref_Number='P900'"))
    End Sub

    <Fact>
    Public Sub A_gold_item_takes_only_a_sub_category_of_its_own_category()
        ' Only Bangles gets a sub-category, so Anklets has none to match Twisted.
        Scalar("insert into Setup_Category (Category,Prefix,Delete_Flag) values ('Bangles','G','0'),('Anklets','K','0')")
        Scalar("insert into Setup_Sub_Category (Sub_Category,C_ID,Delete_Flag) select 'Twisted',ID,'0' from Setup_Category where Category='Bangles'")
        Dim Form = Forms.Frm_Operations_Stock_Gold_Item_New
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.Show()
            Form.CB_Category.SelectedItem = "Bangles"
            Form.CB_SubCategory.SelectedItem = "Twisted"
            ' Another category is picked, and Twisted is none of its sub-categories.
            Form.CB_Category.SelectedItem = "Anklets"
            Form.B_Proceed.PerformClick()
            Assert.Equal({"Category and Sub Category are both Mandatory to proceed"}, Box.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub Items_are_not_added_to_a_deleted_gold_item()
        Scalar("insert into Setup_Category (Category,Prefix,Delete_Flag) values ('Brooches','B','0')")
        Scalar("insert into Setup_Sub_Category (Sub_Category,C_ID,Delete_Flag) select 'Floral',ID,'0' from Setup_Category where Category='Brooches'")
        ' Delete_Flag '1' marks the gold item as deleted. Its category and sub-category IDs are
        ' taken from the Floral row.
        Scalar("insert into Stock (Stock_Type,Ref_Number,Description,C_ID,Sub_Category,Qty,Qty_B,Delete_Flag) select 'GOLD STOCK','B101','Floral brooch',C_ID,ID,2,0,'1' from Setup_Sub_Category where Sub_Category='Floral'")
        Dim Form = Forms.Frm_Operations_Stock_Gold_Item_Add_Items
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.Show()
            Form.CB_Category.SelectedItem = "Brooches"
            Form.CB_SubCategory.SelectedItem = "Floral"
            Form.B_Proceed.PerformClick()
            Assert.Equal({"Stock Item Doesn't exist"}, Box.Texts)
            ' After the refusal the save button stays hidden, so nothing can be added to the
            ' deleted item.
            Assert.False(Form.B_Save_New.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub The_stock_reports_totals_are_those_of_the_items_listed()
        Scalar("insert into Setup_Category (Category,Prefix,Delete_Flag) values ('Lockets','L','0')")
        Scalar("insert into Setup_Sub_Category (Sub_Category,C_ID,Delete_Flag) select 'Oval',ID,'0' from Setup_Category where Category='Lockets'")
        ' With 2 in Qty and 1 in Qty_B, the report's total should be 2 + 1 = 3.
        Scalar("insert into Stock (Stock_Type,Ref_Number,Description,C_ID,Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B,Delete_Flag) select 'STOCK','L101','Oval locket',C_ID,ID,2,1,3,0,'0' from Setup_Sub_Category where Sub_Category='Oval'")
        Dim Stock = Forms.Frm_Reports_Stock
        Stock.Show()
        Stock.T_S_REF_NUMBER.Text = "L101"
        Stock.B_Load_Report.PerformClick()
        ' "Standard" format depends on the current culture, so the expected texts are built the
        ' same way, e.g. "2.00" in en-US.
        Assert.Equal({Format(2, "Standard"), Format(1, "Standard"), Format(3, "Standard")}, {Stock.T_QTY.Text, Stock.T_Qty_B.Text, Stock.T_Qty_Total.Text})
        ' A ref that lists nothing leaves no totals of the item before.
        Stock.T_S_REF_NUMBER.Text = "L999"
        ' A ref that matches nothing must reset all three totals to 0, not keep L101's.
        Stock.B_Load_Report.PerformClick()
        Assert.Equal({Format(0, "Standard"), Format(0, "Standard"), Format(0, "Standard")}, {Stock.T_QTY.Text, Stock.T_Qty_B.Text, Stock.T_Qty_Total.Text})
        Stock.Close()
    End Sub

    Private Function Label_Files() As String()
        ' A missing folder counts as no files, so the snapshot taken before the first print is
        ' empty.
        If Not IO.Directory.Exists(Labels_Folder) Then Return {}
        Return IO.Directory.GetFiles(Labels_Folder)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
