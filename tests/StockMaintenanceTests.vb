''' <summary>
''' Stock > Diamond &amp; Other (Stock Maintenance) against the SQL Server stand-in: an item found by
''' its ref is updated, labelled and given its certificate (files of the label printer's and the
''' report engine's stand-ins), another is deleted, and an item moved to another category renumbered.
''' </summary>
Public Class StockMaintenanceTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    ''' <summary>
    ''' New prints and labels are found by listing these folders before and after an action.
    ''' </summary>
    Private ReadOnly Prints_Folder As String = Configuration.ConfigurationManager.AppSettings.Get("Print Output Directory")
    Private ReadOnly Labels_Folder As String = Configuration.ConfigurationManager.AppSettings.Get("Label Output Directory")


    ''' <summary>
    ''' Fields the forms read are set directly on the login and main forms instead of signing in.
    ''' </summary>
    Public Sub New(Database As SqlServerFixture)
        Forms.Frm_Login.T_USER.Text = "admin"
        Forms.Frm_Login.T_Access_Right.Text = "1"
        Forms.Frm_Main.Printer_Barcode = "Label Printer"
        Forms.Frm_Main.Crystal_Report = "data/reports/"
        Forms.Frm_Main.TIMER_Orders_Counter.Enabled = False
        ' Seeded once per database; later test instances find Rings already there.
        If Scalar("select count(*) from Setup_Category where Category='Rings'") = "0" Then
            ' Each category's prefix is the first letter of its refs, which New_Item looks up by
            ' that letter.
            Scalar("insert into Setup_Category (Category,Prefix,Delete_Flag) values ('Rings','R','0')")
            Scalar("insert into Setup_Category (Category,Prefix,Delete_Flag) values ('Sets','S','0')")
            Scalar("insert into Suppliers (Name,Type,Delete_Flag) values ('Stone House','Stock','0')")
        End If
    End Sub

    <Fact>
    Public Sub An_item_found_by_its_ref_is_updated_labelled_and_certified_and_another_deleted()
        ' Both items have qty 1, cost 700, price 1200, 4 g of gold and one stone.
        New_Item("R501", "Eternity ring", 1)
        New_Item("R502", "Twin ring", 1)
        Dim Form = Forms.Frm_Operations_Stock_Maintenance
        Form.Show()
        Load_Item(Form, "R501")
        ' The loaded item shows the supplier, category and price of 1200 given by New_Item.
        Assert.Equal({"Eternity ring", "Stone House", "Rings", "1200"}, {Form.T_Description.Text, Form.T_Supplier_Name.Text, Form.CB_Category.Text, Form.T_Selling_Price_USD.Text})
        Form.T_Selling_Price_USD.Text = "2100"
        Form.T_Weight_Gold.Text = "4.5"
        Form.T_Weight_Diamonds_A.Text = "0.3"
        ' Qty goes from 1 to 0 and Qty_B from 0 to 1, which the trace records as a move of one
        ' piece.
        Form.T_QTY.Text = "0"
        Form.T_Qty_B.Text = "1"
        Form.T_Reason.Text = "Reset stones"
        ' Yes confirms the update, and Texts(1) is the notice that follows it.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.OK)
            Form.B_Update.PerformClick()
            Assert.Equal("Entry Successfully updated.", Box.Texts(1))
        End Using
        ' All five changed fields are stored, read back as one text.
        Assert.Equal("2100|4.5|0.3|0|1", Scalar("select cast(Selling_Price_USD as nvarchar)+'|'+cast(Weight_Gold as nvarchar)+'|'+cast(Weight_Diamond_A as nvarchar)+'|'+cast(Qty as nvarchar)+'|'+cast(Qty_B as nvarchar) from Stock where Ref_Number='R501'"))
        ' The trace keeps the move out of the safe and into the showroom, and the totals it left.
        Assert.Equal("-1|1|0|1|ADMIN:Reset stones", Scalar("select cast(Qty as nvarchar)+'|'+cast(Qty_B as nvarchar)+'|'+cast(Qty_Stock as nvarchar)+'|'+cast(Qty_B_Stock as nvarchar)+'|'+Reason from Stock_Trace where Ref_Number='R501' and Source='UPDATE'"))

        ' The labels and the two-diamond certificate, with its price in the shop's letter code.
        Load_Item(Form, "R501")
        ' Both snapshots are taken after reloading and before anything is printed.
        Dim Labels_Before = Files(Labels_Folder), Prints_Before = Files(Prints_Folder)
        Form.T_Qty_Print.Text = "2"
        Form.B_Print_Barcode.PerformClick()
        ' Each new label file is read as text.
        Dim Labels = Files(Labels_Folder).Except(Labels_Before).Select(Function(File) IO.File.ReadAllText(File)).ToList()
        Assert.Equal(2, Labels.Count)
        ' Every label carries the ref as its barcode line.
        Assert.All(Labels, Sub(Label) Assert.Contains("Barcode: R501" & Environment.NewLine, Label))
        ' The label price is the updated 2100 between # signs.
        Assert.Contains("Price: # 2100 #", Labels(0))
        Form.T_Name_Certificate.Text = "Maya"
        Form.T_Price_Certificate.Text = "2100"
        ' This button prints the certificate; with the item's one stone it uses the two-diamond
        ' report.
        Form.Button2.PerformClick()
        Dim Certificate = IO.File.ReadAllText(Files(Prints_Folder).Except(Prints_Before).Single())
        Assert.Contains("CR_Certificate_2_Diamonds", Certificate)
        ' The ref appears twice before the customer's name, tab-separated.
        Assert.Contains("R501" & vbTab & "R501" & vbTab & "Maya", Certificate)
        ' The weight of 4.5 g follows the coded price.
        Assert.Contains(vbTab & "BA00" & vbTab & "4.5(g)", Certificate)

        Load_Item(Form, "R502")
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            Form.B_Delete.PerformClick()
        End Using
        ' The item is only flagged as deleted.
        Assert.Equal("1", Scalar("select Delete_Flag from Stock where Ref_Number='R502'"))
        ' The search runs again and finds nothing: only the grid's new-row placeholder is left.
        Assert.Equal(1, Form.DG.RowCount)
        Form.Close()
    End Sub

    <Fact>
    Public Sub An_update_needs_a_reason_and_a_new_category_gives_its_next_ref()
        ' S101 is already in Sets, so the next ref there is S102.
        New_Item("S101", "Pearl set", 1)
        New_Item("R601", "Band", 1)
        Dim Form = Forms.Frm_Operations_Stock_Maintenance
        Form.Show()
        Load_Item(Form, "R601")
        ' Picking Sets proposes the next ref, one past S101.
        Form.CB_Category.SelectedItem = "Sets"
        Assert.Equal("S102", Form.T_Ref_Number.Text)
        ' Three updates each get a Yes to confirm and an OK to their notice.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            ' This first update has no reason and is refused.
            Form.B_Update.PerformClick()
            ' A ref typed over another item's is refused too.
            Form.T_Reason.Text = "Sold as a set"
            Form.T_Ref_Number.Text = "S101"
            Form.B_Update.PerformClick()
            Form.T_Ref_Number.Text = "S102"
            Form.B_Update.PerformClick()
            ' The confirmation prompts are filtered out, leaving the three results in order.
            Assert.Equal({"Reason is mandatory", "Ref Number already exists in the Stock", "Entry Successfully updated."}, Box.Texts.Where(Function(Text) Not Text.Contains("Confirm")))
        End Using
        ' The item takes the new category's name, prefix S, number 102 and ID.
        Assert.Equal("Sets|S|102", Scalar("select Category+'|'+Prefix+'|'+cast(Ref as nvarchar) from Stock where Ref_Number='S102' and C_ID=(select ID from Setup_Category where Category='Sets')"))
        Form.Close()
    End Sub

    <Fact>
    Public Sub A_sub_category_is_added_only_under_the_category_picked_for_it()
        Dim Setup = Forms.Frm_Setup_Sub_Category
        Setup.Show()
        Setup.CB_Category.SelectedItem = "Rings"
        Setup.T_Sub_Category.Text = "Band"
        ' The first sub-category is added under the picked Rings.
        Setup.Button1.PerformClick()
        Setup.T_Sub_Category.Text = "Chain"
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            ' A second add without picking a category again is refused.
            Setup.Button1.PerformClick()
            Assert.Contains("Category Selection is mandatory", Box.Texts.Single())
        End Using
        ' Only Band is under Rings.
        Assert.Equal("Band", Scalar("select Sub_Category from Setup_Sub_Category where C_ID=(select ID from Setup_Category where Category='Rings')"))
    End Sub

    ''' <summary>
    ''' Finds the item by its ref and picks its row, as a click on the row's button does.
    ''' </summary>
    Private Shared Sub Load_Item(Form As Global.SyriLix.Frm_Operations_Stock_Maintenance, Ref As String)
        ' The search fills the grid with the item found by its ref.
        Form.T_S_REF_NUMBER.Text = Ref
        Form.B_Search.PerformClick()
        ' Row 0 is selected before the click is raised, as a user's click would select it.
        Form.DG.Rows(0).Selected = True
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.DG, {New DataGridViewCellEventArgs(0, 0)})
    End Sub

    Private Shared Sub New_Item(Ref As String, Description As String, Qty As Integer)
        ' The category is found by the ref's first letter and the number by the rest: R501 gives
        ' prefix R and Ref 501; the other values are written into the SQL text.
        Scalar($"insert into Stock (Stock_Type,Prefix,Ref,Ref_Number,S_ID,Description,C_ID,Category,Qty,Qty_B,Cost_Price_USD,Cost_Price_LBP,Cost_Price_EUR,Selling_Price_USD,Selling_Price_LBP,Selling_Price_EUR,Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Number_Stone,Color,Delete_Flag,Image_File_Name,Image_File_Directory) " &
                $"select 'STOCK',Prefix,{Ref.Substring(1)},'{Ref}',(select ID from Suppliers where Name='Stone House'),'{Description}',ID,Category,{Qty},0,700,0,0,1200,0,0,4,0,0.5,'VS1',1,'White','0','Empty.jpg','C:\Backoffice\Gallery\Empty.jpg' from Setup_Category where Prefix='{Ref(0)}'")
    End Sub

    Private Shared Function Files(Folder As String) As String()
        ' A missing folder counts as having no files, so the first snapshot works before anything
        ' is written there.
        If Not IO.Directory.Exists(Folder) Then Return {}
        Return IO.Directory.GetFiles(Folder)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after each test, so the next one opens every form afresh.
        Close_Forms()
    End Sub
End Class
