' Looks up client payment vouchers, either by one numeric payment number or by a date range, and
' lists each match with its client details in a grid. The Load handler builds the connection that
' the search uses, so it must run before any search. Clicking a result forwards that row's values
' to Frm_Accounts_Client_Payment_Voucher and shows it, but only when the public receiver field
' holds "PRINT".
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_LookUp_Client_PV
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Public receiver As String

    Private Sub Frm_LookUp_Client_PV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first appSettings entry, chosen by position rather than by
        ' key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' A non-empty payment number takes precedence, and the date pickers are then ignored.
        If T_Payment_Number.Text <> "" Then
            sql = "select distinct(Receipt_number) as [PAYMENT#],Value_date as [DATE], C.NAME,C.ID, c.mobile,c.address,c.Account_Balance  from Client_PV_Details p, Clients C where  P.c_iD=C.ID AND Receipt_Number = @Receipt_Number"
        Else
            sql = "select distinct(Receipt_number) as [PAYMENT#],Value_date as [DATE], C.NAME,C.ID, c.mobile,c.address,c.Account_Balance from Client_PV_Details p, Clients C where P.c_iD=C.ID AND value_date between @From_Date and @To_Date"
        End If

        cmd = New SqlCommand(sql, con)
        ' All three parameters are added whichever query was chosen, and the query simply does not
        ' reference the unused ones.
        cmd.Parameters.AddWithValue("@Receipt_Number", T_Payment_Number.Text)
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
        ' Pushes the end date to 23:59:59 so the whole last day is included; for example, To = 5
        ' March becomes 5 March 23:59:59.
        cmd.Parameters.AddWithValue("@To_Date", DTP_To.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Hidden columns stay in the grid, so their values can still be read by index.
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False
        DG.Columns(6).Visible = False
    End Sub

    Private Sub T_Payment_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Payment_Number.KeyPress
        ' Backspace is always let through, and any other non-digit keystroke is swallowed.
        If e.KeyChar <> ControlChars.Back Then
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
        ' The last grid row is skipped, so clicking it does nothing.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            If receiver = "PRINT" Then
                Frm_Accounts_Client_Payment_Voucher.RECEIVER = "PRINT"
                ' Values are read by fixed column index, so they depend on the grid's column order
                ' and the SELECT list's order.
                Frm_Accounts_Client_Payment_Voucher.T_Receipt_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.DTP_Entry_Date.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.T_NAME.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.T_C_ID.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.Mobile = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.Address = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.T_Account_USD.Text = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                Frm_Accounts_Client_Payment_Voucher.Show()
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
