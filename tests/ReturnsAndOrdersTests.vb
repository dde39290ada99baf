''' <summary>
''' Returns, revokes, the order status panel of the main screen, orders management and the supplier
''' lookup's Create New, each opened from Frm_Main's menus against the SQL Server stand-in.
''' </summary>
Public Class ReturnsAndOrdersTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the sign-in runs before every test; the
    ''' database fixture is created once for the whole class and is only taken here so xUnit injects
    ''' it.
    ''' </summary>
    Public Sub New(Database As SqlServerFixture)
        Sign_In()
    End Sub

    <Fact>
    Public Sub A_return_larger_than_what_is_left_is_refused_and_writes_nothing()
        ' New_Sale leaves the line with Qty 1 and Qty_R 1 and the stock with Qty 5, so asking to
        ' return 2 asks for more than the line holds.
        Dim Line_ID = New_Sale("Return Client", 71, "RT-1", Today.AddHours(10))
        ' The return is reached through the invoice lookup: the menu shows Frm_lookUp_Invoice, and
        ' searching invoice 71 opens Frm_Operations_Return for it.
        Forms.Frm_Main.OrdersReturnToolStripMenuItem.PerformClick()
        Forms.Frm_lookUp_Invoice.T_Invoice_Number.Text = "71"
        Forms.Frm_lookUp_Invoice.B_Search.PerformClick()

        Dim Form = Forms.Frm_Operations_Return
        ' The quantity is typed before the row click, since the click is what attempts the return.
        Form.T_Item_Qty.Text = "2"
        ' The answerer is given one OK, and Single() asserts that exactly one box appeared, the
        ' refusal.
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Click_Row(Form.DG_Buffer)
            Assert.Contains("Requested Qty can't be refunded", Box.Texts.Single())
        End Using
        ' A refused return writes nothing: the sold line gets no return detail.
        Assert.Equal("0", Scalar("select count(*) from Order_Return_Details where OD_ID=@P0", Line_ID))
        ' Qty_R and the stock's Qty are read together and must still be 1 and 5, as New_Sale left
        ' them.
        Assert.Equal("1 5", Scalar("select Qty_R from Order_Details where ID=@P0", Line_ID) & " " & Scalar("select Qty from Stock where Ref_Number='RT-1'"))
    End Sub

    <Fact>
    Public Sub Keeping_a_return_open_does_not_switch_off_the_user()
        New_Sale("Closing Client", 74, "CL-1", Today.AddHours(9))
        Forms.Frm_Main.OrdersReturnToolStripMenuItem.PerformClick()
        Forms.Frm_lookUp_Invoice.T_Invoice_Number.Text = "74"
        Forms.Frm_lookUp_Invoice.B_Search.PerformClick()
        ' No answers the close prompt. The Yes queued after it would be used only by a second box,
        ' so Single() shows that no other box appeared.
        Using Box As New MessageBoxAnswerer(DialogResult.No, DialogResult.Yes)
            Forms.Frm_Operations_Return.Close()
            Assert.Contains("Are you Sure you want to Close?", Box.Texts.Single())
        End Using
        ' Both forms stay visible, so declining the close keeps the return open and leaves the
        ' main screen up.
        Assert.True(Forms.Frm_Operations_Return.Visible)
        Assert.True(Forms.Frm_Main.Visible)
    End Sub

    <Fact>
    Public Sub A_return_opened_to_print_shows_its_lines_and_total()
        Dim Returned = Today.AddHours(11)
        ' The return is inserted directly: one Ring at 120 with no discount, so the total the form
        ' must show is 120.
        Scalar("insert into Order_Return_Details (Delete_Flag,Return_Number,Invoice_Number,Entry_Date,Description,Price,Qty,Total_Price,Item_Discount,Final_Price) values ('0',3,73,@P0,'Ring',120,1,120,0,120)", Returned)
        Dim Form = Forms.Frm_Operations_Return
        ' Receiver and Entry_Date are set before Show, and the test expects the form to load the
        ' return stamped with that same time string.
        Form.Receiver = "PRINT"
        Form.Entry_Date = CStr(Returned)
        Form.Show()
        ' Column 2 of the first row holds the line's description.
        Assert.Equal("Ring", Form.DG_Return_Details(2, 0).Value.ToString())
        Assert.Equal("120", Form.T_Total.Text)

        Form.B_Save_Mini_Statement.PerformClick()
        ' The receipt's Total is joined with its one detail's Description, Final_Price and Qty
        ' into a single string, "120 Ring 120 1".
        Assert.Equal("120 Ring 120 1", Scalar("select Total from Z_Receipt") & " " & Scalar("select Description+' '+Final_Price+' '+Qty from Z_Receipt_Details"))
    End Sub

    <Fact>
    Public Sub A_revoked_invoice_is_not_found_to_revoke_again()
        New_Sale("Revoke Client", 75, "RV-1", Today.AddHours(9))
        ' The sold stock item is given a category and a sub-category before any revoke runs.
        Scalar("insert into Setup_Category (Category,Delete_Flag) values ('Bracelets','0')")
        Scalar("insert into Setup_Sub_Category (Sub_Category,C_ID,Delete_Flag) select 'Plain',ID,'0' from Setup_Category where Category='Bracelets'")
        Scalar("update Stock set C_ID=(select ID from Setup_Category where Category='Bracelets'),Sub_Category=(select ID from Setup_Sub_Category where Sub_Category='Plain') where Ref_Number='RV-1'")
        ' The first pass revokes the invoice. The second searches for it again and must find
        ' nothing.
        For Each Revoke In {True, False}
            Forms.Frm_Main.RevokeClientInvoiceToolStripMenuItem.PerformClick()
            Forms.Frm_Operations_Revoke_Invoice.T_Invoice_Number.Text = "75"
            Forms.Frm_Operations_Revoke_Invoice.B_Search.PerformClick()
            ' RowCount includes the grid's blank new row, so 2 means one invoice was found and 1
            ' means none was.
            Assert.Equal(If(Revoke, 2, 1), Forms.Frm_Operations_Revoke_Invoice.DG.RowCount)
            If Revoke Then
                ' Yes confirms the revoke and OK dismisses the result, whose text is the last one
                ' kept.
                Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.OK)
                    Click_Row(Forms.Frm_Operations_Revoke_Invoice.DG)
                    Assert.Contains("Invoice revoked successfully", Box.Texts.Last())
                End Using
            End If
        Next
        ' The client starts at 0, and revoking the 100 invoice once leaves -100. A second revoke
        ' would have left -200.
        Assert.Equal("-100", Scalar("select Account_Balance from Clients where Name='Revoke Client'"))
    End Sub

    <Fact>
    Public Sub The_barcode_searches_find_todays_sales()
        ' The sale is dated now because the test expects the barcode searches to find only today's
        ' sales.
        New_Sale("Barcode Client", 72, "BC1", Date.Now)
        Forms.Frm_Main.RevokeClientInvoiceToolStripMenuItem.PerformClick()
        Forms.Frm_Operations_Revoke_Invoice.T_Barcode.Text = "BC1"
        Forms.Frm_Operations_Revoke_Invoice.B_Search.PerformClick()
        ' The blank new row is skipped, and column 1 holds the invoice number. Exactly one
        ' invoice, 72, must match the barcode.
        Assert.Equal({"72"}, Forms.Frm_Operations_Revoke_Invoice.DG.Rows.Cast(Of DataGridViewRow).Where(Function(Row) Not Row.IsNewRow).Select(Function(Row) Row.Cells(1).Value.ToString()))

        ' The one invoice found opens its return.
        Forms.Frm_Main.OrdersReturnToolStripMenuItem.PerformClick()
        ' Here the same barcode goes through the return's lookup, and its single match must open
        ' the return with invoice 72 filled in.
        Forms.Frm_lookUp_Invoice.T_Barcode.Text = "BC1"
        Forms.Frm_lookUp_Invoice.B_Search.PerformClick()
        Assert.True(Forms.Frm_Operations_Return.Visible)
        Assert.Equal("72", Forms.Frm_Operations_Return.T_Invoice_Number.Text)
    End Sub

    <Fact>
    Public Sub Delivering_a_400_and_a_600_number_marks_exactly_that_order()
        Dim Client_ID = New_Client("Delivery Client")
        ' There are twelve identical pending special orders, so delivering the wrong order, or
        ' more than one, shows in the final check.
        For i = 1 To 12
            Scalar("insert into Product (Type,Ref_Number,Client_ID,Status,Delete_Flag,Delivery_Status,Total_Selling_Price,Paid_Amount) values ('Special Order',@P0,@P1,'Finished','0','Pending',500,500)", "D" & i, Client_ID)
        Next
        ' Scalar gives strings, so each number is the prefix followed by the ID. If D2's ID is 2,
        ' the number is "400" & "2" = "4002".
        Dim Second = Scalar("select ID from Product where Ref_Number='D2'"), Twelfth = Scalar("select ID from Product where Ref_Number='D12'")
        Deliver("400" & Second, "Alice")
        Deliver("600" & Twelfth, "Bob")

        ' Only Finished rows are read, ordered by ID. They must be exactly D2 and D12, each with
        ' the receiver that was typed for it.
        Dim Delivered = Table("select Ref_Number,Delivered_To from Product where Delivery_Status='Finished' order by ID").Rows.Cast(Of DataRow)
        Assert.Equal({"D2 Alice", "D12 Bob"}, Delivered.Select(Function(Row) $"{Row(0)} {Row(1)}"))
    End Sub

    <Fact>
    Public Sub After_a_number_that_is_not_found_the_next_order_is_looked_up()
        Dim Client_ID = New_Client("Lookup Client")
        ' The sales order has O_ID and I_ID both 73, so the number "30073" (prefix 300, which the
        ' sales slip also uses before I_ID) finds it.
        Scalar("insert into Order_Main (O_ID,I_ID,C_ID,Total,Delete_Flag,Delivery_Status) values (73,73,@P0,100,'0','Pending')", Client_ID)
        ' L2 is a special order of the same client, looked up later with the 400 prefix.
        Scalar("insert into Product (Type,Ref_Number,Client_ID,Status,Delete_Flag,Delivery_Status) values ('Special Order','L2',@P0,'Finished','0','Pending')", Client_ID)
        Deliver("30073", "Alice")
        ' A sales order has no supplier to add to its type.
        Assert.Equal("Type: Sales Order", Forms.Frm_Main.L_O_Type.Text)
        ' The number without a known prefix runs no earlier statement, such as the Reports menu's restore of deleted orders.
        Forms.Frm_Main.MI_Reports.PerformClick()
        ' The order is marked deleted only after the Reports menu is opened, so only a later
        ' statement could set the flag back to 0.
        Scalar("update Order_Main set Delete_Flag='1' where O_ID=73")
        Forms.Frm_Main.Button3.PerformClick()
        ' "12345" has no known prefix and must raise exactly one box. The 400 number for L2 that
        ' follows must raise none.
        For Each Number In {"12345", "400" & Scalar("select ID from Product where Ref_Number='L2'")}
            Forms.Frm_Main.T_O_Number.Text = Number
            Using Box As New MessageBoxAnswerer(DialogResult.OK)
                Press_Enter(Forms.Frm_Main.T_O_Number)
                Assert.Equal(If(Number = "12345", 1, 0), Box.Texts.Count)
            End Using
        Next
        ' The panel shows L2's client, so the lookup after the failed number still works.
        Assert.Equal("Client: Lookup Client", Forms.Frm_Main.L_O_Client.Text)
        ' The flag is still 1, so the unknown number ran no restore.
        Assert.Equal("1", Scalar("select Delete_Flag from Order_Main where O_ID=73"))
    End Sub

    <Fact>
    Public Sub A_status_set_in_orders_management_is_stored_shown_and_printed()
        Dim Client_ID = New_Client("Management Client")
        ' The supplier is inserted so the maintenance line below can join to it by name.
        Scalar("insert into Suppliers (Name,Type,Account_Balance,Account_Balance_Gold,Delete_Flag) values ('Polisher','Non-Stock',0,0,'0')")
        Scalar("insert into Product (Type,Ref_Number,Client_ID,Status,Delete_Flag) values ('Maintenance Order','MO-7',@P0,'In Progress','0')", Client_ID)
        ' There is only one Polish line, so the later checks can read it by Type_Service. Its
        ' Supp_Status starts at 'None'.
        Scalar("insert into Product_Details (Product,Description,Type,P_ID,S_ID,Type_Service,Start_Date,Weight_Before,Status,Delete_Flag,Supp_Status) " &
               "select 'Ring','Ring to polish','Maintenance Order',P.ID,S.ID,'Polish',@P0,5,'Open','0','None' from Product P, Suppliers S where P.Ref_Number='MO-7' and S.Name='Polisher'", Date.Now)
        Forms.Frm_Main.MaintenanceOrderManagementToolStripMenuItem.PerformClick()
        Dim Form = Forms.Frm_Operations_Maintenance_Orders_Management
        ' The maintenance radio button is checked before the search so the search lists
        ' maintenance orders.
        Form.RB_Maintenance.Checked = True
        Form.B_Search.PerformClick()
        ' Clicking the row loads it, so the status typed next and the Update apply to that line.
        Click_Row(Form.DG)
        Form.CB_Status.Text = "Sent"
        ' Yes confirms the update, and Single() shows that no other box followed it.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            Form.B_Update.PerformClick()
            Assert.Contains("Are you sure you want to Update the Status ?", Box.Texts.Single())
        End Using

        ' The status is stored on the line.
        Assert.Equal("Sent", Scalar("select Supp_Status from Product_Details where Type_Service='Polish'"))
        ' Column 2 of the first grid row is refreshed to the new status.
        Assert.Equal("Sent", Form.DG(2, 0).Value.ToString())
        ' Button1 opens the print preview. The viewer holds one DataGridView, whose single row
        ' must carry the new status.
        Form.Button1.PerformClick()
        Dim Preview = Forms.Frm_Print_Orders_Management.CrystalReportViewer1.Controls.OfType(Of DataGridView)().Single()
        Assert.Equal("Sent", Preview.Rows.Cast(Of DataGridViewRow)().Single().Cells("Status").Value.ToString())
    End Sub

    <Fact>
    Public Sub Create_New_from_the_supplier_lookup_opens_the_new_supplier_form()
        ' The supplier menu opens the shared lookup with its code box hidden.
        Forms.Frm_Main.UpdateSupplierInformationToolStripMenuItem.PerformClick()
        Assert.False(Forms.Frm_LookUp.T_Code.Visible)
        ' Create New must open the new supplier form.
        Forms.Frm_LookUp.B_Create_New.PerformClick()
        Assert.True(Forms.Frm_Accounts_Supplier_New.Visible)
    End Sub

    ''' <summary>
    ''' The ID is read back by name, so each test uses a client name of its own. The client starts
    ''' with a balance of 0.
    ''' </summary>
    Private Shared Function New_Client(Name As String) As String
        Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Address,Delete_Flag,Block_Client) values ('Mr',@P0,0,'70555666','Beirut','0','0')", Name)
        Return Scalar("select ID from Clients where Name=@P0", Name)
    End Function

    ''' <summary>An invoice of one piece of stock (5 in the safe) sold at the given time; returns the sold line's ID.</summary>
    Private Shared Function New_Sale(Client As String, Invoice As Integer, Ref_Number As String, Sold As Date) As String
        ' One stock row with Qty 5 is sold once: the line has Qty 1, Qty_R 1, price 100, cost 50,
        ' and the invoice's O_ID and I_ID are both the invoice number.
        Dim Client_ID = New_Client(Client)
        Scalar("insert into Stock (Stock_Type,Ref_Number,Description,Qty,Qty_B,Delete_Flag) values ('STOCK',@P0,'Bracelet',5,0,'0')", Ref_Number)
        Scalar("insert into Order_Main (O_ID,I_ID,C_ID,O_Date,O_Status,Total,Delete_Flag) values (@P0,@P0,@P1,@P2,'1',100,'0')", Invoice, Client_ID, Sold)
        ' The line is selected from Stock by ref, so its Stock_ID points at the row just inserted.
        Scalar("insert into Order_Details (O_ID,Entry_Date,Stock_ID,Ref_Number,Description,Price,Qty,Qty_R,Total_Price,Item_Discount,Final_Price,Cost_Price,Stock_Type,Weight_Gold,Delete_Flag) " &
               "select @P0,@P1,ID,Ref_Number,'Bracelet',100,1,1,100,0,100,50,'STOCK',0,'0' from Stock where Ref_Number=@P2", Invoice, Sold, Ref_Number)
        ' The line is found by ref, so each test's ref must be unique.
        Return Scalar("select ID from Order_Details where Ref_Number=@P0", Ref_Number)
    End Function

    ''' <summary>Looks the number up in the main screen's order status panel and delivers it.</summary>
    Private Shared Sub Deliver(Number As String, Delivered_To As String)
        ' Button3 opens the status panel before the number is typed, and Enter runs the lookup.
        ' B_O_Update then delivers to the typed name and must show exactly one success box.
        Forms.Frm_Main.Button3.PerformClick()
        Forms.Frm_Main.T_O_Number.Text = Number
        Press_Enter(Forms.Frm_Main.T_O_Number)
        Forms.Frm_Main.T_O_D_Delivered_To.Text = Delivered_To
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Forms.Frm_Main.B_O_Update.PerformClick()
            Assert.Contains("Item Delivered Successfully", Box.Texts.Single())
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test, so forms left open by one test are closed before
        ' the next starts.
        Close_Forms()
    End Sub
End Class
