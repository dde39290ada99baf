''' <summary>
''' The sales order, built and closed through its form against the SQL Server stand-in: the
''' invoice, the stock, the client's account, the printed slip and certificate (files of the
''' report engine's stand-in) and the exchange labels (files of the label printer's stand-in).
''' </summary>
Public Class SalesOrderTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    ''' <summary>
    ''' Printed slips and certificates appear as files in this folder. Each check compares the
    ''' folder's listing before and after an action.
    ''' </summary>
    Private ReadOnly Prints_Folder As String = Configuration.ConfigurationManager.AppSettings.Get("Print Output Directory")
    Private ReadOnly Labels_Folder As String = Configuration.ConfigurationManager.AppSettings.Get("Label Output Directory")


    Public Sub New(Database As SqlServerFixture)
        ' The constructor runs before every test, but the seeding runs only while no category
        ' exists, so later tests reuse the same day, users and category.
        If Scalar("select count(*) from Setup_Category") = "0" Then
            ' An open day and shift, this counter's printers, the day's gold price, a seller, a
            ' manager and a category of rings.
            Scalar("insert into Operation_Day (Operation_Day,Status,Order_ID) values (@P0,'0',1)", Today)
            Scalar("insert into Operation_Shift (Operation_Day,Status,Order_ID,Shift_ID,Counter,Employee) values (@P0,'0',1,1,'1','SUPPORT')", Today)
            ' The cashier printer's name is checked later on the printed slip.
            Scalar("update Setup_Printers set Cashier='Cashier Printer',Barcode='Label Printer' where Counter='1'")
            ' Gold sells at 60 a gram, so 10 g with 5 of labour a gram comes to 10 × 65 = 650.
            Scalar("update Exchange_Rates set Gold_Selling_18K=60")
            ' Every user already in the table is given the hash of "support", so SUPPORT signs in
            ' with that password.
            Scalar("update Users set Password=@P0", Global.SyriLix.Security1.Hash_Password("support"))
            Scalar("insert into Users (User_Name,Access_Right,Password,Code,Delete_Flag) values ('SELLER','3',@P0,'1111','0')", Global.SyriLix.Security1.Hash_Password("seller"))
            ' The manager's code 4321 is the access card the under-cost test accepts, and 9999
            ' belongs to no user.
            Scalar("insert into Users (User_Name,Access_Right,Password,Code,Delete_Flag) values ('MANAGER','1',@P0,'4321','0')", Global.SyriLix.Security1.Hash_Password("manager"))
            Scalar("insert into Setup_Category (Category,Delete_Flag) values ('Rings','0')")
            ' A sub-category is inserted for every category, and at this point Rings is the only
            ' one. New_Stock inserts one row per sub-category, so it inserts exactly one stock
            ' row.
            Scalar("insert into Setup_Sub_Category (Sub_Category,C_ID,Delete_Flag) select 'Plain',ID,'0' from Setup_Category")
        End If
    End Sub

    <Fact>
    Public Sub A_sale_paid_in_part_closes_as_an_invoice_on_the_clients_account()
        Sign_In("SUPPORT", "support")
        Dim Client_ID = New_Client("Sales Client")
        ' The gold item's labour costs 3 a gram, under the 5 it is sold at.
        New_Stock("GOLD STOCK", "R100", 3)
        ' The diamond costs 600 and sells for 1000.
        New_Stock("STOCK", "D200", 600, 1000)
        ' 200 of gold bought from the client pays part of the order.
        Forms.Frm_Operations_Sales_Order.T_Gold_Purchase.Text = "-200"
        Dim Form = Open_Order(Client_ID, "Sales Client")
        Add_Gold(Form, "R100")
        Form.T_S_REF_NUMBER.Text = "D200"
        Form.B_Search.PerformClick()

        ' The diamond line's certificate, with its price of 1000 in letters.
        Dim Before_Prints = Files(Prints_Folder)
        ' The second line, the diamond, is made current. Its content click is then raised through
        ' the protected OnCellContentClick, since DataGridView has no public way to raise it.
        Form.DG_Details.CurrentCell = Form.DG_Details(2, 1)
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.DG_Details, {New DataGridViewCellEventArgs(0, 1)})
        Assert.Equal("Sales Client", Form.T_Name_Certificate.Text)
        Form.B_Print_Certificate.PerformClick()
        ' The single file that appeared after the click is the certificate.
        Dim Certificate = IO.File.ReadAllText(Files(Prints_Folder).Except(Before_Prints).Single())
        Assert.Contains("CR_Certificate_1_Diamond", Certificate)
        Assert.Contains("D200" & vbTab & "D200" & vbTab & "Sales Client", Certificate)
        Assert.Contains(vbTab & "A000" & vbTab, Certificate)

        Before_Prints = Files(Prints_Folder)
        Dim Before_Labels = Files(Labels_Folder)
        ' The first Yes closes the order and the second prints the exchange labels. No answers the
        ' third box, whose text is not checked.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.Yes, DialogResult.No)
            Form.B_Save.PerformClick()
            Assert.Contains("Close Order #", Box.Texts(0))
            Assert.Contains("Exchange Barcode", Box.Texts(1))
        End Using

        ' 650 of gold (10 g at 60 and 5 of labour) and 1000 of diamond make 1650; 1450 is left to pay.
        Dim Invoice = Table("select I_ID,O_Status,Total,Rem_Amount from Order_Main where C_ID=@P0", Client_ID).Rows.Cast(Of DataRow).Single()
        Dim I_ID = Invoice("I_ID").ToString
        ' The values go through CDbl so the stored numbers compare without their decimal
        ' formatting.
        Assert.Equal({"1", "1650", "1450"}, {Invoice("O_Status").ToString, CDbl(Invoice("Total")).ToString, CDbl(Invoice("Rem_Amount")).ToString})
        ' One piece of the 3 is sold, along with 10 g of its 30, leaving 2 pieces and 20 g.
        Assert.Equal("2 20", Scalar("select Qty_B from Stock where Ref_Number='R100'") & " " & Scalar("select Weight_Gold_B from Stock where Ref_Number='R100'"))
        Assert.Equal("2", Scalar("select Qty_B from Stock where Ref_Number='D200'"))
        ' The full total is debited, not just the unpaid part: 100 + 1650 = 1750.
        Assert.Equal(1750.0, CDbl(Scalar("select Account_Balance from Clients where ID=@P0", Client_ID)))
        Dim Statement = Table("select Debit,Balance_Before,Balance_After,R_ID from Client_Statement where C_ID=@P0", Client_ID).Rows.Cast(Of DataRow).Single()
        ' The one statement row holds debit 1650, balance before 100, balance after 1750, and the
        ' invoice's I_ID as its reference.
        Assert.Equal({1650.0, 100.0, 1750.0, CDbl(I_ID)}, Statement.ItemArray.Select(Function(Value) CDbl(Value)))
        ' The slip carries the client's and the invoice's barcodes for the cashier.
        Dim Slip = IO.File.ReadAllText(Files(Prints_Folder).Except(Before_Prints).Single())
        Assert.Contains("Report: CR.Client_PV_Order", Slip)
        Assert.Contains("Printer: Cashier Printer", Slip)
        ' The client's barcode uses prefix 1000 before the client ID, and the invoice's barcode
        ' uses prefix 300 before I_ID, each between asterisks.
        Assert.Contains("*1000" & Client_ID & "*" & vbTab & "Sales Client" & vbTab & "*300" & I_ID & "*", Slip)
        Dim Labels = Files(Labels_Folder).Except(Before_Labels).Select(AddressOf IO.File.ReadAllText).ToList()
        ' Each of the two sold lines gets its own exchange label.
        Assert.Equal(2, Labels.Count)
        Assert.Contains(Labels, Function(Label) Label.Contains("Barcode: R100"))
        Assert.Contains(Labels, Function(Label) Label.Contains("Barcode: D200"))
        Assert.False(Form.Visible)
    End Sub

    <Fact>
    Public Sub A_price_under_cost_needs_a_managers_access_card()
        ' The seller signs in, so the manager panel is shown.
        Sign_In("seller", "seller")
        Dim Client_ID = New_Client("Clearance Client")
        ' Its labour costs 8 a gram, more than the 5 a gram it is sold at.
        New_Stock("GOLD STOCK", "R300", 8)
        Dim Form = Open_Order(Client_ID, "Clearance Client")
        Assert.True(Form.P_Manager.Visible)
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Add_Gold(Form, "R300")
            Assert.Contains("Contact manager regarding the Selling Price", Box.Texts.Single())
            Assert.Equal("0", Scalar("select count(*) from Order_Details where Ref_Number='R300'"))

            ' Checking manager clearance shows the access card box.
            Form.CB_Manager_Clearance.Checked = True
            Assert.True(Form.T_Access_Card.Visible)
            Form.T_Access_Card.Text = "9999"
            Press_Enter(Form.T_Access_Card)
            ' The wrong code adds a second box.
            Assert.Contains("Invalid Access Code", Box.Texts(1))
            Form.T_Access_Card.Text = "4321"
            Press_Enter(Form.T_Access_Card)
            ' The manager's code hides the card box again.
            Assert.False(Form.T_Access_Card.Visible)
            Form.Button3.PerformClick()
            ' Button3 then adds the line with no further box, so the count stays at 2.
            Assert.Equal(2, Box.Texts.Count)
        End Using
        ' Yes closes the order and No declines the exchange labels.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.No)
            Form.B_Save.PerformClick()
        End Using

        ' The line is sold at 10 × (60 + 5) = 650 even though its labour cost is higher.
        Assert.Equal("650", Scalar("select Final_Price from Order_Details where Ref_Number='R300'"))
        Assert.Equal("1", Scalar("select O_Status from Order_Main where C_ID=@P0", Client_ID))
    End Sub

    <Fact>
    Public Sub A_piece_picked_among_several_found_is_sold_at_its_own_price()
        Sign_In("SUPPORT", "support")
        Dim Client_ID = New_Client("Choosing Client")
        New_Stock("STOCK", "P501", 300, 500)
        New_Stock("STOCK", "P502", 400, 800)
        Dim Form = Open_Order(Client_ID, "Choosing Client")
        ' New_Stock names each item "Ring " & its ref, so "Ring P50" finds both P501 and P502.
        Form.T_S_Description.Text = "Ring P50"
        Form.B_Search.PerformClick()
        ' Column 4 holds the ref, and only P502's row is picked.
        Dim Row = Form.DG_Main.Rows.Cast(Of DataGridViewRow).Single(Function(Found) CStr(Found.Cells(4).Value) = "P502")
        ' The current cell and the selection both point at P502's row before the click, so the
        ' click acts on it rather than on the first item found.
        Form.DG_Main.CurrentCell = Row.Cells(4)
        Row.Selected = True
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.DG_Main, {New DataGridViewCellEventArgs(0, Row.Index)})
        ' The line must carry P502's own selling price and cost, 800 and 400, not P501's.
        Assert.Equal("800 400", Scalar("select Final_Price from Order_Details where Ref_Number='P502'") & " " & Scalar("select Cost_Price from Order_Details where Ref_Number='P502'"))
    End Sub

    Private Shared Function Open_Order(Client_ID As String, Name As String) As Frm_Operations_Sales_Order
        ' As the gold purchase hands a client to a new order.
        Dim Form = Forms.Frm_Operations_Sales_Order
        ' The receiver, client ID and name are all set before Show, so the form opens already
        ' holding the client.
        Form.Receiver = "New Order"
        Form.Skip = "999"
        Form.C_ID = Client_ID
        Form.T_Client_Name.Text = Name
        Form.Show()
        Return Form
    End Function

    ''' <summary>Finds a gold item by its ref and sells 10 g of it at 5 of labour a gram.</summary>
    Private Shared Sub Add_Gold(Form As Frm_Operations_Sales_Order, Ref As String)
        Form.T_S_REF_NUMBER.Text = Ref
        Form.B_Search.PerformClick()
        Form.T_Gold_Weight.Text = "10"
        Form.T_Selling_labor.Text = "5"
        ' Button3 adds the found item as a line with the weight and labour just typed.
        Form.Button3.PerformClick()
    End Sub

    Private Shared Function New_Client(Name As String) As String
        ' Every client starts at a balance of 100, the base of the 1750 checked after the sale.
        Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Delete_Flag,Block_Client) values ('Mr',@P0,100,'70111222','0','0')", Name)
        Return Scalar("select ID from Clients where Name=@P0", Name)
    End Function

    ''' <summary>A showroom item of the Rings category: gold is priced by its labour a gram, other stock by the piece.</summary>
    Private Shared Sub New_Stock(Type As String, Ref As String, Cost As Double, Optional Price As Double = 6)
        ' The stock holds 3 pieces and 30 g of gold. Cost and Price go into the USD columns, and
        ' one row is inserted for each sub-category row.
        Scalar("insert into Stock (Stock_Type,Ref_Number,Description,C_ID,Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B,Weight_Diamond,Cost_Price_USD,Cost_Price_LBP,Cost_Price_EUR,Selling_Price_USD,Selling_Price_LBP,Selling_Price_EUR,Delete_Flag) " &
               "select @P0,@P1,@P2,C_ID,ID,0,3,0,30,0.5,@P3,0,0,@P4,0,0,'0' from Setup_Sub_Category", Type, Ref, "Ring " & Ref, Cost, Price)
    End Sub

    Private Shared Function Files(Folder As String) As String()
        ' The folder is created first, so the listing works before anything has been printed to
        ' it.
        IO.Directory.CreateDirectory(Folder)
        Return IO.Directory.GetFiles(Folder)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Forms left open by a test are closed after it.
        Close_Forms()
    End Sub
End Class
