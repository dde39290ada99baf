Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Main))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MI_File_Menu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_New_User = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_User_Maintenance = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Change_Password = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.SwitchUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.LogOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiscToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotePadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintEchangeBarcodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientStatementToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Setup = New System.Windows.Forms.ToolStripMenuItem()
        Me.DailyRatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FundsManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.StockColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockItemSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockItemStoneTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockItemDiamondQualityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldItemCategoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProductsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TypeOfServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpenseTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.BanksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CardTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintersSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupClientGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientTitlesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Accounts = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewClientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateClientInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Reset_Account_Balance = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewSupplierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateSupplierInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.BankAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.OtherContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Daily_Management = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Start_Day = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Start_Shift = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Operations = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Expenses = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewExpensesEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpensePaymentNewPVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.RePrintPVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Delete_Expense = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewReceiptVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintReceiptVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewPaymentVoucherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RePrintPaymentVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliersToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierINToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewPaymentVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.RePrintPaymentVoucherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteSupplierINToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrderToPayToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Stock = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiamondToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockMaintenanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldItemToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiamondOtherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddItemsToStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldItemToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiamondOtherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransferStockFromSalesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.GoldByPieceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Adjustment = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdjustmentNewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancelRVPVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrdersReturnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RevokeSpecialMaintenanceOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RevokeClientInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.MaintenanceOrderManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintInvoiceDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReProcessPendingSMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.CreateBarcodeLabelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateReturnBarcodeLabelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Manager_Reports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExchangeRatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupFundsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.GoldPurchaseReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Accountant = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientsReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOfClientsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientStatementToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuppliersReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOfSuppliersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierStatementToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Reports_Clients = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOfClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientDetailsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports_Suppliers = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListOfSuppliersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupplierStatementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports_Bank_History = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports_Trans_Details = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports_Funds = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Reports_Adjustments = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Reports_Purchases = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpensesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeletedExpensesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.StockReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockTransferLogToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.GoldStockSummaryReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldStockMovementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.DiamondStockReportMovementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.PeriodicStockEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MI_Reports_Management_Report = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DailySalesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReceivablesPayablesReportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpecialMaintenanceOrdersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldPurchaseReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceivablesPayablesReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatisticsReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyChartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.AttendanceReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentRemindersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Bulk_SMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendSMSToAllClientsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendSMSToOtherContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendSingleSMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SMSReportAndStatisticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MI_Maintenance = New System.Windows.Forms.ToolStripMenuItem()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TB_New_Sales_Order = New System.Windows.Forms.ToolStripButton()
        Me.TB_New_Client = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB_Sales = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB_Payment = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ClientReceiptVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientRVFromMaintenanceOrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClientRVFromSpecialServiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClientPaymentVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.SupplierPaymentVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpensePaymentPVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.OrderToPayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB_Buy = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB_Special_Order = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB_Maintenance_Order = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.TB_Exit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Clock_Temp = New System.Windows.Forms.TextBox()
        Me.T_CLOCK = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.B_Switch_User_Off = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Print_Management = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.B_Check_Product_Price = New System.Windows.Forms.Button()
        Me.L_Pending_SMS = New System.Windows.Forms.Label()
        Me.L_Open_Orders = New System.Windows.Forms.Label()
        Me.TIMER_Orders_Counter = New System.Windows.Forms.Timer(Me.components)
        Me.T_Ticker = New System.Windows.Forms.TextBox()
        Me.P_Cost_Price = New System.Windows.Forms.Panel()
        Me.B_CLR = New System.Windows.Forms.Button()
        Me.T_Cost_Price_Gram = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Access_Card = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_S_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.P_Order = New System.Windows.Forms.Panel()
        Me.P_Check_No = New System.Windows.Forms.Panel()
        Me.P_Check_Yes = New System.Windows.Forms.Panel()
        Me.B_O_Close = New System.Windows.Forms.Button()
        Me.L_O_Paid = New System.Windows.Forms.Label()
        Me.P_O_Delivery = New System.Windows.Forms.Panel()
        Me.L_O_D_Delivered_By = New System.Windows.Forms.Label()
        Me.L_O_D_Delivery_Time = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_O_D_Notes = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.B_O_Update = New System.Windows.Forms.Button()
        Me.T_O_D_Delivered_To = New System.Windows.Forms.TextBox()
        Me.L_O_Delivery_Status = New System.Windows.Forms.Label()
        Me.L_O_Total = New System.Windows.Forms.Label()
        Me.L_O_Type = New System.Windows.Forms.Label()
        Me.L_O_Balance = New System.Windows.Forms.Label()
        Me.L_O_Status = New System.Windows.Forms.Label()
        Me.L_O_Client = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_O_Number = New System.Windows.Forms.TextBox()
        Me.Panel_Stock = New System.Windows.Forms.Panel()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Panel_Maintenance = New System.Windows.Forms.Panel()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.P_Cost_Price.SuspendLayout()
        Me.P_Order.SuspendLayout()
        Me.P_O_Delivery.SuspendLayout()
        Me.Panel_Stock.SuspendLayout()
        Me.Panel_Maintenance.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI_File_Menu, Me.MiscToolStripMenuItem, Me.MI_Setup, Me.MI_Accounts, Me.MI_Daily_Management, Me.MI_Operations, Me.MI_Manager_Reports, Me.MI_Accountant, Me.MI_Reports, Me.MI_Bulk_SMS, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1924, 39)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MI_File_Menu
        '
        Me.MI_File_Menu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI_New_User, Me.MI_User_Maintenance, Me.MI_Change_Password, Me.ToolStripSeparator24, Me.SwitchUserToolStripMenuItem, Me.ToolStripSeparator25, Me.LogOutToolStripMenuItem})
        Me.MI_File_Menu.Image = CType(resources.GetObject("MI_File_Menu.Image"), System.Drawing.Image)
        Me.MI_File_Menu.Name = "MI_File_Menu"
        Me.MI_File_Menu.Size = New System.Drawing.Size(92, 35)
        Me.MI_File_Menu.Text = "File"
        '
        'MI_New_User
        '
        Me.MI_New_User.Name = "MI_New_User"
        Me.MI_New_User.Size = New System.Drawing.Size(324, 36)
        Me.MI_New_User.Text = "New User"
        '
        'MI_User_Maintenance
        '
        Me.MI_User_Maintenance.Name = "MI_User_Maintenance"
        Me.MI_User_Maintenance.Size = New System.Drawing.Size(324, 36)
        Me.MI_User_Maintenance.Text = "User Maintenance"
        '
        'MI_Change_Password
        '
        Me.MI_Change_Password.Name = "MI_Change_Password"
        Me.MI_Change_Password.Size = New System.Drawing.Size(324, 36)
        Me.MI_Change_Password.Text = "Change Password"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(321, 6)
        '
        'SwitchUserToolStripMenuItem
        '
        Me.SwitchUserToolStripMenuItem.Name = "SwitchUserToolStripMenuItem"
        Me.SwitchUserToolStripMenuItem.Size = New System.Drawing.Size(324, 36)
        Me.SwitchUserToolStripMenuItem.Text = "Switch User"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(321, 6)
        '
        'LogOutToolStripMenuItem
        '
        Me.LogOutToolStripMenuItem.Name = "LogOutToolStripMenuItem"
        Me.LogOutToolStripMenuItem.Size = New System.Drawing.Size(324, 36)
        Me.LogOutToolStripMenuItem.Text = "Log Out"
        '
        'MiscToolStripMenuItem
        '
        Me.MiscToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CalculatorToolStripMenuItem, Me.NotePadToolStripMenuItem, Me.ToolStripSeparator31, Me.PrintEchangeBarcodeToolStripMenuItem, Me.ClientStatementToolStripMenuItem1})
        Me.MiscToolStripMenuItem.Image = CType(resources.GetObject("MiscToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MiscToolStripMenuItem.Name = "MiscToolStripMenuItem"
        Me.MiscToolStripMenuItem.Size = New System.Drawing.Size(115, 35)
        Me.MiscToolStripMenuItem.Text = "Tools"
        '
        'CalculatorToolStripMenuItem
        '
        Me.CalculatorToolStripMenuItem.Name = "CalculatorToolStripMenuItem"
        Me.CalculatorToolStripMenuItem.Size = New System.Drawing.Size(393, 36)
        Me.CalculatorToolStripMenuItem.Text = "Calculator"
        '
        'NotePadToolStripMenuItem
        '
        Me.NotePadToolStripMenuItem.Name = "NotePadToolStripMenuItem"
        Me.NotePadToolStripMenuItem.Size = New System.Drawing.Size(393, 36)
        Me.NotePadToolStripMenuItem.Text = "NotePad"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(390, 6)
        '
        'PrintEchangeBarcodeToolStripMenuItem
        '
        Me.PrintEchangeBarcodeToolStripMenuItem.Name = "PrintEchangeBarcodeToolStripMenuItem"
        Me.PrintEchangeBarcodeToolStripMenuItem.Size = New System.Drawing.Size(393, 36)
        Me.PrintEchangeBarcodeToolStripMenuItem.Text = "Print Exchange Barcode"
        '
        'ClientStatementToolStripMenuItem1
        '
        Me.ClientStatementToolStripMenuItem1.Name = "ClientStatementToolStripMenuItem1"
        Me.ClientStatementToolStripMenuItem1.Size = New System.Drawing.Size(393, 36)
        Me.ClientStatementToolStripMenuItem1.Text = "Client Statement"
        '
        'MI_Setup
        '
        Me.MI_Setup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DailyRatesToolStripMenuItem, Me.FundsManagementToolStripMenuItem, Me.ToolStripSeparator11, Me.StockColorToolStripMenuItem, Me.StockItemSizeToolStripMenuItem, Me.StockItemStoneTypeToolStripMenuItem, Me.StockItemDiamondQualityToolStripMenuItem, Me.ToolStripSeparator12, Me.ToolStripMenuItem1, Me.GoldItemCategoryToolStripMenuItem, Me.ToolStripSeparator13, Me.ProductsToolStripMenuItem, Me.TypeOfServiceToolStripMenuItem, Me.ExpenseTypeToolStripMenuItem, Me.ToolStripSeparator14, Me.BanksToolStripMenuItem, Me.CardTypesToolStripMenuItem, Me.ToolStripSeparator22, Me.PrintersSetupToolStripMenuItem, Me.SetupClientGroupsToolStripMenuItem, Me.ClientTitlesToolStripMenuItem, Me.EmailManagementToolStripMenuItem})
        Me.MI_Setup.Image = CType(resources.GetObject("MI_Setup.Image"), System.Drawing.Image)
        Me.MI_Setup.Name = "MI_Setup"
        Me.MI_Setup.Size = New System.Drawing.Size(119, 35)
        Me.MI_Setup.Text = "Setup"
        '
        'DailyRatesToolStripMenuItem
        '
        Me.DailyRatesToolStripMenuItem.Name = "DailyRatesToolStripMenuItem"
        Me.DailyRatesToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.DailyRatesToolStripMenuItem.Text = "Exchange Rates"
        '
        'FundsManagementToolStripMenuItem
        '
        Me.FundsManagementToolStripMenuItem.Name = "FundsManagementToolStripMenuItem"
        Me.FundsManagementToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.FundsManagementToolStripMenuItem.Text = "Funds Management"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(451, 6)
        '
        'StockColorToolStripMenuItem
        '
        Me.StockColorToolStripMenuItem.Name = "StockColorToolStripMenuItem"
        Me.StockColorToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.StockColorToolStripMenuItem.Text = "Stock Item - Color"
        '
        'StockItemSizeToolStripMenuItem
        '
        Me.StockItemSizeToolStripMenuItem.Name = "StockItemSizeToolStripMenuItem"
        Me.StockItemSizeToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.StockItemSizeToolStripMenuItem.Text = "Stock Item - Size"
        '
        'StockItemStoneTypeToolStripMenuItem
        '
        Me.StockItemStoneTypeToolStripMenuItem.Name = "StockItemStoneTypeToolStripMenuItem"
        Me.StockItemStoneTypeToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.StockItemStoneTypeToolStripMenuItem.Text = "Stock Item - Stone Type"
        '
        'StockItemDiamondQualityToolStripMenuItem
        '
        Me.StockItemDiamondQualityToolStripMenuItem.Name = "StockItemDiamondQualityToolStripMenuItem"
        Me.StockItemDiamondQualityToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.StockItemDiamondQualityToolStripMenuItem.Text = "Stock Item - Diamond Quality"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(451, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(454, 36)
        Me.ToolStripMenuItem1.Text = "Gold Item - Category"
        '
        'GoldItemCategoryToolStripMenuItem
        '
        Me.GoldItemCategoryToolStripMenuItem.Name = "GoldItemCategoryToolStripMenuItem"
        Me.GoldItemCategoryToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.GoldItemCategoryToolStripMenuItem.Text = "Gold Item - Sub Category"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(451, 6)
        '
        'ProductsToolStripMenuItem
        '
        Me.ProductsToolStripMenuItem.Name = "ProductsToolStripMenuItem"
        Me.ProductsToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.ProductsToolStripMenuItem.Text = "Products"
        '
        'TypeOfServiceToolStripMenuItem
        '
        Me.TypeOfServiceToolStripMenuItem.Name = "TypeOfServiceToolStripMenuItem"
        Me.TypeOfServiceToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.TypeOfServiceToolStripMenuItem.Text = "Type of Service"
        '
        'ExpenseTypeToolStripMenuItem
        '
        Me.ExpenseTypeToolStripMenuItem.Name = "ExpenseTypeToolStripMenuItem"
        Me.ExpenseTypeToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.ExpenseTypeToolStripMenuItem.Text = "Expense Type"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(451, 6)
        '
        'BanksToolStripMenuItem
        '
        Me.BanksToolStripMenuItem.Name = "BanksToolStripMenuItem"
        Me.BanksToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.BanksToolStripMenuItem.Text = "Banks"
        '
        'CardTypesToolStripMenuItem
        '
        Me.CardTypesToolStripMenuItem.Name = "CardTypesToolStripMenuItem"
        Me.CardTypesToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.CardTypesToolStripMenuItem.Text = "Card Types"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(451, 6)
        '
        'PrintersSetupToolStripMenuItem
        '
        Me.PrintersSetupToolStripMenuItem.Name = "PrintersSetupToolStripMenuItem"
        Me.PrintersSetupToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.PrintersSetupToolStripMenuItem.Text = "Printers Setup"
        '
        'SetupClientGroupsToolStripMenuItem
        '
        Me.SetupClientGroupsToolStripMenuItem.Name = "SetupClientGroupsToolStripMenuItem"
        Me.SetupClientGroupsToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.SetupClientGroupsToolStripMenuItem.Text = "Client Groups"
        '
        'ClientTitlesToolStripMenuItem
        '
        Me.ClientTitlesToolStripMenuItem.Name = "ClientTitlesToolStripMenuItem"
        Me.ClientTitlesToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.ClientTitlesToolStripMenuItem.Text = "Client Titles"
        '
        'EmailManagementToolStripMenuItem
        '
        Me.EmailManagementToolStripMenuItem.Name = "EmailManagementToolStripMenuItem"
        Me.EmailManagementToolStripMenuItem.Size = New System.Drawing.Size(454, 36)
        Me.EmailManagementToolStripMenuItem.Text = "Email Management"
        '
        'MI_Accounts
        '
        Me.MI_Accounts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientsToolStripMenuItem, Me.SuppliersToolStripMenuItem, Me.ToolStripSeparator9, Me.BankAccountsToolStripMenuItem, Me.ToolStripSeparator32, Me.OtherContactsToolStripMenuItem})
        Me.MI_Accounts.Image = CType(resources.GetObject("MI_Accounts.Image"), System.Drawing.Image)
        Me.MI_Accounts.Name = "MI_Accounts"
        Me.MI_Accounts.Size = New System.Drawing.Size(161, 35)
        Me.MI_Accounts.Text = "Accounts"
        '
        'ClientsToolStripMenuItem
        '
        Me.ClientsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewClientToolStripMenuItem, Me.UpdateClientInformationToolStripMenuItem, Me.ToolStripSeparator38, Me.MI_Reset_Account_Balance})
        Me.ClientsToolStripMenuItem.Name = "ClientsToolStripMenuItem"
        Me.ClientsToolStripMenuItem.Size = New System.Drawing.Size(435, 36)
        Me.ClientsToolStripMenuItem.Text = "Clients"
        '
        'NewClientToolStripMenuItem
        '
        Me.NewClientToolStripMenuItem.Name = "NewClientToolStripMenuItem"
        Me.NewClientToolStripMenuItem.Size = New System.Drawing.Size(410, 36)
        Me.NewClientToolStripMenuItem.Text = "New Client"
        '
        'UpdateClientInformationToolStripMenuItem
        '
        Me.UpdateClientInformationToolStripMenuItem.Name = "UpdateClientInformationToolStripMenuItem"
        Me.UpdateClientInformationToolStripMenuItem.Size = New System.Drawing.Size(410, 36)
        Me.UpdateClientInformationToolStripMenuItem.Text = "Update Client Information"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(407, 6)
        '
        'MI_Reset_Account_Balance
        '
        Me.MI_Reset_Account_Balance.Name = "MI_Reset_Account_Balance"
        Me.MI_Reset_Account_Balance.Size = New System.Drawing.Size(410, 36)
        Me.MI_Reset_Account_Balance.Text = "Reset Account Balance"
        '
        'SuppliersToolStripMenuItem
        '
        Me.SuppliersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewSupplierToolStripMenuItem, Me.UpdateSupplierInformationToolStripMenuItem})
        Me.SuppliersToolStripMenuItem.Name = "SuppliersToolStripMenuItem"
        Me.SuppliersToolStripMenuItem.Size = New System.Drawing.Size(435, 36)
        Me.SuppliersToolStripMenuItem.Text = "Suppliers && Other Accounts"
        '
        'NewSupplierToolStripMenuItem
        '
        Me.NewSupplierToolStripMenuItem.Name = "NewSupplierToolStripMenuItem"
        Me.NewSupplierToolStripMenuItem.Size = New System.Drawing.Size(439, 36)
        Me.NewSupplierToolStripMenuItem.Text = "New Account"
        '
        'UpdateSupplierInformationToolStripMenuItem
        '
        Me.UpdateSupplierInformationToolStripMenuItem.Name = "UpdateSupplierInformationToolStripMenuItem"
        Me.UpdateSupplierInformationToolStripMenuItem.Size = New System.Drawing.Size(439, 36)
        Me.UpdateSupplierInformationToolStripMenuItem.Text = "Update Account Information"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(432, 6)
        '
        'BankAccountsToolStripMenuItem
        '
        Me.BankAccountsToolStripMenuItem.Name = "BankAccountsToolStripMenuItem"
        Me.BankAccountsToolStripMenuItem.Size = New System.Drawing.Size(435, 36)
        Me.BankAccountsToolStripMenuItem.Text = "Bank Accounts"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(432, 6)
        '
        'OtherContactsToolStripMenuItem
        '
        Me.OtherContactsToolStripMenuItem.Name = "OtherContactsToolStripMenuItem"
        Me.OtherContactsToolStripMenuItem.Size = New System.Drawing.Size(435, 36)
        Me.OtherContactsToolStripMenuItem.Text = "Other Contacts"
        '
        'MI_Daily_Management
        '
        Me.MI_Daily_Management.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI_Start_Day, Me.MI_Start_Shift})
        Me.MI_Daily_Management.Image = CType(resources.GetObject("MI_Daily_Management.Image"), System.Drawing.Image)
        Me.MI_Daily_Management.Name = "MI_Daily_Management"
        Me.MI_Daily_Management.Size = New System.Drawing.Size(273, 35)
        Me.MI_Daily_Management.Text = "Daily Management"
        '
        'MI_Start_Day
        '
        Me.MI_Start_Day.Name = "MI_Start_Day"
        Me.MI_Start_Day.Size = New System.Drawing.Size(222, 36)
        Me.MI_Start_Day.Text = "Start Day"
        '
        'MI_Start_Shift
        '
        Me.MI_Start_Shift.Name = "MI_Start_Shift"
        Me.MI_Start_Shift.Size = New System.Drawing.Size(222, 36)
        Me.MI_Start_Shift.Text = "Start Shift"
        '
        'MI_Operations
        '
        Me.MI_Operations.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI_Expenses, Me.ClientsToolStripMenuItem1, Me.SuppliersToolStripMenuItem2, Me.OrderToPayToolStripMenuItem1, Me.ToolStripSeparator26, Me.MI_Stock, Me.MI_Adjustment, Me.OrdersReturnToolStripMenuItem, Me.RevokeSpecialMaintenanceOrderToolStripMenuItem, Me.RevokeClientInvoiceToolStripMenuItem, Me.ToolStripSeparator28, Me.MaintenanceOrderManagementToolStripMenuItem, Me.PrintManagementToolStripMenuItem, Me.PrintInvoiceDetailsToolStripMenuItem, Me.ReProcessPendingSMSToolStripMenuItem, Me.ToolStripSeparator27, Me.CreateBarcodeLabelToolStripMenuItem, Me.CreateReturnBarcodeLabelToolStripMenuItem})
        Me.MI_Operations.Image = CType(resources.GetObject("MI_Operations.Image"), System.Drawing.Image)
        Me.MI_Operations.Name = "MI_Operations"
        Me.MI_Operations.Size = New System.Drawing.Size(181, 35)
        Me.MI_Operations.Text = "Operations"
        '
        'MI_Expenses
        '
        Me.MI_Expenses.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewExpensesEntryToolStripMenuItem, Me.ExpensePaymentNewPVToolStripMenuItem, Me.ToolStripSeparator21, Me.RePrintPVToolStripMenuItem, Me.MI_Delete_Expense})
        Me.MI_Expenses.Name = "MI_Expenses"
        Me.MI_Expenses.Size = New System.Drawing.Size(559, 36)
        Me.MI_Expenses.Text = "Expenses"
        '
        'NewExpensesEntryToolStripMenuItem
        '
        Me.NewExpensesEntryToolStripMenuItem.Name = "NewExpensesEntryToolStripMenuItem"
        Me.NewExpensesEntryToolStripMenuItem.Size = New System.Drawing.Size(441, 36)
        Me.NewExpensesEntryToolStripMenuItem.Text = "New Expenses Entry"
        '
        'ExpensePaymentNewPVToolStripMenuItem
        '
        Me.ExpensePaymentNewPVToolStripMenuItem.Name = "ExpensePaymentNewPVToolStripMenuItem"
        Me.ExpensePaymentNewPVToolStripMenuItem.Size = New System.Drawing.Size(441, 36)
        Me.ExpensePaymentNewPVToolStripMenuItem.Text = "Expense Payment / New PV"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(438, 6)
        '
        'RePrintPVToolStripMenuItem
        '
        Me.RePrintPVToolStripMenuItem.Name = "RePrintPVToolStripMenuItem"
        Me.RePrintPVToolStripMenuItem.Size = New System.Drawing.Size(441, 36)
        Me.RePrintPVToolStripMenuItem.Text = "Re-Print PV"
        '
        'MI_Delete_Expense
        '
        Me.MI_Delete_Expense.Name = "MI_Delete_Expense"
        Me.MI_Delete_Expense.Size = New System.Drawing.Size(441, 36)
        Me.MI_Delete_Expense.Text = "Delete Expense"
        '
        'ClientsToolStripMenuItem1
        '
        Me.ClientsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewReceiptVoucherToolStripMenuItem, Me.RePrintReceiptVoucherToolStripMenuItem, Me.ToolStripSeparator19, Me.NewPaymentVoucherToolStripMenuItem1, Me.RePrintPaymentVoucherToolStripMenuItem})
        Me.ClientsToolStripMenuItem1.Name = "ClientsToolStripMenuItem1"
        Me.ClientsToolStripMenuItem1.Size = New System.Drawing.Size(559, 36)
        Me.ClientsToolStripMenuItem1.Text = "Clients"
        '
        'NewReceiptVoucherToolStripMenuItem
        '
        Me.NewReceiptVoucherToolStripMenuItem.Name = "NewReceiptVoucherToolStripMenuItem"
        Me.NewReceiptVoucherToolStripMenuItem.Size = New System.Drawing.Size(456, 36)
        Me.NewReceiptVoucherToolStripMenuItem.Text = "New Receipt Voucher"
        '
        'RePrintReceiptVoucherToolStripMenuItem
        '
        Me.RePrintReceiptVoucherToolStripMenuItem.Name = "RePrintReceiptVoucherToolStripMenuItem"
        Me.RePrintReceiptVoucherToolStripMenuItem.Size = New System.Drawing.Size(456, 36)
        Me.RePrintReceiptVoucherToolStripMenuItem.Text = "Re-Print Receipt Voucher"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(453, 6)
        '
        'NewPaymentVoucherToolStripMenuItem1
        '
        Me.NewPaymentVoucherToolStripMenuItem1.Name = "NewPaymentVoucherToolStripMenuItem1"
        Me.NewPaymentVoucherToolStripMenuItem1.Size = New System.Drawing.Size(456, 36)
        Me.NewPaymentVoucherToolStripMenuItem1.Text = "New Client Payment Voucher"
        '
        'RePrintPaymentVoucherToolStripMenuItem
        '
        Me.RePrintPaymentVoucherToolStripMenuItem.Name = "RePrintPaymentVoucherToolStripMenuItem"
        Me.RePrintPaymentVoucherToolStripMenuItem.Size = New System.Drawing.Size(456, 36)
        Me.RePrintPaymentVoucherToolStripMenuItem.Text = "Re-Print Payment Voucher"
        '
        'SuppliersToolStripMenuItem2
        '
        Me.SuppliersToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SupplierINToolStripMenuItem, Me.NewPaymentVoucherToolStripMenuItem, Me.ToolStripSeparator20, Me.RePrintPaymentVoucherToolStripMenuItem1, Me.DeleteSupplierINToolStripMenuItem})
        Me.SuppliersToolStripMenuItem2.Name = "SuppliersToolStripMenuItem2"
        Me.SuppliersToolStripMenuItem2.Size = New System.Drawing.Size(559, 36)
        Me.SuppliersToolStripMenuItem2.Text = "Suppliers"
        '
        'SupplierINToolStripMenuItem
        '
        Me.SupplierINToolStripMenuItem.Name = "SupplierINToolStripMenuItem"
        Me.SupplierINToolStripMenuItem.Size = New System.Drawing.Size(492, 36)
        Me.SupplierINToolStripMenuItem.Text = "Purchases From Suppliers Entry"
        '
        'NewPaymentVoucherToolStripMenuItem
        '
        Me.NewPaymentVoucherToolStripMenuItem.Name = "NewPaymentVoucherToolStripMenuItem"
        Me.NewPaymentVoucherToolStripMenuItem.Size = New System.Drawing.Size(492, 36)
        Me.NewPaymentVoucherToolStripMenuItem.Text = "New PV to Supplier"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(489, 6)
        '
        'RePrintPaymentVoucherToolStripMenuItem1
        '
        Me.RePrintPaymentVoucherToolStripMenuItem1.Name = "RePrintPaymentVoucherToolStripMenuItem1"
        Me.RePrintPaymentVoucherToolStripMenuItem1.Size = New System.Drawing.Size(492, 36)
        Me.RePrintPaymentVoucherToolStripMenuItem1.Text = "Re-Print PV"
        '
        'DeleteSupplierINToolStripMenuItem
        '
        Me.DeleteSupplierINToolStripMenuItem.Name = "DeleteSupplierINToolStripMenuItem"
        Me.DeleteSupplierINToolStripMenuItem.Size = New System.Drawing.Size(492, 36)
        Me.DeleteSupplierINToolStripMenuItem.Text = "Delete Supplier Purchase"
        '
        'OrderToPayToolStripMenuItem1
        '
        Me.OrderToPayToolStripMenuItem1.Name = "OrderToPayToolStripMenuItem1"
        Me.OrderToPayToolStripMenuItem1.Size = New System.Drawing.Size(559, 36)
        Me.OrderToPayToolStripMenuItem1.Text = "Order To Pay"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(556, 6)
        '
        'MI_Stock
        '
        Me.MI_Stock.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewStockToolStripMenuItem, Me.StockMaintenanceToolStripMenuItem, Me.AddItemsToStockToolStripMenuItem, Me.TransferStockToolStripMenuItem, Me.TransferStockFromSalesReportToolStripMenuItem, Me.ToolStripSeparator39, Me.GoldByPieceToolStripMenuItem})
        Me.MI_Stock.Name = "MI_Stock"
        Me.MI_Stock.Size = New System.Drawing.Size(559, 36)
        Me.MI_Stock.Text = "Stock"
        '
        'NewStockToolStripMenuItem
        '
        Me.NewStockToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoldItemToolStripMenuItem, Me.DiamondToolStripMenuItem})
        Me.NewStockToolStripMenuItem.Name = "NewStockToolStripMenuItem"
        Me.NewStockToolStripMenuItem.Size = New System.Drawing.Size(578, 36)
        Me.NewStockToolStripMenuItem.Text = "New Stock"
        '
        'GoldItemToolStripMenuItem
        '
        Me.GoldItemToolStripMenuItem.Name = "GoldItemToolStripMenuItem"
        Me.GoldItemToolStripMenuItem.Size = New System.Drawing.Size(310, 36)
        Me.GoldItemToolStripMenuItem.Text = "Gold Item"
        '
        'DiamondToolStripMenuItem
        '
        Me.DiamondToolStripMenuItem.Name = "DiamondToolStripMenuItem"
        Me.DiamondToolStripMenuItem.Size = New System.Drawing.Size(310, 36)
        Me.DiamondToolStripMenuItem.Text = "Diamond && Other"
        '
        'StockMaintenanceToolStripMenuItem
        '
        Me.StockMaintenanceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoldItemToolStripMenuItem1, Me.DiamondOtherToolStripMenuItem})
        Me.StockMaintenanceToolStripMenuItem.Name = "StockMaintenanceToolStripMenuItem"
        Me.StockMaintenanceToolStripMenuItem.Size = New System.Drawing.Size(578, 36)
        Me.StockMaintenanceToolStripMenuItem.Text = "Stock Maintenance"
        '
        'GoldItemToolStripMenuItem1
        '
        Me.GoldItemToolStripMenuItem1.Name = "GoldItemToolStripMenuItem1"
        Me.GoldItemToolStripMenuItem1.Size = New System.Drawing.Size(310, 36)
        Me.GoldItemToolStripMenuItem1.Text = "Gold Item"
        '
        'DiamondOtherToolStripMenuItem
        '
        Me.DiamondOtherToolStripMenuItem.Name = "DiamondOtherToolStripMenuItem"
        Me.DiamondOtherToolStripMenuItem.Size = New System.Drawing.Size(310, 36)
        Me.DiamondOtherToolStripMenuItem.Text = "Diamond && Other"
        '
        'AddItemsToStockToolStripMenuItem
        '
        Me.AddItemsToStockToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoldItemToolStripMenuItem2, Me.DiamondOtherToolStripMenuItem1})
        Me.AddItemsToStockToolStripMenuItem.Name = "AddItemsToStockToolStripMenuItem"
        Me.AddItemsToStockToolStripMenuItem.Size = New System.Drawing.Size(578, 36)
        Me.AddItemsToStockToolStripMenuItem.Text = "Add Items to Stock"
        '
        'GoldItemToolStripMenuItem2
        '
        Me.GoldItemToolStripMenuItem2.Name = "GoldItemToolStripMenuItem2"
        Me.GoldItemToolStripMenuItem2.Size = New System.Drawing.Size(310, 36)
        Me.GoldItemToolStripMenuItem2.Text = "Gold Item"
        '
        'DiamondOtherToolStripMenuItem1
        '
        Me.DiamondOtherToolStripMenuItem1.Name = "DiamondOtherToolStripMenuItem1"
        Me.DiamondOtherToolStripMenuItem1.Size = New System.Drawing.Size(310, 36)
        Me.DiamondOtherToolStripMenuItem1.Text = "Diamond && Other"
        '
        'TransferStockToolStripMenuItem
        '
        Me.TransferStockToolStripMenuItem.Name = "TransferStockToolStripMenuItem"
        Me.TransferStockToolStripMenuItem.Size = New System.Drawing.Size(578, 36)
        Me.TransferStockToolStripMenuItem.Text = "Transfer Stock"
        '
        'TransferStockFromSalesReportToolStripMenuItem
        '
        Me.TransferStockFromSalesReportToolStripMenuItem.Name = "TransferStockFromSalesReportToolStripMenuItem"
        Me.TransferStockFromSalesReportToolStripMenuItem.Size = New System.Drawing.Size(578, 36)
        Me.TransferStockFromSalesReportToolStripMenuItem.Text = "Transfer Gold Stock From Sales Report"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(575, 6)
        '
        'GoldByPieceToolStripMenuItem
        '
        Me.GoldByPieceToolStripMenuItem.Name = "GoldByPieceToolStripMenuItem"
        Me.GoldByPieceToolStripMenuItem.Size = New System.Drawing.Size(578, 36)
        Me.GoldByPieceToolStripMenuItem.Text = "Gold by Piece"
        Me.GoldByPieceToolStripMenuItem.Visible = False
        '
        'MI_Adjustment
        '
        Me.MI_Adjustment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdjustmentNewToolStripMenuItem, Me.CancelRVPVToolStripMenuItem})
        Me.MI_Adjustment.Name = "MI_Adjustment"
        Me.MI_Adjustment.Size = New System.Drawing.Size(559, 36)
        Me.MI_Adjustment.Text = "Adjustments"
        '
        'AdjustmentNewToolStripMenuItem
        '
        Me.AdjustmentNewToolStripMenuItem.Name = "AdjustmentNewToolStripMenuItem"
        Me.AdjustmentNewToolStripMenuItem.Size = New System.Drawing.Size(491, 36)
        Me.AdjustmentNewToolStripMenuItem.Text = "Adjustment New"
        '
        'CancelRVPVToolStripMenuItem
        '
        Me.CancelRVPVToolStripMenuItem.Name = "CancelRVPVToolStripMenuItem"
        Me.CancelRVPVToolStripMenuItem.Size = New System.Drawing.Size(491, 36)
        Me.CancelRVPVToolStripMenuItem.Text = "Cancel RV / PV / Gold Purchase"
        '
        'OrdersReturnToolStripMenuItem
        '
        Me.OrdersReturnToolStripMenuItem.Name = "OrdersReturnToolStripMenuItem"
        Me.OrdersReturnToolStripMenuItem.Size = New System.Drawing.Size(559, 36)
        Me.OrdersReturnToolStripMenuItem.Text = "Return Order"
        '
        'RevokeSpecialMaintenanceOrderToolStripMenuItem
        '
        Me.RevokeSpecialMaintenanceOrderToolStripMenuItem.Name = "RevokeSpecialMaintenanceOrderToolStripMenuItem"
        Me.RevokeSpecialMaintenanceOrderToolStripMenuItem.Size = New System.Drawing.Size(559, 36)
        Me.RevokeSpecialMaintenanceOrderToolStripMenuItem.Text = "Revoke Special / Maintenance Order"
        '
        'RevokeClientInvoiceToolStripMenuItem
        '
        Me.RevokeClientInvoiceToolStripMenuItem.Name = "RevokeClientInvoiceToolStripMenuItem"
        Me.RevokeClientInvoiceToolStripMenuItem.Size = New System.Drawing.Size(559, 36)
        Me.RevokeClientInvoiceToolStripMenuItem.Text = "Revoke Client Invoice"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(556, 6)
        '
        'MaintenanceOrderManagementToolStripMenuItem
        '
        Me.MaintenanceOrderManagementToolStripMenuItem.Name = "MaintenanceOrderManagementToolStripMenuItem"
        Me.MaintenanceOrderManagementToolStripMenuItem.Size = New System.Drawing.Size(559, 36)
        Me.MaintenanceOrderManagementToolStripMenuItem.Text = "Orders Management"
        '
        'PrintManagementToolStripMenuItem
        '
        Me.PrintManagementToolStripMenuItem.Name = "PrintManagementToolStripMenuItem"
        Me.PrintManagementToolStripMenuItem.Size = New System.Drawing.Size(559, 36)
        Me.PrintManagementToolStripMenuItem.Text = "Print Management"
        '
        'PrintInvoiceDetailsToolStripMenuItem
        '
        Me.PrintInvoiceDetailsToolStripMenuItem.Name = "PrintInvoiceDetailsToolStripMenuItem"
        Me.PrintInvoiceDetailsToolStripMenuItem.Size = New System.Drawing.Size(559, 36)
        Me.PrintInvoiceDetailsToolStripMenuItem.Text = "Print Invoice Details"
        '
        'ReProcessPendingSMSToolStripMenuItem
        '
        Me.ReProcessPendingSMSToolStripMenuItem.Name = "ReProcessPendingSMSToolStripMenuItem"
        Me.ReProcessPendingSMSToolStripMenuItem.Size = New System.Drawing.Size(559, 36)
        Me.ReProcessPendingSMSToolStripMenuItem.Text = "Re-Process Pending SMS"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(556, 6)
        '
        'CreateBarcodeLabelToolStripMenuItem
        '
        Me.CreateBarcodeLabelToolStripMenuItem.Name = "CreateBarcodeLabelToolStripMenuItem"
        Me.CreateBarcodeLabelToolStripMenuItem.Size = New System.Drawing.Size(559, 36)
        Me.CreateBarcodeLabelToolStripMenuItem.Text = "Create Gold / Diamond Barcode Label"
        '
        'CreateReturnBarcodeLabelToolStripMenuItem
        '
        Me.CreateReturnBarcodeLabelToolStripMenuItem.Name = "CreateReturnBarcodeLabelToolStripMenuItem"
        Me.CreateReturnBarcodeLabelToolStripMenuItem.Size = New System.Drawing.Size(559, 36)
        Me.CreateReturnBarcodeLabelToolStripMenuItem.Text = "Create Return Barcode Label"
        '
        'MI_Manager_Reports
        '
        Me.MI_Manager_Reports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExchangeRatesToolStripMenuItem, Me.SetupFundsToolStripMenuItem, Me.ToolStripSeparator40, Me.GoldPurchaseReportToolStripMenuItem1})
        Me.MI_Manager_Reports.Name = "MI_Manager_Reports"
        Me.MI_Manager_Reports.Size = New System.Drawing.Size(230, 35)
        Me.MI_Manager_Reports.Text = "Manager Access"
        Me.MI_Manager_Reports.Visible = False
        '
        'ExchangeRatesToolStripMenuItem
        '
        Me.ExchangeRatesToolStripMenuItem.Name = "ExchangeRatesToolStripMenuItem"
        Me.ExchangeRatesToolStripMenuItem.Size = New System.Drawing.Size(370, 36)
        Me.ExchangeRatesToolStripMenuItem.Text = "Exchange Rates"
        '
        'SetupFundsToolStripMenuItem
        '
        Me.SetupFundsToolStripMenuItem.Name = "SetupFundsToolStripMenuItem"
        Me.SetupFundsToolStripMenuItem.Size = New System.Drawing.Size(370, 36)
        Me.SetupFundsToolStripMenuItem.Text = "Setup Funds"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(367, 6)
        '
        'GoldPurchaseReportToolStripMenuItem1
        '
        Me.GoldPurchaseReportToolStripMenuItem1.Name = "GoldPurchaseReportToolStripMenuItem1"
        Me.GoldPurchaseReportToolStripMenuItem1.Size = New System.Drawing.Size(370, 36)
        Me.GoldPurchaseReportToolStripMenuItem1.Text = "Gold Purchase Report"
        '
        'MI_Accountant
        '
        Me.MI_Accountant.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientsReportsToolStripMenuItem, Me.SuppliersReportsToolStripMenuItem})
        Me.MI_Accountant.Name = "MI_Accountant"
        Me.MI_Accountant.Size = New System.Drawing.Size(261, 35)
        Me.MI_Accountant.Text = "Accountant Access"
        Me.MI_Accountant.Visible = False
        '
        'ClientsReportsToolStripMenuItem
        '
        Me.ClientsReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListOfClientsToolStripMenuItem1, Me.ClientStatementToolStripMenuItem2})
        Me.ClientsReportsToolStripMenuItem.Name = "ClientsReportsToolStripMenuItem"
        Me.ClientsReportsToolStripMenuItem.Size = New System.Drawing.Size(318, 36)
        Me.ClientsReportsToolStripMenuItem.Text = "Clients Reports"
        '
        'ListOfClientsToolStripMenuItem1
        '
        Me.ListOfClientsToolStripMenuItem1.Name = "ListOfClientsToolStripMenuItem1"
        Me.ListOfClientsToolStripMenuItem1.Size = New System.Drawing.Size(303, 36)
        Me.ListOfClientsToolStripMenuItem1.Text = "List Of Clients"
        '
        'ClientStatementToolStripMenuItem2
        '
        Me.ClientStatementToolStripMenuItem2.Name = "ClientStatementToolStripMenuItem2"
        Me.ClientStatementToolStripMenuItem2.Size = New System.Drawing.Size(303, 36)
        Me.ClientStatementToolStripMenuItem2.Text = "Client Statement"
        '
        'SuppliersReportsToolStripMenuItem
        '
        Me.SuppliersReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListOfSuppliersToolStripMenuItem1, Me.SupplierStatementToolStripMenuItem1})
        Me.SuppliersReportsToolStripMenuItem.Name = "SuppliersReportsToolStripMenuItem"
        Me.SuppliersReportsToolStripMenuItem.Size = New System.Drawing.Size(318, 36)
        Me.SuppliersReportsToolStripMenuItem.Text = "Suppliers Reports"
        '
        'ListOfSuppliersToolStripMenuItem1
        '
        Me.ListOfSuppliersToolStripMenuItem1.Name = "ListOfSuppliersToolStripMenuItem1"
        Me.ListOfSuppliersToolStripMenuItem1.Size = New System.Drawing.Size(332, 36)
        Me.ListOfSuppliersToolStripMenuItem1.Text = "List Of Suppliers"
        '
        'SupplierStatementToolStripMenuItem1
        '
        Me.SupplierStatementToolStripMenuItem1.Name = "SupplierStatementToolStripMenuItem1"
        Me.SupplierStatementToolStripMenuItem1.Size = New System.Drawing.Size(332, 36)
        Me.SupplierStatementToolStripMenuItem1.Text = "Supplier Statement"
        '
        'MI_Reports
        '
        Me.MI_Reports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.MI_Reports_Clients, Me.MI_Reports_Suppliers, Me.MI_Reports_Bank_History, Me.MI_Reports_Trans_Details, Me.MI_Reports_Funds, Me.MI_Reports_Adjustments, Me.ToolStripSeparator15, Me.MI_Reports_Purchases, Me.ToolStripSeparator18, Me.StockReportToolStripMenuItem, Me.ToolStripSeparator17, Me.MI_Reports_Management_Report, Me.ToolStripSeparator37, Me.AttendanceReportToolStripMenuItem, Me.PaymentRemindersToolStripMenuItem})
        Me.MI_Reports.Image = CType(resources.GetObject("MI_Reports.Image"), System.Drawing.Image)
        Me.MI_Reports.Name = "MI_Reports"
        Me.MI_Reports.Size = New System.Drawing.Size(144, 35)
        Me.MI_Reports.Text = "Reports"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(550, 6)
        '
        'MI_Reports_Clients
        '
        Me.MI_Reports_Clients.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListOfClientsToolStripMenuItem, Me.ClientStatementToolStripMenuItem, Me.ClientDetailsToolStripMenuItem})
        Me.MI_Reports_Clients.Name = "MI_Reports_Clients"
        Me.MI_Reports_Clients.Size = New System.Drawing.Size(553, 36)
        Me.MI_Reports_Clients.Text = "Clients"
        '
        'ListOfClientsToolStripMenuItem
        '
        Me.ListOfClientsToolStripMenuItem.Name = "ListOfClientsToolStripMenuItem"
        Me.ListOfClientsToolStripMenuItem.Size = New System.Drawing.Size(303, 36)
        Me.ListOfClientsToolStripMenuItem.Text = "List Of Clients"
        '
        'ClientStatementToolStripMenuItem
        '
        Me.ClientStatementToolStripMenuItem.Name = "ClientStatementToolStripMenuItem"
        Me.ClientStatementToolStripMenuItem.Size = New System.Drawing.Size(303, 36)
        Me.ClientStatementToolStripMenuItem.Text = "Client Statement"
        '
        'ClientDetailsToolStripMenuItem
        '
        Me.ClientDetailsToolStripMenuItem.Name = "ClientDetailsToolStripMenuItem"
        Me.ClientDetailsToolStripMenuItem.Size = New System.Drawing.Size(303, 36)
        Me.ClientDetailsToolStripMenuItem.Text = "Client Details"
        '
        'MI_Reports_Suppliers
        '
        Me.MI_Reports_Suppliers.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListOfSuppliersToolStripMenuItem, Me.SupplierStatementToolStripMenuItem})
        Me.MI_Reports_Suppliers.Name = "MI_Reports_Suppliers"
        Me.MI_Reports_Suppliers.Size = New System.Drawing.Size(553, 36)
        Me.MI_Reports_Suppliers.Text = "Suppliers && Other Accounts"
        '
        'ListOfSuppliersToolStripMenuItem
        '
        Me.ListOfSuppliersToolStripMenuItem.Name = "ListOfSuppliersToolStripMenuItem"
        Me.ListOfSuppliersToolStripMenuItem.Size = New System.Drawing.Size(332, 36)
        Me.ListOfSuppliersToolStripMenuItem.Text = "List Of Accounts"
        '
        'SupplierStatementToolStripMenuItem
        '
        Me.SupplierStatementToolStripMenuItem.Name = "SupplierStatementToolStripMenuItem"
        Me.SupplierStatementToolStripMenuItem.Size = New System.Drawing.Size(332, 36)
        Me.SupplierStatementToolStripMenuItem.Text = "Account Statement"
        '
        'MI_Reports_Bank_History
        '
        Me.MI_Reports_Bank_History.Name = "MI_Reports_Bank_History"
        Me.MI_Reports_Bank_History.Size = New System.Drawing.Size(553, 36)
        Me.MI_Reports_Bank_History.Text = "Bank Account History"
        '
        'MI_Reports_Trans_Details
        '
        Me.MI_Reports_Trans_Details.Name = "MI_Reports_Trans_Details"
        Me.MI_Reports_Trans_Details.Size = New System.Drawing.Size(553, 36)
        Me.MI_Reports_Trans_Details.Text = "RV / PV Transaction Details"
        '
        'MI_Reports_Funds
        '
        Me.MI_Reports_Funds.Name = "MI_Reports_Funds"
        Me.MI_Reports_Funds.Size = New System.Drawing.Size(553, 36)
        Me.MI_Reports_Funds.Text = "Funds Statement"
        '
        'MI_Reports_Adjustments
        '
        Me.MI_Reports_Adjustments.Name = "MI_Reports_Adjustments"
        Me.MI_Reports_Adjustments.Size = New System.Drawing.Size(553, 36)
        Me.MI_Reports_Adjustments.Text = "Adjustments Report"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(550, 6)
        '
        'MI_Reports_Purchases
        '
        Me.MI_Reports_Purchases.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExpensesReportToolStripMenuItem, Me.DeletedExpensesToolStripMenuItem})
        Me.MI_Reports_Purchases.Name = "MI_Reports_Purchases"
        Me.MI_Reports_Purchases.Size = New System.Drawing.Size(553, 36)
        Me.MI_Reports_Purchases.Text = "Purchases from Suppliers / Expenses"
        '
        'ExpensesReportToolStripMenuItem
        '
        Me.ExpensesReportToolStripMenuItem.Name = "ExpensesReportToolStripMenuItem"
        Me.ExpensesReportToolStripMenuItem.Size = New System.Drawing.Size(270, 36)
        Me.ExpensesReportToolStripMenuItem.Text = "Report"
        '
        'DeletedExpensesToolStripMenuItem
        '
        Me.DeletedExpensesToolStripMenuItem.Name = "DeletedExpensesToolStripMenuItem"
        Me.DeletedExpensesToolStripMenuItem.Size = New System.Drawing.Size(270, 36)
        Me.DeletedExpensesToolStripMenuItem.Text = "Deleted Items"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(550, 6)
        '
        'StockReportToolStripMenuItem
        '
        Me.StockReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StockReportToolStripMenuItem1, Me.StockTransferLogToolStripMenuItem1, Me.ToolStripSeparator29, Me.GoldStockSummaryReportToolStripMenuItem, Me.GoldStockMovementToolStripMenuItem, Me.ToolStripSeparator34, Me.DiamondStockReportMovementToolStripMenuItem, Me.ToolStripSeparator36, Me.PeriodicStockEntryToolStripMenuItem})
        Me.StockReportToolStripMenuItem.Name = "StockReportToolStripMenuItem"
        Me.StockReportToolStripMenuItem.Size = New System.Drawing.Size(553, 36)
        Me.StockReportToolStripMenuItem.Text = "Stock"
        '
        'StockReportToolStripMenuItem1
        '
        Me.StockReportToolStripMenuItem1.Name = "StockReportToolStripMenuItem1"
        Me.StockReportToolStripMenuItem1.Size = New System.Drawing.Size(508, 36)
        Me.StockReportToolStripMenuItem1.Text = "Stock Report"
        '
        'StockTransferLogToolStripMenuItem1
        '
        Me.StockTransferLogToolStripMenuItem1.Name = "StockTransferLogToolStripMenuItem1"
        Me.StockTransferLogToolStripMenuItem1.Size = New System.Drawing.Size(508, 36)
        Me.StockTransferLogToolStripMenuItem1.Text = "Stock Transfer Log"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(505, 6)
        '
        'GoldStockSummaryReportToolStripMenuItem
        '
        Me.GoldStockSummaryReportToolStripMenuItem.Name = "GoldStockSummaryReportToolStripMenuItem"
        Me.GoldStockSummaryReportToolStripMenuItem.Size = New System.Drawing.Size(508, 36)
        Me.GoldStockSummaryReportToolStripMenuItem.Text = "Gold Stock Summary Report"
        '
        'GoldStockMovementToolStripMenuItem
        '
        Me.GoldStockMovementToolStripMenuItem.Name = "GoldStockMovementToolStripMenuItem"
        Me.GoldStockMovementToolStripMenuItem.Size = New System.Drawing.Size(508, 36)
        Me.GoldStockMovementToolStripMenuItem.Text = "Gold Stock Movement"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(505, 6)
        '
        'DiamondStockReportMovementToolStripMenuItem
        '
        Me.DiamondStockReportMovementToolStripMenuItem.Name = "DiamondStockReportMovementToolStripMenuItem"
        Me.DiamondStockReportMovementToolStripMenuItem.Size = New System.Drawing.Size(508, 36)
        Me.DiamondStockReportMovementToolStripMenuItem.Text = "Diamond Stock Report Movement"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(505, 6)
        '
        'PeriodicStockEntryToolStripMenuItem
        '
        Me.PeriodicStockEntryToolStripMenuItem.Name = "PeriodicStockEntryToolStripMenuItem"
        Me.PeriodicStockEntryToolStripMenuItem.Size = New System.Drawing.Size(508, 36)
        Me.PeriodicStockEntryToolStripMenuItem.Text = "Periodic Stock Movement"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(550, 6)
        '
        'MI_Reports_Management_Report
        '
        Me.MI_Reports_Management_Report.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalesReportToolStripMenuItem, Me.DailySalesReportToolStripMenuItem, Me.ToolStripSeparator35, Me.ReceivablesPayablesReportToolStripMenuItem1, Me.SpecialMaintenanceOrdersToolStripMenuItem, Me.GoldPurchaseReportToolStripMenuItem, Me.ReceivablesPayablesReportToolStripMenuItem, Me.StatisticsReportToolStripMenuItem, Me.MyChartsToolStripMenuItem})
        Me.MI_Reports_Management_Report.Name = "MI_Reports_Management_Report"
        Me.MI_Reports_Management_Report.Size = New System.Drawing.Size(553, 36)
        Me.MI_Reports_Management_Report.Text = "Management Reports"
        '
        'SalesReportToolStripMenuItem
        '
        Me.SalesReportToolStripMenuItem.Name = "SalesReportToolStripMenuItem"
        Me.SalesReportToolStripMenuItem.Size = New System.Drawing.Size(468, 36)
        Me.SalesReportToolStripMenuItem.Text = "Sales Report"
        '
        'DailySalesReportToolStripMenuItem
        '
        Me.DailySalesReportToolStripMenuItem.Name = "DailySalesReportToolStripMenuItem"
        Me.DailySalesReportToolStripMenuItem.Size = New System.Drawing.Size(468, 36)
        Me.DailySalesReportToolStripMenuItem.Text = "Daily Sales Report"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(465, 6)
        '
        'ReceivablesPayablesReportToolStripMenuItem1
        '
        Me.ReceivablesPayablesReportToolStripMenuItem1.Name = "ReceivablesPayablesReportToolStripMenuItem1"
        Me.ReceivablesPayablesReportToolStripMenuItem1.Size = New System.Drawing.Size(468, 36)
        Me.ReceivablesPayablesReportToolStripMenuItem1.Text = "Receivables/Payables Report"
        '
        'SpecialMaintenanceOrdersToolStripMenuItem
        '
        Me.SpecialMaintenanceOrdersToolStripMenuItem.Name = "SpecialMaintenanceOrdersToolStripMenuItem"
        Me.SpecialMaintenanceOrdersToolStripMenuItem.Size = New System.Drawing.Size(468, 36)
        Me.SpecialMaintenanceOrdersToolStripMenuItem.Text = "Special && Maintenance Orders"
        '
        'GoldPurchaseReportToolStripMenuItem
        '
        Me.GoldPurchaseReportToolStripMenuItem.Name = "GoldPurchaseReportToolStripMenuItem"
        Me.GoldPurchaseReportToolStripMenuItem.Size = New System.Drawing.Size(468, 36)
        Me.GoldPurchaseReportToolStripMenuItem.Text = "Gold Purchase Report"
        '
        'ReceivablesPayablesReportToolStripMenuItem
        '
        Me.ReceivablesPayablesReportToolStripMenuItem.Name = "ReceivablesPayablesReportToolStripMenuItem"
        Me.ReceivablesPayablesReportToolStripMenuItem.Size = New System.Drawing.Size(468, 36)
        Me.ReceivablesPayablesReportToolStripMenuItem.Text = "Receivables/Payables Report"
        Me.ReceivablesPayablesReportToolStripMenuItem.Visible = False
        '
        'StatisticsReportToolStripMenuItem
        '
        Me.StatisticsReportToolStripMenuItem.Name = "StatisticsReportToolStripMenuItem"
        Me.StatisticsReportToolStripMenuItem.Size = New System.Drawing.Size(468, 36)
        Me.StatisticsReportToolStripMenuItem.Text = "Statistics Report"
        '
        'MyChartsToolStripMenuItem
        '
        Me.MyChartsToolStripMenuItem.Name = "MyChartsToolStripMenuItem"
        Me.MyChartsToolStripMenuItem.Size = New System.Drawing.Size(468, 36)
        Me.MyChartsToolStripMenuItem.Text = "My Charts"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(550, 6)
        '
        'AttendanceReportToolStripMenuItem
        '
        Me.AttendanceReportToolStripMenuItem.Name = "AttendanceReportToolStripMenuItem"
        Me.AttendanceReportToolStripMenuItem.Size = New System.Drawing.Size(553, 36)
        Me.AttendanceReportToolStripMenuItem.Text = "Attendance Report"
        '
        'PaymentRemindersToolStripMenuItem
        '
        Me.PaymentRemindersToolStripMenuItem.Name = "PaymentRemindersToolStripMenuItem"
        Me.PaymentRemindersToolStripMenuItem.Size = New System.Drawing.Size(553, 36)
        Me.PaymentRemindersToolStripMenuItem.Text = "Payment Reminders"
        '
        'MI_Bulk_SMS
        '
        Me.MI_Bulk_SMS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendSMSToAllClientsToolStripMenuItem, Me.SendSMSToOtherContactsToolStripMenuItem, Me.SendSingleSMSToolStripMenuItem, Me.ToolStripSeparator7, Me.SMSReportAndStatisticsToolStripMenuItem})
        Me.MI_Bulk_SMS.Image = CType(resources.GetObject("MI_Bulk_SMS.Image"), System.Drawing.Image)
        Me.MI_Bulk_SMS.Name = "MI_Bulk_SMS"
        Me.MI_Bulk_SMS.Size = New System.Drawing.Size(166, 35)
        Me.MI_Bulk_SMS.Text = "Bulk SMS"
        '
        'SendSMSToAllClientsToolStripMenuItem
        '
        Me.SendSMSToAllClientsToolStripMenuItem.Name = "SendSMSToAllClientsToolStripMenuItem"
        Me.SendSMSToAllClientsToolStripMenuItem.Size = New System.Drawing.Size(451, 36)
        Me.SendSMSToAllClientsToolStripMenuItem.Text = "Send SMS to All Clients"
        '
        'SendSMSToOtherContactsToolStripMenuItem
        '
        Me.SendSMSToOtherContactsToolStripMenuItem.Name = "SendSMSToOtherContactsToolStripMenuItem"
        Me.SendSMSToOtherContactsToolStripMenuItem.Size = New System.Drawing.Size(451, 36)
        Me.SendSMSToOtherContactsToolStripMenuItem.Text = "Send SMS to Other Contacts"
        '
        'SendSingleSMSToolStripMenuItem
        '
        Me.SendSingleSMSToolStripMenuItem.Name = "SendSingleSMSToolStripMenuItem"
        Me.SendSingleSMSToolStripMenuItem.Size = New System.Drawing.Size(451, 36)
        Me.SendSingleSMSToolStripMenuItem.Text = "Send Single SMS"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(448, 6)
        '
        'SMSReportAndStatisticsToolStripMenuItem
        '
        Me.SMSReportAndStatisticsToolStripMenuItem.Name = "SMSReportAndStatisticsToolStripMenuItem"
        Me.SMSReportAndStatisticsToolStripMenuItem.Size = New System.Drawing.Size(451, 36)
        Me.SMSReportAndStatisticsToolStripMenuItem.Text = "SMS Report and Statistics"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.MI_Maintenance})
        Me.HelpToolStripMenuItem.Image = CType(resources.GetObject("HelpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(104, 35)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(257, 36)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'MI_Maintenance
        '
        Me.MI_Maintenance.Name = "MI_Maintenance"
        Me.MI_Maintenance.Size = New System.Drawing.Size(257, 36)
        Me.MI_Maintenance.Text = "Maintenance"
        '
        'DG_Temp
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Temp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Temp.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Temp.Location = New System.Drawing.Point(1335, 357)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Temp.Name = "DG_Temp"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Temp.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(216, 81)
        Me.DG_Temp.TabIndex = 58
        Me.DG_Temp.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 140
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TB_New_Sales_Order, Me.TB_New_Client, Me.ToolStripSeparator16, Me.TB_Sales, Me.ToolStripSeparator10, Me.TB_Payment, Me.ToolStripSeparator6, Me.TB_Buy, Me.ToolStripSeparator2, Me.TB_Special_Order, Me.ToolStripSeparator3, Me.TB_Maintenance_Order, Me.ToolStripSeparator5, Me.ToolStripButton1, Me.ToolStripSeparator4, Me.TB_Exit, Me.ToolStripSeparator30})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 39)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1924, 155)
        Me.ToolStrip1.TabIndex = 488
        Me.ToolStrip1.Text = "Tool_Strip_Main"
        '
        'TB_New_Sales_Order
        '
        Me.TB_New_Sales_Order.Image = CType(resources.GetObject("TB_New_Sales_Order.Image"), System.Drawing.Image)
        Me.TB_New_Sales_Order.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TB_New_Sales_Order.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_New_Sales_Order.Name = "TB_New_Sales_Order"
        Me.TB_New_Sales_Order.Size = New System.Drawing.Size(132, 152)
        Me.TB_New_Sales_Order.Text = "New Sales Order"
        Me.TB_New_Sales_Order.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TB_New_Sales_Order.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TB_New_Client
        '
        Me.TB_New_Client.Image = CType(resources.GetObject("TB_New_Client.Image"), System.Drawing.Image)
        Me.TB_New_Client.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.TB_New_Client.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TB_New_Client.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_New_Client.Name = "TB_New_Client"
        Me.TB_New_Client.Size = New System.Drawing.Size(132, 152)
        Me.TB_New_Client.Text = "New Client"
        Me.TB_New_Client.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TB_New_Client.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TB_New_Client.Visible = False
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 155)
        '
        'TB_Sales
        '
        Me.TB_Sales.Image = CType(resources.GetObject("TB_Sales.Image"), System.Drawing.Image)
        Me.TB_Sales.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TB_Sales.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Sales.Name = "TB_Sales"
        Me.TB_Sales.Size = New System.Drawing.Size(132, 152)
        Me.TB_Sales.Text = "Sales Order"
        Me.TB_Sales.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TB_Sales.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 155)
        '
        'TB_Payment
        '
        Me.TB_Payment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TB_Payment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClientReceiptVoucherToolStripMenuItem, Me.ClientRVFromMaintenanceOrderToolStripMenuItem, Me.ClientRVFromSpecialServiceToolStripMenuItem, Me.ToolStripSeparator23, Me.ClientPaymentVoucherToolStripMenuItem, Me.ToolStripSeparator8, Me.SupplierPaymentVoucherToolStripMenuItem, Me.ExpensePaymentPVToolStripMenuItem, Me.ToolStripSeparator33, Me.OrderToPayToolStripMenuItem})
        Me.TB_Payment.Image = CType(resources.GetObject("TB_Payment.Image"), System.Drawing.Image)
        Me.TB_Payment.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TB_Payment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Payment.Name = "TB_Payment"
        Me.TB_Payment.Size = New System.Drawing.Size(142, 152)
        Me.TB_Payment.Text = "Cashier"
        Me.TB_Payment.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TB_Payment.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'ClientReceiptVoucherToolStripMenuItem
        '
        Me.ClientReceiptVoucherToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.ClientReceiptVoucherToolStripMenuItem.Name = "ClientReceiptVoucherToolStripMenuItem"
        Me.ClientReceiptVoucherToolStripMenuItem.Size = New System.Drawing.Size(536, 36)
        Me.ClientReceiptVoucherToolStripMenuItem.Text = "Client RV - From Sales Order"
        '
        'ClientRVFromMaintenanceOrderToolStripMenuItem
        '
        Me.ClientRVFromMaintenanceOrderToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.ClientRVFromMaintenanceOrderToolStripMenuItem.Name = "ClientRVFromMaintenanceOrderToolStripMenuItem"
        Me.ClientRVFromMaintenanceOrderToolStripMenuItem.Size = New System.Drawing.Size(536, 36)
        Me.ClientRVFromMaintenanceOrderToolStripMenuItem.Text = "Client RV - From Maintenance Order"
        '
        'ClientRVFromSpecialServiceToolStripMenuItem
        '
        Me.ClientRVFromSpecialServiceToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.ClientRVFromSpecialServiceToolStripMenuItem.Name = "ClientRVFromSpecialServiceToolStripMenuItem"
        Me.ClientRVFromSpecialServiceToolStripMenuItem.Size = New System.Drawing.Size(536, 36)
        Me.ClientRVFromSpecialServiceToolStripMenuItem.Text = "Client RV - From Special Order"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(533, 6)
        '
        'ClientPaymentVoucherToolStripMenuItem
        '
        Me.ClientPaymentVoucherToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.ClientPaymentVoucherToolStripMenuItem.Name = "ClientPaymentVoucherToolStripMenuItem"
        Me.ClientPaymentVoucherToolStripMenuItem.Size = New System.Drawing.Size(536, 36)
        Me.ClientPaymentVoucherToolStripMenuItem.Text = "Client PV"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(533, 6)
        '
        'SupplierPaymentVoucherToolStripMenuItem
        '
        Me.SupplierPaymentVoucherToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.SupplierPaymentVoucherToolStripMenuItem.Name = "SupplierPaymentVoucherToolStripMenuItem"
        Me.SupplierPaymentVoucherToolStripMenuItem.Size = New System.Drawing.Size(536, 36)
        Me.SupplierPaymentVoucherToolStripMenuItem.Text = "Supplier Out / PV"
        '
        'ExpensePaymentPVToolStripMenuItem
        '
        Me.ExpensePaymentPVToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.ExpensePaymentPVToolStripMenuItem.Name = "ExpensePaymentPVToolStripMenuItem"
        Me.ExpensePaymentPVToolStripMenuItem.Size = New System.Drawing.Size(536, 36)
        Me.ExpensePaymentPVToolStripMenuItem.Text = "Expense Payment  / PV"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(533, 6)
        '
        'OrderToPayToolStripMenuItem
        '
        Me.OrderToPayToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.OrderToPayToolStripMenuItem.Name = "OrderToPayToolStripMenuItem"
        Me.OrderToPayToolStripMenuItem.Size = New System.Drawing.Size(536, 36)
        Me.OrderToPayToolStripMenuItem.Text = "Order To Pay"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 155)
        '
        'TB_Buy
        '
        Me.TB_Buy.Image = CType(resources.GetObject("TB_Buy.Image"), System.Drawing.Image)
        Me.TB_Buy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TB_Buy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Buy.Name = "TB_Buy"
        Me.TB_Buy.Size = New System.Drawing.Size(132, 152)
        Me.TB_Buy.Text = "Gold Purchase"
        Me.TB_Buy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TB_Buy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 155)
        '
        'TB_Special_Order
        '
        Me.TB_Special_Order.Image = CType(resources.GetObject("TB_Special_Order.Image"), System.Drawing.Image)
        Me.TB_Special_Order.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TB_Special_Order.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TB_Special_Order.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Special_Order.Name = "TB_Special_Order"
        Me.TB_Special_Order.Size = New System.Drawing.Size(132, 152)
        Me.TB_Special_Order.Text = "Special Order"
        Me.TB_Special_Order.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TB_Special_Order.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 155)
        '
        'TB_Maintenance_Order
        '
        Me.TB_Maintenance_Order.Image = CType(resources.GetObject("TB_Maintenance_Order.Image"), System.Drawing.Image)
        Me.TB_Maintenance_Order.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TB_Maintenance_Order.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TB_Maintenance_Order.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Maintenance_Order.Name = "TB_Maintenance_Order"
        Me.TB_Maintenance_Order.Size = New System.Drawing.Size(140, 152)
        Me.TB_Maintenance_Order.Text = "Maintenance Order"
        Me.TB_Maintenance_Order.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TB_Maintenance_Order.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 155)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(132, 152)
        Me.ToolStripButton1.Text = "Send SMS"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 155)
        '
        'TB_Exit
        '
        Me.TB_Exit.Image = CType(resources.GetObject("TB_Exit.Image"), System.Drawing.Image)
        Me.TB_Exit.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.TB_Exit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TB_Exit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TB_Exit.Name = "TB_Exit"
        Me.TB_Exit.Size = New System.Drawing.Size(132, 152)
        Me.TB_Exit.Text = "Exit"
        Me.TB_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TB_Exit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(6, 155)
        '
        'T_Clock_Temp
        '
        Me.T_Clock_Temp.BackColor = System.Drawing.Color.DarkGray
        Me.T_Clock_Temp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Clock_Temp.Font = New System.Drawing.Font("Palatino Linotype", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Clock_Temp.ForeColor = System.Drawing.Color.Black
        Me.T_Clock_Temp.Location = New System.Drawing.Point(1348, 357)
        Me.T_Clock_Temp.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Clock_Temp.Multiline = True
        Me.T_Clock_Temp.Name = "T_Clock_Temp"
        Me.T_Clock_Temp.Size = New System.Drawing.Size(216, 81)
        Me.T_Clock_Temp.TabIndex = 489
        Me.T_Clock_Temp.Visible = False
        '
        'T_CLOCK
        '
        Me.T_CLOCK.BackColor = System.Drawing.Color.White
        Me.T_CLOCK.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_CLOCK.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_CLOCK.ForeColor = System.Drawing.Color.Black
        Me.T_CLOCK.Location = New System.Drawing.Point(27, 4)
        Me.T_CLOCK.Margin = New System.Windows.Forms.Padding(4)
        Me.T_CLOCK.Multiline = True
        Me.T_CLOCK.Name = "T_CLOCK"
        Me.T_CLOCK.Size = New System.Drawing.Size(409, 41)
        Me.T_CLOCK.TabIndex = 491
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Button10)
        Me.Panel1.Controls.Add(Me.B_Switch_User_Off)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.B_Print_Management)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.B_Check_Product_Price)
        Me.Panel1.Controls.Add(Me.L_Pending_SMS)
        Me.Panel1.Controls.Add(Me.L_Open_Orders)
        Me.Panel1.Controls.Add(Me.T_CLOCK)
        Me.Panel1.Location = New System.Drawing.Point(5, 266)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(569, 282)
        Me.Panel1.TabIndex = 511
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.White
        Me.Button10.BackgroundImage = CType(resources.GetObject("Button10.BackgroundImage"), System.Drawing.Image)
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(382, 191)
        Me.Button10.Margin = New System.Windows.Forms.Padding(4)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(173, 69)
        Me.Button10.TabIndex = 1948
        Me.Button10.Text = "Return From Branch"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'B_Switch_User_Off
        '
        Me.B_Switch_User_Off.BackColor = System.Drawing.Color.White
        Me.B_Switch_User_Off.BackgroundImage = CType(resources.GetObject("B_Switch_User_Off.BackgroundImage"), System.Drawing.Image)
        Me.B_Switch_User_Off.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Switch_User_Off.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Switch_User_Off.FlatAppearance.BorderSize = 0
        Me.B_Switch_User_Off.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Switch_User_Off.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Switch_User_Off.ForeColor = System.Drawing.Color.White
        Me.B_Switch_User_Off.Location = New System.Drawing.Point(382, 101)
        Me.B_Switch_User_Off.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Switch_User_Off.Name = "B_Switch_User_Off"
        Me.B_Switch_User_Off.Size = New System.Drawing.Size(173, 69)
        Me.B_Switch_User_Off.TabIndex = 1947
        Me.B_Switch_User_Off.Text = "Switch User Off"
        Me.B_Switch_User_Off.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(199, 191)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(175, 69)
        Me.Button1.TabIndex = 1946
        Me.Button1.Text = "Return Order"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'B_Print_Management
        '
        Me.B_Print_Management.BackColor = System.Drawing.Color.White
        Me.B_Print_Management.BackgroundImage = CType(resources.GetObject("B_Print_Management.BackgroundImage"), System.Drawing.Image)
        Me.B_Print_Management.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Management.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print_Management.FlatAppearance.BorderSize = 0
        Me.B_Print_Management.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Management.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Management.ForeColor = System.Drawing.Color.White
        Me.B_Print_Management.Location = New System.Drawing.Point(5, 191)
        Me.B_Print_Management.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Print_Management.Name = "B_Print_Management"
        Me.B_Print_Management.Size = New System.Drawing.Size(187, 69)
        Me.B_Print_Management.TabIndex = 1945
        Me.B_Print_Management.Text = "Print Management"
        Me.B_Print_Management.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(199, 101)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(175, 69)
        Me.Button3.TabIndex = 1944
        Me.Button3.Text = "Check Order Status"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'B_Check_Product_Price
        '
        Me.B_Check_Product_Price.BackColor = System.Drawing.Color.White
        Me.B_Check_Product_Price.BackgroundImage = CType(resources.GetObject("B_Check_Product_Price.BackgroundImage"), System.Drawing.Image)
        Me.B_Check_Product_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Check_Product_Price.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Check_Product_Price.FlatAppearance.BorderSize = 0
        Me.B_Check_Product_Price.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Check_Product_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Check_Product_Price.ForeColor = System.Drawing.Color.White
        Me.B_Check_Product_Price.Location = New System.Drawing.Point(5, 101)
        Me.B_Check_Product_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Check_Product_Price.Name = "B_Check_Product_Price"
        Me.B_Check_Product_Price.Size = New System.Drawing.Size(187, 69)
        Me.B_Check_Product_Price.TabIndex = 1943
        Me.B_Check_Product_Price.Text = "Check Product Price"
        Me.B_Check_Product_Price.UseVisualStyleBackColor = False
        '
        'L_Pending_SMS
        '
        Me.L_Pending_SMS.AutoSize = True
        Me.L_Pending_SMS.BackColor = System.Drawing.Color.White
        Me.L_Pending_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Pending_SMS.ForeColor = System.Drawing.Color.Black
        Me.L_Pending_SMS.Location = New System.Drawing.Point(281, 60)
        Me.L_Pending_SMS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Pending_SMS.Name = "L_Pending_SMS"
        Me.L_Pending_SMS.Size = New System.Drawing.Size(198, 31)
        Me.L_Pending_SMS.TabIndex = 514
        Me.L_Pending_SMS.Text = "Pending SMS:"
        '
        'L_Open_Orders
        '
        Me.L_Open_Orders.AutoSize = True
        Me.L_Open_Orders.BackColor = System.Drawing.Color.White
        Me.L_Open_Orders.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Open_Orders.ForeColor = System.Drawing.Color.Black
        Me.L_Open_Orders.Location = New System.Drawing.Point(20, 60)
        Me.L_Open_Orders.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Open_Orders.Name = "L_Open_Orders"
        Me.L_Open_Orders.Size = New System.Drawing.Size(190, 31)
        Me.L_Open_Orders.TabIndex = 513
        Me.L_Open_Orders.Text = "Open Orders:"
        '
        'TIMER_Orders_Counter
        '
        Me.TIMER_Orders_Counter.Enabled = True
        Me.TIMER_Orders_Counter.Interval = 1000
        '
        'T_Ticker
        '
        Me.T_Ticker.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(6, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Ticker.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Ticker.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_Ticker.ForeColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.T_Ticker.Location = New System.Drawing.Point(0, 229)
        Me.T_Ticker.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ticker.Name = "T_Ticker"
        Me.T_Ticker.Size = New System.Drawing.Size(1359, 30)
        Me.T_Ticker.TabIndex = 516
        Me.T_Ticker.Text = "                                SyriLix By DRASATEC Development                         *                                           *"
        '
        'P_Cost_Price
        '
        Me.P_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Cost_Price.Controls.Add(Me.B_CLR)
        Me.P_Cost_Price.Controls.Add(Me.T_Cost_Price_Gram)
        Me.P_Cost_Price.Controls.Add(Me.Label2)
        Me.P_Cost_Price.Controls.Add(Me.T_Access_Card)
        Me.P_Cost_Price.Controls.Add(Me.Label1)
        Me.P_Cost_Price.Controls.Add(Me.T_S_REF_NUMBER)
        Me.P_Cost_Price.Controls.Add(Me.Label23)
        Me.P_Cost_Price.Location = New System.Drawing.Point(5, 556)
        Me.P_Cost_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Cost_Price.Name = "P_Cost_Price"
        Me.P_Cost_Price.Size = New System.Drawing.Size(467, 292)
        Me.P_Cost_Price.TabIndex = 515
        Me.P_Cost_Price.Visible = False
        '
        'B_CLR
        '
        Me.B_CLR.BackColor = System.Drawing.Color.White
        Me.B_CLR.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_CLR.FlatAppearance.BorderSize = 4
        Me.B_CLR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLR.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CLR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_CLR.Location = New System.Drawing.Point(224, 224)
        Me.B_CLR.Margin = New System.Windows.Forms.Padding(4)
        Me.B_CLR.Name = "B_CLR"
        Me.B_CLR.Size = New System.Drawing.Size(175, 50)
        Me.B_CLR.TabIndex = 14
        Me.B_CLR.Text = "CLR"
        Me.B_CLR.UseVisualStyleBackColor = False
        '
        'T_Cost_Price_Gram
        '
        Me.T_Cost_Price_Gram.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_Cost_Price_Gram.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Cost_Price_Gram.Location = New System.Drawing.Point(199, 176)
        Me.T_Cost_Price_Gram.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_Gram.Name = "T_Cost_Price_Gram"
        Me.T_Cost_Price_Gram.Size = New System.Drawing.Size(248, 37)
        Me.T_Cost_Price_Gram.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(4, 183)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(183, 31)
        Me.Label2.TabIndex = 1940
        Me.Label2.Text = "Cost Price /g"
        '
        'T_Access_Card
        '
        Me.T_Access_Card.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_Access_Card.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Access_Card.Location = New System.Drawing.Point(199, 102)
        Me.T_Access_Card.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Access_Card.Name = "T_Access_Card"
        Me.T_Access_Card.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Access_Card.Size = New System.Drawing.Size(248, 37)
        Me.T_Access_Card.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(4, 110)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 31)
        Me.Label1.TabIndex = 1938
        Me.Label1.Text = "Access Card"
        '
        'T_S_REF_NUMBER
        '
        Me.T_S_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_S_REF_NUMBER.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_S_REF_NUMBER.Location = New System.Drawing.Point(199, 31)
        Me.T_S_REF_NUMBER.Margin = New System.Windows.Forms.Padding(4)
        Me.T_S_REF_NUMBER.Name = "T_S_REF_NUMBER"
        Me.T_S_REF_NUMBER.Size = New System.Drawing.Size(248, 37)
        Me.T_S_REF_NUMBER.TabIndex = 11
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(4, 34)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(170, 31)
        Me.Label23.TabIndex = 1936
        Me.Label23.Text = "Ref Number"
        '
        'P_Order
        '
        Me.P_Order.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Order.Controls.Add(Me.P_Check_No)
        Me.P_Order.Controls.Add(Me.P_Check_Yes)
        Me.P_Order.Controls.Add(Me.B_O_Close)
        Me.P_Order.Controls.Add(Me.L_O_Paid)
        Me.P_Order.Controls.Add(Me.P_O_Delivery)
        Me.P_Order.Controls.Add(Me.L_O_Delivery_Status)
        Me.P_Order.Controls.Add(Me.L_O_Total)
        Me.P_Order.Controls.Add(Me.L_O_Type)
        Me.P_Order.Controls.Add(Me.L_O_Balance)
        Me.P_Order.Controls.Add(Me.L_O_Status)
        Me.P_Order.Controls.Add(Me.L_O_Client)
        Me.P_Order.Controls.Add(Me.Label13)
        Me.P_Order.Controls.Add(Me.T_O_Number)
        Me.P_Order.Location = New System.Drawing.Point(575, 299)
        Me.P_Order.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Order.Name = "P_Order"
        Me.P_Order.Size = New System.Drawing.Size(1040, 603)
        Me.P_Order.TabIndex = 1954
        Me.P_Order.Visible = False
        '
        'P_Check_No
        '
        Me.P_Check_No.BackgroundImage = CType(resources.GetObject("P_Check_No.BackgroundImage"), System.Drawing.Image)
        Me.P_Check_No.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_Check_No.Location = New System.Drawing.Point(891, 262)
        Me.P_Check_No.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Check_No.Name = "P_Check_No"
        Me.P_Check_No.Size = New System.Drawing.Size(96, 86)
        Me.P_Check_No.TabIndex = 1952
        Me.P_Check_No.Visible = False
        '
        'P_Check_Yes
        '
        Me.P_Check_Yes.BackgroundImage = CType(resources.GetObject("P_Check_Yes.BackgroundImage"), System.Drawing.Image)
        Me.P_Check_Yes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P_Check_Yes.Location = New System.Drawing.Point(837, 263)
        Me.P_Check_Yes.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Check_Yes.Name = "P_Check_Yes"
        Me.P_Check_Yes.Size = New System.Drawing.Size(96, 86)
        Me.P_Check_Yes.TabIndex = 1951
        Me.P_Check_Yes.Visible = False
        '
        'B_O_Close
        '
        Me.B_O_Close.BackgroundImage = CType(resources.GetObject("B_O_Close.BackgroundImage"), System.Drawing.Image)
        Me.B_O_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_O_Close.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_O_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_O_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_O_Close.ForeColor = System.Drawing.Color.Black
        Me.B_O_Close.Location = New System.Drawing.Point(813, 481)
        Me.B_O_Close.Margin = New System.Windows.Forms.Padding(4)
        Me.B_O_Close.Name = "B_O_Close"
        Me.B_O_Close.Size = New System.Drawing.Size(225, 84)
        Me.B_O_Close.TabIndex = 8
        Me.B_O_Close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_O_Close.UseCompatibleTextRendering = True
        Me.B_O_Close.UseVisualStyleBackColor = True
        '
        'L_O_Paid
        '
        Me.L_O_Paid.AutoSize = True
        Me.L_O_Paid.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_O_Paid.ForeColor = System.Drawing.Color.Green
        Me.L_O_Paid.Location = New System.Drawing.Point(724, 68)
        Me.L_O_Paid.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Paid.Name = "L_O_Paid"
        Me.L_O_Paid.Size = New System.Drawing.Size(72, 31)
        Me.L_O_Paid.TabIndex = 1962
        Me.L_O_Paid.Text = "Paid"
        Me.L_O_Paid.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Paid.Visible = False
        '
        'P_O_Delivery
        '
        Me.P_O_Delivery.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_O_Delivery.Controls.Add(Me.L_O_D_Delivered_By)
        Me.P_O_Delivery.Controls.Add(Me.L_O_D_Delivery_Time)
        Me.P_O_Delivery.Controls.Add(Me.Label8)
        Me.P_O_Delivery.Controls.Add(Me.T_O_D_Notes)
        Me.P_O_Delivery.Controls.Add(Me.Label7)
        Me.P_O_Delivery.Controls.Add(Me.B_O_Update)
        Me.P_O_Delivery.Controls.Add(Me.T_O_D_Delivered_To)
        Me.P_O_Delivery.Location = New System.Drawing.Point(-3, 219)
        Me.P_O_Delivery.Margin = New System.Windows.Forms.Padding(4)
        Me.P_O_Delivery.Name = "P_O_Delivery"
        Me.P_O_Delivery.Size = New System.Drawing.Size(799, 328)
        Me.P_O_Delivery.TabIndex = 1961
        Me.P_O_Delivery.Visible = False
        '
        'L_O_D_Delivered_By
        '
        Me.L_O_D_Delivered_By.AutoSize = True
        Me.L_O_D_Delivered_By.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_O_D_Delivered_By.ForeColor = System.Drawing.Color.Green
        Me.L_O_D_Delivered_By.Location = New System.Drawing.Point(15, 212)
        Me.L_O_D_Delivered_By.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_D_Delivered_By.Name = "L_O_D_Delivered_By"
        Me.L_O_D_Delivered_By.Size = New System.Drawing.Size(180, 31)
        Me.L_O_D_Delivered_By.TabIndex = 1967
        Me.L_O_D_Delivered_By.Text = "Delivered By"
        Me.L_O_D_Delivered_By.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L_O_D_Delivery_Time
        '
        Me.L_O_D_Delivery_Time.AutoSize = True
        Me.L_O_D_Delivery_Time.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_O_D_Delivery_Time.ForeColor = System.Drawing.Color.Green
        Me.L_O_D_Delivery_Time.Location = New System.Drawing.Point(15, 270)
        Me.L_O_D_Delivery_Time.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_D_Delivery_Time.Name = "L_O_D_Delivery_Time"
        Me.L_O_D_Delivery_Time.Size = New System.Drawing.Size(263, 31)
        Me.L_O_D_Delivery_Time.TabIndex = 1966
        Me.L_O_D_Delivery_Time.Text = "Delivery Date Time"
        Me.L_O_D_Delivery_Time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Green
        Me.Label8.Location = New System.Drawing.Point(15, 66)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 31)
        Me.Label8.TabIndex = 1965
        Me.Label8.Text = "Notes"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_O_D_Notes
        '
        Me.T_O_D_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_O_D_Notes.ForeColor = System.Drawing.Color.Green
        Me.T_O_D_Notes.Location = New System.Drawing.Point(216, 66)
        Me.T_O_D_Notes.Margin = New System.Windows.Forms.Padding(4)
        Me.T_O_D_Notes.Multiline = True
        Me.T_O_D_Notes.Name = "T_O_D_Notes"
        Me.T_O_D_Notes.Size = New System.Drawing.Size(539, 114)
        Me.T_O_D_Notes.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(13, 16)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(180, 31)
        Me.Label7.TabIndex = 1963
        Me.Label7.Text = "Delivered To"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_O_Update
        '
        Me.B_O_Update.BackColor = System.Drawing.Color.White
        Me.B_O_Update.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_O_Update.FlatAppearance.BorderSize = 4
        Me.B_O_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_O_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_O_Update.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_O_Update.Location = New System.Drawing.Point(573, 187)
        Me.B_O_Update.Margin = New System.Windows.Forms.Padding(4)
        Me.B_O_Update.Name = "B_O_Update"
        Me.B_O_Update.Size = New System.Drawing.Size(183, 62)
        Me.B_O_Update.TabIndex = 7
        Me.B_O_Update.Text = "Update"
        Me.B_O_Update.UseVisualStyleBackColor = False
        '
        'T_O_D_Delivered_To
        '
        Me.T_O_D_Delivered_To.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_O_D_Delivered_To.ForeColor = System.Drawing.Color.Green
        Me.T_O_D_Delivered_To.Location = New System.Drawing.Point(216, 12)
        Me.T_O_D_Delivered_To.Margin = New System.Windows.Forms.Padding(4)
        Me.T_O_D_Delivered_To.Name = "T_O_D_Delivered_To"
        Me.T_O_D_Delivered_To.Size = New System.Drawing.Size(549, 37)
        Me.T_O_D_Delivered_To.TabIndex = 5
        '
        'L_O_Delivery_Status
        '
        Me.L_O_Delivery_Status.AutoSize = True
        Me.L_O_Delivery_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_O_Delivery_Status.ForeColor = System.Drawing.Color.Green
        Me.L_O_Delivery_Status.Location = New System.Drawing.Point(5, 159)
        Me.L_O_Delivery_Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Delivery_Status.Name = "L_O_Delivery_Status"
        Me.L_O_Delivery_Status.Size = New System.Drawing.Size(213, 31)
        Me.L_O_Delivery_Status.TabIndex = 1959
        Me.L_O_Delivery_Status.Text = "Delivery Status"
        Me.L_O_Delivery_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Delivery_Status.Visible = False
        '
        'L_O_Total
        '
        Me.L_O_Total.AutoSize = True
        Me.L_O_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_O_Total.ForeColor = System.Drawing.Color.Green
        Me.L_O_Total.Location = New System.Drawing.Point(724, 14)
        Me.L_O_Total.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Total.Name = "L_O_Total"
        Me.L_O_Total.Size = New System.Drawing.Size(80, 31)
        Me.L_O_Total.TabIndex = 1958
        Me.L_O_Total.Text = "Total"
        Me.L_O_Total.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Total.Visible = False
        '
        'L_O_Type
        '
        Me.L_O_Type.AutoSize = True
        Me.L_O_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_O_Type.ForeColor = System.Drawing.Color.Green
        Me.L_O_Type.Location = New System.Drawing.Point(5, 113)
        Me.L_O_Type.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Type.Name = "L_O_Type"
        Me.L_O_Type.Size = New System.Drawing.Size(73, 29)
        Me.L_O_Type.TabIndex = 1957
        Me.L_O_Type.Text = "Type"
        Me.L_O_Type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Type.Visible = False
        '
        'L_O_Balance
        '
        Me.L_O_Balance.AutoSize = True
        Me.L_O_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_O_Balance.ForeColor = System.Drawing.Color.Green
        Me.L_O_Balance.Location = New System.Drawing.Point(724, 113)
        Me.L_O_Balance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Balance.Name = "L_O_Balance"
        Me.L_O_Balance.Size = New System.Drawing.Size(119, 31)
        Me.L_O_Balance.TabIndex = 1956
        Me.L_O_Balance.Text = "Balance"
        Me.L_O_Balance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Balance.Visible = False
        '
        'L_O_Status
        '
        Me.L_O_Status.AutoSize = True
        Me.L_O_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_O_Status.ForeColor = System.Drawing.Color.Green
        Me.L_O_Status.Location = New System.Drawing.Point(724, 170)
        Me.L_O_Status.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Status.Name = "L_O_Status"
        Me.L_O_Status.Size = New System.Drawing.Size(98, 31)
        Me.L_O_Status.TabIndex = 1955
        Me.L_O_Status.Text = "Status"
        Me.L_O_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Status.Visible = False
        '
        'L_O_Client
        '
        Me.L_O_Client.AutoSize = True
        Me.L_O_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_O_Client.ForeColor = System.Drawing.Color.Green
        Me.L_O_Client.Location = New System.Drawing.Point(4, 68)
        Me.L_O_Client.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_O_Client.Name = "L_O_Client"
        Me.L_O_Client.Size = New System.Drawing.Size(174, 31)
        Me.L_O_Client.TabIndex = 1954
        Me.L_O_Client.Text = "Client Name"
        Me.L_O_Client.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.L_O_Client.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.Color.Green
        Me.Label13.Location = New System.Drawing.Point(4, 14)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 31)
        Me.Label13.TabIndex = 1944
        Me.Label13.Text = "Order#"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_O_Number
        '
        Me.T_O_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_O_Number.ForeColor = System.Drawing.Color.Green
        Me.T_O_Number.Location = New System.Drawing.Point(151, 14)
        Me.T_O_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_O_Number.Name = "T_O_Number"
        Me.T_O_Number.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_O_Number.Size = New System.Drawing.Size(341, 37)
        Me.T_O_Number.TabIndex = 1942
        '
        'Panel_Stock
        '
        Me.Panel_Stock.Controls.Add(Me.Button9)
        Me.Panel_Stock.Controls.Add(Me.Button8)
        Me.Panel_Stock.Controls.Add(Me.Button7)
        Me.Panel_Stock.Controls.Add(Me.Button6)
        Me.Panel_Stock.Controls.Add(Me.Button5)
        Me.Panel_Stock.Controls.Add(Me.Button4)
        Me.Panel_Stock.Location = New System.Drawing.Point(20, 63)
        Me.Panel_Stock.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel_Stock.Name = "Panel_Stock"
        Me.Panel_Stock.Size = New System.Drawing.Size(1467, 145)
        Me.Panel_Stock.TabIndex = 1955
        Me.Panel_Stock.Visible = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button9.FlatAppearance.BorderSize = 4
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button9.Location = New System.Drawing.Point(1015, 25)
        Me.Button9.Margin = New System.Windows.Forms.Padding(4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(207, 82)
        Me.Button9.TabIndex = 1952
        Me.Button9.Text = "Daily Sales Report"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button8.FlatAppearance.BorderSize = 4
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button8.Location = New System.Drawing.Point(816, 25)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(191, 82)
        Me.Button8.TabIndex = 1951
        Me.Button8.Text = "Transfer"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button7.FlatAppearance.BorderSize = 4
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button7.Location = New System.Drawing.Point(617, 25)
        Me.Button7.Margin = New System.Windows.Forms.Padding(4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(191, 82)
        Me.Button7.TabIndex = 1950
        Me.Button7.Text = "Update Diamond"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button6.FlatAppearance.BorderSize = 4
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button6.Location = New System.Drawing.Point(419, 25)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(191, 82)
        Me.Button6.TabIndex = 1949
        Me.Button6.Text = "Update Gold"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.FlatAppearance.BorderSize = 4
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(220, 25)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(191, 82)
        Me.Button5.TabIndex = 1948
        Me.Button5.Text = "New Diamond Item"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 4
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(28, 25)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(184, 82)
        Me.Button4.TabIndex = 1947
        Me.Button4.Text = "New Gold Item"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Panel_Maintenance
        '
        Me.Panel_Maintenance.Controls.Add(Me.Button14)
        Me.Panel_Maintenance.Controls.Add(Me.Button13)
        Me.Panel_Maintenance.Controls.Add(Me.Button12)
        Me.Panel_Maintenance.Controls.Add(Me.Button11)
        Me.Panel_Maintenance.Controls.Add(Me.Button16)
        Me.Panel_Maintenance.Location = New System.Drawing.Point(12, 46)
        Me.Panel_Maintenance.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel_Maintenance.Name = "Panel_Maintenance"
        Me.Panel_Maintenance.Size = New System.Drawing.Size(1467, 145)
        Me.Panel_Maintenance.TabIndex = 1956
        Me.Panel_Maintenance.Visible = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.White
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button14.FlatAppearance.BorderSize = 4
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button14.Location = New System.Drawing.Point(545, 26)
        Me.Button14.Margin = New System.Windows.Forms.Padding(4)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(195, 81)
        Me.Button14.TabIndex = 1949
        Me.Button14.Text = "Check Order Status"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.White
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button13.FlatAppearance.BorderSize = 4
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button13.Location = New System.Drawing.Point(276, 25)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(228, 82)
        Me.Button13.TabIndex = 1950
        Me.Button13.Text = "Order Management"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.White
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button12.FlatAppearance.BorderSize = 4
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button12.Location = New System.Drawing.Point(1079, 31)
        Me.Button12.Margin = New System.Windows.Forms.Padding(4)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(177, 82)
        Me.Button12.TabIndex = 1949
        Me.Button12.Text = "Setup Products"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.White
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button11.FlatAppearance.BorderSize = 4
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button11.Location = New System.Drawing.Point(1264, 31)
        Me.Button11.Margin = New System.Windows.Forms.Padding(4)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(177, 82)
        Me.Button11.TabIndex = 1948
        Me.Button11.Text = "Setup Services"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.White
        Me.Button16.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button16.FlatAppearance.BorderSize = 4
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button16.Location = New System.Drawing.Point(28, 25)
        Me.Button16.Margin = New System.Windows.Forms.Padding(4)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(228, 82)
        Me.Button16.TabIndex = 1947
        Me.Button16.Text = "Maintenance Order"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(1348, 225)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(277, 76)
        Me.PictureBox3.TabIndex = 1951
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(623, 299)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(637, 297)
        Me.PictureBox1.TabIndex = 517
        Me.PictureBox1.TabStop = False
        '
        'Frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1924, 881)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Panel_Maintenance)
        Me.Controls.Add(Me.Panel_Stock)
        Me.Controls.Add(Me.P_Order)
        Me.Controls.Add(Me.T_Ticker)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.T_Clock_Temp)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.P_Cost_Price)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SyriLix by DRASATEC Development"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.P_Cost_Price.ResumeLayout(False)
        Me.P_Cost_Price.PerformLayout()
        Me.P_Order.ResumeLayout(False)
        Me.P_Order.PerformLayout()
        Me.P_O_Delivery.ResumeLayout(False)
        Me.P_O_Delivery.PerformLayout()
        Me.Panel_Stock.ResumeLayout(False)
        Me.Panel_Maintenance.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
