' Lists maintenance and special orders whose last change falls in a date range, optionally
' narrowed by order reference or by client name or mobile, and shows per-order supplier details
' when a row is clicked. The connection is built once when the form loads, and both the search and
' the detail handlers reuse it together with the shared sql, cmd and adp fields, so those handlers
' depend on the load having run first. The search fills the main grid and then totals two of its
' columns into the revenue boxes.
Imports System.Data.SqlClient
Public Class Frm_Reports_Maintenance_Sepcial_Orders
    ''' <summary>
    ''' Holds the query text from the last handler that set it; the search and detail handlers both
    ''' overwrite it.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Frm_Reports_Maintenance_Sepcial_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Opened and closed around each query rather than kept open, so the same object serves
        ' every search and detail lookup.
        con = New SqlConnection
        ' Takes whatever value comes first in the appSettings section, by position rather than by
        ' key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' Nine queries are chosen from two inputs and three radio buttons. With both boxes empty,
        ' only the date range and order type filter. A filled reference box wins over the name
        ' box, so a name typed alongside a reference is ignored. Otherwise the name text is
        ' matched as a substring of either the client name or the mobile. The radio button adds no
        ' type filter, or Type 'Maintenance Order', or Type 'Special Order'.
        If T_Name_Mobile.Text = "" And T_SO_Reference.Text = "" Then
            If RB_All.Checked Then
                sql = "select p.ID, Entry_Date, C.Name, Product, Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional,  Weight_Gold, Weight_Diamond, Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where  C.ID = p.Client_ID and p.Last_Modified between @From and @To  and  p.delete_flag='0'"
            ElseIf RB_Maintenance_Others.Checked Then
                sql = "select p.ID, Entry_Date, C.Name, Product, Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional,  Weight_Gold, Weight_Diamond, Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Maintenance Order' and C.ID = p.Client_ID and p.Last_Modified between @From and @To  and  p.delete_flag='0'"
            ElseIf RB_Special_Orders.Checked Then
                sql = "select p.ID, Entry_Date, C.Name, Product, Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional,  Weight_Gold, Weight_Diamond, Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Special Order' and C.ID = p.Client_ID and p.Last_Modified between @From and @To  and p.delete_flag='0'"
            End If
        ElseIf T_SO_Reference.Text <> "" Then
            If RB_All.Checked Then
                sql = "select p.ID, Entry_Date, C.Name, Product, Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional,  Weight_Gold, Weight_Diamond, Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where  C.ID = p.Client_ID and p.Last_Modified between @From and @To and p.ID =@SO_Reference  and  p.delete_flag='0'"
            ElseIf RB_Maintenance_Others.Checked Then
                sql = "select p.ID, Entry_Date, C.Name, Product, Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional,  Weight_Gold, Weight_Diamond, Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Maintenance Order' and C.ID = p.Client_ID and p.Last_Modified between @From and @To and p.ID =@SO_Reference and  p.delete_flag='0'"
            ElseIf RB_Special_Orders.Checked Then
                sql = "select p.ID, Entry_Date, C.Name, Product, Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional,  Weight_Gold, Weight_Diamond, Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Special Order' and C.ID = p.Client_ID and p.Last_Modified between @From and @To and p.ID =@SO_Reference and p.delete_flag='0'"
            End If
        Else
            If RB_All.Checked Then
                sql = "select p.ID, Entry_Date, C.Name, Product, Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional,  Weight_Gold, Weight_Diamond, Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where  C.ID = p.Client_ID and p.Last_Modified between @From and @To and (C.Name like '%' + @Name_Mobile + '%' or C.Mobile like '%' + @Name_Mobile + '%')  and  p.delete_flag='0'"
            ElseIf RB_Maintenance_Others.Checked Then
                sql = "select p.ID, Entry_Date, C.Name, Product, Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional,  Weight_Gold, Weight_Diamond, Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Maintenance Order' and C.ID = p.Client_ID and p.Last_Modified between @From and @To and (C.Name like '%' + @Name_Mobile + '%' or C.Mobile like '%' + @Name_Mobile + '%') and  p.delete_flag='0'"
            ElseIf RB_Special_Orders.Checked Then
                sql = "select p.ID, Entry_Date, C.Name, Product, Ref_Number, Qty, Description, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional,  Weight_Gold, Weight_Diamond, Last_Modified, Last_Modified_By, Type, Total_Cost_Price, Total_Selling_Price, Counter, Employee from Product P, Clients C where Type='Special Order' and C.ID = p.Client_ID and p.Last_Modified between @From and @To and (C.Name like '%' + @Name_Mobile + '%' or C.Mobile like '%' + @Name_Mobile + '%') and p.delete_flag='0'"
            End If
        End If


        ' All four parameters are added whatever query was chosen; the ones its text does not
        ' mention are simply unused.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' Stretches the upper bound to the last second of the chosen day, so edits made at any
        ' time that day still match; any time picked on the To date becomes that day at 23:59:59.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        cmd.Parameters.AddWithValue("@SO_Reference", T_SO_Reference.Text)
        cmd.Parameters.AddWithValue("@Name_Mobile", T_Name_Mobile.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' Binding a new DataTable replaces the previous search's rows entirely.
        DG.DataSource = dt
        ' Clears the selection the grid gives its first row after binding, so no order appears
        ' picked until the user chooses one.
        DG.Rows(0).Selected = False

        '''Loading Totals
        T_Total_USD.Text = 0
        ' Reset before summing so a new search does not add onto the previous totals.
        T_Total_Cost.Text = 0
        Try

            Dim i As Int16 = 0
            ' The loop stops before the last grid row, which is the grid's empty new-row line.
            ' With no matching rows, that line is the only row, so reading it throws, the Catch
            ' swallows it, and both totals stay 0. An empty cell counts as 0.
            Do
                ' Column 19 feeds the USD total and column 18 the cost total. For two rows with
                ' 500 and 300 in column 19 and 200 and an empty cell in column 18, the loop leaves
                ' 800 and 200.
                T_Total_USD.Text = CDbl(T_Total_USD.Text) + If(IsDBNull(DG.Item(19, i).Value), 0, CDbl(DG.Item(19, i).Value.ToString))
                T_Total_Cost.Text = CDbl(T_Total_Cost.Text) + If(IsDBNull(DG.Item(18, i).Value), 0, CDbl(DG.Item(18, i).Value.ToString))
                i = i + 1
            Loop Until i = DG.Rows.Count - 1

        Catch ex As Exception

        End Try

        ' Both text values are converted to numbers for the subtraction, so the earlier example
        ' shows 600 as revenue.
        T_Total_Revenue.Text = T_Total_USD.Text - T_Total_Cost.Text

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The grid's last row is the empty new-row line, so clicking it loads no details.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then


        Else
            ' Fetches the order's detail lines with each line's supplier name, leaving out rows
            ' flagged as deleted.
            sql = "select S.Name, Type_Service,Product,Description, Start_Date,Weight_Before, Status, Weight_After, Loss, Supplier_Usd, Supplier_Gold, Item_Cost_Price,Item_Selling_Price, Finish_Date from Product_Details P, Suppliers S where  S.ID = p.S_ID and p.P_ID=@P_ID and  p.delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            ' Uses the value in grid column 1 of the selected row as the order ID, matched against
            ' Product_Details.P_ID.
            cmd.Parameters.AddWithValue("@P_ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            ' Replaces the detail grid with the lines for the clicked order only.
            DG_Details.DataSource = dt2

        End If

    End Sub
End Class
