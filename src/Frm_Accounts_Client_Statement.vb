' Shows a client's account movements between two dates in a grid, totals the debits and credits,
' and can print the result. The search handler reads CLIENT_STATEMENT rows into the grid and
' derives the totals and the balance. The print handler then copies the header fields and the grid
' rows into the Z_Statement and Z_Statement_DETAILS tables. The printed statement is built from
' those two tables. Each database step opens and closes the one shared connection, which the Load
' handler creates.
Imports System.Data.SqlClient
Imports SyriLix.Cls_Print_Control
Public Class Frm_Accounts_Client_Statement
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Int32
    Public Receiver As String

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting Handled drops every typed character, so the user cannot type into the total box,
    ''' though code can still set its text.
    ''' </summary>
    Private Sub T_Total_Debit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Debit.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Total_Credit_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Credit.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Total_Balance_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Balance.KeyPress
        e.Handled = True
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' The column order here fixes the grid indexes used below: 0 date, 1 reference, 2 REF#, 3
        ' debit, 4 credit, 5 balance before, 6 balance after. Ordering by ID lists entries in the
        ' order they were stored.
        sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT,CREDIT,BALANCE_BEFORE,BALANCE_AFTER,REMARKS from CLIENT_STATEMENT where  c_id =@C_ID and Entry_DATE between @DATE_FROM and @DATE_TO ORDER BY ID ASC "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", T_Client_ID.Text)
        cmd.Parameters.AddWithValue("@DATE_FROM", DTP_From.Value.Date)
        ' The bounds make both dates whole days, so entries late on the TO date are still
        ' included.
        cmd.Parameters.AddWithValue("@DATE_TO", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))

        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' The grid is bound to the table that Fill loaded. The width and visibility settings below
        ' use the column indexes from the query.
        DG.DataSource = dt
        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG11"
            DG.Columns(0).Width = 220
            DG.Columns(1).Width = 200
            DG.Columns(2).Width = 80
            DG.Columns(3).Width = 200
            DG.Columns(4).Width = 200
            ' BALANCE_BEFORE is hidden in the grid. It stays in the table, and printing still
            ' reads it.
            DG.Columns(5).Visible = False
            DG.Columns(6).Width = 200
        End With
        DG.Visible = True
        T_Total_Debit.Text = "0"
        T_Total_Credit.Text = "0"
        T_Total_Balance.Text = "0"
        ' When the grid has no rows, the first DG.Item call throws. The empty Catch then leaves
        ' all three totals at "0". A null cell ends the summing in the same way.
        Try
            Dim d As Int16 = 0
            Do
                T_Total_Debit.Text = CDbl(T_Total_Debit.Text) + CDbl(DG.Item(3, d).Value.ToString)
                T_Total_Credit.Text = CDbl(T_Total_Credit.Text) + CDbl(DG.Item(4, d).Value.ToString)
                DG.Rows(d).DefaultCellStyle.BackColor = Color.White
                DG.Rows(d).Height = 29
                DG.Rows(d).DefaultCellStyle.ForeColor = Color.Black
                d += 1
            Loop Until d = DG.Rows.Count
        Catch
        End Try
        ' The balance is debit minus credit, using implicit numeric conversion of the texts. For
        ' example, debits of 500 and 200 and one credit of 300 give 700 - 300 = 400.
        T_Total_Balance.Text = (T_Total_Debit.Text) - (T_Total_Credit.Text)
        T_Total_Balance.Text = Format(T_Total_Balance.Text, "Standard")
        T_Total_Debit.Text = Format(T_Total_Debit.Text, "Standard")
        T_Total_Credit.Text = Format(T_Total_Credit.Text, "Standard")
        T_Account.Text = Format(T_Account.Text, "Standard")
    End Sub

    Private Sub Frm_Accounts_Client_Statement_Load(sender As Object, e As EventArgs) Handles Me.Load
        con = New SqlConnection
        ' The connection string is read from the first appSettings entry, whatever its key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' A caller sets Receiver before the form loads. For "Sales Report", the start date moves
        ' back ten days and the search runs right away.
        If Receiver = "Sales Report" Then
            DTP_From.Text = Today.AddDays(-10)
            B_Search_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click
        Try
            ' Both staging tables are emptied first, so the report shows only this statement.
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

            ' Exactly one header row is stored. It takes the form's texts as they are shown,
            ' including the already formatted balances and the date pickers' display text.
            sql = "insert into Z_Statement (Client_ID,NAME,Account_Balance,Balance,date_from,date_to) values (@Client_ID,@NAME,@Account_Balance,@Balance,@date_from,@date_to)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client_ID", T_Client_ID.Text)
            cmd.Parameters.AddWithValue("@NAME", T_NAME.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Account_Balance", T_Account.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Balance", T_Total_Balance.Text.ToUpper)
            cmd.Parameters.AddWithValue("@date_from", DTP_From.Text.ToUpper)
            cmd.Parameters.AddWithValue("@date_to", DTP_TO.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Dim D As Int16 = 0
            Do
                Dim Debit As String = DG.Item(3, D).Value.ToString
                Dim Credit As String = DG.Item(4, D).Value.ToString
                ' A value whose text is exactly "0" is blanked, so the printed column shows
                ' nothing instead of zero.
                If Debit = "0" Then
                    Debit = ""
                End If
                If Credit = "0" Then
                    Credit = ""
                End If
                Debit = Format(Debit, "Standard")
                Credit = Format(Credit, "Standard")

                sql = "insert into Z_Statement_DETAILS (Entry_Date,INV_REC,Debit,Credit,balance_before,balance_after) values (@Entry_Date,@INV_REC,@Debit,@Credit,@balance_before,@balance_after)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", DG.Item(0, D).Value.ToString.ToUpper)
                ' Reference and REF# are joined into one column, with " / " between them.
                cmd.Parameters.AddWithValue("@INV_REC", DG.Item(1, D).Value.ToString.ToUpper & " / " & DG.Item(2, D).Value.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@Debit", Debit)
                cmd.Parameters.AddWithValue("@Credit", Credit)
                cmd.Parameters.AddWithValue("@balance_before", DG.Item(5, D).Value.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@balance_after", Format(DG.Item(6, D).Value.ToString, "Standard"))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                D += 1
            Loop Until D = DG.Rows.Count - 1
            ' The report query reads from both staging tables together. The output goes to the
            ' cashier printer set on Frm_Main.
            Fn_Print_Direct_CR("select * from Z_Statement,Z_Statement_DETAILS ", "Account_Statement", "CR_Client_Mini_Statement.rpt", Frm_Main.Printer_Cashier)
        Catch ex As Exception
            ' Any failure while staging or printing is shown to the user. Rows that were already
            ' inserted stay in the tables until the next print empties them.
            MessageBox.Show(ex.Message)
        Finally
            con.Close()
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Account_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Account.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Client_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Client_ID.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_NAME_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_NAME.KeyPress
        e.Handled = True
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
