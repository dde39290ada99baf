' Runs the main form's order lookup panel and its many menu and toolbar shortcuts. The number
' typed into T_O_Number is split by prefix into a table and a key. That row is read through the
' shared con, sql, cmd and adp members into the DG_Temp grid, and its values are copied onto the
' panel's labels. The typed number is kept in Temp_ID so that B_O_Update can later mark the same
' record delivered, so a successful lookup must come before an update. Each query opens con just
' before running and closes it afterwards, and the failure handlers close it again. Most other
' handlers only show another form, some after setting its Receiver.
Imports System.Data.SqlClient

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The lookup runs only on Enter, but every key press first resets the type label. This clears
    ''' the supplier suffix a previous lookup appended.
    ''' </summary>
    Private Sub T_O_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_O_Number.KeyPress
        L_O_Type.Text = "Type"
        If Asc(e.KeyChar) = Keys.Enter Then
            Try
                Dim Order_ID As String = ""
                ' The prefix picks the table and how many leading characters to drop: "Ref#123" or
                ' "rEF#123" gives Product ID 123. StartsWith compares case-sensitively, so only
                ' these two casings match this branch.
                If T_O_Number.Text.StartsWith("Ref#") Or T_O_Number.Text.StartsWith("rEF#") Then
                    Order_ID = T_O_Number.Text.Substring(4)
                    sql = "Select status,C.Name,C.Account_Balance,Type,Total_Selling_Price,Delivery_Status,Delivered_To,Delivered_By,Delivered_Time,Delivery_Notes,Paid_Amount  FROM   Product o, Clients C  where Client_ID = C.ID and O.ID =@ID "
                ElseIf (T_O_Number.Text.StartsWith("400") Or T_O_Number.Text.StartsWith("600")) And Len(T_O_Number.Text) > 3 Then
                    ' "400123" or "600123" gives Product ID 123. The length test sends a bare
                    ' "400" to the Else branch instead.
                    Order_ID = T_O_Number.Text.Substring(3)
                    sql = "Select status,C.Name,C.Account_Balance,Type,Total_Selling_Price,Delivery_Status,Delivered_To,Delivered_By,Delivered_Time,Delivery_Notes,Paid_Amount  FROM   Product o, Clients C  where Client_ID = C.ID and O.ID =@ID "
                ElseIf (T_O_Number.Text.StartsWith("300") Or T_O_Number.Text.StartsWith("350")) And Len(T_O_Number.Text) > 3 Then
                    ' "350987" gives Order_Main I_ID 987. The constants 'Finished' and 'Sales
                    ' Order' fill the status and type positions, so both queries return the same
                    ' eleven columns in the same order and the label code below reads either one
                    ' alike.
                    Order_ID = T_O_Number.Text.Substring(3)
                    sql = "Select 'Finished',C.Name,C.Account_Balance,'Sales Order',Rem_Amount,Delivery_Status,Delivered_To,Delivered_By,Delivered_Time,Delivery_Notes,Paid_Amount  FROM   Order_Main o, Clients C  where C_ID = C.ID and O.I_ID =@ID "
                Else
                    ' Any other text, including a known prefix with nothing after it, stops here
                    ' without touching the database.
                    MsgBox("Order doesn't exist", vbInformation, "")
                    Exit Sub
                End If

                cmd = New SqlCommand(sql, con)
                ' The stripped ID is passed as a parameter, not joined into the SQL text.
                cmd.Parameters.AddWithValue("@ID", Order_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt_2 As New DataTable

                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                ' Fill loads the result into dt_2. Columns are read below by position, 0 to 10, in
                ' the order of the SELECT list.
                adp.Fill(dt_2)
                con.Close()

                ' Binding the table makes grid row 0 the order. If the query returned no row,
                ' reading that row fails and the outer Catch shows "Order doesn't exist".
                DG_Temp.DataSource = dt_2
                L_O_Status.Text = "Status: " & DG_Temp.Item(0, 0).Value.ToString
                L_O_Client.Text = "Client: " & DG_Temp.Item(1, 0).Value.ToString
                L_O_Balance.Text = "Balance: " & DG_Temp.Item(2, 0).Value.ToString
                L_O_Type.Text = "Type: " & DG_Temp.Item(3, 0).Value.ToString
                L_O_Total.Text = "Total: " & DG_Temp.Item(4, 0).Value.ToString
                L_O_Delivery_Status.Text = "Delivery Status: " & DG_Temp.Item(5, 0).Value.ToString
                T_O_D_Delivered_To.Text = DG_Temp.Item(6, 0).Value.ToString
                L_O_D_Delivered_By.Text = "Delivered By: " & DG_Temp.Item(7, 0).Value.ToString
                L_O_D_Delivery_Time.Text = "Delivered Date/Time: " & DG_Temp.Item(8, 0).Value.ToString
                T_O_D_Notes.Text = DG_Temp.Item(9, 0).Value.ToString
                L_O_Paid.Text = "Paid: " & DG_Temp.Item(10, 0).Value.ToString

                ' Temp_ID keeps the full typed text, prefix included, because T_O_Number is
                ' cleared at the end and B_O_Update needs the prefix to choose the table and key.
                Temp_ID = T_O_Number.Text

                ' Paid (column 10) is compared with the total (column 4) as numbers. For example,
                ' paid 500 against total 450 shows P_Check_Yes, and an empty value in either
                ' column shows P_Check_No. CDbl throws on text that isn't a number, which the
                ' outer Catch reports as a missing order.
                If DG_Temp.Item(4, 0).Value.ToString <> "" And DG_Temp.Item(10, 0).Value.ToString <> "" Then
                    If CDbl(DG_Temp.Item(10, 0).Value.ToString.Trim) >= CDbl(DG_Temp.Item(4, 0).Value.ToString.Trim) Then
                        P_Check_Yes.Visible = True
                        P_Check_No.Visible = False
                    Else
                        P_Check_Yes.Visible = False
                        P_Check_No.Visible = True
                    End If
                Else
                    P_Check_Yes.Visible = False
                    P_Check_No.Visible = True
                End If
                ' A "Pending" delivery hides the delivered-by and time labels and blanks the
                ' editable To and Notes boxes. Any other status shows those labels, and the
                ' delivery panel is then enabled only when the login form's access right reads
                ' "2".
                If DG_Temp.Item(5, 0).Value.ToString = "Pending" Then
                    L_O_D_Delivered_By.Visible = False
                    L_O_D_Delivery_Time.Visible = False
                    T_O_D_Delivered_To.Clear()
                    T_O_D_Notes.Clear()
                Else
                    L_O_D_Delivered_By.Visible = True
                    L_O_D_Delivery_Time.Visible = True
                    If Frm_Login.T_Access_Right.Text = "2" Then
                        P_O_Delivery.Enabled = True
                    Else
                        P_O_Delivery.Enabled = False
                    End If
                End If

                ' The supplier step has its own Try, so a failure here only leaves the type label
                ' without a suffix; the order already filled in stays on screen.
                Try
                    If T_O_Number.Text.StartsWith("Ref#") Or T_O_Number.Text.StartsWith("rEF#") Then
                        Order_ID = T_O_Number.Text.Substring(4)
                        ' For Product orders, this reads the supplier of the first product_Details
                        ' row by ascending pd.id. Order_ID is recomputed with the same prefix rule
                        ' used above.
                        sql = "Select S.Name from product_Details pd, Suppliers S where S.ID=pd.S_ID and P_ID= @ID order by pd.id asc"
                    ElseIf (T_O_Number.Text.StartsWith("400") Or T_O_Number.Text.StartsWith("600")) And Len(T_O_Number.Text) > 3 Then
                        Order_ID = T_O_Number.Text.Substring(3)
                        sql = "Select S.Name from product_Details pd, Suppliers S where S.ID=pd.S_ID and P_ID= @ID order by pd.id asc"
                    Else
                        ' Order_Main numbers have no supplier step. Exit Try skips to the code
                        ' after this block, so the panel is still shown.
                        Exit Try
                    End If

                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", Order_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt_30 As New DataTable

                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt_30)
                    con.Close()

                    ' Rebinding replaces the order row in DG_Temp, so every check that reads the
                    ' order columns has to stay above this point.
                    DG_Temp.DataSource = dt_30
                    ' The label set from column 3 becomes "Type: <type> - <supplier name>".
                    L_O_Type.Text += " - " & DG_Temp.Item(0, 0).Value.ToString
                Catch
                    con.Close()
                End Try

                ' The result labels and the delivery panel become visible only after the order
                ' query and its reads have succeeded.
                P_O_Delivery.Visible = True
                L_O_Status.Visible = True
                L_O_Client.Visible = True
                L_O_Balance.Visible = True
                L_O_Type.Visible = True
                L_O_Total.Visible = True
                L_O_Delivery_Status.Visible = True
                L_O_Paid.Visible = True
                ' The box is cleared ready for the next number, which is why Temp_ID was saved
                ' beforehand.
                T_O_Number.Clear()
                B_O_Close.Focus()
            Catch
                ' A query that failed has left the connection open.
                con.Close()
                MsgBox("Order doesn't exist", vbInformation, "")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Saves delivery details for the order found by the last lookup, located through Temp_ID.
    ''' Delivered To is required; the notes may be left empty.
    ''' </summary>
    Private Sub B_O_Update_Click(sender As System.Object, e As System.EventArgs) Handles B_O_Update.Click
        If T_O_D_Delivered_To.Text = "" Then
            MsgBox("Delivered To is mandatory", vbInformation, "")
            Exit Sub
        Else
            ' "300"/"350" numbers update Order_Main by I_ID. Every other number updates Product,
            ' without its prefix: the three digits of "400"/"600", the four characters of "Ref#".
            If (Temp_ID.StartsWith("300") Or Temp_ID.StartsWith("350")) And Len(Temp_ID) > 3 Then
                ' Delivery_Status becomes 'Finished' whatever it was before. Delivered By is the
                ' login user name in upper case, and the time is the current date and time
                ' converted to text by CStr.
                sql = "Update order_main set Delivery_Status='Finished',Delivered_To=@Delivered_To,Delivered_By=@Delivered_By,Delivered_Time=@Delivered_Time,Delivery_Notes=@Delivery_Notes  where I_ID =@ID  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delivered_To", T_O_D_Delivered_To.Text)
                cmd.Parameters.AddWithValue("@Delivered_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Delivered_Time", CStr(Now))
                cmd.Parameters.AddWithValue("@Delivery_Notes", T_O_D_Notes.Text)
                ' "350987" updates the row whose I_ID is 987.
                cmd.Parameters.AddWithValue("@ID", Temp_ID.Substring(3))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                MsgBox("Item Delivered Successfully", vbInformation, "")
                ' Hiding P_Order closes the panel after the save. Button14 hides the result labels
                ' again when the panel is reopened.
                P_Order.Visible = False
            Else
                sql = "Update Product set Delivery_Status='Finished',Delivered_To=@Delivered_To,Delivered_By=@Delivered_By,Delivered_Time=@Delivered_Time,Delivery_Notes=@Delivery_Notes  where ID =@ID  "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delivered_To", T_O_D_Delivered_To.Text)
                cmd.Parameters.AddWithValue("@Delivered_By", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Delivered_Time", CStr(Now))
                cmd.Parameters.AddWithValue("@Delivery_Notes", T_O_D_Notes.Text)
                ' "400123" gives ID 123 and "Ref#77" gives 77. Any number not starting with 400 or
                ' 600 has its first four characters dropped.
                cmd.Parameters.AddWithValue("@ID", Temp_ID.Substring(If(Temp_ID.StartsWith("400") Or Temp_ID.StartsWith("600"), 3, 4)).ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                MsgBox("Item Delivered Successfully", vbInformation, "")
                P_Order.Visible = False
            End If

        End If
    End Sub

    Private Sub B_O_Close_Click(sender As System.Object, e As System.EventArgs) Handles B_O_Close.Click
        P_Order.Visible = False
    End Sub

    Private Sub SwitchUserToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SwitchUserToolStripMenuItem.Click
        ' Blanks the login form's user, password and code boxes and sets Switch_User_Flag to 1
        ' before this form closes, so the flag is already set while the close runs.
        Switch_User_Flag = 1
        Frm_Login.T_USER.Text = ""
        Frm_Login.t_password.Text = ""
        Frm_Login.T_Code.Text = ""
        Me.Close()
    End Sub

    Private Sub CreateBarcodeLabelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateBarcodeLabelToolStripMenuItem.Click
        Frm_Operations_Create_Barcode_Label.Show()
    End Sub

    Private Sub GoldStockSummaryReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldStockSummaryReportToolStripMenuItem.Click
        Frm_Reports_Gold_Stock_Summary.Show()
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Frm_Bulk_SMS_Single_Client.Show()
    End Sub

    Private Sub T_O_Number_TextChanged(sender As Object, e As EventArgs) Handles T_O_Number.TextChanged

    End Sub

    Private Sub B_Print_Management_Click(sender As Object, e As EventArgs) Handles B_Print_Management.Click
        Frm_Operations_Print_Management.Show()
    End Sub

    Private Sub EmailManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmailManagementToolStripMenuItem.Click
        Frm_Setup_Email_Library.Show()
    End Sub

    Private Sub ClientStatementToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ClientStatementToolStripMenuItem1.Click
        ' Receiver is set before Show, so the lookup form has the value when it opens; this entry
        ' and ClientStatementToolStripMenuItem2 set the same value.
        Frm_LookUp.Receiver = "Client Statement"
        Frm_LookUp.Show()
    End Sub


    Private Sub GoldByPieceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldByPieceToolStripMenuItem.Click
        Frm_Operations_PO_Gold_Silver.Show()
    End Sub

    Private Sub ExchangeRatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExchangeRatesToolStripMenuItem.Click
        Frm_Setup_Exchange_Rates.Show()
    End Sub

    Private Sub SetupFundsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetupFundsToolStripMenuItem.Click
        Frm_Setup_Funds.Show()
    End Sub


    Private Sub GoldPurchaseReportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GoldPurchaseReportToolStripMenuItem1.Click
        Frm_Reports_Buy_Gold_Diamond_Report.Show()
    End Sub

    Private Sub ListOfClientsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ListOfClientsToolStripMenuItem1.Click
        Frm_Reports_Clients.Show()
    End Sub

    Private Sub ClientStatementToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ClientStatementToolStripMenuItem2.Click
        Frm_LookUp.Receiver = "Client Statement"
        Frm_LookUp.Show()
    End Sub

    Private Sub SupplierStatementToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SupplierStatementToolStripMenuItem1.Click
        Frm_LookUp.Receiver = "Supplier Statement"
        ' Supplier statements also set the lookup form's Type to "All".
        Frm_LookUp.Type = "All"
        Frm_LookUp.Show()
    End Sub

    Private Sub ListOfSuppliersToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ListOfSuppliersToolStripMenuItem1.Click
        Frm_Reports_Suppliers.Show()
    End Sub

    Private Sub MyChartsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MyChartsToolStripMenuItem.Click
        Frm_Charts.Show()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' Opens the invoice lookup with receiver "RETURN".
        Frm_lookUp_Invoice.receiver = "RETURN"
        Frm_lookUp_Invoice.Show()
    End Sub

    Private Sub GoldStockMovementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoldStockMovementToolStripMenuItem.Click
        Frm_Reports_Gold_Stock_Movement.Show()
    End Sub

    Private Sub CreateReturnBarcodeLabelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateReturnBarcodeLabelToolStripMenuItem.Click
        Frm_Operations_Create_Return_Barcode_Label.Show()
    End Sub

    Private Sub MaintenanceOrderManagementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MaintenanceOrderManagementToolStripMenuItem.Click
        Frm_Operations_Maintenance_Orders_Management.Show()
    End Sub

    Private Sub PrintEchangeBarcodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintEchangeBarcodeToolStripMenuItem.Click
        ' Opens the same form as CreateReturnBarcodeLabelToolStripMenuItem.
        Frm_Operations_Create_Return_Barcode_Label.Show()

    End Sub

    Private Sub TB_New_Sales_Order_Click(sender As Object, e As EventArgs) Handles TB_New_Sales_Order.Click
        ' Any failure in this block is swallowed without a message, and the sales order form is
        ' then not opened.
        Try
            ' Only one sales order form may be open at a time. A second click only asks the user
            ' to close the first one.
            If Application.OpenForms().OfType(Of Frm_Operations_Sales_Order).Any Then
                MsgBox("Please Close the Order first", vbInformation, "")
                Exit Sub
            Else
                ' Before a new order starts, order headers on this counter with no client,
                ' O_Status '0' and total '0' are flagged deleted by 'SYSADMIN' with the current
                ' time as text.
                sql = "update Order_Main  set delete_flag ='1', delete_date=@Delete_Date, delete_by= 'SYSADMIN' where C_ID is null and O_Status ='0' and total ='0' and counter =@Counter"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                ' A Nothing Counter is sent as an empty string, so only rows whose counter is
                ' empty match.
                cmd.Parameters.AddWithValue("@Counter", If(Counter, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' Receiver "New Order" is set before Show, so the form has it when it opens.
                Frm_Operations_Sales_Order.Receiver = "New Order"
                Frm_Operations_Sales_Order.Show()
            End If
        Catch
        End Try
    End Sub

    Private Sub OrderToPayToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OrderToPayToolStripMenuItem.Click
        ' Opens the barcode lookup with Receiver "Order To Pay"; the next entry opens the
        ' order-to-pay form directly.
        Frm_Lookup_Barcode.Receiver = "Order To Pay"
        Frm_Lookup_Barcode.Show()
    End Sub

    Private Sub OrderToPayToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles OrderToPayToolStripMenuItem1.Click
        Frm_Operations_Order_To_Pay.Show()
    End Sub

    Private Sub CancelRVPVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CancelRVPVToolStripMenuItem.Click
        Frm_Operations_Adjustment_RV_PV.Show()
    End Sub

    Private Sub RVPVTransactionDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MI_Reports_Trans_Details.Click
        ' Opens the adjustment form with Receiver "Report". The two other entries that show this
        ' form leave Receiver as it is.
        Frm_Operations_Adjustment_RV_PV.Receiver = "Report"
        Frm_Operations_Adjustment_RV_PV.Show()
    End Sub

    Private Sub ReceivablesPayablesReportToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ReceivablesPayablesReportToolStripMenuItem1.Click
        Frm_Operations_Adjustment_RV_PV.Show()
    End Sub

    Private Sub RevokeSpecialMaintenanceOrderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RevokeSpecialMaintenanceOrderToolStripMenuItem.Click
        Frm_Operations_Return_Special_Maintenance_Order.Show()
    End Sub

    Private Sub PrintInvoiceDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintInvoiceDetailsToolStripMenuItem.Click
        Frm_Operations_Invoice_Details.Show()
    End Sub

    Private Sub RevokeClientInvoiceToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RevokeClientInvoiceToolStripMenuItem.Click
        Frm_Operations_Revoke_Invoice.Show()
    End Sub

    Private Sub DiamondStockReportMovementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DiamondStockReportMovementToolStripMenuItem.Click
        Frm_Reports_Diamonds_Stock.Show()
    End Sub

    Private Sub DailySalesReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DailySalesReportToolStripMenuItem.Click
        Frm_Reports_Sales_Report_Daily.Show()
    End Sub

    Private Sub PeriodicStockEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PeriodicStockEntryToolStripMenuItem.Click
        Frm_Reports_Periodic_Stock_Entry.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Frm_Operations_Stock_Gold_Item_New.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Frm_Operations_Stock_Diamond_Other_New.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Opens the same form as Button4.
        Frm_Operations_Stock_Gold_Item_New.Show()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Frm_Operations_Stock_Maintenance.Show()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Frm_Operations_Stock_Transfer.Show()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' Opens the same daily sales report as DailySalesReportToolStripMenuItem.
        Frm_Reports_Sales_Report_Daily.Show()
    End Sub

    Private Sub B_Switch_User_Off_Click(sender As Object, e As EventArgs) Handles B_Switch_User_Off.Click
        ' Same steps as the Switch User menu entry.
        Switch_User_Flag = 1
        Frm_Login.T_USER.Text = ""
        Frm_Login.t_password.Text = ""
        Frm_Login.T_Code.Text = ""
        Me.Close()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Frm_Operations_Cloud_Return_From_Other_Branch.Show()
    End Sub

    Private Sub AttendanceReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AttendanceReportToolStripMenuItem.Click
        Frm_Reports_Attendance_Log.Show()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Frm_Operations_Maintenance_Order.Show()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Frm_Setup_Products.Show()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Frm_Setup_Type_Service.Show()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Frm_Operations_Maintenance_Orders_Management.Show()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' Opens the lookup panel with every result label, both payment marks and the delivery
        ' panel hidden until a lookup succeeds, and puts the cursor in the number box.
        P_Order.Visible = True
        L_O_Status.Visible = False
        L_O_Client.Visible = False
        L_O_Balance.Visible = False
        L_O_Type.Visible = False
        L_O_Total.Visible = False
        L_O_Delivery_Status.Visible = False
        L_O_Paid.Visible = False
        P_Check_No.Visible = False
        P_Check_Yes.Visible = False
        P_O_Delivery.Visible = False
        T_O_Number.Focus()
    End Sub

    Private Sub PaymentRemindersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PaymentRemindersToolStripMenuItem.Click
        Frm_Reports_Payment_Reminders.Show()
    End Sub

    Private Sub MI_Reset_Account_Balance_Click(sender As Object, e As EventArgs) Handles MI_Reset_Account_Balance.Click
        Frm_Clients_Reset_Account_Balance.Show()
    End Sub


    Private Sub ClientDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClientDetailsToolStripMenuItem.Click
        Frm_LookUp.Receiver = "Client Details"
        Frm_LookUp.Show()
    End Sub

    Private Sub MI_Reports_Click(sender As Object, e As EventArgs) Handles MI_Reports.Click
        Try
            ' Opening the Reports menu clears Delete_Flag on every flagged order whose Total isn't
            ' '0'. The new sales order handler flags only orders with Total '0', so this reverses
            ' the flag just for orders that have a total.
            sql = " Update Order_Main Set Delete_Flag='0' where delete_Flag='1' and Total <> '0' "
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        Catch
            Try
                ' The close is wrapped in its own Try, so a failure while closing is also silent.
                con.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Sub MI_Reports_Purchases_Click(sender As Object, e As EventArgs) Handles MI_Reports_Purchases.Click

    End Sub
End Class
