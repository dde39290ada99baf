' Shows one client's sales and returns for a date range in a grid, with totals for sales, cost,
' gold weight and revenue. On load it fills the employee filter from the Users table and hides the
' cost, revenue and gold totals unless the login form's access right text is "2". The load-details
' click picks one of eight SQL texts from the stock-type radio buttons, from whether a description
' is typed and, for the diamond/others option, from whether an exclude term is typed. It binds
' C_ID and the filter boxes as parameters and shows the result in DG. It then walks the grid rows
' to add up totals and shade return rows, and shows or hides cost and revenue by the same access
' right. The fields sql, con, cmd and adp are reused by both handlers.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Report_Client_Details

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Public Receiver As String
    Public C_ID As String

    Private Sub Frm_Report_Client_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is taken by position, as the first entry in appSettings.
        ' Reordering the config entries changes which value is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        sql = " select User_Name FROM Users  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim t3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(t3)
        con.Close()

        ' DG_Drop serves only as a go-between: the user names are bound to it and then read back
        ' cell by cell into the CB_Employee list.
        DG_Drop.DataSource = t3
        Try
            ' The Do loop runs its body before testing, so an empty Users result makes Item(0, 0)
            ' throw. The empty Catch then leaves CB_Employee with no entries.
            Dim x As Int16 = 0
            Do
                CB_Employee.Items.Add(DG_Drop.Item(0, x).Value.ToString)
                x += 1
            Loop Until x = DG_Drop.Rows.Count
        Catch
        End Try

        ' Only access right "2" keeps the revenue, cost and gold totals visible. For every other
        ' value they stay hidden until the click handler decides again.
        If Not Frm_Login.T_Access_Right.Text = "2" Then
            T_Total_Revenue.Visible = False
            T_Total_Costs.Visible = False
            T_TOTAL_GOLD.Visible = False
        End If

    End Sub

    Private Sub B_Load_Details_Click(sender As Object, e As EventArgs) Handles B_Load_Details.Click

        ' The radio buttons are tested in order and only the first checked one counts. If none
        ' matches, sql keeps the text it last held, from Load or from the previous click.
        If RB_All_Stock.Checked = True Then

            If T_Description.Text = "" Then
                ' Four blocks are joined with UNION ALL, so duplicates are kept. Gold sales cost
                ' (Cost_price + Cost_Price_Gram) * Weight_Gold: with 10, 40 and 3 grams the cost
                ' is 150, and a final price of 200 gives revenue 50. Plain stock sales use
                ' Cost_price alone. Returns are negated: qty 2, Total_Cost 100 and final price 300
                ' give Qty -2, cost -200 and revenue -100. Returns with an empty or null branch
                ' join back to the sale's order rows. Returns with a branch read only the return
                ' tables and find the client through Orr.C_ID.
                sql = "select  od.Ref_Number,C.Name,o.I_ID as [Invoice#],O.O_Date as [Date],o.O_ID as [Order#],Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold) as [CostPrice], (od.final_price -((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold)) as [Revenue],Stock_Type,o.Counter,o.Employee  , C.ID   from Order_Main O, Order_Details OD,Clients C where  C.ID=O.C_ID  and od.O_ID=o.O_ID and C.ID =@C_ID and OD.Entry_Date=O.O_Date  and od.Employee like '%' + @Employee + '%' and Od.Entry_Date between @FromDate and @ToDate and Stock_Type='GOLD STOCK' and od.delete_flag='0' and o.delete_flag='0' Union All select  od.Ref_Number,C.Name,o.I_ID ,O.O_Date ,o.O_ID ,Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,od.Cost_price,(od.final_price - (od.Cost_price)) ,Stock_Type,o.Counter,o.Employee  , C.ID   from Order_Main O, Order_Details OD,Clients C where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Od.Entry_Date between @FromDate and @ToDate and C.ID =@C_ID and Stock_Type='STOCK' and od.Employee like '%' + @Employee + '%' and o.delete_flag='0' UNION ALL  Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type,'',ord.Employee  , C.ID   from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr where ord.delete_flag='0' and orr.return_number=ord.return_number and C.ID =@C_ID and orr.return_number <>0 and ord.OD_ID=od.id and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Orr.Entry_Date between @FromDate and @ToDate   and od.Employee like '%' + @Employee + '%' and o.delete_flag='0' and ord.delete_Flag='0' and (ord.branch = '' or ord.branch is null) union all  Select ord.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),ord.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,ord.Stock_Type,'',ord.Employee  , C.ID  from Order_Return_Details ord, Clients C,Order_Return Orr where ord.delete_flag='0' and orr.return_number=ord.return_number and orr.return_number <>0 and C.ID =@C_ID and C.ID=Orr.C_ID  and Orr.Entry_Date between @FromDate and @ToDate   and ord.Employee like '%' + @Employee + '%' and ord.delete_Flag='0' and orr.branch <> '' order by O.O_Date asc"

            Else
                ' Same four blocks as the no-description text. Each block adds a LIKE test on the
                ' typed description: sales match the order detail's description, returns match the
                ' return detail's. Here plain stock sales cost Cost_price * Qty.
                sql = "select  od.Ref_Number,C.Name,o.I_ID as [Invoice#],O.O_Date as [Date],o.O_ID as [Order#],Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold) as [CostPrice], (od.final_price -((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold)) as [Revenue],Stock_Type,o.Counter,o.Employee  , C.ID   from Order_Main O, Order_Details OD,Clients C where  C.ID=O.C_ID and od.delete_flag='0' and  OD.Entry_Date=O.O_Date and C.ID =@C_ID and od.O_ID=o.O_ID and od.Employee like '%' + @Employee + '%'  and Od.Entry_Date between @FromDate and @ToDate and Stock_Type='GOLD STOCK'  and o.delete_flag='0'  and description like '%' + @Description + '%' Union All select  od.Ref_Number,C.Name,o.I_ID ,O.O_Date ,o.O_ID ,Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,od.Cost_price*od.Qty,(od.final_price - (od.Cost_price*od.Qty)),Stock_Type,o.Counter,o.Employee  , C.ID   from Order_Main O, Order_Details OD,Clients C where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and C.ID =@C_ID and Od.Entry_Date between @FromDate and @ToDate and Stock_Type='STOCK' and od.Employee like '%' + @Employee + '%'  and o.delete_flag='0'  and description like '%' + @Description + '%'  UNION ALL  Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type,'',ord.Employee  , C.ID   from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr where orr.return_number=ord.return_number and C.ID =@C_ID and orr.return_number <>0  and  ord.OD_ID=od.id and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and  ord.delete_flag='0' and Orr.Entry_Date between @FromDate and @ToDate and ord.description like '%' + @Description + '%' and o.delete_flag='0' and od.Employee like '%' + @Employee + '%' and (ord.branch = '' or ord.branch is null) union all  Select ord.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),ord.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,ord.Stock_Type,'',ord.Employee  , C.ID  from Order_Return_Details ord, Clients C,Order_Return Orr where ord.delete_flag='0' and orr.return_number=ord.return_number and orr.return_number <>0 and C.ID =@C_ID and C.ID=Orr.C_ID and ord.description like '%' + @Description + '%' and Orr.Entry_Date between @FromDate and @ToDate   and ord.Employee like '%' + @Employee + '%' and ord.delete_Flag='0' and orr.branch <> '' order by O.O_Date asc"
            End If

        ElseIf RB_Gold_Items.Checked = True Then
            If T_Description.Text = "" Then
                ' Gold only, in three blocks: gold sales, non-branch returns filtered on the
                ' original sale's Stock_Type, and branch returns filtered on the return detail's
                ' own Stock_Type.
                sql = "select  od.Ref_Number,C.Name,o.I_ID as [Invoice#],O.O_Date as [Date],o.O_ID as [Order#],Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold) as [CostPrice], (od.final_price -((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold)) as [Revenue],Stock_Type,o.Counter,o.Employee  , C.ID   from Order_Main O, Order_Details OD,Clients C where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID  and C.ID =@C_ID and o.delete_flag='0' and od.Employee like '%' + @Employee + '%' and Od.Entry_Date between @FromDate and @ToDate and od.Stock_Type='GOLD STOCK' and od.delete_flag='0' Union All  Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type,'',ord.Employee  , C.ID   from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr where  ord.delete_flag='0' and orr.return_number=ord.return_number and C.ID =@C_ID and orr.return_number <>0  and ord.delete_Flag='0' and ord.OD_ID=od.id and C.ID=O.C_ID  and o.delete_flag='0' and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and od.Stock_Type='GOLD STOCK' and Orr.Entry_Date between @FromDate and @ToDate   and od.Employee like '%' + @Employee + '%' and (ord.branch = '' or ord.branch is null) union all  Select ord.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),ord.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,ord.Stock_Type,'',ord.Employee  , C.ID  from Order_Return_Details ord, Clients C,Order_Return Orr where ord.delete_flag='0' and orr.return_number=ord.return_number and orr.return_number <>0  and C.ID =@C_ID and C.ID=Orr.C_ID  and Orr.Entry_Date between @FromDate and @ToDate  and ord.Stock_Type='GOLD STOCK' and ord.Employee like '%' + @Employee + '%' and ord.delete_Flag='0' and orr.branch <> '' order by O.O_Date asc"

            Else
                ' Gold-only text with the description LIKE test added to each of its three blocks.
                sql = "select  od.Ref_Number,C.Name,o.I_ID as [Invoice#],O.O_Date as [Date],o.O_ID as [Order#],Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold) as [CostPrice], (od.final_price -((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold)) as [Revenue],Stock_Type,o.Counter,o.Employee  , C.ID   from Order_Main O, Order_Details OD,Clients C where  C.ID=O.C_ID and od.delete_flag='0' and C.ID =@C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.Employee like '%' + @Employee + '%'  and Od.Entry_Date between @FromDate and @ToDate  and o.delete_flag='0' and od.Stock_Type='GOLD STOCK'  and description like '%' + @Description + '%' Union All  Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type,'',ord.Employee  , C.ID   from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr where ord.delete_flag='0' and orr.return_number=ord.return_number and C.ID =@C_ID and orr.return_number <>0  and  ord.OD_ID=od.id and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Orr.Entry_Date between @FromDate and @ToDate  and o.delete_flag='0' and ord.description like '%' + @Description + '%' and OD.Stock_Type='GOLD STOCK'  and od.Employee like '%' + @Employee + '%' and (ord.branch = '' or ord.branch is null) union all  Select ord.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),ord.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,ord.Stock_Type,'',ord.Employee  , C.ID  from Order_Return_Details ord, Clients C,Order_Return Orr where ord.delete_flag='0' and orr.return_number=ord.return_number and orr.return_number <>0 and C.ID =@C_ID and C.ID=Orr.C_ID and ord.description like '%' + @Description + '%' and Orr.Entry_Date between @FromDate and @ToDate and ord.Stock_Type='GOLD STOCK'  and ord.Employee like '%' + @Employee + '%' and ord.delete_Flag='0' and orr.branch <> '' order by O.O_Date asc"
            End If

        ElseIf RB_Diamond_Others.Checked = True And T_Exclude.Text = "" Then

            ' With T_Exclude empty, the NOT LIKE test is left out, because NOT LIKE '%' + '' + '%'
            ' would reject every non-null category. An empty T_Include gives '%%', which matches
            ' any non-null category.
            If T_Description.Text = "" Then
                ' Stock sales are tied to Setup_Category through CT_ID. Returns reach a category
                ' through Stock (ord.stock_id to s.id, then s.C_ID to sc.ID) and must still link
                ' to an original order detail, so branch-only returns do not appear here. Rows are
                ' ordered by invoice number, not date.
                sql = "select  od.Ref_Number,C.Name,o.I_ID ,O.O_Date ,o.O_ID ,Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,od.Cost_price as [CostPrice],(od.final_price - (od.Cost_price)) as [Revenue],Stock_Type,o.Counter,o.Employee,C.ID    from Setup_Category SC, Order_Main O, Order_Details OD,Clients C where  sc.id=od.CT_ID and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Od.Entry_Date between @FromDate and @ToDate and C.ID =@C_ID and Stock_Type='STOCK' and od.Employee like '%' + @Employee + '%' and (sc.category like '%' + @Include + '%') and o.delete_flag='0'   UNION ALL  Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1)  as [Revenue] ,od.Stock_Type,'',ord.Employee  , C.ID   from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr,Stock S, Setup_Category SC where ord.delete_flag='0' and ord.stock_id =s.id and s.Stock_Type='STOCK' and C.ID =@C_ID  and s.C_ID=sc.ID and orr.return_number=ord.return_number and orr.return_number <>0 and ord.OD_ID=od.id and C.ID=O.C_ID  and o.delete_flag='0' and (sc.category like '%' + @Include + '%') and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Orr.Entry_Date between @FromDate and @ToDate   and od.Employee like '%' + @Employee + '%' order by o.I_ID asc"

            Else
                ' Diamond/others text with the description LIKE test added: the sale description
                ' for sales, the return description for returns.
                sql = "select  od.Ref_Number,C.Name,o.I_ID ,O.O_Date ,o.O_ID ,Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,od.Cost_price as [CostPrice] ,(od.final_price - (od.Cost_price)) as [Revenue],Stock_Type,o.Counter,o.Employee,C.ID    from Setup_Category SC, Order_Main O, Order_Details OD,Clients C where   sc.id=od.CT_ID and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and C.ID =@C_ID and Od.Entry_Date between @FromDate and @ToDate and Stock_Type='STOCK' and od.Employee like '%' + @Employee + '%' and (sc.category like '%' + @Include + '%')  and o.delete_flag='0' and description like '%' + @Description + '%'  UNION ALL  Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type,'',ord.Employee  , C.ID   from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr ,Stock S, Setup_Category SC where ord.delete_flag='0' and C.ID =@C_ID and ord.stock_id =s.id and s.C_ID=sc.ID and s.Stock_Type='STOCK' and orr.return_number=ord.return_number and orr.return_number <>0 and  ord.OD_ID=od.id and C.ID=O.C_ID  and o.delete_flag='0' and (sc.category like '%' + @Include + '%') and OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Orr.Entry_Date between @FromDate and @ToDate and ord.description like '%' + @Description + '%' and od.Employee like '%' + @Employee + '%' order by o.I_ID asc"

            End If

        ElseIf RB_Diamond_Others.Checked = True And Not T_Exclude.Text = "" Then
            ' Same as the include-only pair, with a NOT LIKE test on @Exclude added to both the
            ' sales block and the returns block.
            If T_Description.Text = "" Then
                sql = "select  od.Ref_Number,C.Name,o.I_ID ,O.O_Date ,o.O_ID ,Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,od.Cost_price as [CostPrice],(od.final_price - (od.Cost_price)) as [Revenue],Stock_Type,o.Counter,o.Employee,C.ID    from Setup_Category SC, Order_Main O, Order_Details OD,Clients C where  sc.id=od.CT_ID and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date  and od.O_ID=o.O_ID and od.delete_flag='0' and Od.Entry_Date between @FromDate and @ToDate and C.ID =@C_ID and Stock_Type='STOCK' and od.Employee like '%' + @Employee + '%' and (sc.category like '%' + @Include + '%')  and o.delete_flag='0'and  (sc.category not like '%' + @Exclude + '%')   UNION ALL  Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type,'',ord.Employee  , C.ID   from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr,Stock S, Setup_Category SC where ord.delete_flag='0' and ord.stock_id =s.id and s.C_ID=sc.ID and C.ID =@C_ID and s.Stock_Type='STOCK' and orr.return_number=ord.return_number  and orr.return_number <>0 and ord.OD_ID=od.id and C.ID=O.C_ID  and o.delete_flag='0'and (sc.category like '%' + @Include + '%') and (sc.category not like '%' + @Exclude + '%') and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Orr.Entry_Date between @FromDate and @ToDate   and od.Employee like '%' + @Employee + '%' order by o.I_ID asc"

            Else
                ' Include, exclude and description filters together, applied to both blocks.
                sql = "select  od.Ref_Number,C.Name,o.I_ID ,O.O_Date ,o.O_ID ,Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,od.Cost_price as [CostPrice] ,(od.final_price - (od.Cost_price)) as [Revenue],Stock_Type,o.Counter,o.Employee,C.ID    from Setup_Category SC, Order_Main O, Order_Details OD,Clients C where   sc.id=od.CT_ID and C.ID=O.C_ID  and od.O_ID=o.O_ID and  OD.Entry_Date=O.O_Date and od.delete_flag='0' and C.ID =@C_ID and Od.Entry_Date between @FromDate and @ToDate and Stock_Type='STOCK' and od.Employee like '%' + @Employee + '%'  and o.delete_flag='0' and (sc.category like '%' + @Include + '%')and (sc.category not like '%' + @Exclude + '%') and description like '%' + @Description + '%'  UNION ALL  Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type,'',ord.Employee  , C.ID   from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr ,Stock S, Setup_Category SC where ord.delete_flag='0' and C.ID =@C_ID and ord.stock_id =s.id and s.C_ID=sc.ID and s.Stock_Type='STOCK' and orr.return_number=ord.return_number and orr.return_number <>0  and o.delete_flag='0' and  ord.OD_ID=od.id and C.ID=O.C_ID and  (sc.category like '%' + @Include + '%') and (sc.category not like '%' + @Exclude + '%') and OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Orr.Entry_Date between @FromDate and @ToDate and ord.description like '%' + @Description + '%' and od.Employee like '%' + @Employee + '%' order by o.I_ID asc"
            End If
        End If

        ' Every parameter is added whatever text was chosen. SQL Server ignores supplied
        ' parameters that a text never references, such as @Exclude in the gold queries.
        cmd = New SqlCommand(sql, con)
        ' If(C_ID, "") passes an empty string when C_ID is Nothing, so the parameter always has a
        ' value instead of Nothing.
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        ' The employee text sits inside '%' + @Employee + '%', so an empty box matches every
        ' non-null employee name and a partial name matches any name containing it.
        cmd.Parameters.AddWithValue("@Employee", CB_Employee.Text)
        ' BETWEEN is inclusive, so the range runs from the start of the From day to 11:59:59 PM of
        ' the To day.
        cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Include", T_Include.Text)
        cmd.Parameters.AddWithValue("@Exclude", T_Exclude.Text)
        adp = New SqlDataAdapter(cmd)

        Dim t3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(t3)
        con.Close()

        ' The grid builds its columns from the result. In every text the first SELECT aliases
        ' columns 12 and 13 as CostPrice and Revenue, and a UNION takes its column names from its
        ' first block, so the lookups by name further down work in all eight cases.
        DG.DataSource = t3

        ' N2 shows two decimals with group separators. Only the display changes: the summing loop
        ' reads the underlying cell values.
        DG.Columns(12).DefaultCellStyle.Format = "N2"
        DG.Columns(13).DefaultCellStyle.Format = "N2"
        DG.Columns(14).DefaultCellStyle.Format = "N2"

        ' Clears the selection the grid gives its first row, so no row appears highlighted after
        ' loading.
        DG.Rows(0).Selected = False

        Try
            ' Each total is kept as text and reread on every row, so the totals are reset to "0"
            ' before summing.
            T_Total_Sales.Text = "0"
            T_Total_Costs.Text = "0"
            T_TOTAL_GOLD.Text = "0"
            ' A NULL price, weight or cost counts as 0. Int16 overflows past 32,767 rows. That
            ' exception, and any other value CDbl or CInt cannot convert, ends the loop at that
            ' row through the empty Catch. The totals then cover only the rows before it, and
            ' later rows are not coloured.
            Dim x As Int16 = 0
            Do
                ' Column 10 is Final_Price, 11 is Weight_Gold and 12 is the cost. Return rows
                ' carry negated values, so a sale of 500 and a return of -150 add up to 350.
                T_Total_Sales.Text = CDbl(T_Total_Sales.Text) + If(IsDBNull(DG.Item(10, x).Value), 0, CDbl(DG.Item(10, x).Value.ToString))
                T_TOTAL_GOLD.Text = CDbl(T_TOTAL_GOLD.Text) + If(IsDBNull(DG.Item(11, x).Value), 0, CDbl(DG.Item(11, x).Value.ToString))
                T_Total_Costs.Text = CDbl(T_Total_Costs.Text) + If(IsDBNull(DG.Item(12, x).Value), 0, CDbl(DG.Item(12, x).Value.ToString))

                ' Column 7 is Qty, and only return rows have it negated. A negative quantity is
                ' therefore how return rows are found and shaded sky blue.
                If CInt(DG.Item(7, x).Value.ToString) < 0 Then
                    DG.Rows(x).DefaultCellStyle.BackColor = Color.SkyBlue
                    DG.Rows(x).DefaultCellStyle.ForeColor = Color.Black
                End If
                x += 1
            Loop Until x = DG.Rows.Count
        Catch
        End Try

        T_Total_Revenue.Text = T_Total_Sales.Text - T_Total_Costs.Text

        ' Standard format adds group separators and two decimals. The gold total and revenue are
        ' left unformatted.
        T_Total_Sales.Text = Format(T_Total_Sales.Text, "Standard")
        T_Total_Costs.Text = Format(T_Total_Costs.Text, "Standard")

        ' The access right chosen at login is checked again on every load, so the cost, revenue
        ' and gold labels and totals become visible only for right "2".
        If Frm_Login.T_Access_Right.Text = "2" Then
            T_Total_Costs.Visible = True
            L_Cost.Visible = True


            T_Total_Costs.Visible = True
            L_Revenue.Visible = True
            T_Total_Revenue.Visible = True

            L_Gold.Visible = True
            T_TOTAL_GOLD.Visible = True
        Else

            ' Other users keep the totals hidden from Load. Here the per-row cost and revenue
            ' columns are also hidden by their aliased names.
            DG.Columns("CostPrice").Visible = False
            DG.Columns("Revenue").Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Closing the form disposes of its controls. The grid's table and the connection object are
    ''' held only in this form's fields.
    ''' </summary>
    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub

End Class
