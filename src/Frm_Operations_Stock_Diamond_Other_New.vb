Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Entry form for a new diamond or other stock item (Stock_Type 'STOCK'). Unlike a gold item,
''' which is one row per category and sub-category, every piece saved here is a row of its own
''' with the next ref of its category's prefix. The supplier is picked through Frm_LookUp, which
''' fills T_S_ID and T_Company_Name. After a save the item's barcode labels can be printed: the
''' barcode is the ref alone and the label shows the selling price.
''' </summary>
Public Class Frm_Operations_Stock_Diamond_Other_New
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim C_ID As String
    Dim SC_ID As String
    Dim Next_Ref As String
    Dim Prefix As String
    ''' <summary>
    ''' The selling price of the item last saved, printed on its labels.
    ''' </summary>
    Dim Barcode_Price As String

    Private Sub Frm_Operations_Stock_Diamond_Other_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is taken by position, so it must remain the first entry in
        ' appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Load_List(CB_Category, " Select Category FROM Setup_Category where delete_flag ='0' order by Category asc ")
        Load_List(CB_Type_Stone, " select Type_Stone FROM Setup_Type_Stone order by Type_Stone asc ")
        Load_List(CB_Quality_Diamond, " select Quality_Diamond FROM Setup_Quality_Diamond order by Quality_Diamond asc ")
        Load_List(CB_COLOR, " select Item_Color FROM Setup_Color order by Item_Color asc ")
        Load_List(CB_SIZE, " select Item_Size FROM Setup_Size order by Item_Size asc ")
    End Sub

    ''' <summary>
    ''' Fills a pick list with the first column of the query's rows.
    ''' </summary>
    Sub Load_List(List As ComboBox, Query As String)
        sql = Query
        cmd = New SqlCommand(sql, con)
        List.Items.Clear()
        For Each row As DataRow In Fill_Table().Rows
            List.Items.Add(row(0).ToString)
        Next
    End Sub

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

    ''' <summary>
    ''' Adds to whatever cmd was created last. Nothing is sent as "".
    ''' </summary>
    Sub Add_Parameter(Parameter_Name As String, Parameter_Value As Object)
        cmd.Parameters.AddWithValue(Parameter_Name, If(Parameter_Value, ""))
    End Sub

    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Category", CB_Category.Text)
        Dim Dt = Fill_Table()
        If Dt.Rows.Count = 0 Then Exit Sub
        C_ID = Dt.Rows(0)("ID").ToString
        Prefix = Dt.Rows(0)("Prefix").ToString
        SC_ID = ""
        ' Sub-categories are listed in creation order (by id), as on the gold form.
        sql = " Select Sub_Category FROM Setup_Sub_Category where C_ID =@C_ID and delete_flag ='0' order by id ASC"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@C_ID", C_ID)
        CB_SubCategory.Items.Clear()
        For Each row As DataRow In Fill_Table().Rows
            CB_SubCategory.Items.Add(row(0).ToString)
        Next
        P_Details.Enabled = False
    End Sub

    Private Sub CB_SubCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_SubCategory.SelectedIndexChanged
        sql = " Select ID FROM Setup_Sub_Category where Sub_Category =@Sub_Category and C_ID=@C_ID and  delete_flag ='0'  "
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Sub_Category", CB_SubCategory.Text)
        Add_Parameter("@C_ID", C_ID)
        Dim Dt = Fill_Table()
        If Dt.Rows.Count > 0 Then SC_ID = Dt.Rows(0)(0).ToString
        P_Details.Enabled = False
    End Sub

    Private Sub B_Proceed_Click(sender As Object, e As EventArgs) Handles B_Proceed.Click
        ' An unset C_ID or SC_ID is Nothing, which equals "" here.
        If C_ID = "" Or SC_ID = "" Then
            MsgBox("Category and Sub Category are both Mandatory to proceed", vbInformation, "")
        Else
            Load_Next_Ref()
        End If
    End Sub

    ''' <summary>
    ''' The highest Ref for this prefix counts deleted rows and every stock type, so a deleted
    ''' number is not handed out again. With no rows, numbering starts at 101.
    ''' </summary>
    Sub Load_Next_Ref()
        sql = " select Max(ref) FROM Stock where prefix =@Prefix"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Prefix", Prefix)
        Dim Max_Ref = Fill_Table().Rows(0)(0).ToString
        If Max_Ref = "" Then Next_Ref = "101" Else Next_Ref = CStr(CInt(Max_Ref) + 1)
        T_Ref_Number.Text = Prefix & Next_Ref
        P_Details.Enabled = True
        T_Description.Focus()
    End Sub

    Private Sub B_Load_Client_2_Click(sender As Object, e As EventArgs) Handles B_Load_Client_2.Click
        Frm_LookUp.Receiver = "Supplier Stock Other"
        Frm_LookUp.Show()
    End Sub

    Private Sub Whole_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_QTY.KeyPress, T_Qty_Show_Room.KeyPress, T_Qty_Print.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then e.Handled = False Else e.Handled = True
    End Sub

    ''' <summary>
    ''' Digits, backspace and at most one decimal point.
    ''' </summary>
    Private Sub Decimal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Gold.KeyPress, T_Weight_Show_Room.KeyPress, T_Weight_Diamonds.KeyPress, T_Cost_Price_Usd.KeyPress, T_Selling_Price_USD.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If CType(sender, TextBox).Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Inserts the new Stock row and its NEW row in Stock_trace, then readies the next ref of the
    ''' same category and shows the saved item's barcode for printing. Stock.Sub_Category stores the
    ''' sub-category ID, which the stock reports join on; the trace row leaves Sub_Category empty,
    ''' which is how the diamond stock report tells diamond and other rows from gold ones.
    ''' </summary>
    Private Sub B_Save_New_Click(sender As Object, e As EventArgs) Handles B_Save_New.Click
        If T_Ref_Number.Text = "" Then
            MsgBox("Ref Number Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Description.Text = "" Then
            MsgBox("Description Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        ' One quantity, either safe or showroom, is enough. The empty one is saved as 0.
        If T_QTY.Text = "" And T_Qty_Show_Room.Text = "" Then
            MsgBox("Qty Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Cost_Price_Usd.Text = "" Then
            MsgBox("Cost Price Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Selling_Price_USD.Text = "" Then
            MsgBox("Selling Price Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_S_ID.Text = "" Then
            MsgBox("Supplier Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_QTY.Text = "" Then T_QTY.Text = "0"
        If T_Qty_Show_Room.Text = "" Then T_Qty_Show_Room.Text = "0"
        If T_Weight_Gold.Text = "" Then T_Weight_Gold.Text = "0"
        If T_Weight_Show_Room.Text = "" Then T_Weight_Show_Room.Text = "0"
        If T_Weight_Diamonds.Text = "" Then T_Weight_Diamonds.Text = "0"
        Dim QTY_Original As String = CStr(CInt(T_QTY.Text) + CInt(T_Qty_Show_Room.Text))

        ' With no picture the row points to the shared placeholder image, as on the gold form.
        sql = "Insert into Stock(Image_File_Name,Image_File_Directory,Stock_Type,Prefix,Ref,Ref_Number,S_ID,Description,C_ID,Category,Sub_Category, Color, Size,QTY_Original,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number) VALUES  ('Empty.jpg','C:\Backoffice\Gallery\Empty.jpg','STOCK',@Prefix,@Ref,@Ref_Number,@S_ID,@Description,@C_ID,@Category,@Sub_Category,@Color,@Size,@QTY_Original,@QTY,@QTY_B,@Cost_Price_Usd,'0','0','0',@Selling_Price_USd,'0','0', @Entry_Date,@Last_Modified,@Last_Modified_by ,'0', @Weight_Gold,@Weight_Gold_B,@Weight_Diamond,@Quality_Diamond,@Type_Stone,'0','')"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Prefix", Prefix)
        Add_Parameter("@Ref", Next_Ref)
        Add_Parameter("@C_ID", C_ID)
        Add_Parameter("@Sub_Category", SC_ID)
        Add_Parameter("@Entry_Date", CStr(Now))
        Add_Item_Parameters(QTY_Original)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = "Insert into Stock_trace(Image_File_Name,Image_File_Directory,Stock_Type,Prefix,Ref_Number,S_ID,Description,Category,Sub_Category, Color, Size,QTY_Original,QTY,QTY_B,Delivery_Date,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur,P_ID,Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag, Weight_Gold, Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Source,Number_Stone,Set_Number,Qty_Stock,Qty_B_Stock) VALUES  ('Empty.jpg','C:\Backoffice\Gallery\Empty.jpg','STOCK',@Prefix,@Ref_Number,@S_ID,@Description,@Category,'',@Color,@Size,@QTY_Original,@QTY,@QTY_B,@Delivery_Date,@Cost_Price_Usd,'0','0','0',@Selling_Price_USd,'0','0','0',@Entry_Date,@Last_Modified,@Last_Modified_by ,'0',@Weight_Gold,@Weight_Gold_B,@Weight_Diamond,@Quality_Diamond,@Type_Stone,'NEW','0','',@QTY,@QTY_B)"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Prefix", Prefix)
        Add_Parameter("@Delivery_Date", CStr(Now))
        Add_Parameter("@Entry_Date", CStr(Now))
        Add_Item_Parameters(QTY_Original)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        MsgBox("Entry Successfully saved.", vbInformation, "")
        L_Barcode.Text = T_Ref_Number.Text
        Barcode_Price = T_Selling_Price_USD.Text
        P_Barcode.Visible = True
        Clear_Boxes()
        Load_Next_Ref()
    End Sub

    ''' <summary>
    ''' The values that the Stock row and its trace row share, added to the current cmd.
    ''' </summary>
    Sub Add_Item_Parameters(QTY_Original As String)
        Add_Parameter("@Ref_Number", T_Ref_Number.Text)
        Add_Parameter("@S_ID", T_S_ID.Text)
        Add_Parameter("@Description", T_Description.Text)
        Add_Parameter("@Category", CB_Category.Text)
        Add_Parameter("@Color", CB_COLOR.Text)
        Add_Parameter("@Size", CB_SIZE.Text)
        Add_Parameter("@QTY_Original", QTY_Original)
        Add_Parameter("@QTY", T_QTY.Text)
        Add_Parameter("@QTY_B", T_Qty_Show_Room.Text)
        Add_Parameter("@Cost_Price_Usd", T_Cost_Price_Usd.Text)
        Add_Parameter("@Selling_Price_USd", T_Selling_Price_USD.Text)
        Add_Parameter("@Last_Modified", CStr(Now))
        Add_Parameter("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
        Add_Parameter("@Weight_Gold", T_Weight_Gold.Text)
        Add_Parameter("@Weight_Gold_B", T_Weight_Show_Room.Text)
        Add_Parameter("@Weight_Diamond", T_Weight_Diamonds.Text)
        Add_Parameter("@Quality_Diamond", CB_Quality_Diamond.Text)
        Add_Parameter("@Type_Stone", CB_Type_Stone.Text)
    End Sub

    ''' <summary>
    ''' Clears the item's own fields. The supplier, category and sub-category stay for the next
    ''' item.
    ''' </summary>
    Sub Clear_Boxes()
        T_Ref_Number.Clear()
        T_Description.Clear()
        T_QTY.Clear()
        T_Qty_Show_Room.Clear()
        T_Weight_Gold.Clear()
        T_Weight_Show_Room.Clear()
        T_Weight_Diamonds.Clear()
        T_Cost_Price_Usd.Clear()
        T_Selling_Price_USD.Clear()
        CB_Type_Stone.SelectedIndex = -1
        CB_Quality_Diamond.SelectedIndex = -1
        CB_COLOR.SelectedIndex = -1
        CB_SIZE.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Queues one Z_Barcode row per label for the item last saved and hands them to the print
    ''' monitor. A selling price of 1250 is printed as "# 1250 #".
    ''' </summary>
    Private Sub B_Print_Barcode_Click(sender As Object, e As EventArgs) Handles B_Print_Barcode.Click
        If T_Qty_Print.Text = "" Then
            MsgBox("Qty to be printed is mandatory", vbInformation, "")
            Exit Sub
        End If
        Dim Price As String = "# " & Barcode_Price & " #"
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
            Add_Parameter("@Barcode", L_Barcode.Text)
            Add_Parameter("@Description", L_Barcode.Text)
            Add_Parameter("@Price", Price)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            i += 1
        Loop
        T_Qty_Print.Clear()
        PrintJobStatusMonitor.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
