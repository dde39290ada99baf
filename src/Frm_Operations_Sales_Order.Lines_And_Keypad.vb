' Handles the line-item side of a sales order form: searching stock, pricing gold lines, typing a
' quantity on an on-screen keypad, and repricing or removing lines already on the order. A stock
' search fills DG_Main, while Load_Grid fetches the gold stock row for the chosen category and
' sub-category, derives per-gram labor cost and selling prices, and opens the gold panel whose
' total Calculate_Gold_Price keeps current; Button3 validates that panel before the line is
' inserted. Clicking a DG_Details row copies its stock ID, type, quantity, weight and prices into
' form fields that B_Set_Price and B_Delete_Item read later, so a row must be clicked before
' either button is used. The discount and new-price boxes recompute each other, with
' Check_Stop_Discount and Check_Trigger choosing which direction runs. Every query shares the con,
' cmd, adp and sql members and opens and closes the connection around its own call.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the gold panel in order and shows only the first failing check. If every check
    ''' passes, it inserts the line, hides the panel and clears both the inputs and the result grid.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If CB_Stock_Type.Text = "" Then
            MsgBox("Stock Type is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Gold_Qty.Text = "" Then
            MsgBox("Gold Qty is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Gold_Weight.Text = "" Then
            MsgBox("Gold Weight is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Selling_labor.Text = "" Then
            MsgBox("Labor price is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Gold_Price.Text = "" Then
            MsgBox("Total Gold Price is mandatory", MsgBoxStyle.Information, "")
        ElseIf CDbl(Gold_Labor_Cost_Price_Gram) > CDbl(T_Price_Gram.Text) And Frm_Login.T_Access_Right.Text <> "1" And Frm_Login.T_Access_Right.Text <> "2" And Access_Right <> "1" Then
            MsgBox("Contact manager regarding the Selling Price", MsgBoxStyle.Information, "")
        Else
            ' Clear_Gold_Items runs after the insert because it also blanks CT_ID, which would
            ' otherwise steer the next search into the category branch.
            Insert_Into_Product_Details()
            P_Gold_Sales.Visible = False
            Clear_Gold_Items()
            Clear_Grid_Result()
        End If
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' The first non-empty criterion decides the query: set number, then reference number, then
        ' category with description, then description alone. Every branch keeps only rows with
        ' QTY_B above zero and delete_flag '0'.
        If T_S_Set_Number.Text <> "" Then
            sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category, 
            Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, 
                Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,
         Number_Stone,Set_Number,Color_A,Weight_Diamond_A,Quality_Diamond_A,
         Type_Stone_A,Number_Stone_A,Color_B,Weight_Diamond_B,Quality_Diamond_B,
         Type_Stone_B,Number_Stone_B from Stock St,Setup_Category SC ,
         Setup_Sub_Category SSC Where SC.id= st.C_ID and SSC.id= st.Sub_Category
         and QTY_B >0 and Set_Number = @Set_Number and st.delete_flag='0' order by st.id desc "

        ElseIf T_S_REF_NUMBER.Text <> "" Then
            If T_S_REF_NUMBER.Text.Contains("-") Then
                ' A reference typed as "ABC-12" is split at its first dash: "12" goes into the
                ' labor box and the search box is cut back to "ABC" before the query runs.
                T_Selling_labor.Text = T_S_REF_NUMBER.Text.Substring(T_S_REF_NUMBER.Text.IndexOf("-") + 1, Len(T_S_REF_NUMBER.Text) - (T_S_REF_NUMBER.Text.IndexOf("-") + 1))
                T_S_REF_NUMBER.Text = T_S_REF_NUMBER.Text.Substring(0, T_S_REF_NUMBER.Text.IndexOf("-"))
            End If
            sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,Color_A,Weight_Diamond_A,Quality_Diamond_A,Type_Stone_A,Number_Stone_A,Color_B,Weight_Diamond_B,Quality_Diamond_B,Type_Stone_B,Number_Stone_B from Stock St,Setup_Category SC , Setup_Sub_Category SSC Where SC.id= st.C_ID and SSC.id= st.Sub_Category and QTY_B >0  and Ref_Number = @Ref_Number and st.delete_flag='0'  order by st.id desc "

        ElseIf CT_ID <> "" Then
            sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,Color_A,Weight_Diamond_A,Quality_Diamond_A,Type_Stone_A,Number_Stone_A,Color_B,Weight_Diamond_B,Quality_Diamond_B,Type_Stone_B,Number_Stone_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category and QTY_B >0  and Description like '%' + @Description + '%' and st.C_ID = @C_ID  and st.delete_flag='0'  order by st.id desc "

        Else
            ' This is the only branch without an ORDER BY, so its row order is left to the server.
            sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category,Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,Color_A,Weight_Diamond_A,Quality_Diamond_A,Type_Stone_A,Number_Stone_A,Color_B,Weight_Diamond_B,Quality_Diamond_B,Type_Stone_B,Number_Stone_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category and QTY_B >0 and Description like '%' + @Description + '%'  and st.delete_flag='0' "

        End If
        cmd = New SqlCommand(sql, con)
        ' All four parameters are bound whatever branch was taken, so any of the query texts can
        ' run against the same command.
        cmd.Parameters.AddWithValue("@Set_Number", T_S_Set_Number.Text)
        cmd.Parameters.AddWithValue("@Ref_Number", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@Description", T_S_Description.Text)
        ' If(CT_ID, "") binds an empty string when CT_ID is Nothing.
        cmd.Parameters.AddWithValue("@C_ID", If(CT_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Main.DataSource = dt
        ' The indexes are positions in the SELECT list (1 S_ID, 2 Stock_Type, 3 Ref_Number, 13
        ' Cost_Price_Eur, 14 Selling_Price_USd, 16 Selling_Price_Eur, 17 Weight_Gold). Reordering
        ' the query columns changes which fields are hidden.
        DG_Main.Columns(1).Visible = False
        DG_Main.Columns(2).Visible = False
        DG_Main.Columns(3).Visible = False
        DG_Main.Columns(16).Visible = False
        DG_Main.Columns(17).Visible = False
        DG_Main.Columns(13).Visible = False
        DG_Main.Columns(14).Visible = False
        ' Users whose access right is not "2" also lose Color (7), QTY_B (10) and Cost_Price_LBP
        ' (12).
        If Frm_Login.T_Access_Right.Text <> "2" Then
            DG_Main.Columns(10).Visible = False
            DG_Main.Columns(12).Visible = False
            DG_Main.Columns(7).Visible = False
        End If

        P_Gold_Sales.Visible = False
        ' A count of 2 is taken as a single match plus the grid's trailing blank row. That row is
        ' handed straight to DG_Main_CellContentClick with no sender or event args, and the
        ' reference box is cleared for the next scan.
        If DG_Main.RowCount = 2 Then
            DG_Main_CellContentClick(Nothing, Nothing)
            T_S_REF_NUMBER.Clear()
        End If
    End Sub
    Sub Clear_Gold_Items()
        T_Gold_Price.Clear()
        T_Gold_Weight.Clear()
        T_Selling_labor.Clear()
        CT_ID = ""
    End Sub
    ''' <summary>
    ''' Calculate_Gold_Price runs first, so the stock-type check and the per-gram gold price are set
    ''' before the stock row is read.
    ''' </summary>
    Sub Load_Grid()
        Calculate_Gold_Price()
        sql = "Select id,ref_number,Description, Cost_price_usd,Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd,Selling_Price_LBP,Selling_Price_Eur From Stock where Stock_Type='GOLD STOCK' and C_ID=@C_ID and Sub_Category =@Sub_Category and delete_flag='0' order by id desc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(CT_ID, ""))
        cmd.Parameters.AddWithValue("@Sub_Category", If(SC_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        ' A count of 1 means only the blank trailing row is shown, so no gold stock row matched
        ' the category and sub-category.
        If DG_Temp.RowCount = 1 Then
            MsgBox("Category / Sub Category don't exist in Stock", MsgBoxStyle.Information, "")
        Else
            ' Only the first row is used; with the newest-first ordering this is the highest stock
            ' ID in that category and sub-category.
            Stock_Id = DG_Temp(0, 0).Value.ToString
            Stock_Ref_Number = DG_Temp(1, 0).Value.ToString
            Stock_Description = DG_Temp(2, 0).Value.ToString

            ' Each string cell joined with + to a number is added as a number, so the per-gram
            ' cost is USD + LBP times LBP_RATE_SELL + EUR times EURO_RATE_SELL. With 3, 0 and 2 at
            ' a euro rate of 1.1 this gives 5.2, then rounded to two places.
            Gold_Labor_Cost_Price_Gram = DG_Temp(3, 0).Value.ToString + (DG_Temp(4, 0).Value.ToString * Frm_Main.LBP_RATE_SELL) + (DG_Temp(5, 0).Value.ToString * Frm_Main.EURO_RATE_SELL)
            Gold_Labor_Cost_Price_Gram = Math.Round(CDbl(Gold_Labor_Cost_Price_Gram), 2)
            Gold_Labor_Selling_Price_Gram = DG_Temp(6, 0).Value.ToString + (DG_Temp(7, 0).Value.ToString * Frm_Main.LBP_RATE_SELL) + (DG_Temp(8, 0).Value.ToString * Frm_Main.EURO_RATE_SELL)
            Gold_Labor_Selling_Price_Gram = Math.Round(CDbl(Gold_Labor_Selling_Price_Gram), 2)

            ' Quantity defaults to 1 because a gold line is priced by weight, not by count.
            T_Gold_Qty.Text = "1"
            P_Gold_Sales.Visible = True

        End If
    End Sub

    Private Sub T_Gold_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Weight.TextChanged
        Calculate_Gold_Price()
    End Sub
    Sub Calculate_Gold_Price()
        ' An empty stock type stops here, so Load_Grid and every weight edit show this message
        ' until a type is picked.
        If CB_Stock_Type.Text = "" Then
            MsgBox("Stock Type is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' Any type other than 18K, 21K or 14K leaves Gold_Selling_Price_Gram at whatever it held
        ' before.
        If CB_Stock_Type.Text = "18K" Then
            Gold_Selling_Price_Gram = Frm_Main.Gold_Selling_18K

        ElseIf CB_Stock_Type.Text = "21K" Then
            Gold_Selling_Price_Gram = Frm_Main.Gold_Selling_21K

        ElseIf CB_Stock_Type.Text = "14K" Then
            Gold_Selling_Price_Gram = Frm_Main.Gold_Selling_14K
        End If


        ' An empty weight shows a price of 0 instead of failing the multiplication below.
        If T_Gold_Weight.Text = "" Then
            T_Gold_Price.Text = "0"
            Exit Sub
        End If
        If T_Selling_labor.Text = "" Then
            T_Selling_labor.Text = "0"
        End If

        ' Total = weight times (gold price per gram + labor per gram). At 60 per gram, labor 5 and
        ' weight 10 this is 650. The text boxes are converted to numbers implicitly.
        T_Gold_Price.Text = (Gold_Selling_Price_Gram * T_Gold_Weight.Text) + (T_Selling_labor.Text * T_Gold_Weight.Text)
    End Sub
    ''' <summary>
    ''' The first digit after Keypad_Started is cleared replaces the quantity; each later digit is
    ''' appended, so pressing 1 then 2 gives "12". Focus then goes back to the reference search box.
    ''' </summary>
    Sub Number()
        If Keypad_Started = 0 Then
            T_Item_Qty.Text = Keypad_Digit
        Else
            T_Item_Qty.Text = T_Item_Qty.Text & Keypad_Digit
        End If
        Keypad_Started = 1
        T_S_REF_NUMBER.Focus()
    End Sub

    Private Sub B_1_Click(sender As Object, e As EventArgs) Handles B_1.Click
        Keypad_Digit = 1
        Number()
    End Sub

    Private Sub B_2_Click(sender As Object, e As EventArgs) Handles B_2.Click
        Keypad_Digit = 2
        Number()
    End Sub
    Private Sub B_3_Click(sender As Object, e As EventArgs) Handles B_3.Click
        Keypad_Digit = 3
        Number()
    End Sub
    Private Sub B_4_Click(sender As Object, e As EventArgs) Handles B_4.Click
        Keypad_Digit = 4
        Number()
    End Sub
    Private Sub B_5_Click(sender As Object, e As EventArgs) Handles B_5.Click
        Keypad_Digit = 5
        Number()
    End Sub
    Private Sub B_6_Click(sender As Object, e As EventArgs) Handles B_6.Click
        Keypad_Digit = 6
        Number()
    End Sub
    Private Sub B_7_Click(sender As Object, e As EventArgs) Handles B_7.Click
        Keypad_Digit = 7
        Number()
    End Sub
    Private Sub B_8_Click(sender As Object, e As EventArgs) Handles B_8.Click
        Keypad_Digit = 8
        Number()
    End Sub

    Private Sub B_9_Click(sender As Object, e As EventArgs) Handles B_9.Click
        Keypad_Digit = 9
        Number()
    End Sub
    Private Sub B_0_Click(sender As Object, e As EventArgs) Handles B_0.Click
        Keypad_Digit = 0
        Number()
    End Sub
    ''' <summary>
    ''' Clearing leaves Keypad_Started at 1, so later digits are appended to the now-empty box, with
    ''' the same result.
    ''' </summary>
    Private Sub B_CLR_Click(sender As Object, e As EventArgs) Handles B_CLR.Click
        T_Item_Qty.Clear()
    End Sub

    Private Sub T_Item_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Discount.KeyPress
        ' Backspace is always let through and skips the 100 check, so deleting characters never
        ' blocks.
        If e.KeyChar = ChrW(Keys.Back) Then
            Exit Sub
        End If
        If Char.IsNumber(e.KeyChar) Then
            ' The text with the new digit at the caret, in place of any selection, is compared to
            ' 100 as a number, so typing 10 then 5 forms 105 and is rejected.
            If T_Item_Discount.Text.Remove(T_Item_Discount.SelectionStart, T_Item_Discount.SelectionLength).Insert(T_Item_Discount.SelectionStart, e.KeyChar.ToString) <= 100 Then
                e.Handled = False
                ' Setting the flag to "0" lets the TextChanged handler below recompute the new
                ' price from the discount.
                Check_Stop_Discount = "0"
            Else
                e.Handled = True
            End If

        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Item_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Item_Discount.TextChanged
        Try
            If Check_Stop_Discount = "0" Then
                ' New price = Total_Price less that percentage of it: 15 on a total of 200 gives
                ' 170. The flag stops this from running when the discount was itself written by
                ' the new-price handler.
                T_New_Price.Text = Total_Price - (Total_Price * 0.01 * T_Item_Discount.Text)
            End If
        Catch ex As Exception
            ' If the conversion fails, for example when the box is emptied, the new price falls
            ' back to the order total text.
            T_New_Price.Text = T_Total.Text
        End Try
    End Sub
    Private Sub T_New_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_New_Price.KeyPress
        ' Allows digits, backspace, and one decimal point only while the box has none. Any
        ' accepted key sets Check_Stop_Discount to "1", so the discount this edit writes does not
        ' loop back and overwrite the new price.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or (Asc(e.KeyChar) = 46 And T_New_Price.Text.IndexOf(".") = -1) Then
            Check_Stop_Discount = "1"
            If Asc(e.KeyChar) = 46 Then
                ' After a decimal point the discount is not recomputed, so "17." does not trigger
                ' a pass until a digit follows.
                Check_Trigger = "0"
            Else
                Check_Trigger = "1"
            End If

            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_New_Price_TextChanged(sender As Object, e As EventArgs) Handles T_New_Price.TextChanged
        Try
            If Check_Trigger = "1" Then
                ' Discount percent = (Total_Price - new price) / (1% of Total_Price): 170 on a
                ' total of 200 gives 15.
                T_Item_Discount.Text = Math.Round((Total_Price - T_New_Price.Text) / (0.01 * Total_Price), 2)
                ' A zero Total_Price with a positive new price divides to negative infinity, which
                ' is shown as 0 instead.
                If T_Item_Discount.Text = "-Infinity" Then T_Item_Discount.Text = "0"
            End If
        Catch ex As Exception
            ' Text that is not a number, such as an empty box, sets the discount to 0.
            T_Item_Discount.Text = "0"
        End Try
    End Sub
    Private Sub T_Total_TextChanged(sender As Object, e As EventArgs) Handles T_Total.TextChanged
    End Sub
    Private Sub DG_FAST_HEADER_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_FAST_HEADER.CellContentClick
    End Sub
    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
        Dim Item_ID As String
        ' The last grid row is the blank new-entry row, so clicking it loads nothing.
        If DG_Details.SelectedRows(0).Index = DG_Details.RowCount - 1 Then
            Exit Sub
        End If

        Item_ID = DG_Details(1, DG_Details.SelectedRows(0).Index).Value.ToString
        P_Discount.Visible = True
        ' These fields are shared with B_Set_Price and B_Delete_Item, which read them instead of
        ' the grid. Total_Price also becomes the base for both discount handlers.
        Stock_Id = DG_Details(11, DG_Details.SelectedRows(0).Index).Value.ToString
        Stock_Type = DG_Details(10, DG_Details.SelectedRows(0).Index).Value.ToString
        T_Gold_Qty.Text = DG_Details(4, DG_Details.SelectedRows(0).Index).Value.ToString
        T_Gold_Weight.Text = DG_Details(12, DG_Details.SelectedRows(0).Index).Value.ToString
        Total_Price = DG_Details(5, DG_Details.SelectedRows(0).Index).Value.ToString
        T_Item_Discount.Text = DG_Details(6, DG_Details.SelectedRows(0).Index).Value.ToString
        T_New_Price.Text = DG_Details(7, DG_Details.SelectedRows(0).Index).Value.ToString

        ' Only "STOCK" items offer a certificate, prefilled with the order's client name and the
        ' Mobile value.
        If Stock_Type = "STOCK" Then
            B_Print_Certificate.Visible = True
            P_Certificate.Visible = True
            T_Name_Certificate.Text = T_Client_Name.Text
            T_Mobile_Certificate.Text = Mobile
        Else
            B_Print_Certificate.Visible = False
        End If
    End Sub
    Private Sub B_Set_Price_Click(sender As Object, e As EventArgs) Handles B_Set_Price.Click
        Dim Discount_Database As String
        Dim msg, Style, Response, Title
        msg = "Are you sure you want to Update the Selected Entry ?"  ' Define message.
        Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        Title = "Confirm Update !"    ' Define title.

        ' Display message.
        Response = MsgBox(msg, Style, Title)
        If Response = vbYes Then
            ' Only "STOCK" items are checked against allowed_discount; other stock types skip the
            ' cap.
            If Stock_Type = "STOCK" Then
                sql = "Select allowed_discount from stock where id=@id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@id", If(Stock_Id, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_Temp.DataSource = dt
                ' The first cell of the first row holds allowed_discount for the item's stock ID.
                Discount_Database = DG_Temp(0, 0).Value.ToString
                ' An empty discount is stored as 0 so the numeric comparison and the update both
                ' get a number.
                If T_Item_Discount.Text = "" Then
                    T_Item_Discount.Text = "0"
                End If
                ' An empty allowed_discount means no cap, and Access_Right "1" bypasses the cap as
                ' well.
                If Discount_Database <> "" Then
                    If CDbl(Discount_Database) < CDbl(T_Item_Discount.Text) And Access_Right <> "1" Then
                        MsgBox("Your Discount can't exceed " & Discount_Database & "%", MsgBoxStyle.Information, "")
                        ' Jumping to Hide_Panels skips the update, so a discount over the cap is
                        ' never saved.
                        GoTo Hide_Panels
                    End If
                End If

            End If


            '''''''update the order_details table 
            sql = " Update Order_Details set item_discount =@item_discount, final_price=@final_price,Modified_By=@Modified_By where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@item_discount", T_Item_Discount.Text)
            cmd.Parameters.AddWithValue("@final_price", T_New_Price.Text)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            ' The row is identified by the selected grid row's column 1, the order-line ID.
            cmd.Parameters.AddWithValue("@ID", DG_Details(1, DG_Details.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Reloading the order items makes the grid show the saved discount and final price.
            Load_Order_Items()
        End If
' The panels close on every path: when the update is declined, when the cap blocks it, and after
' it is saved.
Hide_Panels:
        P_Discount.Visible = False
        P_Certificate.Visible = False
    End Sub

    Private Sub B_Delete_Item_Click(sender As Object, e As EventArgs) Handles B_Delete_Item.Click
        Dim msg, Style, Response, Title
        msg = "Are you sure you want to Delete the Selected Entry ?"  ' Define message.
        Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        Title = "Confirm Delete !"    ' Define title.

        ' Display message.
        Response = MsgBox(msg, Style, Title)
        ' The line is marked deleted with date and user, not removed, then its quantity goes back
        ' to stock.
        If Response = vbYes Then
            '''delete the item if exist
            sql = " Update Order_Details set Delete_Flag='1',Delete_Date=@Delete_Date,Delete_User =@Delete_User,Modified_By=@Modified_By where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_Date", Now())
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@ID", DG_Details(1, DG_Details.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            '''reupdate the stock
            If Stock_Type = "STOCK" Then


                sql = "Update Stock set Qty_B= QTY_B +@Qty where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", CDbl(T_Gold_Qty.Text))
                cmd.Parameters.AddWithValue("@ID", If(Stock_Id, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf Stock_Type = "GOLD STOCK" Then
                ' Gold stock also gets its weight back in Weight_Gold_B alongside QTY_B; "STOCK"
                ' items get only the quantity back, and other types get nothing.
                sql = "Update Stock set Qty_B= QTY_B +@Qty, Weight_Gold_B= Weight_Gold_B +@Weight where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", CDbl(T_Gold_Qty.Text))
                cmd.Parameters.AddWithValue("@Weight", CDbl(T_Gold_Weight.Text))
                cmd.Parameters.AddWithValue("@ID", If(Stock_Id, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

            ' Reloading items and clearing the result grid show the removal and the restocked
            ' amounts.
            Load_Order_Items()
            Clear_Grid_Result()

        End If
        P_Discount.Visible = False
        P_Certificate.Visible = False
    End Sub
End Class
