' Runs a sales-order screen. On load it copies session values from Frm_Main, fills the category
' list, and then either creates a new Order_Main row with the next order number or shows the items
' of an existing order. Load_Order_Items fills DG_Details and recomputes the totals, and
' Insert_Into_Product_Details writes one order line and reduces the matching Stock row. All
' database work reuses the shared con, cmd, adp and sql fields, reassigning them and opening and
' closing con around each command, so Load must run first to create con. On close the order keeps
' its client id or is flagged deleted, depending on how many detail rows remain.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing.Imaging
Imports Seagull.BarTender.Print
Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operations_Sales_Order_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A grid row count other than 1 keeps the order and stores the current C_ID on it. A count
        ' of exactly 1 soft-deletes the header by setting delete_Flag to '1'. Both branches match
        ' the order on O_ID, operation day, day order id and shift. The empty Catch swallows any
        ' database error, and the close then goes on.
        Try
            If Not DG_Details.RowCount = 1 Then

                sql = "update Order_Main set C_ID=@C_ID where O_ID =@O_ID and Operation_Day =@Operation_Day and Operation_Day_Order_Id=@Operation_Day_Order_ID  and Shift_ID=@Shift_ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@C_ID", Sql_Value(C_ID))
                cmd.Parameters.AddWithValue("@O_ID", Sql_Value(O_ID))
                cmd.Parameters.AddWithValue("@Operation_Day", Sql_Value(Operation_Day))
                cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Sql_Value(Operation_Day_Order_ID))
                cmd.Parameters.AddWithValue("@Shift_ID", Sql_Value(Shift_ID))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Else
                sql = "Update Order_Main  set delete_Flag ='1' 
                where O_ID =@O_ID and Operation_Day =@Operation_Day and Operation_Day_Order_Id=@Operation_Day_Order_ID  and Shift_ID=@Shift_ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@O_ID", Sql_Value(O_ID))
                cmd.Parameters.AddWithValue("@Operation_Day", Sql_Value(Operation_Day))
                cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Sql_Value(Operation_Day_Order_ID))
                cmd.Parameters.AddWithValue("@Shift_ID", Sql_Value(Shift_ID))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch
        End Try

        ' Answering Yes sets Switch_User_Flag, blanks the login fields and closes Frm_Main.
        ' Answering No only lets this form close.
        If MessageBox.Show("Do you want to switch off the user?", "Exit Confirmaiton", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Frm_Main.Switch_User_Flag = 1
            Frm_Login.T_USER.Text = ""
            Frm_Login.t_password.Text = ""
            Frm_Login.T_Code.Text = ""
            Frm_Main.Close()
        End If
    End Sub
    Private Sub Frm_Operations_Sales_Order_GiveFeedback(sender As Object, e As GiveFeedbackEventArgs) Handles Me.GiveFeedback
    End Sub
    Private Sub Frm_Operations_Sales_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlClient.SqlConnection
        ' The connection string is the first entry in appSettings, read by position rather than by
        ' key, so reordering the config file changes which value is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Operation_Day = Frm_Main.Operation_Day
        Operation_Day_Order_ID = Frm_Main.Operation_Day_Order_ID
        Shift_ID = Frm_Main.Shift_Id
        Counter = Frm_Main.Counter
        ' Access text "2" gives Access_Right "1" and hides the manager panel. Any other value
        ' gives "0", shows the panel and runs the clearance checkbox handler once with Nothing
        ' arguments, so that handler must not depend on sender or e.
        If Frm_Login.T_Access_Right.Text = "2" Then
            Access_Right = "1"
            P_Manager.Visible = False
        Else
            Access_Right = "0"
            P_Manager.Visible = True
            CB_Manager_Clearance_CheckedChanged(Nothing, Nothing)

        End If

        ' CB_Stock_Type blocks typing in its KeyPress handler, so code like this line or a list
        ' selection are the only ways its text changes.
        CB_Stock_Type.Text = "18K"

        CB_S_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_DROP.DataSource = dt
        ' The loop adds grid rows 0 up to Rows.Count - 2 and stops before the last row. For
        ' example, a count of 4 adds rows 0, 1 and 2. Because Do...Loop Until runs the body before
        ' testing, an empty result throws on row 0, and the Catch leaves the list empty.
        Try
            Dim x As Int16 = 0
            Do
                CB_S_Category.Items.Add(DG_DROP.Item(0, x).Value.ToString)
                x = x + 1
            Loop Until x = (DG_DROP.Rows.Count - 1)
        Catch
        End Try
        ' An empty gold-purchase box is set to "0" so that the later CDbl in Load_Order_Items can
        ' convert it.
        If T_Gold_Purchase.Text = "" Then
            P_Gold_Purchase.Visible = False
            T_Gold_Purchase.Text = "0"
        Else
            P_Gold_Purchase.Visible = True
        End If
        If Receiver = "New Order" Then
            ' The next order number is the highest O_ID for this operation day and day order id,
            ' with no shift filter. A maximum of 7 gives "8". A null, empty or "0" maximum gives
            ' "1", and so does any conversion error caught below.
            sql = " Select max(O_ID) from Order_Main where Operation_Day =@Operation_Day and Operation_Day_Order_Id=@Operation_Day_Order_ID "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Operation_Day", Sql_Value(Operation_Day))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Sql_Value(Operation_Day_Order_ID))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt_t As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_t)
            con.Close()
            DG_Temp.DataSource = dt_t
            Try
                O_ID = DG_Temp.Item(0, 0).Value.ToString
                If O_ID = "" Or O_ID = "0" Then
                    O_ID = "1"
                Else
                    O_ID = CStr(CInt(O_ID) + 1)

                End If
            Catch
                O_ID = "1"
            End Try
            L_Order_Number.Text = "Order#" & O_ID
            Entry_date = CStr(Now())
            ' The new header is written with status, totals, I_ID, Payment_Flag and Delete_Flag
            ' all '0'. Entry_date is kept as text and is reused later as the Entry_Date of each
            ' detail line.
            sql = " Insert into Order_Main (O_Id,O_Date,O_Status,Subtotal,Discount,Total,Operation_Day,Operation_Day_Order_ID,Shift_ID,I_ID,Payment_Flag,Delete_Flag,Counter,Employee,Gold_Purchase) " &
    "values ( @O_ID,@O_Date,'0','0','0','0',@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,'0','0','0',@Counter,@Employee,@Gold_Purchase)"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@O_ID", Sql_Value(O_ID))
            cmd.Parameters.AddWithValue("@O_Date", Sql_Value(Entry_date))
            cmd.Parameters.AddWithValue("@Operation_Day", Sql_Value(Operation_Day))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Sql_Value(Operation_Day_Order_ID))
            cmd.Parameters.AddWithValue("@Shift_ID", Sql_Value(Shift_ID))
            cmd.Parameters.AddWithValue("@Counter", Sql_Value(Counter))
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Gold_Purchase", Sql_Value(T_Gold_Purchase.Text))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Unless Skip is "999", the lookup form opens on top with Receiver "Sales New" so that
            ' a client can be chosen straight away.
            If Skip <> "999" Then
                Frm_LookUp.Receiver = "Sales New"
                Frm_LookUp.Show()
                Frm_LookUp.TopMost = True
            End If
        ElseIf Receiver = "Open Existing" Then
            ' For an existing order, O_ID must already be set before the form loads, because this
            ' branch does not compute it.
            L_Order_Number.Text = "Order#" & O_ID
            Call Load_Order_Items()
        End If


    End Sub
    Sub Load_Order_Items()
        ' Rows are filtered by the same four keys as the header and by delete_flag '0', and
        ' ordered by ID. The grid column indexes used below are positions, so reordering this
        ' select list changes which columns are hidden, widened and summed.
        sql = " select ID,Description as [ITEM],PRICE ,QTY,TOTAL_PRICE as [TOTAL PRICE], Item_Discount,Final_Price, Ct_Id,Sc_ID,Stock_Type,stock_ID, Weight_Gold, Weight_Diamond,Quality_Diamond,Type_Stone ,Ref_Number " &
        "FROM Order_Details where O_ID= @O_ID  and Operation_Day =@Operation_Day and operation_day_order_id=@Operation_Day_Order_ID and Shift_Id=@Shift_ID and delete_flag='0'   order by ID asc"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@O_ID", Sql_Value(O_ID))
        cmd.Parameters.AddWithValue("@Operation_Day", Sql_Value(Operation_Day))
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Sql_Value(Operation_Day_Order_ID))
        cmd.Parameters.AddWithValue("@Shift_ID", Sql_Value(Shift_ID))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Details.DataSource = dt
        ' Renaming the grid to "DG1" changes the Name that other code would use to find it.
        With DG_Details
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"
        End With
        DG_Details.Columns(1).Visible = False
        DG_Details.Columns(2).Width = 320
        DG_Details.Columns(3).Width = 100
        DG_Details.Columns(4).Width = 100
        DG_Details.Columns(5).Width = 100
        DG_Details.Columns(8).Visible = False
        DG_Details.Columns(9).Visible = False
        DG_Details.Columns(10).Visible = False
        DG_Details.Columns(11).Visible = False
        T_Total.Text = "0"
        ' The total adds column 7 of each row up to Rows.Count. For example, values 100 and 250
        ' give 350. The first cell that fails conversion ends the loop, the Catch swallows the
        ' error, and the total summed so far is kept.
        Try
            Dim x As Int16 = 0
            Do
                T_Total.Text = CStr(CDbl(T_Total.Text) + CDbl(DG_Details.Item(7, x).Value.ToString))
                x = x + 1
            Loop Until x = DG_Details.Rows.Count
        Catch

        End Try

        ' The remaining amount is the items total plus the gold-purchase value. For example, 350
        ' plus 50 gives 400. T_Gold_Purchase must hold numeric text here, which Load makes sure of
        ' when the box is empty.
        T_Remaining_Amount.Text = CStr(CDbl(T_Total.Text) + CDbl(T_Gold_Purchase.Text))

        ' In report mode the main grid is disabled and column 0 is hidden, which makes the screen
        ' read-only.
        If Receiver = "Report" Then
            DG_Main.Enabled = False
            DG_Details.Columns(0).Visible = False
        End If
        ' The details grid is shown only when RowCount exceeds 1. This is the same threshold that
        ' FormClosing uses to decide between keeping the order and deleting it.
        If DG_Details.RowCount > 1 Then
            DG_Details.Visible = True
        Else
            DG_Details.Visible = False
        End If

    End Sub
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            ' The category chosen by name is resolved to its ID and stored in CT_ID for later
            ' inserts. If the lookup raises an error, the Catch leaves CT_ID at its earlier value.
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", Sql_Value(CB_S_Category.Text))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_DROP.DataSource = dt
            CT_ID = DG_DROP.Item(0, 0).Value.ToString
        Catch
        End Try
    End Sub
    Private Sub CB_S_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_Category.KeyPress
        ' Character code 39 is the apostrophe, which is rejected here and in the other text
        ' handlers below.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub
    Private Sub CB_S_SubCategory_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Every key except Backspace is rejected, so this box can only be cleared, not typed into.
        If Not (Asc(e.KeyChar) = Keys.Back) Then e.Handled = True Else e.Handled = False


    End Sub
    Private Sub T_S_REF_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_REF_NUMBER.KeyPress
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
        ' Pressing Enter in the reference box runs the search as if its button had been clicked.
        If Asc(e.KeyChar) = Keys.Enter Then Call B_Search_Click(Nothing, Nothing)
    End Sub
    Private Sub T_S_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Description.KeyPress
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles B_Load_Client.Click
        Frm_LookUp.Receiver = "Sales New"
        Frm_LookUp.Show()

    End Sub
    Private Sub CB_Stock_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Stock_Type.KeyPress
        e.Handled = True
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Closing the form this way still runs FormClosing, with its database update and the
        ' switch-user prompt.
        Me.Close()
    End Sub
    Private Sub T_Gold_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Gold_Price.KeyPress
        ' This allows digits, Backspace and code 46, the period, but only one period. After
        ' "12.5", a second "." is rejected.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Gold_Price.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Gold_Weight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Gold_Weight.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Gold_Weight.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Gold_Qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Gold_Qty.KeyPress
        ' Quantity accepts only digits and Backspace, so it has no decimal point.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then e.Handled = False Else e.Handled = True
    End Sub
    Private Sub T_Set_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Set_Number.KeyPress
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub
    ''' <summary>
    ''' Stock_Type picks one of two insert paths, and any other value writes nothing. Price and
    ''' quantity text go through CDbl with no Catch, so empty boxes throw before any row is written.
    ''' In each branch the detail insert runs before the stock update, as two separate commands.
    ''' </summary>
    Sub Insert_Into_Product_Details()
        If Stock_Type = "STOCK" Then
            ' For plain stock the line total is price times quantity. For example, 200 × 3 gives
            ' 600. The same value is written to both Total_Price and Final_Price, and the discount
            ' is '0'.
            Total_Price = CStr(CDbl(T_Gold_Price.Text) * CDbl(T_Gold_Qty.Text))
            sql = " Insert into Order_Details (O_ID,Operation_day,Operation_Day_Order_id,Shift_ID,Entry_Date, " &
        "Stock_ID,Ref_Number,description,Price,Qty,Qty_R,Total_Price,Item_Discount,Final_Price,Cost_price," &
         " C_ID,CT_ID,SC_ID,S_ID,delete_flag,Counter,Employee, " &
           "Stock_Type,Weight_Gold, Weight_Diamond, Type_Stone, Quality_Diamond)  " &
        "values (@O_ID,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Entry_Date, " &
        "@Stock_ID,@Ref_Number,@Description,@Price,@Qty,@Qty,@Total_Price,'0',@Total_Price,@Cost_Price," &
        " @C_ID,@CT_ID,@SC_ID,@S_ID,'0',@Counter,@Employee, " &
            "@Stock_Type,@Weight_Gold,@Weight_Diamond,@Type_Stone,@Quality_Diamond )"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@O_ID", Sql_Value(O_ID))
            cmd.Parameters.AddWithValue("@Operation_Day", Sql_Value(Operation_Day))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Sql_Value(Operation_Day_Order_ID))
            cmd.Parameters.AddWithValue("@Shift_ID", Sql_Value(Shift_ID))
            cmd.Parameters.AddWithValue("@Entry_Date", Sql_Value(Entry_date))
            cmd.Parameters.AddWithValue("@Stock_ID", Sql_Value(Stock_Id))
            cmd.Parameters.AddWithValue("@Ref_Number", Sql_Value(Ref_Number))
            cmd.Parameters.AddWithValue("@Description", Sql_Value(Stock_Description))
            cmd.Parameters.AddWithValue("@Price", Sql_Value(T_Gold_Price.Text))
            cmd.Parameters.AddWithValue("@Qty", Sql_Value(T_Gold_Qty.Text))
            cmd.Parameters.AddWithValue("@Total_Price", Sql_Value(Total_Price))
            cmd.Parameters.AddWithValue("@Cost_Price", Sql_Value(Gold_Labor_Cost_Price_Gram))
            cmd.Parameters.AddWithValue("@C_ID", Sql_Value(C_ID))
            cmd.Parameters.AddWithValue("@CT_ID", Sql_Value(CT_ID))
            cmd.Parameters.AddWithValue("@SC_ID", Sql_Value(SC_ID))
            cmd.Parameters.AddWithValue("@S_ID", Sql_Value(S_ID))
            cmd.Parameters.AddWithValue("@Counter", Sql_Value(Counter))
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Stock_Type", Sql_Value(Stock_Type))
            cmd.Parameters.AddWithValue("@Weight_Gold", Sql_Value(Gold_Weight))
            cmd.Parameters.AddWithValue("@Weight_Diamond", Sql_Value(Weight_Diamond))
            cmd.Parameters.AddWithValue("@Type_Stone", Sql_Value(Type_Stone))
            cmd.Parameters.AddWithValue("@Quality_Diamond", Sql_Value(Quality_Diamond))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The quantity sold is subtracted from the stock row's Qty_B balance. This branch does
            ' not reload the grid or clear the inputs.
            sql = "Update Stock set Qty_B= QTY_B -@Qty where ID=@Stock_ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Qty", Sql_Value(T_Gold_Qty.Text))
            cmd.Parameters.AddWithValue("@Stock_ID", Sql_Value(Stock_Id))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        ElseIf Stock_Type = "GOLD STOCK" Then
            ' For gold stock the line total is the entered price alone, not multiplied by
            ' quantity. Cost_Price_Gram is also filled, from Gold_Selling_Price_Gram.
            Total_Price = CStr(CDbl(T_Gold_Price.Text))
            sql = " Insert into Order_Details (O_ID,Operation_day,Operation_Day_Order_id,Shift_ID,Entry_Date, " &
        "Stock_ID,Ref_Number,description,Price,Qty,Qty_R,Total_Price,Item_Discount,Final_Price,Cost_price," &
         " C_ID,CT_ID,SC_ID,S_ID,delete_flag,Counter,Employee, " &
           "Cost_Price_Gram,Stock_Type,Weight_Gold, Weight_Diamond, Type_Stone, Quality_Diamond)  " &
        "values (@O_ID,@Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Entry_Date, " &
        "@Stock_ID,@Ref_Number,@Description,@Price,@Qty,@Qty,@Total_Price,'0',@Total_Price,@Cost_Price," &
        " @C_ID,@CT_ID,@SC_ID,@S_ID,'0',@Counter,@Employee, " &
            "@Cost_Price_Gram,@Stock_Type,@Weight_Gold,@Weight_Diamond,@Type_Stone,@Quality_Diamond )"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@O_ID", Sql_Value(O_ID))
            cmd.Parameters.AddWithValue("@Operation_Day", Sql_Value(Operation_Day))
            cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Sql_Value(Operation_Day_Order_ID))
            cmd.Parameters.AddWithValue("@Shift_ID", Sql_Value(Shift_ID))
            cmd.Parameters.AddWithValue("@Entry_Date", Sql_Value(Entry_date))
            cmd.Parameters.AddWithValue("@Stock_ID", Sql_Value(Stock_Id))
            cmd.Parameters.AddWithValue("@Ref_Number", Sql_Value(Ref_Number))
            cmd.Parameters.AddWithValue("@Description", Sql_Value(Stock_Description))
            cmd.Parameters.AddWithValue("@Price", Sql_Value(T_Gold_Price.Text))
            cmd.Parameters.AddWithValue("@Qty", Sql_Value(T_Gold_Qty.Text))
            cmd.Parameters.AddWithValue("@Total_Price", Sql_Value(Total_Price))
            cmd.Parameters.AddWithValue("@Cost_Price", Sql_Value(Gold_Labor_Cost_Price_Gram))
            cmd.Parameters.AddWithValue("@C_ID", Sql_Value(C_ID))
            cmd.Parameters.AddWithValue("@CT_ID", Sql_Value(CT_ID))
            cmd.Parameters.AddWithValue("@SC_ID", Sql_Value(SC_ID))
            cmd.Parameters.AddWithValue("@S_ID", Sql_Value(S_ID))
            cmd.Parameters.AddWithValue("@Counter", Sql_Value(Counter))
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Cost_Price_Gram", Sql_Value(Gold_Selling_Price_Gram))
            cmd.Parameters.AddWithValue("@Stock_Type", Sql_Value(Stock_Type))
            ' The gold weight comes from the weight box in this branch, while the stock branch
            ' uses the Gold_Weight field.
            cmd.Parameters.AddWithValue("@Weight_Gold", Sql_Value(T_Gold_Weight.Text))
            cmd.Parameters.AddWithValue("@Weight_Diamond", Sql_Value(Weight_Diamond))
            cmd.Parameters.AddWithValue("@Type_Stone", Sql_Value(Type_Stone))
            cmd.Parameters.AddWithValue("@Quality_Diamond", Sql_Value(Quality_Diamond))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Both the quantity and the entered gold weight are subtracted from the stock row's
            ' balances.
            sql = "Update Stock set Qty_B= QTY_B -@Qty, Weight_Gold_B= Weight_Gold_B -@Weight_Gold where ID=@Stock_ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Qty", Sql_Value(T_Gold_Qty.Text))
            cmd.Parameters.AddWithValue("@Weight_Gold", Sql_Value(T_Gold_Weight.Text))
            cmd.Parameters.AddWithValue("@Stock_ID", Sql_Value(Stock_Id))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The grid is reloaded so that the new line and totals appear, and the gold inputs are
            ' then cleared for the next entry.
            Call Load_Order_Items()
            T_Gold_Qty.Clear()
            T_Gold_Weight.Clear()
            T_Gold_Price.Clear()
            T_Selling_labor.Clear()
        End If
    End Sub

    ''' <summary>
    ''' This resets the current category id and quantity, hides the gold-sales panel and clears the
    ''' search results and gold inputs.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        CT_ID = ""
        T_Item_Qty.Clear()
        P_Gold_Sales.Visible = False
        Clear_Grid_Result()
        Clear_Gold_Items()
    End Sub

    ''' <summary>
    ''' Nothing and DBNull become an empty string, and every other value is turned into text with
    ''' CStr. As a result, every parameter above is sent as a string.
    ''' </summary>
    Private Shared Function Sql_Value(value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return CStr(value)
    End Function

End Class
