Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' The detail handlers: the item loaded from the grid is updated, with a trace row of the change
''' as on the gold stock form, deleted, moved to another category, or labelled. After an update or
''' a delete the search runs again, so the grid never hands back the values as they were.
''' </summary>
Partial Public Class Frm_Operations_Stock_Maintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the cmd created last, with the parameters added to it, and returns its rows.
    ''' </summary>
    Function Fill_Table() As DataTable
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        con.Open()
        adp.Fill(Dt)
        con.Close()
        Return Dt
    End Function

    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        ' The search filters on C_ID, so the chosen category's id is looked up here.
        sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
        Dim Dt = Fill_Table()
        If Dt.Rows.Count > 0 Then C_ID = Dt.Rows(0)(0).ToString
    End Sub

    ''' <summary>
    ''' A category picked for a loaded item (category_flag 1) moves it there: it takes that
    ''' category's prefix and next ref, as a new item of it would, and B_Update saves the move.
    ''' Picking back the category it was loaded with gives it its own ref again.
    ''' </summary>
    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        If category_flag = 0 Then Exit Sub
        sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
        Dim Dt = Fill_Table()
        If Dt.Rows.Count = 0 Then Exit Sub
        C_ID = Dt.Rows(0)("ID").ToString
        Prefix = Dt.Rows(0)("Prefix").ToString
        If CB_Category.Text = Category Then
            T_Ref_Number.Text = Ref_Num
            Exit Sub
        End If
        ' The highest Ref of the prefix counts deleted rows, so a deleted number is not handed out
        ' again. With no rows numbering starts at 101.
        sql = " select Max(ref) FROM Stock where prefix =@Prefix"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Prefix", Prefix)
        Dim Max_Ref = Fill_Table().Rows(0)(0).ToString
        If Max_Ref = "" Then Next_Ref = "101" Else Next_Ref = CStr(CInt(Max_Ref) + 1)
        T_Ref_Number.Text = Prefix & Next_Ref
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Dim myMsg, myStyle, myTitle, myResponse
        myMsg = "Are you sure you want to Update the Stock Entry ?"
        ' 4 + 256 + 16 means Yes/No buttons, "No" as the default button, and the critical icon.
        myStyle = 4 + 256 + 16
        myTitle = "Confirm Update !"
        myResponse = MsgBox(myMsg, myStyle, myTitle)
        If myResponse <> vbYes Then Exit Sub

        If T_Ref_Number.Text = "" Then
            MsgBox("Ref Number Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If CB_Category.Text = "" Then
            MsgBox("Category Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Description.Text = "" Then
            MsgBox("Description Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_QTY.Text = "" And T_Qty_B.Text = "" Then
            MsgBox("Qty Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_S_ID.Text = "" Then
            MsgBox("Supplier Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        ' An update requires a reason, stored on both the row and the trace.
        If T_Reason.Text = "" Then
            MsgBox("Reason is mandatory", vbInformation, "")
            Exit Sub
        End If
        ' A ref typed or given by a new category must not be another item's.
        If T_Ref_Number.Text <> Ref_Num Then
            sql = "Select count(*) from Stock where Ref_Number=@Ref_Number and delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
            Item_Exists_In_Stock = CInt(Fill_Table().Rows(0)(0))
            If Item_Exists_In_Stock > 0 Then
                MsgBox("Ref Number already exists in the Stock", vbInformation, "")
                Exit Sub
            End If
        End If
        For Each Box As Control In {T_QTY, T_Qty_B, T_Cost_Price_Usd, T_Cost_Price_LBP, T_Cost_Price_EUR, T_Selling_Price_USD, T_Selling_Price_LBP, T_Selling_Price_EUR,
                                    T_Weight_Gold, T_Weight_Gold_Show, T_Weight_Diamonds, T_Weight_Diamonds_A, T_Weight_Diamonds_B, T_Allowed_Discount_Percentage,
                                    CB_Number_Of_Stones, CB_Number_Of_Stones_A, CB_Number_Of_Stones_B}
            If Box.Text = "" Then Box.Text = "0"
        Next
        ' For a picture loaded from the row, Directory already equals the target path, so
        ' Create_Image skips the copy.
        If File_Name <> "" And File_Name <> "Empty.jpg" Then
            Image_Directory = ConfigurationManager.AppSettings.Get("STOCK_Directory")
            Create_Image()
        Else
            File_Name = "Empty.jpg"
            Image_Directory = "C:\Backoffice\Gallery\"
        End If

        sql = "Update Stock set S_ID=@S_ID,Ref_Number=@Ref_Number,Description=@Description,Color=@Color,Size=@Size,QTY=@QTY,QTY_B=@QTY_B, Cost_Price_Usd=@Cost_Price_Usd, Cost_Price_LBP=@Cost_Price_LBP,Cost_Price_Eur=@Cost_Price_Eur, Selling_Price_USd=@Selling_Price_USd, Selling_Price_LBP=@Selling_Price_LBP,Selling_Price_Eur=@Selling_Price_Eur, Weight_Gold=@Weight_Gold,Weight_Gold_B=@Weight_Gold_B,Weight_Diamond=@Weight_Diamond,Quality_Diamond=@Quality_Diamond,Type_Stone=@Type_Stone,Number_Stone=@Number_Stone,Set_Number=@Set_Number,Allowed_Discount=@Allowed_Discount, Weight_Diamond_A=@Weight_Diamond_A,Quality_Diamond_A=@Quality_Diamond_A,Type_Stone_A=@Type_Stone_A,Number_Stone_A=@Number_Stone_A,Color_A=@Color_A, Weight_Diamond_B=@Weight_Diamond_B,Quality_Diamond_B=@Quality_Diamond_B,Type_Stone_B=@Type_Stone_B,Number_Stone_B=@Number_Stone_B,Color_B=@Color_B, Last_Modified=@Last_Modified,Last_Modified_by=@Last_Modified_by,Reason=@Reason,Image_File_Name=@Image_File_Name,Image_File_Directory=@Image_File_Directory where ID=@ID"
        cmd = New SqlCommand(sql, con)
        Add_Item_Parameters()
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        If CB_Category.Text <> Category Then
            sql = "Update Stock set C_ID=@C_ID,Category=@Category,Prefix=@Prefix,Ref=@Ref where ID=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
            cmd.Parameters.AddWithValue("@Prefix", Prefix)
            cmd.Parameters.AddWithValue("@Ref", Next_Ref)
            cmd.Parameters.AddWithValue("@ID", Stock_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        ' QTY and QTY_B receive the changes and the *_Stock columns the new totals: loading 3 and
        ' saving 1 gives QTY -2 and Qty_Stock 1. Sub_Category stays empty, as on every diamond and
        ' other trace row.
        sql = "Insert into Stock_trace(Image_File_Name,Image_File_Directory,Reason,Stock_Type,Prefix,Ref_Number,S_ID,Description,Category,Sub_Category, Color, Size,QTY,QTY_B,Delivery_Date,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur,Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag, Weight_Gold, Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Source,Number_Stone,Set_Number,Qty_Stock,Qty_B_Stock) VALUES  (@Image_File_Name,@Image_File_Directory,@Reason,'STOCK',@Prefix,@Ref_Number,@S_ID,@Description,@Category,'',@Color,@Size,@QTY_Change,@QTY_B_Change,@Delivery_Date,@Cost_Price_Usd,@Cost_Price_LBP,@Cost_Price_Eur,@Selling_Price_USd,@Selling_Price_LBP,@Selling_Price_Eur,@Entry_Date,@Last_Modified,@Last_Modified_by ,'0',@Weight_Gold,@Weight_Gold_B,@Weight_Diamond,@Quality_Diamond,@Type_Stone,'UPDATE',@Number_Stone,@Set_Number,@QTY,@QTY_B)"
        cmd = New SqlCommand(sql, con)
        Add_Item_Parameters()
        cmd.Parameters.AddWithValue("@Prefix", If(Prefix, ""))
        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
        cmd.Parameters.AddWithValue("@QTY_Change", CDbl(T_QTY.Text) - Val(Qty))
        cmd.Parameters.AddWithValue("@QTY_B_Change", CDbl(T_Qty_B.Text) - Val(Qty_B))
        cmd.Parameters.AddWithValue("@Delivery_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        MsgBox("Entry Successfully updated.", vbInformation, "")
        Clear_Boxes()
        B_Search_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The values that the Stock row and its trace row share, added to the current cmd.
    ''' </summary>
    Sub Add_Item_Parameters()
        cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
        cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Color", CB_COLOR.Text)
        cmd.Parameters.AddWithValue("@Size", CB_SIZE.Text)
        cmd.Parameters.AddWithValue("@QTY", T_QTY.Text)
        cmd.Parameters.AddWithValue("@QTY_B", T_Qty_B.Text)
        cmd.Parameters.AddWithValue("@Cost_Price_Usd", T_Cost_Price_Usd.Text)
        cmd.Parameters.AddWithValue("@Cost_Price_LBP", T_Cost_Price_LBP.Text)
        cmd.Parameters.AddWithValue("@Cost_Price_Eur", T_Cost_Price_EUR.Text)
        cmd.Parameters.AddWithValue("@Selling_Price_USd", T_Selling_Price_USD.Text)
        cmd.Parameters.AddWithValue("@Selling_Price_LBP", T_Selling_Price_LBP.Text)
        cmd.Parameters.AddWithValue("@Selling_Price_Eur", T_Selling_Price_EUR.Text)
        cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold.Text)
        cmd.Parameters.AddWithValue("@Weight_Gold_B", T_Weight_Gold_Show.Text)
        cmd.Parameters.AddWithValue("@Weight_Diamond", T_Weight_Diamonds.Text)
        cmd.Parameters.AddWithValue("@Quality_Diamond", CB_Quality_Diamond.Text)
        cmd.Parameters.AddWithValue("@Type_Stone", CB_Type_Stone.Text)
        cmd.Parameters.AddWithValue("@Number_Stone", CB_Number_Of_Stones.Text)
        cmd.Parameters.AddWithValue("@Set_Number", T_Set_Number.Text)
        cmd.Parameters.AddWithValue("@Allowed_Discount", T_Allowed_Discount_Percentage.Text)
        cmd.Parameters.AddWithValue("@Weight_Diamond_A", T_Weight_Diamonds_A.Text)
        cmd.Parameters.AddWithValue("@Quality_Diamond_A", CB_Quality_Diamond_A.Text)
        cmd.Parameters.AddWithValue("@Type_Stone_A", CB_Type_Stone_A.Text)
        cmd.Parameters.AddWithValue("@Number_Stone_A", CB_Number_Of_Stones_A.Text)
        cmd.Parameters.AddWithValue("@Color_A", CB_COLOR_A.Text)
        cmd.Parameters.AddWithValue("@Weight_Diamond_B", T_Weight_Diamonds_B.Text)
        cmd.Parameters.AddWithValue("@Quality_Diamond_B", CB_Quality_Diamond_B.Text)
        cmd.Parameters.AddWithValue("@Type_Stone_B", CB_Type_Stone_B.Text)
        cmd.Parameters.AddWithValue("@Number_Stone_B", CB_Number_Of_Stones_B.Text)
        cmd.Parameters.AddWithValue("@Color_B", CB_COLOR_B.Text)
        cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
        cmd.Parameters.AddWithValue("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
        ' The reason is stored as USER:text, with the user name upper-cased.
        cmd.Parameters.AddWithValue("@Reason", Frm_Login.T_USER.Text.ToUpper & ":" & T_Reason.Text)
        cmd.Parameters.AddWithValue("@Image_File_Name", File_Name)
        cmd.Parameters.AddWithValue("@Image_File_Directory", Image_Directory & File_Name)
        cmd.Parameters.AddWithValue("@ID", If(Stock_ID, ""))
    End Sub

    ''' <summary>
    ''' Copies the chosen picture to Image_Directory\Stock_ID\File_Name and leaves Image_Directory
    ''' set to that folder, as the gold stock form does.
    ''' </summary>
    Sub Create_Image()
        Image_Directory = Image_Directory + Stock_ID + "\"
        If IO.Directory.Exists(Image_Directory) = False Then
            IO.Directory.CreateDirectory(Image_Directory)
        End If
        ' The existing file is overwritten. If the copy fails, the placeholder name and gallery
        ' folder are recorded instead.
        If Directory <> Image_Directory + File_Name Then
            Try
                IO.File.Copy(Directory, Image_Directory + File_Name, True)
            Catch
                MsgBox("Image could not be copied; the item is saved without it.", vbInformation, "")
                File_Name = "Empty.jpg"
                Image_Directory = "C:\Backoffice\Gallery\"
            End Try
        End If
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Dim myMsg, myStyle, myTitle, myResponse
        myMsg = "Are you sure you want to Delete the Stock Entry ?"
        myStyle = 4 + 256 + 16
        myTitle = "Confirm Delete !"
        myResponse = MsgBox(myMsg, myStyle, myTitle)
        If myResponse = vbYes Then
            ' A soft delete: the searches here and in the sales order filter on Delete_Flag '0'.
            sql = "Update Stock set Delete_Flag='1', Delete_Date=@Delete_Date,Delete_User=@Delete_User where ID= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@ID", If(Stock_ID, ""))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Clear_Boxes()
            B_Search_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Empties the detail fields and locks them until another row is picked.
    ''' </summary>
    Sub Clear_Boxes()
        category_flag = 0
        Stock_ID = ""
        For Each Box As Control In P_Details.Controls
            If TypeOf Box Is TextBox Or TypeOf Box Is ComboBox Then Box.Text = ""
        Next
        File_Name = ""
        Directory = ""
        PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
        P_Details.Enabled = False
    End Sub

    ''' <summary>
    ''' Queues one Z_Barcode row per label for the loaded item and hands them to the print monitor.
    ''' The barcode is the ref alone, and a selling price of 1250 is printed as "# 1250 #".
    ''' </summary>
    Private Sub B_Print_Barcode_Click(sender As Object, e As EventArgs) Handles B_Print_Barcode.Click
        If T_Qty_Print.Text = "" Then
            MsgBox("Qty to be printed is mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Selling_Price_USD.Text = "" Then
            MsgBox("Selling Price is mandatory", vbInformation, "")
            Exit Sub
        End If
        Dim Price As String = "# " & T_Selling_Price_USD.Text & " #"
        ' Z_Barcode is emptied before queuing, so it holds only this batch.
        sql = " delete Z_Barcode"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim i As Integer = 0
        Do While i < CInt(T_Qty_Print.Text)
            sql = "insert into Z_Barcode ( Barcode,Description,Price) values (@Barcode,@Description,@Price)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", L_Barcode.Text)
            cmd.Parameters.AddWithValue("@Description", T_Ref_Number.Text)
            cmd.Parameters.AddWithValue("@Price", Price)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            i += 1
        Loop
        T_Qty_Print.Clear()
        PrintJobStatusMonitor.Show()
    End Sub

    Private Sub T_Ref_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Ref_Number.TextChanged
        ' A diamond or other item's barcode is its ref alone.
        L_Barcode.Text = T_Ref_Number.Text
    End Sub

    ''' <summary>
    ''' Each selling price is its cost raised by the percentage: a cost of 1000 at 25 gives 1250.
    ''' An empty percentage, or an empty cost, leaves the price as it is.
    ''' </summary>
    Private Sub T_Percentage_Inc_TextChanged(sender As Object, e As EventArgs) Handles T_Percentage_Inc.TextChanged
        If T_Percentage_Inc.Text = "" Then Exit Sub
        Dim Rate As Double = 1 + CDbl(T_Percentage_Inc.Text) / 100
        If T_Cost_Price_Usd.Text <> "" Then T_Selling_Price_USD.Text = CStr(Math.Round(CDbl(T_Cost_Price_Usd.Text) * Rate, 2))
        If T_Cost_Price_LBP.Text <> "" Then T_Selling_Price_LBP.Text = CStr(Math.Round(CDbl(T_Cost_Price_LBP.Text) * Rate))
        If T_Cost_Price_EUR.Text <> "" Then T_Selling_Price_EUR.Text = CStr(Math.Round(CDbl(T_Cost_Price_EUR.Text) * Rate, 2))
    End Sub

    ''' <summary>
    ''' The net gold weight: the item's weight less its stones, a carat weighing 0.2 g. 5 g set
    ''' with 0.5 and 0.25 ct gives 4.85 g.
    ''' </summary>
    Private Sub B_Get_Net_Cachette_Number_Click(sender As Object, e As EventArgs) Handles B_Get_Net_Cachette_Number.Click
        Dim Stones As Double = Val(T_Weight_Diamonds.Text) + Val(T_Weight_Diamonds_A.Text) + Val(T_Weight_Diamonds_B.Text)
        T_Weight_Gold_Show.Text = CStr(Math.Round(Val(T_Weight_Gold.Text) - Stones * 0.2, 3))
    End Sub

    Private Sub Apostrophe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ref_Number.KeyPress, T_Set_Number.KeyPress
        ' Character 39 is the apostrophe, and it is dropped while typing.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub T_Qty_Print_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Qty_Print.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then e.Handled = False Else e.Handled = True
    End Sub

    ''' <summary>
    ''' Digits, backspace and at most one decimal point, as T_Weight_Diamonds_KeyPress.
    ''' </summary>
    Private Sub Decimal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Diamonds_A.KeyPress, T_Weight_Diamonds_B.KeyPress, T_Weight_Gold_Show.KeyPress, T_Allowed_Discount_Percentage.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If CType(sender, TextBox).Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Text_Changed(sender As Object, e As EventArgs) Handles T_Description.TextChanged, T_S_Description.TextChanged, T_Set_Number.TextChanged, T_Qty_Print.TextChanged, T_Allowed_Discount_Percentage.TextChanged, T_Weight_Gold.TextChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
