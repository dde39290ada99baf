' Finds items sold by other branches in the shared cloud database and records their return at this
' branch. A search by invoice number, or by barcode within a date range, fills the grid through
' the cloud connection. Clicking a row copies its branch, invoice, barcode, price, weight, cost,
' description and stock type into the form and opens the return panel. The new price and discount
' boxes update each other, gated by two string flags that key presses set. Submitting writes the
' return header, its detail, a client statement line and the client's balance in one transaction
' on the local connection, and one button then opens a sales order carrying the return value.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Cloud_Return_From_Other_Branch
    Dim sql As String
    Dim con As SqlConnection
    Dim Con2 As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Check_Trigger set to "1" lets edits to the new price recompute the discount.
    ''' Check_Stop_Discount set to "0" lets edits to the discount recompute the new price. Both
    ''' start as Nothing, so neither handler recalculates until a key has been pressed in one of the
    ''' boxes.
    ''' </summary>
    Public Check_Trigger As String
    Public Check_Stop_Discount As String
    Public receiver As String
    Public Tenant As String
    ''' <summary>
    ''' This form only clears Client_ID, and submitting requires a non-empty value, so it has to be
    ''' assigned from outside the form.
    ''' </summary>
    Public Client_ID As String
    Public I_ID As String
    Public Cost_Price As String
    Public Weight_Gold As String
    Public Stock_Type As String
    Public Description As String
    ''' <summary>
    ''' These three hold the last values computed by Return_Submit, stored as strings.
    ''' </summary>
    Public Return_Number As String
    Public Balance_Before As String
    Public Balance_After As String
    Private Sub Frm_Operations_Cloud_Return_From_Other_Branch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection()
        ' The local connection takes the first app setting by position, so the order of entries in
        ' the config file matters. Returns are written through it, while searches use the cloud
        ' connection.
        con.ConnectionString = ConfigurationManager.AppSettings.[Get](0)
        Con2 = New SqlConnection()
        Con2.ConnectionString = ConfigurationManager.AppSettings.[Get]("Cloud Connectionstring")
        ' Searches drop every row whose tenant equals this value, so only other branches' sales
        ' appear.
        Tenant = ConfigurationManager.AppSettings.[Get]("Tenant")
        ' The From date defaults to 15 days back and only narrows barcode searches.
        DTP_From.Text = Today.AddDays(-15)
        P_Return.Visible = False
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        Try
            If T_Barcode.Text = "" And T_Invoice_Number.Text = "" Then
                MsgBox("Invoice# or Barcode are mandatory")
            Else
                ' The invoice number wins when both boxes are filled; the barcode query runs only
                ' when the invoice box is empty.
                If T_Invoice_Number.Text <> "" Then
                    ' Two result sets are joined. GOLD STOCK rows report cost as (cost price plus
                    ' cost per gram) times gold weight, e.g. (10 + 2) x 5 = 60, while STOCK rows
                    ' report the stored cost price. Orders and details are matched on equal entry
                    ' date and tenant, deleted rows are skipped, and there is no date filter.
                    sql = "select  Od.Tenant,od.Ref_Number,C.Name,o.I_ID as [Invoice#],O.O_Date as [Date],Description, od.Final_Price,Weight_Gold,((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold) as [CostPrice],Stock_Type   from Solvator_Order_Main O, Solvator_Order_Details OD,Solvator_Clients C where  C.ID=O.C_ID and Stock_Type='GOLD STOCK' and  OD.Entry_Date=O.O_Date and o.I_ID=@Invoice_Number and od.delete_flag='0' and o.delete_flag='0' and o.Tenant=od.Tenant and o.Tenant=C.Tenant and od.Tenant <> @Tenant union all  select Od.Tenant,od.Ref_Number,C.Name,o.I_ID ,O.O_Date ,Description,od.Final_Price,Weight_Gold,od.Cost_price,Stock_Type  from Solvator_Order_Main O, Solvator_Order_Details OD,Solvator_Clients C where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.delete_flag='0'  and Stock_Type='STOCK'  and o.delete_flag='0' and o.I_ID=@Invoice_Number  and o.Tenant=od.Tenant and o.Tenant=C.Tenant and od.Tenant <> @Tenant "
                Else
                    If T_Barcode.Text <> "" Then
                        ' Same shape as the invoice query, but it matches the barcode against the
                        ' detail's reference number and limits entry dates to the picked range.
                        sql = "select  Od.Tenant,od.Ref_Number,C.Name,o.I_ID as [Invoice#],O.O_Date as [Date],Description, od.Final_Price,Weight_Gold,((od.Cost_price+od.Cost_Price_Gram) * od.Weight_Gold) as [CostPrice],Stock_Type   from Solvator_Order_Main O, Solvator_Order_Details OD,Solvator_Clients C where  C.ID=O.C_ID and Stock_Type='GOLD STOCK' and  OD.Entry_Date=O.O_Date  and Od.Entry_Date between @Date_From and @Date_To and od.Ref_Number=@Barcode and od.delete_flag='0' and o.delete_flag='0' and o.Tenant=od.Tenant and o.Tenant=C.Tenant and od.Tenant <> @Tenant union all select  Od.Tenant,od.Ref_Number,C.Name,o.I_ID ,O.O_Date ,Description,od.Final_Price,Weight_Gold,od.Cost_price,Stock_Type  from Solvator_Order_Main O, Solvator_Order_Details OD,Solvator_Clients C where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.delete_flag='0' and Od.Entry_Date between @Date_From and @Date_To and Stock_Type='STOCK'  and o.delete_flag='0' and od.Ref_Number=@Barcode and o.Tenant=od.Tenant and o.Tenant=C.Tenant  and od.Tenant <> @Tenant"
                    End If
                End If

                cmd = New SqlCommand(sql, Con2)
                ' Both parameters are always added; each query uses only the ones it names.
                cmd.Parameters.AddWithValue("@Invoice_Number", T_Invoice_Number.Text)
                cmd.Parameters.AddWithValue("@Barcode", T_Barcode.Text)
                ' The dates are sent as dates, from the start of the From day to the last second of
                ' the To day, so the range covers both whole days.
                cmd.Parameters.AddWithValue("@Date_From", DTP_From.Value.Date)
                cmd.Parameters.AddWithValue("@Date_To", DTP_To.Value.Date.AddDays(1).AddSeconds(-1))
                ' A missing Tenant setting is sent as an empty string, which then excludes only
                ' rows with an empty tenant.
                cmd.Parameters.AddWithValue("@Tenant", If(Tenant, ""))
                adp = New SqlDataAdapter(cmd)
                Dim table As DataTable = New DataTable()
                Con2.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(table)
                Con2.Close()
                DG.DataSource = table
                ' Clearing the first row's selection keeps any row from looking chosen before the
                ' user clicks one.
                DG.Rows(0).Selected = False
            End If
        Catch ex As Exception
            ' Any search failure is reported as a connection problem, and closing the cloud
            ' connection has its own error swallowed in case it never opened.
            MsgBox("Check Your Connection")
            Try
                Con2.Close()
            Catch ex1 As Exception

            End Try
        End Try
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicking the last grid row does nothing.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            ' The grid indices run one past the query's column order, with the tenant read from
            ' column 1 through the stock type at column 10, so they rely on one grid column ahead
            ' of the bound ones.
            T_Branch.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
            I_ID = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString()
            T_Barcode_Sold.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString()
            T_Sold_Price.Text = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString()
            Weight_Gold = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString()
            Cost_Price = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString()
            Description = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString()
            ' The new price starts at the sold price with no discount.
            T_New_Price.Text = T_Sold_Price.Text
            T_Item_Discount.Text = "0"
            Stock_Type = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString()
            P_Return.Visible = True
        End If
    End Sub

    Private Sub P_Return_Paint(sender As Object, e As PaintEventArgs) Handles P_Return.Paint

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub T_New_Price_TextChanged(sender As Object, e As EventArgs) Handles T_New_Price.TextChanged
        Try
            If Check_Trigger = "1" Then
                ' Discount percent = (sold - new) divided by 1% of sold, rounded to 2 places: sold
                ' 200 and new 150 give 50 / 2 = 25. The text is converted implicitly, so
                ' non-numeric text throws and the catch sets the discount to 0.
                T_Item_Discount.Text = Math.Round(((T_Sold_Price.Text - T_New_Price.Text) / (0.01 * T_Sold_Price.Text)), 2)
                ' With a sold price of 0 and a positive new price the division gives negative
                ' infinity, which is shown as 0 instead.
                If T_Item_Discount.Text = "-Infinity" Then
                    T_Item_Discount.Text = "0"
                End If
            End If
        Catch ex As Exception
            T_Item_Discount.Text = "0"
        End Try
    End Sub

    Private Sub T_Item_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Discount.KeyPress
        If (e.KeyChar <> ChrW(Keys.Back)) Then
            If Char.IsNumber(e.KeyChar) Then
                ' The typed digit takes the place of any selected text at the caret before checking.
                ' For example, "10" then "5" gives 105, which is rejected. Backspace is always
                ' allowed.
                If CDbl(T_Item_Discount.Text.Remove(T_Item_Discount.SelectionStart, T_Item_Discount.SelectionLength).Insert(T_Item_Discount.SelectionStart, e.KeyChar.ToString())) <= 100 Then
                    e.Handled = False
                    ' A digit typed into the discount box lets the discount's TextChanged
                    ' recompute the new price.
                    Check_Stop_Discount = "0"
                Else
                    e.Handled = True
                End If
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub T_New_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_New_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            ' Typing in the price box stops discount changes from rewriting the price and lets
            ' price changes recompute the discount. Any other key, a decimal point included, is
            ' rejected, so prices can only be typed as whole numbers.
            Check_Stop_Discount = "1"
            If Asc(e.KeyChar) = Keys.Delete Then
                Check_Trigger = "0"
                e.Handled = False
            Else
                Check_Trigger = "1"
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub T_Item_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Item_Discount.TextChanged
        Try
            If Check_Stop_Discount = "0" Then
                ' New price = sold - sold x 1% x discount: sold 200 with discount 25 gives 200 -
                ' 50 = 150. An empty or non-numeric discount makes the conversion throw, and the
                ' price falls back to the sold price.
                T_New_Price.Text = (T_Sold_Price.Text) - ((T_Sold_Price.Text) * (0.01) * (T_Item_Discount.Text))
            End If
        Catch ex As Exception
            T_New_Price.Text = T_Sold_Price.Text
        End Try
    End Sub

    Private Sub B_Cancel_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        Try
            P_Return.Visible = False
            T_Sold_Price.Clear()
            T_Client_Name.Text = ""
            ' Clearing Client_ID means a client must be supplied again before another submit.
            Client_ID = ""
            T_New_Price.Clear()
            T_Item_Discount.Clear()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Msg, Style, Response, MyString
        Msg = "Are you sure you want to Submit the return ?"   ' Define message.
        Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        ' Display message.
        Response = MsgBox(Msg, Style, "Confirm  !")
        If Response = vbYes Then    ' User chose Yes.
            ' The checks run only after the user confirms; an empty client or price stops before
            ' anything is written.
            If Client_ID = "" Then
                MsgBox("Client Selection is Mandatory")
            ElseIf T_New_Price.Text = "" Then
                MsgBox("Price is Mandatory")
            Else
                Try
                    ' On failure the form stays open, so the user can retry.
                    Return_Submit()
                Catch ex As Exception
                    MsgBox("Return could not be completed")
                    Exit Sub
                End Try
                MsgBox("Return Successfully Completed")
                Me.Close()
            End If
        End If
    End Sub

    Public Sub Return_Submit()
        ' This timestamp text is stored on the header and detail rows. Later it is used, together
        ' with return number 0, to find those same rows for renumbering.
        Dim Entry_Date As String = Now()
        con.Open()
        Dim tran As SqlTransaction = Nothing
        Try
        tran = con.BeginTransaction()
        ' The rows are inserted with return number 0 and renumbered below once the next number is
        ' known. The table lock taken by this insert is held until the commit, so other terminals
        ' wait here and then take the next number.
        sql = " Insert Into Order_Return WITH (TABLOCKX) ( Return_number,Invoice_number,Entry_Date,Employee,Branch) values ('0',@I_ID,@Entry_Date ,@Employee,@Branch)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@I_ID", If(I_ID, ""))
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Branch", T_Branch.Text)
        ' All statements run in one transaction on one open connection. An exception stops the
        ' sequence, rolls back the earlier writes and propagates to the caller.
        cmd.Transaction = tran
        cmd.ExecuteNonQuery()
        ' The detail records one unit whose total equals the sold price. Its description is
        ' prefixed with the source branch, and the stock id and order-detail id are fixed at 0.
        sql = " Insert Into Order_Return_Details ( Weight_Gold,Delete_Flag,Return_Number,Invoice_number,Entry_Date,Description,Price,Qty,Total_Price,Item_Discount,Final_Price,Total_Cost,Stock_ID,Employee,od_id) values (@Weight_Gold,'0','0',@I_ID,@Entry_Date,@Description,@Price, N'1',@Price,@Item_Discount,@Final_Price,@Total_Cost,N'0', @Employee,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Weight_Gold", If(Weight_Gold, ""))
        cmd.Parameters.AddWithValue("@I_ID", If(I_ID, ""))
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Parameters.AddWithValue("@Description", "Branch " & T_Branch.Text & "-" & Description)
        cmd.Parameters.AddWithValue("@Price", T_Sold_Price.Text)
        cmd.Parameters.AddWithValue("@Item_Discount", T_Item_Discount.Text)
        cmd.Parameters.AddWithValue("@Final_Price", T_New_Price.Text)
        cmd.Parameters.AddWithValue("@Total_Cost", If(Cost_Price, ""))
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Transaction = tran
        cmd.ExecuteNonQuery()
        '==================get
        sql = " select max(Return_number)  from Order_Return "
        ' The new number is the highest return number plus one, read inside the same transaction,
        ' with the scratch grid DG_TEMP used to pull the single value. A maximum of 41 yields 42;
        ' an empty result is treated as 1 and so yields 2.
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim table As DataTable = New DataTable()
        cmd.Transaction = tran
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table)
        DG_TEMP.DataSource = table
        Return_Number = DG_TEMP.Item(0, 0).Value.ToString()
        If Return_Number = "" Then
            Return_Number = "1"
        End If
        Return_Number = CInt(Return_Number) + 1
        '=============update_return_head
        sql = "Update Order_Return set Return_number=@Return_Number,Modified_By=@Modified_By,Total=@Total,C_ID=@C_ID where Entry_Date=@Entry_Date and Return_number='0'"

        ' The header and detail updates find the rows inserted above by the saved Entry_Date text
        ' and return number 0. The header takes the new price as its total, plus the client id and
        ' the upper-cased user.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Return_Number", Return_Number)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
        cmd.Parameters.AddWithValue("@Total", T_New_Price.Text)
        cmd.Parameters.AddWithValue("@C_ID", If(Client_ID, ""))
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Transaction = tran
        cmd.ExecuteNonQuery()
        '=============update_return_Detail
        sql = "Update Order_Return_Details set  Stock_Type=@Stock_Type, ref_Number=@Ref_Number, Return_number=@Return_Number where Entry_Date=@Entry_Date and Return_number='0'"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Stock_Type", If(Stock_Type, ""))
        ' The reference number is the sold item's barcode copied from the chosen grid row.
        cmd.Parameters.AddWithValue("@Ref_Number", T_Barcode_Sold.Text)
        cmd.Parameters.AddWithValue("@Return_Number", Return_Number)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Transaction = tran
        cmd.ExecuteNonQuery()
        '================================Get_Balance
        sql = "Select account_balance from clients where id=@C_ID"
        ' The balance is read before it is changed, so the statement can record both sides: a
        ' balance of 1000 and a new price of 150 give 850 after.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(Client_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim table1 As DataTable = New DataTable()
        cmd.Transaction = tran
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table1)
        DG_TEMP.DataSource = table1
        Balance_Before = DG_TEMP.Item(0, 0).Value.ToString()
        Balance_After = CDbl(Balance_Before) - CDbl(T_New_Price.Text)
        ' The statement line credits the new price with a zero debit and links to the return
        ' through R_ID. Its date is a fresh Now(), not the header's Entry_Date.
        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,@Reference ,@C_ID,@R_ID,'5')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now()))
        cmd.Parameters.AddWithValue("@Credit", T_New_Price.Text)
        cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
        cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
        cmd.Parameters.AddWithValue("@Reference", "INV RETURN BRANCH " & T_Branch.Text)
        cmd.Parameters.AddWithValue("@C_ID", If(Client_ID, ""))
        cmd.Parameters.AddWithValue("@R_ID", Return_Number)
        cmd.Transaction = tran
        cmd.ExecuteNonQuery()
        sql = " Update Clients Set Last_Transaction =@Last_Transaction ,  Account_Balance = Account_Balance - @Amount where ID=@C_ID"

        ' The balance is reduced in SQL by the same amount the statement used. It matches
        ' Balance_After as long as nothing else changed the balance after it was read.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Last_Transaction", CStr(Now()))
        cmd.Parameters.AddWithValue("@Amount", T_New_Price.Text)
        cmd.Parameters.AddWithValue("@C_ID", If(Client_ID, ""))
        cmd.Transaction = tran
        cmd.ExecuteNonQuery()
        tran.Commit()
        Catch ex As Exception
            ' tran is Nothing only when BeginTransaction itself failed, and then there is nothing
            ' to roll back.
            If tran IsNot Nothing Then
                tran.Rollback()
            End If
            Throw
        Finally
            ' The connection closes on both paths, so each submit opens it afresh.
            con.Close()
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The lookup form is told which screen asked through its Receiver value.
        Frm_LookUp.Receiver = "Return Cloud Item"
        Frm_LookUp.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim Msg, Style, Response, MyString
        Msg = "Are you sure you want to Submit the return ?"   ' Define message.
        Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
        ' Display message.
        Response = MsgBox(Msg, Style, "Confirm  !")
        If Response = vbYes Then    ' User chose Yes.
            If Client_ID = "" Then
                MsgBox("Client Selection is Mandatory")
            ElseIf T_New_Price.Text = "" Then
                MsgBox("Price is Mandatory")
            Else
                Try
                    Return_Submit()
                Catch ex As Exception
                    MsgBox("Return could not be completed")
                    Exit Sub
                End Try
                ' After the return is saved, a new sales order opens for the same client with the
                ' return value entered as a negative gold purchase: a new price of 150 shows as
                ' -150. All of its values are set before Show is called.
                Frm_Operations_Sales_Order.Skip = "999"
                Frm_Operations_Sales_Order.Receiver = "New Order"
                Frm_Operations_Sales_Order.C_ID = Client_ID
                Frm_Operations_Sales_Order.T_Client_Name.Text = T_Client_Name.Text
                Frm_Operations_Sales_Order.T_Gold_Purchase.Text = CDbl(T_New_Price.Text) * -1
                Frm_Operations_Sales_Order.L_Gold_Purchase.Text = "Order Return"
                Frm_Operations_Sales_Order.Order_Return_Flag = "1"
                Frm_Operations_Sales_Order.Show()
                MsgBox("Return Successfully Completed")
                Me.Close()
            End If
        End If
    End Sub
End Class
