''' <summary>
''' The barcode label jobs, driven through the program's forms against the SQL Server stand-in;
''' each printed label is a file the label printer's stand-in writes to the "Label Output
''' Directory" folder.
''' </summary>
Public Class BarcodeLabelTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    ''' <summary>
    ''' Label_Files returns an empty array while this folder does not exist, so a Before snapshot
    ''' can be taken even before any label has been printed.
    ''' </summary>
    Private ReadOnly Labels_Folder As String = Configuration.ConfigurationManager.AppSettings.Get("Label Output Directory")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so these shared form settings are set again
    ''' before every test. The printer name set here is the one each label must name. The fixture
    ''' argument is not used.
    ''' </summary>
    Public Sub New(Database As SqlServerFixture)
        Forms.Frm_Main.Printer_Barcode = "Label Printer"
        Forms.Frm_Main.TIMER_Orders_Counter.Enabled = False
        Forms.Frm_Login.T_USER.Text = "SUPPORT"
    End Sub

    <Fact>
    Public Sub A_new_gold_item_s_labels_reach_the_label_printer()
        Execute("insert into Setup_Category (Category,Prefix,Delete_Flag) values ('Rings','R','0')")
        ' The sub-category is tied to Rings through the category's ID, read by INSERT ... SELECT,
        ' so it does not depend on which ID the database assigns.
        Execute("insert into Setup_Sub_Category (Sub_Category,C_ID,Delete_Flag) select 'Plain',ID,'0' from Setup_Category where Category='Rings'")
        Execute("insert into Suppliers (Name) values ('Gold Supplier')")
        ' Files already in the folder are recorded here, so that only labels printed by this test
        ' are counted below.
        Dim Before = Label_Files()
        Using Form As New Frm_Operations_Stock_Gold_Item_New, Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.Show()
            Find(Of ComboBox)(Form, "CB_Category").SelectedItem = "Rings"
            Find(Of ComboBox)(Form, "CB_SubCategory").SelectedItem = "Plain"
            Find(Of Button)(Form, "B_Proceed").PerformClick()
            Assert.Equal("R101", Find(Of TextBox)(Form, "T_Ref_Number").Text)
            Find(Of TextBox)(Form, "T_Description").Text = "Plain ring"
            Find(Of TextBox)(Form, "T_QTY").Text = "2"
            Find(Of TextBox)(Form, "T_Cost_Price_Usd").Text = "5"
            ' Execute returns the scalar as text: here, the ID of the supplier just added.
            Find(Of TextBox)(Form, "T_S_ID").Text = Execute("select max(ID) from Suppliers")
            Find(Of TextBox)(Form, "T_Weight_Gold").Text = "4.5"
            Find(Of TextBox)(Form, "T_Weight_Show_Room").Text = "0"
            Find(Of Button)(Form, "B_Save_New").PerformClick()

            ' The saved item is opened again by its ref, and its labels printed.
            Find(Of TextBox)(Form, "T_Ref_Number_Search").Text = "R101"
            Find(Of Button)(Form, "Button2").PerformClick()
            Find(Of TextBox)(Form, "T_Labor_Selling").Text = "15"
            Find(Of TextBox)(Form, "T_Qty_Print").Text = "2"
            Find(Of Button)(Form, "B_Print_Barcode").PerformClick()
        End Using
        Dim Printed = Label_Files().Except(Before).Select(AddressOf IO.File.ReadAllText).ToList()
        Assert.Equal(2, Printed.Count)
        ' Two labels are expected, matching the 2 typed into T_Qty_Print. 15 is the value typed
        ' into T_Labor_Selling.
        For Each Label In Printed
            Assert.Contains("Printer: Label Printer", Label)
            Assert.Contains("Barcode: R101-15", Label)
            Assert.Contains("Price: # 15 #", Label)
        Next
    End Sub

    <Fact>
    Public Sub A_diamond_item_s_label_carries_its_ref_and_selling_price()
        Execute("insert into Stock (Stock_Type,Ref_Number,Description,Selling_Price_USd,Delete_Flag) values ('STOCK','D205','Diamond ring','1250','0')")
        Dim Before = Label_Files()
        Using Form As New Frm_Operations_Create_Barcode_Label, Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.Show()
            Find(Of TextBox)(Form, "T_Ref_Number_Search").Text = "D205"
            Find(Of Button)(Form, "B_Search").PerformClick()
            Find(Of TextBox)(Form, "T_Qty_Print").Text = "1"
            Find(Of Button)(Form, "B_Print_Barcode").PerformClick()
        End Using
        Dim Label = IO.File.ReadAllText(Label_Files().Except(Before).Single())
        ' The new line right after D205 checks that nothing is joined to the ref, the way -15 is
        ' joined in the gold item's barcode.
        Assert.Contains("Barcode: D205" & Environment.NewLine, Label)
        ' The price may be written as 1250, 1250.0 or 1250.00, so the pattern allows any number of
        ' zeros after a point.
        Assert.Matches("Price: # 1250(\.0+)? #", Label)
    End Sub

    <Fact>
    Public Sub Exchange_labels_print_only_the_items_chosen_last()
        Execute("insert into Order_Main (O_ID,O_Date,I_ID,Delete_Flag) values ('7','2024-03-01 10:00:00','5001','0')")
        ' This ref is stored in lower case, while the label below is asserted as R101.
        Execute("insert into Order_Details (O_ID,Entry_Date,Ref_Number,Description,Qty,Delete_Flag) values ('7','2024-03-01 10:00:00','r101','Plain ring','1','0')")
        Execute("insert into Order_Details (O_ID,Entry_Date,Ref_Number,Description,Qty,Delete_Flag) values ('7','2024-03-01 10:00:00','D205','Diamond ring','1','0')")
        Dim Before As String()
        Using Form As New Frm_Operations_Create_Return_Barcode_Label, Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.Show()
            Find(Of TextBox)(Form, "T_Invoice_Number").Text = "5001"
            Find(Of Button)(Form, "B_Load").PerformClick()
            Find(Of Button)(Form, "B_Print").PerformClick()
            ' This snapshot is taken after the first print, so only files from the second print,
            ' made with just the first row selected, are checked.
            Before = Label_Files()
            Dim Items = Find(Of DataGridView)(Form, "DG_Items")
            Items.ClearSelection()
            Items.Rows(0).Selected = True
            Find(Of Button)(Form, "B_Print").PerformClick()
        End Using
        ' The earlier batch is not printed again; the exchange ends 20 days after the sale.
        Dim Label = IO.File.ReadAllText(Label_Files().Except(Before).Single())
        Assert.Contains("Barcode: R101" & Environment.NewLine, Label)
        Assert.Contains("Description: 5001", Label)
        ' The sale is dated 2024-03-01, and 20 days later is 2024-03-21, written the way CStr
        ' formats a date in the current culture.
        Assert.Contains("Weight_Gold: " & CStr(New Date(2024, 3, 21)), Label)
    End Sub

    Private Function Label_Files() As String()
        If Not IO.Directory.Exists(Labels_Folder) Then Return {}
        Return IO.Directory.GetFiles(Labels_Folder)
    End Function

    Private Shared Function Find(Of T As Control)(Form As Form, Name As String) As T
        ' The search covers child controls at every depth and takes the first match. A missing
        ' name throws IndexOutOfRangeException, and a wrong type throws InvalidCastException.
        Return DirectCast(Form.Controls.Find(Name, True)(0), T)
    End Function

    Private Shared Function Execute(sql As String) As String
        ' Each call opens its own connection, with the first app setting as the connection string.
        ' A Nothing or DBNull scalar comes back as an empty string.
        Using con As New SqlConnection(Configuration.ConfigurationManager.AppSettings.Get(0))
            Dim cmd As New SqlCommand(sql, con)
            con.Open()
            Return Convert.ToString(cmd.ExecuteScalar())
        End Using
    End Function
    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
