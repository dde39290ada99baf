' Lets a cashier find past orders or client receipts for one client or for all clients within a
' date range, then reprint a barcoded voucher for a chosen row. Two search handlers pick one of
' several SQL queries from the checked option button and from whether C_ID is set, and bind the
' result to a grid. Clicking a grid row copies its cells into form fields and builds
' asterisk-wrapped barcode strings. It then replaces this counter's row in Z_Client_PV and passes
' a query over that table to Cls_Print_Control.Fn_Print_Direct_CR, along with a report file and
' Frm_Main.Printer_Cashier. The connection is created on Load and each database step opens and
' closes it, so Load must run before any handler.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Print_Management


    ''' <summary>
    ''' Command text, command and adapter are fields shared by every handler; each database step
    ''' builds a fresh command from the current sql before running it.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created in Load but not opened there; handlers open it just around each command and close it
    ''' afterwards.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' C_ID is public so other code can set it; when it is empty or Nothing (VB string comparison
    ''' treats both alike), the searches cover every client.
    ''' </summary>
    Public C_ID, Receiver As String
    ''' <summary>
    ''' Values copied from the clicked grid row and the barcode strings derived from them; each
    ''' click overwrites them before they are bound as insert parameters.
    ''' </summary>
    Dim C_ID_BC, Client_ID, SO_ID_BC, P_ID, Entry_Date, Client_Name, Type, RC_ID, Rf_ID, Amount As String

    Private Sub Frm_Operations_Print_Management_Load(sender As Object, e As EventArgs) Handles Me.Load
        con = New SqlConnection
        ' Takes the first appSettings entry by position, so the order of entries in the config
        ' file decides which connection string is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
    End Sub


    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' A filled C_ID adds a client filter to the query; otherwise the same query runs for all
        ' clients.
        If Not C_ID = "" Then
            If RB_Maintenance_Others.Checked = True Then
                ' The maintenance and special queries return the same columns and differ only in
                ' the [Type] literal, so DG_Orders_CellContentClick reads both by the same
                ' indices. Rows whose delete_flag is not '0' are left out.
                sql = "select p.ID, Entry_Date, C.Name,C.id as [Client ID] ,Product,p.Prefix, Ref_Number,[Type],Total_Selling_Price, [Counter], Employee  from Product P, Clients C where [Type]='Maintenance Order' and P.Client_ID=@C_ID and C.ID = p.Client_ID and p.Entry_Date between @From and @To and  p.delete_flag='0' order by p.id desc "
            ElseIf RB_Special_Orders.Checked = True Then
                sql = "select p.ID, Entry_Date, C.Name,C.ID as [Client ID], Product,p.Prefix, Ref_Number, [Type], Total_Selling_Price, [Counter], Employee  from Product P, Clients C where [Type]='Special Order' and P.Client_ID=@C_ID and C.ID = p.Client_ID and p.Entry_Date between @From and @To and  p.delete_flag='0' order by p.id desc "
            ElseIf RB_Sales_Order.Checked = True Then
                ' The sales and gold queries return only four columns, which is why the click
                ' handler supplies Type as a literal for them instead of reading a cell.
                sql = "Select I_ID,O_Date, C.Name,C.ID as [Client ID] from Order_Main O, Clients C where  O.C_ID=@C_ID and o.C_ID=C.ID and o_Date between @From and @To order by o.id desc"
            ElseIf RB_Gold_Purchase.Checked = True Then
                sql = "Select o.ID,Entry_Date, C.Name,C.ID as [Client ID] from Gold_Purchase O, Clients C where  O.C_ID=@C_ID and o.C_ID=C.ID and Entry_Date between @From and @To order by o.id desc"
            End If
        Else
            If RB_Maintenance_Others.Checked = True Then
                sql = "select p.ID, Entry_Date, C.Name,C.id as [Client ID] ,Product,p.Prefix, Ref_Number,[Type],Total_Selling_Price, [Counter], Employee  from Product P, Clients C where [Type]='Maintenance Order' and C.ID = p.Client_ID and p.Entry_Date between @From and @To and  p.delete_flag='0' order by p.id desc "
            ElseIf RB_Special_Orders.Checked = True Then
                sql = "select p.ID, Entry_Date, C.Name,C.ID as [Client ID], Product,p.Prefix, Ref_Number, [Type], Total_Selling_Price, [Counter], Employee  from Product P, Clients C where [Type]='Special Order' and C.ID = p.Client_ID and p.Entry_Date between @From and @To and  p.delete_flag='0' order by p.id desc "
            ElseIf RB_Sales_Order.Checked = True Then
                sql = "Select I_ID,O_Date, C.Name,C.ID as [Client ID] from Order_Main O, Clients C where o.C_ID=C.ID and o_Date between @From and @To order by o.id desc"
            ElseIf RB_Gold_Purchase.Checked = True Then
                sql = "Select o.ID,Entry_Date, C.Name,C.ID as [Client ID] from Gold_Purchase O, Clients C where o.C_ID=C.ID and Entry_Date between @From and @To order by o.id desc"
            End If
        End If

        cmd = New SqlCommand(sql, con)
        ' @C_ID is always added, even to the all-clients queries that never reference it, so one
        ' parameter block serves every query form.
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        ' The bounds are passed as date values taken from the pickers. The range runs from
        ' midnight on the From day to 11:59:59 PM on the To day.
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        Try
            ' The query runs here and again inside Fill; because the connection is already open,
            ' Fill leaves it open and the Finally closes it even if either call throws.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try
        ' DG_Orders_CellContentClick reads the checked option again, so switching options after a
        ' search makes it read cells as if they had the other query's layout.
        DG_Orders.DataSource = DT

    End Sub

    Private Sub DG_Orders_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Orders.CellContentClick
        ' SelectedRows(0) needs a selected row. The grid's last row is skipped because a
        ' DataGridView places its blank new-row entry there when adding rows is allowed.
        If DG_Orders.SelectedRows(0).Index <> DG_Orders.RowCount - 1 Then
            If RB_Maintenance_Others.Checked = True Then
                ' Cell indices run one ahead of the select list: index 1 is read as p.ID, 4 as the
                ' client id and 8 as [Type], the query's eighth column.
                P_ID = DG_Orders.Item(1, DG_Orders.SelectedRows(0).Index).Value.ToString
                Entry_Date = DG_Orders.Item(2, DG_Orders.SelectedRows(0).Index).Value.ToString
                Client_Name = DG_Orders.Item(3, DG_Orders.SelectedRows(0).Index).Value.ToString
                Client_ID = DG_Orders.Item(4, DG_Orders.SelectedRows(0).Index).Value.ToString
                Type = DG_Orders.Item(8, DG_Orders.SelectedRows(0).Index).Value.ToString
                ' Example: client id 57 and product id 12 give "*100057*" and "*60012*"; the
                ' prefix is joined as text with no padding.
                C_ID_BC = "*1000" & Client_ID & "*"
                SO_ID_BC = "*600" & P_ID & "*"
            ElseIf RB_Special_Orders.Checked = True Then
                P_ID = DG_Orders.Item(1, DG_Orders.SelectedRows(0).Index).Value.ToString
                Entry_Date = DG_Orders.Item(2, DG_Orders.SelectedRows(0).Index).Value.ToString
                Client_Name = DG_Orders.Item(3, DG_Orders.SelectedRows(0).Index).Value.ToString
                Client_ID = DG_Orders.Item(4, DG_Orders.SelectedRows(0).Index).Value.ToString
                Type = DG_Orders.Item(8, DG_Orders.SelectedRows(0).Index).Value.ToString
                C_ID_BC = "*1000" & Client_ID & "*"
                ' Special orders use prefix 400 on the same id, so id 12 gives "*40012*".
                SO_ID_BC = "*400" & P_ID & "*"
            ElseIf RB_Sales_Order.Checked = True Then
                P_ID = DG_Orders.Item(1, DG_Orders.SelectedRows(0).Index).Value.ToString
                Entry_Date = DG_Orders.Item(2, DG_Orders.SelectedRows(0).Index).Value.ToString
                Client_Name = DG_Orders.Item(3, DG_Orders.SelectedRows(0).Index).Value.ToString
                Client_ID = DG_Orders.Item(4, DG_Orders.SelectedRows(0).Index).Value.ToString
                Type = "Sales Order"
                C_ID_BC = "*1000" & Client_ID & "*"
                SO_ID_BC = "*300" & P_ID & "*"
            ElseIf RB_Gold_Purchase.Checked = True Then
                P_ID = DG_Orders.Item(1, DG_Orders.SelectedRows(0).Index).Value.ToString
                Entry_Date = DG_Orders.Item(2, DG_Orders.SelectedRows(0).Index).Value.ToString
                Client_Name = DG_Orders.Item(3, DG_Orders.SelectedRows(0).Index).Value.ToString
                Client_ID = DG_Orders.Item(4, DG_Orders.SelectedRows(0).Index).Value.ToString
                Type = "Gold Purchase"
                C_ID_BC = "*1000" & Client_ID & "*"
                ' Gold purchases use prefix 20000, so id 12 gives "*2000012*".
                SO_ID_BC = "*20000" & P_ID & "*"
            End If


            ' Z_Client_PV stages report rows keyed by Frm_Main.Counter. Clearing this counter's
            ' rows first leaves only the one row inserted next for the print query to find.
            sql = " Delete Z_Client_PV Where Counter=@Counter "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = "insert into  Z_Client_PV (Counter,Type,Entry_Date, C_ID, Name, R_ID) Values (@Counter,@Type,@Entry_Date,@C_ID_BC,@Name,@R_ID)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
            cmd.Parameters.AddWithValue("@Type", If(Type, ""))
            ' Entry_Date is the cell's ToString text, so a date value arrives in the current
            ' culture's format rather than as a DateTime.
            cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
            cmd.Parameters.AddWithValue("@C_ID_BC", If(C_ID_BC, ""))
            cmd.Parameters.AddWithValue("@Name", If(Client_Name, ""))
            cmd.Parameters.AddWithValue("@R_ID", If(SO_ID_BC, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Passes the select over this counter's staged row, the table name, the order report
            ' file and the cashier printer. Unlike the maintenance receipt branch, the row stays
            ' in Z_Client_PV until the next print for this counter.
            Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Client_PV Where Counter='" & Frm_Main.Counter & "' ", "Z_Client_PV", "CR.Client_PV_Order.rpt", Frm_Main.Printer_Cashier)

        End If
    End Sub

    Private Sub B_RV_Click(sender As Object, e As EventArgs) Handles B_RV.Click
        If Not C_ID = "" Then
            If RB_RV_MO.Checked = True Then
                ' Grouping by receipt number, order id, date and client makes sum(total_Amount)
                ' yield one total per receipt. Source picks the order kind, and soft-deleted
                ' payment rows are left out.
                sql = "select Receipt_Number,I_ID,cp.Entry_Date,sum(total_Amount)  as [Total Amount],C_ID,c.Name from Client_Payment_Details cp, clients c where cp.delete_flag='0' and C.ID=@C_ID and C.ID=CP.C_ID and entry_Date between @From and @To and Source ='Maintenance Order' group by Receipt_Number,I_ID,cp.Entry_Date,C_ID,c.Name  order by cp.Receipt_Number desc"
            ElseIf RB_RV_SAO.Checked = True Then
                sql = "select Receipt_Number,I_ID,cp.Entry_Date,sum(total_Amount) as [Total Amount],C_ID,c.Name from Client_Payment_Details  cp, clients c where cp.delete_flag='0' and C.ID=@C_ID  and C.ID=CP.C_ID and entry_Date between @From and @To and Source ='Sales Order' group by Receipt_Number,I_ID,cp.Entry_Date,C_ID,c.Name  order by cp.Receipt_Number desc "
            ElseIf RB_RV_SPO.Checked = True Then
                sql = "select Receipt_Number,I_ID,cp.Entry_Date,sum(total_Amount) as [Total Amount],C_ID,c.Name from Client_Payment_Details cp, clients c where cp.delete_flag='0' and C.ID=@C_ID  and C.ID=CP.C_ID and entry_Date between @From and @To and Source ='Special Order' group by Receipt_Number,I_ID,cp.Entry_Date,C_ID,c.Name order by cp.Receipt_Number desc"
            End If
        Else
            If RB_RV_MO.Checked = True Then
                sql = "select Receipt_Number,I_ID,cp.Entry_Date,sum(total_Amount) as [Total Amount],C_ID,c.Name from Client_Payment_Details cp, clients c where cp.delete_flag='0' and C.ID=CP.C_ID and entry_Date between @From and @To and Source ='Maintenance Order' group by Receipt_Number,I_ID,cp.Entry_Date,C_ID,c.Name order by cp.Receipt_Number desc "
            ElseIf RB_RV_SAO.Checked = True Then
                sql = "select Receipt_Number,I_ID,cp.Entry_Date,sum(total_Amount)  as [Total Amount],C_ID,c.Name from Client_Payment_Details  cp, clients c where cp.delete_flag='0' and C.ID=CP.C_ID and entry_Date between @From and @To and Source ='Sales Order'  group by Receipt_Number,I_ID,cp.Entry_Date,C_ID,c.Name order by cp.Receipt_Number desc  "
            ElseIf RB_RV_SPO.Checked = True Then
                sql = "select Receipt_Number,I_ID,cp.Entry_Date,sum(total_Amount) as [Total Amount],C_ID,c.Name from Client_Payment_Details cp, clients c where cp.delete_flag='0' and C.ID=CP.C_ID and entry_Date between @From and @To and Source ='Special Order'  group by Receipt_Number,I_ID,cp.Entry_Date,C_ID,c.Name  order by cp.Receipt_Number desc"
            End If
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        ' The receipt search uses its own pair of date pickers, with the same whole-day bounds as
        ' the order search.
        cmd.Parameters.AddWithValue("@From", DTP_From_1.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_To_1.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        ' As in B_Search_Click, the query runs once here and again in Fill before the rows are
        ' bound to DG_RV.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_RV.DataSource = DT
        ' Column 2 is hidden, yet DG_RV_CellContentClick still reads it as Rf_ID; hidden grid
        ' columns keep their values.
        DG_RV.Columns(2).Visible = False
    End Sub

    Private Sub DG_RV_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_RV.CellContentClick
        If DG_RV.SelectedRows(0).Index <> DG_RV.RowCount - 1 Then
            ' Reads cells 1 to 6, one ahead of the select list: receipt number, order id, date,
            ' summed amount, client id and name.
            RC_ID = DG_RV.Item(1, DG_RV.SelectedRows(0).Index).Value.ToString
            Rf_ID = DG_RV.Item(2, DG_RV.SelectedRows(0).Index).Value.ToString
            Entry_Date = DG_RV.Item(3, DG_RV.SelectedRows(0).Index).Value.ToString
            Amount = DG_RV.Item(4, DG_RV.SelectedRows(0).Index).Value.ToString
            Client_ID = DG_RV.Item(5, DG_RV.SelectedRows(0).Index).Value.ToString
            Client_Name = DG_RV.Item(6, DG_RV.SelectedRows(0).Index).Value.ToString
            If RB_RV_SAO.Checked = True Then
                C_ID_BC = "*1000" & Client_ID & "*"
                ' A sales voucher barcodes the receipt number with 500 and the order id with 300.
                ' The maintenance branch builds both barcodes from Rf_ID.
                SO_ID_BC = "*500" & RC_ID & "*"
                ' Example: receipt 81 for sales order 12 gives R_ID "*50081*" and I_ID "*30012*".
                Dim O_ID_BC As String = "*300" & Rf_ID & "*"
                ' I_Amount carries the receipt's summed total as text.
                Dim O_Amount As String = Amount

                sql = " Delete  Z_Client_PV Where Counter=@Counter "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Type is a fixed literal here, so only the date, barcodes, name and amount come
                ' from the selected row.
                sql = "insert into  Z_Client_PV (Counter,Type,Entry_Date, C_ID, Name, R_ID,I_ID,I_Amount) Values (@Counter,'Sales Order - PAID',@Entry_Date,@C_ID_BC,@Name,@R_ID,@I_ID,@I_Amount)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@C_ID_BC", C_ID_BC)
                cmd.Parameters.AddWithValue("@Name", Client_Name)
                cmd.Parameters.AddWithValue("@R_ID", SO_ID_BC)
                cmd.Parameters.AddWithValue("@I_ID", O_ID_BC)
                cmd.Parameters.AddWithValue("@I_Amount", O_Amount)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Client_PV Where Counter='" & Frm_Main.Counter & "'  ", "Z_Client_PV", "CR_Check_Paid.rpt", Frm_Main.Printer_Cashier)

            ElseIf RB_RV_SPO.Checked = True Then
                C_ID_BC = "*1000" & Client_ID & "*"
                SO_ID_BC = "*500" & RC_ID & "*"
                ' Special-order receipts keep the 500 receipt barcode and tag the order with 400,
                ' matching the prefix used by the order search.
                Dim O_ID_BC As String = "*400" & Rf_ID & "*"
                Dim O_Amount As String = Amount

                sql = " Delete Z_Client_PV Where Counter =@Counter "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                sql = "insert into  Z_Client_PV (Counter,Type,Entry_Date, C_ID, Name, R_ID,I_ID,I_Amount) Values (@Counter,'Special Order - PAID',@Entry_Date,@C_ID_BC,@Name,@R_ID,@I_ID,@I_Amount)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@C_ID_BC", C_ID_BC)
                cmd.Parameters.AddWithValue("@Name", Client_Name)
                cmd.Parameters.AddWithValue("@R_ID", SO_ID_BC)
                cmd.Parameters.AddWithValue("@I_ID", O_ID_BC)
                cmd.Parameters.AddWithValue("@I_Amount", O_Amount)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Client_PV   Where Counter ='" & Frm_Main.Counter & "' ", "Z_Client_PV", "CR_Check_Paid.rpt", Frm_Main.Printer_Cashier)
            ElseIf RB_RV_MO.Checked = True Then
                ' Here the counter's rows are cleared before the barcodes are built; the outcome
                ' matches the other branches, since nothing is read from the table in between.
                sql = " Delete Z_Client_PV Where Counter =@Counter "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                C_ID_BC = "*1000" & Client_ID & "*"
                ' With Rf_ID 12 this gives R_ID "*60012*" and I_ID "*12*"; the receipt number
                ' RC_ID is not used in this branch.
                SO_ID_BC = "*600" & Rf_ID & "*"

                Dim O_ID_BC As String = "*" & Rf_ID & "*"
                Dim O_Amount As String = Amount

                sql = "insert into  Z_Client_PV (Counter,Type,Entry_Date, C_ID, Name, R_ID,I_ID,I_Amount) Values (@Counter,'Maintenance Order - PAID',@Entry_Date,@C_ID_BC,@Name,@R_ID,@I_ID,@I_Amount)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@C_ID_BC", C_ID_BC)
                cmd.Parameters.AddWithValue("@Name", Client_Name)
                cmd.Parameters.AddWithValue("@R_ID", SO_ID_BC)
                cmd.Parameters.AddWithValue("@I_ID", O_ID_BC)
                cmd.Parameters.AddWithValue("@I_Amount", O_Amount)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Client_PV Where Counter ='" & Frm_Main.Counter & "'  ", "Z_Client_PV", "CR_Check_Paid.rpt", Frm_Main.Printer_Cashier)

                ' The rows staged for this counter are cleared after printing. Only the
                ' maintenance branch does this.
                sql = " Delete Z_Client_PV Where Counter =@Counter "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only closes the form; no connection is held open between handlers, so nothing here needs
    ''' releasing first.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles B_Load_Client.Click
        ' Receiver is set before Show so Frm_LookUp can tell which caller opened it.
        Frm_LookUp.Receiver = "Print Management"
        Frm_LookUp.Show()
    End Sub
End Class
