' Keeps a list of expense names in the Setup_Expense table, shown in a grid with a text box and
' add, update and delete buttons. The Load handler creates one connection. Every handler then
' reuses it, along with the shared sql, cmd and adp fields, and opens it only around each command,
' closing it again in the Catch blocks too. Add and update both refuse an empty text box or a name
' already in the table, and each change ends with load_grid refreshing the grid. Clicking a grid
' row copies its name into the text box and shows the update and delete buttons, which hide again
' after either one runs.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Expenses
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reloads all expense names into DG, sorted A to Z, then clears and focuses the text box so
    ''' the form is ready for the next entry; the add, update and delete handlers rely on this
    ''' reset.
    ''' </summary>
    Sub load_grid()
        sql = " select Expense as [EXPENSE] FROM Setup_EXPENSE order by EXPENSE ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

        T_Expense.Clear()
        T_Expense.Focus()
    End Sub

    Private Sub Frm_Setup_Expenses_Load(sender As Object, e As EventArgs) Handles Me.Load
        con = New SqlConnection
        ' Takes the first appSettings entry by position, not by key, so its order in the config
        ' file decides which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    ''' <summary>
    ''' Adds the text box value as a new expense, but only after a count query finds no row with
    ''' exactly that name.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If T_Expense.Text = "" Then
                MsgBox("Expense can not be Empty", MsgBoxStyle.Information, "")
            Else
                sql = " select count(ID)FROM Setup_Expense where Expense=@Expense "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Expense", T_Expense.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG1.DataSource = dt

                ' DG1 is a hidden grid that only holds the count result; cell (0, 0) is the number
                ' of rows already named like the text box. Any count above 0 is treated as
                ' a duplicate.
                Dim Existing_Count As String = DG1.Item(0, 0).Value.ToString
                ' For example, a count of "0" converts to 0 and the insert runs; "1" or more shows
                ' the message and nothing is written.
                If CInt(Existing_Count) > 0 Then
                    MsgBox("Expense Already Exists!", MsgBoxStyle.Information, "")
                Else
                    sql = "insert into Setup_Expense (Expense) values (@Expense)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Expense", T_Expense.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information, "")
                    load_grid()
                End If

            End If
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            If T_Expense.Text = "" Then
                MsgBox("Expense can not be Empty", MsgBoxStyle.Information, "")
                Return
            End If
            ' Counts rows with the new name but leaves out the selected row's current name, so
            ' saving an entry unchanged counts 0 and is allowed.
            sql = " select count(ID)FROM Setup_Expense where Expense=@Expense and Expense<>@OldExpense "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Expense", T_Expense.Text)
            ' Reads the selected row's name from grid column 1; with no row selected this throws,
            ' and the Catch shows the message.
            cmd.Parameters.AddWithValue("@OldExpense", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            Dim Existing_Count As Integer = CInt(cmd.ExecuteScalar())
            con.Close()
            If Existing_Count > 0 Then
                MsgBox("Expense Already Exists!", MsgBoxStyle.Information, "")
                Return
            End If
            Dim response1, title1, message1, style1 As Object
            message1 = "Are you sure you want to Update the Expense Entry ?"
            style1 = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
            title1 = "Confirm Update !"
            response1 = MsgBox(message1, style1, title1)
            If response1 = vbYes Then
                Dim oldExpense As String = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                ' Matches on the old name rather than an ID, so every row carrying that name is
                ' renamed.
                sql = "Update Setup_Expense set Expense=@NewExpense where Expense=@OldExpense"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewExpense", T_Expense.Text)
                cmd.Parameters.AddWithValue("@OldExpense", oldExpense)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
            End If
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' These lines sit after the Try, so the grid reloads and the buttons hide whether the
        ' update ran, was declined or failed.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim response1, title1, message1, style1 As Object
            message1 = "Are you sure you want to Delete the Expense Entry ?"
            style1 = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
            title1 = "Confirm Delete !"
            response1 = MsgBox(message1, style1, title1)
            If response1 = vbYes Then
                ' The delete matches by name, so every row with that name is removed.
                Dim oldExpense As String = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                sql = " Delete Setup_Expense  where Expense=@Expense"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Expense", oldExpense)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
            End If
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' As in update, this runs after any outcome, including a declined prompt or an exception.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub T_Expense_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Expense.KeyPress
        ' Character code 39 is the apostrophe; marking it handled stops it reaching the text box,
        ' while every other key passes through.
        If Asc(e.KeyChar) = 39 Then 'apostrofe 
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicking content in the grid's last row does not enable editing; any other row loads its
        ' name for update or delete.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Expense.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
End Class
