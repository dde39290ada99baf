Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closes the order as an invoice. Its items, their stock moves and the order row were written
    ''' as the order was built, so what is left is to number the invoice, total it with the taxes
    ''' of Setup_Taxes, mark it closed with the amount still to pay after any gold purchase, and
    ''' debit the client's balance and statement. The revoke and the order lookups read these back.
    ''' </summary>
    Sub Save_Invoice()
        ' The next invoice number follows the highest one given so far; the first is 1.
        sql = "Select max(I_ID) from Order_Main"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_i As New DataTable
        con.Open()
        adp.Fill(dt_i)
        con.Close()
        I_ID = CStr(Val(dt_i.Rows(0)(0).ToString) + 1)

        ' Subtotal is before the item discounts, the invoice total after them and the taxes: 1000
        ' less 100 of discounts at 10% of taxes in all gives a total of 990.
        sql = "Select sum(Total_Price),sum(Final_Price) from Order_Details where O_ID=@O_ID and Operation_Day=@Operation_Day and Operation_Day_Order_ID=@Operation_Day_Order_ID and Shift_ID=@Shift_ID and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@O_ID", Sql_Value(O_ID))
        cmd.Parameters.AddWithValue("@Operation_Day", Sql_Value(Operation_Day))
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Sql_Value(Operation_Day_Order_ID))
        cmd.Parameters.AddWithValue("@Shift_ID", Sql_Value(Shift_ID))
        adp = New SqlDataAdapter(cmd)
        Dim dt_t As New DataTable
        con.Open()
        adp.Fill(dt_t)
        con.Close()
        Dim Subtotal As Double = CDbl(dt_t.Rows(0)(0).ToString)
        Dim Total As Double = CDbl(dt_t.Rows(0)(1).ToString)
        Total_Excise_Tax = CStr(Math.Round(Total * Val(Frm_Main.Excise_Tax) / 100, 2))
        Total_State_Tax = CStr(Math.Round(Total * Val(Frm_Main.State_Tax) / 100, 2))
        Total_Additional_Tax = CStr(Math.Round(Total * Val(Frm_Main.Additional_Tax) / 100, 2))
        Total_After_Tax = CStr(Math.Round(Total + CDbl(Total_Excise_Tax) + CDbl(Total_State_Tax) + CDbl(Total_Additional_Tax), 2))
        ' The gold purchase is negative, so a total of 990 with 200 of gold bought leaves 790 to
        ' pay; a purchase above the total leaves a negative amount, owed to the client.
        Dim Rem_Amount As String = CStr(Math.Round(CDbl(Total_After_Tax) + CDbl(T_Gold_Purchase.Text), 2))

        sql = "Update Order_Main set I_ID=@I_ID,O_Status='1',Subtotal=@Subtotal,Discount=@Discount,Total=@Total,Rem_Amount=@Rem_Amount,Delivery_Status='Pending',C_ID=@C_ID,Modified_By=@Modified_By " &
            "where O_ID=@O_ID and Operation_Day=@Operation_Day and Operation_Day_Order_Id=@Operation_Day_Order_ID and Shift_ID=@Shift_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@I_ID", I_ID)
        cmd.Parameters.AddWithValue("@Subtotal", CStr(Subtotal))
        cmd.Parameters.AddWithValue("@Discount", CStr(Math.Round(Subtotal - Total, 2)))
        cmd.Parameters.AddWithValue("@Total", Total_After_Tax)
        cmd.Parameters.AddWithValue("@Rem_Amount", Rem_Amount)
        cmd.Parameters.AddWithValue("@C_ID", Sql_Value(C_ID))
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@O_ID", Sql_Value(O_ID))
        cmd.Parameters.AddWithValue("@Operation_Day", Sql_Value(Operation_Day))
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Sql_Value(Operation_Day_Order_ID))
        cmd.Parameters.AddWithValue("@Shift_ID", Sql_Value(Shift_ID))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The client owes the invoice total: a balance of 100 and a total of 990 give 1090. The
        ' revoke credits the same total back under 'INVOICE RETURN'.
        sql = "Select Account_Balance from Clients where ID=@C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", Sql_Value(C_ID))
        adp = New SqlDataAdapter(cmd)
        Dim dt_b As New DataTable
        con.Open()
        adp.Fill(dt_b)
        con.Close()
        Balance_Before = dt_b.Rows(0)(0).ToString
        Balance_After = CStr(Math.Round(CDbl(Balance_Before) + CDbl(Total_After_Tax), 2))

        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'INVOICE',@C_ID,@R_ID,'1')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Debit", Total_After_Tax)
        cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
        cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
        cmd.Parameters.AddWithValue("@C_ID", Sql_Value(C_ID))
        cmd.Parameters.AddWithValue("@R_ID", I_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = " Update Clients Set Last_Transaction =@Last_Transaction ,  Account_Balance = @Account_Balance where ID=@C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Last_Transaction", CStr(Now))
        cmd.Parameters.AddWithValue("@Account_Balance", Balance_After)
        cmd.Parameters.AddWithValue("@C_ID", Sql_Value(C_ID))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub

    ''' <summary>
    ''' The slip the client takes to the cashier to pay: its "300" barcode opens the receipt
    ''' voucher on this invoice (Frm_Lookup_Barcode), as the reprint in Print Management does.
    ''' </summary>
    Sub Print_Client_Sales_Order_RV()
        Print_Client_Sales_Order("300")
    End Sub

    ''' <summary>
    ''' The slip for a gold purchase above the order: its "350" barcode opens the client payment
    ''' voucher for what the invoice owes the client.
    ''' </summary>
    Sub Print_Client_Sales_Order_PV()
        Print_Client_Sales_Order("350")
    End Sub

    Sub Print_Client_Sales_Order(Barcode_Prefix As String)
        ' This counter's earlier slip is removed, so the report prints only this one.
        sql = " Delete Z_Client_PV Where Counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Sql_Value(Frm_Main.Counter))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Barcode text, e.g. client 57 gives "*100057*" and invoice 12 gives "*30012*".
        C_ID_BC = "*1000" & C_ID & "*"
        SO_ID_BC = "*" & Barcode_Prefix & I_ID & "*"
        sql = "insert into  Z_Client_PV (Counter,Type,Entry_Date, C_ID, Name, R_ID) Values (@Counter,'Sales Order',@Entry_Date,@C_ID,@Name,@R_ID)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Sql_Value(Frm_Main.Counter))
        cmd.Parameters.AddWithValue("@Entry_Date", Sql_Value(Entry_date))
        cmd.Parameters.AddWithValue("@C_ID", C_ID_BC)
        cmd.Parameters.AddWithValue("@Name", T_Client_Name.Text)
        cmd.Parameters.AddWithValue("@R_ID", SO_ID_BC)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Client_PV Where Counter=@P0", "Z_Client_PV", "CR.Client_PV_Order.rpt", Frm_Main.Printer_Cashier, Sql_Value(Frm_Main.Counter))
    End Sub

#Region "Manager Clearance"

    Private Sub CB_Manager_Clearance_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Manager_Clearance.CheckedChanged
        ' Checking the box asks for a manager's access card.
        If CB_Manager_Clearance.Checked = True Then
            L_Access_Card.Visible = True
            T_Access_Card.Visible = True
            T_Access_Card.Clear()
            T_Access_Card.Focus()
        Else
            L_Access_Card.Visible = False
            T_Access_Card.Visible = False
        End If
    End Sub

    Private Sub T_Access_Card_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Access_Card.KeyPress
        ' Character 39 is the apostrophe, which is blocked; 13 is Enter, which submits the code.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
        If Asc(e.KeyChar) = Keys.Enter Then Check_Manager_Access()
    End Sub

    ''' <summary>
    ''' A card that belongs to exactly one user whose access right is 1 or 2 clears this order for
    ''' the rest of its life: Access_Right "1" lets the selling price go below cost and a discount
    ''' above the item's allowed discount.
    ''' </summary>
    Sub Check_Manager_Access()
        sql = " select * from users where Code =@Code"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Code", T_Access_Card.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.Fill(dt)
        con.Close()
        If dt.Rows.Count <> 1 Then
            MsgBox("Invalid Access Code", MsgBoxStyle.Information, "")
            T_Access_Card.Clear()
        ElseIf dt.Rows(0)("Access_Right").ToString = "1" Or dt.Rows(0)("Access_Right").ToString = "2" Then
            Access_Right = "1"
            CB_Manager_Clearance.Checked = False
        Else
            MsgBox("Access is allowed for managers only", MsgBoxStyle.Information, "")
            T_Access_Card.Clear()
        End If
    End Sub

#End Region

#Region "Certificate"

    ''' <summary>
    ''' Prints the selected STOCK line's certificate with the name and mobile entered for it, laid
    ''' out as Stock Maintenance prints one: the line's final price in the shop's letter code and
    ''' the one, two or three diamond layout by the diamond weights the item holds.
    ''' </summary>
    Private Sub B_Print_Certificate_Click(sender As Object, e As EventArgs) Handles B_Print_Certificate.Click
        sql = " Truncate table  Z_Certificate"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = "Select Weight_Gold,Weight_Gold_B,Weight_Diamond,Color,Quality_Diamond,Number_Stone,Weight_Diamond_A,Color_A,Quality_Diamond_A,Number_Stone_A,Weight_Diamond_B,Color_B,Quality_Diamond_B,Number_Stone_B,Description From Stock Where ID=@Stock_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Stock_ID", Sql_Value(Stock_Id))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.Fill(dt)
        con.Close()
        Dim St As DataRow = dt.Rows(0)

        ' 1 to 9 become A to I, the point M and 0 stays: "1250.5" becomes "ABE0ME".
        Dim Price As String = T_New_Price.Text
        For Digit As Integer = 1 To 9
            Price = Price.Replace(CStr(Digit), Chr(64 + Digit))
        Next
        Price = Price.Replace(".", "M")
        ' A gold weight that is not above zero falls back to the showroom weight.
        Dim Gold As String = If(Val(St("Weight_Gold").ToString) > 0, St("Weight_Gold"), St("Weight_Gold_B")).ToString

        sql = "Insert into Z_Certificate (Ref_Number,Barcode,Name,Mobile,Date,Price,Gold,Diamond_A,Stones_A,Quality_A,Color_A,Diamond_B,Stones_B,Quality_B,Color_B,Diamond_C,Stones_C,Quality_C,Color_C,Description) " &
            "Values (@Ref_Number,@Ref_Number,@Name,@Mobile,@Date,@Price,@Gold,@Diamond_A,@Stones_A,@Quality_A,@Color_A,@Diamond_B,@Stones_B,@Quality_B,@Color_B,@Diamond_C,@Stones_C,@Quality_C,@Color_C,@Description)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Ref_Number", DG_Details(16, DG_Details.SelectedRows(0).Index).Value.ToString)
        cmd.Parameters.AddWithValue("@Name", T_Name_Certificate.Text)
        cmd.Parameters.AddWithValue("@Mobile", T_Mobile_Certificate.Text)
        cmd.Parameters.AddWithValue("@Date", CStr(Now()))
        cmd.Parameters.AddWithValue("@Price", Price)
        cmd.Parameters.AddWithValue("@Gold", Gold & "(g)")
        cmd.Parameters.AddWithValue("@Diamond_A", St("Weight_Diamond").ToString & "(ct)")
        cmd.Parameters.AddWithValue("@Stones_A", St("Number_Stone").ToString)
        cmd.Parameters.AddWithValue("@Quality_A", St("Quality_Diamond").ToString)
        cmd.Parameters.AddWithValue("@Color_A", St("Color").ToString)
        cmd.Parameters.AddWithValue("@Diamond_B", St("Weight_Diamond_A").ToString & "(ct)")
        cmd.Parameters.AddWithValue("@Stones_B", St("Number_Stone_A").ToString)
        cmd.Parameters.AddWithValue("@Quality_B", St("Quality_Diamond_A").ToString)
        cmd.Parameters.AddWithValue("@Color_B", St("Color_A").ToString)
        cmd.Parameters.AddWithValue("@Diamond_C", St("Weight_Diamond_B").ToString)
        cmd.Parameters.AddWithValue("@Stones_C", St("Number_Stone_B").ToString)
        cmd.Parameters.AddWithValue("@Quality_C", St("Quality_Diamond_B").ToString)
        cmd.Parameters.AddWithValue("@Color_C", St("Color_B").ToString)
        cmd.Parameters.AddWithValue("@Description", St("Description").ToString)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim Layout As String = "3"
        If Val(St("Weight_Diamond_B").ToString) = 0 Then Layout = If(Val(St("Weight_Diamond_A").ToString) = 0, "1", "2")
        ' With no barcode printer set, the preview form shows the layout; otherwise it prints.
        If Frm_Main.Printer_Barcode = "" Then
            Frm_Print_Certificate.receiver = Layout
            Frm_Print_Certificate.Show()
        Else
            Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Certificate ", "Z_Certificate", {"CR_Certificate_1_Diamond.rpt", "CR_Certificate_2_Diamonds.rpt", "CR_Certificate_3_Diamonds.rpt"}(CInt(Layout) - 1), Frm_Main.Printer_Barcode)
        End If
    End Sub

    Private Sub T_Name_Certificate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name_Certificate.KeyPress
        ' Character 39 is the apostrophe, and it is dropped while typing.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub T_Mobile_Certificate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Mobile_Certificate.KeyPress
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub T_Mobile_Certificate_TextChanged(sender As Object, e As EventArgs) Handles T_Mobile_Certificate.TextChanged

    End Sub

#End Region

    Private Sub T_Old_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Old_Ref_Number.KeyPress
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

End Class
