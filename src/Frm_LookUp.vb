' Lets the user search clients or suppliers in a SQL Server database and hands the chosen row to
' whichever form opened the lookup. The caller sets Receiver, and for supplier lookups Type,
' before the form loads. Load builds the connection. B_Search_Click picks a query from those two
' values and binds the result to the grid DG. DataGridView1_CellContentClick copies the selected
' row's cells into fields of the receiving form's default instance and then closes the lookup in
' each case it handles. When a search leaves exactly one match, the search calls the click handler
' itself, and a client search with no match opens the new-client form prefilled with the typed
' text.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_LookUp
    ''' <summary>
    ''' The query text, command and adapter are rebuilt on every search and shared by all branches,
    ''' so only the last search's objects remain in these fields.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Frm_LookUp_Load is the only place this connection is created, so Load must run before any
    ''' search; each search opens it just around one fill and closes it again.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Public Session_ID As String
    ''' <summary>
    ''' Supplier filter set by the caller. "Expense" limits supplier searches to Non-Stock suppliers
    ''' and "All" drops the type filter. Any other value limits them to Stock suppliers, except
    ''' Supplier Adjustment, which always searches every type. The value is also handed on to the
    ''' supplier payment form.
    ''' </summary>
    Public Type As String
    ''' <summary>
    ''' Decides which query runs, which controls Load shows and which form receives the picked row;
    ''' it must equal one of the literal strings compared below, or no branch acts.
    ''' </summary>
    Public Receiver As String

    ''' <summary>
    ''' It reads DG.SelectedRows(0) rather than the event arguments, which is why B_Search_Click can
    ''' call it with Nothing for both. The grid carries one column ahead of the query's columns, so
    ''' grid index k holds the query's k-th column counting from 1. For a client row, index 1 is the
    ''' ID, 3 the balance and 14 Block_Client; for a supplier row, 1 is the ID, 3 the USD balance
    ''' and 4 the gold balance.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The grid's final row is treated as the empty new-row entry and ignored; with one match
        ' RowCount is 2 and row 0 holds the match.
        If Not DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            ' A row whose ID column is blank is ignored, so nothing is copied and the lookup stays
            ' open.
            If Not DG(1, DG.SelectedRows(0).Index).Value.ToString = "" Then
                ' An exception inside any branch is caught here and ends the handler with no
                ' message; since Me.Close is not reached, the lookup stays open.
                Try
                    ' Client Profile opens the client form in edit mode: save is disabled and
                    ' update and delete are enabled before the fields are filled.
                    If Receiver = "Client Profile" Then
                        Frm_Accounts_Client_New.B_Save.Enabled = False
                        Frm_Accounts_Client_New.B_Update.Enabled = True
                        Frm_Accounts_Client_New.B_Delete.Enabled = True
                        ' A Fidelity_Discount of "0" or blank unchecks the fidelity box, and any
                        ' other value, for example "5", checks it; the discount label and box end
                        ' up hidden either way.
                        If DG(8, DG.SelectedRows(0).Index).Value.ToString = "0" Or DG(8, DG.SelectedRows(0).Index).Value.ToString = "" Then
                            Frm_Accounts_Client_New.L_Discount.Visible = False
                            Frm_Accounts_Client_New.T_Discount.Visible = False
                            Frm_Accounts_Client_New.CB_Fidelity.Checked = False
                        Else
                            Frm_Accounts_Client_New.L_Discount.Visible = False
                            Frm_Accounts_Client_New.T_Discount.Visible = False
                            Frm_Accounts_Client_New.CB_Fidelity.Checked = True
                        End If
                        ' A failure while filling the client form is caught here, so neither Show
                        ' nor Close runs and the lookup remains on screen.
                        Try
                            Frm_Accounts_Client_New.Text = "Accounts -> Client -> Maintenance"
                            Frm_Accounts_Client_New.L_Client_ID.Visible = True
                            ' Title (column 12) and Name (column 13) are filled separately from
                            ' the combined Client Name shown in column 2, so the profile form gets
                            ' the parts rather than the joined text.
                            Frm_Accounts_Client_New.T_ID.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Accounts_Client_New.CB_Title.Text = DG(12, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Accounts_Client_New.T_Name.Text = DG(13, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Accounts_Client_New.T_Mobile.Text = DG(4, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Accounts_Client_New.T_EMAIL.Text = DG(5, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Accounts_Client_New.T_Address.Text = DG(6, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Accounts_Client_New.T_Remarks.Text = DG(7, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Accounts_Client_New.T_Discount.Text = DG(8, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Accounts_Client_New.T_Code.Text = DG(9, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Accounts_Client_New.CB_Group.Text = DG(10, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Accounts_Client_New.T_Mobile_2.Text = DG(11, DG.SelectedRows(0).Index).Value.ToString
                            ' Block_Client is compared after trimming, so a padded "1 " still
                            ' counts as blocked and any other value clears the box.
                            If DG(14, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                                Frm_Accounts_Client_New.CB_Block_Client.Checked = True
                            Else
                                Frm_Accounts_Client_New.CB_Block_Client.Checked = False
                            End If

                            Frm_Accounts_Client_New.Show()
                            Me.Close()

                        Catch
                        End Try
                    ElseIf Receiver = "Supplier Stock Other" Then
                        ' Supplier stock lookups need only the ID (column 1) and name (column 2);
                        ' the receiving form is not shown from here.
                        Frm_Operations_Stock_Diamond_Other_New.T_S_ID.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Stock_Diamond_Other_New.T_Company_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Me.Close()

                    ElseIf Receiver = "Supplier Stock Gold" Then
                        ' Gold stock items take the same two supplier fields as the other stock
                        ' form.
                        Frm_Operations_Stock_Gold_Item_New.T_S_ID.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Stock_Gold_Item_New.T_Company_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Me.Close()
                    ElseIf Receiver = "Supplier MO MGT" Then
                        ' The supplier ID is set directly rather than through a text box, so it is
                        ' held on the form without being displayed.
                        Frm_Operations_Maintenance_Orders_Management.S_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Maintenance_Orders_Management.T_Supplier_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Me.Close()
                    ElseIf Receiver = "Supplier Stock Other Maintenance" Then
                        ' Stock maintenance receives the supplier ID in a text box and the name in
                        ' its supplier-name box.
                        Frm_Operations_Stock_Maintenance.T_S_ID.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Stock_Maintenance.T_Supplier_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Me.Close()
                    ElseIf Receiver = "Sales New" Then
                        ' A blocked client (Block_Client "1") is refused with a message and
                        ' nothing is copied. The lookup still closes, so the user must reopen it
                        ' to pick another client.
                        If DG(14, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                            MsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                        Else
                            Frm_Operations_Sales_Order.C_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Sales_Order.T_Client_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                            ' Balance_Before, Mobile, Email, Address and Client_Discount receive
                            ' the grid values as text; any conversion is left to the order form.
                            Frm_Operations_Sales_Order.Balance_Before = DG(3, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Sales_Order.Mobile = DG(4, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Sales_Order.Email = DG(5, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Sales_Order.Address = DG(6, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Sales_Order.Client_Discount = DG(8, DG.SelectedRows(0).Index).Value.ToString
                            ' Focus moves to the order form's reference box so the user can
                            ' continue typing there.
                            Frm_Operations_Sales_Order.T_S_REF_NUMBER.Focus()
                        End If
                        Me.Close()
                    ElseIf Receiver = "Print Management" Then
                        ' Same block check as Sales New, but only the client ID and name are
                        ' passed.
                        If DG(14, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                            MsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                        Else
                            Frm_Operations_Print_Management.C_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Print_Management.T_Client_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        End If
                        Me.Close()
                    ElseIf Receiver = "Client Payment" Then
                        ' The receipt voucher gets the balance twice, as Balance_Before and in the
                        ' USD account box, and RECEIVER "NEW" before it is shown.
                        Frm_Accounts_Client_Receipt_Voucher.T_C_ID.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher.T_Client_NAME.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher.Balance_Before = DG(3, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher.T_Account_USD.Text = DG(3, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher.Mobile = DG(4, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher.Address = DG(6, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Receipt_Voucher.RECEIVER = "NEW"
                        Frm_Accounts_Client_Receipt_Voucher.Show()
                        Me.Close()
                    ElseIf Receiver = "Client PV" Then
                        ' Client PV fills the payment voucher form the same way Client Payment
                        ' fills the receipt voucher, with no block check.
                        Frm_Accounts_Client_Payment_Voucher.T_C_ID.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Payment_Voucher.T_NAME.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Payment_Voucher.Balance_Before = DG(3, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Payment_Voucher.T_Account_USD.Text = DG(3, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Payment_Voucher.Mobile = DG(4, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Payment_Voucher.Address = DG(6, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Payment_Voucher.RECEIVER = "NEW"
                        Frm_Accounts_Client_Payment_Voucher.Show()
                        Me.Close()
                    ElseIf Receiver = "Client Buy Gold" Then
                        ' Blocked clients are refused here too; otherwise the buy-gold form gets
                        ' the ID, name and starting balance.
                        If DG(14, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                            MsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                        Else
                            Frm_Operations_Buy_Gold.C_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Buy_Gold.T_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Buy_Gold.Balance_Before = DG(3, DG.SelectedRows(0).Index).Value.ToString
                        End If
                        Me.Close()
                    ElseIf Receiver = "Return Diff Client" Then
                        ' Both return flows apply the block check and pass only the ID and name,
                        ' each to its own form.
                        If DG(14, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                            MsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                        Else
                            Frm_Operations_Return.Client_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Return.T_Client.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        End If
                        Me.Close()
                    ElseIf Receiver = "Return Cloud Item" Then
                        If DG(14, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                            MsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                        Else
                            Frm_Operations_Cloud_Return_From_Other_Branch.Client_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Cloud_Return_From_Other_Branch.T_Client_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        End If
                        Me.Close()
                    ElseIf Receiver = "Client Production" Then
                        ' Unlike the return flows, the production and maintenance forms are shown
                        ' from here once a non-blocked client has been copied.
                        If DG(14, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                            MsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                        Else
                            Frm_Operations_Special_Order.Client_Id = DG(1, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Special_Order.T_Client_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Special_Order.Mobile = DG(4, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Special_Order.Show()
                        End If
                        Me.Close()
                    ElseIf Receiver = "Client Maintenance" Then
                        If DG(14, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                            MsgBox("Please Contact Manager", MsgBoxStyle.Information, "")
                        Else
                            Frm_Operations_Maintenance_Order.Client_Id = DG(1, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Maintenance_Order.T_Client_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Maintenance_Order.Mobile = DG(4, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Maintenance_Order.Address = DG(6, DG.SelectedRows(0).Index).Value.ToString
                            Frm_Operations_Maintenance_Order.Show()
                        End If
                        Me.Close()
                    ElseIf Receiver = "Client Statement" Then
                        ' The statement opens directly with the picked client's ID, name and
                        ' balance.
                        Frm_Accounts_Client_Statement.T_Client_ID.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement.T_NAME.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement.T_Account.Text = DG(3, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Client_Statement.Show()
                        Me.Close()
                    ElseIf Receiver = "Client Details" Then
                        ' The client details report gets only the ID and name before being shown.
                        Frm_Report_Client_Details.C_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Report_Client_Details.T_Client_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Report_Client_Details.Show()
                        Me.Close()
                    ElseIf Receiver = "Client Adjustment" Then
                        ' Client and supplier adjustments feed the same adjustments form under
                        ' Ref_ID; the supplier case also passes the gold balance from column 4.
                        Frm_Operations_Adjustments_New.Ref_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Adjustments_New.T_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Adjustments_New.Balance_Before = DG(3, DG.SelectedRows(0).Index).Value.ToString
                        Me.Close()
                    ElseIf Receiver = "Supplier Order To Pay" Then
                        Frm_Operations_Order_To_Pay.A_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Order_To_Pay.T_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        ' The label shows the balance with a prefix, for example a balance of 250
                        ' gives "Account Balance :$250", while Balance_USD gets the bare text.
                        Frm_Operations_Order_To_Pay.L_Balance.Text = "Account Balance :$" + DG(3, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Order_To_Pay.Balance_USD = DG(3, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Order_To_Pay.Balance_Gold = DG(4, DG.SelectedRows(0).Index).Value.ToString
                        Me.Close()
                    ElseIf Receiver = "Supplier Adjustment" Then
                        Frm_Operations_Adjustments_New.Ref_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Adjustments_New.T_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Adjustments_New.Balance_Before = DG(3, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Adjustments_New.Balance_Before_Gold = DG(4, DG.SelectedRows(0).Index).Value.ToString
                        Me.Close()
                    ElseIf Receiver = "Supplier Production" Then
                        ' Supplier Production reuses the special-order form that Client Production
                        ' fills, setting its supplier fields instead.
                        Frm_Operations_Special_Order.S_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Special_Order.T_Supplier_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Me.Close()
                    ElseIf Receiver = "Gold PO" Then
                        Frm_Operations_PO_Gold_Silver.S_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_PO_Gold_Silver.T_Supplier_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Me.Close()
                    ElseIf Receiver = "Supplier Maintenance" Then
                        ' Supplier Maintenance likewise sets the supplier side of the maintenance
                        ' order form without showing it.
                        Frm_Operations_Maintenance_Order.S_ID = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Maintenance_Order.T_Supplier_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Me.Close()
                    ElseIf Receiver = "Supplier Payment" Then
                        ' Type is copied only when it is "Supplier" or "Expense"; any other value,
                        ' such as "All", leaves the payment form's Type as it was.
                        Frm_Accounts_Supplier_Payment.RECEIVER = "NEW"
                        If Type = "Supplier" Then
                            Frm_Accounts_Supplier_Payment.Type = "Supplier"
                        ElseIf Type = "Expense" Then
                            Frm_Accounts_Supplier_Payment.Type = "Expense"
                        End If
                        Frm_Accounts_Supplier_Payment.T_S_ID.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_Payment.T_NAME.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_Payment.T_Account_USD.Text = DG(3, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_Payment.T_Account_Gold.Text = DG(4, DG.SelectedRows(0).Index).Value.ToString
                        ' Supplier columns are laid out differently from client columns: 5 is MOF,
                        ' 7 is mobile and 9 is address.
                        Frm_Accounts_Supplier_Payment.MOF = DG(5, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_Payment.Mobile = DG(7, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_Payment.Address = DG(9, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_Payment.Show()
                        Me.Close()
                    ElseIf Receiver = "Supplier Statement" Then
                        ' The supplier statement gets both the USD and gold balances.
                        Frm_Accounts_Supplier_Statement.T_S_ID.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_Statement.T_NAME.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_Statement.T_Account.Text = DG(3, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_Statement.T_Account_Gold.Text = DG(4, DG.SelectedRows(0).Index).Value.ToString
                        ' Column 12 is the supplier's Type, such as the Stock or Non-Stock values
                        ' the searches filter on.
                        Frm_Accounts_Supplier_Statement.Type = DG(12, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_Statement.Show()
                        Me.Close()
                    ElseIf Receiver = "Supplier Expense" Then
                        Frm_Operations_Expenses_New.T_S_ID.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Expenses_New.T_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Expenses_New.T_Account.Text = DG(3, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Operations_Expenses_New.T_Account_Gold.Text = DG(4, DG.SelectedRows(0).Index).Value.ToString
                        Me.Close()
                    ElseIf Receiver = "Supplier Profile" Then
                        ' Supplier Profile mirrors Client Profile: it switches to edit mode, then
                        ' fills every profile field from columns 1 to 12 except the balances in
                        ' columns 3 and 4.
                        Frm_Accounts_Supplier_New.B_Save.Enabled = False
                        Frm_Accounts_Supplier_New.B_Update.Enabled = True
                        Frm_Accounts_Supplier_New.B_Delete.Enabled = True
                        Frm_Accounts_Supplier_New.T_S_ID.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_New.T_Name.Text = DG(2, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_New.T_MOF.Text = DG(5, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_New.T_Phone.Text = DG(6, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_New.T_Mobile.Text = DG(7, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_New.T_EMAIL.Text = DG(8, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_New.T_Address.Text = DG(9, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_New.DTP_Active_Date.Text = DG(10, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_New.T_Remarks.Text = DG(11, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_New.CB_Type.Text = DG(12, DG.SelectedRows(0).Index).Value.ToString
                        Frm_Accounts_Supplier_New.Show()
                        Me.Close()
                    End If
                Catch

                End Try
            End If
        End If

    End Sub


    ''' <summary>
    ''' Closes the lookup without sending any row back.
    ''' </summary>
    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Blocks the apostrophe (character code 39) from being typed in the lookup box and starts a
    ''' search on Enter, so searching needs no button click.
    ''' </summary>
    Private Sub Tb_LookUp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_LookUp.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        ' Enter arrives as character 13, which equals Keys.Enter, and runs the same search as the
        ' button.
        If (Asc(e.KeyChar) = Keys.Enter) Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Runs the query chosen by Receiver and Type, binds it to DG, hides all but the summary
    ''' columns and, when exactly one row matches, hands it on at once. Branches are tried in order:
    ''' Supplier Adjustment (every supplier type), then Type "Expense" (Non-Stock), then Type "All"
    ''' (no type filter), then the remaining supplier receivers (Stock only); anything else is a
    ''' client search. Each query skips rows whose delete_flag is not '0'.
    ''' </summary>
    Public Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' TopMost is cleared so that forms opened from this search are not kept behind the lookup.
        Me.TopMost = False
        Try
            DG.Visible = True
            If Receiver = "Supplier Adjustment" Then
                ' @Search is bound as a parameter and wrapped in % by the query, so "ab" matches
                ' any name, ID or mobile containing "ab"; an empty box gives '%%', which matches
                ' any non-null value.
                sql = " select id as [SUPPLIER ID],Name,Account_balance as [Balance (USD)],Account_Balance_Gold as [Balance (GOLD)],MOF,Phone,mobile,email,address,Active_Date,remarks,Type from Suppliers where (Name like N'%' + @Search + N'%'  or ID like N'%' + @Search + N'%' or MOBILE like N'%' + @Search + N'%')  and delete_flag='0' order by name asc"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Search", T_LookUp.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                ' The connection is opened only around the fill; the Finally block closes it too
                ' if an exception skips the Close below.
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG.DataSource = dt
                With DG
                    DG.Columns(0).Width = 150
                    DG.Columns(1).Width = 150
                    DG.Columns(2).Width = 150
                End With
                ' Only the leading column, the ID and the name stay visible; the hidden columns
                ' still hold the values the click handler copies.
                DG.Columns(3).Visible = False
                DG.Columns(4).Visible = False
                DG.Columns(5).Visible = False
                DG.Columns(6).Visible = False
                DG.Columns(7).Visible = False
                DG.Columns(8).Visible = False
                DG.Columns(9).Visible = False
                DG.Columns(10).Visible = False
                DG.Columns(11).Visible = False
                DG.Columns(12).Visible = False
                ' RowCount 2 means one match plus the trailing new row, so the single supplier is
                ' picked automatically.
                If DG.RowCount = 2 Then
                    DataGridView1_CellContentClick(Nothing, Nothing)
                End If
            ElseIf Type = "Expense" And (Receiver = "Supplier Profile" Or Receiver = "Supplier MO MGT" Or Receiver = "Supplier Payment" Or Receiver = "Supplier Expense" Or Receiver = "Supplier Stock Other" Or Receiver = "Supplier Stock Other Maintenance" Or Receiver = "Supplier Stock Gold" Or Receiver = "Supplier Statement" Or Receiver = "Supplier Production" Or Receiver = "Supplier Maintenance" Or Receiver = "SUPPLIER EXPENSE LOOKUP" Or Receiver = "SUPPLIER EXPENSE REPORT" Or Receiver = "SUPPLIER PO" Or Receiver = "SUPPLIER ST" Or Receiver = "SUPPLIER PO U" Or Receiver = "Supplier Adjustment") Then
                sql = " select id as [SUPPLIER ID],Name,Account_balance as [Balance (USD)],Account_Balance_Gold as [Balance (GOLD)],MOF,Phone,mobile,email,address,Active_Date,remarks,Type from Suppliers where (Name like N'%' + @Search + N'%'  or ID like N'%' + @Search + N'%' or MOBILE like N'%' + @Search + N'%') and Type='Non-Stock' and delete_flag='0' order by name asc"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Search", T_LookUp.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG.DataSource = dt
                With DG
                    DG.Columns(0).Width = 150
                    DG.Columns(1).Width = 150
                    DG.Columns(2).Width = 150
                End With
                DG.Columns(3).Visible = False
                DG.Columns(4).Visible = False
                DG.Columns(5).Visible = False
                DG.Columns(6).Visible = False
                DG.Columns(7).Visible = False
                DG.Columns(8).Visible = False
                DG.Columns(9).Visible = False
                DG.Columns(10).Visible = False
                DG.Columns(11).Visible = False
                DG.Columns(12).Visible = False
                If DG.RowCount = 2 Then
                    DataGridView1_CellContentClick(Nothing, Nothing)
                End If
            ElseIf Type = "All" And (Receiver = "Supplier Order To Pay" Or Receiver = "Supplier Profile" Or Receiver = "Supplier MO MGT" Or Receiver = "Supplier Payment" Or Receiver = "Supplier Expense" Or Receiver = "Supplier Stock Other" Or Receiver = "Supplier Stock Other Maintenance" Or Receiver = "Supplier Stock Gold" Or Receiver = "Supplier Statement" Or Receiver = "Supplier Production" Or Receiver = "Supplier Maintenance" Or Receiver = "SUPPLIER EXPENSE LOOKUP" Or Receiver = "SUPPLIER EXPENSE REPORT" Or Receiver = "SUPPLIER PO" Or Receiver = "SUPPLIER ST" Or Receiver = "SUPPLIER PO U" Or Receiver = "Supplier Adjustment") Then
                sql = " select id as [SUPPLIER ID],Name,Account_balance as [Balance (USD)],Account_Balance_Gold as [Balance (GOLD)],MOF,Phone,mobile,email,address,Active_Date,remarks,Type from Suppliers where (Name like N'%' + @Search + N'%'  or ID like N'%' + @Search + N'%' or MOBILE like N'%' + @Search + N'%')  and delete_flag='0' order by name asc"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Search", T_LookUp.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG.DataSource = dt
                With DG
                    DG.Columns(0).Width = 150
                    DG.Columns(1).Width = 150
                    DG.Columns(2).Width = 150
                End With
                DG.Columns(3).Visible = False
                DG.Columns(4).Visible = False
                DG.Columns(5).Visible = False
                DG.Columns(6).Visible = False
                DG.Columns(7).Visible = False
                DG.Columns(8).Visible = False
                DG.Columns(9).Visible = False
                DG.Columns(10).Visible = False
                DG.Columns(11).Visible = False
                DG.Columns(12).Visible = False
                If DG.RowCount = 2 Then
                    DataGridView1_CellContentClick(Nothing, Nothing)
                End If
            ElseIf Receiver = "Supplier Profile" Or Receiver = "Gold PO" Or Receiver = "Supplier MO MGT" Or Receiver = "Supplier Payment" Or Receiver = "Supplier Expense" Or Receiver = "Supplier Stock Other" Or Receiver = "Supplier Stock Other Maintenance" Or Receiver = "Supplier Stock Gold" Or Receiver = "Supplier Statement" Or Receiver = "Supplier Production" Or Receiver = "Supplier Maintenance" Or Receiver = "SUPPLIER EXPENSE LOOKUP" Or Receiver = "SUPPLIER EXPENSE REPORT" Or Receiver = "SUPPLIER PO" Or Receiver = "SUPPLIER ST" Or Receiver = "SUPPLIER PO U" Or Receiver = "Supplier Adjustment" Then
                sql = " select id as [SUPPLIER ID],Name,Account_balance as [Balance (USD)],Account_Balance_Gold as [Balance (GOLD)],MOF,Phone,mobile,email,address,Active_Date,remarks,Type from Suppliers where (Name like N'%' + @Search + N'%'  or ID like N'%' + @Search + N'%' or MOBILE like N'%' + @Search + N'%') and Type='Stock' and delete_flag='0' order by name asc"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Search", T_LookUp.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG.DataSource = dt
                With DG
                    DG.Columns(0).Width = 150
                    DG.Columns(1).Width = 150
                    DG.Columns(2).Width = 150
                End With
                DG.Columns(3).Visible = False
                DG.Columns(4).Visible = False
                DG.Columns(5).Visible = False
                DG.Columns(6).Visible = False
                DG.Columns(7).Visible = False
                DG.Columns(8).Visible = False
                DG.Columns(9).Visible = False
                DG.Columns(10).Visible = False
                DG.Columns(11).Visible = False
                DG.Columns(12).Visible = False
                If DG.RowCount = 2 Then
                    DataGridView1_CellContentClick(Nothing, Nothing)
                End If
            Else
                ' Client searches use one of three queries. Both boxes empty lists every client.
                ' Lookup text alone matches name, mobile or second mobile. Any code text requires
                ' an exact code match and ignores the lookup text.
                If T_Code.Text = "" And T_LookUp.Text = "" Then
                    sql = " select ID as [CLIENT ID],Title + ' ' + Name  as [Client Name],Account_balance,mobile,email,address,Remarks,Fidelity_Discount,code,Groups,Mobile2,Title,Name,Block_Client from Clients where delete_flag='0' order by Name asc"
                ElseIf T_Code.Text = "" Then
                    sql = " select ID as [CLIENT ID],Title + ' ' + Name as [Client Name] ,Account_balance,mobile,email,address,Remarks,Fidelity_Discount,code,Groups,Mobile2,Title,Name,Block_Client from Clients where (Name like N'%' + @Search + N'%' or mobile like N'%' + @Search + N'%' or mobile2 like N'%' + @Search + N'%') and delete_flag='0' order by Name asc"
                Else
                    sql = " select ID as [CLIENT ID],Title + ' ' + Name as [Client Name] ,Account_balance,mobile,email,address,Remarks,Fidelity_Discount,code,Groups,Mobile2,Title,Name,Block_Client from Clients where (code = @Code ) and delete_flag='0' order by Name asc"
                End If
                ' Both parameters are added every time, and each query uses only the ones it
                ' names.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Search", T_LookUp.Text)
                cmd.Parameters.AddWithValue("@Code", T_Code.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG.DataSource = dt
                ' Columns 5 to 14 are hidden, leaving the leading column, ID, client name, balance
                ' and mobile visible.
                DG.Columns(5).Visible = False
                DG.Columns(6).Visible = False
                DG.Columns(7).Visible = False
                DG.Columns(8).Visible = False
                DG.Columns(9).Visible = False
                DG.Columns(10).Visible = False
                DG.Columns(11).Visible = False
                DG.Columns(12).Visible = False
                DG.Columns(13).Visible = False
                DG.Columns(14).Visible = False
                DG.Columns(0).Width = 100
                DG.Columns(2).Width = 200

                ' A code of "0" shows the results without auto-picking a client or opening the
                ' new-client form.
                If T_Code.Text <> "0" Then
                    ' One match is picked at once. No match, where only the trailing row is left,
                    ' opens the new-client form in create mode instead.
                    If DG.RowCount = 2 Then
                        DataGridView1_CellContentClick(Nothing, Nothing)
                    ElseIf DG.RowCount = 1 Then
                        Frm_Accounts_Client_New.Receiver = "New"
                        ' Text with any letter is taken as a name, otherwise as a mobile number:
                        ' "Sam" fills T_Name, while "555123" fills T_Mobile.
                        If CheckForAlphaCharacters(T_LookUp.Text) Then
                            Frm_Accounts_Client_New.T_Name.Text = T_LookUp.Text
                        Else
                            Frm_Accounts_Client_New.T_Mobile.Text = T_LookUp.Text
                        End If
                        ' The lookup box is cleared, but the lookup itself stays open behind the
                        ' new-client form.
                        T_LookUp.Clear()
                        Frm_Accounts_Client_New.Text = "Accounts -> Client -> New"
                        Frm_Accounts_Client_New.L_Client_ID.Visible = False
                        Frm_Accounts_Client_New.B_Update.Enabled = False
                        Frm_Accounts_Client_New.B_Delete.Enabled = False
                        Frm_Accounts_Client_New.B_Save.Enabled = True
                        Frm_Accounts_Client_New.Show()
                    End If
                End If
            End If
        Catch
        Finally
            ' Runs after both success and failure, so the connection does not stay open after a
            ' search.
            If con IsNot Nothing Then con.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Returns True at the first letter found while scanning left to right. An empty string has no
    ''' characters and gives False, and digits, spaces and symbols are not letters, so "+12 34" also
    ''' gives False.
    ''' </summary>
    Function CheckForAlphaCharacters(StringToCheck As String)
        For N As Integer = 0 To StringToCheck.Length - 1
            If Char.IsLetter(StringToCheck.Chars(N)) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Creates the connection used by every search from the first appSettings entry, focuses the
    ''' lookup box and shows or hides buttons and the code filter for the current Receiver, which
    ''' therefore has to be set before the form loads.
    ''' </summary>
    Private Sub Frm_LookUp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = (ConfigurationManager.AppSettings.Get(0))
        T_LookUp.Focus()
        ' B_Unknow appears only for the "Operation New" receiver.
        If Receiver = "Operation New" Then
            B_Unknow.Visible = True
        Else
            B_Unknow.Visible = False
        End If


        ' The code box feeds only the client query, so it is hidden for the listed supplier
        ' receivers; receivers not listed keep it visible.
        If Receiver = "Supplier Profile" Or Receiver = "Gold PO" Or Receiver = "SUPPLIER PMT" Or Receiver = "SUPPLIER EXPENSE" Or Receiver = "Supplier Statement" Or Receiver = "SUPPLIER EXPENSE LOOKUP" Or Receiver = "SUPPLIER EXPENSE REPORT" Or Receiver = "SUPPLIER PO" Or Receiver = "SUPPLIER ST" Or Receiver = "SUPPLIER PO U" Or Receiver = "Supplier Adjustment" Or Receiver = "Supplier Expense" Then
            T_Code.Visible = False
            L_Code.Visible = False
        Else
            T_Code.Visible = True
            L_Code.Visible = True
        End If
        ' Supplier Payment is offered no create-new button.
        If Receiver = "Supplier Payment" Then
            B_Create_New.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Handles the same keys as the lookup box: the apostrophe is blocked and Enter searches, so a
    ''' code can be searched from its own box.
    ''' </summary>
    Private Sub T_Code_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Code.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If (Asc(e.KeyChar) = Keys.Enter) Then
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Closes the lookup with no selection.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens a blank client or supplier form in create mode, depending on Receiver. Only "Order
    ''' New" closes the lookup and tags the client form with its own receiver string. The other
    ''' client receivers leave the lookup open. Supplier receivers pass their Receiver string on to
    ''' the supplier form.
    ''' </summary>
    Private Sub B_Create_New_Click(sender As Object, e As EventArgs) Handles B_Create_New.Click
        Me.TopMost = False
        Try
            If Receiver = "Order New" Then
                ' Create mode: the ID label is hidden, update and delete are disabled and save is
                ' enabled.
                Frm_Accounts_Client_New.Text = "Accounts -> Client -> New"
                Frm_Accounts_Client_New.Receiver = "Order New"
                Frm_Accounts_Client_New.L_Client_ID.Visible = False
                Frm_Accounts_Client_New.B_Update.Enabled = False
                Frm_Accounts_Client_New.B_Delete.Enabled = False
                Frm_Accounts_Client_New.B_Save.Enabled = True
                Frm_Accounts_Client_New.Show()
                Me.Close()
            ElseIf Receiver = "Client Profile" Or Receiver = "Client PMT" Or Receiver = "Operation New" Or Receiver = "Quotation New" Or Receiver = "Return Cloud Item" Or Receiver = "Return Diff Client" Or Receiver = "Client Maintenance" Or Receiver = "Client Production" Or Receiver = "Client Buy Gold" Or Receiver = "Sales New" Then
                Frm_Accounts_Client_New.Text = "Accounts -> Client -> New"
                Frm_Accounts_Client_New.L_Client_ID.Visible = False
                Frm_Accounts_Client_New.B_Update.Enabled = False
                Frm_Accounts_Client_New.B_Delete.Enabled = False
                Frm_Accounts_Client_New.B_Save.Enabled = True
                Frm_Accounts_Client_New.Show()
            ElseIf Receiver = "Supplier Profile" Or Receiver = "Supplier Stock Other" Or Receiver = "Supplier Maintenance" Or Receiver = "Supplier Production" Or Receiver = "SUPPLIER ST" Or Receiver = "SUPPLIER PO" Or Receiver = "SUPPLIER PMT" Or Receiver = "SUPPLIER EXPENSE" Or Receiver = "Supplier Statement" Or Receiver = "Supplier Stock Gold" Or Receiver = "Supplier Expense" Then
                Frm_Accounts_Supplier_New.Text = "Accounts -> Supplier -> New"
                Frm_Accounts_Supplier_New.Receiver = Receiver
                Frm_Accounts_Supplier_New.L_Supplier_ID.Visible = False
                Frm_Accounts_Supplier_New.B_Update.Enabled = False
                Frm_Accounts_Supplier_New.B_Delete.Enabled = False
                Frm_Accounts_Supplier_New.B_Save.Enabled = True
                Frm_Accounts_Supplier_New.Show()
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Typing alone runs no search; searches start from Enter or the search button.
    ''' </summary>
    Private Sub T_LookUp_TextChanged(sender As Object, e As EventArgs) Handles T_LookUp.TextChanged

    End Sub

    Private Sub T_Code_TextChanged(sender As Object, e As EventArgs) Handles T_Code.TextChanged

    End Sub
End Class
