Imports System.Configuration
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Special_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the product list from Setup_Products and the service types from Setup_Type_Service.
    ''' </summary>
    Sub load_drop_down_lists()
        CB_Product.Items.Clear()
        For Each row As DataRow In Read_Table(" select Product FROM Setup_Products ").Rows
            CB_Product.Items.Add(row(0).ToString)
        Next
        CB_Type_Of_Service.Items.Clear()
        For Each row As DataRow In Read_Table(" select Type_Service FROM Setup_Type_Service ").Rows
            CB_Type_Of_Service.Items.Add(row(0).ToString)
        Next
    End Sub

    ''' <summary>Runs a query, its parameters given as name and value pairs, and returns its rows.</summary>
    Function Read_Table(Query As String, ParamArray Values As Object()) As DataTable
        sql = Query
        cmd = New SqlCommand(sql, con)
        ' Values come in pairs: a parameter name, then its value.
        For i = 0 To Values.Length - 1 Step 2
            cmd.Parameters.AddWithValue(Values(i), Values(i + 1))
        Next
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.Fill(dt)
        con.Close()
        Return dt
    End Function

    ''' <summary>
    ''' Opens a pending order from the list. B_Search calls it with Nothing when its search finds a
    ''' single order, which is then row 0. Column 1 is the order ID, since column 0 is the Select
    ''' button.
    ''' </summary>
    Private Sub DG_Products_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Products.CellContentClick
        Dim Row As Integer = If(e Is Nothing, 0, e.RowIndex)
        ' The last row is the grid's empty new-row line.
        If Row < 0 Or Row = DG_Products.RowCount - 1 Then Exit Sub
        P_ID = DG_Products.Item(1, Row).Value.ToString
        Show_Page(TP_Details, TP_Summary)
        Load_Product_Main()
        Load_Product_Details()
        ' A saved order keeps its down payment; its other details stay open to change.
        B_Create_Product.Visible = False
        T_Down_Payment.Enabled = False
        P_Details.Enabled = True
        P_Product.Visible = True
        P_Product_Totals.Visible = True
        ' Only access right "2" may delete a whole order.
        B_Delete_Product.Visible = Frm_Login.T_Access_Right.Text = "2"
    End Sub

    Sub Load_Product_Main()
        Dim Row As DataRow = Read_Table(" select Client_ID, Product, Ref_Number, Qty, Description, Image, Status, Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional, " &
            " Weight_Gold, Weight_Diamond, Total_Selling_Price, Estimated_Weight, Estimated_Selling_Price, DownPayment, Entry_Date, C.Name, C.Mobile " &
            " FROM Product p, Clients C where C.id=p.Client_ID and P.ID=@P_ID and p.delete_Flag='0' ", "@P_ID", P_ID).Rows(0)
        Client_Id = Row("Client_ID").ToString
        T_Client_Name.Text = Row("Name").ToString
        Mobile = Row("Mobile").ToString
        Entry_Date = Row("Entry_Date").ToString
        CB_Product.Text = Row("Product").ToString
        T_Ref_Number.Text = Row("Ref_Number").ToString
        T_QTY.Text = Row("Qty").ToString
        T_Description.Text = Row("Description").ToString
        T_Estimated_Weight.Text = Row("Estimated_Weight").ToString
        T_Estimated_Selling_Price.Text = Row("Estimated_Selling_Price").ToString
        T_Down_Payment.Text = Row("DownPayment").ToString
        CB_Product_Status.Text = Row("Status").ToString
        T_Cost_Price_Labor.Text = Row("Cost_Price_Labor").ToString
        T_Cost_Price_Diamonds.Text = Row("Cost_Price_Diamonds").ToString
        T_Cost_Price_Stones.Text = Row("Cost_Price_Stones").ToString
        T_Additional_Cost.Text = Row("Cost_Price_Additional").ToString
        T_Weight_Gold.Text = Row("Weight_Gold").ToString
        T_Weight_Diamonds.Text = Row("Weight_Diamond").ToString
        T_Total_Selling_Price.Text = Row("Total_Selling_Price").ToString

        File_Name = Row("Image").ToString
        If File_Name <> "" Then
            ' The image sits in the order's own folder, e.g. the setting plus "312\ring.jpg".
            Directory = ConfigurationManager.AppSettings.Get("Special_Order_Directory") & P_ID & "\" & File_Name
            Dim Old_Image As Image = PB_Gallery1.BackgroundImage
            PB_Gallery1.BackgroundImage = Load_Image(Directory)
            If Old_Image IsNot Nothing Then Old_Image.Dispose()
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
        Else
            PB_Gallery1.BackgroundImage = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Lists the order's supplier lines. Their columns must keep the order that
    ''' DG_Product_Details_CellContentClick and B_Update read: the line ID at 1, Weight_Before at 5,
    ''' Status at 6 and S_ID at 12. Labour lines' costs make the labour cost, the others' the
    ''' additional cost, and the last finished line's weight after is the piece's gold weight.
    ''' </summary>
    Sub Load_Product_Details()
        Dim DT = Read_Table(" select p.ID,S.Name, Type_Service, Start_Date, Weight_Before, Status, Weight_After, Supplier_USD,Supplier_Gold,Item_Cost_Price, Finish_Date,p.S_ID" &
            " from Product_Details P, Suppliers S where s.id=p.S_ID and P_ID=@P_ID and p.delete_Flag='0' order by p.id asc", "@P_ID", P_ID)
        DG_Product_Details.DataSource = DT
        T_Cost_Price_Labor.Text = "0"
        T_Additional_Cost.Text = "0"
        For Each Line As DataRow In DT.Rows
            If Line("Type_Service").ToString = "Labor" Then
                T_Cost_Price_Labor.Text = CDbl(T_Cost_Price_Labor.Text) + CDbl(Line("Item_Cost_Price"))
            Else
                T_Additional_Cost.Text = CDbl(T_Additional_Cost.Text) + CDbl(Line("Item_Cost_Price"))
            End If
            If Line("Status").ToString = "Finished" Then T_Weight_Gold.Text = Line("Weight_After").ToString
        Next
    End Sub

    Private Sub B_New_Click(sender As Object, e As EventArgs) Handles B_New.Click
        Show_Page(TP_Details, TP_Summary)
        Clear_Boxes()
        Load_Next_Ref()
        Frm_LookUp.Receiver = "Client Production"
        Frm_LookUp.Show()
    End Sub

    Sub Clear_Boxes()
        Client_Id = ""
        T_Client_Name.Text = "Select Client"
        CB_Product.Text = ""
        T_Description.Clear()
        T_QTY.Text = "1"
        T_Estimated_Weight.Clear()
        T_Estimated_Selling_Price.Clear()
        T_Down_Payment.Clear()
        T_Down_Payment.Enabled = True
        File_Name = ""
        PB_Gallery1.BackgroundImage = Nothing
        S_ID = ""
        T_Supplier_Name.Text = "Select Supplier"
        DG_Product_Details.DataSource = Nothing
        T_Cost_Price_Diamonds.Clear()
        T_Cost_Price_Stones.Clear()
        T_Weight_Gold.Clear()
        T_Weight_Diamonds.Clear()
        T_Total_Selling_Price.Clear()
        CB_Product_Status.Text = ""
        B_Delete_Product.Visible = False
    End Sub

    ''' <summary>
    ''' Special orders are numbered "SO" plus the highest Ref so far plus one; the first is SO101.
    ''' </summary>
    Sub Load_Next_Ref()
        Dim Max_Ref = Read_Table(" select Max(ref) FROM Product where Prefix='SO' ").Rows(0)(0).ToString
        Next_Ref = If(Max_Ref = "", "101", CStr(CInt(Max_Ref) + 1))
        T_Ref_Number.Text = "SO" & Next_Ref
        P_Details.Enabled = True
    End Sub

    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        P_Product_Details.Visible = False
        P_Product.Visible = False
        P_Details.Enabled = False
        B_Create_Product.Visible = True
        Show_Page(TP_Summary, TP_Details)
        Load_Pending_Products()
    End Sub

    ''' <summary>
    ''' The form shows one of its two pages at a time. The page is selected before the other is
    ''' removed: removing the selected first page leaves Mono's tab control showing no page.
    ''' </summary>
    Sub Show_Page(Page As TabPage, Other As TabPage)
        TC_Production.Controls.Add(Page)
        TC_Production.SelectTab(Page)
        TC_Production.Controls.Remove(Other)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Frm_LookUp.Receiver = "Supplier Production"
        Frm_LookUp.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Frm_LookUp.Receiver = "Client Production"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Directory keeps the chosen file's full path and File_Name its name; Create_Image_Special_Order
    ''' copies it into the order's folder when the order is saved.
    ''' </summary>
    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles B_Upload_Image.Click
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Directory = OpenFileDialog1.FileName
        File_Name = OpenFileDialog1.SafeFileName
        PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
        PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
    End Sub

    ''' <summary>
    ''' Adds a pending line for the supplier chosen with Button3: the service, its start date and
    ''' the weight handed over. Its amounts are filled in later with B_Update.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If S_ID = "" Then
            MsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
        ElseIf CB_Type_Of_Service.Text = "" Then
            MsgBox("Type Of Service is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Weight_Before.Text = "" Then
            MsgBox("Weight Before is mandatory", MsgBoxStyle.Information, "")
        Else
            sql = "Insert into Product_Details (Product,Description,Type,P_ID,S_ID,Type_Service,Start_Date,Weight_Before,Status, " &
                "Supplier_USD,Supplier_Gold,Item_Cost_Price,Item_Selling_Price,Delete_Flag) " &
                "values ( @Product,@Description,'Special Order',@P_ID,@S_ID,@Type_Service,@Start_Date,@Weight_Before,'Pending','0','0','0','0','0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Product", CB_Product.Text)
            cmd.Parameters.AddWithValue("@Description", T_Description.Text)
            cmd.Parameters.AddWithValue("@P_ID", P_ID)
            cmd.Parameters.AddWithValue("@S_ID", S_ID)
            cmd.Parameters.AddWithValue("@Type_Service", CB_Type_Of_Service.Text)
            cmd.Parameters.AddWithValue("@Start_Date", CStr(DTP_Start_Date.Value))
            cmd.Parameters.AddWithValue("@Weight_Before", T_Weight_Before.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            S_ID = ""
            T_Supplier_Name.Text = "Select Supplier"
            CB_Type_Of_Service.Text = ""
            T_Weight_Before.Clear()
            Load_Product_Details()
        End If
    End Sub

    ''' <summary>
    ''' Saves the selected line's weight after and what its supplier charges. A finished line also
    ''' gets its finish time and loss, the weight before less the weight after. The supplier's
    ''' account moves by the change from the amounts the line was opened with; a return charges
    ''' the amounts back.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        If T_Weight_After.Text = "" Then
            MsgBox("Weight After is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If
        If T_Supplier_USD.Text = "" Then T_Supplier_USD.Text = "0"
        If T_Supplier_Gold.Text = "" Then T_Supplier_Gold.Text = "0"
        If CB_Return.Checked Then
            ' Each change recomputes the item cost price, which then turns negative too.
            T_Supplier_Gold.Text = CDbl(T_Supplier_Gold.Text) * -1
            T_Supplier_USD.Text = CDbl(T_Supplier_USD.Text) * -1
        End If
        If T_Item_Cost_Price.Text = "" Then T_Item_Cost_Price.Text = "0"

        sql = "Update Product_details set Weight_After=@Weight_After, Supplier_USD=@Supplier_USD,Supplier_Gold=@Supplier_Gold,Item_Cost_Price=@Item_Cost_Price"
        If CB_Status.Text <> "Pending" Then
            sql &= ", Status='Finished',Finish_Date=@Finish_Date,Loss=@Loss"
        End If
        cmd = New SqlCommand(sql & " where id=@PD_ID", con)
        cmd.Parameters.AddWithValue("@Weight_After", T_Weight_After.Text)
        cmd.Parameters.AddWithValue("@Supplier_USD", T_Supplier_USD.Text)
        cmd.Parameters.AddWithValue("@Supplier_Gold", T_Supplier_Gold.Text)
        cmd.Parameters.AddWithValue("@Item_Cost_Price", T_Item_Cost_Price.Text)
        cmd.Parameters.AddWithValue("@Finish_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Loss", CDbl(DG_Product_Details.Item(5, DG_Product_Details.SelectedRows(0).Index).Value.ToString) - CDbl(T_Weight_After.Text))
        cmd.Parameters.AddWithValue("@PD_ID", PD_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Supplier_Statement_Entry(CDbl(T_Supplier_USD.Text) - CDbl(Supplier_USD_Before), CDbl(T_Supplier_Gold.Text) - CDbl(Supplier_Gold_Before), "PRODUCTION", False)
        Load_Product_Details()
        P_Product_Details.Visible = False
    End Sub

    ''' <summary>Deletes the selected line and takes its amounts back off its supplier's account.</summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        If MsgBox("Are you sure you want to Delete the Selected Entry ?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Confirm Delete !") <> MsgBoxResult.Yes Then Exit Sub
        sql = " update Product_details set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date where id=@PD_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@PD_ID", PD_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Supplier_Statement_Entry(CDbl(Supplier_USD_Before), CDbl(Supplier_Gold_Before), "PRODUCTION DELETE", True)
        Load_Product_Details()
        P_Product_Details.Visible = False
    End Sub

    ''' <summary>Deletes the whole order and takes each line's amounts back off its supplier's account.</summary>
    Private Sub B_Delete_Product_Click(sender As Object, e As EventArgs) Handles B_Delete_Product.Click
        If MsgBox("Are you sure you want to Delete the Product along with its details ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !") <> vbYes Then Exit Sub
        sql = " update Product set delete_Flag='1',delete_user=@User,delete_date=@Delete_Date where id=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@ID", P_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        For Each Line As DataRow In CType(DG_Product_Details.DataSource, DataTable).Rows
            S_ID = Line("S_ID").ToString
            Supplier_Statement_Entry(CDbl(Line("Supplier_USD")), CDbl(Line("Supplier_Gold")), "SO DELETE", True)
        Next
        B_Back_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Writes a line of supplier S_ID's statement for this order and moves the supplier's
    ''' balances by it: a credit, what the shop owes for the work, raises them and a debit lowers
    ''' them. For example, a balance of 200 USD with a credit of 50 becomes 250. Nothing is written
    ''' when both amounts are 0.
    ''' </summary>
    Sub Supplier_Statement_Entry(USD As Double, Gold As Double, Reference As String, Debit As Boolean)
        If USD = 0 And Gold = 0 Then Exit Sub
        Dim Balances As DataRow = Read_Table(" select account_balance,Account_Balance_Gold from Suppliers where ID=@S_ID", "@S_ID", S_ID).Rows(0)
        Supplier_Balance_USD_Before = Balances(0).ToString
        Supplier_Balance_Gold_Before = Balances(1).ToString
        Dim Sign As Integer = If(Debit, -1, 1)
        Supplier_Balance_USD_After = CDbl(Supplier_Balance_USD_Before) + Sign * USD
        Supplier_Balance_Gold_After = CDbl(Supplier_Balance_Gold_Before) + Sign * Gold

        sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,Balance_After_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) " &
            "values (@Entry_Date,@Debit_Dollar,@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,@Debit_Grams,@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,@Reference,@S_ID,@R_ID,'2')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Debit_Dollar", If(Debit, USD, 0))
        cmd.Parameters.AddWithValue("@Credit_Dollar", If(Debit, 0, USD))
        cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_USD_Before)
        cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_USD_After)
        cmd.Parameters.AddWithValue("@Debit_Grams", If(Debit, Gold, 0))
        cmd.Parameters.AddWithValue("@Credit_Grams", If(Debit, 0, Gold))
        cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Gold_Before)
        cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_Gold_After)
        cmd.Parameters.AddWithValue("@Reference", Reference)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        cmd.Parameters.AddWithValue("@R_ID", P_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = " Update Suppliers set Account_Balance=@Account_Balance, Account_Balance_Gold=@Account_Balance_Gold where ID=@S_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Account_Balance", Supplier_Balance_USD_After)
        cmd.Parameters.AddWithValue("@Account_Balance_Gold", Supplier_Balance_Gold_After)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
    End Sub

    ''' <summary>
    ''' Saves the order's costs, price and status. The checks stop at the first one missing.
    ''' </summary>
    Private Sub B_Sell_Product_Click(sender As Object, e As EventArgs) Handles B_Sell_Product.Click
        If MsgBox("Are you sure you want to Update the Product Entry ?", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "Confirm Update !") <> MsgBoxResult.Yes Then Exit Sub
        ' The grid's only row is then its empty new-row line.
        If DG_Product_Details.RowCount = 1 Then
            MsgBox("Product Details are Mandatory", MsgBoxStyle.Information)
        ElseIf CB_Product_Status.Text = "" Then
            MsgBox("Product Status Is Mandatory", MsgBoxStyle.Information)
        ElseIf T_Total_Selling_Price.Text = "" Then
            MsgBox("Selling Price Is Mandatory", MsgBoxStyle.Information)
        Else
            Update_Product()
        End If
    End Sub

    ''' <summary>
    ''' A finished order is sold: its price is charged to the client's account, its price ticket
    ''' printed and, when ticked, the client told by SMS.
    ''' </summary>
    Sub Update_Product()
        For Each Box In {T_Cost_Price_Labor, T_Cost_Price_Diamonds, T_Cost_Price_Stones, T_Additional_Cost, T_Weight_Diamonds, T_Weight_Gold}
            If Box.Text = "" Then Box.Text = "0"
        Next
        sql = " Update Product set Description=@Description,Product =@Product, QTY=@QTY, Cost_Price_Labor=@Cost_Price_Labor, Cost_Price_Diamonds=@Cost_Price_Diamonds,Cost_Price_Stones=@Cost_Price_Stones,Cost_Price_Additional=@Cost_Price_Additional, Total_Cost_Price =@Total_Cost_Price, Total_Selling_Price=@Total_Selling_Price, Last_Modified=@Last_Modified,Last_Modified_by=@User , Weight_Gold=@Weight_Gold  ,Weight_Diamond=@Weight_Diamond, Image =@Image,Status=@Status,Counter=@Counter where id= @ID"
        cmd = New SqlCommand(sql, con)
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
        cmd.Parameters.AddWithValue("@ID", P_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' An image loaded from the order's folder is already in place; only a newly chosen one is
        ' copied there.
        If File_Name <> "" And Directory <> ConfigurationManager.AppSettings.Get("Special_Order_Directory") & P_ID & "\" & File_Name Then
            Create_Image_Special_Order()
        End If

        If CB_Product_Status.Text = "Finished" Then
            Save_Client()
            If CB_Send_SMS.Checked Then Send_SMS_To_Client()
        End If
        B_Back_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Charges the selling price to the client: a balance of 120 and a price of 30 give 150 on the
    ''' statement and the account. Then prints the price ticket with the new balance.
    ''' </summary>
    Sub Save_Client()
        Balance_Before = Read_Table("Select Account_balance from clients where id=@ID", "@ID", Client_Id).Rows(0)(0).ToString
        Balance_After = CDbl(Balance_Before) + CDbl(T_Total_Selling_Price.Text)

        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Special Order',@C_ID,@R_ID,'2')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Debit", T_Total_Selling_Price.Text)
        cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
        cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
        cmd.Parameters.AddWithValue("@C_ID", Client_Id)
        cmd.Parameters.AddWithValue("@R_ID", P_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = " Update Clients Set Last_Transaction =@Last_Transaction ,  Account_Balance = Account_Balance +@Total where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Last_Transaction", CStr(Now))
        cmd.Parameters.AddWithValue("@Total", CDbl(T_Total_Selling_Price.Text))
        cmd.Parameters.AddWithValue("@ID", Client_Id)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Print_Special_Order_Price()
    End Sub

    ''' <summary>
    ''' Sends the "SMS_Body_Special_Order" text with the price and balance to a Lebanese mobile:
    ''' "03123456" goes to 9613123456 and "71234567" to 96171234567; other numbers get no SMS. A
    ''' failed send never stops the sale.
    ''' </summary>
    Sub Send_SMS_To_Client()
        Try
            Dim Last_Bulk_ID = Read_Table(" select max(Bulk_ID) from Bulk_SMS_Details ").Rows(0)(0).ToString
            Bulk_ID = If(Last_Bulk_ID = "", "1", CStr(CInt(Last_Bulk_ID) + 1))
            Dim SMS_Mobile As String
            If Mobile.StartsWith("03") And Mobile.Length = 8 Then
                SMS_Mobile = "961" & Mobile.Substring(1, 7)
            ElseIf (Mobile.StartsWith("7") Or Mobile.StartsWith("8")) And Mobile.Length = 8 Then
                SMS_Mobile = "961" & Mobile
            Else
                Exit Sub
            End If
            Message_Body = "Dear " & T_Client_Name.Text & " " & SMS_BODY & ". Total Charge $" & T_Total_Selling_Price.Text & ", Balance $" & Balance_After & ". " & ConfigurationManager.AppSettings.Get("Branch") & " Branch"
            Cls_Send_SMS_Broadnet.FnSendSMSType3(Bulk_ID, SMS_Mobile, Message_Body, "ShopSender")
        Catch
        End Try
    End Sub

    Private Sub CB_Product_Status_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Product_Status.SelectedIndexChanged
        ' A pending order is only saved, so its SMS box is cleared as well as hidden.
        If CB_Product_Status.Text = "Pending" Then
            B_Sell_Product.Text = "Update Main Product"
            CB_Send_SMS.Checked = False
            CB_Send_SMS.Visible = False
        ElseIf CB_Product_Status.Text = "Finished" Then
            CB_Send_SMS.Visible = True
            B_Sell_Product.Text = "Update && Sell Special Order"
        End If
    End Sub

    ''' <summary>The total cost is the diamonds, stones, labour and additional costs together.</summary>
    Sub Cal_Cost_Price() Handles T_Cost_Price_Diamonds.TextChanged, T_Cost_Price_Stones.TextChanged, T_Cost_Price_Labor.TextChanged, T_Additional_Cost.TextChanged
        ' Each blank set to "0" raises TextChanged again, and that pass finds no blank left.
        For Each Box In {T_Additional_Cost, T_Cost_Price_Diamonds, T_Cost_Price_Labor, T_Cost_Price_Stones}
            If Box.Text = "" Then Box.Text = "0"
        Next
        T_Total_Cost_Price.Text = CDbl(T_Cost_Price_Diamonds.Text) + CDbl(T_Cost_Price_Stones.Text) + CDbl(T_Cost_Price_Labor.Text) + CDbl(T_Additional_Cost.Text)
    End Sub

    ''' <summary>Weights and amounts take digits, backspace and a single decimal point.</summary>
    Private Sub Decimal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Additional_Cost.KeyPress, T_Cost_Price_Diamonds.KeyPress, T_Cost_Price_Labor.KeyPress,
            T_Cost_Price_Stones.KeyPress, T_Down_Payment.KeyPress, T_Estimated_Selling_Price.KeyPress, T_Estimated_Weight.KeyPress, T_Item_Cost_Price.KeyPress,
            T_Supplier_Gold.KeyPress, T_Supplier_USD.KeyPress, T_Weight_After.KeyPress, T_Weight_Before.KeyPress, T_Weight_Diamonds.KeyPress, T_Weight_Gold.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." And CType(sender, TextBox).Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>The selling price may also start with a minus.</summary>
    Private Sub T_Total_Selling_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Selling_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 45 Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Total_Selling_Price.Text.IndexOf(".") > -1 Then e.Handled = True
            ElseIf e.KeyChar = "-" Then
                If Len(T_Total_Selling_Price.Text) > 1 Or T_Total_Selling_Price.Text.IndexOf("-") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>The quantity takes whole numbers only.</summary>
    Private Sub T_QTY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_QTY.KeyPress
        e.Handled = Not (Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back)
    End Sub

    ''' <summary>Free text refuses the apostrophe (39).</summary>
    Private Sub Text_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress, T_Ref_Number.KeyPress
        e.Handled = Asc(e.KeyChar) = 39
    End Sub

    ''' <summary>
    ''' The product and the service type are picked from their lists, so only backspace is let
    ''' through; the status is only picked.
    ''' </summary>
    Private Sub List_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Product.KeyPress, CB_Type_Of_Service.KeyPress, CB_Product_Status.KeyPress
        e.Handled = sender Is CB_Product_Status Or Asc(e.KeyChar) <> Keys.Back
    End Sub

End Class
