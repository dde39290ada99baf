' Finds expense entries and soft-deletes one, reversing its effect on the linked supplier's
' balances. Load builds the shared connection. The search button fills the grid, choosing a query
' by the public Type field and by whether an expense number was typed. A click in the grid's first
' column deletes the selected row: one transaction marks the expense deleted, appends a
' Supplier_Statement row and lowers the supplier's dollar and gold balances, and then the search
' reruns. A search must fill the grid first, since every value the deletion writes comes from the
' selected row.
Imports System.Data.SqlClient
Public Class Frm_Operation_Delete_Expense


    ''' <summary>
    ''' Shared by all handlers; each handler rebuilds sql and cmd before use, and con is opened and
    ''' closed around each database call.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' Set by the code that opens the form: "Supplier" searches only expenses typed 'Supplier IN',
    ''' and "Expense" searches all other types.
    ''' </summary>
    Public Type As String


    Private Sub Frm_Operation_Delete_Expense_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection

        ' Reads the first appSettings entry by position, so the connection string must stay first
        ' in that section.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)

    End Sub

    Private Sub B_Search_Expense_Click(sender As Object, e As EventArgs) Handles B_Search_Expense.Click
        ' A typed expense number takes precedence over the date range; every query skips rows
        ' whose delete_flag is '1' and joins each expense to its supplier.
        If Type = "Supplier" Then
            If T_E_ID.Text <> "" Then
                sql = " select E_ID as [EXPENSE#],Value_Date, Amount_USd, Amount_LBP, Rate, Total,Gold_Amount, Expense_Type, E.Remarks,S.Account_Balance,S.Account_Balance_Gold,S.ID as [Supplier ID], S.Name as [Supplier] from  Expenses E, Suppliers S where  S.id=E.S_ID and e.delete_flag='0' and e.E_ID =@E_ID and Expense_Type ='Supplier IN' "
            Else

                sql = " select E_ID as [EXPENSE#],Value_Date, Amount_USd, Amount_LBP, Rate, Total, Gold_Amount,Expense_Type, E.Remarks,S.Account_Balance,S.Account_Balance_Gold,S.ID as [Supplier ID], S.Name as [Supplier] from  Expenses E, Suppliers S where  S.id=E.S_ID and value_date between @From and @To and e.delete_flag='0' and Expense_Type ='Supplier IN'  "
            End If
        ElseIf Type = "Expense" Then
            If T_E_ID.Text <> "" Then
                sql = " select E_ID as [EXPENSE#],Value_Date, Amount_USd, Amount_LBP, Rate, Total,Gold_Amount, Expense_Type, E.Remarks,S.Account_Balance,S.Account_Balance_Gold,S.ID as [Supplier ID], S.Name as [Supplier] from  Expenses E, Suppliers S where  S.id=E.S_ID and e.delete_flag='0' and e.E_ID =@E_ID  and Expense_Type <> 'Supplier IN'"
            Else

                sql = " select E_ID as [EXPENSE#],Value_Date, Amount_USd, Amount_LBP, Rate, Total, Gold_Amount,Expense_Type, E.Remarks,S.Account_Balance,S.Account_Balance_Gold,S.ID as [Supplier ID], S.Name as [Supplier] from  Expenses E, Suppliers S where  S.id=E.S_ID and value_date between @From and @To and e.delete_flag='0' and Expense_Type <> 'Supplier IN'"
            End If


        End If

        cmd = New SqlCommand(sql, con)
        ' All three parameters are bound whichever query was chosen; the dates are sent as the
        ' pickers' display text, and the server converts them.
        cmd.Parameters.AddWithValue("@E_ID", T_E_ID.Text)
        cmd.Parameters.AddWithValue("@From", DTP_From.Text)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try
        DG.DataSource = DT
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Column 0 acts as the delete button, and the grid's last row is never acted on.
        If e.ColumnIndex = 0 AndAlso DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            Dim a = MsgBox("Are you sure you want to Delete the Expense Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
            If a = vbYes Then
                Dim C_ID As String
                Dim Debit_Dollar As String
                Dim Debit_Gold As String
                Dim Prev_Balance_Dollar As String
                Dim Prev_Balance_Gold As String
                Dim Balance_after_Dollar As String
                Dim Balance_after_Gold As String
                Dim EXPENSE As String

                ' Soft delete: the row stays in Expenses, stamped with the logged-in user's name
                ' in upper case and the current time as text.
                sql = " update Expenses set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where E_id= @E_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@E_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                ' One transaction covers the flag update, the statement insert and the balance
                ' update, so a failure in any of them leaves none applied.
                Dim tr As SqlTransaction = con.BeginTransaction()
                Try
                cmd.Transaction = tr
                cmd.ExecuteNonQuery()


                ' Grid indices sit one place after the select list: 1 is EXPENSE#, 6 Total, 7
                ' Gold_Amount, 10 and 11 the supplier's dollar and gold balances, and 12 Supplier
                ' ID. These balances are as of the last search and are not reread.
                Prev_Balance_Dollar = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
                Prev_Balance_Gold = DG.Item(11, DG.SelectedRows(0).Index).Value.ToString
                Debit_Dollar = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
                Debit_Gold = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
                ' Blank amounts become "0" so the subtractions below and the later CDbl calls have
                ' a number to convert.
                If Debit_Dollar = "" Then Debit_Dollar = "0"
                If Debit_Gold = "" Then Debit_Gold = "0"

                ' The strings are converted to numbers implicitly for the subtraction; for
                ' example, a gold balance of 50 and a Gold_Amount of 12 give 38, which is stored
                ' back as text.
                Balance_after_Gold = Prev_Balance_Gold - Debit_Gold
                Balance_after_Dollar = Prev_Balance_Dollar - Debit_Dollar
                C_ID = DG.Item(12, DG.SelectedRows(0).Index).Value.ToString

                EXPENSE = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString

                ' Records the reversal as a debit with zero credit, reference 'DELETE EXPENSE',
                ' priority '7' and R_ID set to the expense number.
                sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Prev_Balance_Dollar,@Balance_After_Dollar,@Debit_Gold,'0',@Prev_Balance_Gold,@Balance_After_Gold,'DELETE EXPENSE',@S_ID,@R_ID,'7')"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Debit_Dollar", Debit_Dollar)
                cmd.Parameters.AddWithValue("@Prev_Balance_Dollar", Prev_Balance_Dollar)
                cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_after_Dollar)
                cmd.Parameters.AddWithValue("@Debit_Gold", Debit_Gold)
                cmd.Parameters.AddWithValue("@Prev_Balance_Gold", Prev_Balance_Gold)
                cmd.Parameters.AddWithValue("@Balance_After_Gold", Balance_after_Gold)
                cmd.Parameters.AddWithValue("@S_ID", C_ID)
                cmd.Parameters.AddWithValue("@R_ID", EXPENSE)
                cmd.Transaction = tr
                cmd.ExecuteNonQuery()

                ' Applies the same debits to the stored balances with arithmetic on the server, so
                ' the result starts from the current column values rather than from the grid's.
                sql = " Update Suppliers set Account_Balance = Account_Balance - @Debit_Dollar,Account_Balance_Gold = Account_Balance_Gold - @Debit_Gold where ID=@S_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Debit_Dollar", CDbl(Debit_Dollar))
                cmd.Parameters.AddWithValue("@Debit_Gold", CDbl(Debit_Gold))
                cmd.Parameters.AddWithValue("@S_ID", C_ID)
                cmd.Transaction = tr
                cmd.ExecuteNonQuery()
                tr.Commit()
                Catch
                ' Rethrows after the rollback, so the original error propagates and the grid is
                ' not refreshed.
                tr.Rollback()
                Throw
                Finally
                con.Close()
                End Try

                ' Reruns the search with the current filter so the deleted row drops out, since
                ' its delete_flag is now '1'.
                B_Search_Expense_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Close()
    End Sub
End Class
