' Produces a bank account history report. On load, the account combo box is filled from the
' Setup_Accounts rows whose delete_flag is '0'. Picking an account stores its ID in A_ID. The load
' button then queries Bank_History joined to Setup_Accounts over the chosen date range, binds the
' rows to DG, and totals the debit and credit columns. All handlers share one connection, opening
' and closing it around each query, and reuse the sql, cmd and adp fields, with DG_Drop as a
' scratch grid for reading results back.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Reports_Bank_Account_History
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim temp As Double
    Private Sub Frm_Reports_Bank_Account_History_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is taken by index as the first appSettings entry, not by key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        A_ID = ""
        CB_Account.Items.Clear()
        sql = " select Account FROM Setup_Accounts where delete_flag='0' order by id asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Drop.DataSource = dt
        Try
            Dim i As Int16 = 0
            Do
                ' Names are read back from DG_Drop after binding; any exception, such as from an
                ' empty table, ends the loop silently.
                CB_Account.Items.Add(DG_Drop.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Drop.Rows.Count - 1
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CB_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Account.KeyPress
        ' Only Backspace gets through, so text can be cleared but not typed, and an account must
        ' be picked from the list.
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Dim A_ID As String
    Private Sub B_Load_Report_Click(sender As Object, e As EventArgs) Handles B_Load_Report.Click
        ' Clearing the text drops the ID filter, and the LIKE on empty text then matches every
        ' account.
        If CB_Account.Text = "" Then
            A_ID = ""
        End If
        If A_ID = "" Then
            sql = "SELECT B.ID, SA.Account, B.Entry_Date, B.Debit, B.Credit, B.Balance_Before, B.Balance_After, B.Reference, B.R_ID FROM Bank_History B, Setup_Accounts SA where  B.A_ID = SA.ID  and b.entry_date between @From and @To and account like '%' + @Account + '%' order by b.id asc"
        Else
            sql = "SELECT B.ID, SA.Account, B.Entry_Date, B.Debit, B.Credit, B.Balance_Before, B.Balance_After, B.Reference, B.R_ID FROM Bank_History B, Setup_Accounts SA where  B.A_ID = SA.ID and SA.id=@A_ID and b.entry_date between @From and @To and account like '%' + @Account + '%' order by b.id asc"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' Extending To to 23:59:59 includes the whole last day; a To of 5 Jan becomes 5 Jan
        ' 23:59:59.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Account", CB_Account.Text)
        If A_ID <> "" Then
            ' @A_ID is added only when the chosen SQL refers to it.
            cmd.Parameters.AddWithValue("@A_ID", A_ID)
        End If
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        DG.Rows(0).Selected = False
        ' Column 5 is Balance_Before in the SELECT order.
        DG.Columns(5).Visible = False
        T_Total_DR.Text = "0"
        T_Total_Credit.Text = "0"
        Try
            Dim i As Integer = 0
            Do
                ' Running totals live in the text boxes and are parsed back with CDbl each row,
                ' with NULL amounts counted as 0.
                T_Total_DR.Text = CDbl(T_Total_DR.Text) + If(IsDBNull(DG.Item(3, i).Value), 0, CDbl(DG.Item(3, i).Value.ToString))
                T_Total_Credit.Text = CDbl(T_Total_Credit.Text) + If(IsDBNull(DG.Item(4, i).Value), 0, CDbl(DG.Item(4, i).Value.ToString))
                i += 1
            Loop Until i = DG.RowCount - 1
        Catch ex As Exception
        End Try
    End Sub
    Private Sub CB_Account_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Account.SelectedIndexChanged
        Try
            sql = " Select ID from Setup_accounts where account =@Account and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Account", CB_Account.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Drop.DataSource = dt
            ' If no account matches, this index throws and the Catch resets A_ID, so the report
            ' falls back to matching by name.
            A_ID = DG_Drop.Item(0, 0).Value.ToString
        Catch ex As Exception
            A_ID = ""
        End Try
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
