' Shows diamond stock movements for a chosen date range, optionally narrowed to one reference, in
' the grid DG. The search handler joins three queries: logged stock changes, sales order lines and
' returns, with returns shown as negative amounts. Button1 lists the raw stock log with safe and
' showroom quantities and values. Load creates the shared connection from the first app setting,
' so it must run before either query handler.
Imports System.Data.SqlClient
Imports System.Configuration


Public Class Frm_Reports_Diamonds_Stock
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Private Sub Frm_Reports_Diamonds_Stock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' Get(0) reads the first entry in appSettings by position, so the order of entries in the
        ' config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' SALES and RETURNS rows are left out here because the two later branches rebuild those
        ' movements from the order tables. Every branch must yield the same 11 columns in the same
        ' order.
        sql = " select   Last_Modified, Last_Modified_By, Ref_Number, Description, Category, Qty, Qty_B AS ShowRoom,Selling_Price_Usd as Selling_Price,Cost_Price_Usd as Cost_Price, Source,Reason FROM Stock_Trace WHERE (Sub_Category = '' or sub_category is null) and Ref_Number like 'D%' and last_modified between @From and @To and Source not in ('RETURNS','SALES') "
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= " and ref_number = @Ref "
        End If

        ' Sales rows put an empty category and a zero Qty, with the ordered quantity under
        ' ShowRoom.
        sql &= " Union All select O.O_Date ,O.Modified_By, od.Ref_Number,Description,'',0, od.Qty, od.Final_Price,od.Cost_price,'Sales',''    from Setup_Category SC, Order_Main O, Order_Details OD,Clients C where  od.Ref_Number like 'D%' and sc.id=od.CT_ID and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.delete_flag='0' and Od.Entry_Date between @From and @To and Stock_Type='STOCK'  and o.delete_flag='0' "
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= " and od.ref_number = @Ref "
        End If

        ' Returns flip the sign of quantity, price and cost; cost is the line cost times quantity,
        ' so 2 units at a cost of 100 give a Cost_Price of -200.
        sql &= " UNION ALL Select orr.Entry_Date ,orr.Modified_By, od.Ref_Number,ord.Description,'',0,ord.Qty*(-1), ord.Final_Price*(-1),ord.Total_Cost*ord.Qty*(-1),'Return' ,''  from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr,Stock S, Setup_Category SC where  od.Ref_Number like 'D%' and od.stock_id =s.id and  ord.stock_id =s.id and s.Stock_Type='STOCK'  and s.C_ID=sc.ID and orr.return_number=ord.return_number and ord.delete_Flag='0' and ord.OD_ID=od.id and C.ID=O.C_ID  and o.delete_flag='0' and  OD.Entry_Date=O.O_Date and od.delete_flag='0' and Orr.Entry_Date between @From and @To  and o.I_ID = Orr.Invoice_Number "
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= " and od.ref_number = @Ref "
        End If


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' The end date is stretched to 23:59:59 so that movements made during the last chosen day
        ' are included.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' @Ref is always added; when the box is empty no branch refers to it.
        cmd.Parameters.AddWithValue("@Ref", T_S_REF_NUMBER.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Union columns take the first branch's names, so index 4 is Category, which is hidden.
        DG.Columns(4).Visible = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        ' Unlike the search, this query keeps every reference and every source and sorts by log
        ' id.
        sql = " select   Last_Modified, Last_Modified_By, Ref_Number, Description, Category, Qty as Safe, Qty_B AS ShowRoom, Qty_Stock as Safe_Stock_Value, Qty_B_Stock as ShowRoom_STOCK_VALUE, Source,Reason FROM Stock_Trace WHERE (Sub_Category = '' or sub_category is null) and last_modified between @From and @To "
        If T_S_REF_NUMBER.Text <> "" Then
            sql &= " and ref_number = @Ref "
        End If
        sql &= " Order by id Asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Ref", T_S_REF_NUMBER.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt

    End Sub
End Class
