' Sales report screen. It fills the employee and category pickers, then each button builds a SQL
' Server query over orders, order lines, returns and categories for the date range in the two
' pickers. The result is shown in the DG grid, sometimes with running totals in the text boxes
' below. The class-level connection is created once on load and reused by every handler, each of
' which opens and closes it around its own statements, so the load handler must run first.
' Receiver records which view the grid holds; the print and cell-click handlers branch on it and
' read grid cells by fixed column index. CT_ID carries the chosen category's ID from the combo
' handlers into the detail query, and printing copies the detail grid into a staging table before
' opening a print form.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Reports_Sales
    ''' <summary>
    ''' Working SQL text, command and adapter are shared fields that each handler overwrites before
    ''' use, so none of them carries meaning from one click to the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created and given its connection string only in the load handler; every other handler reuses
    ''' this object.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Set by each loader, including the category view's Sales Category, and compared as text by
    ''' the print and cell-click handlers to decide what the grid columns mean.
    ''' </summary>
    Private Receiver As String
    ''' <summary>
    ''' Client ID copied from the clicked detail row's column 18.
    ''' </summary>
    Private C_ID As String
    ''' <summary>
    ''' Category ID used as the detail filter. It is Nothing until a category is picked, and VB
    ''' string comparison treats Nothing as equal to "", so no category clause is added then.
    ''' </summary>
    Private CT_ID As String
    ' Receiver: Sales Details, Sales Summary, Sales Groups
    Private Sub Frm_Report_Sales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' All users in the Combo
        con = New SqlConnection
        ' Takes the first appSettings entry by position as the connection string, so that entry's
        ' place in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        sql = " select User_Name FROM Users  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        ' DG_Drop is a scratch grid; binding the table to it lets the loop read values by grid
        ' cell.
        DG_Drop.DataSource = dt1
        Try
            Dim i As Short = 0
            ' Do...Loop Until runs its body once before testing, so with an empty grid, cell (0,0)
            ' is still read and the exception is swallowed, leaving the combo empty. Otherwise
            ' names are added until the counter reaches the row count or a cell whose Value is
            ' Nothing throws.
            Do
                CB_Employee.Items.Add(DG_Drop.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Drop.Rows.Count
        Catch
        End Try
        ' All Category in the combo
        CB_Category.Items.Clear()
        ' Only categories not flagged deleted, sorted by name so the combo lists them
        ' alphabetically.
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Drop.DataSource = dt
        Try
            Dim i As Short = 0
            ' This loop stops at row count minus one, so the final grid row is never read; with
            ' two rows, only row 0 is added.
            Do
                CB_Category.Items.Add(DG_Drop.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Drop.Rows.Count - 1
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Builds the line-level sales query for the checked stock radio button and fills the grid,
    ''' then totals sales, gold weight and cost and shows revenue as their difference. Each branch
    ''' is a UNION ALL of sales rows and return rows. Return rows negate price, quantity, weight,
    ''' cost and revenue, so summing a column nets returns against sales.
    ''' </summary>
    Private Sub B_Load_Details_Click(sender As Object, e As EventArgs) Handles B_Load_Details.Click
        Receiver = "Sales Details"
        B_Print.Visible = True
        ' All Stock has four parts: gold sales, plain stock sales, returns with an empty or NULL
        ' branch (client found through the original order), and returns with a branch set (client
        ' taken from the return header's C_ID).
        If RB_All_Stock.Checked = True Then
            ' Gold
            sql = "select  od.Ref_Number,C.Name,o.I_ID as [Invoice#],O.O_Date as [Date],o.O_ID as [Order#],Description,Price, od.Qty, od.Total_Price,
od.Item_Discount, od.Final_Price,Weight_Gold,((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold) as [CostPrice],
(od.final_price -((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold)) as [Revenue],Stock_Type,o.Counter,o.Employee  , C.ID   
from Order_Main O, Order_Details OD,Clients C where  C.ID=O.C_ID  and od.O_ID=o.O_ID and  OD.Entry_Date=O.O_Date 
and Od.Entry_Date between @From and @To 
and Stock_Type='GOLD STOCK' and od.delete_flag='0' and o.delete_flag='0' "
            ' Filters are appended right after each SELECT and before the next UNION ALL, so each
            ' lands in that part's WHERE; that is why every part repeats the same checks.
            If CB_Employee.Text <> "" Then
                sql = sql & " and od.Employee like @Employee "
            End If
            If CT_ID <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            If T_Description.Text <> "" Then
                sql = sql & " and description like @Description "
            End If
            ' Only the first SELECT's aliases name the result columns; later parts are matched by
            ' position, so their column order must stay aligned with the first. Stock rows take
            ' Cost_price as the whole cost. Gold rows multiply by weight: Cost_price 2,
            ' Cost_Price_Gram 3, Weight_Gold 10 and Final_Price 80 give cost (2+3)*10 = 50 and
            ' revenue 30.
            sql = sql + "Union All " & _
"select  od.Ref_Number,C.Name,o.I_ID ,O.O_Date ,o.O_ID ,Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,od.Cost_price,(od.final_price - (od.Cost_price)) ,Stock_Type,o.Counter,o.Employee  , C.ID   " & _
"from Order_Main O, Order_Details OD,Clients C where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' " & _
 "and Od.Entry_Date between @From and @To " & _
 "and Stock_Type='STOCK' and o.delete_flag='0'  "
            If CB_Employee.Text <> "" Then
                sql = sql & " and od.Employee like @Employee "
            End If
            If CT_ID <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            If T_Description.Text <> "" Then
                sql = sql & " and description like @Description "
            End If
            ' Return rows put the return number in the invoice column, the return's entry date in
            ' the date column and the invoice number in the order column, with an empty counter.
            ' They are picked by the return header's date, not the order's. Final_Price 40,
            ' Total_Cost 15 and Qty 2 give cost -30 and revenue -(40 - 30) = -10.
            sql = sql & "Union All  " & _
"Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type,'',ord.Employee  , C.ID  
from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr 
where ord.delete_flag='0' and orr.return_number=ord.return_number and orr.return_number <>0 
and ord.OD_ID=od.id and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0'
and Orr.Entry_Date between @From and @To  and o.delete_flag='0' 
and ord.delete_Flag='0' and (ord.branch = '' or ord.branch is null)  "
            If CB_Employee.Text <> "" Then
                sql = sql & " and od.Employee like @Employee "
            End If
            If CT_ID <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            If T_Description.Text <> "" Then
                sql = sql & " and ord.description like @Description "
            End If
            ' Branch returns reach Clients through the return header and do not join Order_Main,
            ' so they are listed without an order header; Order_Details is still joined for the
            ' category filter.
            sql = sql & "Union All " & _
"Select ord.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1),
ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),ord.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),
(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,ord.Stock_Type,'',ord.Employee  , C.ID  
from Order_Return_Details ord, Clients C,Order_Return Orr , Order_Details OD where ord.delete_flag='0' 
and Ord.OD_ID=od.ID and orr.return_number=ord.return_number and orr.return_number <>0  and C.ID=Orr.C_ID  
and Orr.Entry_Date between @From and @To    
and ord.delete_Flag='0' and orr.branch <> '' "
            If CB_Employee.Text <> "" Then
                sql = sql & " and ord.Employee like @Employee "
            End If
            If T_Description.Text <> "" Then
                sql = sql & " and ord.description like @Description "
            End If
            If CT_ID <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            sql = sql & " order by O.O_Date asc"
        ElseIf RB_Gold_Items.Checked = True Then
            ' Gold Items uses the three gold parts of the All Stock query, each joined to
            ' Setup_Category and limited to Other_Flag '0', so categories flagged as other are
            ' left out.
            sql = "select  od.Ref_Number,C.Name,o.I_ID as [Invoice#],O.O_Date as [Date],o.O_ID as [Order#],Description,Price,
            od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold) 
            as [CostPrice], (od.final_price -((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold)) as [Revenue],Stock_Type,
            o.Counter,o.Employee  , C.ID   from Order_Main O, Order_Details OD,Clients C , Setup_Category SC where  
            SC.ID=Od.CT_ID and   C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID  and o.delete_flag='0'
            and Od.Entry_Date between @From and @To
            and od.Stock_Type='GOLD STOCK' and od.delete_flag='0'  "
            If CB_Employee.Text <> "" Then
                sql = sql & " and od.Employee like @Employee "
            End If
            If CT_ID <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            If T_Description.Text <> "" Then
                sql = sql & " and description like @Description "
            End If
            ' Added after the optional filters, so it closes this part's WHERE just before the
            ' UNION ALL.
            sql = sql & " and SC.Other_Flag='0'"
            sql = sql & "Union All " & _
" Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number 
,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1)
,od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type,
'',ord.Employee  , C.ID  
from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr , Setup_Category SC
where  SC.ID=Od.CT_ID and   ord.delete_flag='0' and orr.return_number=ord.return_number and orr.return_number <>0  
and ord.delete_Flag='0' and ord.OD_ID=od.id and C.ID=O.C_ID  and o.delete_flag='0'
and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0'
and od.Stock_Type='GOLD STOCK' and
Orr.Entry_Date between @From and @To  
and (ord.branch = '' or ord.branch is null)  "
            If CB_Employee.Text <> "" Then
                sql = sql & " and od.Employee like @Employee "
            End If
            If CT_ID <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            If T_Description.Text <> "" Then
                sql = sql & " and ord.description like @Description "
            End If
            sql = sql & " and SC.Other_Flag='0'"
            sql = sql & "Union All " & _
" Select ord.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number 
,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),
ord.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) 
,ord.Stock_Type,'',ord.Employee  , C.ID  
From Order_Return_Details ord, Clients C,Order_Details OD, Order_Return Orr , Setup_Category SC 
where  SC.ID=Od.CT_ID and  ord.delete_flag='0' and orr.return_number=ord.return_number and orr.return_number <>0 
and od.ID=ord.OD_ID and C.ID=Orr.C_ID
and Orr.Entry_Date between @From and @To
and ord.Stock_Type='GOLD STOCK'  and ord.delete_Flag='0' and orr.branch <> '' "
            If CB_Employee.Text <> "" Then
                sql = sql & " and ord.Employee like @Employee "
            End If
            If T_Description.Text <> "" Then
                sql = sql & " and ord.description like @Description "
            End If
            If CT_ID <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            sql = sql & " and SC.Other_Flag='0'"
            sql = sql & " order by O.O_Date asc"

        ElseIf RB_Diamonds.Checked = True Then
            ' Diamonds covers plain stock sales and their returns only, limited to Other_Flag '0'.
            ' The category filter compares SC.ID rather than od.CT_ID, and the include and exclude
            ' boxes add LIKE tests on the category name; Trigger_Include shows the panel holding
            ' them for this button.
            sql = "select  od.Ref_Number,C.Name,o.I_ID ,O.O_Date ,o.O_ID ,Description,Price, od.Qty, od.Total_Price,
od.Item_Discount, od.Final_Price,Weight_Gold,od.Cost_price,(od.final_price - (od.Cost_price)) ,Stock_Type,o.Counter
,o.Employee,C.ID    from Setup_Category SC, Order_Main O, Order_Details OD,Clients C
where  sc.id=od.CT_ID and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID 
and od.delete_flag='0' and Od.Entry_Date between @From 
and @To and Stock_Type='STOCK' 
and o.delete_flag='0' "
            If CB_Employee.Text <> "" Then
                sql = sql & " and od.Employee like @Employee "
            End If
            If CT_ID <> "" Then
                sql = sql & " and SC.ID=@CT_ID "
            End If
            If T_Description.Text <> "" Then
                sql = sql & " and description like @Description "
            End If
            If T_Include.Text <> "" Then
                sql = sql & "  and (sc.category like @Include) "
            End If
            If T_Exclude.Text <> "" Then
                sql = sql & "  and (sc.category Not like @Exclude) "
            End If
            sql = sql & " and Sc.Other_Flag='0' "
            ' Stock returns reach the category through the Stock row the returned item came from
            ' (ord.stock_id to Stock, then Stock.C_ID to Setup_Category), not through the order
            ' line's CT_ID.
            sql = sql & " Union ALL Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,
ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1)
,od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type,'',
ord.Employee  , C.ID   
from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr,Stock S, Setup_Category SC 
where ord.delete_flag='0' and ord.stock_id =s.id and s.Stock_Type='STOCK'  and s.C_ID=sc.ID 
and orr.return_number=ord.return_number and orr.return_number <>0 and ord.OD_ID=od.id and C.ID=O.C_ID  
and o.delete_flag='0'  and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0'
and Orr.Entry_Date between @From and @To   "
            If CB_Employee.Text <> "" Then
                sql = sql & " and od.Employee like @Employee "
            End If
            If CT_ID <> "" Then
                sql = sql & " and SC.ID=@CT_ID "
            End If
            If T_Description.Text <> "" Then
                sql = sql & " and ord.description like @Description "
            End If
            If T_Include.Text <> "" Then
                sql = sql & "  and (sc.category like @Include) "
            End If
            If T_Exclude.Text <> "" Then
                sql = sql & "  and (sc.category Not like @Exclude) "
            End If
            sql = sql & " and Sc.Other_Flag='0' "
            ' This branch orders by invoice ID, not by date.
            sql = sql & " order by o.I_ID asc"

        Else
            ' Others covers gold sales, both kinds of gold return, stock sales and stock returns,
            ' each limited to Other_Flag '1'.
            sql = "select  od.Ref_Number,C.Name,o.I_ID as [Invoice#],O.O_Date as [Date],o.O_ID as [Order#],Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold) as [CostPrice], (od.final_price -((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold)) as [Revenue],Stock_Type,o.Counter,o.Employee  , C.ID   from Order_Main O, Order_Details OD,Clients C , Setup_Category SC where  SC.ID=Od.CT_ID and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID  and o.delete_flag='0' " & _
          " and Od.Entry_Date between @From and @To and od.Stock_Type='GOLD STOCK' and od.delete_flag='0'  "
            If CB_Employee.Text <> "" Then
                sql = sql & " and od.Employee like @Employee "
            End If
            If CT_ID <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            sql = sql & " and SC.Other_Flag='1'"
            If T_Description.Text <> "" Then
                sql = sql & " and description like @Description "
            End If
            sql = sql & "Union All " & _
" Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type,'',ord.Employee  , C.ID   " & _
"from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr , Setup_Category SC where  SC.ID=Od.CT_ID and   ord.delete_flag='0' and orr.return_number=ord.return_number and " & _
"orr.return_number <>0  and ord.delete_Flag='0' and ord.OD_ID=od.id and C.ID=O.C_ID  and o.delete_flag='0' and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and od.Stock_Type='GOLD STOCK' " & _
"and Orr.Entry_Date between @From and @To    and (ord.branch = '' or ord.branch is null)  "
            If CB_Employee.Text <> "" Then
                sql = sql & " and od.Employee like @Employee "
            End If
            If CT_ID <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            sql = sql & " and SC.Other_Flag='1'"
            If T_Description.Text <> "" Then
                sql = sql & " and ord.description like @Description "
            End If
            sql = sql & "Union All " & _
" Select ord.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),ord.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,ord.Stock_Type,'',ord.Employee  , C.ID  " & _
"from Order_Return_Details ord, Clients C,Order_Details OD, Order_Return Orr , Setup_Category SC where  SC.ID=Od.CT_ID and   ord.delete_flag='0' and orr.return_number=ord.return_number and orr.return_number <>0 and " & _
"od.ID=ord.OD_ID and " & _
"C.ID=Orr.C_ID  and Orr.Entry_Date between @From and @To  and ord.Stock_Type='GOLD STOCK'  and ord.delete_Flag='0' and orr.branch <> '' "
            If CB_Employee.Text <> "" Then
                sql = sql & " and ord.Employee like @Employee "
            End If
            If T_Description.Text <> "" Then
                sql = sql & " and ord.description like @Description "
            End If
            If CT_ID <> "" Then
                sql = sql & " and od.CT_ID=@CT_ID "
            End If
            sql = sql & " and SC.Other_Flag='1'"
            ' This part always tests the category against @Include. With an empty include box the
            ' pattern is '%%', which matches any non-NULL category, so only rows whose category is
            ' NULL drop out; with text, it repeats the optional test added below.
            sql = sql & "Union ALL select  od.Ref_Number,C.Name,o.I_ID ,O.O_Date ,o.O_ID ,Description,Price, od.Qty, od.Total_Price, od.Item_Discount, od.Final_Price,Weight_Gold,od.Cost_price,(od.final_price - (od.Cost_price)) ,Stock_Type,o.Counter,o.Employee,C.ID    " & _
"from Setup_Category SC, Order_Main O, Order_Details OD,Clients C where " & _
" sc.id=od.CT_ID and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and" & _
   " Od.Entry_Date between @From and @To" & _
   " and Stock_Type='STOCK'  and (sc.category like @Include)" & _
   " and o.delete_flag='0' "
            If CB_Employee.Text <> "" Then
                sql = sql & " and od.Employee like @Employee "
            End If
            If CT_ID <> "" Then
                sql = sql & " and SC.ID=@CT_ID "
            End If
            If T_Description.Text <> "" Then
                sql = sql & " and description like @Description "
            End If
            If T_Include.Text <> "" Then
                sql = sql & "  and (sc.category like @Include) "
            End If
            If T_Exclude.Text <> "" Then
                sql = sql & "  and (sc.category Not like @Exclude) "
            End If
            sql = sql & " and Sc.Other_Flag='1' "
            sql = sql & " Union ALL" & _
" Select od.Ref_Number,C.Name,orr.return_Number ,orr.Entry_Date ,ord.invoice_Number ,ord.Description,ord.Price*(-1), ord.Qty*(-1), ord.Total_Price*(-1), ord.Item_Discount, ord.Final_Price*(-1),od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type,'',ord.Employee  , C.ID   " & _
"from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr,Stock S, Setup_Category SC where ord.delete_flag='0' and ord.stock_id =s.id and s.Stock_Type='STOCK'  and s.C_ID=sc.ID and orr.return_number=ord.return_number and orr.return_number <>0 and ord.OD_ID=od.id and C.ID=O.C_ID  and o.delete_flag='0' " & _
" and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Orr.Entry_Date between @From and @To   "
            If CB_Employee.Text <> "" Then
                sql = sql & " and od.Employee like @Employee "
            End If
            If CT_ID <> "" Then
                sql = sql & " and SC.ID=@CT_ID "
            End If
            If T_Description.Text <> "" Then
                sql = sql & " and ord.description like @Description "
            End If
            If T_Include.Text <> "" Then
                sql = sql & "  and (sc.category like @Include) "
            End If
            If T_Exclude.Text <> "" Then
                sql = sql & "  and (sc.category Not like @Exclude) "
            End If
            sql = sql & " and Sc.Other_Flag='1' "
            sql = sql & " order by o.I_ID asc"
        End If

        ' Every parameter is bound on each run whatever the branch, so any clause appended above
        ' can name any of them.
        cmd = New SqlCommand(sql, con)
        ' The two bounds make BETWEEN cover both end days in full.
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' Wrapping the text in % makes LIKE a substring match: a box holding "an" matches any
        ' employee value containing "an".
        cmd.Parameters.Add("@Employee", SqlDbType.VarChar).Value = "%" & CB_Employee.Text & "%"
        ' If() swaps Nothing for an empty string so the parameter always carries a value.
        cmd.Parameters.Add("@CT_ID", SqlDbType.VarChar).Value = If(CT_ID, "")
        cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = "%" & T_Description.Text & "%"
        cmd.Parameters.Add("@Include", SqlDbType.VarChar).Value = "%" & T_Include.Text & "%"
        cmd.Parameters.Add("@Exclude", SqlDbType.VarChar).Value = "%" & T_Exclude.Text & "%"
        adp = New SqlDataAdapter(cmd)
        ' Allows 450 seconds before the command times out, instead of the 30-second default.
        cmd.CommandTimeout = 450
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

        ' N2 shows two decimals with group separators.
        DG.Columns(15).DefaultCellStyle.Format = "N2"
        DG.Columns(13).DefaultCellStyle.Format = "N2"
        DG.Columns(14).DefaultCellStyle.Format = "N2"
        DG.Rows.Item(0).Selected = False
        Try
            T_Total_Sales.Text = "0"
            T_Total_Costs.Text = "0"
            T_TOTAL_GOLD.Text = "0"
            ' A NULL price, weight or cost cell counts as 0. i is a Short, so past 32,767 rows
            ' the increment overflows. That overflow or the blank new row's Nothing value
            ' throws, and the empty Catch keeps the totals summed so far.
            Dim i As Short = 0
            Do
                ' Column 11 is read as sales, 12 as gold weight and 13 as cost. These sit one
                ' above the 0-based select-list positions of Final_Price, Weight_Gold and
                ' CostPrice, as column 8 does for Qty. Each text box is parsed with CDbl, added to
                ' and written back, so the box itself is the accumulator.
                T_Total_Sales.Text = CDbl(T_Total_Sales.Text) + If(IsDBNull(DG.Item(11, i).Value), 0, CDbl(DG.Item(11, i).Value.ToString))
                T_TOTAL_GOLD.Text = CDbl(T_TOTAL_GOLD.Text) + If(IsDBNull(DG.Item(12, i).Value), 0, CDbl(DG.Item(12, i).Value.ToString))

                T_Total_Costs.Text = CDbl(T_Total_Costs.Text) + If(IsDBNull(DG.Item(13, i).Value), 0, CDbl(DG.Item(13, i).Value.ToString))
                ' Return rows carry a negative quantity, so they are painted sky blue.
                If CInt(DG.Item(8, i).Value.ToString) < 0 Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.SkyBlue
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If
                i = i + 1
            Loop Until i = DG.Rows.Count
        Catch
        End Try
        ' Computed while both boxes still hold unformatted numbers, before the Standard format is
        ' applied; VB converts the two strings to Double for the subtraction. Sales 1500 and cost
        ' 1200 give revenue 300.
        T_Total_Revenue.Text = T_Total_Sales.Text - T_Total_Costs.Text
        ' In an en-US culture, Standard turns 1500 into 1,500.00.
        T_Total_Sales.Text = Format(T_Total_Sales.Text, "Standard")
        T_Total_Costs.Text = Format(T_Total_Costs.Text, "Standard")
        ' Re-shows the cost, revenue and gold boxes that the summary, grouped and category views
        ' hide.
        T_Total_Costs.Visible = True
        L_Discount.Visible = True
        L_Revenue.Visible = True
        T_Total_Revenue.Visible = True
        L_Gold.Visible = True
        T_TOTAL_GOLD.Visible = True
    End Sub
    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub
    Private Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click
        ' Z_Sales is emptied first, so it holds only this print's rows.
        sql = " delete Z_Sales"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The loop stops before the last row, which is the grid's blank new row, so an empty view
        ' writes no row.
        Dim i As Short = 0
        Do While i < DG.Rows.Count - 1
            ' Only the detail loader leaves the print button visible; the groups and summary
            ' branches write to Z_Sales_Report_Details instead.
            If Receiver = "Sales Details" Then
                sql = "insert into Z_Sales (Date_From,Date_To,Total_Sales,Total_Cost,Total_Revenue,Total_Gold,
                                        Description,weight,cost_Price,selling_price, revenue,Employee) values (@Date_From,@Date_To,@Total_Sales,@Total_Cost,
                    @Total_Revenue,@Total_Gold
                    ,@Description,@Weight,
                    @Cost_Price,@Selling_Price ,@Revenue,
                    @Employee)"
            ElseIf Receiver = "Sales Groups" Then
                sql = "insert into Z_Sales_Report_Details ( Description, " & _
                " Qty, Total_Price, " & _
                " After_Discount,Type) values (@Description,@Qty,@Total_Price,@After_Discount ,@Type)"
            ElseIf Receiver = "Sales Summary" Then
                sql = "insert into Z_Sales_Report_Details (I_ID, Date, O_ID, Total_Price, Discount, After_Discount, Discounted_Amount) values (@I_ID,@Date,@O_ID,@Total_Price ,@Discount,@After_Discount,@Discounted_Amount)"
            End If

            cmd = New SqlCommand(sql, con)
            If Receiver = "Sales Details" Then
                ' Each detail row repeats the header values: the pickers' displayed date text and
                ' the current total boxes, which hold formatted text after a detail load. Row
                ' fields use the same column indexes as the totals loop, plus 6 for Description
                ' and 17 for Employee.
                cmd.Parameters.Add("@Date_From", SqlDbType.VarChar).Value = DTP_From.Text
                cmd.Parameters.Add("@Date_To", SqlDbType.VarChar).Value = DTP_TO.Text
                cmd.Parameters.Add("@Total_Sales", SqlDbType.VarChar).Value = T_Total_Sales.Text
                cmd.Parameters.Add("@Total_Cost", SqlDbType.VarChar).Value = T_Total_Costs.Text
                cmd.Parameters.Add("@Total_Revenue", SqlDbType.VarChar).Value = T_Total_Revenue.Text
                cmd.Parameters.Add("@Total_Gold", SqlDbType.VarChar).Value = T_TOTAL_GOLD.Text
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG.Item(6, i).Value.ToString
                cmd.Parameters.Add("@Weight", SqlDbType.NVarChar).Value = DG.Item(12, i).Value.ToString
                cmd.Parameters.Add("@Cost_Price", SqlDbType.NVarChar).Value = DG.Item(13, i).Value.ToString
                cmd.Parameters.Add("@Selling_Price", SqlDbType.NVarChar).Value = DG.Item(11, i).Value.ToString
                cmd.Parameters.Add("@Revenue", SqlDbType.NVarChar).Value = DG.Item(14, i).Value.ToString
                cmd.Parameters.Add("@Employee", SqlDbType.NVarChar).Value = DG.Item(17, i).Value.ToString
            ElseIf Receiver = "Sales Groups" Then
                cmd.Parameters.Add("@Description", SqlDbType.NVarChar).Value = DG.Item(1, i).Value.ToString
                cmd.Parameters.Add("@Qty", SqlDbType.NVarChar).Value = DG.Item(2, i).Value.ToString
                cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = DG.Item(3, i).Value.ToString
                cmd.Parameters.Add("@After_Discount", SqlDbType.NVarChar).Value = DG.Item(4, i).Value.ToString
                cmd.Parameters.Add("@Type", SqlDbType.NVarChar).Value = DG.Item(5, i).Value.ToString
            ElseIf Receiver = "Sales Summary" Then
                cmd.Parameters.Add("@I_ID", SqlDbType.NVarChar).Value = DG.Item(1, i).Value.ToString
                cmd.Parameters.Add("@Date", SqlDbType.NVarChar).Value = DG.Item(1, i).Value.ToString
                cmd.Parameters.Add("@O_ID", SqlDbType.NVarChar).Value = DG.Item(3, i).Value.ToString
                cmd.Parameters.Add("@Total_Price", SqlDbType.NVarChar).Value = DG.Item(4, i).Value.ToString
                cmd.Parameters.Add("@Discount", SqlDbType.NVarChar).Value = DG.Item(5, i).Value.ToString
                cmd.Parameters.Add("@After_Discount", SqlDbType.NVarChar).Value = DG.Item(5, i).Value.ToString
                cmd.Parameters.Add("@Discounted_Amount", SqlDbType.NVarChar).Value = DG.Item(7, i).Value.ToString
            End If
            ' Opens and closes the shared connection once per grid row.
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            i = i + 1
        Loop
        ' Only the detail view opens a print form; the other two views stop after writing their
        ' rows.
        If Receiver = "Sales Details" Then
            Frm_Print_Sales_Report.Show()
        ElseIf Receiver = "Sales Groups" Then
        ElseIf Receiver = "Sales Summary" Then
        End If
    End Sub
    ''' <summary>
    ''' Swallows the apostrophe key (character code 39), so it never reaches the description box
    ''' from the keyboard; every other key passes through.
    ''' </summary>
    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Lists order headers in the date range with their totals. Total is read from grid column 4
    ''' for the sum, one above its select-list position 3. The cost and revenue boxes are hidden,
    ''' since only the detail view fills them.
    ''' </summary>
    Private Sub B_Load_Sales_Summary_Click(sender As Object, e As EventArgs) Handles B_Load_Sales_Summary.Click
        ' Load Sales from order main
        Receiver = "Sales Summary"
        B_Print.Visible = False
        sql = "select  o.I_ID as [Invoice#],O.O_Date as [Date],o.O_ID as [Order#],Total,Counter,Employee ,C_ID   from Order_Main O where " & _
"O.O_Date between @From and @To order by O.I_ID asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 450
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        DG.Rows.Item(0).Selected = False
        Try
            T_Total_Sales.Text = "0"
            T_Total_Costs.Text = "0"
            Dim i As Short = 0
            Do
                ' No DBNull check here: a NULL total becomes an empty string, CDbl throws, and the
                ' empty Catch keeps the sum reached so far.
                T_Total_Sales.Text = CDbl(T_Total_Sales.Text) + CDbl(DG.Item(4, i).Value.ToString)
                i = i + 1
            Loop Until i = DG.Rows.Count
        Catch
        End Try
        T_Total_Sales.Text = Format(T_Total_Sales.Text, "Standard")
        T_Total_Costs.Visible = False
        L_Discount.Visible = False
        L_Revenue.Visible = False
        T_Total_Revenue.Visible = False
    End Sub
    ''' <summary>
    ''' Sums quantity and final price per description and stock type; a blank description box uses
    ''' the query without the LIKE test. Return rows are summed in their own negated group, chosen
    ''' by the original line's entry date, so each description can show a second row for its returns
    ''' rather than one netted row.
    ''' </summary>
    Private Sub B_Grouped_Items_Click(sender As Object, e As EventArgs) Handles B_Grouped_Items.Click
        ' Load Grouped items
        Receiver = "Sales Groups"
        B_Print.Visible = False
        If T_Description.Text = "" Then
            ' Cumulative
            sql = " select OD.DESCRIPTION,sum(od.qty) as [QTY],sum(Od.Final_PRICE) AS [TOTAL PRICE],Stock_Type , C.ID   from Order_Main O, Order_Details OD " + _
                "where   OD.Entry_Date=O.O_Date and od.delete_flag='0' " + _
                             " and Od.Entry_Date between @From and @To" + _
                             " group by od.description, Stock_Type" + _
 " Union All   Select od.Description, sum(ord.Qty*(-1)), sum(ord.Final_Price*(-1)) ,od.Stock_Type, C.ID   from Order_Main O,Order_Return_Details ord, Order_Details OD  where " + _
 " ord.OD_ID=od.id and ord.delete_Flag='0' and  OD.Entry_Date=O.O_Date and od.delete_flag='0' " + _
                             " and Od.Entry_Date between @From and @To " + _
                             " group by od.description, od.Stock_Type "
        Else
            sql = " select OD.DESCRIPTION,sum(od.qty) as [QTY],sum(Od.Final_PRICE) AS [TOTAL PRICE],Stock_Type , C.ID   from Order_Main O, Order_Details OD " + _
                "where   OD.Entry_Date=O.O_Date  and od.delete_flag='0' " + _
                             " and Od.Entry_Date between @From and @To" + _
                             " and OD.DESCRIPTION like @Description" + _
                             " group by od.description, Stock_Type" + _
 " Union All   Select od.Description, sum(ord.Qty*(-1)), sum(ord.Final_Price*(-1)) ,od.Stock_Type, C.ID   from Order_Main O,Order_Return_Details ord, Order_Details OD  where " + _
 " ord.OD_ID=od.id and ord.delete_Flag='0' and  OD.Entry_Date=O.O_Date and od.delete_flag='0' " + _
                             " and Od.Entry_Date between @From and @To" + _
                             " and OD.DESCRIPTION like @Description " + _
                             "  group by od.description, od.Stock_Type"
        End If
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.Add("@Description", SqlDbType.VarChar).Value = "%" & T_Description.Text & "%"
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 450
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        DG.Rows.Item(0).Selected = False
        Try
            T_Total_Sales.Text = "0"
            T_Total_Costs.Text = "0"
            Dim i As Short = 0
            Do
                T_Total_Sales.Text = CDbl(T_Total_Sales.Text) + CDbl(DG.Item(2, i).Value.ToString)
                If CInt(DG.Item(1, i).Value.ToString) < 0 Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.Yellow
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If
                i = i + 1
            Loop Until i = DG.Rows.Count
        Catch
        End Try
        T_Total_Sales.Text = Format(T_Total_Sales.Text, "Standard")
        T_Total_Costs.Visible = False
        L_Discount.Visible = False
        L_Revenue.Visible = False
        T_Total_Revenue.Visible = False

    End Sub
    Private Sub RB_Diamonds_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Diamonds.CheckedChanged
        Trigger_Include()
    End Sub
    Private Sub RB_Gold_Items_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gold_Items.CheckedChanged
        Trigger_Include()
    End Sub
    Private Sub RB_All_Stock_CheckedChanged(sender As Object, e As EventArgs) Handles RB_All_Stock.CheckedChanged
        Trigger_Include()
    End Sub
    ''' <summary>
    ''' Shows the include/exclude panel only for the Diamonds and Others radio buttons, the two
    ''' query branches that read those boxes.
    ''' </summary>
    Sub Trigger_Include()
        If RB_Diamonds.Checked = True Or RB_Others.Checked = True Then
            P_Include.Visible = True
        Else
            P_Include.Visible = False
        End If
    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks on the last grid row do nothing. In the detail view, a click on any other row
        ' stores that row's client ID (column 18, one above C.ID's position) and shows the option
        ' panel.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        Try
            If Receiver = "Sales Details" Then
                C_ID = DG.Item(18, DG.SelectedRows(0).Index).Value.ToString
                P_Option.Visible = True
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Opens the client statement for the selected row. It passes the client ID (column 18) and
    ''' name (column 2), reads that client's Account_Balance through the scratch grid, and copies
    ''' its first cell into the statement form before showing it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Frm_Accounts_Client_Statement.Receiver = "Sales Report"
        Frm_Accounts_Client_Statement.T_Client_ID.Text = DG.Item(18, DG.SelectedRows(0).Index).Value.ToString
        Frm_Accounts_Client_Statement.T_NAME.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        sql = "Select Account_Balance from Clients C where Id=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@ID", SqlDbType.VarChar).Value = DG.Item(18, DG.SelectedRows(0).Index).Value.ToString
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Drop.DataSource = dt2
        Frm_Accounts_Client_Statement.T_Account.Text = DG_Drop.Item(0, 0).Value.ToString
        Frm_Accounts_Client_Statement.Show()
    End Sub
    ''' <summary>
    ''' Totals price and gold weight per category. Gold sales, stock sales and returns are summed
    ''' per category inside the derived table, and the outer query adds the three, so returns are
    ''' netted: gold 1000, stock 500 and returns -200 give 1300. The employee LIKE is always
    ''' present; with an empty box the '%%' pattern still drops lines whose employee is NULL.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Receiver = "Sales Category"
        B_Print.Visible = False
        sql = "select temp.Category,Sum(Temp.Price) as [Price],Sum(Temp.Gold) as [Gold] from " + _
            "(select  sc.Category,'Gold' as [Type], Sum(od.Final_Price) as [Price],Sum(Weight_Gold) as [Gold]" + _
            " from Order_Main O, Order_Details OD,Clients C, Setup_Category SC where Sc.id=od.CT_ID and C.ID=O.C_ID and  " + _
            "OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.Employee like @Employee and Od.Entry_Date between @From and @To and Stock_Type='GOLD STOCK' " + _
    "and od.delete_flag='0' and o.delete_flag='0' group by sc.Category" + _
           " Union All select  Category,'Diamond' , Sum(od.Final_Price),Sum(od.Weight_Gold)   " + _
           "from Order_Main O, Order_Details OD,Clients C , Setup_Category SC where Sc.id=od.CT_ID and  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID " + _
"and od.delete_flag='0' and Od.Entry_Date between @From and @To and Stock_Type='STOCK' " + _
"and od.Employee like @Employee and o.delete_flag='0' group by sc.Category" + _
                 " UNION ALL  Select Category, 'Return' , Sum(ord.Final_Price)*-1,Sum(od.Weight_Gold)*-1  from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr , Setup_Category SC" + _
            " where ord.delete_flag='0' and Sc.id=od.CT_ID and " + _
" orr.return_number=ord.return_number and orr.return_number <>0 and ord.OD_ID=od.id and C.ID=O.C_ID" + _
" and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' " + _
" and Orr.Entry_Date between @From and @To  " + _
" and od.Employee like @Employee and o.delete_flag='0' group by sc.Category ) as Temp " + _
          " group by temp.Category"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.Add("@Employee", SqlDbType.VarChar).Value = "%" & CB_Employee.Text & "%"
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 450
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Hides column 0, formats columns 2 and 3, then hides every total box and label, since
        ' this view fills none of them.
        DG.Columns(0).Visible = False
        DG.Columns(2).DefaultCellStyle.Format = "N2"
        DG.Columns(3).DefaultCellStyle.Format = "N2"
        DG.Rows.Item(0).Selected = False
        T_Total_Sales.Visible = False
        L_CASH.Visible = False
        T_Total_Costs.Visible = False
        L_Discount.Visible = False
        L_Revenue.Visible = False
        T_Total_Revenue.Visible = False
        L_Gold.Visible = False
        T_TOTAL_GOLD.Visible = False

    End Sub
    ''' <summary>
    ''' Receiver stays as the previous loader set it; this view has no print.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        B_Print.Visible = False
        ' Lists invoices in the range with client name, total, remaining and paid amounts, counter
        ' and employee.
        sql = "select C.Name, o.I_ID as [Invoice#],O.O_Date as [Date],Total,Rem_Amount,Paid_Amount,Counter,Employee    " +
            "from Order_Main O, CLients C where o.C_ID=C.id and " +
"O.O_Date between @From and @To " + _
            "order by O.I_ID asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 450
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        DG.Columns(5).DefaultCellStyle.Format = "N2"
        DG.Columns(4).DefaultCellStyle.Format = "N2"
        DG.Columns(3).DefaultCellStyle.Format = "N2"
    End Sub
    ''' <summary>
    ''' Turns the chosen category name into its ID for the detail filter. No match makes
    ''' Rows.Item(0) throw, and the Catch clears CT_ID, which drops the category filter.
    ''' </summary>
    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        Try
            sql = " select ID FROM Setup_Category where Category =@Category and delete_flag='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Category", SqlDbType.VarChar).Value = CB_Category.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            CT_ID = dt.Rows.Item(0).Item("ID").ToString
        Catch
            CT_ID = ""
        End Try
    End Sub
    ''' <summary>
    ''' Builds monthly sales by type in three steps through two staging tables. Z_Sales_Summary gets
    ''' sales and return rows grouped by a month label, stock type and other flag. Z_Sales_Summary2
    ''' regroups them into GOLD, DIAMOND and OTHER per month. A self-join then puts the three types
    ''' side by side. Each staging table is truncated just before it is filled, so the steps must
    ''' run in this order.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        B_Print.Visible = False
        ' Load Sales Per Month
        ' Fill From Order Main and Order Details
        sql = " Truncate table  Z_Sales_Summary"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim X As String = " Select temp.Date, Sum(temp.Price), Sum(temp.GoldWeight), Sum(temp.CostPrice), SUm(temp.Revenue),temp.Stock_Type,temp.Other_Flag from ("
        ' The month label is the month name, a space and the four-digit year, built in SQL; all
        ' later grouping and joining use this text.
        X = X + "select  datename(month,O.O_date)  + ' ' +convert(varchar(4),datepart(year,O.O_date))   as [Date],od.Final_Price as [Price],od.Weight_Gold as [GoldWeight],((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold) as [CostPrice], (od.final_price -((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold)) as [Revenue],od.Stock_Type, SC.Other_Flag From Order_Main O, Order_Details OD,Clients C, Setup_Category SC where OD.CT_ID=SC.ID and C.ID=O.C_ID  and od.O_ID=o.O_ID and  OD.Entry_Date=O.O_Date and Od.Entry_Date between @From and @To and Stock_Type='GOLD STOCK' and od.delete_flag='0' and o.delete_flag='0'  "
        X = X + "Union All select  datename(month,O.O_date)  + ' ' +convert(varchar(4),datepart(year,O.O_date))   ,  od.Final_Price,Weight_Gold,od.Cost_price,(od.final_price - (od.Cost_price)) ,Stock_Type,Sc.Other_Flag  from Order_Main O, Order_Details OD,Clients C, Setup_Category SC where OD.CT_ID=SC.ID and  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Od.Entry_Date between @From and @To and Stock_Type='STOCK' and o.delete_flag='0'  and od.delete_Flag='0' "
        X = X + "Union All  Select   datename(month,Orr.entry_date)  + ' ' +convert(varchar(4),datepart(year,Orr.entry_date))    ,ord.Final_Price*(-1),od.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,od.Stock_Type, SC.Other_Flag   from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr, Setup_Category SC where SC.ID=Od.CT_ID and ord.delete_flag='0' and orr.return_number=ord.return_number and orr.return_number <>0 and ord.OD_ID=od.id and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Orr.Entry_Date between @From and @To  and o.delete_flag='0' and ord.delete_Flag='0' and (ord.branch = '' or ord.branch is null)  "
        X = X + "Union All Select    datename(month,Orr.entry_date)  + ' ' +convert(varchar(4),datepart(year,Orr.entry_date))    , ord.Final_Price*(-1),ord.Weight_Gold*(-1),ord.Total_Cost*ord.Qty*(-1),(ord.final_price - (ord.Total_Cost*ord.Qty))*(-1) ,ord.Stock_Type, SC.Other_Flag from Order_Return_Details ord, Clients C,Order_Return Orr , Order_Details OD , Setup_Category SC where SC.ID=Od.CT_ID and ord.delete_flag='0' and Ord.OD_ID=od.ID and orr.return_number=ord.return_number and orr.return_number <>0  and C.ID=Orr.C_ID  and Orr.Entry_Date between @From and @To    and ord.delete_Flag='0' and orr.branch <> '' "
        X = X + "  )temp group by Temp.Date,Temp.Stock_Type,Temp.Other_Flag order by Temp.Date asc "
        ' INSERT has no column list, so the seven selected values fill the table's columns in
        ' table order.
        sql = " Insert into Z_Sales_Summary " & X
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = " Truncate table  Z_Sales_Summary2"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' GOLD and DIAMOND take Other_Flag '0' rows by stock type; OTHER takes every Other_Flag
        ' '1' row whatever its stock type.
        sql = " Insert into Z_Sales_Summary2 Select temp.* from (" +
        "Select DATE , SUM(Price)as [Price] ,SUM(GoldWeight) as [Weight],SUM(CostPrice) as [COST],SUM(Revenue) as [Revenue],'GOLD' as [Type] " +
        " from Z_Sales_Summary where Stock_Type='GOLD STOCK' and Other_Flag='0' Group BY Date " +
        "   Union ALL Select DATE , SUM(Price),SUM(GoldWeight),SUM(CostPrice),SUM(Revenue),'DIAMOND' from Z_Sales_Summary where Stock_Type='STOCK' and Other_Flag='0' Group BY Date" +
    " Union ALL Select DATE , SUM(Price),SUM(GoldWeight),SUM(CostPrice),SUM(Revenue),'OTHER' from Z_Sales_Summary where  Other_Flag='1'Group BY Date)Temp"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Inner joins on Date, so a month appears only if it has a GOLD, a DIAMOND and an OTHER
        ' row. Each type has one row per month in Z_Sales_Summary2, so each sum adds a single
        ' value.
        sql = " Select Z1.Date,Sum(Z1.Weight) as [Gold Turnover],Sum(Z1.Price) as [Gold Sales],sum(Z1.Revenue) as [Gold Revenue],sum(Z2.Price) as [Diamonds Sales],sum(Z2.Revenue) as [Diamonds Revenue],sum(Z3.Price) as [Other Sales],sum(Z3.Revenue) as [Other Revenue] " & _
        " From Z_Sales_Summary2 Z1, Z_Sales_Summary2 Z2, Z_Sales_Summary2 Z3 " &
        " Where Z1.Date=Z2.Date and Z1.Date=Z3.Date  " &
        " and Z1.Type='GOLD'  and Z2.Type='DIAMOND' and Z3.Type='OTHER' " +
        " group by Z1.Date"

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        cmd.CommandTimeout = 450
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

    End Sub
    ''' <summary>
    ''' Runs the same panel check as the other radio buttons, so switching to Others shows the
    ''' include box.
    ''' </summary>
    Private Sub RB_Others_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Others.CheckedChanged
        Trigger_Include()
    End Sub
    ''' <summary>
    ''' Same lookup as the selection handler, run on every text change, so typing clears CT_ID until
    ''' the text exactly equals the name of a category not flagged deleted.
    ''' </summary>
    Private Sub CB_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_Category.TextChanged
        Try
            sql = " select ID FROM Setup_Category where Category =@Category and delete_flag='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@Category", SqlDbType.VarChar).Value = CB_Category.Text
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            CT_ID = dt.Rows.Item(0).Item("ID").ToString
        Catch
            CT_ID = ""
        End Try
    End Sub
End Class
