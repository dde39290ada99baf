''' <summary>
''' Invoice details, previewed and printed as a slip, and receipt vouchers, printed, through the
''' report stand-in (stubs/CrystalDecisions), against the SQL Server stand-in.
''' </summary>
Public Class PrintTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    ''' <summary>
    ''' The invoice details form shared by all the tests here, with invoice 41 loaded by the
    ''' constructor before each test.
    ''' </summary>
    Private ReadOnly Details As Frm_Operations_Invoice_Details

    ''' <summary>
    ''' xUnit builds a new instance for each test, but the class fixture keeps one database for the
    ''' whole class, so the seed rows are inserted only while 'Invoice Client' is not found.
    ''' </summary>
    Public Sub New(Database As SqlServerFixture)
        If Scalar("select ID from Clients where Name='Invoice Client'") = "" Then
            Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Address,Delete_Flag,Block_Client) values ('Mr','Invoice Client',0,'70333444','Beirut','0','0')")
            ' Order 41 is tied to the new client by looking up its ID again and passing it as @P0.
            Scalar("insert into order_main (I_ID,C_ID,O_date) values (41,@P0,'2024-03-05 10:00:00')", Scalar("select ID from Clients where Name='Invoice Client'"))
            ' This detail row (R-100, Ring, 350) is what the preview grid and the printed slip are
            ' later checked for.
            Scalar("insert into order_Details (Ref_Number,Description,Weight_Gold,Entry_Date,Final_Price,delete_flag) values ('R-100','Ring',4.5,'2024-03-05 10:00:00',350,'0')")
        End If
        ' Every printed file's second line is expected to read "Printer: PDF", which comes from
        ' this cashier printer setting.
        Forms.Frm_Main.Printer_Cashier = "PDF"
        Forms.Frm_Main.TIMER_Orders_Counter.Enabled = False
        ' Report files are found under this configured folder.
        Forms.Frm_Main.Crystal_Report = Configuration.ConfigurationManager.AppSettings("Crystal Report Directory")
        Details = Forms.Frm_Operations_Invoice_Details
        ' The form is shown before the invoice number is set and loaded, so it is fully built when
        ' Load_Invoice_Details fills it.
        Details.Show()
        Details.T_Invoice_Number.Text = "41"
        Details.Load_Invoice_Details()
    End Sub

    <Fact>
    Public Sub The_preview_shows_the_invoices_items()
        ' Button1 opens the print preview, whose viewer shows the report file's name in a label
        ' and the report rows in a grid.
        Details.Button1.PerformClick()

        Dim Viewer = Forms.Frm_Print_Invoice_Details.CrystalReportViewer1
        ' The preview uses the A5 invoice report, while the saved slip uses
        ' CR_Invoice_Details.rpt.
        Assert.Equal("CR_Invoice_A5.rpt", Viewer.Controls.OfType(Of Label)().Single().Text)
        Dim Row = Viewer.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().Single()
        ' Each named cell is read as a string, so the price 350 is compared as "350".
        Assert.Equal({"R-100", "Ring", "Invoice Client", "350"}, {"Ref_Number", "Description", "Name", "Price"}.Select(Function(Column) CStr(Row.Cells(Column).Value)))
    End Sub

    <Fact>
    Public Sub The_slip_is_printed_on_the_cashier_printer()
        Dim Folder = Configuration.ConfigurationManager.AppSettings("Print Output Directory")
        ' The folder may not exist before the first print, so the snapshot falls back to an empty
        ' list and the new file is found as the difference.
        Dim Before = If(IO.Directory.Exists(Folder), IO.Directory.GetFiles(Folder), {})

        Details.B_Save_New.PerformClick()

        ' Single fails if the save wrote no file or more than one.
        Dim Printed = IO.File.ReadAllLines(IO.Directory.GetFiles(Folder).Except(Before).Single())
        Assert.Equal({"Report: CR_Invoice_Details.rpt", "Printer: PDF"}, Printed.Take(2))
        ' The first three lines are the report, the printer and a column header, so the item rows
        ' are searched after them as tab-separated text.
        Assert.Contains(Printed.Skip(3), Function(Line) Line.StartsWith("R-100" & vbTab & "Ring" & vbTab) AndAlso Line.Contains("Invoice Client"))
    End Sub

    <Fact>
    Public Sub A_receipt_is_printed_on_the_cashier_printer_at_either_counter()
        Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Address,Delete_Flag,Block_Client) values ('Mr','Receipt Client',500,'70111333','Beirut','0','0')")
        ' The orders printer is another than the cashier's.
        Scalar("update Setup_Printers set Orders_1='Orders'")
        Sign_In()
        Dim Folder = Configuration.ConfigurationManager.AppSettings("Print Output Directory")
        ' Counter "1" is expected to print the Manager receipt and "Cashier" the Cashier one, both
        ' on the cashier printer PDF rather than the 'Orders' printer.
        For Each Counter In {"1", "Cashier"}
            Forms.Frm_Main.Counter = Counter
            ' A snapshot is taken on each pass so that each pass finds only its own new file.
            Dim Before = If(IO.Directory.Exists(Folder), IO.Directory.GetFiles(Folder), {})
            Forms.Frm_Main.NewReceiptVoucherToolStripMenuItem.PerformClick()
            Forms.Frm_LookUp.T_LookUp.Text = "Receipt Client"
            Forms.Frm_LookUp.B_Search.PerformClick()
            Dim Voucher = Forms.Frm_Accounts_Client_Receipt_Voucher
            Voucher.RB_Cash.Checked = True
            Voucher.T_AMOUNT_usd.Text = "50"
            Voucher.B_Add.PerformClick()
            ' Yes answers the box shown on save and close, and the receipt is printed.
            Using Box As New MessageBoxAnswerer(DialogResult.Yes)
                Voucher.B_Save_Close.PerformClick()
            End Using

            Dim Printed = IO.File.ReadAllLines(IO.Directory.GetFiles(Folder).Except(Before).Single())
            Assert.Equal({"Report: CR_RV_" & If(Counter = "1", "Manager", "Cashier") & ".rpt", "Printer: PDF"}, Printed.Take(2))
        Next
    End Sub

    <Fact>
    Public Sub A_special_order_receipt_printed_from_print_management_carries_its_receipt_and_order_numbers()
        Scalar("insert into Clients (Title,Name,Account_Balance,Delete_Flag,Block_Client) values ('Mr','Special Payer',0,'0','0')")
        Dim Client_ID = Scalar("select ID from Clients where Name='Special Payer'")
        ' Receipt 12 for order 34 is stored with Source 'Special Order', which the special order
        ' choice in print management lists.
        Scalar("insert into Client_Payment_Details (Receipt_Number,I_ID,Entry_Date,Total_Amount,C_ID,Delete_Flag,Source) values (12,34,@P0,150,@P1,'0','Special Order')", Now, Client_ID)
        Sign_In()
        Dim Folder = Configuration.ConfigurationManager.AppSettings("Print Output Directory")
        Dim Before = If(IO.Directory.Exists(Folder), IO.Directory.GetFiles(Folder), {})
        Forms.Frm_Main.PrintManagementToolStripMenuItem.PerformClick()
        Dim Form = Forms.Frm_Operations_Print_Management
        Form.RB_RV_SPO.Checked = True
        Form.B_RV.PerformClick()
        ' Clicking the grid row of receipt 12 prints it.
        PaymentVoucherTests.Click(Form.DG_RV, "12")

        Dim Printed = IO.File.ReadAllLines(IO.Directory.GetFiles(Folder).Except(Before).Single())
        ' Line three holds the column names and line four the first row, both split on the tab
        ' character.
        Dim Columns = Printed(2).Split(vbTab(0)), Row = Printed(3).Split(vbTab(0))
        ' Each value is found at its column's position: the receipt 12 and the order 34 are
        ' printed as *50012* and *40034*.
        Assert.Equal({"Special Order - PAID", "*50012*", "*40034*"}, {"Type", "R_ID", "I_ID"}.Select(Function(Column) Row(Array.IndexOf(Columns, Column))))
    End Sub

    <Fact>
    Public Sub Printers_set_up_on_a_counter_without_printers_are_kept_for_that_counter()
        ' Counter 2 has no printers set up yet.
        Forms.Frm_Main.Counter = "2"
        Dim Setup = Forms.Frm_Setup_Configure_Printers
        Setup.Show()
        Setup.CB_Cashier.Text = "PDF"
        Setup.CB_Barcode.Text = "PDF"
        ' Yes answers the save question and OK the confirmation that follows.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.OK)
            Setup.B_Add.PerformClick()
        End Using
        ' The SQL joins the two stored printer names with a space, so "PDF PDF" shows that both
        ' were saved for counter 2.
        Assert.Equal("PDF PDF", Scalar("select Cashier+' '+Barcode from Setup_Printers where Counter='2'"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the forms after each test lets the next test start from fresh form instances.
        Close_Forms()
    End Sub
End Class
