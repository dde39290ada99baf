' Shows a supplier's statement for a date range and prepares it for printing. The caller sets Type
' before the form loads. "Non-Stock" hides the gram (gold) controls and limits searching and
' printing to the dollar columns; any other value adds the gram columns. Searching fills the grid
' DG from Supplier_Statement and totals its debit, credit and balance. Printing then reads those
' same grid cells and text boxes, so a search has to run before a print. Every command shares the
' one connection field con, which is opened and closed around each call.
Imports System
Imports System.Data
Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Accounts_Supplier_Statement
    Dim sql As String
    ''' <summary>
    ''' Created in the load handler. Every handler below opens and closes this same connection
    ''' around each command, because opening a SqlConnection that is already open throws.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Set by the caller before the form loads. Only the exact string "Non-Stock" selects the
    ''' dollar-only layout; every other value, Nothing included, selects the dollar-and-gram layout.
    ''' </summary>
    Public Type As String
    Private Sub Frm_Accounts_Supplier_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        ' Picks the first appSettings entry by position, not by key, so adding an entry ahead of
        ' it in the config file changes which database the form uses.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' Hides the gram labels and boxes, which the non-stock search never fills.
        If Type = "Non-Stock" Then
            L_balance.Visible = False
            L_Credit.Visible = False
            L_Debit.Visible = False
            L_Gold.Visible = False
            T_Account_Gold.Visible = False
            T_Total_Balance_g.Visible = False
            T_Total_Credit_g.Visible = False
            T_Total_Debit_g.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Marking each key press as handled discards the typed character. When this handler is
    ''' attached to the box, only the search handler writes the total.
    ''' </summary>
    Private Sub T_Total_Debit_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub T_Total_Credit_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    Private Sub T_Total_Balance_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Any non-empty text goes through CDbl, so text that is not a number also throws. The caller's
    ''' Catch then stops the totals at the rows already added.
    ''' </summary>
    Private Function Cell_Amount(v As Object) As Double
        ' An empty amount counts as 0. The blank new row still throws.
        If IsDBNull(v) OrElse v.ToString = "" Then Return 0
        Return CDbl(v.ToString)
    End Function

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        If Type = "Non-Stock" Then
            ' Expense entries are joined to Expenses to take their remarks, and all other entries
            ' take Remarks from the statement row. UNION ALL keeps both sets without removing
            ' duplicates, and ORDER BY sorts the combined rows by statement id. Column order
            ' matters: the totals and the print loop read cells by position, with 3 and 4 for
            ' dollar debit and credit, 5 and 6 for the balances and 7 for the remark.
            sql = " select  st.Entry_date ,Reference,R_ID as [REF#],DEBIT_DOLLAR,CREDIT_DOLLAR,BALANCE_BEFORE_DOLLAR,BALANCE_AFTER_DOLLAR,E.Remarks,st.id  From Supplier_Statement st, Expenses E   " &
"Where st.reference='EXPENSE' and st.R_ID=E.E_id and st.S_id =@S_ID " &
"and st.Entry_DATE between @DateFrom and @DateTo  " &
"Union all " &
"select  st.Entry_date ,Reference,R_ID as [REF#],DEBIT_DOLLAR,CREDIT_DOLLAR,BALANCE_BEFORE_DOLLAR,BALANCE_AFTER_DOLLAR,Remarks,St.id  From Supplier_Statement st   " &
"Where st.reference<>'EXPENSE' and S_id =@S_ID " &
"and Entry_DATE between @DateFrom and @DateTo" &
" ORDER BY st.id ASC "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
            ' The range is sent as dates and includes the whole To day through 11:59:59 PM, because
            ' BETWEEN includes both ends.
            cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            Try
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            ' Binding replaces the grid's columns with those of dt, so the positions used below
            ' follow the select list.
            DG.DataSource = dt


            ' Hides BALANCE_BEFORE_DOLLAR from view only. The print loop still reads that cell's
            ' value at position 5.
            DG.Columns(5).Visible = False

            DG.Visible = True
            ' The totals restart at 0 on each search, so a second search does not add onto the
            ' first.
            T_Total_Debit.Text = "0"
            T_Total_Credit.Text = "0"
            T_Total_Balance.Text = "0"

            ' The loop stops one short of Rows.Count, so it skips the grid's blank new row. With
            ' no matches it throws on that blank row, and the Catch leaves the totals at 0. An
            ' empty cell counts as 0.
            Dim i As Int16
            Try
                i = 0
                Do
                    ' The running total lives as text in the box and is parsed back on each step.
                    ' With two rows of debit 100 and 50 and credit 0 and 30, debit goes "0",
                    ' "100", "150" and credit goes "0", "0", "30".
                    T_Total_Debit.Text = CDbl(T_Total_Debit.Text) + Cell_Amount(DG.Item(3, i).Value)
                    T_Total_Credit.Text = CDbl(T_Total_Credit.Text) + Cell_Amount(DG.Item(4, i).Value)
                    i += 1
                Loop Until i = DG.Rows.Count - 1
            Catch

            End Try
            ' Subtracting the two Text values relies on Visual Basic converting numeric strings to
            ' Double. With the example totals it gives 150 - 30 = 120, computed from the raw sums
            ' before any formatting.
            T_Total_Balance.Text = T_Total_Debit.Text - T_Total_Credit.Text

            ' The "Standard" format adds thousand separators and two decimals, so 120 shows as
            ' 120.00 and 1500 as 1,500.00. T_Account is reformatted here too, though this handler
            ' never computes it.
            T_Total_Balance.Text = Format(T_Total_Balance.Text, "Standard")
            T_Total_Debit.Text = Format(T_Total_Debit.Text, "Standard")
            T_Total_Credit.Text = Format(T_Total_Credit.Text, "Standard")
            T_Account.Text = Format(T_Account.Text, "Standard")

        Else
            ' This is the same statement as the non-stock query plus the four gram columns at
            ' positions 7 to 10. Non-expense rows get an empty remark, so the remark sits at
            ' position 11, and the print loop for this branch does not send it.
            sql = " select  st.Entry_date ,Reference,R_ID as [REF#],DEBIT_DOLLAR,CREDIT_DOLLAR,BALANCE_BEFORE_DOLLAR,BALANCE_AFTER_DOLLAR,DEBIT_GRAMS,CREDIT_GRAMS,BALANCE_BEFORE_GRAMS,BALANCE_AFTER_GRAMS,E.Remarks,st.id  From Supplier_Statement st, Expenses E   " &
"Where st.reference='EXPENSE' and st.R_ID=E.E_id and st.S_id =@S_ID " &
"and st.Entry_DATE between @DateFrom and @DateTo  " &
"Union all " &
"select  st.Entry_date ,Reference,R_ID as [REF#],DEBIT_DOLLAR,CREDIT_DOLLAR,BALANCE_BEFORE_DOLLAR,BALANCE_AFTER_DOLLAR,DEBIT_GRAMS,CREDIT_GRAMS,BALANCE_BEFORE_GRAMS,BALANCE_AFTER_GRAMS,'',St.id  From Supplier_Statement st   " &
"Where st.reference<>'EXPENSE' and S_id =@S_ID " &
"and Entry_DATE between @DateFrom and @DateTo" &
" ORDER BY st.id ASC "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
            cmd.Parameters.AddWithValue("@DateFrom", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@DateTo", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt
            DG.Visible = True
            T_Total_Debit.Text = "0"
            T_Total_Credit.Text = "0"
            T_Total_Balance.Text = "0"
            ' The gram totals restart at 0 alongside the dollar ones.
            T_Total_Debit_g.Text = "0"
            T_Total_Credit_g.Text = "0"
            T_Total_Balance_g.Text = "0"
            Dim i As Int16
            Try
                i = 0
                Do
                    T_Total_Debit.Text = CDbl(T_Total_Debit.Text) + Cell_Amount(DG.Item(3, i).Value)
                    T_Total_Credit.Text = CDbl(T_Total_Credit.Text) + Cell_Amount(DG.Item(4, i).Value)

                    ' Gram debit and credit come from cells 7 and 8 in the same loop. A
                    ' non-numeric gram cell therefore stops both the dollar and gram totals at
                    ' that row.
                    T_Total_Debit_g.Text = CDbl(T_Total_Debit_g.Text) + Cell_Amount(DG.Item(7, i).Value)
                    T_Total_Credit_g.Text = CDbl(T_Total_Credit_g.Text) + Cell_Amount(DG.Item(8, i).Value)
                    i += 1
                Loop Until i = DG.Rows.Count - 1
            Catch

            End Try
            T_Total_Balance.Text = T_Total_Debit.Text - T_Total_Credit.Text

            T_Total_Balance.Text = Format(T_Total_Balance.Text, "Standard")
            T_Total_Debit.Text = Format(T_Total_Debit.Text, "Standard")
            T_Total_Credit.Text = Format(T_Total_Credit.Text, "Standard")
            T_Account.Text = Format(T_Account.Text, "Standard")

            ' The gram balance is grams debit minus grams credit, worked the same way as the
            ' dollar balance before formatting.
            T_Total_Balance_g.Text = T_Total_Debit_g.Text - T_Total_Credit_g.Text
            T_Total_Balance_g.Text = Format(T_Total_Balance_g.Text, "Standard")
            T_Total_Debit_g.Text = Format(T_Total_Debit_g.Text, "Standard")
            T_Total_Credit_g.Text = Format(T_Total_Credit_g.Text, "Standard")
            T_Account_Gold.Text = Format(T_Account_Gold.Text, "Standard")

        End If
    End Sub

    Private Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click
        If Type = "Non-Stock" Then
            ' Both print tables are emptied first, so they hold only this statement. Each truncate
            ' runs as its own command, so a later failing insert leaves them empty or partly
            ' filled.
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
            Try
                ' One header row carries the supplier, the totals as formatted in the text boxes,
                ' and the two date bounds as the pickers' display text. In this branch the gram
                ' values are whatever the hidden gram boxes hold.
                sql = "insert into Z_Statement (Client_ID,NAME,Account_Balance,Balance,Account_Balance_Gold,
                    Debit_g,Credit_g,Balance_g,date_from,date_to) values (@Client_ID,@NAME,
                        @Account_Balance,@Balance,@Account_Balance_Gold,@Debit_g,@Credit_g,@Balance_g,@date_from,@date_to)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", T_S_ID.Text)
                cmd.Parameters.AddWithValue("@NAME", T_NAME.Text)
                cmd.Parameters.AddWithValue("@Account_Balance", T_Account.Text)
                cmd.Parameters.AddWithValue("@Balance", T_Total_Balance.Text)
                cmd.Parameters.AddWithValue("@Account_Balance_Gold", T_Account_Gold.Text)
                cmd.Parameters.AddWithValue("@Debit_g", T_Total_Debit_g.Text)
                cmd.Parameters.AddWithValue("@Credit_g", T_Total_Credit_g.Text)
                cmd.Parameters.AddWithValue("@Balance_g", T_Total_Balance_g.Text)
                cmd.Parameters.AddWithValue("@date_from", DTP_From.Text)
                cmd.Parameters.AddWithValue("@date_to", DTP_TO.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' As in the totals, the loop ends one short of Rows.Count to skip the blank new
                ' row. With two data rows Count is 3, so i takes 0 and 1. With no data rows, i = 0
                ' reads the blank row, ToString throws, and the bare Catch drops it. The header
                ' row remains and the print form still opens.
                Dim i As Int16
                i = 0
                Do
                    ' One detail row is inserted per grid row, in grid order, each through a fresh
                    ' command.
                    sql = "insert into Z_Statement_DETAILS (Entry_Date,INV_REC,Debit,Credit,balance_before,balance_after,Notes) values (@Entry_Date,@INV_REC,@Debit,@Credit,@balance_before,@balance_after,@Notes)"

                    cmd = New SqlCommand(sql, con)
                    ' The entry date is sent as the cell's DateTime text in the current culture,
                    ' not as a date value.
                    cmd.Parameters.AddWithValue("@Entry_Date", DG.Item(0, i).Value.ToString)
                    ' Reference and REF# are joined, so a row with Reference EXPENSE and REF# 17
                    ' becomes "EXPENSE / 17".
                    cmd.Parameters.AddWithValue("@INV_REC", DG.Item(1, i).Value.ToString & " / " & DG.Item(2, i).Value.ToString)
                    ' Amounts are reformatted to "Standard", so a cell holding 1500 is stored as
                    ' 1,500.00.
                    cmd.Parameters.AddWithValue("@Debit", Format(DG.Item(3, i).Value.ToString, "Standard"))
                    cmd.Parameters.AddWithValue("@Credit", Format(DG.Item(4, i).Value.ToString, "Standard"))
                    cmd.Parameters.AddWithValue("@balance_before", Format(DG.Item(5, i).Value.ToString, "Standard"))
                    cmd.Parameters.AddWithValue("@balance_after", Format(DG.Item(6, i).Value.ToString, "Standard"))
                    ' In the non-stock grid, column 7 holds the remark.
                    cmd.Parameters.AddWithValue("@Notes", DG.Item(7, i).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    i += 1
                Loop Until i = DG.Rows.Count - 1
            Catch ex As SqlException
                ' Closes the connection left open by the failed command, so the next Open on this
                ' form does not throw.
                con.Close()
                MsgBox(ex.Message)
                Exit Sub
            Catch
            End Try
            ' The print form opens once every row is staged. A failed insert stops before this
            ' point; any other error is still dropped by the bare Catch.
            Frm_Print_Supplier_Statement_Other_Accounts.Show()
        Else
            ' The stock branch empties and refills the same two tables, adding the gram columns to
            ' each detail row.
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
            Try
                sql = "insert into Z_Statement (Client_ID,NAME,Account_Balance,Balance,Account_Balance_Gold,
                    Debit_g,Credit_g,Balance_g,date_from,date_to) values (@Client_ID,@NAME,
                        @Account_Balance,@Balance,@Account_Balance_Gold,@Debit_g,@Credit_g,@Balance_g,@date_from,@date_to)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Client_ID", T_S_ID.Text)
                cmd.Parameters.AddWithValue("@NAME", T_NAME.Text)
                cmd.Parameters.AddWithValue("@Account_Balance", T_Account.Text)
                cmd.Parameters.AddWithValue("@Balance", T_Total_Balance.Text)
                cmd.Parameters.AddWithValue("@Account_Balance_Gold", T_Account_Gold.Text)
                cmd.Parameters.AddWithValue("@Debit_g", T_Total_Debit_g.Text)
                cmd.Parameters.AddWithValue("@Credit_g", T_Total_Credit_g.Text)
                cmd.Parameters.AddWithValue("@Balance_g", T_Total_Balance_g.Text)
                cmd.Parameters.AddWithValue("@date_from", DTP_From.Text)
                cmd.Parameters.AddWithValue("@date_to", DTP_TO.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                Dim i As Int16
                i = 0
                Do
                    ' Cells 7 to 10 carry the gram amounts, formatted like the dollar ones.
                    sql = "insert into Z_Statement_DETAILS (Entry_Date,INV_REC,Debit,Credit,balance_before,balance_after,Debit_G,Credit_G,balance_before_G,balance_after_G) values (@Entry_Date,@INV_REC,@Debit,@Credit,@balance_before,@balance_after,@Debit_G,@Credit_G,@balance_before_G,@balance_after_G)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_Date", DG.Item(0, i).Value.ToString)
                    cmd.Parameters.AddWithValue("@INV_REC", DG.Item(1, i).Value.ToString & " / " & DG.Item(2, i).Value.ToString)
                    cmd.Parameters.AddWithValue("@Debit", Format(DG.Item(3, i).Value.ToString, "Standard"))
                    cmd.Parameters.AddWithValue("@Credit", Format(DG.Item(4, i).Value.ToString, "Standard"))
                    cmd.Parameters.AddWithValue("@balance_before", Format(DG.Item(5, i).Value.ToString, "Standard"))
                    cmd.Parameters.AddWithValue("@balance_after", Format(DG.Item(6, i).Value.ToString, "Standard"))
                    cmd.Parameters.AddWithValue("@Debit_G", Format(DG.Item(7, i).Value.ToString, "Standard"))
                    cmd.Parameters.AddWithValue("@Credit_G", Format(DG.Item(8, i).Value.ToString, "Standard"))
                    cmd.Parameters.AddWithValue("@balance_before_G", Format(DG.Item(9, i).Value.ToString, "Standard"))
                    cmd.Parameters.AddWithValue("@balance_after_G", Format(DG.Item(10, i).Value.ToString, "Standard"))
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    i += 1
                Loop Until i = DG.Rows.Count - 1
            Catch ex As SqlException
                con.Close()
                MsgBox(ex.Message)
                Exit Sub
            Catch
            End Try

            ' As in the non-stock branch, a failed insert stops before this opens.
            Frm_Print_Supplier_Statement.Show()

        End If
    End Sub

    ''' <summary>
    ''' Closes the form and leaves the print tables as they are.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
