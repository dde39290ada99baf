''' <summary>
''' Purchases > Gold by Piece against the SQL Server stand-in: a purchase order of gold pieces
''' from a supplier, with their labels and picture, the stock it makes and the supplier's account.
''' </summary>
Public Class PurchaseOrderTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable


    ''' <summary>
    ''' Label printer output lands in this folder, and the tests find new labels by comparing its
    ''' files before and after.
    ''' </summary>
    Private ReadOnly Labels_Folder As String = Configuration.ConfigurationManager.AppSettings.Get("Label Output Directory")

    Public Sub New(Database As SqlServerFixture)
        ' The user name is filled in without signing in.
        Forms.Frm_Login.T_USER.Text = "admin"
        ' The main window is never loaded here, so its orders counter would tick against no connection.
        Forms.Frm_Main.TIMER_Orders_Counter.Enabled = False
        Forms.Frm_Main.Counter = "1"
        ' Labels go to this barcode printer, and its output is read back from the label folder.
        Forms.Frm_Main.Printer_Barcode = "Label Printer"
    End Sub

    <Fact>
    Public Sub Two_gold_pieces_are_labelled_stocked_and_credited_to_the_supplier()
        ' Pieces of this category are numbered from its prefix R, so they come out as R101 and
        ' R102.
        Scalar("insert into Setup_Category (Category,Prefix,Delete_Flag) values ('Rings','R','0')")
        ' The starting balances of 1000 and 50 g become 1019 and 57.085 once the order's labour of
        ' 19 and its 7.085 g are credited.
        Scalar("insert into Suppliers (Name,Type,Account_Balance,Account_Balance_Gold,Delete_Flag) values ('Gold House','Stock',1000,50,'0')")
        Dim Camera_Image = Configuration.ConfigurationManager.AppSettings.Get("Camera Image")
        ' Bitmap.Save fails if the folder is missing, so the folder is created first.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Camera_Image))
        Using Frame As New Bitmap(160, 120)
            ' A blank 160×120 JPEG is written at the configured camera image path, so the picture
            ' taken for R101 has a file to copy.
            Frame.Save(Camera_Image, Imaging.ImageFormat.Jpeg)
        End Using
        Dim Before = Label_Files()

        Dim PO = Forms.Frm_Operations_PO_Gold_Silver
        ' The answerer records every box's text, and these are checked in order after the save.
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            PO.Show()
            PO.B_Load_Client.PerformClick()
            Forms.Frm_LookUp.T_LookUp.Text = "Gold House"
            Forms.Frm_LookUp.B_Search.PerformClick()
            Assert.Equal("Gold House", PO.T_Supplier_Name.Text)
            PO.CB_Stock_Type.Text = "18K"
            ' With printing checked, each added piece writes one label file.
            PO.CB_PRINT.Checked = True
            ' R101: 5 g at 2 a gram and 3 fixed, with its picture; R102: 4 g with 10% loss at 1.5 a gram.
            Add_Piece(PO, "5", "0", "2", "3", True)
            Add_Piece(PO, "4", "10", "1.5", "0", False)

            ' 5 + 4 × 1.1 = 9.4 g of 18K, 7.085 g as 995; labour 2 × 5 + 3 + 1.5 × 4 = 19.
            Assert.Equal({"9.4", "19", "7.085", "2"}, {PO.T_Total_18K.Text, PO.T_Total_Labor_Cost_Price.Text, PO.T_Total_Weight_Equivalent_995.Text, PO.T_Total_Qty.Text})
            ' Summary row 0, columns 0, 1, 3 and 4, hold the stock type, the piece count, the
            ' weight and the labour.
            Assert.Equal({"18K", "2", "9.4", "19"}, {0, 1, 3, 4}.Select(Function(Column) PO.DG_Summary(Column, 0).Value.ToString()))

            ' Closing before saving only warns, so the form stays open.
            PO.B_Close1.PerformClick()
            Assert.True(PO.Visible)
            PO.B_Save.PerformClick()
            Assert.Equal({"Item Added successfully", "Item Added successfully", "You need to save before closing", "PO# 101 successfully Saved"}, Box.Texts)
        End Using
        Assert.False(PO.Visible)

        ' The new labels are read and ordered by their text, so the R101 label is expected first.
        Dim Printed = Label_Files().Except(Before).Select(AddressOf IO.File.ReadAllText).OrderBy(Function(Label) Label).ToList()
        Assert.Equal(2, Printed.Count)
        ' Ending the match at the line break keeps a longer code that starts with R101 from
        ' passing.
        Assert.Contains("Barcode: R101" & Environment.NewLine, Printed(0))
        Assert.Contains("Weight_Gold: 5g", Printed(0))
        Assert.Contains("Price: L:2" & Environment.NewLine, Printed(0))
        Assert.Contains("Barcode: R102" & Environment.NewLine, Printed(1))
        ' Only the second piece has a loss, and its label shows 10%.
        Assert.Contains("Loss: 10%", Printed(1))

        Dim S_ID = Scalar("select ID from Suppliers where Name='Gold House'")
        ' Stock stores the net weight without loss, so R102 holds 4 g, not 4.4 g.
        Assert.Equal({"R101 1 5", "R102 1 4"}, Rows("select Ref_Number,Qty,Weight_Gold from Stock where S_ID=" & S_ID & " order by ID"))
        Dim Picture = Scalar("select Image_File_Directory from Stock where Ref_Number='R101'")
        ' The captured picture is stored under the Monture folder, and the file must exist there.
        Assert.StartsWith(Configuration.ConfigurationManager.AppSettings.Get("Monture_Directory"), Picture)
        Assert.True(IO.File.Exists(Picture))
        Assert.True(IO.File.Exists(Scalar("select Image_File_Directory from Purchase_Order_Details where Ref_Number='R101'")))

        ' The supplier's statement, opened as its menu does, shows the order's credit.
        Forms.Frm_LookUp.Receiver = "Supplier Statement"
        Forms.Frm_LookUp.Show()
        Forms.Frm_LookUp.T_LookUp.Text = "Gold House"
        Forms.Frm_LookUp.B_Search.PerformClick()
        Dim Statement = Forms.Frm_Accounts_Supplier_Statement
        Statement.B_Search.PerformClick()
        ' Statement row 0 shows the type, order 101, labour credit 19 and balance 1019, gold
        ' credit 7.085 and gold balance 57.085, matching 1000 + 19 and 50 + 7.085.
        Assert.Equal({"PURCHASE ORDER", "101", "19", "1019", "7.085", "57.085"}, {1, 2, 4, 6, 8, 10}.Select(Function(Column) Statement.DG(Column, 0).Value.ToString()))
        Assert.Equal({"1019 57.085"}, Rows("select Account_Balance,Account_Balance_Gold from Suppliers where ID=" & S_ID))
    End Sub

    <Fact>
    Public Sub An_order_without_a_supplier_or_pieces_adds_and_credits_nothing()
        Dim PO = Forms.Frm_Operations_PO_Gold_Silver
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            PO.Show()
            PO.T_Description.Text = "Chain"
            PO.T_Weight.Text = "3"
            ' Adding without a supplier shows "Supplier is mandatory", so no line is added.
            PO.B_Add.PerformClick()
            ' With no lines, the save is refused with "Add at least one item before saving".
            PO.B_Save.PerformClick()
            ' Nothing is left to save, so this close does close the form.
            PO.B_Close1.PerformClick()
            Assert.Equal({"Supplier is mandatory", "Add at least one item before saving"}, Box.Texts)
        End Using
        Assert.False(PO.Visible)
        ' The form's order ID is placed straight into the SQL, and no details or statement rows
        ' exist for it.
        Assert.Equal("0", Scalar("select count(*) from Purchase_Order_Details where PO_ID=" & PO.T_PO_ID.Text))
        Assert.Equal("0", Scalar("select count(*) from Supplier_Statement where R_ID=" & PO.T_PO_ID.Text))
    End Sub

    <Fact>
    Public Sub A_line_whose_piece_was_renumbered_in_stock_is_still_deleted()
        Scalar("insert into Setup_Category (Category,Prefix,Delete_Flag) values ('Bangles','B','0')")
        Scalar("insert into Suppliers (Name,Type,Account_Balance,Account_Balance_Gold,Delete_Flag) values ('Bangle House','Stock',0,0,'0')")
        Dim PO = Forms.Frm_Operations_PO_Gold_Silver
        ' The answers go in order: OK to the added-piece notice, Yes to the delete question, and
        ' OK to the deletion notice.
        Using Box As New MessageBoxAnswerer(DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            PO.Show()
            PO.B_Load_Client.PerformClick()
            Forms.Frm_LookUp.T_LookUp.Text = "Bangle House"
            Forms.Frm_LookUp.B_Search.PerformClick()
            ' The 6 g bangle is numbered B101.
            Add_Piece(PO, "6", "0", "2", "0", False, "Bangles")
            ' Stock maintenance gave the piece another number, so no stock row has the line's.
            Scalar("update Stock set Ref_Number='B900' where Ref_Number='B101'")
            ' Clicking the line starts its deletion, which is answered Yes.
            Click_Row(PO.DG)
            Assert.Equal("Deleted Successfully", Box.Texts.Last())
        End Using
        ' The order line is still flagged '1' as deleted, though no stock row carries B101 any
        ' more.
        Assert.Equal("1", Scalar("select Delete_Flag from Purchase_Order_Details where Ref_Number='B101'"))
        ' The grid stays usable with one row left after the delete.
        Assert.True(PO.DG.Enabled)
        Assert.Equal(1, PO.DG.RowCount)
    End Sub

    ''' <summary>Fills in one piece of the category (Rings unless given), takes its picture when asked, and adds it.</summary>
    Private Shared Sub Add_Piece(PO As Global.SyriLix.Frm_Operations_PO_Gold_Silver, Weight As String, Loss As String, Labor As String, Labor_Fixed As String, With_Picture As Boolean, Optional Category As String = "Rings")
        ' Mono's combo box keeps its selection when Clear_Fields blanks its text, as Windows' does not.
        PO.CB_Category.SelectedIndex = -1
        ' The category is chosen by its item, which must already be in the combo list.
        PO.CB_Category.SelectedItem = Category
        PO.T_Weight.Text = Weight
        PO.T_Loss_Percentage.Text = Loss
        PO.T_Labor_Cost_Price_Usd.Text = Labor
        PO.T_Labor_Cost_Price_Fixed.Text = Labor_Fixed
        If With_Picture Then
            ' The capture form's button takes the picture from the camera image file.
            PO.B_Capture_Image.PerformClick()
            Forms.Frm_Capture_Image.B_Capture.PerformClick()
        End If
        PO.B_Add.PerformClick()
    End Sub

    Private Function Label_Files() As String()
        ' When no label has been printed yet, the folder may be missing, and an empty list lets
        ' the comparison still work.
        If Not IO.Directory.Exists(Labels_Folder) Then Return {}
        Return IO.Directory.GetFiles(Labels_Folder)
    End Function

    ''' <summary>Each row of the query as its values joined by spaces.</summary>
    Private Shared Function Rows(sql As String) As String()
        ' The first app setting serves as the connection string.
        Using adp As New SqlDataAdapter(sql, Configuration.ConfigurationManager.AppSettings.Get(0))
            Dim Result As New DataTable
            adp.Fill(Result)
            ' Each row's values are joined by spaces, for example "R101 1 5" for reference,
            ' quantity and weight.
            Return Result.Rows.Cast(Of DataRow).Select(Function(Row) String.Join(" ", Row.ItemArray)).ToArray()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
