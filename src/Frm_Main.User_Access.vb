' Decides which parts of the main window a signed-in user can see and use, and tracks whether a
' business day and a shift are open. Check_User_Access reads the access code and user name from
' the login form and then hides, shows or disables menu items, toolbar buttons and panels for that
' code. load_Daily_Management and MI_Start_Day_Click share the con, cmd, adp and sql variables and
' the DAY_FLAG, Shift_Flag and Operation_Day values. They enable or disable the operation buttons
' to match the day and shift state they find. The remaining handlers open other forms or tools,
' close windows, and drive a clock and a scrolling ticker.
Imports System.Data.SqlClient
Partial Public Class Frm_Main
    Inherits Form

    ''' <summary>
    ''' Maps the access code in Frm_Login.T_Access_Right to the controls to hide, show or disable.
    ''' The code is compared as a whole string, so "10" never falls into the "1" branch, and an
    ''' unlisted code or a value such as " 1" matches no branch and changes nothing. Each branch
    ''' touches only the controls it names. Nothing is reset first, so any control a branch leaves
    ''' out keeps whatever Visible and Enabled state it already had.
    ''' </summary>
    Sub Check_User_Access()

        ' Code "0" hides almost every menu and toolbar entry, including MI_Operations,
        ' MI_Daily_Management, MI_Reports, MI_Setup and MI_Accounts.
        If Frm_Login.T_Access_Right.Text = "0" Then
            MI_New_User.Visible = False
            MI_User_Maintenance.Visible = False
            PrintManagementToolStripMenuItem.Visible = False
            ReProcessPendingSMSToolStripMenuItem.Visible = False
            MI_Daily_Management.Visible = False
            MI_Reports.Visible = False
            MI_Setup.Visible = False
            B_Print_Management.Visible = False
            MI_Accounts.Visible = False
            TB_New_Client.Visible = False
            TB_Special_Order.Visible = False
            ToolStripSeparator16.Visible = False
            ToolStripSeparator5.Visible = False
            TB_Special_Order.Visible = False
            TB_Maintenance_Order.Visible = False
            TB_Sales.Visible = False
            TB_New_Sales_Order.Visible = False
            TB_Buy.Visible = False
            ToolStripSeparator10.Visible = False
            ToolStripSeparator2.Visible = False
            ToolStripSeparator3.Visible = False
            MI_Operations.Visible = False
            MI_Bulk_SMS.Visible = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False
            B_Check_Product_Price.Visible = False
            CreateBarcodeLabelToolStripMenuItem.Visible = False
            CreateReturnBarcodeLabelToolStripMenuItem.Visible = False
            MI_Reset_Account_Balance.Visible = False

            MI_Manager_Reports.Visible = False
            MI_Accountant.Visible = False

        ElseIf Frm_Login.T_Access_Right.Text = "1" Then
            ' Code "1" keeps MI_Daily_Management and is the only branch that sets
            ' MI_Manager_Reports to visible.
            MI_Operations.Visible = False
            MI_Bulk_SMS.Visible = False
            MI_New_User.Visible = False
            MI_User_Maintenance.Visible = False
            PrintManagementToolStripMenuItem.Visible = False
            ReProcessPendingSMSToolStripMenuItem.Visible = False
            TB_Payment.Visible = False
            ToolStripSeparator10.Visible = False
            MI_Manager_Reports.Visible = True
            SuppliersToolStripMenuItem.Visible = False
            MI_Reports.Visible = False
            MI_Setup.Visible = False
            ' This button is disabled, not hidden, here and in the later branches.
            ' load_Daily_Management sets TB_Special_Order.Enabled to True when it finds an open
            ' shift and to False when it finds none, so whichever of the two methods runs last
            ' decides the button's state.
            TB_Special_Order.Enabled = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False
            B_Print_Management.Visible = False
            CreateBarcodeLabelToolStripMenuItem.Visible = False
            CreateReturnBarcodeLabelToolStripMenuItem.Visible = False
            MI_Reset_Account_Balance.Visible = False

            MI_Accountant.Visible = False

        ElseIf Frm_Login.T_Access_Right.Text = "3" Then
            ' Code "3" matches code "1" except that MI_Daily_Management and MI_Manager_Reports are
            ' also hidden.
            MI_Operations.Visible = False
            MI_Bulk_SMS.Visible = False
            MI_New_User.Visible = False
            MI_User_Maintenance.Visible = False
            MI_Daily_Management.Visible = False
            PrintManagementToolStripMenuItem.Visible = False
            ReProcessPendingSMSToolStripMenuItem.Visible = False
            TB_Payment.Visible = False
            ToolStripSeparator10.Visible = False
            SuppliersToolStripMenuItem.Visible = False
            MI_Reports.Visible = False
            MI_Setup.Visible = False
            TB_Special_Order.Enabled = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False
            B_Print_Management.Visible = False
            CreateBarcodeLabelToolStripMenuItem.Visible = False
            CreateReturnBarcodeLabelToolStripMenuItem.Visible = False
            MI_Reset_Account_Balance.Visible = False

            MI_Manager_Reports.Visible = False
            MI_Accountant.Visible = False

        ElseIf Frm_Login.T_Access_Right.Text = "4" Then
            ' Code "4" leaves MI_Operations and the MI_Reports menu in place but hides most
            ' individual report entries, the stock, adjustment and expense menus, and the client
            ' and supplier update and revoke actions. Some items appear twice in the list; setting
            ' Visible to False a second time has no further effect.
            MI_Bulk_SMS.Visible = False
            MI_New_User.Visible = False
            MI_User_Maintenance.Visible = False
            MI_Daily_Management.Visible = False
            PrintManagementToolStripMenuItem.Visible = False
            ReProcessPendingSMSToolStripMenuItem.Visible = False
            TB_Payment.Visible = False
            ToolStripSeparator10.Visible = False
            MI_Setup.Visible = False
            TB_Special_Order.Enabled = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False
            B_Print_Management.Visible = False
            CreateBarcodeLabelToolStripMenuItem.Visible = False
            CreateReturnBarcodeLabelToolStripMenuItem.Visible = False
            MI_Reset_Account_Balance.Visible = False
            MI_Reports_Bank_History.Visible = False
            MI_Reports_Adjustments.Visible = False
            StockReportToolStripMenuItem.Visible = False
            MI_Reports_Management_Report.Visible = False
            AttendanceReportToolStripMenuItem.Visible = False
            PaymentRemindersToolStripMenuItem.Visible = False
            MI_Reports_Trans_Details.Visible = False
            MI_Reports_Funds.Visible = False
            MI_Reports_Purchases.Visible = False
            RePrintPaymentVoucherToolStripMenuItem1.Visible = False
            DeleteSupplierINToolStripMenuItem.Visible = False
            MI_Expenses.Visible = False
            ClientsToolStripMenuItem1.Visible = False
            OrderToPayToolStripMenuItem1.Visible = False
            OrdersReturnToolStripMenuItem.Visible = False
            PrintInvoiceDetailsToolStripMenuItem.Visible = False
            UpdateClientInformationToolStripMenuItem.Visible = False
            MI_Reset_Account_Balance.Visible = False
            UpdateSupplierInformationToolStripMenuItem.Visible = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False
            MI_Stock.Visible = False
            MI_Adjustment.Visible = False
            RevokeSpecialMaintenanceOrderToolStripMenuItem.Visible = False
            RevokeClientInvoiceToolStripMenuItem.Visible = False
            MaintenanceOrderManagementToolStripMenuItem.Visible = False

            MI_Manager_Reports.Visible = False
            MI_Accountant.Visible = False

        ElseIf Frm_Login.T_Access_Right.Text = "5" Then
            ' Code "5" runs the same list as code "4", without the line that hides
            ' MaintenanceOrderManagementToolStripMenuItem.
            MI_Bulk_SMS.Visible = False
            MI_New_User.Visible = False
            MI_User_Maintenance.Visible = False
            MI_Daily_Management.Visible = False
            PrintManagementToolStripMenuItem.Visible = False
            ReProcessPendingSMSToolStripMenuItem.Visible = False
            TB_Payment.Visible = False
            ToolStripSeparator10.Visible = False
            MI_Setup.Visible = False
            TB_Special_Order.Enabled = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False
            B_Print_Management.Visible = False
            CreateBarcodeLabelToolStripMenuItem.Visible = False
            CreateReturnBarcodeLabelToolStripMenuItem.Visible = False
            MI_Reset_Account_Balance.Visible = False
            MI_Reports_Bank_History.Visible = False
            MI_Reports_Adjustments.Visible = False
            StockReportToolStripMenuItem.Visible = False
            MI_Reports_Management_Report.Visible = False
            AttendanceReportToolStripMenuItem.Visible = False
            PaymentRemindersToolStripMenuItem.Visible = False
            MI_Reports_Trans_Details.Visible = False
            MI_Reports_Funds.Visible = False
            MI_Reports_Purchases.Visible = False
            RePrintPaymentVoucherToolStripMenuItem1.Visible = False
            DeleteSupplierINToolStripMenuItem.Visible = False
            MI_Expenses.Visible = False
            ClientsToolStripMenuItem1.Visible = False
            OrderToPayToolStripMenuItem1.Visible = False
            OrdersReturnToolStripMenuItem.Visible = False
            PrintInvoiceDetailsToolStripMenuItem.Visible = False
            UpdateClientInformationToolStripMenuItem.Visible = False
            MI_Reset_Account_Balance.Visible = False
            UpdateSupplierInformationToolStripMenuItem.Visible = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False
            MI_Stock.Visible = False
            MI_Adjustment.Visible = False
            RevokeSpecialMaintenanceOrderToolStripMenuItem.Visible = False
            RevokeClientInvoiceToolStripMenuItem.Visible = False

            MI_Manager_Reports.Visible = False
            MI_Accountant.Visible = False

        ElseIf Frm_Login.T_Access_Right.Text = "9" Then
            ' Code "9" hides ToolStrip1 and Panel1 and shows Panel_Stock. MI_Reports, MI_Accounts
            ' and MI_Setup stay visible, but most of the named report, account and setup items are
            ' hidden.
            MI_Bulk_SMS.Visible = False
            MI_New_User.Visible = False
            MI_User_Maintenance.Visible = False
            MI_Daily_Management.Visible = False
            PrintManagementToolStripMenuItem.Visible = False
            ReProcessPendingSMSToolStripMenuItem.Visible = False
            TB_Payment.Visible = False
            ToolStripSeparator10.Visible = False
            ' Set to False here but back to True at the end of the branch. Within one branch the
            ' last assignment wins, so this supplier item ends visible.
            SuppliersToolStripMenuItem.Visible = False
            MI_Reports.Visible = True
            B_Print_Management.Visible = False
            TB_Special_Order.Enabled = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False

            ' MI_Accounts is hidden here and shown again further down, so for code "9" it ends
            ' visible.
            MI_Accounts.Visible = False
            MI_Expenses.Visible = False
            ClientsToolStripMenuItem1.Visible = False
            SuppliersToolStripMenuItem2.Visible = True
            DeleteSupplierINToolStripMenuItem.Visible = False
            CreateReturnBarcodeLabelToolStripMenuItem.Visible = False
            ToolStrip1.Visible = False
            Panel1.Visible = False
            OrderToPayToolStripMenuItem1.Visible = False
            MI_Adjustment.Visible = False
            OrdersReturnToolStripMenuItem.Visible = False
            RevokeSpecialMaintenanceOrderToolStripMenuItem.Visible = False
            RevokeClientInvoiceToolStripMenuItem.Visible = False
            MaintenanceOrderManagementToolStripMenuItem.Visible = False
            PrintInvoiceDetailsToolStripMenuItem.Visible = False
            MI_Reports_Adjustments.Visible = False
            MI_Reports_Bank_History.Visible = False
            MI_Reports_Clients.Visible = False
            MI_Reports_Funds.Visible = False
            MI_Reports_Adjustments.Visible = False
            MI_Reports_Management_Report.Visible = False
            MI_Reports_Purchases.Visible = False
            MI_Reports_Suppliers.Visible = False
            MI_Reports_Trans_Details.Visible = False
            MI_Accounts.Visible = True
            ClientsToolStripMenuItem.Visible = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False
            MI_Setup.Visible = True
            DailyRatesToolStripMenuItem.Visible = False
            FundsManagementToolStripMenuItem.Visible = False
            ProductsToolStripMenuItem.Visible = False
            TypeOfServiceToolStripMenuItem.Visible = False
            ExpenseTypeToolStripMenuItem.Visible = False
            BanksToolStripMenuItem.Visible = False
            CardTypesToolStripMenuItem.Visible = False
            SetupClientGroupsToolStripMenuItem.Visible = False
            ClientTitlesToolStripMenuItem.Visible = False
            SuppliersToolStripMenuItem2.Visible = True
            DeleteSupplierINToolStripMenuItem.Visible = False
            SuppliersToolStripMenuItem.Visible = True

            Panel_Stock.Visible = True
            MI_Reset_Account_Balance.Visible = False

            MI_Manager_Reports.Visible = False
            MI_Accountant.Visible = False


        ElseIf Frm_Login.T_Access_Right.Text = "10" Then
            ' Code "10" hides ToolStrip1, Panel1, MI_Reports, MI_Setup and MI_Operations and shows
            ' Panel_Maintenance. MI_Accounts ends visible, with ClientsToolStripMenuItem,
            ' MiscToolStripMenuItem and both supplier items hidden.
            MI_Bulk_SMS.Visible = False
            MI_New_User.Visible = False
            MI_User_Maintenance.Visible = False
            MI_Daily_Management.Visible = False
            PrintManagementToolStripMenuItem.Visible = False
            ReProcessPendingSMSToolStripMenuItem.Visible = False
            TB_Payment.Visible = False
            ToolStripSeparator10.Visible = False
            SuppliersToolStripMenuItem.Visible = False
            MI_Reports.Visible = False
            MI_Setup.Visible = False
            MI_Operations.Visible = False
            StockItemDiamondQualityToolStripMenuItem.Visible = False
            StockItemSizeToolStripMenuItem.Visible = False
            StockItemStoneTypeToolStripMenuItem.Visible = False
            B_Print_Management.Visible = False
            TB_Special_Order.Enabled = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False

            MI_Accounts.Visible = False
            MI_Expenses.Visible = False
            ClientsToolStripMenuItem1.Visible = False
            ' Shown here but hidden again near the end of the branch, so for code "10" this item
            ' ends hidden.
            SuppliersToolStripMenuItem2.Visible = True
            DeleteSupplierINToolStripMenuItem.Visible = False
            CreateReturnBarcodeLabelToolStripMenuItem.Visible = False
            ToolStrip1.Visible = False
            Panel1.Visible = False
            OrderToPayToolStripMenuItem1.Visible = False
            MI_Adjustment.Visible = False
            OrdersReturnToolStripMenuItem.Visible = False

            RevokeSpecialMaintenanceOrderToolStripMenuItem.Visible = False
            RevokeClientInvoiceToolStripMenuItem.Visible = False
            MaintenanceOrderManagementToolStripMenuItem.Visible = False
            PrintInvoiceDetailsToolStripMenuItem.Visible = False
            MI_Reports_Adjustments.Visible = False
            MI_Reports_Bank_History.Visible = False
            MI_Reports_Clients.Visible = False
            MI_Reports_Funds.Visible = False
            MI_Reports_Adjustments.Visible = False
            MI_Reports_Management_Report.Visible = False
            MI_Reports_Purchases.Visible = False
            MI_Reports_Suppliers.Visible = False
            MI_Reports_Trans_Details.Visible = False
            MI_Accounts.Visible = True
            ClientsToolStripMenuItem.Visible = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False
            MiscToolStripMenuItem.Visible = False
            SuppliersToolStripMenuItem2.Visible = False
            DeleteSupplierINToolStripMenuItem.Visible = False
            SuppliersToolStripMenuItem.Visible = False
            Panel_Maintenance.Visible = True
            MI_Reset_Account_Balance.Visible = False

            MI_Manager_Reports.Visible = False
            MI_Accountant.Visible = False

        ElseIf Frm_Login.T_Access_Right.Text = "11" Then
            ' Code "11" is the only branch that hides MI_Start_Day. Unlike most branches, it
            ' leaves MI_Reports, MI_Operations, PrintManagementToolStripMenuItem and
            ' ReProcessPendingSMSToolStripMenuItem untouched.
            MI_Bulk_SMS.Visible = False
            MI_New_User.Visible = False
            MI_Start_Day.Visible = False
            MI_User_Maintenance.Visible = False
            MI_Daily_Management.Visible = False
            TB_Payment.Visible = False
            ToolStripSeparator10.Visible = False
            SuppliersToolStripMenuItem.Visible = False
            MI_Setup.Visible = False
            MI_Stock.Visible = False
            StockItemDiamondQualityToolStripMenuItem.Visible = False
            StockItemSizeToolStripMenuItem.Visible = False
            StockItemStoneTypeToolStripMenuItem.Visible = False
            B_Print_Management.Visible = False
            TB_Special_Order.Enabled = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False
            MI_Expenses.Visible = False
            ' Shown here and hidden again further down, so for code "11" it ends hidden.
            SuppliersToolStripMenuItem2.Visible = True
            DeleteSupplierINToolStripMenuItem.Visible = False
            CreateReturnBarcodeLabelToolStripMenuItem.Visible = False
            ToolStrip1.Visible = False
            Panel1.Visible = False
            OrderToPayToolStripMenuItem1.Visible = False
            OrdersReturnToolStripMenuItem.Visible = False
            PrintInvoiceDetailsToolStripMenuItem.Visible = False
            MI_Reports_Adjustments.Visible = False
            MI_Reports_Bank_History.Visible = False
            MI_Reports_Funds.Visible = False
            MI_Reports_Adjustments.Visible = False
            MI_Reports_Management_Report.Visible = False
            MI_Reports_Purchases.Visible = False
            MI_Reports_Suppliers.Visible = False
            MI_Reports_Trans_Details.Visible = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False
            StockReportToolStripMenuItem.Visible = False
            PaymentRemindersToolStripMenuItem.Visible = False
            AttendanceReportToolStripMenuItem.Visible = False
            ClientsToolStripMenuItem1.Visible = False
            MI_Adjustment.Visible = False
            ListOfClientsToolStripMenuItem.Visible = False
            SuppliersToolStripMenuItem2.Visible = False
            DeleteSupplierINToolStripMenuItem.Visible = False
            MI_Reset_Account_Balance.Visible = False

            MI_Manager_Reports.Visible = False
            MI_Accountant.Visible = False

        ElseIf Frm_Login.T_Access_Right.Text = "12" Then
            ' Code "12" repeats code "9" line for line except for the last assignment. Here
            ' MI_Accountant is made visible, and no other branch does that.
            MI_Bulk_SMS.Visible = False
            MI_New_User.Visible = False
            MI_User_Maintenance.Visible = False
            MI_Daily_Management.Visible = False
            PrintManagementToolStripMenuItem.Visible = False
            ReProcessPendingSMSToolStripMenuItem.Visible = False
            TB_Payment.Visible = False
            ToolStripSeparator10.Visible = False
            SuppliersToolStripMenuItem.Visible = False
            MI_Reports.Visible = True
            B_Print_Management.Visible = False
            TB_Special_Order.Enabled = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False

            MI_Accounts.Visible = False
            MI_Expenses.Visible = False
            ClientsToolStripMenuItem1.Visible = False
            SuppliersToolStripMenuItem2.Visible = True
            DeleteSupplierINToolStripMenuItem.Visible = False
            CreateReturnBarcodeLabelToolStripMenuItem.Visible = False
            ToolStrip1.Visible = False
            Panel1.Visible = False
            OrderToPayToolStripMenuItem1.Visible = False
            MI_Adjustment.Visible = False
            OrdersReturnToolStripMenuItem.Visible = False

            RevokeSpecialMaintenanceOrderToolStripMenuItem.Visible = False
            RevokeClientInvoiceToolStripMenuItem.Visible = False
            MaintenanceOrderManagementToolStripMenuItem.Visible = False
            PrintInvoiceDetailsToolStripMenuItem.Visible = False
            MI_Reports_Adjustments.Visible = False
            MI_Reports_Bank_History.Visible = False
            MI_Reports_Clients.Visible = False
            MI_Reports_Funds.Visible = False
            MI_Reports_Adjustments.Visible = False
            MI_Reports_Management_Report.Visible = False
            MI_Reports_Purchases.Visible = False
            MI_Reports_Suppliers.Visible = False
            MI_Reports_Trans_Details.Visible = False
            MI_Accounts.Visible = True
            ClientsToolStripMenuItem.Visible = False
            BankAccountsToolStripMenuItem.Visible = False
            OtherContactsToolStripMenuItem.Visible = False
            MI_Setup.Visible = True
            DailyRatesToolStripMenuItem.Visible = False
            FundsManagementToolStripMenuItem.Visible = False
            ProductsToolStripMenuItem.Visible = False
            TypeOfServiceToolStripMenuItem.Visible = False
            ExpenseTypeToolStripMenuItem.Visible = False
            BanksToolStripMenuItem.Visible = False
            CardTypesToolStripMenuItem.Visible = False
            SetupClientGroupsToolStripMenuItem.Visible = False
            ClientTitlesToolStripMenuItem.Visible = False
            SuppliersToolStripMenuItem2.Visible = True
            DeleteSupplierINToolStripMenuItem.Visible = False
            SuppliersToolStripMenuItem.Visible = True

            Panel_Stock.Visible = True
            MI_Reset_Account_Balance.Visible = False

            MI_Manager_Reports.Visible = False
            MI_Accountant.Visible = True


        ElseIf Frm_Login.T_Access_Right.Text = "2" Then
            ' Code "2" only shows the two user-management items and the balance-reset item. It
            ' hides nothing, and these three items are set visible by no other branch.
            MI_New_User.Visible = True
            MI_User_Maintenance.Visible = True
            MI_Reset_Account_Balance.Visible = True
        End If

        ' Independent of the access code, MI_Maintenance is shown only when the login name is
        ' exactly "SUPPORT" and is hidden for every other name.
        If Frm_Login.T_USER.Text = "SUPPORT" Then
            MI_Maintenance.Visible = True
        Else
            MI_Maintenance.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Runs whatever statement the shared sql variable holds at call time, so the caller must set
    ''' sql first. Columns 0 and 1 of the first row are read as the operation day and its order ID.
    ''' With a day found, it sets DAY_FLAG and the End Day caption, then checks operation_Shift and
    ''' enables the operation buttons only when a shift is found. With no day, or with no shift,
    ''' those buttons are disabled.
    ''' </summary>
    Sub load_Daily_Management()

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        ' The connection is opened before the query runs. Fill leaves an already open connection
        ' open, so the Finally block is what closes it, even when the query throws.
        con.Open()

        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try
        ' Results are read through the DG_Temp grid rather than the DataTable, and the grid is
        ' rebound on each query.
        DG_Temp.DataSource = DT
        ' A grid RowCount of 1 is treated as an empty result. Any other count leads to reading the
        ' first row's cells.
        If DG_Temp.RowCount = 1 Then
            ' No open day: DAY_FLAG and Shift_Flag are not reset here, so they keep whatever values they
            ' had before.
            MsgBox(" Start Day is not Executed Yet", MsgBoxStyle.Exclamation, "")
            MI_Start_Shift.Enabled = False
            MI_Operations.Enabled = False
            TB_Payment.Enabled = False
            TB_Maintenance_Order.Enabled = False
            TB_Buy.Enabled = False
            TB_Sales.Enabled = False
            TB_Special_Order.Enabled = False
            MI_Start_Day.Text = "Start Day"

        Else
            ' Only the first row is used. Value.ToString turns a database null into an empty
            ' string.
            Operation_Day = DG_Temp.Item(0, 0).Value.ToString
            Operation_Day_Order_ID = DG_Temp.Item(1, 0).Value.ToString
            DAY_FLAG = 1
            MI_Start_Day.Text = "End Day"

            ' This overwrites the shared sql variable, so it no longer holds the day query after
            ' this method returns. Rows with status '0' are the ones this code treats as open
            ' shifts.
            sql = " select Shift_ID,Employee FROM operation_Shift where status='0'"

            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT1 As New DataTable
            con.Open()

            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT1)
            con.Close()
            DG_Temp.DataSource = DT1
            ' This is the same empty-result test as for the day. With no open shift, every
            ' operation entry point, including expense entry, is disabled and the menu offers
            ' Start Shift.
            If DG_Temp.RowCount = 1 Then
                MI_Start_Shift.Text = "Start Shift"
                MI_Operations.Enabled = False
                TB_Payment.Enabled = False
                TB_Maintenance_Order.Enabled = False
                TB_Buy.Enabled = False
                TB_Sales.Enabled = False
                TB_Special_Order.Enabled = False
                NewExpensesEntryToolStripMenuItem.Enabled = False
                ' Shift_Flag mirrors the shift state: 0 means no open shift and 1 means a shift is open.
                ' Shift_Id and Employee are only set when a shift is open.
                Shift_Flag = 0
            Else
                MI_Start_Shift.Text = "End Shift"
                MI_Operations.Enabled = True
                TB_Payment.Enabled = True
                TB_Maintenance_Order.Enabled = True
                TB_Buy.Enabled = True
                TB_Sales.Enabled = True
                TB_Special_Order.Enabled = True
                NewExpensesEntryToolStripMenuItem.Enabled = True
                Shift_Flag = 1
                ' If several shifts have status '0', only the first returned row sets Shift_Id and
                ' Employee.
                Shift_Id = DG_Temp.Item(0, 0).Value.ToString
                Employee = DG_Temp.Item(1, 0).Value.ToString
            End If
        End If
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Change_Password.Click
        Frm_Password_Change.Show()
    End Sub

    Private Sub LogOutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogOutToolStripMenuItem.Click
        ' Log out closes the Frm_LOGO instance, not this form directly.
        Frm_LOGO.Close()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Assigning Date.Now to Text converts it using the current culture's default date and time
        ' format.
        T_CLOCK.Text = Date.Now
        T_Clock_Temp.Text = Date.Now
        ' Moves the first character to the end on each tick, so the text scrolls left one
        ' character at a time: "ABCD" becomes "BCDA". An empty ticker stays empty, because both
        ' Mid calls then return empty strings.
        T_Ticker.Text = Mid(T_Ticker.Text, 2, Len(T_Ticker.Text)) + Mid(T_Ticker.Text, 1, 1)
    End Sub

    Private Sub CalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalculatorToolStripMenuItem.Click
        ' Process.Start with a bare program name relies on the system search path to find the
        ' executable; the Notepad item below works the same way.
        Process.Start("calc")
    End Sub

    Private Sub NotePadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NotePadToolStripMenuItem.Click
        Process.Start("Notepad")
    End Sub

    Private Sub NewUserToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MI_New_User.Click
        Frm_New_User.Show()
    End Sub

    Private Sub UserMaintenanceToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MI_User_Maintenance.Click
        Frm_User_Maintenance.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    Private Sub TB_Exit_Click(sender As Object, e As EventArgs) Handles TB_Exit.Click
        Me.Close()

    End Sub

    Private Sub SMSReportAndStatisticsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SMSReportAndStatisticsToolStripMenuItem.Click
        Frm_Reports_Bulk_SMS_Report.Show()

    End Sub

    Private Sub DailyRatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DailyRatesToolStripMenuItem.Click
        Frm_Setup_Exchange_Rates.Show()
    End Sub

    Private Sub TB_New_Client_Click(sender As Object, e As EventArgs) Handles TB_New_Client.Click
    End Sub


    Private Sub NewClientToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewClientToolStripMenuItem.Click
        ' Frm_Accounts_Client_New is the shared default instance, so it is put back into
        ' new-record mode on every open. The ID label is hidden, Update and Delete are disabled
        ' and Save is enabled, overriding whatever state an earlier use left.
        Frm_Accounts_Client_New.Text = "Accounts -> Client -> New"
        Frm_Accounts_Client_New.L_Client_ID.Visible = False
        Frm_Accounts_Client_New.B_Update.Enabled = False
        Frm_Accounts_Client_New.B_Delete.Enabled = False
        Frm_Accounts_Client_New.B_Save.Enabled = True
        Frm_Accounts_Client_New.Show()
    End Sub

    Private Sub UpdateClientInformationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateClientInformationToolStripMenuItem.Click
        ' Receiver is set before Show so the lookup form has it when it opens. Type is not set on
        ' this path and keeps its last value, unlike the supplier path, which sets it to "All".
        Frm_LookUp.Receiver = "Client Profile"
        Frm_LookUp.Show()

    End Sub

    Private Sub NewSupplierToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewSupplierToolStripMenuItem.Click
        ' Same new-record setup as the client form: ID label hidden, Update and Delete disabled,
        ' Save enabled.
        Frm_Accounts_Supplier_New.Text = "Accounts -> Supplier -> New"
        Frm_Accounts_Supplier_New.L_Supplier_ID.Visible = False
        Frm_Accounts_Supplier_New.B_Update.Enabled = False
        Frm_Accounts_Supplier_New.B_Delete.Enabled = False
        Frm_Accounts_Supplier_New.B_Save.Enabled = True
        Frm_Accounts_Supplier_New.Show()
    End Sub

    Private Sub UpdateSupplierInformationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateSupplierInformationToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Supplier Profile"
        Frm_LookUp.Type = "All"

        Frm_LookUp.Show()
    End Sub

    Private Sub FundsManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FundsManagementToolStripMenuItem.Click
        Frm_Setup_Funds.Show()
    End Sub

    Private Sub MI_Start_Day_Click(sender As Object, e As EventArgs) Handles MI_Start_Day.Click
        ' DAY_FLAG = 1 means a day is already open, so the item acts as End Day and opens
        ' Frm_End_Of_Day. Otherwise the click starts a new day.
        If DAY_FLAG = 1 Then
            Frm_End_Of_Day.Show()
        Else
            ' Operation_Day is replaced with today's date, and AddWithValue infers the parameter
            ' type from this value.
            Operation_Day = Today
            ' The new order ID is one more than the highest order_ID among today's rows with
            ' status '1'. For example, a maximum of 2 gives "3". With no such row, MAX returns
            ' NULL, which reads back as an empty string and leads to "1".
            sql = " select max(order_ID)FROM operation_day where status='1' and operation_day=@Operation_Day  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Operation_Day", Operation_Day)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()

            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG_Temp.DataSource = DT

            If DG_Temp.Item(0, 0).Value.ToString = "" Then
                Operation_Day_Order_ID = "1"
            Else
                Operation_Day_Order_ID = DG_Temp.Item(0, 0).Value.ToString
                ' CInt throws if the stored order_ID text is not numeric.
                Operation_Day_Order_ID = CStr(CInt(Operation_Day_Order_ID) + 1)
            End If

            ' The new day row is written with status '0'. The MAX query above counts only status
            ' '1' rows, so this row is not included in that count.
            sql = " insert into operation_day (operation_day,status,order_id) values ( @Operation_Day,'0',@Order_ID)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Operation_Day", Operation_Day)
            cmd.Parameters.AddWithValue("@Order_ID", Operation_Day_Order_ID)
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            MsgBox("Start DAY Successfully Done!", MsgBoxStyle.Exclamation, " ")
            ' The caption set here is "End Of Day", while load_Daily_Management sets "End Day" for
            ' an already open day.
            MI_Start_Day.Text = "End Of Day"

            ' Only the shift item is enabled here; the operation buttons are not touched. DAY_FLAG
            ' = 1 makes the next click on this item open Frm_End_Of_Day.
            MI_Start_Shift.Enabled = True
            DAY_FLAG = 1

            Frm_Setup_Exchange_Rates.Show()
            Frm_Setup_Funds.Show()

        End If
    End Sub

    Private Sub MI_Maintenance_Click(sender As Object, e As EventArgs) Handles MI_Maintenance.Click
        ' This handler is reachable only through MI_Maintenance, which Check_User_Access shows
        ' only for the SUPPORT login.
        FAT_Maintenance.Show()
    End Sub


End Class
