' Loads one account's fund statement entries for a date range into a grid, then copies what the
' grid shows into two staging tables and opens the print form. All handlers share one
' SqlConnection, which is configured on form load and opened and closed around each command. The
' print button reads its data from the grid and the brought-forward box, so the report has to be
' loaded before printing.
Imports System.Data.SqlClient

Public Class Frm_Reports_Fund_Statement

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Frm_Reports_Fund_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first appSettings entry, taken by position rather than by
        ' key, so the order of entries in the config file matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Load_Report_Click(sender As Object, e As EventArgs) Handles B_Load_Report.Click

        ' The key handler below blocks typing, so this text is empty only when nothing has been
        ' picked or it was erased with Backspace.
        If CB_Account.Text = "" Then
            MsgBox("Account is mandatory", MsgBoxStyle.Information, "")
        Else
            sql = "select  Entry_Date,Source, Action as [Designation], Account, Debit, Credit, Balance_Before, Balance_After,Notes " _
                & "from Fund_Statement " _
                & "where entry_date >= @date_from " _
                & "and entry_date < @date_to " _
                & "and account = @account " _
                & "order by id asc"
            cmd = New SqlCommand(sql, con)
            ' The range covers whole days, from midnight on the From date up to, but not including,
            ' midnight after the To date.
            cmd.Parameters.AddWithValue("@date_from", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@date_to", DTP_TO.Value.Date.AddDays(1))
            cmd.Parameters.AddWithValue("@account", CB_Account.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            Try
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            ' A row count of 1 means only the blank new-entry row is shown, so the brought-forward
            ' box is cleared.
            If DG.RowCount = 1 Then
                T_Brought_Forward.Text = ""
            Else
                ' Column 6 is Balance_Before of the first row, which is the earliest entry because
                ' rows are ordered by id. For example, if that entry moved the balance from 500 to
                ' 450, the brought-forward value shows 500.
                T_Brought_Forward.Text = DG.Item(6, 0).Value.ToString()
            End If
            DG.Rows(0).Selected = False

        End If
    End Sub

    Private Sub CB_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Account.KeyPress
        ' Only Backspace (character code 8) gets through. Every other key is swallowed, so an
        ' account can be picked from the list or cleared, but never typed.
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else

            e.Handled = True
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try

            ' Both staging tables are emptied first, so the print form sees only this run's header
            ' and rows.
            sql = " Truncate table Z_Statement "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = " Truncate table Z_Statement_DETAILS "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            sql = "insert into Z_Statement (NAME,Brought_Forward,date_from,date_to) values " _
            & "(@name," _
            & "@brought_forward," _
            & "@date_from," _
            & "@date_to)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@name", CB_Account.Text)
            cmd.Parameters.AddWithValue("@brought_forward", T_Brought_Forward.Text)
            ' The dates are stored as the pickers' display text, not as date values.
            cmd.Parameters.AddWithValue("@date_from", DTP_From.Text)
            cmd.Parameters.AddWithValue("@date_to", DTP_TO.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Dim counter As Short = 0
            ' Count minus one skips the trailing new-entry row. With 5 data rows, Count is 6 and
            ' counter runs from 0 to 4. The Account column (3) and Balance_Before (6) are not
            ' copied.
            Do While counter < DG.Rows.Count - 1
                sql = "insert into Z_Statement_DETAILS (Entry_Date,Source,Designation,Debit,Credit,balance_after,Notes) values " _
                & "(@entry_date, " _
                & "@source," _
                & "@designation," _
                & "@debit," _
                & "@credit," _
                & "@balance_after," _
                & "@notes)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@entry_date", DG.Item(0, counter).Value.ToString)
                cmd.Parameters.AddWithValue("@source", DG.Item(1, counter).Value.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@designation", DG.Item(2, counter).Value.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@debit", DG.Item(4, counter).Value.ToString)
                cmd.Parameters.AddWithValue("@credit", DG.Item(5, counter).Value.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@balance_after", DG.Item(7, counter).Value.ToString)
                cmd.Parameters.AddWithValue("@notes", DG.Item(8, counter).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                counter = counter + 1
            Loop
            ' The print form opens only after every row is inserted. An error in any earlier step
            ' goes to the Catch block and skips this call.
            Frm_Print_Fund_Statement.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            ' This closes the connection even when an exception was thrown while it was open.
            con.Close()
        End Try

    End Sub
End Class
