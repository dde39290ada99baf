Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Maintenance_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the edited detail line of a maintenance order and then keeps supplier balances in step
    ''' with it. It validates the line, normalizes the amount boxes, and writes Product_details. It
    ''' then picks a supplier branch by comparing the current supplier and amounts against S_ID_OLD,
    ''' Supplier_Gold_Before and Supplier_USD_Before, which must have been set when the line was
    ''' loaded. Each branch reads the supplier's stored balance and, when an amount is nonzero,
    ''' inserts a Supplier_Statement line before updating Suppliers.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        ' Weight After and a supplier must both be present. An S_ID of "0" counts as no supplier
        ' chosen.
        If T_Weight_After.Text = "" Then
            ' A failed check shows a message and returns without writing anything; only the Else
            ' path touches the database.
            MsgBox("Weight After is mandatory", MsgBoxStyle.Information)
        ElseIf S_ID = "" Or S_ID = "0" Then
            ' S_ID is held as text, so both an empty value and the text "0" stop the save at this
            ' point.
            MsgBox("Supplier is mandatory", MsgBoxStyle.Information)
        Else
            ' Blank amounts become "0" so that CDbl below can convert them. The "0" text is also
            ' what gets saved.
            If T_Supplier_Gold_24.Text = "" Then
                T_Supplier_Gold_24.Text = "0"
            End If
            If T_Supplier_USD.Text = "" Then
                T_Supplier_USD.Text = "0"
            End If
            If T_Item_Cost_Price.Text = "" Then
                T_Item_Cost_Price.Text = "0"
            End If
            If T_Item_Selling_Price_USD.Text = "" Then
                T_Item_Selling_Price_USD.Text = "0"
            End If
            If CB_Return.Checked Then
                ' A return flips the sign of every amount. For example, 2.5 g becomes -2.5, so the
                ' same addition below reduces the supplier's balance. The flipped values are what
                ' get saved to Product_details.
                T_Supplier_Gold_24.Text = CDbl(T_Supplier_Gold_24.Text) * -1
                T_Supplier_USD.Text = CDbl(T_Supplier_USD.Text) * -1
                T_Item_Cost_Price.Text = CDbl(T_Item_Cost_Price.Text) * -1
                T_Item_Selling_Price_USD.Text = CDbl(T_Item_Selling_Price_USD.Text) * -1
            End If


            ' Pending keeps the current status. Any other status text marks the entry Finished and
            ' stores the finish time and loss.
            If CB_Status.Text = "Pending" Then
                sql = "Update Product_details set S_ID=@S_ID ,Weight_After=@Weight_After" _
                                & ", Supplier_USD=@Supplier_USD,Supplier_Gold=@Supplier_Gold,Item_Cost_Price=@Item_Cost_Price,Item_Selling_Price=@Item_Selling_Price" _
                                & "    where id=@PD_ID"
            Else
                ' Temp_Loss is a String. The Double difference is turned into text using the
                ' current culture, and that text is embedded as a quoted literal in the statement
                ' below.
                Dim Temp_Loss As String
                ' Loss is the weight in column 5 of the selected row minus the weight after. For
                ' example, 12.40 - 12.15 = 0.25. A product row must be selected, or
                ' SelectedRows(0) fails.
                Temp_Loss = CDbl(DG_Product_Details.Item(5, DG_Product_Details.SelectedRows(0).Index).Value.ToString) - CDbl(T_Weight_After.Text)


                ' Only this branch sets Status, Finish_Date and Loss. Now and Temp_Loss are placed
                ' in the text as literals, so their format follows the machine's regional
                ' settings. The other values are named parameters that match the AddWithValue
                ' calls below.
                sql = "Update Product_details set S_ID=@S_ID, Status ='Finished',Finish_Date='" & Now & "',Weight_After=@Weight_After,Loss='" & Temp_Loss & "'" _
                        & ", Supplier_USD=@Supplier_USD,Supplier_Gold=@Supplier_Gold,Item_Cost_Price=@Item_Cost_Price,Item_Selling_Price=@Item_Selling_Price" _
                        & "   where id=@PD_ID"
            End If

            ' Either statement text uses the same seven parameter names, so one set of
            ' AddWithValue calls serves both.
            cmd = New SqlCommand(sql, con)
            ' Every value is passed as the string from its control, including the sign-flipped
            ' amounts of a return. The database converts these strings to the column types.
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            cmd.Parameters.AddWithValue("@Weight_After", T_Weight_After.Text)
            cmd.Parameters.AddWithValue("@Supplier_USD", T_Supplier_USD.Text)
            cmd.Parameters.AddWithValue("@Supplier_Gold", T_Supplier_Gold_24.Text)
            cmd.Parameters.AddWithValue("@Item_Cost_Price", T_Item_Cost_Price.Text)
            cmd.Parameters.AddWithValue("@Item_Selling_Price", T_Item_Selling_Price_USD.Text)
            ' A missing PD_ID is sent as an empty string so the parameter always carries a value.
            cmd.Parameters.AddWithValue("@PD_ID", If(PD_ID, ""))
            ' The Finally closes the connection even when the update fails. The exception still
            ' leaves the method, so no supplier step runs after a failed save.
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Suppliers Record
            If (T_Supplier_Gold_24.Text <> Supplier_Gold_Before Or T_Supplier_USD.Text <> Supplier_USD_Before) And S_ID = S_ID_OLD Then
                ' These are Strings. The Double differences are stored as text here and turned
                ' back into numbers with CDbl in the later steps.
                Dim Suppplier_Balance_USD_Change_Before_After As String
                Dim Suppplier_Balance_Gold_Change_Before_After As String
                ' The change is the current amount minus the amount the entry was loaded with. For
                ' example, gold 3.0 edited to 3.5 gives +0.5, so only the 0.5 moves the supplier's
                ' gold balance.
                Suppplier_Balance_Gold_Change_Before_After = CDbl(T_Supplier_Gold_24.Text) - CDbl(Supplier_Gold_Before)
                ' The before and after amounts are compared as text one line up, so "3" against
                ' "3.0" enters this branch. The numeric difference is then 0, and the zero test
                ' further down writes nothing. A USD example: 40 edited to 25 gives -15.
                Suppplier_Balance_USD_Change_Before_After = CDbl(T_Supplier_USD.Text) - CDbl(Supplier_USD_Before)
                '-----------------------------------------------------------------------
                '  Retriving Old Balance From Suppliers Table
                sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                ' The supplier's balances are read from the table at save time, and the change is
                ' applied to those stored values.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt1 As New DataTable
                con.Open()
                ' ExecuteNonQuery runs the select once and discards its result. Fill runs it again
                ' and is the only source of the rows. Because the connection is already open, Fill
                ' leaves it open for the Close that follows.
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
                con.Close()
                ' DG_Temp only holds the query result. Cell (0,0) is account_balance and cell
                ' (1,0) is Account_Balance_Gold, following the select list order. The supplier row
                ' must exist, or reading row 0 fails.
                DG_Temp.DataSource = dt1
                ' The Supplier_Balance_*_Before and _After variables are not declared in this
                ' method. Each branch and B_Delete_Click overwrites them before using them, so no
                ' value carries over between steps.
                Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString
                ' The new balance is the stored balance plus the change. For example, 120 USD plus
                ' a change of -20 gives 100.
                Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) + CDbl(Suppplier_Balance_USD_Change_Before_After)
                ' For example, a stored 10.0 g plus a change of 0.5 gives 10.5. The result is kept
                ' as text and later written as a quoted literal.
                Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) + CDbl(Suppplier_Balance_Gold_Change_Before_After)
                ' A net change of zero in both currencies writes no statement line and leaves the
                ' balance as it is.
                If CDbl(Suppplier_Balance_USD_Change_Before_After) <> 0 Or CDbl(Suppplier_Balance_Gold_Change_Before_After) <> 0 Then

                    ' The change goes into the credit columns with debit '0'. A reduced amount
                    ' therefore appears as a negative credit, not as a debit.
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar" _
                          & ",Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (N'" & Now & "','0',N'" & Suppplier_Balance_USD_Change_Before_After & "'," _
                          & "'" & Supplier_Balance_USD_Before & "','" & Supplier_Balance_USD_After & "','0',N'" & Suppplier_Balance_Gold_Change_Before_After & "','" & Supplier_Balance_Gold_Before & "','" & Supplier_Balance_Gold_After & "','PRODUCTION',@S_ID,@R_ID,'2')"
                    ' The statement line is written before the Suppliers update, using the same
                    ' before and after values. The statement then matches the balance that gets
                    ' stored.
                    cmd = New SqlCommand(sql, con)
                    ' Only S_ID and R_ID are parameters in this insert. The amounts and balances
                    ' were placed in the SQL text above.
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    ' R_ID joins the reference number and the product ID as "<ref>-ID:<P_ID>",
                    ' which ties the statement line to this product.
                    cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text & "-ID:" & P_ID)
                    ' The insert and the balance update are separate commands with no shared
                    ' transaction, so each one commits on its own as soon as it runs.
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' This writes the same after-values that the statement line just recorded, so
                    ' the stored balance and the statement agree.
                    sql = " Update Suppliers set Account_Balance = '" & Supplier_Balance_USD_After & "', Account_Balance_Gold = '" & Supplier_Balance_Gold_After & "' where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If

            ElseIf T_Supplier_Gold_24.Text <> Supplier_Gold_Before Or T_Supplier_USD.Text <> Supplier_USD_Before And S_ID <> S_ID_OLD Then
                ' This branch handles a supplier change. The new supplier is credited with the
                ' full current amounts, and the old supplier gives back the amounts the line was
                ' loaded with.
                Dim Balance_Change_Before_After_New_Supplier As String
                Dim Gold_Balance_Change_Before_After_New_Supplier As String
                ' These change values are the loaded amounts, not differences. They are subtracted
                ' from the old supplier's balance further down. For example, a loaded 2.0 g is
                ' taken back from the old supplier.
                Gold_Balance_Change_Before_After_New_Supplier = CDbl(Supplier_Gold_Before)
                Balance_Change_Before_After_New_Supplier = CDbl(Supplier_USD_Before)
                '-----------------------------------------------------------------------
                '  Retriving Old Balance From Suppliers Table
                sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                ' The new supplier's balance is read first, in the same way as in the branch
                ' above.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt1 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
                con.Close()
                DG_Temp.DataSource = dt1
                Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString
                ' The new supplier receives the whole current amount rather than a difference. For
                ' example, a balance of 80 USD plus the line's 30 USD gives 110.
                Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) + CDbl(T_Supplier_USD.Text)
                Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) + CDbl(T_Supplier_Gold_24.Text)

                ' When both current amounts are zero, the new supplier gets no statement line and
                ' no balance change. The old supplier's reversal below runs whatever the outcome
                ' of this test.
                If CDbl(T_Supplier_USD.Text) <> 0 Or CDbl(T_Supplier_Gold_24.Text) <> 0 Then
                    ' Here the credit amounts are passed as @Supplier_USD and @Supplier_Gold, the
                    ' same text box strings that were saved to Product_details.
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar" _
                          & ",Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (N'" & Now & "','0',@Supplier_USD," _
                          & "'" & Supplier_Balance_USD_Before & "','" & Supplier_Balance_USD_After & "','0',@Supplier_Gold,'" & Supplier_Balance_Gold_Before & "','" & Supplier_Balance_Gold_After & "','PRODUCTION',@S_ID,@R_ID,'2')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    ' This uses the same "<ref>-ID:<P_ID>" form as the first branch, so lines for
                    ' the new supplier point at this product.
                    cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text & "-ID:" & P_ID)
                    cmd.Parameters.AddWithValue("@Supplier_USD", T_Supplier_USD.Text)
                    cmd.Parameters.AddWithValue("@Supplier_Gold", T_Supplier_Gold_24.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' The new supplier's balance becomes the value computed above and recorded in
                    ' the statement line just inserted.
                    sql = " Update Suppliers set Account_Balance = '" & Supplier_Balance_USD_After & "', Account_Balance_Gold = '" & Supplier_Balance_Gold_After & "' where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If


                'Return Previous Suppliers  
                sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID_OLD"
                ' If(S_ID_OLD, "") turns a Nothing old supplier into an empty string, so the
                ' parameter always has a value.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@S_ID_OLD", If(S_ID_OLD, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dt2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
                con.Close()
                DG_Temp.DataSource = dt2
                Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString
                ' The old supplier's balance is reduced by the loaded amounts. For example, 500
                ' USD with a loaded 30 USD becomes 470.
                Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) - CDbl(Balance_Change_Before_After_New_Supplier)
                Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) - CDbl(Gold_Balance_Change_Before_After_New_Supplier)
                If CDbl(Balance_Change_Before_After_New_Supplier) <> 0 Or CDbl(Gold_Balance_Change_Before_After_New_Supplier) <> 0 Then
                    ' This reversal is written in the debit columns with credit '0' and the
                    ' reference 'SO RETURN'. The PRODUCTION lines for the new supplier use the
                    ' credit columns instead.
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar" _
                         & ",Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (N'" & Now & "',N'" & Balance_Change_Before_After_New_Supplier & "','0'," _
                         & "'" & Supplier_Balance_USD_Before & "','" & Supplier_Balance_USD_After & "',N'" & Gold_Balance_Change_Before_After_New_Supplier & "','0','" & Supplier_Balance_Gold_Before & "','" & Supplier_Balance_Gold_After & "','SO RETURN',@S_ID_OLD,@R_ID,'2')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID_OLD", If(S_ID_OLD, ""))
                    ' Lines for the old supplier carry only the reference number in R_ID, without
                    ' the product ID suffix.
                    cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' The old supplier's stored balance is updated to match the after-values in
                    ' the SO RETURN line just written.
                    sql = " Update Suppliers set Account_Balance = '" & Supplier_Balance_USD_After & "', Account_Balance_Gold = '" & Supplier_Balance_Gold_After & "' where ID=@S_ID_OLD"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID_OLD", If(S_ID_OLD, ""))
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If


            ElseIf T_Supplier_Gold_24.Text = Supplier_Gold_Before And T_Supplier_USD.Text = Supplier_USD_Before And S_ID <> S_ID_OLD Then
                'Returning To the New Supplier BAlance
                sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                ' This branch handles a supplier change with unchanged amounts, where the texts
                ' equal the loaded values. The same amounts move from the old supplier to the new
                ' one, first credited here and then taken back from the old supplier below.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@S_ID", S_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
                con.Close()
                DG_Temp.DataSource = dt2
                Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString
                ' Because the current text equals the loaded amounts, the sum credited here equals
                ' what the old supplier loses below. For example, 3 g is added to one balance and
                ' removed from the other.
                Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) + CDbl(T_Supplier_USD.Text)
                Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) + CDbl(T_Supplier_Gold_24.Text)

                ' Both currencies at zero skip the new supplier's statement line and balance
                ' update. The matching test for the old supplier below skips its update in the
                ' same case.
                If CDbl(T_Supplier_USD.Text) <> 0 Or CDbl(T_Supplier_Gold_24.Text) <> 0 Then

                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar" _
                          & ",Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (N'" & Now & "','0',@Supplier_USD," _
                          & "'" & Supplier_Balance_USD_Before & "','" & Supplier_Balance_USD_After & "','0',@Supplier_Gold,'" & Supplier_Balance_Gold_Before & "','" & Supplier_Balance_Gold_After & "','PRODUCTION',@S_ID,@R_ID,'2')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text & "-ID:" & P_ID)
                    cmd.Parameters.AddWithValue("@Supplier_USD", T_Supplier_USD.Text)
                    cmd.Parameters.AddWithValue("@Supplier_Gold", T_Supplier_Gold_24.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    sql = " Update Suppliers set Account_Balance = '" & Supplier_Balance_USD_After & "', Account_Balance_Gold = '" & Supplier_Balance_Gold_After & "' where ID=@S_ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID", S_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If

                'Return Previous Suppliers  
                sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID_OLD"
                ' The old supplier is read with the same empty-string substitution for a Nothing
                ' ID as in the previous branch.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@S_ID_OLD", If(S_ID_OLD, ""))
                adp = New SqlDataAdapter(cmd)
                Dim dt3 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt3)
                con.Close()
                DG_Temp.DataSource = dt3
                Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString
                ' The old supplier loses the current amounts, which in this branch equal the
                ' loaded ones. For example, a 12 g balance minus 2 g gives 10.
                Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) - CDbl(T_Supplier_USD.Text)
                Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) - CDbl(T_Supplier_Gold_24.Text)

                If CDbl(T_Supplier_USD.Text) <> 0 Or CDbl(T_Supplier_Gold_24.Text) <> 0 Then

                    ' As in the previous branch, the old supplier's reversal goes to the debit
                    ' columns as 'SO RETURN', with R_ID holding only the reference number.
                    sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar" _
                         & ",Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (N'" & Now & "',@Supplier_USD,'0'," _
                         & "'" & Supplier_Balance_USD_Before & "','" & Supplier_Balance_USD_After & "',@Supplier_Gold,'0','" & Supplier_Balance_Gold_Before & "','" & Supplier_Balance_Gold_After & "','SO RETURN',@S_ID_OLD,@R_ID,'2')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID_OLD", If(S_ID_OLD, ""))
                    cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text)
                    cmd.Parameters.AddWithValue("@Supplier_USD", T_Supplier_USD.Text)
                    cmd.Parameters.AddWithValue("@Supplier_Gold", T_Supplier_Gold_24.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    sql = " Update Suppliers set Account_Balance = '" & Supplier_Balance_USD_After & "', Account_Balance_Gold = '" & Supplier_Balance_Gold_After & "' where ID=@S_ID_OLD"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@S_ID_OLD", If(S_ID_OLD, ""))
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                End If

            End If

            ' The grid is reloaded after saving so it shows the stored values, and the edit panel
            ' is hidden.
            Load_Product_Details()
            ' When the supplier and both amounts are unchanged, none of the three branches runs,
            ' so only Product_details is written.
            P_Product_Details.Visible = False
        End If

    End Sub


    ''' <summary>
    ''' Soft-deletes the selected detail line and then takes its supplier amounts back from the
    ''' supplier's balance. The reversal uses the current text boxes and S_ID, not the values the
    ''' line was loaded with. Any error is caught and shown as a critical message.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            ' These variables are declared without a type, so they are Object. response holds the
            ' MsgBoxResult that is compared below.
            Dim msg, style, response
            msg = "Are you sure you want to Delete the Selected Entry ?"
            ' DefaultButton2 makes No the default, so pressing Enter does not confirm the delete.
            style = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
            response = MsgBox(msg, style, "Confirm Delete !")
            If response = MsgBoxResult.Yes Then

                ' Delete is a soft delete: the row stays in Product_details with the flag, the
                ' upper-cased login user and the time.
                sql = " update Product_details set delete_Flag='1',delete_user=@Delete_User,delete_date='" & Now & "'  where id= @PD_ID"
                cmd = New SqlCommand(sql, con)
                ' The login form's text box is read through its default instance, so it must still
                ' hold the signed-in user name when the delete runs.
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@PD_ID", If(PD_ID, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                'Upadating Supplier Statement Record

                If T_Supplier_Gold_24.Text <> "0" Or T_Supplier_USD.Text <> "0" Then
                    'Retriving Old Balance From Suppliers Table
                    sql = " select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
                    ' The test above compares text, so "0.0" counts as nonzero and reaches this
                    ' point. The numeric test after the balance read then decides whether anything
                    ' is written.
                    cmd = New SqlCommand(sql, con)
                    ' A Nothing S_ID is sent as an empty string, the same substitution used for
                    ' the old supplier in B_Update_Click.
                    cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                    adp = New SqlDataAdapter(cmd)
                    Dim dt1 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt1)
                    con.Close()
                    DG_Temp.DataSource = dt1
                    Supplier_Balance_USD_Before = DG_Temp.Item(0, 0).Value.ToString
                    Supplier_Balance_Gold_Before = DG_Temp.Item(1, 0).Value.ToString
                    ' Deleting reverses the entry's amounts against the supplier. For example, a
                    ' balance of 200 USD with an entry of 50 USD leaves 150, recorded in the debit
                    ' columns as PRODUCTION DELETE.
                    Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) - CDbl(T_Supplier_USD.Text)
                    Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) - CDbl(T_Supplier_Gold_24.Text)

                    ' Amounts whose numbers are both zero, such as "0.0", write no statement line
                    ' and leave the balance unchanged, even though the line is already
                    ' soft-deleted.
                    If CDbl(T_Supplier_USD.Text) <> 0 Or CDbl(T_Supplier_Gold_24.Text) <> 0 Then

                        ' The reversal is recorded in the debit columns with the reference
                        ' 'PRODUCTION DELETE' and the R_ID form "<ref>-ID:<P_ID>", so it pairs
                        ' with the PRODUCTION credit written when the line was saved.
                        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar" _
                              & ",Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (N'" & Now & "',@Supplier_USD,'0'," _
                              & "'" & Supplier_Balance_USD_Before & "','" & Supplier_Balance_USD_After & "',@Supplier_Gold,'0','" & Supplier_Balance_Gold_Before & "','" & Supplier_Balance_Gold_After & "','PRODUCTION DELETE',@S_ID,@R_ID,'2')"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                        cmd.Parameters.AddWithValue("@R_ID", T_Ref_Number.Text & "-ID:" & P_ID)
                        cmd.Parameters.AddWithValue("@Supplier_USD", T_Supplier_USD.Text)
                        cmd.Parameters.AddWithValue("@Supplier_Gold", T_Supplier_Gold_24.Text)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                        ' The supplier's balance is set to the reduced values that were just
                        ' recorded in the statement.
                        sql = " Update Suppliers set Account_Balance = '" & Supplier_Balance_USD_After & "', Account_Balance_Gold = '" & Supplier_Balance_Gold_After & "' where ID=@S_ID"
                        cmd = New SqlCommand(sql, con)
                        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                    End If
                End If

                ' The grid is reloaded so the soft-deleted line drops out of the view, assuming
                ' the loader filters on delete_Flag as the search does.
                Load_Product_Details()
                P_Product_Details.Visible = False

                '-----------------------------------------------------------------------
            End If
        Catch ex As Exception
            ' Steps that ran before an error stay committed. For example, a soft delete that
            ' succeeded remains in place even if the supplier update then fails.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try


    End Sub


    ''' <summary>
    ''' This handles B_Sell_Product. Checks run in order and stop at the first missing field;
    ''' Update_Product runs only when all of them pass.
    ''' </summary>
    Private Sub B_Sell_Product_Click(sender As Object, e As EventArgs) Handles B_Sell_Product.Click
        ' The confirmation comes before any check, so pressing No ends the handler without
        ' validating anything.
        Dim msg, style, response
        msg = "Are you sure you want to Update the Product Entry ?"
        style = MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo
        response = MsgBox(msg, style, "Confirm Update !")

        If response = MsgBoxResult.Yes Then
            ' A grid with a single row is rejected as having no product details.
            If DG_Product_Details.RowCount = 1 Then
                MsgBox("Product Details are Mandatory", MsgBoxStyle.Information)
            ElseIf T_Ref_Number.Text = "" Then
                MsgBox("Ref Number Is Mandatory", MsgBoxStyle.Information)
            ElseIf T_Cost_Price_Diamonds.Text = "" And T_Cost_Price_Labor.Text = "" And T_Cost_Price_Stones.Text = "" And T_Additional_Cost.Text = "" Then
                MsgBox("Cost Price Is Mandatory", MsgBoxStyle.Information)
            ElseIf CB_Product_Status.Text = "" Then
                MsgBox("Product Status Is Mandatory", MsgBoxStyle.Information)
            ElseIf T_Total_Selling_Price.Text = "" Then
                MsgBox("Selling Price Is Mandatory", MsgBoxStyle.Information)
            Else
                ' Update_Product is reached only after a Yes answer and after every check above
                ' has passed.
                Update_Product()
            End If

        End If
    End Sub

End Class
