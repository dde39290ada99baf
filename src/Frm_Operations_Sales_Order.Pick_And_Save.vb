' Handles the sales-order form's item picking and order closing, and prints afterwards from
' scratch report tables. A click on a stock row in DG_Main reads its cells into form fields and
' looks up category ids. For ordinary stock it checks quantity, inserts the item and reloads the
' order list. Saving confirms the order and calls Save_Invoice. It then picks a printout from the
' gold-purchase amount against Total_After_Tax. The printouts empty a scratch table, fill it row
' by row, then hand a fixed query to the report printer.
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    Private Sub DG_Main_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Main.CellContentClick
        ' The last grid row is the empty new-entry row, so clicking it is ignored; cells are read
        ' below by fixed column index, so reordering DG_Main columns changes which values are
        ' taken.
        If DG_Main.SelectedRows(0).Index = DG_Main.RowCount - 1 Then Exit Sub
        If C_ID = "" Then
            MsgBox("Client Selection is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' An empty quantity defaults to one item, and the gold quantity box mirrors it.
        If T_Item_Qty.Text = "" Then
            T_Item_Qty.Text = "1"
        End If
        T_Gold_Qty.Text = T_Item_Qty.Text
        ' Stock_Id and S_ID start from the same cell; the gold branch later replaces Stock_Id with
        ' the id returned by its own stock query.
        Stock_Id = DG_Main.Item(1, DG_Main.SelectedRows(0).Index).Value.ToString
        S_ID = DG_Main.Item(1, DG_Main.SelectedRows(0).Index).Value.ToString
        Stock_Type = DG_Main.Item(3, DG_Main.SelectedRows(0).Index).Value.ToString
        Ref_Number = DG_Main.Item(4, DG_Main.SelectedRows(0).Index).Value.ToString
        Stock_Description = DG_Main.Item(5, DG_Main.SelectedRows(0).Index).Value.ToString
        Category = DG_Main.Item(6, DG_Main.SelectedRows(0).Index).Value.ToString
        Sub_Category = DG_Main.Item(7, DG_Main.SelectedRows(0).Index).Value.ToString

        Weight_Diamond = DG_Main.Item(20, DG_Main.SelectedRows(0).Index).Value.ToString
        Quality_Diamond = DG_Main.Item(21, DG_Main.SelectedRows(0).Index).Value.ToString
        Type_Stone = DG_Main.Item(22, DG_Main.SelectedRows(0).Index).Value.ToString
        Number_Stone = DG_Main.Item(23, DG_Main.SelectedRows(0).Index).Value.ToString


        ' Category names are mapped to ids through the first result row; the filled grid is only a
        ' holder for reading that value.
        sql = "Select id from setup_category where category=@Category and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Category", Category)
        adp = New SqlDataAdapter(cmd)
        Dim d As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(d)
        con.Close()
        DG_Temp.DataSource = d
        CT_ID = DG_Temp.Item(0, 0).Value.ToString


        ' Type matching is exact text: "GOLD STOCK" opens the gold panel, "STOCK" or "Stock"
        ' inserts directly, and any other type stops after the category lookup.
        If Stock_Type = "GOLD STOCK" Then


            sql = "Select id from setup_Sub_category where Sub_category=@Sub_Category and delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Sub_Category", Sub_Category)
            adp = New SqlDataAdapter(cmd)
            Dim da As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(da)
            con.Close()
            DG_Temp.DataSource = da
            SC_ID = DG_Temp.Item(0, 0).Value.ToString

            sql = "Select id,ref_number,Description, Cost_price_usd,Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd,Selling_Price_LBP,Selling_Price_Eur From Stock where Stock_Type='GOLD STOCK' and ID=@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", Stock_Id)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_Temp.DataSource = dt
            ' A row count of one means only the new-entry row is present, so the query found no
            ' stock record.
            If DG_Temp.RowCount = 1 Then
                MsgBox("Category / Sub Category don't exist in Stock", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            Stock_Id = DG_Temp(0, 0).Value.ToString
            Stock_Ref_Number = DG_Temp(1, 0).Value.ToString
            Stock_Description = DG_Temp(2, 0).Value.ToString
            ' Each per-gram price adds the USD column, the LBP column times LBP_RATE_SELL and the
            ' EUR column times EURO_RATE_SELL, rounded to two decimals; with columns 10, 0 and 0
            ' the result is 10.
            Gold_Labor_Cost_Price_Gram = CDbl(DG_Temp(3, 0).Value.ToString) + CDbl(DG_Temp(4, 0).Value.ToString) * Frm_Main.LBP_RATE_SELL + CDbl(DG_Temp(5, 0).Value.ToString) * Frm_Main.EURO_RATE_SELL
            Gold_Labor_Cost_Price_Gram = Math.Round(CDbl(Gold_Labor_Cost_Price_Gram), 2)
            Gold_Labor_Selling_Price_Gram = CDbl(DG_Temp(6, 0).Value.ToString) + CDbl(DG_Temp(7, 0).Value.ToString) * Frm_Main.LBP_RATE_SELL + CDbl(DG_Temp(8, 0).Value.ToString) * Frm_Main.EURO_RATE_SELL
            Gold_Labor_Selling_Price_Gram = Math.Round(CDbl(Gold_Labor_Selling_Price_Gram), 2)
            ' The gold path ends here with the panel shown; no item is inserted by this handler.
            P_Gold_Sales.Visible = True
        ElseIf Stock_Type = "STOCK" Or Stock_Type = "Stock" Then
            SC_ID = "0"
            P_Gold_Sales.Visible = False

            ' Requested quantity is compared with column 11; asking for 3 when the cell holds 2
            ' shows the message and inserts nothing.
            If CDbl(T_Item_Qty.Text) > CDbl(DG_Main.Item(11, DG_Main.SelectedRows(0).Index).Value.ToString) Then
                MsgBox("There is not enough Qty in the stock", MsgBoxStyle.Information, "")
                Exit Sub
            Else
                Gold_Labor_Cost_Price_Gram = DG_Main(12, DG_Main.SelectedRows(0).Index).Value.ToString
                Gold_Labor_Selling_Price_Gram = DG_Main(15, DG_Main.SelectedRows(0).Index).Value.ToString


                T_Gold_Qty.Text = T_Item_Qty.Text
                T_Gold_Price.Text = Gold_Labor_Selling_Price_Gram
                Gold_Weight = DG_Main(19, DG_Main.SelectedRows(0).Index).Value.ToString


                ' The item is inserted before the order list is reloaded so the new line appears,
                ' then the stock grid and CT_ID are reset for the next pick.
                Insert_Into_Product_Details()
                Load_Order_Items()
                Clear_Grid_Result()
                CT_ID = ""

                T_Gold_Qty.Clear()
                T_Gold_Weight.Clear()
                T_Gold_Price.Clear()
                T_Selling_labor.Clear()
                T_Item_Qty.Clear()
                T_S_REF_NUMBER.Focus()
                P_Certificate.Visible = False

            End If

        End If

    End Sub
    Public Sub Clear_Grid_Result()
        ' The st.ID='0' filter limits the result to that id, so the grid takes the stock column
        ' layout; the hidden indices refer to positions in this select list.
        sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category,Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category and QTY_B >0 and  st.ID='0' "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Main.DataSource = dt
        DG_Main.Columns(1).Visible = False
        DG_Main.Columns(2).Visible = False
        DG_Main.Columns(3).Visible = False
        DG_Main.Columns(16).Visible = False
        DG_Main.Columns(17).Visible = False
        DG_Main.Columns(13).Visible = False
        DG_Main.Columns(14).Visible = False
    End Sub

    Private Sub T_Selling_labor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_labor.KeyPress
        ' Only digits, Backspace and the period (character code 46) pass, and a second period is
        ' rejected, so the box holds at most one decimal point.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            ' Check if it's a period 
            If e.KeyChar = "." Then
                ' If there is one there already don't allow another
                If T_Selling_labor.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Selling_labor_TextChanged(sender As Object, e As EventArgs) Handles T_Selling_labor.TextChanged
        Calculate_Gold_Price()
    End Sub

    Private Sub T_Gold_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Price.TextChanged
        Try
            ' Price per gram is the gold price minus weight times Gold_Selling_Price_Gram, divided
            ' by weight; price 500, weight 5 and gram price 80 give (500 - 400) / 5 = 20. Any text
            ' that fails conversion shows 0 instead.
            T_Price_Gram.Text = (CDbl(T_Gold_Price.Text) - (CDbl(T_Gold_Weight.Text) * CDbl(Gold_Selling_Price_Gram))) / CDbl(T_Gold_Weight.Text)
        Catch
            T_Price_Gram.Text = "0"
        End Try
    End Sub

    Private Sub T_S_REF_NUMBER_TextChanged(sender As Object, e As EventArgs) Handles T_S_REF_NUMBER.TextChanged

    End Sub

    Private Sub P_Gold_Sales_Paint(sender As Object, e As PaintEventArgs) Handles P_Gold_Sales.Paint

    End Sub
    Public Sub Print_Return_Barcodes()
        ' The return-barcode table is cleared first so the printout holds only this order's items.
        Cls_Check_Z_Table.Clear_Return_Barcodes()
        Dim i As Integer = 0
        Do
            sql = "insert into  Z_Barcode_Return(Barcode,Description,Weight_Gold) Values (@Barcode,@Description,@Weight_Gold)"
            cmd = New SqlCommand(sql, con)
            ' Each item's barcode comes from column 16 of DG_Details in upper case, with I_ID as
            ' the description.
            cmd.Parameters.AddWithValue("@Barcode", DG_Details(16, i).Value.ToString.ToUpper)
            cmd.Parameters.AddWithValue("@Description", If(I_ID, ""))
            ' The Weight_Gold field receives the date twenty days after today as text.
            cmd.Parameters.AddWithValue("@Weight_Gold", CStr(Today.AddDays(20)))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            i = i + 1
        Loop Until i = DG_Details.RowCount - 1
        ' The receiver code is set before the status monitor is shown, so the monitor opens in
        ' return-barcode mode.
        PrintJobStatusMonitor.Receiver = "R"
        PrintJobStatusMonitor.Show()


    End Sub
    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        ' A row count of one means only the new-entry row, so an order with no items cannot be
        ' closed.
        If DG_Details.RowCount = 1 Then
            MsgBox("You Can't Close and empty Table", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        Dim result = MsgBox("Are you sure you want to Close Order #" & O_ID & " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirm !")
        If result = MsgBoxResult.Yes Then
            ' Hiding the button before saving keeps a second click from saving again while the
            ' prompts are open.
            B_Save.Visible = False
            Save_Invoice()
            Dim result_print = MsgBox("Do you want to print an Exchange Barcode?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Press Yes to Print !")
            If result_print = MsgBoxResult.Yes Then
                Print_Return_Barcodes()
            End If
            ' Printout choice compares the negated gold purchase with Total_After_Tax; with a
            ' total of 1000, -1000 offers the mini statement and -400 prints the RV. -1500 goes to
            ' the last branch.
            If T_Gold_Purchase.Text = "" Or T_Gold_Purchase.Text = "0" Or T_Gold_Purchase.Text = "0.00" Then
                Print_Client_Sales_Order_RV()
            ElseIf CDbl(T_Gold_Purchase.Text) * -1 = CDbl(Total_After_Tax) Then
                Dim result_print1 = MsgBox("Do you want to print a mini statement?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Press Yes to Print !")
                If result_print1 = MsgBoxResult.Yes Then
                    Print_Client_Statement_Today()
                End If
            ElseIf CDbl(T_Gold_Purchase.Text) * -1 < CDbl(Total_After_Tax) Then
                Print_Client_Sales_Order_RV()
            Else

                ' When the purchase exceeds the total, a return order offers the mini statement
                ' and any other order prints the PV.
                If Order_Return_Flag = "1" Then
                    Dim result_print1 = MsgBox("Do you want to print a mini statement?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Press Yes to Print !")
                    If result_print1 = MsgBoxResult.Yes Then
                        Print_Client_Statement_Today()
                    End If
                Else
                    Print_Client_Sales_Order_PV()
                End If

            End If
            ' The form closes only after the save and any printing have finished.
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub
    Public Sub Print_Client_Statement_Today()
        ' Only today's entries for the client are read, from midnight to one second before the
        ' next midnight, in entry order.
        sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT,CREDIT,BALANCE_BEFORE,BALANCE_AFTER  from CLIENT_STATEMENT where  c_id =@C_ID" &
             " and Entry_DATE between @Date_Start and @Date_End ORDER BY ID ASC "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        cmd.Parameters.AddWithValue("@Date_Start", Today)
        cmd.Parameters.AddWithValue("@Date_End", Today.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        Total_Debit = "0"
        Total_Credit = "0"
        Total_Balance = "0"
        ' Any conversion error ends the summing loop through the empty Catch, keeping the totals
        ' gathered up to that row.
        Try
            Dim y As Int16
            y = 0
            Do
                Total_Debit = CDbl(Total_Debit) + CDbl(DG_Temp.Item(3, y).Value.ToString)
                Total_Credit = CDbl(Total_Credit) + CDbl(DG_Temp.Item(4, y).Value.ToString)
                DG_Temp.Rows(y).DefaultCellStyle.BackColor = Color.White
                DG_Temp.Rows(y).Height = 29
                DG_Temp.Rows(y).DefaultCellStyle.ForeColor = Color.Black

                y += 1
            Loop Until y = DG_Temp.Rows.Count
        Catch
        End Try


        ' Balance is debit minus credit; debits of 300 and credits of 120 give 180, which the
        ' Standard format shows as 180.00.
        Total_Balance = CDbl(Total_Debit) - CDbl(Total_Credit)

        Total_Balance = Format(Total_Balance, "Standard")
        Total_Debit = Format(Total_Debit, "Standard")
        Total_Credit = Format(Total_Credit, "Standard")

        ' The report reads both scratch tables whole, so they are emptied first or earlier
        ' statements would print with this one.
        sql = " Truncate table Z_Statement "
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = " Truncate table Z_Statement_DETAILS "
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        sql = "insert into Z_Statement (C_ID,NAME,Account_Balance,Balance,date_from,date_to) values (@C_ID,@Name,@Account_Balance
                ,@Balance,@Date_From,@Date_To)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        cmd.Parameters.AddWithValue("@Name", T_Client_Name.Text)
        cmd.Parameters.AddWithValue("@Account_Balance", If(Balance_After, ""))
        cmd.Parameters.AddWithValue("@Balance", Total_Balance)
        cmd.Parameters.AddWithValue("@Date_From", CStr(Today))
        cmd.Parameters.AddWithValue("@Date_To", CStr(Today))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim z As Int16
        z = 0
        ' The loop stops one short of Rows.Count so the new-entry row
        ' is not written.
        Do While z < DG_Temp.Rows.Count - 1

            Dim D_C As String = DG_Temp.Item(3, z).Value.ToString
            Dim C_C As String = DG_Temp.Item(4, z).Value.ToString
            ' Zero amounts become blank so the report shows an empty cell instead of 0.00.
            If DG_Temp.Item(3, z).Value.ToString = "0" Then D_C = ""
            If DG_Temp.Item(4, z).Value.ToString = "0" Then C_C = ""
            D_C = Format(D_C, "Standard")
            C_C = Format(C_C, "Standard")


            sql = "insert into Z_Statement_DETAILS (Entry_Date,INV_REC,Debit,Credit,balance_before,balance_after) values (@Entry_Date,@INV_REC,@Debit,@Credit,@Balance_Before,@Balance_After)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", DG_Temp.Item(0, z).Value.ToString.ToUpper)
            ' Reference and REF# are joined with " / " into one column.
            cmd.Parameters.AddWithValue("@INV_REC", DG_Temp.Item(1, z).Value.ToString.ToUpper & " / " & DG_Temp.Item(2, z).Value.ToString.ToUpper)
            cmd.Parameters.AddWithValue("@Debit", D_C)
            cmd.Parameters.AddWithValue("@Credit", C_C)
            cmd.Parameters.AddWithValue("@Balance_Before", DG_Temp.Item(5, z).Value.ToString.ToUpper)
            cmd.Parameters.AddWithValue("@Balance_After", Format(DG_Temp.Item(6, z).Value.ToString, "Standard"))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            z = z + 1
        Loop

        ' The report prints from both scratch tables straight to the cashier printer set on the
        ' main form.
        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Statement,Z_Statement_DETAILS ", "Account_Statement", "CR_Client_Mini_Statement.rpt", Frm_Main.Printer_Cashier)

    End Sub

End Class
