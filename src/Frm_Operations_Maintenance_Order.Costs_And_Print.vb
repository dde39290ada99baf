' Saves, costs, deletes and prints a maintenance order on this form, using one shared SQL
' connection that is opened and closed around each command. Update_Product writes the product row.
' For a "Finished" order it then posts the client debit through Save_Client, which also prints,
' and can text the client using the balance Save_Client just computed. Deleting flags the product
' and reverses each detail row's supplier amounts. KeyPress handlers limit what can be typed, and
' TextChanged handlers recompute totals as inputs change, with shared fields such as sql, cmd,
' adp, P_ID, Client_Id, Mobile and Balance_After carrying state between methods.
Imports System.Configuration
Partial Public Class Frm_Operations_Maintenance_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Blank numeric boxes become "0" so the stored values are numeric text. Blanking a cost box
    ''' and then setting it to "0" fires its TextChanged handler, which reruns Cal_Cost_Price, so
    ''' T_Total_Cost_Price is current before it is read into the update.
    ''' </summary>
    Sub Update_Product()
        If T_Cost_Price_Labor.Text = "" Then
            T_Cost_Price_Labor.Text = "0"
        End If
        If T_Cost_Price_Diamonds.Text = "" Then
            T_Cost_Price_Diamonds.Text = "0"
        End If

        If T_Cost_Price_Stones.Text = "" Then
            T_Cost_Price_Stones.Text = "0"
        End If

        If T_Additional_Cost.Text = "" Then
            T_Additional_Cost.Text = "0"
        End If

        If T_Weight_Diamonds.Text = "" Then
            T_Weight_Diamonds.Text = "0"
        End If
        If T_Weight_Gold.Text = "" Then
            T_Weight_Gold.Text = "0"
        End If
        ' The same @User value fills both Last_Modified_by and Employee, and the row is matched on
        ' P_ID.
        sql = " Update Product set Description=@Description,Product =@Product, QTY=@QTY, Cost_Price_Labor=@Cost_Price_Labor, Cost_Price_Diamonds=@Cost_Price_Diamonds,Cost_Price_Stones=@Cost_Price_Stones,Cost_Price_Additional=@Cost_Price_Additional, Total_Cost_Price =@Total_Cost_Price, Total_Selling_Price=@Total_Selling_Price, Last_Modified=@Last_Modified,Last_Modified_by=@User , Weight_Gold=@Weight_Gold  ,Weight_Diamond=@Weight_Diamond, Image =@Image,Status=@Status,Counter=@Counter,Employee =@User where id= @ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Product", CB_Product.Text)
        cmd.Parameters.AddWithValue("@QTY", T_QTY.Text)
        cmd.Parameters.AddWithValue("@Cost_Price_Labor", T_Cost_Price_Labor.Text)
        cmd.Parameters.AddWithValue("@Cost_Price_Diamonds", T_Cost_Price_Diamonds.Text)
        cmd.Parameters.AddWithValue("@Cost_Price_Stones", T_Cost_Price_Stones.Text)
        cmd.Parameters.AddWithValue("@Cost_Price_Additional", T_Additional_Cost.Text)
        cmd.Parameters.AddWithValue("@Total_Cost_Price", T_Total_Cost_Price.Text)
        cmd.Parameters.AddWithValue("@Total_Selling_Price", T_Total_Selling_Price.Text)
        cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold.Text)
        cmd.Parameters.AddWithValue("@Weight_Diamond", T_Weight_Diamonds.Text)
        cmd.Parameters.AddWithValue("@Image", If(File_Name, ""))
        cmd.Parameters.AddWithValue("@Status", CB_Product_Status.Text)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        cmd.Parameters.AddWithValue("@ID", If(P_ID, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The image step runs only after the row update, and only when a file name was chosen.
        If File_Name <> "" Then
            Create_Image_Maintenance_Order()
        End If

        ' Save_Client must run before Send_SMS_To_Client, because the SMS text uses the
        ' Balance_After value that Save_Client sets.
        If CB_Product_Status.Text = "Finished" Then
            Save_Client()
            If CB_Send_SMS.Checked Then Send_SMS_To_Client()
        End If


        ' The form returns to its previous view after saving, whether or not the order was
        ' finished.
        B_Back_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Reads the client's balance and adds this order's selling price to get the new balance. For
    ''' example, a balance of 100 and a price of 40 give Balance_After 140. It then writes a
    ''' statement row, raises the stored balance and prints the order.
    ''' </summary>
    Sub Save_Client()
        ' Save Client Statement/Client Debit
        sql = "Select Account_balance from clients where id=@ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", If(Client_Id, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim tbl_Account_Balance As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Account_Balance)
        con.Close()
        DG_Temp.DataSource = tbl_Account_Balance
        ' The first cell of the one-column result is the current balance, which is shown through
        ' DG_Temp so it can be read by grid position.
        Balance_Before = DG_Temp.Item(0, 0).Value.ToString
        Balance_After = CDbl(Balance_Before) + CDbl(T_Total_Selling_Price.Text)

        ' The statement row is a debit for the selling price with Credit fixed at '0', reference
        ' "Maintenance Order" and priority '2'.
        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'" & "Maintenance Order" & "',@C_ID,@R_ID,'" & "2" & "')"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Debit", T_Total_Selling_Price.Text)
        cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
        cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
        cmd.Parameters.AddWithValue("@C_ID", If(Client_Id, ""))
        cmd.Parameters.AddWithValue("@R_ID", If(P_ID, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The balance is raised inside SQL by adding the total, rather than by writing the
        ' Balance_After computed above.
        sql = " Update Clients Set Last_Transaction =@Last_Transaction ,  Account_Balance = Account_Balance +@Total where ID=@ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Last_Transaction", CStr(Now))
        cmd.Parameters.AddWithValue("@Total", CDbl(T_Total_Selling_Price.Text))
        cmd.Parameters.AddWithValue("@ID", If(Client_Id, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Printing is part of finishing an order, so a finished order is printed before any SMS is
        ' sent.
        Call Print_Maintenance_Order()
    End Sub
    ''' <summary>
    ''' Builds the next bulk ID, normalises the stored mobile number and sends a message with the
    ''' client name, the charge and the new balance. Numbers that match neither accepted form skip
    ''' the send, and any exception is swallowed, so a failed SMS never stops the save.
    ''' </summary>
    Public Sub Send_SMS_To_Client()
        Try
            Dim SMS_Mobile = Mobile
            sql = " select max(Bulk_ID) from Bulk_SMS_Details "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim tbl_Bulk_ID As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_Bulk_ID)
            con.Close()
            DG_Temp.DataSource = tbl_Bulk_ID
            ' MAX over an empty table returns NULL, which reads back as an empty string, so the
            ' first bulk ID becomes "1". Otherwise the ID is the highest ID plus one, for example
            ' 41 gives 42.
            Bulk_ID = DG_Temp.Item(0, 0).Value.ToString
            If Bulk_ID = "" Then
                Bulk_ID = "1"
            Else
                Bulk_ID = CInt(Bulk_ID) + 1
            End If
            ' Mobile is overwritten in place. An 8-digit number starting with "03" drops its
            ' leading 0 and gets "961" in front, so "03123456" becomes "9613123456". An 8-digit
            ' number starting with 7 or 8 only gets the prefix.
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                Mobile = "961" & Mobile.Substring(1, 7)
            ElseIf (Mobile.StartsWith("7") Or Mobile.StartsWith("8")) And Mobile.Length = 8 Then
                Mobile = "961" & Mobile
            Else
                GoTo end_line
            End If
            ' The message text contains a line break, and it ends with the branch name read from
            ' the "Branch" application setting.
            message_Body = "Dear " & T_Client_Name.Text & " " & SMS_BODY & ". Total Charge $" & T_Total_Selling_Price.Text & ",
            Balance $" & Balance_After & ". " & ConfigurationSettings.AppSettings.Get("Branch") & " Branch"
            Dim JSON_Response As String = Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, Mobile, message_Body, "ShopSender")
end_line:
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Asks the user to confirm, then flags the product as deleted and walks its detail rows to
    ''' reverse each supplier's USD and gold amounts. Each reversal writes a supplier statement row
    ''' and then sets the supplier's balances.
    ''' </summary>
    Private Sub B_Delete_Product_Click(sender As System.Object, e As System.EventArgs) Handles B_Delete_Product.Click
        Dim msg, style, title, response
        Dim Supplier_Balance_USD_After As String
        Dim Supplier_Balance_Gold_After As String
        msg = "Are you sure you want to Delete the Product along with its details ?"    ' Define message.
        style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        title = "Confirm Delete !"    ' Define title.
        response = MsgBox(msg, style, title)
        ' The product is flagged deleted before any supplier reversal. If a row fails below, the
        ' deletion stays, the reversals already written are kept and the error is shown.
        If response = vbYes Then
            sql = " update Product set delete_Flag='1',delete_user=@User,delete_date=@Delete_Date  where id= @ID"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@ID", If(P_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Start Update Supplier Statement
            Try
                Dim i As Integer = 0
                ' Only the data rows are read, none when the product has no line.
                Do While i < DG_Product_Details.RowCount - 1
                    ' Grid values are loaded into form controls before use. T_Supplier_USD is set
                    ' first, and its TextChanged handler runs Fill_Cost_Price, which can rewrite
                    ' T_Supplier_Gold_24 and T_Item_Cost_Price. Those two are assigned afterwards
                    ' so the grid's values win.
                    PD_ID = DG_Product_Details.Item(1, i).Value.ToString
                    CB_Status.Text = DG_Product_Details.Item(6, i).Value.ToString
                    T_Weight_After.Text = DG_Product_Details.Item(7, i).Value.ToString
                    T_Supplier_USD.Text = DG_Product_Details.Item(8, i).Value.ToString
                    T_Supplier_Gold_24.Text = DG_Product_Details.Item(9, i).Value.ToString
                    T_Item_Cost_Price.Text = DG_Product_Details.Item(10, i).Value.ToString
                    S_ID = DG_Product_Details.Item(12, i).Value.ToString

                    sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@ID"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", S_ID)
                    adp = New SqlClient.SqlDataAdapter(cmd)
                    Dim tbl_Balance_USD As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(tbl_Balance_USD)
                    con.Close()
                    DG_Temp.DataSource = tbl_Balance_USD
                    Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                    Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString
                    ' The row's amounts are subtracted from the supplier's current balances. For
                    ' example, 500 USD before and 120 on the row give 380 after, and gold is
                    ' handled the same way in grams.
                    Supplier_Balance_USD_After = Supplier_Balance_USD_Before - T_Supplier_USD.Text
                    Supplier_Balance_Gold_After = Supplier_Balance_Gold_Before - T_Supplier_Gold_24.Text
                    ' Rows with neither a USD nor a gold amount are skipped, so they write no
                    ' statement line and leave the balances unchanged.
                    If (T_Supplier_USD.Text <> 0) Or (T_Supplier_Gold_24.Text <> 0) Then
                        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,@Debit_Dollar,'0',@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,'0',@Balance_Before_Grams,@Balance_After_Grams,'" & "MO DELETE" & "',@S_ID,@R_ID,'" & "2" & "')"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                        cmd.Parameters.AddWithValue("@Debit_Dollar", T_Supplier_USD.Text)
                        cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_USD_Before)
                        cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_USD_After)
                        cmd.Parameters.AddWithValue("@Debit_Grams", T_Supplier_Gold_24.Text)
                        cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Gold_Before)
                        cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_Gold_After)
                        cmd.Parameters.AddWithValue("@S_ID", S_ID)
                        ' The statement's R_ID joins the reference number and product ID, for
                        ' example "R12" and 45 give "R12-ID:45".
                        cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text & "-ID:" & P_ID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                        ' Here the balances are written as the absolute values computed above, not
                        ' adjusted inside SQL.
                        sql = " Update Suppliers set Account_Balance = @Account_Balance, Account_Balance_Gold = @Account_Balance_Gold where ID=@ID"
                        cmd = New SqlClient.SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_USD_After)
                        cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_Gold_After)
                        cmd.Parameters.AddWithValue("@ID", S_ID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    End If
                    i += 1
                Loop
            Catch ex As Exception
                If con.State = ConnectionState.Open Then con.Close()
                MsgBox(ex.Message)
            End Try
            B_Back_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Blocking every key makes the status box pick-only, so the status text always comes from its
    ''' list.
    ''' </summary>
    Private Sub CB_Product_Status_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Product_Status.KeyPress
        e.Handled = True
    End Sub
    Private Sub T_Set_Number_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Character code 39 is the apostrophe, which is rejected while any other key passes.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else

            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Allows digits, Backspace and one decimal point (code 46). A second "." is rejected once the
    ''' text already has one. The same rule is repeated below for the supplier USD, gold and weight
    ''' boxes.
    ''' </summary>
    Private Sub T_Item_Cost_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Cost_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Item_Cost_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Supplier_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Supplier_USD.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Supplier_USD.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Supplier_Gold_24_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Supplier_Gold_24.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Supplier_Gold_24.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Weight_Before_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Before.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_Before.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only Backspace gets through, so the service type is chosen from the list, and choosing it
    ''' loads its price.
    ''' </summary>
    Private Sub CB_Type_Of_Service_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Type_Of_Service.KeyPress
        If Asc(e.KeyChar) <> Keys.Back Then
            e.Handled = True
        Else

            e.Handled = False
        End If
    End Sub

    Private Sub T_Weight_After_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_After.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_After.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Pending hides and unchecks the SMS option so Update_Product cannot send a message. Finished
    ''' shows it and relabels the save button, which sells the order. Any other status leaves both
    ''' controls as they were.
    ''' </summary>
    Private Sub CB_Product_Status_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product_Status.SelectedIndexChanged
        If CB_Product_Status.Text = "Pending" Then
            B_Sell_Product.Text = "Update Main Product"
            CB_Send_SMS.Checked = False
            CB_Send_SMS.Visible = False
        ElseIf CB_Product_Status.Text = "Finished" Then
            CB_Send_SMS.Visible = True
            B_Sell_Product.Text = "Update && Sell Maintenance Order"
        End If
    End Sub

    ''' <summary>
    ''' Sums the four cost boxes into T_Total_Cost_Price after turning any blank box into "0". For
    ''' example, diamonds 100, stones 20, labor 30 and additional 0 give 150. Setting a blank box to
    ''' "0" fires that box's handler, so the sum also runs once more from the inner call.
    ''' </summary>
    Sub Cal_Cost_Price()
        If T_Additional_Cost.Text = "" Then
            T_Additional_Cost.Text = "0"
        End If
        If T_Cost_Price_Diamonds.Text = "" Then
            T_Cost_Price_Diamonds.Text = "0"
        End If
        If T_Cost_Price_Labor.Text = "" Then
            T_Cost_Price_Labor.Text = "0"
        End If
        If T_Cost_Price_Stones.Text = "" Then
            T_Cost_Price_Stones.Text = "0"
        End If
        T_Total_Cost_Price.Text = CDbl(T_Cost_Price_Diamonds.Text) + CDbl(T_Cost_Price_Stones.Text) + CDbl(T_Cost_Price_Labor.Text) + CDbl(T_Additional_Cost.Text)
    End Sub
    ''' <summary>
    ''' Each of the four cost boxes recomputes the total on every change, so T_Total_Cost_Price
    ''' always follows the latest input.
    ''' </summary>
    Private Sub T_Cost_Price_Diamonds_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Price_Diamonds.TextChanged
        Cal_Cost_Price()
    End Sub

    Private Sub T_Cost_Price_Stones_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Price_Stones.TextChanged
        Cal_Cost_Price()
    End Sub

    Private Sub T_Cost_Price_Labor_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Price_Labor.TextChanged
        Cal_Cost_Price()
    End Sub

    Private Sub T_Additional_Cost_TextChanged(sender As Object, e As EventArgs) Handles T_Additional_Cost.TextChanged
        Cal_Cost_Price()
    End Sub

    Private Sub T_Total_Selling_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Selling_Price.KeyPress
        ' Besides digits, Backspace and one ".", a minus sign (code 45) is accepted only while the
        ' text has at most one character and no "-" yet. An empty box accepts it, while "12"
        ' rejects it.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Total_Selling_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            ElseIf e.KeyChar = "-" Then
                If Len(T_Total_Selling_Price.Text) > 1 Then
                    e.Handled = True
                ElseIf T_Total_Selling_Price.Text.IndexOf("-") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Supplier_Gold_18_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Supplier_Gold_18.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Supplier_Gold_18.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub T_Supplier_USD_TextChanged(sender As Object, e As EventArgs) Handles T_Supplier_USD.TextChanged
        Fill_Cost_Price()
    End Sub
    ''' <summary>
    ''' Derives the item cost from the supplier USD amount plus a gold value computed from the
    ''' T_Supplier_Gold_18 weight and Frm_Main.Gold_Ounce. Setting a blank USD box to "0" re-enters
    ''' this method once through its TextChanged handler, and that call sees "0" and goes no deeper.
    ''' </summary>
    Sub Fill_Cost_Price()
        If T_Supplier_USD.Text = "" Then
            T_Supplier_USD.Text = "0"
        End If
        If T_Supplier_Gold_24.Text = "" Then
            T_Supplier_Gold_24.Text = "0"
        End If

        Dim Cost_Price_18K As String
        Try
            ' For example, a weight of 10 with Gold_Ounce 2000 gives 10 × 24.113065326633166 ×
            ' 2003.5 / 1000 ≈ 483.105. Non-numeric input gives "0".
            Cost_Price_18K = T_Supplier_Gold_18.Text * (24.113065326633166) * (Frm_Main.Gold_Ounce + 3.5) / 1000
        Catch
            Cost_Price_18K = "0"
        End Try
        ' When trigger_Gold_Cost is "1", the Gold_24 box keeps whatever it holds instead of being
        ' derived. Otherwise a Gold_18 weight of 10 gives 10 × 750 / 995 ≈ 7.538 after rounding to
        ' three places.
        If trigger_Gold_Cost <> "1" Then
            Try
                T_Supplier_Gold_24.Text = T_Supplier_Gold_18.Text * 750 / 995
                T_Supplier_Gold_24.Text = Math.Round(CDbl(T_Supplier_Gold_24.Text), 3)
            Catch
                T_Supplier_Gold_24.Text = "0"
            End Try
        End If
        Dim Usd_cost As Double
        ' Non-numeric USD text is treated as 0 in the same way as the gold part.
        Try
            Usd_cost = CDbl(T_Supplier_USD.Text)
        Catch
            Usd_cost = 0
        End Try
        ' With USD 50 and the gold value above, the item cost is 533.105, rounded to three
        ' decimals.
        T_Item_Cost_Price.Text = Usd_cost + CDbl(Cost_Price_18K)
        T_Item_Cost_Price.Text = Math.Round(CDbl(T_Item_Cost_Price.Text), 3)
    End Sub

    Private Sub T_Item_Selling_Price_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Selling_Price_USD.KeyPress

        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Item_Selling_Price_USD.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A blank USD price is turned into "0" before converting, which re-enters this handler once.
    ''' The LBP equivalent is the USD price times Frm_Main.LBP_RATE_SELL, rounded to two places.
    ''' </summary>
    Private Sub T_Item_Selling_Price_USD_TextChanged(sender As Object, e As EventArgs) Handles T_Item_Selling_Price_USD.TextChanged
        If T_Item_Selling_Price_USD.Text = "" Then
            T_Item_Selling_Price_USD.Text = "0"
        End If
        T_Equivalent_Selling_Price_LBP.Text = Math.Round(T_Item_Selling_Price_USD.Text * Frm_Main.LBP_RATE_SELL, 2)
    End Sub

    ''' <summary>
    ''' Loads the chosen service type's price into the USD selling box, which in turn updates the
    ''' LBP equivalent. A service with no price row makes the cell read fail, and the price is set
    ''' to "0".
    ''' </summary>
    Private Sub CB_Type_Of_Service_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Type_Of_Service.SelectedIndexChanged
        sql = " select Price FROM Setup_Type_Service where Type_Service =@Type_Service "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Type_Service", CB_Type_Of_Service.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim tbl_Price_Service As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Price_Service)
        con.Close()
        DG_Temp.DataSource = tbl_Price_Service
        Try
            T_Item_Selling_Price_USD.Text = DG_Temp.Item(0, 0).Value.ToString
        Catch
            T_Item_Selling_Price_USD.Text = "0"
        End Try
    End Sub
    ''' <summary>
    ''' Uses the default supplier ID from the application settings and shows that supplier's name. A
    ''' missing setting, a missing supplier row or any error clears S_ID and shows "No Supplier".
    ''' </summary>
    Sub Check_Supplier_ID()
        Try
            If ConfigurationManager.AppSettings.Get("Maintenance Order Default Supplier Id") <> "" Then
                S_ID = ConfigurationManager.AppSettings.Get("Maintenance Order Default Supplier Id")
                sql = "Select Name from Suppliers where id=@ID"
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", S_ID)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim tbl_Supplier_Name As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(tbl_Supplier_Name)
                con.Close()
                T_Supplier_Name.Text = tbl_Supplier_Name.Rows(0).ItemArray(0)
            Else
                S_ID = ""
                T_Supplier_Name.Text = "No Supplier"
            End If
        Catch
            S_ID = ""
            T_Supplier_Name.Text = "No Supplier"
        End Try
    End Sub

    Private Sub B_Print_MO_Click(sender As Object, e As EventArgs)
        Print_Maintenance_Order()
    End Sub

    ''' <summary>
    ''' Runs only when CB_Print is checked. It clears this counter's rows from Z_MO, writes one row
    ''' per detail line with the client's current balance, then prints the Z_MO rows for this
    ''' counter on the cashier printer.
    ''' </summary>
    Sub Print_Maintenance_Order()
        If CB_Print.Checked = False Then
            Exit Sub
        End If
        ' Clearing by counter first means the report shows only the order being printed now.
        sql = " Delete Z_MO where Counter =@Counter "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' For example, Client_Id 45 gives "*100045*", and P_ID 7 gives "*6007*".
        C_ID_BC = "*1000" & Client_Id & "*"
        SO_ID_BC = "*600" & P_ID & "*"

        sql = "Select Account_Balance from Clients where id=@ID"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", If(Client_Id, ""))

        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim tbl_Account_Balance As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Account_Balance)
        con.Close()
        Dim Balance_USD = tbl_Account_Balance.Rows(0).Item(0).ToString
        Balance_USD = "Balance: $" & Balance_USD
        Try
            Dim i As Integer = 0
            Do
                ' The line price is the grid value times 1500, rounded up to the next thousand.
                ' For example, 12.5 gives 18750, which becomes 19000.
                Dim Line_Total As String = DG_Product_Details.Item(13, i).Value.ToString * 1500
                Line_Total = Math.Ceiling(Line_Total / 1000) * 1000
                Dim Description = "WT:" & DG_Product_Details.Item(5, i).Value.ToString & "(g)" & "-" & DG_Product_Details.Item(15, i).Value.ToString
                ' Only a finished order prints its total price, while other statuses store an
                ' empty total.
                If CB_Product_Status.Text = "Finished" Then
                    sql = "insert into  Z_MO (Counter,Ref_Number,Type,Entry_Date, C_ID, Name, R_ID,  Mobile, Address, Product, Description, Price, Total_Price,Balance_USD)Values (@Counter,@Ref_Number,'Maintenance Order',@Entry_Date,@C_ID,@Name,@R_ID, @Mobile,@Address,@Product,@Description,@Price,@Total_Price,@Balance_USD)"
                Else
                    sql = "insert into  Z_MO (Counter,Ref_Number,Type,Entry_Date, C_ID, Name, R_ID,  Mobile, Address, Product, Description, Price, Total_Price,Balance_USD)Values (@Counter,@Ref_Number,'Maintenance Order',@Entry_Date,@C_ID,@Name,@R_ID, @Mobile,@Address,@Product,@Description,@Price,'" & "" & "',@Balance_USD)"
                End If

                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                cmd.Parameters.AddWithValue("@Ref_Number", If(P_ID, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
                cmd.Parameters.AddWithValue("@C_ID", C_ID_BC)
                cmd.Parameters.AddWithValue("@Name", T_Client_Name.Text)
                cmd.Parameters.AddWithValue("@R_ID", SO_ID_BC)
                cmd.Parameters.AddWithValue("@Mobile", If(Mobile, ""))
                cmd.Parameters.AddWithValue("@Address", If(Address, ""))
                cmd.Parameters.AddWithValue("@Product", DG_Product_Details.Item(14, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Description", Description)
                cmd.Parameters.AddWithValue("@Price", Line_Total)
                cmd.Parameters.AddWithValue("@Total_Price", T_Total_Selling_Price.Text)
                cmd.Parameters.AddWithValue("@Balance_USD", Balance_USD)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The loop stops before the grid's last row, as the delete loop does.
                i += 1
            Loop Until i = DG_Product_Details.RowCount - 1
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' The report reads back exactly the rows written above, selected by the same counter
        ' value.
        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_MO where Counter='" & Frm_Main.Counter & "' ", "Z_MO", "CR_MO.rpt", Frm_Main.Printer_Cashier)

    End Sub
    ''' <summary>
    ''' A change to the Gold_18 weight recomputes the Gold_24 weight and the item cost, just as a
    ''' change to the USD box does.
    ''' </summary>
    Private Sub T_Supplier_Gold_18_TextChanged(sender As Object, e As EventArgs) Handles T_Supplier_Gold_18.TextChanged
        Fill_Cost_Price()
    End Sub

    ''' <summary>
    ''' Apostrophes are rejected, and Enter runs the search with the typed name or mobile.
    ''' </summary>
    Private Sub T_Name_Mobile_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name_Mobile.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else

            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Same filter as the name box, with Enter searching by the maintenance order reference.
    ''' </summary>
    Private Sub T_MO_Reference_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_MO_Reference.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else

            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

End Class
