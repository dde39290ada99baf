''' <summary>
''' The special order, taken and sold through its form against the SQL Server and SMS gateway
''' stand-ins: the order with its down payment and picture, its suppliers' work and accounts, the
''' sale on the client's account, and where the order shows afterwards.
''' </summary>
Public Class SpecialOrderTests
    Implements IClassFixture(Of SqlServerFixture), IClassFixture(Of SmsGatewayFixture), IDisposable

    Private ReadOnly Gateway As SmsGatewayFixture
    ''' <summary>
    ''' Prints go to this folder as files, so a test lists it before an action and takes the one new
    ''' file after it to read what was printed.
    ''' </summary>
    Private ReadOnly Prints_Folder As String = Configuration.ConfigurationManager.AppSettings.Get("Print Output Directory")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before both tests against the
    ''' class's one database.
    ''' </summary>
    Public Sub New(Database As SqlServerFixture, Gateway As SmsGatewayFixture)
        Me.Gateway = Gateway
        ' Scalar returns text, so the count is compared as "0"; seeding only an empty
        ' Setup_Products keeps the second instance from adding the rows again.
        If Scalar("select count(*) from Setup_Products") = "0" Then
            ' An open day and shift, a ring to make, two kinds of work and a workshop.
            Scalar("insert into Operation_Day (Operation_Day,Status,Order_ID) values (@P0,'0',1)", Today)
            Scalar("insert into Operation_Shift (Operation_Day,Status,Order_ID,Shift_ID,Counter,Employee) values (@P0,'0',1,1,'1','ADMIN')", Today)
            Scalar("insert into Setup_Products (Product) values ('Ring')")
            Scalar("insert into Setup_Type_Service (Type_Service,Price) values ('Casting',0)")
            Scalar("insert into Setup_Type_Service (Type_Service,Price) values ('Labor',0)")
            ' The supplier starts with zero balances, so the casting's effect in the first test
            ' can be read directly; the second test nets its own changes back to the dollar
            ' balance it found.
            Scalar("insert into Suppliers (Name,Type,Account_Balance,Account_Balance_Gold,Delete_Flag) values ('Caster','Stock',0,0,'0')")
        End If
    End Sub

    <Fact>
    Public Sub A_special_order_is_made_by_a_supplier_sold_to_its_client_and_found_again()
        ' The client is new to each test with a balance of 100 and mobile 70111222, which the
        ' sale's figures and the SMS number below build on.
        Dim Client_ID = New_Client("Order Client")
        Dim Picture = IO.Path.Combine(IO.Directory.CreateDirectory("pictures").FullName, "ring.png")
        ' A 40 by 30 blank picture, whose size is checked again once the order is reopened.
        Using Blank As New Bitmap(40, 30) : Blank.Save(Picture, Imaging.ImageFormat.Png) : End Using

        Dim Form = Open_New_Order("Order Client")
        Form.CB_Product.SelectedItem = "Ring"
        Form.T_Description.Text = "Gold ring with a stone"
        Form.T_Estimated_Weight.Text = "10"
        Form.T_Estimated_Selling_Price.Text = "900"
        Form.T_Down_Payment.Text = "200"
        ' The picker must exist before the click, because the upload button blocks in the
        ' open-file dialog until the picker's timer answers it; leaving the block stops that
        ' timer.
        Using Picker As New File_Picker(Form, Picture)
            Form.B_Upload_Image.PerformClick()
        End Using
        ' Taken just before the order is created, so the one file the create adds can be found.
        Dim Before_Prints = Files(Prints_Folder)
        Form.B_Create_Product.PerformClick()

        ' Each test's client is new, so this client has exactly one product.
        Dim P_ID = Scalar("select ID from Product where Client_ID=@P0", Client_ID)
        Dim Ref = Form.T_Ref_Number.Text
        ' The form's ref is SO followed by 1 and two more digits.
        Assert.Matches("^SO1[0-9][0-9]$", Ref)
        ' One concatenation checks the ref, the down payment of 200, the stored picture name and
        ' the Pending status together.
        Assert.Equal(Ref & " 200 ring.png Pending", Scalar("select Ref_Number + ' ' + cast(DownPayment as nvarchar) + ' ' + Image + ' ' + Status from Product where ID=@P0", P_ID))
        ' The picture is copied under the order's ID below Special_Order_Directory, which is
        ' joined by plain concatenation, so the setting has to end with a separator.
        Assert.True(IO.File.Exists(Configuration.ConfigurationManager.AppSettings.Get("Special_Order_Directory") & P_ID & "\ring.png"))
        ' Single fails unless exactly one print was added; it holds 1000 and the client ID between
        ' asterisks, the titled name between tabs, and 400 and the order ID between asterisks, the
        ' number the main screen's lookup takes further down.
        Assert.Contains("*1000" & Client_ID & "*" & vbTab & "Mr Order Client" & vbTab & "*400" & P_ID & "*", IO.File.ReadAllText(Files(Prints_Folder).Except(Before_Prints).Single()))

        ' Back in the list of pending orders, it opens again, picture and all.
        Form.B_Back.PerformClick()
        ' Grid values are compared as text with P_ID, which Scalar returned as a string.
        Click(Form.DG_Products, Form.DG_Products.Rows.Cast(Of DataGridViewRow).First(Function(Row) CStr(Row.Cells(1).Value) = P_ID).Index)
        Assert.Equal("Gold ring with a stone", Form.T_Description.Text)
        ' The reopened order shows a picture of the size that was saved, 40 by 30.
        Assert.Equal(New Size(40, 30), Form.PB_Gallery1.BackgroundImage.Size)

        ' The workshop casts 12 g of gold into a 10 g ring and charges 50 for it.
        Add_Line(Form, "Casting", "12")
        ' The only line of this order is row 0.
        Click(Form.DG_Product_Details, 0)
        Form.CB_Status.SelectedItem = "Finished"
        Form.T_Weight_After.Text = "10"
        Form.T_Supplier_USD.Text = "50"
        Form.B_Update.PerformClick()
        ' Loss is the weight handed over less the weight back, 12 − 10 = 2, and the supplier's
        ' charge is the 50 typed.
        Assert.Equal("Finished 2 50", Scalar("select Status + ' ' + cast(Loss as nvarchar) + ' ' + cast(Supplier_USD as nvarchar) from Product_Details where P_ID=@P0", P_ID))
        ' The dollar balance goes from 0 to 50; the gold balance is rounded to four places so the
        ' comparison can be made as text.
        Assert.Equal("50 7.5377", Scalar("select cast(Account_Balance as nvarchar) + ' ' + cast(round(Account_Balance_Gold,4) as nvarchar) from Suppliers where Name='Caster'"))
        ' The order's gold weight follows the finished line's weight after, 10.
        Assert.Equal("10", Form.T_Weight_Gold.Text)

        ' Yes answers every confirmation the sale asks for.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            Form.CB_Product_Status.SelectedItem = "Finished"
            ' The SMS choice is offered only once the order is set to Finished.
            Assert.True(Form.CB_Send_SMS.Visible)
            Form.CB_Send_SMS.Checked = True
            Form.T_Cost_Price_Diamonds.Text = "300"
            Form.T_Total_Selling_Price.Text = "1000"
            ' Taken again so that only the sale's print is found.
            Before_Prints = Files(Prints_Folder)
            Form.B_Sell_Product.PerformClick()
        End Using

        ' The casting's cost and the diamonds make the cost; the price goes on the client's account.
        Dim Sold = Table("select Status,Total_Selling_Price,Total_Cost_Price,Weight_Gold from Product where ID=@P0", P_ID).Rows(0)
        ' The line's cost is set by the form, so it is read back instead of assumed.
        Dim Line_Cost = CDbl(Scalar("select Item_Cost_Price from Product_Details where P_ID=@P0", P_ID))
        ' Total cost is the 300 of diamonds plus the line's cost, and the gold weight stays 10.
        Assert.Equal({"Finished", "1000", CStr(300 + Line_Cost), "10"}, Sold.ItemArray.Select(Function(Value) Value.ToString))
        ' The client's 100 plus the 1000 charged gives 1100; the down payment does not change it.
        Assert.Equal("1100", Scalar("select Account_Balance from Clients where ID=@P0", Client_ID))
        ' The statement row records the 1000 debit moving the balance from 100 to 1100.
        Assert.Equal("1000 100 1100", Scalar("select cast(Debit as nvarchar) + ' ' + cast(Balance_Before as nvarchar) + ' ' + cast(Balance_After as nvarchar) from Client_Statement where Reference='Special Order' and R_ID=@P0", P_ID))
        Assert.Contains("Price: $1000", IO.File.ReadAllText(Files(Prints_Folder).Except(Before_Prints).Single()))
        ' Single requires exactly one message to have reached the gateway.
        Dim SMS = Gateway.Messages().Single()
        ' The number sent is 961 before the client's mobile 70111222.
        Assert.Equal("96170111222", SMS(5))
        Assert.Contains("Total Charge $1000, Balance $1100", SMS(6))
        Assert.True(Form.TP_Summary.Visible)

        ' It shows in the orders management, the special orders report and the main screen's lookup.
        Dim Management = Forms.Frm_Operations_Maintenance_Orders_Management
        ' The management form has to be shown before its search fills the grid.
        Management.Show()
        Management.RB_Special_Order.Checked = True
        Management.B_Search.PerformClick()
        ' Columns 1, 5 and 18 of the first row hold the ref, the type of service and its status.
        Assert.Equal(Ref & " Casting Finished", Management.DG.Item(1, 0).Value.ToString & " " & Management.DG.Item(5, 0).Value.ToString & " " & Management.DG.Item(18, 0).Value.ToString)
        Dim Report = Forms.Frm_Reports_Maintenance_Sepcial_Orders
        Report.Show()
        Report.RB_Special_Orders.Checked = True
        Report.B_Search.PerformClick()
        ' The report's column 5 holds the order's ref.
        Assert.Equal(Ref, Report.DG.Item(5, 0).Value.ToString)
        ' The report's dollar total is this one sale's 1000.
        Assert.Equal("1000", Report.T_Total_USD.Text)
        ' The order number is 400 followed by the order's ID, the same number printed at its
        ' creation.
        Forms.Frm_Main.T_O_Number.Text = "400" & P_ID
        ' The lookup runs when Enter ends the typed number.
        Press_Enter(Forms.Frm_Main.T_O_Number)
        Assert.Equal("Status: Finished Total: 1000", Forms.Frm_Main.L_O_Status.Text & " " & Forms.Frm_Main.L_O_Total.Text)
    End Sub

    <Fact>
    Public Sub A_deleted_line_is_taken_back_off_its_supplier_and_an_order_needs_a_line_to_be_saved()
        ' A client of its own keeps this test's order apart from the first test's.
        Dim Client_ID = New_Client("Second Client")
        ' The tests can run in either order, so the supplier's balance is read first rather than
        ' assumed to be zero.
        Dim Balance_Before = CDbl(Scalar("select Account_Balance from Suppliers where Name='Caster'"))
        Dim Form = Open_New_Order("Second Client")
        Form.T_Description.Text = "Bracelet"
        Form.T_Estimated_Weight.Text = "20"
        Form.T_Estimated_Selling_Price.Text = "1500"
        Form.T_Down_Payment.Text = "0"
        ' Created with no picture and no line of work.
        Form.B_Create_Product.PerformClick()
        ' Yes answers each confirmation and OK each notice; Texts(1) and Texts(2) are the second
        ' and third boxes shown.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.OK)
            Form.CB_Product_Status.SelectedItem = "Finished"
            Form.T_Total_Selling_Price.Text = "1500"
            Form.B_Sell_Product.PerformClick()
            ' A sale with no line of work is refused.
            Assert.Contains("Product Details are Mandatory", Box.Texts(1))
            ' Adding a line with no supplier picked is refused.
            Form.B_Add.PerformClick()
            Assert.Contains("Supplier is mandatory", Box.Texts(2))
        End Using

        Add_Line(Form, "Labor", "20")
        Click(Form.DG_Product_Details, 0)
        ' Left Pending with no weight back, yet the 80 charged still reaches the supplier and the
        ' labor cost.
        Form.CB_Status.SelectedItem = "Pending"
        Form.T_Weight_After.Text = "0"
        Form.T_Supplier_USD.Text = "80"
        Form.B_Update.PerformClick()
        Assert.Equal("80", Form.T_Cost_Price_Labor.Text)
        ' The grid is refilled by the update, so the line is selected again before deleting it.
        Click(Form.DG_Product_Details, 0)
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            Form.B_Delete.PerformClick()
        End Using

        ' Deleting the line takes the 80 back off the supplier, leaving the balance read at the
        ' start.
        Assert.Equal(Balance_Before, CDbl(Scalar("select Account_Balance from Suppliers where Name='Caster'")))
        ' The statement is ordered by ID: the update credits 80 under PRODUCTION, then the delete
        ' debits the same 80 under PRODUCTION DELETE.
        Assert.Equal("PRODUCTION 80 0|PRODUCTION DELETE 0 80|", String.Concat(Table("select Reference,Credit_Dollar,Debit_Dollar from Supplier_Statement where R_ID=(select ID from Product where Client_ID=@P0) order by ID", Client_ID).Rows.Cast(Of DataRow).Select(Function(Row) String.Join(" ", Row.ItemArray) & "|")))
        ' The line is only flagged as deleted; only this test adds a Labor line, so the query
        ' finds just one row.
        Assert.Equal("1", Scalar("select Delete_Flag from Product_Details where Type_Service='Labor'"))
        ' Labor cost drops back to 0 once its only line is gone.
        Assert.Equal("0", Form.T_Cost_Price_Labor.Text)
        ' The refused sale left the order Pending with no selling price.
        Assert.Equal("Pending 0", Scalar("select Status + ' ' + cast(Total_Selling_Price as nvarchar) from Product where Client_ID=@P0", Client_ID))
    End Sub

    ''' <summary>Signs in and opens a new order from the toolbar for the client found by name.</summary>
    Private Shared Function Open_New_Order(Client As String) As Frm_Operations_Special_Order
        ' Signs in each time, because every test's forms are closed afterwards.
        Sign_In()
        Forms.Frm_Main.TB_Special_Order.PerformClick()
        Dim Form = Forms.Frm_Operations_Special_Order
        ' New opens the client lookup; searching by name picks the client for the order.
        Form.B_New.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = Client
        Forms.Frm_LookUp.B_Search.PerformClick()
        ' The client's title is shown before the name.
        Assert.Equal("Mr " & Client, Form.T_Client_Name.Text)
        Return Form
    End Function

    ''' <summary>Gives the workshop a line of work with the weight of gold handed over.</summary>
    Private Shared Sub Add_Line(Form As Frm_Operations_Special_Order, Service As String, Weight As String)
        ' This button opens the supplier lookup, from which the seeded workshop is picked.
        Form.Button3.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = "Caster"
        Forms.Frm_LookUp.B_Search.PerformClick()
        Form.CB_Type_Of_Service.SelectedItem = Service
        Form.T_Weight_Before.Text = Weight
        Form.B_Add.PerformClick()
    End Sub

    ''' <summary>Clicks the Select button of a grid's row, as a user opens it.</summary>
    Private Shared Sub Click(Grid As DataGridView, Row As Integer)
        ' The current cell is moved to column 1 of the row before the protected OnCellContentClick
        ' is called through reflection, raising the grid's content click for column 0 as a user's
        ' click does.
        Grid.CurrentCell = Grid(1, Row)
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(0, Row)})
    End Sub

    ''' <summary>
    ''' Answers the form's open-file dialog with a file, as if it were chosen there and Open
    ''' pressed. The dialog's fields are Mono's; its file name box is not typed into, since it
    ''' offers the names Mono remembers from earlier runs and then stalls.
    ''' </summary>
    Private Class File_Picker
        Implements IDisposable
        Private Const Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ''' <summary>
        ''' The dialog is the form's own private OpenFileDialog1, read once when the picker is made.
        ''' </summary>
        Private ReadOnly Dialog As FileDialog, Path As String
        ''' <summary>
        ''' A Windows Forms timer ticks on the UI thread, so it keeps running while the dialog's
        ''' modal loop pumps messages.
        ''' </summary>
        Private WithEvents Timer As New Timer With {.Interval = 20}

        Public Sub New(Form As Form, Path As String)
            Dialog = CType(Form.GetType().GetField("OpenFileDialog1", Flags).GetValue(Form), FileDialog)
            Me.Path = Path
            Timer.Start()
        End Sub

        ''' <summary>
        ''' Each tick checks whether the dialog's window is up yet; until it is, the tick just
        ''' returns and the next one tries again.
        ''' </summary>
        Private Sub Tick(sender As Object, e As EventArgs) Handles Timer.Tick
            Dim Window = CType(GetType(FileDialog).GetField("form", Flags).GetValue(Dialog), Form)
            If Window Is Nothing OrElse Not Window.Visible Then Return
            ' Stopped first so the answer is given only once.
            Timer.Stop()
            ' What its Open button leaves: the file chosen, and a close that is not a cancel.
            GetType(FileDialog).GetField("fileNames", Flags).SetValue(Dialog, {Path})
            GetType(FileDialog).GetField("disable_form_closed_event", Flags).SetValue(Dialog, True)
            ' Setting the result closes the modal window, so ShowDialog returns OK with the file
            ' set above.
            Window.DialogResult = DialogResult.OK
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Also stops the timer when the dialog never opened.
            Timer.Dispose()
        End Sub
    End Class

    Private Shared Function New_Client(Name As String) As String
        ' Balance 100 and mobile 70111222 are the figures the sale's checks and the SMS number
        ' rest on.
        Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Delete_Flag,Block_Client) values ('Mr',@P0,100,'70111222','0','0')", Name)
        ' Client names differ between tests, so the name finds the one row; the ID comes back as
        ' text.
        Return Scalar("select ID from Clients where Name=@P0", Name)
    End Function

    Private Shared Function Files(Folder As String) As String()
        ' Created first so the snapshot before the first print works on a folder that does not
        ' exist yet.
        IO.Directory.CreateDirectory(Folder)
        Return IO.Directory.GetFiles(Folder)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after each test, so the next one opens every form afresh.
        Close_Forms()
    End Sub
End Class
