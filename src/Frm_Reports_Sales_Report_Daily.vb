Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' The day's sales by counter and employee. The rows are those of the sales report's details for
''' all stock over that single day (gold cost from the gram cost and weight, stock cost alone, and
''' the day's returns negated), so both reports give the same totals for a day.
''' </summary>
Public Class Frm_Reports_Sales_Report_Daily
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Reports_Sales_Report_Daily_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Load_Report_Click(sender As Object, e As EventArgs) Handles B_Load_Report.Click
        ' The inner query unions four row sets for the day, and the outer one groups them by
        ' counter and employee. Gold stock lines cost (Cost_price + Cost_Price_Gram) times
        ' Weight_Gold: 2 plus 50 at 10 grams gives 520, so a 600 sale yields 80 revenue. Plain
        ' stock lines cost Cost_price alone. The two return sets are picked by the return's own
        ' date and split by whether the branch is empty. They are negated, take Total_Cost times
        ' Qty as cost, and carry an empty counter, so returns form their own group per employee.
        sql = "select temp.Counter, temp.Employee, count(*) as [Items], sum(temp.Final_Price) as [Sales], sum(temp.Weight_Gold) as [Gold], sum(temp.CostPrice) as [Cost], sum(temp.Revenue) as [Revenue] from (" &
"select od.Final_Price, od.Weight_Gold, ((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold) as [CostPrice], (od.final_price -((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold)) as [Revenue], o.Counter, o.Employee " &
"from Order_Main O, Order_Details OD, Clients C where C.ID=O.C_ID and od.O_ID=o.O_ID and OD.Entry_Date=O.O_Date and Od.Entry_Date between @From and @To and Stock_Type='GOLD STOCK' and od.delete_flag='0' and o.delete_flag='0' " &
"Union All select od.Final_Price, od.Weight_Gold, od.Cost_price, (od.final_price - (od.Cost_price)), o.Counter, o.Employee " &
"from Order_Main O, Order_Details OD, Clients C where C.ID=O.C_ID and OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Od.Entry_Date between @From and @To and Stock_Type='STOCK' and o.delete_flag='0' " &
"Union All select ord.Final_Price*(-1), od.Weight_Gold*(-1), ord.Total_Cost*ord.Qty*(-1), (ord.final_price - (ord.Total_Cost*ord.Qty))*(-1), '', ord.Employee " &
"from Order_Main O, Order_Return_Details ord, Order_Details OD, Clients C, Order_Return Orr where orr.return_number=ord.return_number and orr.return_number <>0 and ord.OD_ID=od.id and C.ID=O.C_ID and OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Orr.Entry_Date between @From and @To and o.delete_flag='0' and ord.delete_Flag='0' and (ord.branch = '' or ord.branch is null) " &
"Union All select ord.Final_Price*(-1), ord.Weight_Gold*(-1), ord.Total_Cost*ord.Qty*(-1), (ord.final_price - (ord.Total_Cost*ord.Qty))*(-1), '', ord.Employee " &
"from Order_Return_Details ord, Clients C, Order_Return Orr, Order_Details OD where Ord.OD_ID=od.ID and orr.return_number=ord.return_number and orr.return_number <>0 and C.ID=Orr.C_ID and Orr.Entry_Date between @From and @To and ord.delete_Flag='0' and orr.branch <> '' " &
") temp group by temp.Counter, temp.Employee order by temp.Counter, temp.Employee"
        cmd = New SqlCommand(sql, con)
        ' The range runs from midnight to 23:59:59 of the picked day, so BETWEEN covers that one
        ' day.
        cmd.Parameters.AddWithValue("@From", DTP_Date.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_Date.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        DG.DataSource = dt
        ' Columns run Counter, Employee, Items, Sales, Gold, Cost, Revenue, so indexes 3, 5 and 6
        ' are the money columns; Items and Gold keep the default format.
        DG.Columns(3).DefaultCellStyle.Format = "N2"
        DG.Columns(5).DefaultCellStyle.Format = "N2"
        DG.Columns(6).DefaultCellStyle.Format = "N2"
        ' Total sums one column over the grouped rows and counts a null as 0, so a day without
        ' rows gives 0 for each total.
        Dim Total As Func(Of String, Double) = Function(Column) dt.AsEnumerable().Sum(Function(Row) If(IsDBNull(Row(Column)), 0, CDbl(Row(Column))))
        T_Total_Sales.Text = Format(Total("Sales"), "Standard")
        ' The gold total is shown as the plain number, unlike the three money totals.
        T_TOTAL_GOLD.Text = Total("Gold")
        T_Total_Costs.Text = Format(Total("Cost"), "Standard")
        T_Total_Revenue.Text = Format(Total("Revenue"), "Standard")
        ' Print appears only after a load, because it reads its rows from the grid's data source.
        B_Print.Visible = True
    End Sub

    ''' <summary>
    ''' Prints through the sales report: one Z_Sales row per counter and employee, each carrying the
    ''' day's totals as the sales report's details rows do.
    ''' </summary>
    Private Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click
        ' Z_Sales is emptied first, so the printed report holds only this run's rows.
        cmd = New SqlCommand(" delete Z_Sales", con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        For Each Row As DataRow In CType(DG.DataSource, DataTable).Rows
            ' Each grid row becomes one Z_Sales row with the picked day as both Date_From and
            ' Date_To and the day's totals repeated on it; for example, counter 3 is described as
            ' Counter 3.
            sql = "insert into Z_Sales (Date_From,Date_To,Total_Sales,Total_Cost,Total_Revenue,Total_Gold,Description,weight,cost_Price,selling_price,revenue,Employee) values (@Date,@Date,@Total_Sales,@Total_Cost,@Total_Revenue,@Total_Gold,@Description,@Weight,@Cost_Price,@Selling_Price,@Revenue,@Employee)"
            cmd = New SqlCommand(sql, con)
            ' The date goes in as the picker's display text, and the totals as the text boxes'
            ' formatted strings, not as numbers.
            cmd.Parameters.Add("@Date", SqlDbType.VarChar).Value = DTP_Date.Text
            cmd.Parameters.Add("@Total_Sales", SqlDbType.VarChar).Value = T_Total_Sales.Text
            cmd.Parameters.Add("@Total_Cost", SqlDbType.VarChar).Value = T_Total_Costs.Text
            cmd.Parameters.Add("@Total_Revenue", SqlDbType.VarChar).Value = T_Total_Revenue.Text
            cmd.Parameters.Add("@Total_Gold", SqlDbType.VarChar).Value = T_TOTAL_GOLD.Text
            cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = "Counter " & Row("Counter").ToString
            cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = Row("Gold").ToString
            cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = Row("Cost").ToString
            cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = Row("Sales").ToString
            cmd.Parameters.Add("@Revenue", SqlDbType.NVarChar).Value = Row("Revenue").ToString
            cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = Row("Employee").ToString
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Next
        Frm_Print_Sales_Report.Show()
    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub
End Class
