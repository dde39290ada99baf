' Searches client payment receipts joined with client details, either by receipt number or by a
' date range, and lists them in the grid. The connection is created in the Load handler, so a
' search only works after the form has loaded. When the opener has set receiver to "PRINT",
' clicking a row copies that row's values into the receipt voucher form, shows it, and closes this
' lookup.
Imports System.Data.SqlClient
Public Class Frm_Lookup_RV
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Set by the form that opens this lookup; only "PRINT" makes a row click do anything.
    ''' </summary>
    Public receiver As String
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' A non-empty receipt number takes priority, and the date pickers are ignored.
        If T_Receipt_Number.Text <> "" Then
            sql = "select distinct(Receipt_number) as [RECEIPT#],Value_date as [DATE], Name as [NAME],C.ID, c.mobile,c.address,c.Account_Balance from Client_Payment_Details p, Clients C where  P.c_iD=C.ID AND Receipt_Number = @Receipt_Number"
        Else
            sql = "select distinct(Receipt_number) as [RECEIPT#],Value_date as [DATE], Name as [NAME],C.ID, c.mobile,c.address,c.Account_Balance from Client_Payment_Details p, Clients C where P.c_iD=C.ID AND Value_date between @From_Date and @To_Date"
        End If
        cmd = New SqlCommand(sql, con)
        If T_Receipt_Number.Text <> "" Then
            cmd.Parameters.AddWithValue("@Receipt_Number", T_Receipt_Number.Text)
        Else
            cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
            ' Moves the end date to 23:59:59 so BETWEEN includes the whole last day; for example,
            ' To = 5 March matches payments up to 5 March 23:59:59.
            cmd.Parameters.AddWithValue("@To_Date", DTP_To.Value.Date.Add(New TimeSpan(23, 59, 59)))
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Hides grid columns by zero-based position.
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False
        DG.Columns(6).Visible = False

    End Sub
    Private Sub Frm_Lookup_Receipt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' Uses the first appSettings entry by position as the connection string.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
    End Sub

    Private Sub T_Receipt_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Receipt_Number.KeyPress
        ' Backspace always passes through; any other key is accepted only if it is a digit.
        If e.KeyChar <> ChrW(Keys.Back) Then
            If Char.IsNumber(e.KeyChar) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Ignores the click when the selected row is the grid's last row.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            If receiver = "PRINT" Then
                Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "PRINT"
                ' Copies cells by column position 1 to 7 into the voucher form's fields.
                Frm_Accounts_Client_Receipt_Voucher.T_Receipt_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.DTP_Entry_Date.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.Mobile = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.Address = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Receipt_Voucher.Show()
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
