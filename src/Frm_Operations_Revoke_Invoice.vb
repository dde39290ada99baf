' Finds invoices whose O_Status is '1' and revokes one. The search fills grid DG. Clicking a row
' asks for confirmation, then marks the order revoked, adds a credit to the client statement,
' updates the client balance and writes a stock trace row for each sold line. One SqlConnection,
' created at load, is shared by every method and is opened and closed around each single command,
' while the sql, cmd and adp fields are overwritten step by step. DG_CellContentClick needs
' B_Search_Click to have filled DG first, and Stock_Log_Trace reads the row still selected in DG,
' so it must run before the form closes.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Revoke_Invoice
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Public receiver As String
    Private Sub Frm_Operations_Revoke_Invoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        ' The connection string is the first appSettings entry, read by position rather than by
        ' key; the connection is only opened later, around each command.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' Only access right "2" may choose both dates; any other user has them locked, with the
        ' start set 20 days back, so their searches by date cover a fixed window.
        If Frm_Login.T_Access_Right.Text = "2" Then

            DTP_From.Enabled = True
            DTP_To.Enabled = True
        Else
            DTP_From.Enabled = False
            DTP_To.Enabled = False

            DTP_From.Text = Today.AddDays(-20)
        End If

    End Sub
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        Dim a As String

        ' The index is taken before the empty check and kept as a string; it is only used when a
        ' dash is present, after CInt turns it back into a number.
        a = T_Barcode.Text.IndexOf("-")

        If T_Barcode.Text <> "" Then

            If T_Barcode.Text.Contains("-") = True Then

                ' Cuts the barcode at its first dash, so "1234-2" becomes "1234", and writes the
                ' result back into the box.
                T_Barcode.Text = T_Barcode.Text.Substring(0, CInt(a))

            End If


            ' The barcode search comes first, then the invoice number, then the date range alone.
            ' Here the order is found through its detail lines: details and order are matched on
            ' equal Entry_Date and O_Date, since the query has no other key between them. The date
            ' bounds are made by appending time-of-day text to the picker strings.
            sql = " select I_ID as [INVOICE#],OD.Entry_Date as [DATE],c.Name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Total,Email from Clients c, Order_Main O, Order_Details OD, Stock S where S.id=od.Stock_ID and od.ref_number =@Ref_Number  and C.ID = o.C_ID and od.Entry_Date=o.O_Date and o.O_Status='1' and  o.O_Date between @From_Date + ' 00:00:00 AM' and @To_Date + ' 11:59:59 PM'    order by  I_ID Desc"


        ElseIf T_Invoice_Number.Text <> "" Then

            sql = " select I_ID as [INVOICE#],O_Date as [DATE],c.Name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Total,Email from Clients c, Order_Main S where  C.ID = S.C_ID and I_ID=@Invoice_Number and S.Delete_Flag='0' and S.O_Status='1' "

        Else
            sql = " select I_ID as [INVOICE#],O_Date as [DATE],c.Name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Total,Email from Clients c, Order_Main S where  C.ID = S.C_ID and O_Date between @From_Date + ' 00:00:00 AM' and @To_Date + ' 11:59:59 PM' and S.Delete_Flag='0' and S.O_Status='1' order by  I_ID Desc"

        End If


        ' All four parameters are bound whichever statement was chosen, so each of the three
        ' queries finds the names it uses.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Ref_Number", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@Invoice_Number", T_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Text)
        cmd.Parameters.AddWithValue("@To_Date", DTP_To.Text)

        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill runs while the connection is already open, so it leaves the connection open, and
        ' the following Close releases it.
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt

        ' Indices run one place past the SELECT order, so these hide id, Mobile, address,
        ' account_balance and Email, and leave invoice, date, client and Total visible.
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False
        DG.Columns(6).Visible = False
        DG.Columns(7).Visible = False
        DG.Columns(9).Visible = False

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' The last grid row is never revoked; clicking it returns at once.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If


        Dim msg As Object
        Dim style As Object
        Dim title As Object
        Dim response As Object


        msg = "Are you sure you want to Revoke the Invoice Entry: " & vbCrLf & vbCrLf

        ' Cells are read by position, one place past the SELECT list: 1 is the invoice number, 3
        ' the client name, 4 the client id and 8 the total.
        msg = msg & "Client: " & DG.Item(3, DG.SelectedRows(0).Index).Value.ToString & vbCrLf & vbCrLf
        msg = msg & "Invoice#" & DG.Item(1, DG.SelectedRows(0).Index).Value.ToString & vbCrLf & vbCrLf

        msg = msg & "Total Amount: $" & DG.Item(8, DG.SelectedRows(0).Index).Value.ToString

        ' The second button, No, is the default, so pressing Enter declines.
        style = vbYesNo + vbCritical + vbDefaultButton2

        title = "Confirm Update !"   ' Define title.

        response = MsgBox(msg, style, title)


        If response = vbYes Then

            Dim Invoice_Number As String
            Dim Client_Name As String
            Dim Client_ID As String
            Dim Amount As String

            Invoice_Number = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            Client_Name = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            Client_ID = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            Amount = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString


            ' O_status '0' marks the order revoked, and the searches above list only '1'. The
            ' order row itself is kept.
            sql = " Update Order_Main set O_status ='0' where  I_ID =@Invoice_Number"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Invoice_Number", Invoice_Number)

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The balance is read again from Clients rather than taken from the grid, so it
            ' reflects the stored value at this moment.
            sql = "Select Account_balance from clients where id=@Client_ID"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Client_ID", Client_ID)

            adp = New SqlDataAdapter(cmd)

            Dim dtx As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dtx)
            con.Close()

            ' DG_TEMP only carries the one-cell result so it can be read as cell (0,0).
            DG_TEMP.DataSource = dtx

            Dim Balance_Before As String = DG_TEMP.Item(0, 0).Value.ToString

            ' The string subtraction relies on VB converting both strings to numbers: a balance of
            ' "500" and an amount of "120" give "380".
            Dim Balance_After As String = Balance_Before - Amount

            ' The return is recorded as a credit with debit '0', reference 'INVOICE RETURN', the
            ' invoice number as R_ID and Priority '2', carrying the same before and after balances
            ' that are then written to Clients.
            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) " _
                    & "values (@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'INVOICE RETURN',@Client_ID,@Invoice_Number,'2')"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Amount", Amount)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@Client_ID", Client_ID)
            cmd.Parameters.AddWithValue("@Invoice_Number", Invoice_Number)

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = " Update Clients Set Last_Transaction =@Last_Transaction ,  Account_Balance = @Account_Balance where ID=@Client_ID"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Last_Transaction", CStr(Now))
            cmd.Parameters.AddWithValue("@Account_Balance", Balance_After)
            cmd.Parameters.AddWithValue("@Client_ID", Client_ID)

            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Runs after the status update and before Me.Close, because it reads the invoice
            ' number from the row still selected in DG.
            Stock_Log_Trace()


            MsgBox("Invoice revoked successfully", vbInformation, "")


            Me.Close()

        End If

    End Sub

    Sub Stock_Log_Trace()

        ' The invoice's O_Date is the key that ties it to its Order_Details rows, which store it
        ' as Entry_Date.
        sql = "Select O_Date from Order_Main where I_ID=@Invoice_Number"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Invoice_Number", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)

        adp = New SqlDataAdapter(cmd)

        Dim dr_t As New DataTable

        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dr_t)
        con.Close()

        ' Only the first returned row is used.
        Dim Entry_Date As String = dr_t.Rows(0).ItemArray(0).ToString

        ' Pulls every detail line with Delete_Flag '0' that shares the invoice's timestamp, in ID
        ' order, into DG_Details so the loop below can read the lines by cell position.
        sql = " select ID,Description as [ITEM],PRICE ,QTY,TOTAL_PRICE as [TOTAL PRICE], Item_Discount,Final_Price, Ct_Id,Sc_ID,Stock_Type,stock_ID, Weight_Gold, Weight_Diamond,Quality_Diamond,Type_Stone ,Ref_Number FROM Order_Details where Entry_Date= @Entry_Date and delete_flag='0'   order by ID asc"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)

        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG_Details.DataSource = dt


        ' Taken once, so every trace row written by this revoke has the same Last_Modified value.
        Dim Entry_Date_Time As String = Now


        ' The Do loop tests after the body, so it handles rows 0 through RowCount-2: with RowCount
        ' 4, rows 0, 1 and 2 are logged and the last row is skipped.
        Dim c As Integer = 0

        Do

            ' As in DG, indices are one past the SELECT order: 11 is stock_ID, 4 QTY, 12
            ' Weight_Gold, 16 Ref_Number and 10 Stock_Type.
            Dim Stock_ID As String = DG_Details.Item(11, c).Value.ToString
            Dim QTY_SAVED As String = DG_Details.Item(4, c).Value.ToString
            Dim Weight_Gold As String = DG_Details.Item(12, c).Value.ToString

            Dim Stock_Ref_Number As String = DG_Details.Item(16, c).Value.ToString

            If DG_Details.Item(10, c).Value.ToString = "GOLD STOCK" Then

                ' Looks up the stock item's description, category names and current Qty, Qty_B,
                ' Weight_Gold and Weight_Gold_B so the trace row records the stock state beside
                ' the returned amounts.
                sql = " Select description,sc.Category,SSC.Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B From Stock S, Setup_Category SC, Setup_Sub_Category SSC  where SSC.ID=S.Sub_Category and SC.ID=S.C_ID and S.ID=@Stock_ID"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)

                adp = New SqlDataAdapter(cmd)

                Dim dr_u As New DataTable

                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dr_u)
                con.Close()

                DG_TEMP.DataSource = dr_u

                Dim Stock_Item As String = DG_TEMP.Item(0, 0).Value.ToString
                Dim Stock_Category As String = DG_TEMP.Item(1, 0).Value.ToString
                Dim Stock_Sub_Category As String = DG_TEMP.Item(2, 0).Value.ToString
                Dim Qty_Reference As String = DG_TEMP.Item(3, 0).Value.ToString
                Dim Qty_Reference_B As String = DG_TEMP.Item(4, 0).Value.ToString
                Dim Weight_Gold_Reference As String = DG_TEMP.Item(5, 0).Value.ToString
                Dim Weight_Gold_Reference_B As String = DG_TEMP.Item(6, 0).Value.ToString


                ' For gold stock the trace puts the sold quantity in QTY_B and the line's own gold
                ' weight in Weight_Gold_B; QTY, Weight_Gold and Weight_Diamond are fixed at '0'
                ' and Source is 'SALES REVOKE'.
                sql = "Insert into Stock_trace(Stock_Type,Ref_Number,Description,Category,Sub_Category,QTY,QTY_B,Last_Modified,Last_Modified_by, Weight_Gold, Weight_Gold_B,Weight_Diamond,Source,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  ('STOCK',@Ref_Number,@Description,@Category,@Sub_Category,'0',@QTY_B,@Last_Modified,@Last_Modified_by ,'0',@Weight_Gold_B,'0','SALES REVOKE',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Ref_Number", Stock_Ref_Number)
                cmd.Parameters.AddWithValue("@Description", Stock_Item)
                cmd.Parameters.AddWithValue("@Category", Stock_Category)
                cmd.Parameters.AddWithValue("@Sub_Category", Stock_Sub_Category)
                cmd.Parameters.AddWithValue("@QTY_B", QTY_SAVED)
                cmd.Parameters.AddWithValue("@Last_Modified", Entry_Date_Time)
                ' The user is taken from the login form's text box, in upper case.
                cmd.Parameters.AddWithValue("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Weight_Gold_B", Weight_Gold)
                cmd.Parameters.AddWithValue("@Qty_Stock", Qty_Reference)
                cmd.Parameters.AddWithValue("@Qty_B_Stock", Qty_Reference_B)
                cmd.Parameters.AddWithValue("@Weight_Gold_Stock", Weight_Gold_Reference)
                cmd.Parameters.AddWithValue("@Weight_Gold_B_Stock", Weight_Gold_Reference_B)

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


            Else

                sql = " Select description,sc.Category,SSC.Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B From Stock S, Setup_Category SC, Setup_Sub_Category SSC  where SSC.ID=S.Sub_Category and SC.ID=S.C_ID and S.ID=@Stock_ID"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)

                adp = New SqlDataAdapter(cmd)

                Dim dr_t1 As New DataTable

                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dr_t1)
                con.Close()

                DG_TEMP.DataSource = dr_t1

                Dim Stock_Item As String = DG_TEMP.Item(0, 0).Value.ToString
                Dim Stock_Category As String = DG_TEMP.Item(1, 0).Value.ToString
                Dim Stock_Sub_Category As String = DG_TEMP.Item(2, 0).Value.ToString
                Dim Qty_Reference As String = DG_TEMP.Item(3, 0).Value.ToString
                Dim Qty_Reference_B As String = DG_TEMP.Item(4, 0).Value.ToString
                Dim Weight_Gold_Reference As String = DG_TEMP.Item(5, 0).Value.ToString
                Dim Weight_Gold_Reference_B As String = DG_TEMP.Item(6, 0).Value.ToString


                ' For other stock types QTY_B is the literal '-1' and Weight_Gold_B takes the
                ' stock item's current Weight_Gold rather than the line's weight; the other fixed
                ' values match the gold branch.
                sql = "Insert into Stock_trace(Stock_Type,Ref_Number,Description,Category,Sub_Category,QTY,QTY_B,Last_Modified,Last_Modified_by, Weight_Gold, Weight_Gold_B,Weight_Diamond,Source,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  ('STOCK',@Ref_Number,@Description,@Category,@Sub_Category,'0','-1',@Last_Modified,@Last_Modified_by ,'0',@Weight_Gold_B,'0','SALES REVOKE',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Ref_Number", Stock_Ref_Number)
                cmd.Parameters.AddWithValue("@Description", Stock_Item)
                cmd.Parameters.AddWithValue("@Category", Stock_Category)
                cmd.Parameters.AddWithValue("@Sub_Category", Stock_Sub_Category)
                cmd.Parameters.AddWithValue("@Last_Modified", Entry_Date_Time)
                cmd.Parameters.AddWithValue("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Weight_Gold_B", Weight_Gold_Reference)
                cmd.Parameters.AddWithValue("@Qty_Stock", Qty_Reference)
                cmd.Parameters.AddWithValue("@Qty_B_Stock", Qty_Reference_B)
                cmd.Parameters.AddWithValue("@Weight_Gold_Stock", Weight_Gold_Reference)
                cmd.Parameters.AddWithValue("@Weight_Gold_B_Stock", Weight_Gold_Reference_B)

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

            c += 1

        Loop Until c = DG_Details.RowCount - 1

    End Sub

    Private Sub T_Invoice_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Invoice_Number.KeyPress
        Try
            ' Backspace passes untouched, digits are accepted and every other key is suppressed.
            If Asc(e.KeyChar) <> Keys.Back Then
                If Char.IsNumber(e.KeyChar) Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If
            End If
            ' Enter has already been suppressed above as a non-digit, yet it still runs the
            ' search; the empty Catch silently swallows any error the search raises.
            If Asc(e.KeyChar) = Keys.Enter Then B_Search_Click(Nothing, Nothing)
        Catch
        End Try
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        Try

            ' Only the character with code 39 is rejected; every other key reaches the box.
            If Asc(e.KeyChar) = 39 Then

                e.Handled = True

            Else

                e.Handled = False

            End If

            ' Enter starts the search, and as in the invoice box, the empty Catch hides any error
            ' it raises.
            If Asc(e.KeyChar) = Keys.Enter Then B_Search_Click(Nothing, Nothing)
        Catch
        End Try
    End Sub

    Private Sub T_Invoice_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Invoice_Number.TextChanged

    End Sub
End Class
