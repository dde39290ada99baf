' Lets the user find supplier payments by receipt number or by date range and hands the chosen one
' to the supplier-payment form. The load handler builds the shared connection that the search
' handler then uses to fill the grid, so Load must run before any search. The grid's click handler
' reads the selected row by cell position and copies it onto Frm_Accounts_Supplier_Payment. It
' picks that form's mode from receiver, which the caller sets along with Type before showing this
' form.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Lookup_PV
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Set by the caller before searching. It is also forwarded to the payment form in PRINT mode.
    ''' </summary>
    Public Type As String
    ''' <summary>
    ''' Decides what a grid click does. PRINT or UPDATE opens the payment form in that mode, and any
    ''' other value makes clicks do nothing.
    ''' </summary>
    Public receiver As String

    Private Sub Frm_Lookup_Payment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' Takes the first appSettings entry as the connection string, so its position in the
        ' config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub


    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' Type picks the supplier category. Supplier uses Stock and Expense uses Non-Stock. Any
        ' other value applies no category filter.
        If Type = "Supplier" Then
            ' A non-empty payment number wins over the date range, and the dates are then ignored
            ' by the query.
            If T_Payment_Number.Text <> "" Then
                ' DISTINCT applies to all nine selected columns, not only Receipt_number, so
                ' detail lines of one receipt with the same date and supplier collapse into one
                ' row.
                sql = "select distinct(Receipt_number) as [PAYMENT#],Value_date as [DATE], C.NAME,C.ID, c.mobile,c.address,c.MOF,c.Account_Balance,c.Account_Balance_Gold  from Supplier_payment_Details p, Suppliers C where  c.type='Stock' and P.S_iD=C.ID AND Receipt_Number = @Receipt_Number"
            Else
                sql = "select distinct(Receipt_number) as [PAYMENT#],Value_date as [DATE], C.NAME,C.ID, c.mobile,c.address,c.MOF,c.Account_Balance,c.Account_Balance_Gold from Supplier_payment_Details p, Suppliers C where c.type='Stock' and P.S_iD=C.ID AND value_date between @From_Date and @To_Date"
            End If
        ElseIf Type = "Expense" Then
            If T_Payment_Number.Text <> "" Then
                sql = "select distinct(Receipt_number) as [PAYMENT#],Value_date as [DATE], C.NAME,C.ID, c.mobile,c.address,c.MOF,c.Account_Balance,c.Account_Balance_Gold  from Supplier_payment_Details p, Suppliers C where  c.type='Non-Stock' and P.S_iD=C.ID AND Receipt_Number = @Receipt_Number"
            Else
                sql = "select distinct(Receipt_number) as [PAYMENT#],Value_date as [DATE], C.NAME,C.ID, c.mobile,c.address,c.MOF,c.Account_Balance,c.Account_Balance_Gold from Supplier_payment_Details p, Suppliers C where c.type='Non-Stock' and P.S_iD=C.ID AND value_date between @From_Date and @To_Date"
            End If
        Else
            If T_Payment_Number.Text <> "" Then
                sql = "select distinct(Receipt_number) as [PAYMENT#],Value_date as [DATE], C.NAME,C.ID, c.mobile,c.address,c.MOF,c.Account_Balance,c.Account_Balance_Gold  from Supplier_payment_Details p, Suppliers C where  P.S_iD=C.ID AND Receipt_Number = @Receipt_Number"
            Else
                sql = "select distinct(Receipt_number) as [PAYMENT#],Value_date as [DATE], C.NAME,C.ID, c.mobile,c.address,c.MOF,c.Account_Balance,c.Account_Balance_Gold from Supplier_payment_Details p, Suppliers C where  P.S_iD=C.ID AND value_date between @From_Date and @To_Date"
            End If

        End If
        cmd = New SqlCommand(sql, con)
        ' All three parameters are added whichever branch built the query, and the SQL simply does
        ' not reference the ones it does not use.
        cmd.Parameters.AddWithValue("@Receipt_Number", T_Payment_Number.Text)
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
        ' BETWEEN is inclusive, so moving the end to 23:59:59 takes in the whole last day. Picking
        ' the 5th as To searches up to the 5th at 23:59:59.
        cmd.Parameters.AddWithValue("@To_Date", DTP_To.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dta As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dta)
        con.Close()

        DG.DataSource = dta
        ' Columns are hidden by position, so reordering the query's select list changes which
        ' fields disappear.
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False
        DG.Columns(7).Visible = False

    End Sub

    Private Sub T_Payment_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Payment_Number.KeyPress
        ' Backspace falls through with Handled left false, so deleting still works. Char.IsNumber
        ' lets numeric characters through, and every other key is swallowed.
        If e.KeyChar = ChrW(Keys.Back) Then
        ElseIf Char.IsNumber(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Ignores the click when the selected row is the grid's last one.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then


            If receiver = "PRINT" Then
                ' Values are set on the target form before Show so they are in place when it
                ' appears. Cells 1 to 9 are read in the order the query selects its nine columns.
                Frm_Accounts_Supplier_Payment.RECEIVER = "PRINT"
                Frm_Accounts_Supplier_Payment.T_Receipt_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.DTP_Entry_Date.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.T_NAME.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.T_S_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.Mobile = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.Address = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.MOF = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.T_Account_USD.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.T_Account_Gold.Text = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString()
                ' Only PRINT passes Type on, while UPDATE leaves the target's Type as it was.
                Frm_Accounts_Supplier_Payment.Type = Type
                Frm_Accounts_Supplier_Payment.Show()
                Me.Close()
            ElseIf receiver = "UPDATE" Then
                ' Copies the same cells as PRINT, but opens the form in UPDATE mode.
                Frm_Accounts_Supplier_Payment.RECEIVER = "UPDATE"
                Frm_Accounts_Supplier_Payment.T_Receipt_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.DTP_Entry_Date.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.T_NAME.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.T_S_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.Mobile = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.Address = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.MOF = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.T_Account_USD.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.T_Account_Gold.Text = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString()
                Frm_Accounts_Supplier_Payment.Show()
                Me.Close()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Closes the lookup without passing anything to the payment form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
