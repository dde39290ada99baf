' Looks up a party and then one of that party's documents from two scanned barcodes, and opens a
' prefilled voucher form. The first barcode's prefix picks a client or a supplier. That party's
' name, balances and contact fields are cached in form-level strings. The second barcode must
' carry a prefix that matches the Receiver mode set by the caller. Its branch queries the matching
' table, copies the cached party data and the document amounts into a payment or receipt voucher
' form, shows that form and closes this one. Query results pass through the hidden grids DG and
' DG_TEMP and are read by cell position, over the single connection created on Load.
Imports System.Data.SqlClient

Public Class Frm_Lookup_Barcode
    ''' <summary>
    ''' These four are shared by every lookup in the form. Each branch reassigns sql, cmd and adp
    ''' before use, so no query depends on an earlier one's command or parameters.
    ''' </summary>
    Dim sql As String
        Dim con As SqlConnection
        Dim cmd As SqlCommand
        Dim adp As SqlDataAdapter
        Dim sender As Integer
    ''' <summary>
    ''' Receiver is compared against exact, case-sensitive literals both in Load and in the
    ''' second-barcode handler, so the caller must assign it before showing the form for Load to see
    ''' it.
    ''' </summary>
    Public Session_ID, Receiver As String
    ''' <summary>
    ''' Name, C_ID, the balances, Mobile and Address are written only by the first-barcode handler
    ''' and read by the second. They keep their last values until a later successful first scan
    ''' overwrites them.
    ''' </summary>
    Dim Client_ID_Check, C_ID, R_ID, Balance_Before, Balance_Before_Gold, Name, Mobile, Address As String
    Private Sub Frm_Lookup_Barcode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is taken by index as the first appSettings entry, so reordering
        ' entries in the config file changes which string is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' Focus starts in the first box so scanner input, which ends with Enter, lands there
        ' first.
        T_Barcode1.Focus()
        ' Only L_Source's caption depends on this chain; a Receiver value not listed here leaves
        ' the label as designed.
        If Receiver = "Client PV" Then
            L_Source.Text = "Client Payment Voucher"
        ElseIf Receiver = "Client RV Sales Order" Then
            L_Source.Text = "Client Receipt Voucher"
        ElseIf Receiver = "Client RV Special Order" Then
            L_Source.Text = "Client Receipt Voucher"
        ElseIf Receiver = "Client RV Maintenance Order" Then
            L_Source.Text = "Client Receipt Voucher"
        ElseIf Receiver = "Supplier PV" Then
            L_Source.Text = "Supplier Payment Voucher"
        End If
    End Sub

    Private Sub T_Barcode1_Enter(sender As Object, e As EventArgs) Handles T_Barcode1.Enter

    End Sub

    Private Sub T_Barcode1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode1.KeyPress
        ' Asc(e.KeyChar) is 13 for the Enter key, which equals Keys.Enter, so lookup runs only
        ' when the scan or typing is finished.
        If Asc(e.KeyChar) = Keys.Enter Then
            Try
                ' The prefix picks the table and the digits after it become the ID, e.g. "100042"
                ' gives C_ID "42" from Substring(4). A text that starts with "1000" never reaches
                ' the supplier test.
                If T_Barcode1.Text.StartsWith("1000") Then
                    C_ID = T_Barcode1.Text.Substring(4)
                    sql = " select Name ,Account_balance,Mobile,Address from Clients where (ID = @ID )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", C_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim t As New DataTable
                    con.Open()
                    ' ExecuteNonQuery runs the SELECT and discards its rows; Fill then runs it
                    ' again to load t. Because the connection was opened before Fill, Fill leaves
                    ' it open, which is why the explicit Close follows.
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(t)
                    con.Close()
                    DG.DataSource = t
                    ' Columns are read by position, so the SELECT column order must stay Name,
                    ' Account_balance, Mobile, Address. If no client matches, reading row 0 throws
                    ' and the Catch shows the error.
                    Name = DG.Item(0, 0).Value.ToString

                    Balance_Before = DG.Item(1, 0).Value.ToString
                    Mobile = DG.Item(2, 0).Value.ToString
                    Address = DG.Item(3, 0).Value.ToString
                    L_Name.Text = Name
                    L_Name.Visible = True
                    ' The second barcode box is enabled only after a party row has been read, so
                    ' the cached fields it uses are filled at least once.
                    T_Barcode2.Enabled = True
                    T_Barcode2.Focus()
                ElseIf T_Barcode1.Text.StartsWith("200000") Then
                    ' For "2000007", Substring(6) gives "7". This branch does not touch Mobile or
                    ' Address, so they keep whatever an earlier client scan stored.
                    C_ID = T_Barcode1.Text.Substring(6)
                    sql = " select Name ,Account_Balance,Account_Balance_Gold from Suppliers where (ID = @ID )"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", C_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim t As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(t)
                    con.Close()
                    DG.DataSource = t
                    Name = DG.Item(0, 0).Value.ToString
                    Balance_Before = DG.Item(1, 0).Value.ToString
                    ' Balance_Before_Gold is filled only by the supplier branch and is read only
                    ' by the supplier payment branches of the second barcode.
                    Balance_Before_Gold = DG.Item(2, 0).Value.ToString
                    L_Name.Text = Name
                    L_Name.Visible = True

                    T_Barcode2.Enabled = True
                    T_Barcode2.Focus()
                Else
                    ' An unrecognized prefix clears the box but leaves L_Name and T_Barcode2 as a
                    ' previous successful scan set them.
                    MsgBox("Invalid Barcode", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "")
                    T_Barcode1.Clear()
                End If
            Catch ex As Exception
                ' A failed lookup leaves no earlier client for barcode 2.
                If con.State = ConnectionState.Open Then con.Close()
                L_Name.Visible = False
                T_Barcode2.Enabled = False
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    Private Sub T_Barcode1_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode1.TextChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closing here opens no voucher form.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each branch requires both a prefix and a Receiver value, so a valid document barcode scanned
    ''' in the wrong mode falls through to "Invalid Barcode".
    ''' </summary>
    Private Sub T_Barcode2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode2.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Try
            ' VB's And evaluates both operands, which is harmless here because both are plain
            ' comparisons. For "200005", Substring(5) gives R_ID "5".
            If T_Barcode2.Text.StartsWith("20000") And Receiver = "Client PV" Then
                R_ID = T_Barcode2.Text
                R_ID = T_Barcode2.Text.Substring(5)

                sql = "Select Buying_Price,C_ID  FROM   Gold_Purchase where ID = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", R_ID)
                adp = New SqlDataAdapter(cmd)
                Dim t As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()
                DG.DataSource = t
                ' Column 1 is C_ID from the SELECT, and column 0 (Buying_Price) becomes the
                ' displayed amount below.
                Client_ID_Check = DG.Item(1, 0).Value.ToString
                ' The voucher form is reached through its default instance, so these assignments
                ' land on the same instance that Show displays. RECEIVER "NEW" is set first on
                ' every voucher path.
                Frm_Accounts_Client_Payment_Voucher.RECEIVER = "NEW"
                Frm_Accounts_Client_Payment_Voucher.P_Barcode.Visible = True
                Frm_Accounts_Client_Payment_Voucher.L_Source.Text = "Gold Purchase"
                Frm_Accounts_Client_Payment_Voucher.L_Reference.Text = "Ref#" & R_ID
                Frm_Accounts_Client_Payment_Voucher.T_NAME.Text = Name
                ' C_ID and the other party fields come from the first scan. If that scan was a
                ' supplier, supplier data is copied into the client voucher.
                Frm_Accounts_Client_Payment_Voucher.T_C_ID.Text = C_ID
                Frm_Accounts_Client_Payment_Voucher.Mobile = Mobile
                Frm_Accounts_Client_Payment_Voucher.Address = Address
                Frm_Accounts_Client_Payment_Voucher.T_Account_USD.Text = Balance_Before
                Frm_Accounts_Client_Payment_Voucher.L_Amount.Text = "Amount = $" & DG.Item(0, 0).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.Show()
                Me.Close()
            ElseIf T_Barcode2.Text.StartsWith("350") And Receiver = "Client PV" Then
                R_ID = T_Barcode2.Text.Substring(3)
                sql = "Select Rem_Amount,Paid_Amount,C_ID  FROM   Order_Main where I_ID = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", R_ID)
                adp = New SqlDataAdapter(cmd)
                Dim t As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()
                DG.DataSource = t
                Client_ID_Check = DG.Item(2, 0).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.RECEIVER = "NEW"
                Frm_Accounts_Client_Payment_Voucher.P_Barcode.Visible = True
                Frm_Accounts_Client_Payment_Voucher.L_Source.Text = "Sales Order"
                Frm_Accounts_Client_Payment_Voucher.L_Reference.Text = "Ref#" & R_ID
                Frm_Accounts_Client_Payment_Voucher.R_ID = R_ID
                Frm_Accounts_Client_Payment_Voucher.T_NAME.Text = Name
                Frm_Accounts_Client_Payment_Voucher.T_C_ID.Text = C_ID
                Frm_Accounts_Client_Payment_Voucher.Mobile = Mobile
                Frm_Accounts_Client_Payment_Voucher.Address = Address
                Frm_Accounts_Client_Payment_Voucher.T_Account_USD.Text = Balance_Before
                Frm_Accounts_Client_Payment_Voucher.L_Amount.Text = "Amount = $" & DG.Item(0, 0).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.Show()
                Me.Close()

            ElseIf T_Barcode2.Text.StartsWith("300") And Receiver = "Client RV Sales Order" Then
                ' Same Order_Main query as the Client PV branch. Here it fills the receipt
                ' voucher's totals instead of a single amount, and "350…" text never matches the
                ' "300" prefix.
                R_ID = T_Barcode2.Text.Substring(3)
                sql = "Select Rem_Amount,Paid_Amount,C_ID  FROM   Order_Main where I_ID = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", R_ID)
                adp = New SqlDataAdapter(cmd)
                Dim t As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()
                DG.DataSource = t

                Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
                Frm_Accounts_Client_Receipt_Voucher.P_Barcode.Visible = True
                Frm_Accounts_Client_Receipt_Voucher.L_Source.Text = "Sales Order"
                Frm_Accounts_Client_Receipt_Voucher.L_Reference.Text = "Ref#" & R_ID
                Frm_Accounts_Client_Receipt_Voucher.R_ID = R_ID
                Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = Name
                Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = C_ID
                Frm_Accounts_Client_Receipt_Voucher.Mobile = Mobile
                Frm_Accounts_Client_Receipt_Voucher.Address = Address
                Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = Balance_Before
                Frm_Accounts_Client_Receipt_Voucher.L_DownPayment.Visible = False
                ' A null Rem_Amount converts to an empty string via DBNull.ToString, which skips
                ' the totals. Those labels and accumulated amounts then keep whatever text the
                ' receipt form already had.
                If Not DG.Item(0, 0).Value.ToString = "" Then
                    Client_ID_Check = DG.Item(2, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.L_Total.Text = "Total = $" & DG.Item(0, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.L_Paid_Amount.Text = "Paid = $" & DG.Item(1, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Accumulated_Paid_Amount = DG.Item(1, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Accumulated_Total_Amount = DG.Item(0, 0).Value.ToString
                    ' The strings are converted to numbers by the subtraction, e.g. Rem_Amount
                    ' "500" and Paid_Amount "200" give "Remaining = $300". A non-numeric value
                    ' would throw and reach the Catch.
                    Frm_Accounts_Client_Receipt_Voucher.L_Remaining_Amount.Text = "Remaining = $" & DG.Item(0, 0).Value.ToString - DG.Item(1, 0).Value.ToString
                End If
                ' Sales order receipts always start with CB_PAID unchecked; only the Product-based
                ' branches derive it from status.
                Frm_Accounts_Client_Receipt_Voucher.CB_PAID.Checked = False
                Frm_Accounts_Client_Receipt_Voucher.Show()
                Me.Close()
            ElseIf T_Barcode2.Text.StartsWith("400") And Receiver = "Client RV Special Order" Then
                R_ID = T_Barcode2.Text.Substring(3)
                ' Column order is DownPayment, Total_Selling_Price, Paid_Amount, C_ID, and the
                ' indexes below depend on it. Remaining is computed as Total minus Paid, e.g. 1000
                ' - 250 gives 750.
                sql = "Select DownPayment,Total_Selling_Price,Paid_Amount,C_ID  FROM   Product where ID = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", R_ID)
                adp = New SqlDataAdapter(cmd)
                Dim t As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()
                DG.DataSource = t

                Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
                Frm_Accounts_Client_Receipt_Voucher.P_Barcode.Visible = True
                Frm_Accounts_Client_Receipt_Voucher.L_Source.Text = "Special Order"
                Frm_Accounts_Client_Receipt_Voucher.L_Reference.Text = "Ref#" & R_ID
                Frm_Accounts_Client_Receipt_Voucher.R_ID = R_ID
                Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = Name
                Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = C_ID
                Frm_Accounts_Client_Receipt_Voucher.Mobile = Mobile
                Frm_Accounts_Client_Receipt_Voucher.Address = Address
                Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = Balance_Before
                If Not DG.Item(0, 0).Value.ToString = "" Then
                    Frm_Accounts_Client_Receipt_Voucher.L_DownPayment.Text = "DownPayment = $" & DG.Item(0, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.L_Total.Text = "Total = $" & DG.Item(1, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.L_Paid_Amount.Text = "Paid = $" & DG.Item(2, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Accumulated_Paid_Amount = DG.Item(2, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Accumulated_Total_Amount = DG.Item(1, 0).Value.ToString
                    Client_ID_Check = DG.Item(3, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.L_Remaining_Amount.Text = "Remaining = $" & DG.Item(1, 0).Value.ToString - DG.Item(2, 0).Value.ToString
                End If
                ' The down payment label is shown for special orders and hidden on the other
                ' receipt paths, even when the empty-value check skipped setting its text.
                Frm_Accounts_Client_Receipt_Voucher.L_DownPayment.Visible = True
                ' A second query reads the same Product row's status into DG_TEMP. Exactly
                ' "Pending" leaves CB_PAID unchecked, and any other value, including an empty one,
                ' checks it.
                sql = "Select status from product where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", R_ID)
                adp = New SqlDataAdapter(cmd)
                Dim t2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t2)
                con.Close()
                DG_TEMP.DataSource = t2
                If DG_TEMP.Item(0, 0).Value.ToString = "Pending" Then
                    Frm_Accounts_Client_Receipt_Voucher.CB_PAID.Checked = False
                Else
                    Frm_Accounts_Client_Receipt_Voucher.CB_PAID.Checked = True
                End If
                Frm_Accounts_Client_Receipt_Voucher.Show()
                Me.Close()
            ElseIf T_Barcode2.Text.StartsWith("600") And Receiver = "Client RV Maintenance Order" Then
                R_ID = T_Barcode2.Text.Substring(3)
                ' Columns are Total_Selling_Price, status, Paid_Amount, C_ID, so indexes 0, 2 and
                ' 3 are read below. The status in column 1 is not used; status is read again by
                ' the second query.
                sql = "Select Total_Selling_Price,status,Paid_Amount,C_ID  FROM   Product where ID = @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", R_ID)
                adp = New SqlDataAdapter(cmd)
                Dim t As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()
                DG.DataSource = t

                Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
                Frm_Accounts_Client_Receipt_Voucher.P_Barcode.Visible = True
                Frm_Accounts_Client_Receipt_Voucher.L_Source.Text = "Maintenance Order"
                Frm_Accounts_Client_Receipt_Voucher.L_Reference.Text = "Ref#" & R_ID
                Frm_Accounts_Client_Receipt_Voucher.R_ID = R_ID
                Dim ts As String = R_ID
                Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = Name
                Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = C_ID
                Frm_Accounts_Client_Receipt_Voucher.Mobile = Mobile
                Frm_Accounts_Client_Receipt_Voucher.Address = Address
                Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = Balance_Before
                Frm_Accounts_Client_Receipt_Voucher.L_DownPayment.Visible = False
                If Not DG.Item(0, 0).Value.ToString = "" Then
                    Frm_Accounts_Client_Receipt_Voucher.L_Total.Text = "Total = $" & DG.Item(0, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.L_Paid_Amount.Text = "Paid= $" & DG.Item(2, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Accumulated_Paid_Amount = DG.Item(2, 0).Value.ToString
                    Frm_Accounts_Client_Receipt_Voucher.Accumulated_Total_Amount = DG.Item(0, 0).Value.ToString
                    ' For example, a total "300" and paid "120" display "Remaining = $180".
                    Frm_Accounts_Client_Receipt_Voucher.L_Remaining_Amount.Text = "Remaining = $" & DG.Item(0, 0).Value.ToString - DG.Item(2, 0).Value.ToString
                    Client_ID_Check = DG.Item(3, 0).Value.ToString
                End If
                sql = "Select status from product where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", R_ID)
                adp = New SqlDataAdapter(cmd)
                Dim t2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t2)
                con.Close()
                DG_TEMP.DataSource = t2
                If DG_TEMP.Item(0, 0).Value.ToString = "Pending" Then
                    Frm_Accounts_Client_Receipt_Voucher.CB_PAID.Checked = False
                Else
                    Frm_Accounts_Client_Receipt_Voucher.CB_PAID.Checked = True
                End If
                Frm_Accounts_Client_Receipt_Voucher.Show()
                Me.Close()

            ElseIf T_Barcode2.Text.StartsWith("40000") And Receiver = "Supplier RV" Then
                R_ID = T_Barcode2.Text.Substring(6)

            ElseIf T_Barcode2.Text.StartsWith("555") And Receiver = "PV Supplier" Then
                R_ID = T_Barcode2.Text.Substring(3)
                Frm_Accounts_Supplier_Payment.RECEIVER = "NEW"
                Frm_Accounts_Supplier_Payment.Type = "Supplier"
                Frm_Accounts_Supplier_Payment.T_S_ID.Text = C_ID
                Frm_Accounts_Supplier_Payment.T_NAME.Text = Name
                Frm_Accounts_Supplier_Payment.T_Account_USD.Text = Balance_Before
                Frm_Accounts_Supplier_Payment.T_Account_Gold.Text = Balance_Before_Gold
                Frm_Accounts_Supplier_Payment.P_Barcode.Visible = True
                Frm_Accounts_Supplier_Payment.L_Source.Text = "Supplier Payment"
                Frm_Accounts_Supplier_Payment.L_Reference.Text = "Ref#" & R_ID
                ' Both USD total and gold_amount come from expenses by E_id and appear together in
                ' L_Amount as "USD:x - GOLD:y".
                sql = "Select total,gold_amount from expenses where E_id= @ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", R_ID)
                adp = New SqlDataAdapter(cmd)
                Dim t As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()
                DG_TEMP.DataSource = t
                Frm_Accounts_Supplier_Payment.L_Amount.Text = "USD:" & DG_TEMP.Item(0, 0).Value.ToString & " - GOLD:" & DG_TEMP.Item(1, 0).Value.ToString
                Frm_Accounts_Supplier_Payment.Show()
                Me.Close()
            ElseIf T_Barcode2.Text.StartsWith("444") And Receiver = "PV Expense" Then
                ' Expense payments reuse the supplier payment form with Type "Expense" and read
                ' only the USD total from the same expenses table.
                R_ID = T_Barcode2.Text.Substring(3)
                Frm_Accounts_Supplier_Payment.RECEIVER = "NEW"
                Frm_Accounts_Supplier_Payment.Type = "Expense"
                Frm_Accounts_Supplier_Payment.T_S_ID.Text = C_ID
                Frm_Accounts_Supplier_Payment.T_NAME.Text = Name
                Frm_Accounts_Supplier_Payment.T_Account_USD.Text = Balance_Before
                Frm_Accounts_Supplier_Payment.T_Account_Gold.Text = Balance_Before_Gold
                Frm_Accounts_Supplier_Payment.P_Barcode.Visible = True
                Frm_Accounts_Supplier_Payment.L_Source.Text = "Expense Payment"
                Frm_Accounts_Supplier_Payment.L_Reference.Text = "Ref#" & R_ID
                sql = "Select total from expenses where E_id= @ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", R_ID)
                adp = New SqlDataAdapter(cmd)
                Dim t As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()
                DG_TEMP.DataSource = t
                Frm_Accounts_Supplier_Payment.L_Amount.Text = "USD:" & DG_TEMP.Item(0, 0).Value.ToString
                Frm_Accounts_Supplier_Payment.Show()
                Me.Close()

            ElseIf T_Barcode2.Text.StartsWith("777") And Receiver = "Order To Pay" Then
                ' Order To Pay also opens the supplier payment form with Type "Expense". Only the
                ' source caption and the Order_To_Pay table distinguish this path from the expense
                ' one.
                R_ID = T_Barcode2.Text.Substring(3)

                Frm_Accounts_Supplier_Payment.RECEIVER = "NEW"
                Frm_Accounts_Supplier_Payment.Type = "Expense"
                Frm_Accounts_Supplier_Payment.T_S_ID.Text = C_ID
                Frm_Accounts_Supplier_Payment.T_NAME.Text = Name
                Frm_Accounts_Supplier_Payment.T_Account_USD.Text = Balance_Before
                Frm_Accounts_Supplier_Payment.T_Account_Gold.Text = Balance_Before_Gold
                Frm_Accounts_Supplier_Payment.P_Barcode.Visible = True
                Frm_Accounts_Supplier_Payment.L_Source.Text = "Order To Pay"
                Frm_Accounts_Supplier_Payment.L_Reference.Text = "Ref#" & R_ID
                sql = "Select Amount from Order_To_Pay where ID= @ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", R_ID)
                adp = New SqlDataAdapter(cmd)
                Dim t As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(t)
                con.Close()
                DG_TEMP.DataSource = t
                Frm_Accounts_Supplier_Payment.L_Amount.Text = "USD:" & DG_TEMP.Item(0, 0).Value.ToString
                Frm_Accounts_Supplier_Payment.Show()
                Me.Close()
            Else
                ' The first-scan data stays cached, so another document barcode can be scanned
                ' without repeating the party lookup.
                MsgBox("Invalid Barcode", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "")
                T_Barcode2.Clear()
            End If
            Catch ex As Exception
                ' A reference with no row, or a failed query, is shown and the connection closed.
                If con.State = ConnectionState.Open Then con.Close()
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try

        End If

    End Sub

    Private Sub T_Barcode2_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode2.TextChanged

    End Sub

    Private Sub DG_TEMP_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_TEMP.CellContentClick

    End Sub
End Class
