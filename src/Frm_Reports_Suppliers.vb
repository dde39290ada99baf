' Lists suppliers of type Stock or Non-Stock from the Suppliers table, filtered by a name or
' mobile search term and optionally limited to positive balances, and totals their cash and gold
' balances. The Search button writes the query text into the shared sql field, load_grid runs it
' into the grid and sums the totals, and check_DG enables printing only when rows came back.
' Printing copies the grid rows and totals into the Z_Clients table and then opens the print form,
' so it relies on a search having filled the grid first.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Reports_Suppliers
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Private Sub Frm_Reports_Suppliers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The first appSettings entry is used as the connection string. This one connection object
        ' is opened and closed around every command on the form.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' This runs before any search, so the print button starts out disabled.
        Call check_DG()
    End Sub
    Private Sub CB_QTY_Greater_Zero_CheckedChanged(sender As Object, e As EventArgs) Handles CB_QTY_Greater_Zero.CheckedChanged

        ' The two boxes work as a pair: changing one sets the other to the opposite state, so
        ' exactly one stays checked. The nested handler call stops because it assigns a value the
        ' box already has.
        If CB_QTY_Greater_Zero.Checked = True Then
            CB_Qty_All.Checked = False
        Else
            CB_Qty_All.Checked = True
        End If
    End Sub
    Private Sub CB_Qty_All_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Qty_All.CheckedChanged
        If CB_Qty_All.Checked = True Then
            CB_QTY_Greater_Zero.Checked = False
        Else
            CB_QTY_Greater_Zero.Checked = True
        End If
    End Sub
    Private Sub Frm_Reports_Suppliers_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 39 is the single quote. It is swallowed here and in the search box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    Sub check_DG()
        ' A row count of one is treated as no results, since the only row left is taken to be the
        ' grid's blank entry row.
        If DG.RowCount = 1 Then
            B_Print_Report.Enabled = False
        Else
            B_Print_Report.Enabled = True
        End If

    End Sub
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        ' When this radio button is unchecked, the Non-Stock branch runs. The "all" queries sort
        ' by name. The positive-balance queries keep suppliers whose cash or gold balance is above
        ' zero, and they sort by ID. An empty search term makes both LIKE patterns match every
        ' supplier.
        If RB_Supplier_IN.Checked = True Then
            'For Supplier

            If CB_Qty_All.Checked = True Then
                sql = " select  id as [Supplier ID],Name as [NAME],account_balance as [Balance $],account_balance_Gold as [Balance Gold],mobile,email,address,Last_Transaction,MOF,REMARKS from Suppliers where Type='Stock' and(Name like N'%' + @LookUp + N'%'  or Mobile like  N'%' + @LookUp + N'%') and delete_flag='0' order by Name asc "


            Else
                sql = " select  id as [Supplier ID],Name as [NAME],account_balance as [Balance $],account_balance_Gold as [Balance Gold],mobile,email,address,Last_Transaction,MOF,REMARKS from Suppliers  where Type='Stock' and(Name like N'%' + @LookUp + N'%' or Mobile like  N'%' + @LookUp + N'%') and (account_balance >0 or account_balance_Gold >0)  and delete_flag='0' ORDER BY ID ASC"

            End If
        Else
            '-----------------------------------------------------------------------------------------------------------------------
            'For Non Stock
            If CB_Qty_All.Checked = True Then
                sql = " select  id as [Supplier ID],Name as [NAME],account_balance as [Balance $],account_balance_Gold as [Balance Gold],mobile,email,address,Last_Transaction,MOF,REMARKS from Suppliers where Type='Non-Stock' and(Name like N'%' + @LookUp + N'%'  or Mobile like  N'%' + @LookUp + N'%') and delete_flag='0' order by Name asc "


            Else
                sql = " select  id as [Supplier ID],Name as [NAME],account_balance as [Balance $],account_balance_Gold as [Balance Gold],mobile,email,address,Last_Transaction,MOF,REMARKS from Suppliers  where Type='Non-Stock' and(Name like N'%' + @LookUp + N'%' or Mobile like  N'%' + @LookUp + N'%') and (account_balance >0 or account_balance_Gold >0)  and delete_flag='0' ORDER BY ID ASC"

            End If
        End If
        Call load_grid()
        Call check_DG()
    End Sub
    Sub load_grid()
        cmd = New SqlCommand(sql, con)
        ' The search text is sent as a parameter, so it never becomes part of the query text
        ' itself.
        cmd.Parameters.AddWithValue("@LookUp", T_LookUp.Text)
        adp = New SqlDataAdapter(cmd)
        Dim tbl As New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl)
        Finally
            con.Close()
        End Try
        DG.DataSource = tbl
        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"
        End With
        ' Clears the default selection highlight on the first row.
        DG.Rows(0).Selected = False
        T_Total.Text = "0"
        T_Total_Gold.Text = "0"

        Try

            ' Column 2 is Balance $ and column 3 is Balance Gold, and null cells count as zero.
            ' The running total is kept as text and parsed again for each row, so 100.5 then 200
            ' gives "100.5" and then "300.5". If a row's cells can't be converted, the empty Catch
            ' ends the loop and keeps the totals summed so far.
            Dim j As Int16 = 0
            Do
                DG.Rows(j).DefaultCellStyle.BackColor = Color.White
                DG.Rows(j).Height = 29
                DG.Rows(j).DefaultCellStyle.ForeColor = Color.Black
                T_Total.Text = CDbl(T_Total.Text) + If(IsDBNull(DG.Item(2, j).Value), 0, CDbl(DG.Item(2, j).Value.ToString))
                T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + If(IsDBNull(DG.Item(3, j).Value), 0, CDbl(DG.Item(3, j).Value.ToString))

                j += 1
            Loop Until j = DG.Rows.Count
        Catch
        End Try

        T_Total.Text = Format(T_Total.Text, "Standard")
        T_Total_Gold.Text = Format(T_Total_Gold.Text, "Standard")
    End Sub
    Private Sub T_LookUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_LookUp.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub B_Print_Report_Click(sender As Object, e As EventArgs) Handles B_Print_Report.Click
        Try
            'Delete Old data
            sql = " delete Z_Clients"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Dim r As Int16 = 0
            Do

                sql = "insert into Z_Clients (Client_ID,Name,account_balance,account_balance_Gold,mobile,email,address,Active_Date,total,Total_Gold) values (@Client_ID,@Name,@account_balance,@account_balance_Gold,@mobile,@email,@address,@Active_Date,@total,@Total_Gold)"
                cmd = New SqlCommand(sql, con)
                ' Grid columns are copied by position: supplier ID, name, both balances, mobile,
                ' email, address, and Last_Transaction into Active_Date. MOF and REMARKS are not
                ' staged. Each row also carries the same formatted grand totals.
                cmd.Parameters.AddWithValue("@Client_ID", DG.Item(0, r).Value.ToString)
                cmd.Parameters.AddWithValue("@Name", DG.Item(1, r).Value.ToString)
                cmd.Parameters.AddWithValue("@account_balance", DG.Item(2, r).Value.ToString)
                cmd.Parameters.AddWithValue("@account_balance_Gold", DG.Item(3, r).Value.ToString)
                cmd.Parameters.AddWithValue("@mobile", DG.Item(4, r).Value.ToString)
                cmd.Parameters.AddWithValue("@email", DG.Item(5, r).Value.ToString)
                cmd.Parameters.AddWithValue("@address", DG.Item(6, r).Value.ToString)
                cmd.Parameters.AddWithValue("@Active_Date", DG.Item(7, r).Value.ToString)
                cmd.Parameters.AddWithValue("@total", T_Total.Text)
                cmd.Parameters.AddWithValue("@Total_Gold", T_Total_Gold.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                r += 1
            Loop Until r = DG.Rows.Count
        Catch ex As SqlException
            con.Close()
            MsgBox(ex.Message)
            Exit Sub
        Catch
        End Try
        ' The print form opens once staging stops at the blank new row.
        Frm_Print_Suppliers.Show()

    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
