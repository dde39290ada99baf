' Finds finished special or maintenance orders in a date range and lets the user revoke one by
' crediting its selling price back against the client. Load builds the shared connection. Search
' picks one of six queries from the radio buttons and the text boxes, then fills DG. Clicking the
' action column of a result runs the reversal in order: read the order's client and selling total,
' read the client's balance, write a statement row, lower the stored balance, set the order to
' Pending. The connection, command and adapter fields are reused by every step, each opening and
' closing the connection itself.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Operations_Return_Special_Maintenance_Order
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    ''' <summary>
    ''' Values carried from the two lookups into the statement insert and the balance update, kept
    ''' as text and converted with CDbl where arithmetic is needed.
    ''' </summary>
    Dim C_ID As String
    Dim ToTal_Selling As String
    Dim Balance_Before As String
    Dim Balance_After As String

    Private Sub Frm_Operations_Return_Special_Maintenance_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The first appSettings entry is taken as the connection string, so the order of entries
        ' in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub


    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        ' The reference box wins over the name box: when a reference is typed, any name or mobile
        ' text is ignored. With both empty only the date range, type, status and delete flag
        ' filter the rows.
        If T_Name_Mobile.Text = "" And T_SO_Reference.Text = "" Then
            If RB_Maintenance_Others.Checked = True Then
                sql = "select p.ID, Entry_Date, C.Name,  Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional, " &
" Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Maintenance Order' and C.ID = p.Client_ID and p.Entry_Date between @From_Date and @To_Date " &
" and  p.delete_flag='0' and status ='Finished'"
            ElseIf RB_Special_Orders.Checked = True Then
                sql = "select p.ID, Entry_Date, C.Name,  Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional, " &
" Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Special Order' and C.ID = p.Client_ID and p.Entry_Date between @From_Date and @To_Date " &
" and  p.delete_flag='0' and status ='Finished'"
            End If

        ElseIf T_SO_Reference.Text <> "" Then
            If RB_Maintenance_Others.Checked = True Then
                sql = "select p.ID, Entry_Date, C.Name,  Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional, " &
" Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Maintenance Order' and C.ID = p.Client_ID and p.Entry_Date between @From_Date and @To_Date " &
"and p.ID =@Reference and  p.delete_flag='0' and status ='Finished'"
            ElseIf RB_Special_Orders.Checked = True Then
                sql = "select p.ID, Entry_Date, C.Name,  Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional, " &
" Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Special Order' and C.ID = p.Client_ID and p.Entry_Date between @From_Date and @To_Date " &
"and p.ID =@Reference and  p.delete_flag='0' and status ='Finished'"
            End If

        Else
            If RB_Maintenance_Others.Checked = True Then
                ' The name or mobile text is matched as a substring of either column, so "55"
                ' finds any client whose name or mobile contains 55.
                sql = "select p.ID, Entry_Date, C.Name,  Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional, " &
"  Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Maintenance Order' and C.ID = p.Client_ID and p.Entry_Date between @From_Date and @To_Date " &
"and (C.Name like '%' + @Name_Mobile + '%' or C.Mobile like '%' + @Name_Mobile + '%') and  p.delete_flag='0' and status ='Finished'"
            ElseIf RB_Special_Orders.Checked = True Then
                sql = "select p.ID, Entry_Date, C.Name,  Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional, " &
"  Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Special Order' and C.ID = p.Client_ID and p.Entry_Date between @From_Date and @To_Date " &
"and (C.Name like '%' + @Name_Mobile + '%' or C.Mobile like '%' + @Name_Mobile + '%') and  p.delete_flag='0' and status ='Finished'"

            End If

        End If

        cmd = New SqlCommand(sql, con)
        ' The picker's date plus a time of day covers whole days. FROM 01/03 and TO 05/03
        ' take in every entry up to 05/03 11:59:59 PM. The values are sent as dates, not text.
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Value.Date.AddHours(23).AddMinutes(59).AddSeconds(59))
        ' All four parameters are added whichever query was chosen; queries that do not mention
        ' @Reference or @Name_Mobile simply leave them unused.
        cmd.Parameters.AddWithValue("@Reference", T_SO_Reference.Text)
        cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' Finally closes the connection even when the query throws; the exception still reaches
        ' the caller.
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' Header clicks (RowIndex -1) and clicks outside Column1 do nothing, so only the action
        ' column starts a revoke.
        If e.RowIndex < 0 OrElse e.ColumnIndex <> Column1.Index Then
            Exit Sub
        End If

        ' The radio buttons are read again here, so they decide the statement reference and
        ' message even if they were changed after the last search.
        If RB_Special_Orders.Checked = True Then
            sql = " Select Client_ID,Total_Selling_Price from Product where id =@ID and delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            ' The product ID is read from grid column 1 of the first selected row.
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' DG_Temp serves as a scratch grid for reading single values. The lookup must return a
            ' row: with none, reading cell (0,0) fails before anything is written.
            DG_Temp.DataSource = dt
            C_ID = DG_Temp.Item(0, 0).Value.ToString
            ToTal_Selling = DG_Temp.Item(1, 0).Value.ToString

            sql = "Select account_balance from clients where id=@C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            Balance_Before = DG_Temp.Item(0, 0).Value.ToString
            ' With a balance of 1000 and a selling total of 250, Balance_After is 750. The
            ' statement row records credit 250, before 1000, after 750.
            Balance_After = (CDbl(Balance_Before) - CDbl(ToTal_Selling))
            ' Debit is fixed at '0'. Reference marks the row as a special-order return, and R_ID
            ' links it to the product ID.
            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'SPO RETURN',@C_ID,@R_ID,'5')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Credit", ToTal_Selling)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The balance is lowered in SQL from its stored value rather than by writing
            ' Balance_After. Both give the same result only when nothing else changed the balance
            ' after it was read.
            sql = " Update Clients Set Last_Transaction =@Last_Transaction ,  Account_Balance = Account_Balance -@Total_Selling where ID=@C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Last_Transaction", CStr(Now))
            cmd.Parameters.AddWithValue("@Total_Selling", CDbl(ToTal_Selling))
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Setting the status to Pending takes the order out of the search results, which only
            ' list Finished orders.
            sql = " Update Product set Status='Pending' where id =@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Special Order was successfully Revoked.", MsgBoxStyle.Information, "")
            ' The form closes after one revoke, so each reversal needs the form opened again.
            Me.Close()

        ElseIf RB_Maintenance_Others.Checked = True Then
            ' Same sequence as the special-order branch; only the statement reference and the
            ' message differ.
            sql = " Select Client_ID,Total_Selling_Price from Product where id =@ID and delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            C_ID = DG_Temp.Item(0, 0).Value.ToString
            ToTal_Selling = DG_Temp.Item(1, 0).Value.ToString

            sql = "Select account_balance from clients where id=@C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG_Temp.DataSource = dt1
            Balance_Before = DG_Temp.Item(0, 0).Value.ToString
            Balance_After = (CDbl(Balance_Before) - CDbl(ToTal_Selling))
            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'MO RETURN',@C_ID,@R_ID,'5')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Credit", ToTal_Selling)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = " Update Clients Set Last_Transaction =@Last_Transaction ,  Account_Balance = Account_Balance -@Total_Selling where ID=@C_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Last_Transaction", CStr(Now))
            cmd.Parameters.AddWithValue("@Total_Selling", CDbl(ToTal_Selling))
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            sql = " Update Product set Status='Pending' where id =@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Maitenance Order was successfully Revoked.", MsgBoxStyle.Information, "")
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Closes the form without touching any data.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

End Class
