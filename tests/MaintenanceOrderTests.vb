''' <summary>
''' The maintenance order, taken in and handed back through its forms against the SQL Server and
''' SMS gateway stand-ins: the order and its service line, the supplier's costs, the charge on the
''' client's account, the printed ticket (a file of the report engine's stand-in), the SMS, the
''' Orders Management list and the revoke.
''' </summary>
Public Class MaintenanceOrderTests
    Implements IClassFixture(Of SqlServerFixture), IClassFixture(Of SmsGatewayFixture), IDisposable

    Private ReadOnly Gateway As SmsGatewayFixture
    Private ReadOnly Prints_Folder As String = Configuration.ConfigurationManager.AppSettings.Get("Print Output Directory")


    Public Sub New(Database As SqlServerFixture, Gateway As SmsGatewayFixture)
        Me.Gateway = Gateway
        Forms.Frm_Login.T_USER.Text = "ADMIN"
        ' What the main window's start leaves for the order forms, without its orders counter.
        Forms.Frm_Main.TIMER_Orders_Counter.Enabled = False
        Forms.Frm_Main.Counter = "1"
        Forms.Frm_Main.Printer_Cashier = "PDF"
        Forms.Frm_Main.Crystal_Report = Configuration.ConfigurationManager.AppSettings.Get("Crystal Report Directory")
        Forms.Frm_Main.Gold_Ounce = "2000"
        Forms.Frm_Main.LBP_RATE_SELL = "90000"
        If Scalar("select count(*) from Setup_Type_Service") = "0" Then
            Scalar("insert into Setup_Type_Service (Type_Service,Price) values ('Labor',25)")
            Scalar("insert into Setup_Products (Product) values ('Ring')")
            Scalar("insert into Suppliers (Name,Type,Account_Balance,Account_Balance_Gold,Delete_Flag) values ('Repair Workshop','Stock',0,0,'0')")
        End If
    End Sub

    <Fact>
    Public Sub A_repair_is_charged_printed_texted_listed_and_revoked()
        Dim Client_ID = New_Client("Repair Client")
        Dim Form = New_Order("Repair Client")
        Form.B_Create_Product.PerformClick()
        Dim P_ID = Scalar("select ID from Product where Type='Maintenance Order' and Client_ID=@P0", Client_ID)
        Assert.Equal("MO101", Scalar("select Ref_Number from Product where ID=@P0", P_ID))

        ' A labour line on a ring, priced from its service.
        Form.CB_Type_Of_Service.SelectedItem = "Labor"
        Assert.Equal("25", Form.T_Item_Selling_Price_USD.Text)
        Form.CB_Product.SelectedItem = "Ring"
        Form.T_Weight_Before.Text = "5.5"
        Form.T_Description.Text = "Resize"
        Form.B_Add.PerformClick()

        ' The workshop's costs: 10 USD and 2 g of 18K, worth 1.508 g of 24K.
        Click_Row(Form.DG_Product_Details)
        Form.Button3.PerformClick()
        Pick("Repair Workshop")
        Form.T_Weight_After.Text = "5.4"
        Form.T_Supplier_USD.Text = "10"
        Form.T_Supplier_Gold_18.Text = "2"
        Assert.Equal("1.508", Form.T_Supplier_Gold_24.Text)
        Form.B_Update.PerformClick()
        Assert.Equal("10 1.508", Scalar("select Account_Balance from Suppliers where Name='Repair Workshop'") & " " & Scalar("select Account_Balance_Gold from Suppliers where Name='Repair Workshop'"))
        Assert.Equal("PRODUCTION", Scalar("select Reference from Supplier_Statement where R_ID=@P0", "MO101-ID:" & P_ID))

        ' Finished: the 25 charged goes on the account, the ticket prints and the client is texted.
        Dim Before_Prints = Files(Prints_Folder)
        Form.CB_Product_Status.SelectedItem = "Finished"
        Form.CB_Print.Checked = True
        Form.CB_Send_SMS.Checked = True
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            Form.B_Sell_Product.PerformClick()
        End Using
        Assert.Equal("Finished", Scalar("select Status from Product where ID=@P0", P_ID))
        Assert.Equal("125", Scalar("select Account_Balance from Clients where ID=@P0", Client_ID))
        Assert.Equal("25", Scalar("select Debit from Client_Statement where Reference='Maintenance Order' and R_ID=@P0", P_ID))
        Dim Ticket = IO.File.ReadAllText(Files(Prints_Folder).Except(Before_Prints).Single())
        Assert.Contains("Report: CR_MO.rpt", Ticket)
        Assert.Contains("*1000" & Client_ID & "*" & vbTab & "Mr Repair Client" & vbTab & "*600" & P_ID & "*", Ticket)
        Assert.Contains("Ring" & vbTab & "WT:5.5(g)-Resize" & vbTab & "38000", Ticket)
        Dim Sms = Gateway.Messages().Single(Function(Message) Message(5) = "96170111222")
        Assert.Contains("Dear Mr Repair Client", Sms(6))
        Assert.Contains("Total Charge $25", Sms(6))
        Assert.Equal(0, Form.DG_Products.RowCount - 1)

        Dim Management = Forms.Frm_Operations_Maintenance_Orders_Management
        Management.Show()
        Management.B_Search.PerformClick()
        Assert.Equal({"MO101", "Repair Client", "Labor", P_ID, "Finished"}, {1, 4, 5, 17, 18}.Select(Function(Column) Management.DG(Column, 0).Value.ToString()))

        ' Revoked: the charge comes off the account and the order is pending again.
        Dim Revoke = Forms.Frm_Operations_Return_Special_Maintenance_Order
        Revoke.Show()
        Revoke.T_SO_Reference.Text = P_ID
        Revoke.B_Search.PerformClick()
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Click_Row(Revoke.DG)
            Assert.Contains("successfully Revoked", Box.Texts.Single())
        End Using
        Assert.Equal("100", Scalar("select Account_Balance from Clients where ID=@P0", Client_ID))
        Assert.Equal("25", Scalar("select Credit from Client_Statement where Reference='MO RETURN' and R_ID=@P0", P_ID))
        Assert.Equal("Pending", Scalar("select Status from Product where ID=@P0", P_ID))
        ' Pending again, it is found by its number and opens with its line and charge.
        Form.T_MO_Reference.Text = P_ID
        Form.B_Search.PerformClick()
        Assert.Equal({"MO101", "Pending", "25"}, {Form.T_Ref_Number.Text, Form.CB_Product_Status.Text, Form.T_Total_Selling_Price.Text})
        Assert.Equal("Repair Workshop", Form.DG_Product_Details(2, 0).Value)
    End Sub

    <Fact>
    Public Sub An_order_needs_its_client_and_a_line_its_supplier()
        Dim Form = Forms.Frm_Operations_Maintenance_Order
        Form.Show()
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.B_New.PerformClick()
            Forms.Frm_LookUp.Close()
            Form.B_Create_Product.PerformClick()
            Assert.Contains("Client is mandatory", Box.Texts.Single())
        End Using
        Assert.Equal("", Scalar("select ID from Product where Ref_Number=@P0", Form.T_Ref_Number.Text))

        New_Client("Walk-in Client")
        Form.Button4.PerformClick()
        Pick("Walk-in Client")
        Form.B_Create_Product.PerformClick()
        Form.CB_Type_Of_Service.SelectedItem = "Labor"
        Form.CB_Product.SelectedItem = "Ring"
        Form.T_Weight_Before.Text = "3"
        Form.T_Description.Text = "Polish"
        Form.B_Add.PerformClick()
        ' The line starts with the "0" supplier, which counts as none.
        Click_Row(Form.DG_Product_Details)
        Form.T_Weight_After.Text = "3"
        Form.T_Supplier_USD.Text = "5"
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.B_Update.PerformClick()
            Assert.Contains("Supplier is mandatory", Box.Texts.Single())
        End Using
        Assert.Equal("0", Scalar("select Supplier_USD from Product_Details where Description='Polish'"))
    End Sub

    <Fact>
    Public Sub A_line_moved_to_another_supplier_leaves_the_first_owed_nothing()
        Scalar("insert into Suppliers (Name,Type,Account_Balance,Account_Balance_Gold,Delete_Flag) values ('Gold Smith','Stock',0,0,'0'), ('Stone Setter','Stock',0,0,'0')")
        New_Client("Moved Client")
        Dim Form = New_Order("Moved Client")
        Form.B_Create_Product.PerformClick()
        Form.CB_Type_Of_Service.SelectedItem = "Labor"
        Form.CB_Product.SelectedItem = "Ring"
        Form.T_Weight_Before.Text = "4"
        Form.T_Description.Text = "Solder"
        Form.B_Add.PerformClick()

        ' The smith charges 10 USD and 2 g of 18K (1.508 g of 24K); then the setter takes the
        ' line at 10 USD and 4 g of 18K (3.015 g).
        Click_Row(Form.DG_Product_Details)
        Form.Button3.PerformClick()
        Pick("Gold Smith")
        Form.T_Weight_After.Text = "4"
        Form.T_Supplier_USD.Text = "10"
        Form.T_Supplier_Gold_18.Text = "2"
        Form.B_Update.PerformClick()
        Click_Row(Form.DG_Product_Details)
        Form.Button3.PerformClick()
        Pick("Stone Setter")
        Form.T_Supplier_Gold_18.Text = "4"
        Form.B_Update.PerformClick()

        Assert.Equal("0 0", Scalar("select Account_Balance from Suppliers where Name='Gold Smith'") & " " & Scalar("select Account_Balance_Gold from Suppliers where Name='Gold Smith'"))
        Assert.Equal("10 3.015", Scalar("select Account_Balance from Suppliers where Name='Stone Setter'") & " " & Scalar("select Account_Balance_Gold from Suppliers where Name='Stone Setter'"))
    End Sub

    <Fact>
    Public Sub A_deleted_order_gives_its_supplier_costs_back_and_one_without_lines_goes_quietly()
        Scalar("insert into Suppliers (Name,Type,Account_Balance,Account_Balance_Gold,Delete_Flag) values ('Chain Maker','Stock',0,0,'0')")
        New_Client("Deleted Client")
        Forms.Frm_Login.T_Access_Right.Text = "2"
        Dim Form = New_Order("Deleted Client")
        Form.B_Create_Product.PerformClick()
        Dim P_ID = Scalar("select max(ID) from Product")
        Form.CB_Type_Of_Service.SelectedItem = "Labor"
        Form.CB_Product.SelectedItem = "Ring"
        Form.T_Weight_Before.Text = "2"
        Form.T_Description.Text = "Clasp"
        Form.B_Add.PerformClick()
        ' The maker charges 10 USD and 2 g of 18K (1.508 g of 24K).
        Click_Row(Form.DG_Product_Details)
        Form.Button3.PerformClick()
        Pick("Chain Maker")
        Form.T_Weight_After.Text = "2"
        Form.T_Supplier_USD.Text = "10"
        Form.T_Supplier_Gold_18.Text = "2"
        Form.B_Update.PerformClick()
        Delete_Order(Form, P_ID)
        Assert.Equal("0 0", Scalar("select Account_Balance from Suppliers where Name='Chain Maker'") & " " & Scalar("select Account_Balance_Gold from Suppliers where Name='Chain Maker'"))
        Assert.Equal("10", Scalar("select Debit_Dollar from Supplier_Statement where Reference='MO DELETE' and R_ID=@P0", Scalar("select Ref_Number from Product where ID=@P0", P_ID) & "-ID:" & P_ID))

        New_Order("Deleted Client")
        Form.B_Create_Product.PerformClick()
        Delete_Order(Form, Scalar("select max(ID) from Product"))
    End Sub

    ''' <summary>Goes back to the list, opens the order by its number and deletes it, answering Yes; only the question is asked.</summary>
    Private Shared Sub Delete_Order(Form As Frm_Operations_Maintenance_Order, ID As String)
        Form.B_Back.PerformClick()
        Form.T_MO_Reference.Text = ID
        Form.B_Search.PerformClick()
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            Form.B_Delete_Product.PerformClick()
            Assert.Contains("Delete the Product", Box.Texts.Single())
        End Using
        Assert.Equal("1", Scalar("select Delete_Flag from Product where ID=@P0", ID))
    End Sub

    ''' <summary>Opens the form, starts a new order with New and picks the client in the lookup it opens.</summary>
    Private Shared Function New_Order(Client As String) As Frm_Operations_Maintenance_Order
        Dim Form = Forms.Frm_Operations_Maintenance_Order
        Form.Show()
        Form.B_New.PerformClick()
        Pick(Client)
        Assert.Equal("Mr " & Client, Form.T_Client_Name.Text)
        Return Form
    End Function

    ''' <summary>Finds the client or supplier in the open lookup, which takes a single match.</summary>
    Private Shared Sub Pick(Name As String)
        Forms.Frm_LookUp.T_LookUp.Text = Name
        Forms.Frm_LookUp.B_Search.PerformClick()
    End Sub

    Private Shared Function New_Client(Name As String) As String
        Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Address,Delete_Flag,Block_Client) values ('Mr',@P0,100,'70111222','Beirut','0','0')", Name)
        Return Scalar("select ID from Clients where Name=@P0", Name)
    End Function

    Private Shared Function Files(Folder As String) As String()
        IO.Directory.CreateDirectory(Folder)
        Return IO.Directory.GetFiles(Folder)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
