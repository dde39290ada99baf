Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents ReceivablesPayablesReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatisticsReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransferStockFromSalesReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientRVFromSpecialServiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetupClientGroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientTitlesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientRVFromMaintenanceOrderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReProcessPendingSMSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


    Friend WithEvents P_Order As System.Windows.Forms.Panel
    Friend WithEvents L_O_Balance As System.Windows.Forms.Label
    Friend WithEvents L_O_Status As System.Windows.Forms.Label
    Friend WithEvents L_O_Client As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents T_O_Number As System.Windows.Forms.TextBox
    Friend WithEvents L_O_Type As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents L_O_Total As System.Windows.Forms.Label
    Friend WithEvents L_O_Delivery_Status As System.Windows.Forms.Label
    Friend WithEvents B_O_Update As System.Windows.Forms.Button
    Friend WithEvents P_O_Delivery As System.Windows.Forms.Panel
    Friend WithEvents L_O_D_Delivered_By As System.Windows.Forms.Label
    Friend WithEvents L_O_D_Delivery_Time As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents T_O_D_Notes As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents T_O_D_Delivered_To As System.Windows.Forms.TextBox
    Friend WithEvents L_O_Paid As System.Windows.Forms.Label
    Friend WithEvents B_O_Close As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SwitchUserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CreateBarcodeLabelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As ToolStripSeparator
    Friend WithEvents GoldStockSummaryReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripSeparator30 As ToolStripSeparator
    Friend WithEvents Button1 As Button
    Friend WithEvents B_Print_Management As Button
    Friend WithEvents GoldStockMovementToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CreateReturnBarcodeLabelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MaintenanceOrderManagementToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As ToolStripSeparator
    Friend WithEvents PrintEchangeBarcodeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TB_New_Sales_Order As ToolStripButton
    Friend WithEvents ToolStripSeparator32 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator33 As ToolStripSeparator
    Friend WithEvents OrderToPayToolStripMenuItem As ToolStripMenuItem
End Class
