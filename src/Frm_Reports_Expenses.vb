' Builds an expense report form that lists expense rows between two picked dates, totals their USD
' and gold amounts, and can copy the listed rows into the Z_Expenses table before opening the
' print form. The load event fills the expense-type combo from Setup_expense. The search button
' builds the SQL text in the shared sql field, and load_grid runs it on the shared connection to
' fill the DG grid. The radio buttons switch between a fixed "Supplier IN" type with a category
' filter and a free expense-type choice. A separate button replaces the grid with per-supplier
' sums.
Imports System.Configuration
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Public Class Frm_Reports_Expenses
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String

    Private Sub Frm_Reports_Expenses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New System.Data.SqlClient.SqlConnection
        ' The connection string is the first entry in appSettings, whatever its key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        '***********************************LOAD COMBO BOX EXPENSE DETAILS*****************************************
        sql = " select expense FROM Setup_expense order by expense asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_DROP.DataSource = dt

        Try
            Dim i As Int16 = 0
            ' The loop reads cell 0 before it checks the row count, so an empty Setup_expense
            ' table throws on the first read, the catch swallows it, and the combo stays empty.
            Do
                CB_Expense_Type.Items.Add(DG_DROP.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_DROP.Rows.Count

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CB_Expense_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Expense_Type.KeyPress
        ' Keystrokes with character code 39 (the apostrophe) are swallowed, so the combo text
        ' never contains one.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' With no type chosen, every type except "Supplier IN" is listed. With a type chosen, only
        ' that type is listed, including "Supplier IN" when the radio has set it.
        If CB_Expense_Type.Text = "" Then
            sql = " select E_ID as [EXPENSE#],Value_Date, Amount_USd, Amount_LBP, Rate, Total,Gold_Amount, Expense_Type, E.Remarks ,S.Name from " _
            & " Expenses E, Suppliers S where   e.S_ID=S.ID  and expense_type <> 'Supplier IN' and value_date between '" & DTP_From.Text & "' and '" & DTP_TO.Text & "'" _
            & " and e.delete_flag='0'"
        Else
            sql = " select E_ID as [EXPENSE#],Value_Date, Amount_USd, Amount_LBP, Rate, Total,Gold_Amount, Expense_Type, E.Remarks ,S.Name from " _
             & " Expenses E, Suppliers S where e.S_ID=S.ID and value_date between '" & DTP_From.Text & "' and '" & DTP_TO.Text & "' and expense_type=@Expense_Type" _
             & " and e.delete_flag='0'"
        End If
        ' Both parameters are always added in load_grid, so the category filter only needs to be
        ' appended to the text when a category is set.
        If CB_Category.Text <> "" Then sql &= " and Category =@Category "
        load_grid()
    End Sub
    Sub load_grid()
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Expense_Type", CB_Expense_Type.Text)
        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = ("DG1")
        End With
        DG.Rows(0).Selected = False

        T_Total_USD.Text = "0"
        T_Total_Grams.Text = "0"
        Try
            Dim i As Int16 = 0
            Do
                ' Column 5 is Total and column 6 is Gold_Amount in the select order. The loop
                ' stops one row short of Rows.Count. Any cell that fails to convert ends the
                ' summing early, keeping the totals reached so far.
                T_Total_USD.Text = CDbl(T_Total_USD.Text) + CDbl(DG.Item(5, i).Value.ToString)
                T_Total_Grams.Text = CDbl(T_Total_Grams.Text) + CDbl(DG.Item(6, i).Value.ToString)
                i = i + 1
            Loop Until i = DG.Rows.Count - 1

        Catch ex As Exception

        End Try

        ' Example: totals of 10 and 2.5 add up to 12.5, which "Standard" formats as "12.50".
        T_Total_USD.Text = Format(T_Total_USD.Text, "Standard")
        T_Total_Grams.Text = Format(T_Total_Grams.Text, "Standard")
    End Sub
    Private Sub B_Print_Report_Click(sender As Object, e As EventArgs) Handles B_Print_Report.Click
        ' The per-supplier grid from Button1 has only three columns, so this check stops printing
        ' until a detail search has filled the grid again.
        If DG.Columns.Count < 9 Then Exit Sub
        ' Z_Expenses is emptied first, so it only holds the rows of the current print.
        sql = " delete Z_Expenses"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim i As Int16 = 0
        ' Each grid row except the last becomes one Z_Expenses row. Every row repeats the same
        ' date range and grand totals.
        Do While i < DG.Rows.Count - 1
            sql = "insert into Z_Expenses (E_ID, Date,Amount,Gold_Amount,Expense_Type,Remarks,Date_From,Date_To,Total,Total_Grams) values (@E_ID,@Date,@Amount,@Gold_Amount,@Expense_Type" _
            & ",@Remarks ,@Date_From,@Date_To,@Total,@Total_Grams)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@E_ID", DG.Item(0, i).Value.ToString)
            cmd.Parameters.AddWithValue("@Date", DG.Item(1, i).Value.ToString)
            cmd.Parameters.AddWithValue("@Amount", DG.Item(5, i).Value.ToString)
            cmd.Parameters.AddWithValue("@Gold_Amount", DG.Item(6, i).Value.ToString)
            cmd.Parameters.AddWithValue("@Expense_Type", DG.Item(7, i).Value.ToString)
            cmd.Parameters.AddWithValue("@Remarks", DG.Item(8, i).Value.ToString)
            cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text)
            cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text)
            cmd.Parameters.AddWithValue("@Total", T_Total_USD.Text)
            cmd.Parameters.AddWithValue("@Total_Grams", T_Total_Grams.Text)
            ' The Finally closes the connection even when an insert throws, so the next Open in
            ' the loop does not fail on an already-open connection.
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            i = i + 1
        Loop

        Frm_Print_Expenses.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub RB_Supplier_IN_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Supplier_IN.CheckedChanged
        check_RB()
    End Sub

    Private Sub RB_OE_CheckedChanged(sender As Object, e As EventArgs) Handles RB_OE.CheckedChanged
        check_RB()
    End Sub

    Sub check_RB()
        ' Choosing "Supplier IN" fixes the type text that the search will filter on and shows the
        ' category filter. The other choice clears both texts, so neither filter applies.
        If RB_Supplier_IN.Checked Then
            CB_Expense_Type.Text = "Supplier IN"
            CB_Expense_Type.Visible = False
            L_Expense_Type.Visible = False
            L_Category.Visible = True
            CB_Category.Visible = True
        Else
            CB_Expense_Type.Text = ""
            CB_Expense_Type.Visible = True
            L_Expense_Type.Visible = True
            L_Category.Visible = False
            CB_Category.Visible = False
            CB_Category.Text = ""
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Sums Total and Gold_Amount per supplier name over the date range, across all expense
        ' types, and replaces the detail grid.
        sql = " select S.Name,Sum(Total) as [Total USD],Sum(Gold_Amount)as [Total Gold]   " _
        & " from  Expenses E, Suppliers S where e.S_ID=S.ID and value_date between '" & DTP_From.Text & "' and '" & DTP_TO.Text & "' " _
        & " and e.delete_flag='0' " _
        & " Group by S.Name"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
    End Sub
End Class
