' Builds charts of monthly business totals, client rankings and item rankings from a SQL Server
' database and shows them on a Windows Forms chart control. The form's load event creates the
' connection from the first app setting. Each click of the create button clears the old series,
' picks a query by the combo box text and runs it for the range set by the two date pickers. Every
' chart branch fills a DataTable and binds it to Chart1 by column name, so each series' member
' names must match the aliases in its SQL. Gold weights are scaled per karat onto a 995 basis, and
' returns come in as negated rows so they net against orders.
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Frm_Charts
    ''' <summary>
    ''' The command text, connection, command and adapter are shared by all chart branches. Each
    ''' click replaces the command and the adapter, while the same connection is opened and closed
    ''' around every query.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim Total_RV As String
    Dim Total_PV As String
    Dim B As String
    Dim Revenue_MO As String
    Dim Revenue_PO As String
    Dim Revenue_SO As String
    Dim Revenue_GP As String
    Dim Revenue_Polish As String
    Dim Revenue_Settings As String
    Dim Gold995 As String

    ''' <summary>
    ''' Runs every time a chart is requested. Old series are cleared before anything is checked, so
    ''' a missing or unknown chart name still leaves an empty chart.
    ''' </summary>
    Private Sub B_Create_Chart_Click(sender As Object, e As EventArgs) Handles B_Create_Chart.Click
        ' Series.Clear runs on the first pass and changes the collection being enumerated, so the
        ' loop can throw when it moves on. The empty Catch absorbs that error. Clearing is needed
        ' because the Add calls below reuse fixed series names, which must not already exist in
        ' the collection.
        Try
            For Each chart As Series In Chart1.Series
                Chart1.Series.Clear()
            Next
        Catch
        End Try

        ' An empty combo box ends the click here, after the chart has already been cleared.
        If CB_Charts1.Text = "" Then
            MsgBox("Chart type is mandatory")
            Exit Sub
        End If

        If CB_Charts1.Text = "Gold Purchases" Then
            ' Each row's weight is multiplied by its karat's factor and divided by 995. For
            ' example, 10 of 18K becomes 10*750/995, about 7.54. A Stock_Type outside the five
            ' listed karats adds 0. Months are grouped on the month name joined directly to the
            ' year, with no ORDER BY, so the bars come in the order the server returns them.
            sql = "select DATENAME(m,Value_Date)+  DATENAME(Year,Value_Date)  'Month' 
            , sum(case Stock_Type when '18K' then (Weight*750/995) 
            when '14K' then (Weight*585/995) 
            when '21K' then (Weight*875/995) 
            when '22K' then (Weight*916/995) 
            when '24K' then (Weight*999.99/995) 
            Else '0' End ) as [Weight],
                sum(Revenue)as [Revenue] FROM 
                                     Gold_Purchase_Details GPP where 1=1 
                 and  value_date between @From 
                 and @To 
                 and  gpp.delete_flag='0' 
                group by DATENAME(m,Value_Date)+  DATENAME(Year,Value_Date) "

            ' The command uses the connection built in Frm_Charts_Load, so the form must have
            ' loaded before any chart is drawn.
            cmd = New SqlCommand(sql, con)
            ' The picker's date from the start of the first day to the last second of the end day
            ' forms a whole-day range. BETWEEN is inclusive, so both end dates count. The values
            ' are passed as dates, so no date string is parsed by the server.
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
            adp = New SqlDataAdapter(cmd)
            Dim dataTable As DataTable = New DataTable()
            Try
                ' ExecuteNonQuery runs the select once, and Fill runs it again on the connection
                ' that is already open. Fill leaves an open connection open, which is why it is
                ' closed explicitly afterwards.
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dataTable)
            Finally
                ' Finally closes the connection even when the query or the fill throws, so the
                ' next click can call Open again.
                con.Close()
            End Try
            ' The two series share the Month column on the X axis, so each month shows a weight
            ' column and a revenue column side by side.
            Chart1.Series.Add("Gold 995")
            Chart1.Series.Add("Revenue$")
            Chart1.Series("Gold 995").XValueMember = "Month"
            Chart1.Series("Gold 995").YValueMembers = "Weight"
            Chart1.Series("Gold 995").ChartType = SeriesChartType.Column
            Chart1.Series("Gold 995").IsValueShownAsLabel = True
            Chart1.Series("Gold 995").Color = Color.Firebrick

            Chart1.Series("Revenue$").XValueMember = "Month"
            Chart1.Series("Revenue$").YValueMembers = "Revenue"
            Chart1.Series("Revenue$").ChartType = SeriesChartType.Column
            Chart1.Series("Revenue$").IsValueShownAsLabel = True
            Chart1.Series("Revenue$").Color = Color.DarkGray

            ' DataBind reads the XValueMember and YValueMembers names from the DataTable columns.
            ' If a name has no matching SQL alias, the bind fails.
            Chart1.DataSource = dataTable
            Chart1.DataBind()
        ElseIf CB_Charts1.Text = "Gold Turnover 995" Then
            ' The second part negates returned weight and labels it by return month. The outer
            ' query sums both parts per month, so returns are netted against orders.
            sql = "select T.Month 'Month', sum(T.Total) 'Total' from (select  DATENAME(m,od.Entry_Date)+  DATENAME(Year,od.Entry_Date) 'Month' ,
        sum(case od.Stock_Type when '18K' then (od.Weight_Gold*750/995) 
            when '14K' then (od.Weight_Gold*585/995) 
            when '21K' then (od.Weight_Gold*875/995) 
            when '22K' then (od.Weight_Gold*916/995) 
            when '24K' then (od.Weight_Gold*999.99/995) 
            Else '0' End ) 'Total'  from Order_Main O, Order_Details OD,Clients C , Stock I 
        where  I.ID= od.Stock_ID And   C.ID=O.C_ID And  OD.Entry_Date=O.O_Date 
        and Od.Entry_Date between @From and @To 
        and od.delete_Flag='0' and od.O_ID=o.O_ID
        group by DATENAME(m,od.Entry_Date)+  DATENAME(Year,od.Entry_Date) 
        Union ALL
        select  DATENAME(m,Orr.Entry_Date)+  DATENAME(Year,Orr.Entry_Date) 'Month' ,
        sum(case od.Stock_Type when '18K' then (od.Weight_Gold*750/995 *(-1) ) 
            when '14K' then (od.Weight_Gold*585/995 *(-1)  ) 
            when '21K' then (od.Weight_Gold*875/995 *(-1)  ) 
            when '22K' then (od.Weight_Gold*916/995 *(-1)  ) 
            when '24K' then (od.Weight_Gold*999.99/995 *(-1) ) 
            Else '0' End ) 'Total'  from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr 
where ord.delete_flag='0' and orr.return_number=ord.return_number and orr.return_number <>0
and ord.OD_ID=od.id and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID 
and od.delete_flag='0' and Orr.Entry_Date between @From and @To 
and o.delete_flag='0' and ord.delete_Flag='0' and (ord.branch = '' or ord.branch is null) 
        group by DATENAME(m,Orr.Entry_Date)+  DATENAME(Year,Orr.Entry_Date) ) T group by T.Month "

            ' Same pattern as the gold purchases branch, but no Try/Finally wraps the open and the
            ' fill here.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
            adp = New SqlDataAdapter(cmd)
            Dim dataTable As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dataTable)
            con.Close()
            ' A spline area draws the netted monthly totals as one smoothed filled curve.
            Chart1.Series.Add("Gold Turnover")
            Chart1.Series("Gold Turnover").ChartType = SeriesChartType.SplineArea
            Chart1.Series("Gold Turnover").XValueMember = "Month"
            Chart1.Series("Gold Turnover").YValueMembers = "Total"
            Chart1.Series("Gold Turnover").IsValueShownAsLabel = True
            Chart1.Series("Gold Turnover").Color = Color.Firebrick
            Chart1.DataSource = dataTable
            Chart1.DataBind()
        ElseIf CB_Charts1.Text = "Maintenance Orders" Then
            ' For each finished product of type Maintenance Order, the margin is
            ' Total_Selling_Price minus Total_Cost_Price, summed per month. A product sold at 300
            ' with a cost of 180 adds 120 to its month.
            sql = "select  DATENAME(m,Entry_Date)+  DATENAME(Year,Entry_Date) 'Month' ,sum(Total_Selling_Price-Total_Cost_Price) 'Total USD' 
                    from Product
            where Entry_Date between @From and @To
                and status ='Finished' and  delete_flag='0'  and type='Maintenance Order'
            group by DATENAME(m,Entry_Date)+  DATENAME(Year,Entry_Date) "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
            adp = New SqlDataAdapter(cmd)
            Dim dataTable As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dataTable)
            con.Close()
            Chart1.Series.Add("Maintenance")
            Chart1.Series("Maintenance").ChartType = SeriesChartType.Column
            Chart1.Series("Maintenance").XValueMember = "Month"
            ' The Y member contains a space and has to match the quoted alias 'Total USD' exactly.
            Chart1.Series("Maintenance").YValueMembers = "Total USD"
            Chart1.Series("Maintenance").IsValueShownAsLabel = True
            Chart1.Series("Maintenance").Color = Color.Firebrick
            Chart1.DataSource = dataTable
            Chart1.DataBind()
        ElseIf CB_Charts1.Text = "Top 5 Clients" Then
            ' Each client's orders are summed and rounded, and that client's returns are added as
            ' a negated rounded sum. The inner grouping is by name and mobile, but the outer query
            ' groups by name alone, so clients who share a name are merged. For example, orders of
            ' 1000 and returns of 200 give 800. The results are sorted descending before TOP 5 is
            ' applied.
            sql = "Select top 5 Sum(temp.Total) 'Total', temp.Name 'Name' From (select round(sum(total),2) 'Total',
            C.Name,C.Mobile  
            from Order_Main SC, Clients C where sc.C_ID=C.ID 
                and  sc.O_Date between @From and @To
                group by C.Name,C.Mobile Union All  select  round(sum(Total),2)*(-1),  C.Name ,C.Mobile 
            from Order_Return orr , Clients C where  orr.C_ID=C.ID 
            and  orr.Entry_Date between @From and @To
            group by C.Name,c.mobile ) as Temp Group by Name order by total desc "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
            adp = New SqlDataAdapter(cmd)
            Dim dataTable As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dataTable)
            con.Close()
            Chart1.Series.Add("Top 5 Clients")
            Chart1.Series("Top 5 Clients").ChartType = SeriesChartType.Column
            ' The X axis is the client name, so each of the up to five rows becomes one column.
            Chart1.Series("Top 5 Clients").XValueMember = "Name"
            Chart1.Series("Top 5 Clients").YValueMembers = "Total"
            Chart1.Series("Top 5 Clients").IsValueShownAsLabel = True
            Chart1.Series("Top 5 Clients").Color = Color.Firebrick
            Chart1.DataSource = dataTable
            Chart1.DataBind()
        ElseIf CB_Charts1.Text = "Special Orders" Then
            ' Same margin calculation as the maintenance chart, restricted to products of type
            ' Special Order.
            sql = "select  DATENAME(m,Entry_Date)+  DATENAME(Year,Entry_Date) 'Month' ,sum(Total_Selling_Price-Total_Cost_Price) 'Total USD' 
                    from Product
            where Entry_Date between @From and @To
                and status ='Finished' and  delete_flag='0'  and type='Special Order'
            group by DATENAME(m,Entry_Date)+  DATENAME(Year,Entry_Date) "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
            adp = New SqlDataAdapter(cmd)
            Dim dataTable As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dataTable)
            con.Close()
            Chart1.Series.Add("Special Orders USD")
            Chart1.Series("Special Orders USD").ChartType = SeriesChartType.Column
            Chart1.Series("Special Orders USD").XValueMember = "Month"
            Chart1.Series("Special Orders USD").YValueMembers = "Total USD"
            Chart1.Series("Special Orders USD").IsValueShownAsLabel = True
            Chart1.Series("Special Orders USD").Color = Color.Firebrick
            Chart1.DataSource = dataTable
            Chart1.DataBind()

        ElseIf CB_Charts1.Text = "Expenses" Then
            ' LBP amounts are divided by @Rate and added to the USD sum. For example, 50 USD and
            ' 900000 LBP at a rate of 90000 give 50 + 10 = 60 for that month.
            sql = "select  DATENAME(m,Value_Date)+  DATENAME(Year,Value_Date) 'Month' ,sum(Amount_USD) + Sum(Amount_LBP/@Rate)'Expenses' 
                from Expenses where Value_Date between @From and @To
                and delete_flag='0'  group by DATENAME(m,Value_Date)+  DATENAME(Year,Value_Date) "
            cmd = New SqlCommand(sql, con)
            ' CDbl throws if the rate value cannot be read as a number. A rate of zero makes the
            ' server's division fail. The parameters are named, so the order in which they are
            ' added does not matter.
            cmd.Parameters.AddWithValue("@Rate", CDbl(Frm_Main.LBP_RATE_Buy))
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
            adp = New SqlDataAdapter(cmd)
            Dim dataTable As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dataTable)
            con.Close()
            Chart1.Series.Add("Expenses")
            Chart1.Series("Expenses").ChartType = SeriesChartType.Column
            Chart1.Series("Expenses").XValueMember = "Month"
            Chart1.Series("Expenses").YValueMembers = "Expenses"
            Chart1.Series("Expenses").IsValueShownAsLabel = True
            Chart1.Series("Expenses").Color = Color.Firebrick
            Chart1.DataSource = dataTable
            Chart1.DataBind()

        ElseIf CB_Charts1.Text = "Top 5 Selling Items" Then
            ' Returns subtract both Final_Price and Qty from the item's totals. The ranking is
            ' by net Total_Sales, grouped on Description alone across months.
            sql = " Select top 5 Sum(temp.Qty) 'Qty',Sum(temp.Total_Sales) 'Total_Sales', Description 
            From (select DATENAME(m,od.Entry_Date)+  DATENAME(Year,od.Entry_Date) 'Month' ,od.Description,Sum(od.Qty) as[QTY],Sum(od.Final_Price) as [Total_Sales]   
          from Order_Main O, Order_Details OD,Clients C where  C.ID=O.C_ID  and od.O_ID=o.O_ID and  OD.Entry_Date=O.O_Date 
        and Od.Entry_Date between @From and @To 
        and od.delete_flag='0' and o.delete_flag='0' 
            Group by Description,DATENAME(m,od.Entry_Date)+  DATENAME(Year,od.Entry_Date) UNION ALL select  DATENAME(month, Orr.Entry_Date) 'Month' ,od.Description,Sum(ord.Qty)*(-1), 
          Sum(ord.Final_Price)*(-1)   
        from Order_Return_Details ord, Clients C,Order_Return Orr , Order_Details OD where ord.delete_flag='0' 
and Ord.OD_ID=od.ID and orr.return_number=ord.return_number and orr.return_number <>0  and C.ID=Orr.C_ID  
and Orr.Entry_Date between @From and @To    
and ord.delete_Flag='0'
Group by  od.Description , DATENAME(month, Orr.Entry_Date) ) as Temp 
        Group by  Description order by total_sales desc "
            ' The two series below both read Description from this single result, giving one
            ' quantity column and one sales column per item.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
            adp = New SqlDataAdapter(cmd)
            Dim dataTable As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dataTable)
            con.Close()
            ' Quantity and sales total sit on the same axis, so their columns share one scale.
            Chart1.Series.Add("Top 5 Items Qty")
            Chart1.Series("Top 5 Items Qty").ChartType = SeriesChartType.Column
            Chart1.Series("Top 5 Items Qty").XValueMember = "Description"
            Chart1.Series("Top 5 Items Qty").YValueMembers = "Qty"
            Chart1.Series("Top 5 Items Qty").IsValueShownAsLabel = True
            Chart1.Series("Top 5 Items Qty").Color = Color.Firebrick


            ' Total_Sales is the column the query ranks by, so this series shows the values that
            ' chose the five items.
            Chart1.Series.Add("Top 5 Items Total")
            Chart1.Series("Top 5 Items Total").ChartType = SeriesChartType.Column
            Chart1.Series("Top 5 Items Total").XValueMember = "Description"
            Chart1.Series("Top 5 Items Total").YValueMembers = "Total_Sales"
            Chart1.Series("Top 5 Items Total").IsValueShownAsLabel = True
            Chart1.Series("Top 5 Items Total").Color = Color.DarkGray

            Chart1.DataSource = dataTable
            Chart1.DataBind()
        ElseIf CB_Charts1.Text = "Sales" Then
            ' Order rows fill Total_Sales and put '0' in Returns, while return rows do the reverse
            ' with a negated Final_Price. The outer query sums both per month. A month with 5000
            ' in sales and 300 in returns gives Total_Sales 5000 and Returns -300, so the returns
            ' bar is drawn below zero.
            sql = "
    select sum(temp.total_Sales) 'Total_Sales', sum(temp.Returns) 'Returns', Temp.Month from (
    select DATENAME(m,od.Entry_Date)+  DATENAME(Year,od.Entry_Date) 'Month' 
,Sum(od.Final_Price) as [Total_Sales] ,'0' as [Returns]  
          from Order_Main O, Order_Details OD,Clients C where  C.ID=O.C_ID  and od.O_ID=o.O_ID and 
        OD.Entry_Date=O.O_Date 
        and Od.Entry_Date between @From 
        and @To 
         and od.delete_flag='0' and o.delete_flag='0' 
            Group by DATENAME(m,od.Entry_Date)+  DATENAME(Year,od.Entry_Date) UNION ALL select  DATENAME(month, Orr.Entry_Date) + DATENAME(year, Orr.Entry_Date) 'Month' ,
          '0', Sum(ord.Final_Price)*(-1)   
        from Order_Return_Details ord, Clients C,Order_Return Orr , Order_Details OD where ord.delete_flag='0' 
and Ord.OD_ID=od.ID and orr.return_number=ord.return_number and orr.return_number <>0  and C.ID=Orr.C_ID  
and Orr.Entry_Date between @From and @To    
and ord.delete_Flag='0' 
        Group by   DATENAME(month, Orr.Entry_Date) + DATENAME(year, Orr.Entry_Date)) TEMP
Group by temp.Month
"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
            adp = New SqlDataAdapter(cmd)
            Dim dataTable As DataTable = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dataTable)
            con.Close()
            ' No ChartType is set for Sales or Returns, so both series use the chart control's
            ' default type.
            Chart1.Series.Add("Sales")
            Chart1.Series("Sales").XValueMember = "Month"
            Chart1.Series("Sales").YValueMembers = "Total_Sales"
            Chart1.Series("Sales").IsValueShownAsLabel = True
            Chart1.Series("Sales").Color = Color.Firebrick
            Chart1.Series.Add("Returns")
            Chart1.Series("Returns").XValueMember = "Month"
            Chart1.Series("Returns").YValueMembers = "Returns"
            Chart1.Series("Returns").IsValueShownAsLabel = True
            Chart1.Series("Returns").Color = Color.DarkGray
            Chart1.DataSource = dataTable
            Chart1.DataBind()
        Else
            ' Any combo box text not matched above ends the click here, leaving the already
            ' cleared chart empty.
            MsgBox("Chart Not Available!!")
            Exit Sub

        End If

    End Sub


    Private Sub B_Load_Details_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Closes the charts form.
    ''' </summary>
    Private Sub B9_Click(sender As Object, e As EventArgs) Handles B9.Click
        Close()
    End Sub

    ''' <summary>
    ''' Creates the connection that every chart branch uses. AppSettings.Get(0) reads the first
    ''' entry in appSettings by position, so the connection string must remain the first key in the
    ''' configuration file.
    ''' </summary>
    Private Sub Frm_Charts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub
End Class
