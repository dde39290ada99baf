Imports System.Data.SqlClient
Imports System.Configuration

Partial Public Class Frm_Operations_PO_Gold_Silver
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the piece on the form to the order's details and to Stock under the supplier, each
    ''' with its picture, logs it in the inventory audit log, and prints its label when PRINT is
    ''' ticked. B_Add has set Total_Gold, Total_Labor, File_Name and PO_Directory before this runs.
    ''' </summary>
    Public Sub Insert_Product()
        ' The reference joins the prefix and the number, e.g. R and 101 give R101, as on the label.
        Dim Ref_Number As String = Prefix & T_Ref_Number.Text

        sql = "Insert into Purchase_Order_Details (PO_ID,Ref_Number,Weight_Gold,Loss,Labor_Cost_Price,Labor_Cost_Fixed,Qty,Total_Gold,Total_Labor,
        Labor_Selling_Price,Labor_Selling_Fixed,CT_ID,Category,Description,Stock_Type,Color,Size,Item_Type,Existing_Barcode_Flag,
        Image_File_Name,Image_File_Directory,Modified_By,Delete_Flag) Values (@PO_ID,@Ref_Number,@Weight_Gold,@Loss,@Labor_Cost_Price,
        @Labor_Cost_Fixed,@Qty,@Total_Gold,@Total_Labor,@Labor_Selling_Price,@Labor_Selling_Fixed,@CT_ID,@Category,@Description,
        @Stock_Type,@Color,@Size,'Piece',@Existing_Barcode_Flag,@Image_File_Name,@Image_File_Directory,@Modified_By,'0') ; SELECT SCOPE_IDENTITY()"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        cmd.Parameters.AddWithValue("@Ref_Number", Ref_Number)
        cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight.Text)
        cmd.Parameters.AddWithValue("@Loss", T_Loss_Percentage.Text)
        cmd.Parameters.AddWithValue("@Labor_Cost_Price", T_Labor_Cost_Price_Usd.Text)
        cmd.Parameters.AddWithValue("@Labor_Cost_Fixed", T_Labor_Cost_Price_Fixed.Text)
        cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
        cmd.Parameters.AddWithValue("@Total_Gold", Total_Gold)
        cmd.Parameters.AddWithValue("@Total_Labor", Total_Labor)
        cmd.Parameters.AddWithValue("@Labor_Selling_Price", T_Labor_Selling_Price_USD.Text)
        cmd.Parameters.AddWithValue("@Labor_Selling_Fixed", T_Labor_Selling_Price_Fixed.Text)
        cmd.Parameters.AddWithValue("@CT_ID", CT_ID)
        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
        cmd.Parameters.AddWithValue("@Size", CB_SIZE.Text)
        cmd.Parameters.AddWithValue("@Existing_Barcode_Flag", If(Existing_Barcode, ""))
        cmd.Parameters.AddWithValue("@Image_File_Name", If(File_Name, ""))
        cmd.Parameters.AddWithValue("@Image_File_Directory", PO_Directory & File_Name)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        POD_ID = CStr(cmd.ExecuteScalar())
        con.Close()
        Update_DB_IMAGE_PO()

        ' Stock holds the pieces as bought: Qty and their whole weight in the safe, the weight of
        ' one piece and its labour in the G_ columns, and the selling price Cal_Selling worked out.
        sql = "Insert into Stock (Stock_Type,Prefix,Ref,Ref_Number,S_ID,Description,C_ID,Category,Color,Size,Qty_Original,Qty,Qty_B,
        Selling_Price_USD,Weight_Gold,Weight_Gold_B,G_Weight_Gold,G_Labor_Cost_Price,G_Labor_Cost_Fixed,G_Labor_Selling_Price,
        G_Labor_Selling_Fixed,Entry_Date,Last_Modified,Last_Modified_By,Delete_Flag) Values (@Stock_Type,@Prefix,@Ref,@Ref_Number,@S_ID,
        @Description,@C_ID,@Category,@Color,@Size,@Qty,@Qty,'0',@Selling_Price_USD,@Weight_Gold,'0',@G_Weight_Gold,@G_Labor_Cost_Price,
        @G_Labor_Cost_Fixed,@G_Labor_Selling_Price,@G_Labor_Selling_Fixed,@Entry_Date,@Entry_Date,@Modified_By,'0') ; SELECT SCOPE_IDENTITY()"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@Prefix", Prefix)
        cmd.Parameters.AddWithValue("@Ref", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Ref_Number", Ref_Number)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@C_ID", CT_ID)
        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
        cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
        cmd.Parameters.AddWithValue("@Size", CB_SIZE.Text)
        cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
        cmd.Parameters.AddWithValue("@Selling_Price_USD", If(Price, ""))
        cmd.Parameters.AddWithValue("@Weight_Gold", Total_Gold)
        cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight.Text)
        cmd.Parameters.AddWithValue("@G_Labor_Cost_Price", T_Labor_Cost_Price_Usd.Text)
        cmd.Parameters.AddWithValue("@G_Labor_Cost_Fixed", T_Labor_Cost_Price_Fixed.Text)
        cmd.Parameters.AddWithValue("@G_Labor_Selling_Price", T_Labor_Selling_Price_USD.Text)
        cmd.Parameters.AddWithValue("@G_Labor_Selling_Fixed", T_Labor_Selling_Price_Fixed.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        Inventory_ID = CStr(cmd.ExecuteScalar())
        con.Close()

        ' A chosen picture is copied again into the stock item's own folder; without one the item
        ' points at the same placeholder as the order line.
        Dim Stock_Image_Directory As String = PO_Directory
        If ConfigurationManager.AppSettings.Get("Images Location") = "Local" And File_Name <> "Empty.jpg" Then
            Monture_Directory = ConfigurationManager.AppSettings.Get("Monture_Directory")
            Create_Image_Monture_Inventory()
            Stock_Image_Directory = Monture_Directory
        End If
        sql = "Update Stock set Image_File_Name=@Image_File_Name,Image_File_Directory=@Image_File_Directory where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Image_File_Name", If(File_Name, ""))
        cmd.Parameters.AddWithValue("@Image_File_Directory", Stock_Image_Directory & File_Name)
        cmd.Parameters.AddWithValue("@ID", Inventory_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Update_DB_IMAGE_Inventory()

        sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,G_Weight_Gold,Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Cost_Price,@Selling_Price,@G_Weight_Gold,'',@Employee,@Barcode,@Description,@Qty,@Entry_Date,
             'Purchase Order' ,@Weight_Gold,@Stock_Qty)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Cost_Price", T_Labor_Cost_Price_Usd.Text & "/g - " & T_Labor_Cost_Price_Fixed.Text & " Fixed")
        cmd.Parameters.AddWithValue("@Selling_Price", T_Labor_Selling_Price_USD.Text & "/g - " & T_Labor_Selling_Price_Fixed.Text & " Fixed")
        cmd.Parameters.AddWithValue("@G_Weight_Gold", T_Weight.Text)
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
        cmd.Parameters.AddWithValue("@Barcode", Ref_Number)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Qty", T_Qty.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Weight_Gold", Total_Gold)
        cmd.Parameters.AddWithValue("@Stock_Qty", T_Qty.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        If CB_PRINT.Checked Then Print_Barcode()
    End Sub

    ''' <summary>
    ''' Shows the order's totals by stock type in DG_Summary: pieces, weight, weight with its loss
    ''' and labour cost, counted as Load_Monture_Grid counts the pieces.
    ''' </summary>
    Public Sub Load_Summary()
        sql = "Select Stock_Type as [Stock Type],Sum(Qty) as [Qty],Sum(Total_Gold) as [Weight],
        Sum(Total_Gold+Total_Gold*0.01*Loss) as [Weight With Loss],Sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty)) as [Labor Cost]
        from Purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' group by Stock_Type order by Stock_Type"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.Fill(dt)
        con.Close()
        DG_Summary.DataSource = dt
    End Sub

    ''' <summary>
    ''' Settles the order with the supplier: the gold, as its 995 equivalent, and the labour cost
    ''' when ADD COST TO SUPPLIER is ticked are credited to the supplier's account, with a statement
    ''' line that carries the supplier's invoice number. The pieces are already in Stock.
    ''' </summary>
    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        ' The grid's only row is its new-item row while the order holds no piece.
        If DG.RowCount = 1 Then
            MsgBox("Add at least one item before saving", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Dim Cost As Double = 0
        If CB_Add_Cost_To_Supplier.Checked Then Cost = CDbl(T_Total_Labor_Cost_Price.Text)
        Dim Gold As Double = CDbl(T_Total_Weight_Equivalent_995.Text)

        sql = "Select Account_Balance,Account_Balance_Gold from Suppliers where ID=@S_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.Fill(dt)
        con.Close()
        Supplier_Balance_Before = Val(dt.Rows(0)(0).ToString)
        Supplier_Balance_Before_Gold = Val(dt.Rows(0)(1).ToString)
        ' For example 1000 USD and 50 g before, labour 19 and gold 7.085 g give 1019 and 57.085 g.
        Supplier_Balance_After = CDbl(Supplier_Balance_Before) + Cost
        Supplier_Balance_After_Gold = Math.Round(CDbl(Supplier_Balance_Before_Gold) + Gold, 3)

        sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Remarks,@Entry_Date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'PURCHASE ORDER',@S_ID,@R_ID,'2')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Remarks", T_Supplier_Invoice_Number.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Credit_Dollar", Cost)
        cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Supplier_Balance_Before)
        cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_After)
        cmd.Parameters.AddWithValue("@Credit_Grams", Gold)
        cmd.Parameters.AddWithValue("@Balance_Before_Grams", Supplier_Balance_Before_Gold)
        cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_After_Gold)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        cmd.Parameters.AddWithValue("@R_ID", T_PO_ID.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = " Update Suppliers set Last_Transaction=@Now, Account_Balance = @Balance_After_Dollar, Account_Balance_Gold = @Balance_After_Grams where ID=@S_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Now", CStr(Now))
        cmd.Parameters.AddWithValue("@Balance_After_Dollar", Supplier_Balance_After)
        cmd.Parameters.AddWithValue("@Balance_After_Grams", Supplier_Balance_After_Gold)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = "Update Purchase_Order set Entry_Date=@Entry_Date,Modified_By=@Modified_By where PO_ID=@PO_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", DTP_Entry_Date.Value)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Save_Flag = "1"
        MsgBox("PO# " & T_PO_ID.Text & " successfully Saved", MsgBoxStyle.Information, "")
        Me.Close()
    End Sub

    Private Sub B_Close1_Click(sender As Object, e As EventArgs) Handles B_Close1.Click
        Me.Close()
    End Sub

    Private Sub PB_Gallery1_DoubleClick(sender As Object, e As EventArgs) Handles PB_Gallery1.DoubleClick
        Try
            ' Opens the picture with the shell's default program; errors are ignored.
            Process.Start(Directory)
        Catch
        End Try
    End Sub

    Private Sub T_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ref_Number.KeyPress
        ' The reference is only set by Trigger_Category, from the category's next number.
        e.Handled = True
    End Sub

    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        ' Rejects the apostrophe (code 39) as typed input.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else : e.Handled = False
        End If
    End Sub
End Class
