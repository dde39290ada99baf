' On load, the form soft-deletes empty open orders that have no client for the current counter. It
' then lists the open, undeleted orders for the operation day, order id and shift taken from
' Frm_Main, joined to their clients. Clicking a listed row copies that row's order and client
' values into Frm_Operations_Sales_Order and opens it in "Open Existing" mode. B_Save opens the
' same form in "New Order" mode instead.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_LookUp_Orders

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public receiver As String
    Public Operation_Day As String
    Public Operation_Day_Order_ID As String
    Public Shift_ID As String
    Public Counter As String

    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        ' Receiver is set before Show so the sales form can tell which mode it was opened in.
        Frm_Operations_Sales_Order.Receiver = "New Order"
        Frm_Operations_Sales_Order.Show()
        Me.Close()
    End Sub


    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Frm_LookUp_Orders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection()
        ' The connection string is whichever app setting comes first, so the order of settings in
        ' the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Operation_Day = Frm_Main.Operation_Day
        Operation_Day_Order_ID = Frm_Main.Operation_Day_Order_ID
        Shift_ID = Frm_Main.Shift_Id
        Counter = Frm_Main.Counter
        ' Matches orders with no client, status 0 and a total of 0 on this counter, and flags them
        ' rather than removing the rows.
        sql = "update Order_Main  set delete_flag ='1', delete_date=@delete_date," &
            " delete_by= 'SYSADMIN' where C_ID is null and O_Status ='0' and total ='0' and counter =@counter"
        cmd = New SqlCommand(sql, con)
        ' The date is stored as text in the current culture's format.
        cmd.Parameters.AddWithValue("@delete_date", CStr(Now()))
        ' A Nothing counter becomes an empty string, so the update then matches only orders whose
        ' counter is empty.
        cmd.Parameters.AddWithValue("@counter", If(Counter, String.Empty))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = " Select O_ID as [Order#],OM.O_Date as [Date], C.Name,C.ID,C.Fidelity_Discount,C.Account_Balance,Gold_Purchase,Mobile " &
            " from Order_Main om, Clients C " &
            " where  C.ID=om.C_ID and  Operation_Day =@Operation_Day and  Operation_Day_Order_Id=@Operation_Day_Order_Id  and Shift_ID=@Shift_ID" &
            " and om.delete_Flag='0' and om.O_Status='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Operation_Day", If(Operation_Day, String.Empty))
        cmd.Parameters.AddWithValue("@Operation_Day_Order_Id", If(Operation_Day_Order_ID, String.Empty))
        cmd.Parameters.AddWithValue("@Shift_ID", If(Shift_ID, String.Empty))
        adp = New SqlDataAdapter(cmd)
        Dim oldDt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(oldDt)
        con.Close()
        DG_Open_Orders.DataSource = oldDt
        ' Hidden columns 4 to 8 carry client ID, discount, balance, gold purchase and mobile.
        ' These indices assume one grid column comes before the query's eight columns.
        DG_Open_Orders.Columns(4).Visible = False
        DG_Open_Orders.Columns(5).Visible = False
        DG_Open_Orders.Columns(6).Visible = False
        DG_Open_Orders.Columns(7).Visible = False
        DG_Open_Orders.Columns(8).Visible = False


    End Sub

    Private Sub DG_Open_Orders_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Open_Orders.CellContentClick
        ' Clicks on the grid's last row do nothing.
        If DG_Open_Orders.SelectedRows(0).Index <> (DG_Open_Orders.RowCount - 1) Then
            Frm_Operations_Sales_Order.O_ID = DG_Open_Orders.Item(1, DG_Open_Orders.SelectedRows(0).Index()).Value.ToString()
            Frm_Operations_Sales_Order.Entry_date = DG_Open_Orders.Item(2, DG_Open_Orders.SelectedRows(0).Index()).Value.ToString()
            Frm_Operations_Sales_Order.T_Client_Name.Text = DG_Open_Orders.Item(3, DG_Open_Orders.SelectedRows(0).Index()).Value.ToString()
            Frm_Operations_Sales_Order.C_ID = DG_Open_Orders.Item(4, DG_Open_Orders.SelectedRows(0).Index()).Value.ToString()
            Frm_Operations_Sales_Order.Client_Discount = DG_Open_Orders.Item(5, DG_Open_Orders.SelectedRows(0).Index()).Value.ToString()
            Frm_Operations_Sales_Order.Balance_Before = DG_Open_Orders.Item(6, DG_Open_Orders.SelectedRows(0).Index()).Value.ToString()
            Frm_Operations_Sales_Order.T_Gold_Purchase.Text = DG_Open_Orders.Item(7, DG_Open_Orders.SelectedRows(0).Index()).Value.ToString()
            Frm_Operations_Sales_Order.Mobile = DG_Open_Orders.Item(8, DG_Open_Orders.SelectedRows(0).Index()).Value.ToString()
            ' Mode flag and values are assigned before Show, then focus and panel visibility are
            ' adjusted on the shown form.
            Frm_Operations_Sales_Order.Receiver = "Open Existing"
            Frm_Operations_Sales_Order.Show()
            Frm_Operations_Sales_Order.T_S_REF_NUMBER.Focus()
            Frm_Operations_Sales_Order.P_Gold_Purchase.Visible = False
            Me.Close()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
