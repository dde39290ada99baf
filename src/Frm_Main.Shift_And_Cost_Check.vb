' Handles the main form's menu and toolbar clicks, starts shifts, refreshes two status counters
' and runs a manager-only cost-price check. Most handlers set routing properties such as Type and
' Receiver on another form's default instance and then show it, so several menu items reuse one
' lookup or entry form in different modes. Starting a shift reads the highest Shift_ID with status
' '1' for the current operation day and order, inserts the next number with status '0', and sets
' Shift_Flag so the same menu item then opens the end-of-shift form. The cost-price panel is used
' in a fixed order: reference number, then access card, then Enter. Every query shares the sql,
' cmd, adp and con fields, and reads its result back through cell (0, 0) of DG_Temp.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles between starting a shift and ending it, based on Shift_Flag.
    ''' </summary>
    Private Sub MI_Start_Shift_Click(sender As Object, e As EventArgs) Handles MI_Start_Shift.Click
        ' 1: show the end of shift screen
        If Shift_Flag = 1 Then

            Frm_End_Of_Shift.Show()
            ' 2: start a new shift for the day
        Else

            ' MAX returns exactly one row even when nothing matches, and in that case its value is
            ' DBNull. The check at the empty-string test depends on that single row always being
            ' present.
            sql = " select max(Shift_ID)FROM operation_Shift where status='1' and operation_day=@Operation_Day and Order_id=@Order_Id "
            cmd = New SqlCommand(sql, con)
            ' If(..., "") replaces a Nothing operation day or order id with an empty string, so
            ' each parameter always carries a value.
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Order_Id", If(Operation_Day_Order_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt6 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt6)
            con.Close()
            ' The result table is bound to DG_Temp so the scalar can be read from cell (0, 0).
            ' Each later query in this form rebinds the same grid, which replaces this result.
            DG_Temp.DataSource = dt6

            ' DBNull.ToString gives an empty string, so no status '1' shift for this day and order
            ' means numbering starts at 1. If the maximum is 3, CInt gives 3, 3 + 1 = 4, and
            ' Shift_Id becomes "4". A non-numeric Shift_ID would make CInt throw.
            If DG_Temp.Item(0, 0).Value.ToString = "" Then
                Shift_Id = "1"
            Else
                Shift_Id = DG_Temp.Item(0, 0).Value.ToString
                Shift_Id = CStr(CInt(Shift_Id) + 1)
            End If
            Employee = Frm_Login.T_USER.Text.ToUpper()

            ' The new row is written with status '0' and counter 'A'. Because the lookup above
            ' only considers status '1' rows, repeated starts on the same day and order reuse the
            ' same next number until a status '1' row exists.
            sql = " insert into operation_Shift (operation_day,status,order_id,Shift_id,counter,employee) values ( @Operation_Day,'0',@Order_Id,@Shift_Id,'A', @Employee)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Order_Id", If(Operation_Day_Order_ID, ""))
            cmd.Parameters.AddWithValue("@Shift_Id", If(Shift_Id, ""))
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper())
            con.Open()
            ' Finally closes the shared connection even if the insert throws. The exception still
            ' propagates, so the message, caption change and button enabling below run only after
            ' a successful insert.
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            MsgBox("Start Shift Successfully Done!", MsgBoxStyle.Exclamation, "")
            ' Changing the caption and setting Shift_Flag to 1 make the next click on this item
            ' show Frm_End_Of_Shift. The operations menu, the payment, maintenance, buy, sales and
            ' special-order buttons, and the new-expense item are enabled here.
            MI_Start_Shift.Text = "End Shift"
            MI_Operations.Enabled = True
            TB_Payment.Enabled = True
            TB_Maintenance_Order.Enabled = True
            TB_Buy.Enabled = True
            TB_Sales.Enabled = True
            TB_Special_Order.Enabled = True
            NewExpensesEntryToolStripMenuItem.Enabled = True
            Shift_Flag = 1
        End If
    End Sub

    Private Sub DiamondToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DiamondToolStripMenuItem.Click
        Frm_Operations_Stock_Diamond_Other_New.Show()
    End Sub

    Private Sub StockColorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StockColorToolStripMenuItem.Click
        Frm_Setup_Color.Show()
    End Sub

    Private Sub StockItemSizeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StockItemSizeToolStripMenuItem.Click
        Frm_Setup_Size.Show()
    End Sub
    Private Sub StockItemStoneTypeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StockItemStoneTypeToolStripMenuItem.Click
        Frm_Setup_Type_Stone.Show()
    End Sub

    Private Sub StockItemDiamondQualityToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StockItemDiamondQualityToolStripMenuItem.Click
        Frm_Setup_Quality_Diamonds.Show()
    End Sub
    Private Sub GoldItemCategoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldItemCategoryToolStripMenuItem.Click
        Frm_Setup_Sub_Category.Show()
    End Sub

    Private Sub TIMER_Orders_Counter_Tick(sender As Object, e As EventArgs) Handles TIMER_Orders_Counter.Tick

        Load_Orders_Counter()
    End Sub
    ''' <summary>
    ''' Called on each TIMER_Orders_Counter tick and also public for other callers. The two counts
    ''' sit in separate Try blocks, so a failure in the first still lets the second run. On failure
    ''' the connection is closed and the label keeps its previous text.
    ''' </summary>
    Public Sub Load_Orders_Counter()
        Try
            ' Counts orders with O_status '0' whose delete_Flag is anything but '1', limited to
            ' the current operation day and order id, using the same Nothing-to-empty substitution
            ' as the shift start.
            sql = "select count(ID) FROM Order_Main where O_status='0' and delete_Flag <>'1' and operation_day =@Operation_Day and  Operation_Day_order_Id =@Order_Id "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, ""))
            cmd.Parameters.AddWithValue("@Order_Id", If(Operation_Day_Order_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim dt3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
            con.Close()
            DG_Temp.DataSource = dt3
            ' Orders_Open keeps the count as a string, alongside the label showing it.
            Orders_Open = DG_Temp.Item(0, 0).Value.ToString()
            L_Open_Orders.Text = "Open Orders: " & DG_Temp.Item(0, 0).Value.ToString()
        Catch ex As Exception
            con.Close()
        End Try
        Try
            ' Unlike the order count, this count is not limited to the operation day: it covers
            ' every Bulk_SMS_Failure row with Status '0'.
            sql = "select count(ID) FROM Bulk_SMS_Failure where Status='0' "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt4 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt4)
            con.Close()
            DG_Temp.DataSource = dt4
            L_Pending_SMS.Text = "Pending SMS: " & DG_Temp.Item(0, 0).Value.ToString()

        Catch ex As Exception
            con.Close()
        End Try

    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Frm_Setup_Category.Show()
    End Sub

    Private Sub TransferStockToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransferStockToolStripMenuItem.Click
        Frm_Operations_Stock_Transfer.Show()
    End Sub
    Private Sub GoldItemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldItemToolStripMenuItem.Click
        Frm_Operations_Stock_Gold_Item_New.Show()
    End Sub
    Private Sub GoldItemToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GoldItemToolStripMenuItem1.Click
        Frm_Operations_Stock_Gold_Item_New.Show()
    End Sub
    Private Sub AdjustmentNewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdjustmentNewToolStripMenuItem.Click
        Frm_Operations_Adjustments_New.Show()
    End Sub

    Private Sub DiamondOtherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DiamondOtherToolStripMenuItem.Click
        Frm_Operations_Stock_Maintenance.Show()
    End Sub

    Private Sub OtherContactsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OtherContactsToolStripMenuItem.Click
        Frm_Other_Contacts.Show()
    End Sub

    Private Sub NewExpensesEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewExpensesEntryToolStripMenuItem.Click
        ' The same expense-entry form serves both expenses and supplier-in entries, as in
        ' SupplierINToolStripMenuItem_Click. Type tells the two apart, and Receiver "NEW" is set
        ' before Show.
        Frm_Operations_Expenses_New.Type = "Expense"
        Frm_Operations_Expenses_New.Receiver = "NEW"
        Frm_Operations_Expenses_New.Show()
    End Sub

    Private Sub ExpenseTypeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpenseTypeToolStripMenuItem.Click
        Frm_Setup_Expenses.Show()
    End Sub

    Private Sub NewPaymentVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewPaymentVoucherToolStripMenuItem.Click
        ' Frm_LookUp is shared by several items that set Receiver. Some of them, such as the
        ' receipt voucher and client statement items, do not set Type, so Type keeps whatever
        ' value an earlier click left on the default instance.
        Frm_LookUp.Type = "Supplier"
        Frm_LookUp.Receiver = "Supplier Payment"
        Frm_LookUp.Show()
    End Sub

    Private Sub BankAccountsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BankAccountsToolStripMenuItem.Click
        Frm_Accounts_Banks.Show()
    End Sub

    Private Sub MI_Delete_Expense_Click(sender As Object, e As EventArgs) Handles MI_Delete_Expense.Click
        Frm_Operation_Delete_Expense.Type = "Expense"
        Frm_Operation_Delete_Expense.Show()
    End Sub

    Private Sub RePrintPaymentVoucherToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles RePrintPaymentVoucherToolStripMenuItem1.Click
        ' Payment voucher reprint uses Type "ALL" here and "Expense" in
        ' RePrintPVToolStripMenuItem_Click, both with receiver "PRINT".
        Frm_Lookup_PV.Type = "ALL"
        Frm_Lookup_PV.receiver = "PRINT"
        Frm_Lookup_PV.Show()
    End Sub



    Private Sub ListOfSuppliersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListOfSuppliersToolStripMenuItem.Click
        Frm_Reports_Suppliers.Show()
    End Sub

    Private Sub AdjustmentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Reports_Adjustments.Click
        Frm_Reports_Adjustments.Show()
    End Sub

    Private Sub ExpensesReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpensesReportToolStripMenuItem.Click
        Frm_Reports_Expenses.Show()
    End Sub

    Private Sub ListOfClientsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListOfClientsToolStripMenuItem.Click
        Frm_Reports_Clients.Show()
    End Sub

    Private Sub NewReceiptVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewReceiptVoucherToolStripMenuItem.Click
        ' Only Receiver is set, so Frm_LookUp.Type is whatever value a previous menu click
        ' assigned.
        Frm_LookUp.Receiver = "Client Payment"
        Frm_LookUp.Show()
    End Sub

    Private Sub RePrintReceiptVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintReceiptVoucherToolStripMenuItem.Click
        Frm_Lookup_RV.receiver = "PRINT"
        Frm_Lookup_RV.Show()
    End Sub

    Private Sub SupplierStatementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupplierStatementToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Supplier Statement"
        Frm_LookUp.Type = "All"
        Frm_LookUp.Show()
    End Sub

    Private Sub ClientStatementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientStatementToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Client Statement"
        Frm_LookUp.Show()
    End Sub

    Private Sub BanksToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BanksToolStripMenuItem.Click
        Frm_Setup_Banks.Show()
    End Sub

    Private Sub CardTypesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CardTypesToolStripMenuItem.Click
        Frm_Setup_Cards_Type.Show()
    End Sub

    Private Sub BankAccountHistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Reports_Bank_History.Click
        Frm_Reports_Bank_Account_History.Show()
    End Sub

    Private Sub FundsManagementLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Reports_Funds.Click
        Frm_Reports_Fund_Statement.Show()
    End Sub

    Private Sub StockTransferLogToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles StockTransferLogToolStripMenuItem1.Click
        Frm_Reports_Stock_Transfer_Log.Show()
    End Sub

    Private Sub DeletedExpensesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeletedExpensesToolStripMenuItem.Click
        Frm_Reports_Deleted_Expenses.Show()
    End Sub

    Private Sub StockReportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles StockReportToolStripMenuItem1.Click
        Frm_Reports_Stock.Show()
    End Sub

    Private Sub TB_Buy_Click(sender As Object, e As EventArgs) Handles TB_Buy.Click
        Frm_Operations_Buy_Gold.Show()
    End Sub

    Private Sub NewPaymentVoucherToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles NewPaymentVoucherToolStripMenuItem1.Click
        Frm_LookUp.Receiver = "Client PV"
        Frm_LookUp.Show()
    End Sub

    Private Sub RePrintPaymentVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintPaymentVoucherToolStripMenuItem.Click
        Frm_LookUp_Client_PV.receiver = "PRINT"
        Frm_LookUp_Client_PV.Show()
    End Sub

    Private Sub BuyGoldDiamondReportToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ClientReceiptVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientReceiptVoucherToolStripMenuItem.Click
        ' Frm_Lookup_Barcode is reused for several voucher flows. The Receiver string alone
        ' selects the mode, for example "Client RV Sales Order", "Client PV", "PV Supplier", "PV
        ' Expense", "Client RV Special Order" or "Client RV Maintenance Order".
        Frm_Lookup_Barcode.Receiver = "Client RV Sales Order"
        Frm_Lookup_Barcode.Show()
    End Sub

    Private Sub ClientPaymentVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientPaymentVoucherToolStripMenuItem.Click
        Frm_Lookup_Barcode.Receiver = "Client PV"
        Frm_Lookup_Barcode.Show()
    End Sub

    Private Sub SupplierPaymentVoucherToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupplierPaymentVoucherToolStripMenuItem.Click
        Frm_Lookup_Barcode.Receiver = "PV Supplier"
        Frm_Lookup_Barcode.Show()
    End Sub

    Private Sub TB_Sales_Click(sender As Object, e As EventArgs) Handles TB_Sales.Click
        Try
            ' The order lookup opens only when no Frm_Operations_Sales_Order is open. Any
            ' exception is caught and ignored, so the click then has no visible effect.
            If Application.OpenForms.OfType(Of Frm_Operations_Sales_Order).Any Then

                MsgBox("Please Close the Order first", MsgBoxStyle.Information, "")

            Else
                Frm_LookUp_Orders.Show()
            End If

        Catch ex As Exception

        End Try


    End Sub

    Private Sub GoldItemToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles GoldItemToolStripMenuItem2.Click
        Frm_Operations_Stock_Gold_Item_Add_Items.Show()
    End Sub
    Private Sub DiamondOtherToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DiamondOtherToolStripMenuItem1.Click
        Frm_Operations_Stock_Diamond_Add_Items.Show()
    End Sub
    Private Sub SupplierINToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupplierINToolStripMenuItem.Click
        ' This is the same form as new expense entry, switched to supplier mode through Type
        ' "Supplier".
        Frm_Operations_Expenses_New.Type = "Supplier"
        Frm_Operations_Expenses_New.Receiver = "NEW"
        Frm_Operations_Expenses_New.Show()
    End Sub


    Private Sub ExpensePaymentNewPVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpensePaymentNewPVToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Supplier Payment"
        Frm_LookUp.Type = "Expense"
        Frm_LookUp.Show()
    End Sub

    Private Sub ExpensePaymentPVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExpensePaymentPVToolStripMenuItem.Click
        Frm_Lookup_Barcode.Receiver = "PV Expense"
        Frm_Lookup_Barcode.Show()
    End Sub

    Private Sub RePrintPVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RePrintPVToolStripMenuItem.Click

        Frm_Lookup_PV.Type = "Expense"
        Frm_Lookup_PV.receiver = "PRINT"
        Frm_Lookup_PV.Show()
    End Sub


    Private Sub DeleteSupplierINToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteSupplierINToolStripMenuItem.Click
        ' This is the same delete form as MI_Delete_Expense_Click, switched by Type "Supplier"
        ' instead of "Expense".
        Frm_Operation_Delete_Expense.Type = "Supplier"
        Frm_Operation_Delete_Expense.Show()
    End Sub

    Private Sub T_Access_Card_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Access_Card.KeyPress
        ' Character code 39 is the apostrophe. Marking it handled keeps it out of the access-card
        ' text, while every other key passes through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Keys.Enter equals 13, the character code the Enter key produces in KeyPress, so pressing
        ' Enter triggers the cost-price check.
        If (Asc(e.KeyChar) = Keys.Enter) Then

            Check_Item_Cost_Price()

        End If
    End Sub
    ''' <summary>
    ''' Looks up the access card in users and requires exactly one match. It then reads the third
    ''' column of that row: a value of 2 shows the stock item's USD cost price, 0 shows a
    ''' managers-only message, and any other value does nothing. A count of 0, or of 2 or more
    ''' duplicate codes, gives "Invalid Access Code" and clears the card.
    ''' </summary>
    Public Sub Check_Item_Cost_Price()
        Dim Total_User, USER_CODE As Integer

        sql = " select count(User_Name) from users where Code =@Code"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Code", T_Access_Card.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt

        ' The COUNT result is read from the grid cell. CInt accepts the boxed integer directly.
        Total_User = CInt(DG_Temp.Item(0, 0).Value)

        If Total_User = 1 Then
            sql = " select * from users where Code =@Code"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Code", T_Access_Card.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            DG_Temp.DataSource = dt2


            ' Column index 2 of the first matching users row must hold a number, or CInt throws.
            USER_CODE = CInt(DG_Temp.Item(2, 0).Value)
            If USER_CODE = 2 Then
                ' Cuts the reference at its first hyphen and writes the result back to the text
                ' box. For example, "1045-2" becomes "1045", while a reference with no hyphen is
                ' left unchanged.
                If T_S_REF_NUMBER.Text.Contains("-") Then
                    T_S_REF_NUMBER.Text = T_S_REF_NUMBER.Text.Substring(0, T_S_REF_NUMBER.Text.IndexOf("-"))

                End If

                ' Only rows with delete_flag '0' count. If several rows share the reference, the
                ' first row returned supplies the price.
                sql = "Select Cost_Price_Usd from Stock Where Ref_Number = @Ref_Number and delete_flag='0' "

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Ref_Number", T_S_REF_NUMBER.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt4 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt4)
                con.Close()
                DG_Temp.DataSource = dt4
                ' With no matching row, reading cell (0, 0) throws and the catch reports the item
                ' as missing. Any other exception in this read produces the same message.
                Try
                    T_Cost_Price_Gram.Text = DG_Temp.Item(0, 0).Value.ToString

                Catch ex As Exception
                    MsgBox("Stock Item doesn't Exist", MsgBoxStyle.Information, "")

                End Try
            ElseIf USER_CODE = 0 Then
                ' The card is cleared only for code 0. For code 2 it stays filled, so another
                ' Enter repeats the lookup.
                MsgBox("Access is allowed for managers only", MsgBoxStyle.Information, "")
                T_Access_Card.Clear()

            End If
        Else
            MsgBox("Invalid Access Code", MsgBoxStyle.Information, "")
            T_Access_Card.Clear()
        End If
    End Sub

    Private Sub T_S_REF_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_REF_NUMBER.KeyPress
        ' Blocks the apostrophe here as on the access card. Enter only moves focus to
        ' T_Access_Card, which sets the order: reference first, then card.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If (Asc(e.KeyChar) = Keys.Enter) Then
            T_Access_Card.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears all three fields and hides the panel, ending the cost-price check started by
    ''' B_Check_Product_Price.
    ''' </summary>
    Private Sub B_CLR_Click(sender As Object, e As EventArgs) Handles B_CLR.Click
        T_S_REF_NUMBER.Clear()
        T_Access_Card.Clear()
        T_Cost_Price_Gram.Clear()

        P_Cost_Price.Visible = False
    End Sub

    Private Sub TypeOfServiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TypeOfServiceToolStripMenuItem.Click
        Frm_Setup_Type_Service.Show()
    End Sub

    Private Sub TB_Special_Order_Click(sender As Object, e As EventArgs) Handles TB_Special_Order.Click
        Frm_Operations_Special_Order.Show()
    End Sub

    Private Sub TB_Maintenance_Order_Click(sender As Object, e As EventArgs) Handles TB_Maintenance_Order.Click
        Frm_Operations_Maintenance_Order.Show()
    End Sub

    Private Sub GoldPurchaseReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldPurchaseReportToolStripMenuItem.Click
        Frm_Reports_Buy_Gold_Diamond_Report.Show()
    End Sub

    Private Sub OrdersReturnToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrdersReturnToolStripMenuItem.Click
        Frm_lookUp_Invoice.receiver = "RETURN"

        Frm_lookUp_Invoice.Show()
    End Sub

    Private Sub PrintersSetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintersSetupToolStripMenuItem.Click
        Frm_Setup_Configure_Printers.Show()
    End Sub

    ''' <summary>
    ''' Opens the cost-price panel and focuses the reference number, the first step of the
    ''' reference, card, Enter sequence.
    ''' </summary>
    Private Sub B_Check_Product_Price_Click(sender As Object, e As EventArgs) Handles B_Check_Product_Price.Click
        P_Cost_Price.Visible = True
        T_S_REF_NUMBER.Focus()


    End Sub

    Private Sub SalesReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalesReportToolStripMenuItem.Click
        Frm_Reports_Sales.Show()
    End Sub

    Private Sub SpecialMaintenanceOrdersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpecialMaintenanceOrdersToolStripMenuItem.Click
        Frm_Reports_Maintenance_Sepcial_Orders.Show()
    End Sub

    Private Sub SendSMSToAllClientsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendSMSToAllClientsToolStripMenuItem.Click
        ' The receiver value and the label text are set separately on the SMS form. For other
        ' contacts below they differ: receiver "Other Contacts" and label "My Contacts".
        Frm_Bulk_SMS_All.receiver = "Clients"
        Frm_Bulk_SMS_All.L_RECEIVER.Text = "Clients"
        Frm_Bulk_SMS_All.Show()

    End Sub

    Private Sub SendSingleSMSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendSingleSMSToolStripMenuItem.Click
        Frm_Bulk_SMS_Single_Client.Show()
    End Sub

    Private Sub SendSMSToOtherContactsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendSMSToOtherContactsToolStripMenuItem.Click
        Frm_Bulk_SMS_All.receiver = "Other Contacts"
        Frm_Bulk_SMS_All.L_RECEIVER.Text = "My Contacts"
        Frm_Bulk_SMS_All.Show()

    End Sub

    Private Sub StatisticsReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StatisticsReportToolStripMenuItem.Click
        Frm_Reports_Statistics.Show()
    End Sub


    Private Sub TransferStockFromSalesReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TransferStockFromSalesReportToolStripMenuItem.Click
        Frm_Operations_Sales_Action.Show()
    End Sub

    Private Sub ClientRVFromSpecialServiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientRVFromSpecialServiceToolStripMenuItem.Click
        Frm_Lookup_Barcode.Receiver = "Client RV Special Order"
        Frm_Lookup_Barcode.Show()
    End Sub

    Private Sub SetupClientGroupsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupClientGroupsToolStripMenuItem.Click
        Frm_Setup_Group.Show()

    End Sub

    Private Sub ClientTitlesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientTitlesToolStripMenuItem.Click
        Frm_Setup_Title.Show()
    End Sub

    Private Sub ProductsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProductsToolStripMenuItem.Click
        Frm_Setup_Products.Show()
    End Sub

    Private Sub ClientRVFromMaintenanceOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientRVFromMaintenanceOrderToolStripMenuItem.Click
        Frm_Lookup_Barcode.Receiver = "Client RV Maintenance Order"
        Frm_Lookup_Barcode.Show()
    End Sub

    Private Sub PrintManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintManagementToolStripMenuItem.Click
        Frm_Operations_Print_Management.Show()
    End Sub

    Private Sub ReProcessPendingSMSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReProcessPendingSMSToolStripMenuItem.Click
        Frm_Bulk_SMS_Reprocess_Pending.Show()
    End Sub


    ''' <summary>
    ''' Shows P_Order with all result labels and the check and delivery panels hidden, then focuses
    ''' T_O_Number so a new order number can be typed before any result is shown.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        P_Order.Visible = True
        L_O_Status.Visible = False
        L_O_Client.Visible = False
        L_O_Balance.Visible = False
        L_O_Type.Visible = False
        L_O_Total.Visible = False
        L_O_Delivery_Status.Visible = False
        L_O_Paid.Visible = False
        P_Check_No.Visible = False
        P_Check_Yes.Visible = False
        P_O_Delivery.Visible = False
        T_O_Number.Focus()
    End Sub
End Class
