' Adds quantity and gold weight to an existing gold stock item and logs each addition. The user
' picks a category and a sub-category, or enters a reference number, which sets C_ID and SC_ID.
' B_Proceed_Click then loads the newest matching Stock row through Load_Stock_Details, which sets
' Stock_ID and fills the form. Either save button re-reads the stored totals for Stock_ID, adds
' the entered amounts, updates the Stock row, copies any chosen image into a per-item folder and
' inserts a Stock_trace row holding both the amounts added and the new totals. Every query runs on
' one shared connection and binds its result to the grid DG_Temp, which the code then reads by
' column index.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Stock_Gold_Item_Add_Items


    ''' <summary>
    ''' Command state shared by every handler. Each query overwrites sql, cmd and adp. con is
    ''' created only in the Load handler, so no other handler can run a query before the form has
    ''' loaded.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>
    ''' C_ID and SC_ID are the Setup_Category and Setup_Sub_Category IDs of the current selection,
    ''' and B_Proceed_Click refuses to continue while either is empty. Stock_ID is the ID of the
    ''' Stock row loaded by Load_Stock_Details, and both save handlers use it as the key of the row
    ''' they update.
    ''' </summary>
    Dim C_ID As String
    Dim SC_ID As String
    Dim Next_Ref As String
    Dim Stock_ID As String
    ''' <summary>
    ''' These start as a snapshot of the quantities and weights shown when the item was loaded. Both
    ''' save handlers overwrite them with the added amounts just before the Stock_trace insert.
    ''' </summary>
    Dim O_Qty As String
    Dim O_Qty_B As String

    Dim O_Weight As String
    Dim O_Weight_B As String

    Dim Prefix As String
    ''' <summary>
    ''' Directory holds the full path of the item's current image source: either the stored
    ''' Image_File_Directory value or a file picked in B_Upload_Image_Click. File_Name holds only
    ''' the file name. Image_Directory is the destination folder that a save writes into and
    ''' records.
    ''' </summary>
    Public Directory As String
    Public File_Name As String
    Public Inventory_ID As String
    Public Image_Directory As String

    'Read Setup_Category
    Private Sub Frm_Operations_Stock_Gold_Item_Add_Items_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The connection string is the first appSettings entry by position, so reordering the
        ' configuration entries changes which database every query in this form uses.
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        CB_Category.Items.Clear()
        ' Lists only categories whose delete_flag is '0', sorted by name.
        sql = " Select Category FROM Setup_Category where delete_flag ='0' order by Category ASC"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim tbl_Category = New DataTable
        con.Open()
        ' ExecuteNonQuery runs the select once before Fill runs it again; only the rows returned
        ' by Fill are used.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Category)
        con.Close()
        ' The combo is filled by reading column 0 of DG_Temp row by row, and the loop stops when
        ' the index reaches Rows.Count - 1. Any exception while reading a cell ends the fill
        ' silently and keeps the items already added.
        DG_Temp.DataSource = tbl_Category
        Try
            Dim i As Short = 0
            Do
                CB_Category.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try
    End Sub

    Private Sub CB_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Category.KeyPress
        ' Swallows the apostrophe key (character code 39), so a category name typed here never
        ' contains a single quote. Every other key passes through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False

        End If
    End Sub

    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        ' Resolves the chosen category name to its ID and Prefix. Only the first returned row is
        ' read.
        sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
        adp = New SqlDataAdapter(cmd)
        Dim tbl_ID = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_ID)
        con.Close()

        DG_Temp.DataSource = tbl_ID
        ' C_ID must be set here, before the sub-category query below, because that query filters
        ' on it.
        C_ID = DG_Temp.Item(0, 0).Value.ToString
        Prefix = DG_Temp.Item(1, 0).Value.ToString

        ' Sub-categories are reloaded for the new category. The join also drops any sub-category
        ' whose parent category is flagged deleted.
        CB_SubCategory.Items.Clear()
        sql = " Select Sub_Category FROM Setup_Sub_Category SC, Setup_Category C where SC.C_ID =@C_ID and sc.delete_flag ='0' and c.delete_flag ='0'and sc.c_id =c.id order by sc.Sub_Category ASC"
        cmd = New SqlCommand(sql, con)
        ' If(C_ID, "") substitutes an empty string while C_ID is still Nothing, so the parameter
        ' always carries a value.
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim tbl_Sub_Category = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Sub_Category)
        con.Close()

        DG_Temp.DataSource = tbl_Sub_Category
        Try
            Dim i As Short = 0
            Do
                ' Same fill pattern as the category combo: column 0 row by row, stopping at
                ' Rows.Count - 1, with any exception ending the fill silently.
                CB_SubCategory.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_Temp.Rows.Count - 1
        Catch
        End Try
    End Sub

    Sub Load_Stock_Details()
        ' Loads the newest non-deleted gold stock row (highest ID) for the current C_ID and SC_ID;
        ' older rows with the same pair are ignored. Columns are read by position below, so the
        ' order of this select list must match those indexes.
        sql = "Select ID,Ref,Ref_Number,S_ID,Description,QTY,QTY_B, Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Image_File_Name,Image_File_Directory  From stock where Stock_Type='GOLD STOCK' and C_ID =@C_ID
           and Sub_Category =@SC_ID and delete_flag='0' order by id desc "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        cmd.Parameters.AddWithValue("@SC_ID", If(SC_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim tbl_Stock = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Stock)
        con.Close()
        DG_Temp.DataSource = tbl_Stock
        ' Stock_ID fixes which row both save handlers will later re-read and update.
        Stock_ID = DG_Temp.Item(0, 0).Value.ToString
        Next_Ref = DG_Temp.Item(1, 0).Value.ToString
        ' Index map for the reads below: 2 Ref_Number, 3 S_ID, 4 Description, 5 and 6 the two
        ' quantities, 7 to 12 cost and selling prices in three currencies, 13 and 14 the two gold
        ' weights, 15 the image file name and 16 its full stored path.
        T_Ref_Number.Text = DG_Temp.Item(2, 0).Value.ToString
        T_S_ID.Text = DG_Temp.Item(3, 0).Value.ToString
        T_Description.Text = DG_Temp.Item(4, 0).Value.ToString
        T_QTY.Text = DG_Temp.Item(5, 0).Value.ToString
        T_Qty_Show_Room.Text = DG_Temp.Item(6, 0).Value.ToString
        T_Cost_Price_Usd.Text = DG_Temp.Item(7, 0).Value.ToString
        T_Cost_Price_LBP.Text = DG_Temp.Item(8, 0).Value.ToString
        T_Cost_Price_EUR.Text = DG_Temp.Item(9, 0).Value.ToString
        T_Selling_Price_USD.Text = DG_Temp.Item(10, 0).Value.ToString
        T_Selling_Price_LBP.Text = DG_Temp.Item(11, 0).Value.ToString
        T_Selling_Price_EUR.Text = DG_Temp.Item(12, 0).Value.ToString
        T_Weight_Gold.Text = DG_Temp.Item(13, 0).Value.ToString
        T_Weight_Show_Room.Text = DG_Temp.Item(14, 0).Value.ToString
        File_Name = DG_Temp.Item(15, 0).Value.ToString
        Directory = DG_Temp.Item(16, 0).Value.ToString
        ' If the stored image path cannot be shown, the fixed placeholder image in the gallery
        ' folder is displayed instead, so the picture box never keeps the previous item's image
        ' after a failed load.
        Try
            Show_Image(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
        Catch
            Show_Image("C:\Backoffice\Gallery\Empty.jpg")
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
        End Try

        ' Snapshot of the loaded totals. The save handlers re-read the database rather than
        ' relying on these values.
        O_Qty = T_QTY.Text
        O_Qty_B = T_Qty_Show_Room.Text
        O_Weight = T_Weight_Gold.Text
        O_Weight_B = T_Weight_Show_Room.Text

        ' Looks up the supplier name for the S_ID just placed in T_S_ID, so this step must run
        ' after the fields above are filled.
        sql = " select Name from Suppliers where ID = @ID "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", T_S_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim tbl_TxT = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_TxT)
        con.Close()
        DG_Temp.DataSource = tbl_TxT
        T_Company_Name.Text = DG_Temp.Item(0, 0).Value.ToString
    End Sub

    ''' <summary>
    ''' Resets the entry and add-amount fields after a successful save so another item can be
    ''' processed. T_Reason, T_S_ID, T_Company_Name, the picture and the Stock_ID field are not
    ''' touched here.
    ''' </summary>
    Sub Clear_Boxes()
        T_Description.Clear()
        CB_Category.Text = ""
        CB_SubCategory.Text = ""
        T_Ref_Number.Clear()

        T_Cost_Price_LBP.Clear()
        T_Cost_Price_Usd.Clear()

        T_Selling_Price_LBP.Clear()
        T_Selling_Price_USD.Clear()
        T_QTY.Clear()
        T_Selling_Price_EUR.Clear()
        T_Cost_Price_EUR.Clear()
        T_Weight_Gold.Clear()
        T_Weight_Show_Room.Clear()
        T_Qty_Show_Room.Clear()
        T_Percentage_Inc.Clear()

        T_Add_Qty.Clear()
        T_Add_Qty_Showroom.Clear()
        T_Add_Weight_Gold.Clear()
        T_Add_Weight_Show_Room.Clear()

        ' Both buttons are shown again because B_Proceed_Click hides them when no stock row
        ' matches.
        B_Save_New.Visible = True
        B_Save_Close.Visible = True
    End Sub

    Private Sub CB_SubCategory_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_SubCategory.KeyPress
        ' Marks every key except Backspace as handled, so a sub-category can be picked from the
        ' list or erased but not typed key by key.
        If Not Asc(e.KeyChar) = Keys.Back Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ref_Number.KeyPress
        ' Every key press is marked handled, so the reference number is only filled by code, as in
        ' Load_Stock_Details.
        e.Handled = True
    End Sub

    Private Sub B_Proceed_Click(sender As Object, e As EventArgs) Handles B_Proceed.Click
        If C_ID = "" Or SC_ID = "" Then
            MsgBox("Category and Sub Category are both Mandatory to proceed", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' Counts the matching rows first because Load_Stock_Details reads row 0 directly. With a
        ' count of zero the save buttons are hidden, so nothing can be saved against an item that
        ' was not loaded.
        sql = "select count(id) from Stock where Stock_Type='GOLD STOCK' and C_ID =@C_ID and Sub_Category =@SC_ID and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        cmd.Parameters.AddWithValue("@SC_ID", SC_ID)
        adp = New SqlDataAdapter(cmd)
        Dim tbl_Count = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Count)
        con.Close()
        DG_Temp.DataSource = tbl_Count
        If DG_Temp.Item(0, 0).Value = 0 Then
            MsgBox("Stock Item Doesn't exist", MsgBoxStyle.Information, "")
            B_Save_New.Visible = False
            B_Save_Close.Visible = False
        Else
            Load_Stock_Details()
            B_Save_New.Visible = True
            B_Save_Close.Visible = True
        End If
    End Sub

    Private Sub CB_SubCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_SubCategory.SelectedIndexChanged
        Try
            ' Resolves the chosen sub-category name to its ID within the current category. On any
            ' failure SC_ID keeps its previous value, unlike CB_SubCategory_TextChanged, which
            ' resets it to empty.
            sql = " Select ID FROM Setup_Sub_Category where Sub_Category =@Sub_Category and  C_ID=@C_ID and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Sub_Category", CB_SubCategory.Text)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim tbl_ID = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_ID)
            con.Close()
            DG_Temp.DataSource = tbl_ID
            SC_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch
        End Try
    End Sub

    Private Sub T_Add_Qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Add_Qty.KeyPress
        ' Accepts only characters that Char.IsNumber reports as numeric, plus Backspace, so the
        ' added quantity is entered as a whole number that CInt converts on save.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Add_Qty_Showroom_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Add_Qty_Showroom.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Add_Weight_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Add_Weight_Gold.KeyPress
        ' Accepts numeric characters, Backspace and the period. A period is rejected when the text
        ' already contains one, so at most one decimal point can be typed. Keys that pass keep
        ' e.Handled at its default of False.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Add_Weight_Gold.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Add_Weight_Show_Room_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Add_Weight_Show_Room.KeyPress
        ' Same rule as T_Add_Weight_Gold: numeric characters, Backspace and at most one period, so
        ' the text can go to CDbl on save.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Add_Weight_Show_Room.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves the addition and keeps the form open for the next item. The checks run in order, and
    ''' the first one that fails shows its message and stops before any database write.
    ''' </summary>
    Private Sub B_Save_New_Click(sender As Object, e As EventArgs) Handles B_Save_New.Click
        If T_Ref_Number.Text = "" Then
            MsgBox("Ref Number Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If CB_Category.Text = "" Then
            MsgBox("Category Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Description.Text = "" Then
            MsgBox("Description Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' Quantity passes if either the stock or the showroom field has a value; the same any-one
        ' rule applies to the three cost prices and the three selling prices.
        If T_QTY.Text = "" And T_Qty_Show_Room.Text = "" Then
            MsgBox("Qty Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Cost_Price_LBP.Text = "" And T_Cost_Price_Usd.Text = "" And T_Cost_Price_EUR.Text = "" Then
            MsgBox("Cost Price Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Selling_Price_LBP.Text = "" And T_Selling_Price_USD.Text = "" And T_Selling_Price_EUR.Text = "" Then
            MsgBox("Selling Price Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_S_ID.Text = "" Then
            MsgBox("Supplier Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' Unlike quantity, both weight fields must be filled, because this check joins the two
        ' conditions with Or.
        If T_Weight_Gold.Text = "" Or T_Weight_Show_Room.Text = "" Then
            MsgBox("Weight Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        'Add Qty and Weigth
        If T_Add_Qty.Text = "" And T_Add_Qty_Showroom.Text = "" Then
            MsgBox("Qty to be added Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' The amounts to add need at least one quantity field and at least one weight field. The
        ' empty ones become "0" further down.
        If T_Add_Weight_Gold.Text = "" And T_Add_Weight_Show_Room.Text = "" Then
            MsgBox("Weight to be added Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If T_Reason.Text = "" Then
            MsgBox("Reason Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' Re-reads the stored totals for Stock_ID and overwrites the displayed ones, so the
        ' addition builds on the database values rather than on whatever the form currently shows.
        sql = "Select QTY,QTY_B, Weight_Gold,Weight_Gold_B  From stock where id =@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", If(Stock_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim tbl_Stock = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Stock)
        con.Close()
        DG_Temp.DataSource = tbl_Stock
        T_QTY.Text = DG_Temp.Item(0, 0).Value.ToString
        T_Qty_Show_Room.Text = DG_Temp.Item(1, 0).Value.ToString
        T_Weight_Gold.Text = DG_Temp.Item(2, 0).Value.ToString
        T_Weight_Show_Room.Text = DG_Temp.Item(3, 0).Value.ToString

        ' Each empty field becomes "0" so that the CInt and CDbl conversions below, which reject
        ' an empty string, and the trace insert always receive a number.
        If T_Cost_Price_Usd.Text = "" Then
            T_Cost_Price_Usd.Text = "0"
        End If
        If T_Cost_Price_LBP.Text = "" Then
            T_Cost_Price_LBP.Text = "0"
        End If
        If T_Selling_Price_USD.Text = "" Then
            T_Selling_Price_USD.Text = "0"
        End If
        If T_Selling_Price_LBP.Text = "" Then
            T_Selling_Price_LBP.Text = "0"
        End If
        If T_Selling_Price_EUR.Text = "" Then
            T_Selling_Price_EUR.Text = "0"
        End If
        If T_Cost_Price_EUR.Text = "" Then
            T_Cost_Price_EUR.Text = "0"
        End If
        If T_QTY.Text = "" Then
            T_QTY.Text = "0"
        End If
        If T_Qty_Show_Room.Text = "" Then
            T_Qty_Show_Room.Text = "0"
        End If
        If T_Weight_Gold.Text = "" Then
            T_Weight_Gold.Text = "0"
        End If
        If T_Weight_Show_Room.Text = "" Then
            T_Weight_Show_Room.Text = "0"
        End If
        If T_Add_Qty.Text = "" Then
            T_Add_Qty.Text = "0"
        End If
        If T_Add_Qty_Showroom.Text = "" Then
            T_Add_Qty_Showroom.Text = "0"
        End If
        If T_Add_Weight_Gold.Text = "" Then
            T_Add_Weight_Gold.Text = "0"
        End If
        If T_Add_Weight_Show_Room.Text = "" Then
            T_Add_Weight_Show_Room.Text = "0"
        End If

        ' Each new total is the stored value plus the added amount, assigned back into the same
        ' box as text. For example, a stored QTY of 5 plus T_Add_Qty of 3 gives 8, and a stored
        ' Weight_Gold of 12.5 plus 2.25 gives 14.75.
        T_QTY.Text = CInt(T_QTY.Text) + CInt(T_Add_Qty.Text)
        T_Qty_Show_Room.Text = CInt(T_Qty_Show_Room.Text) + CInt(T_Add_Qty_Showroom.Text)
        T_Weight_Gold.Text = CDbl(T_Weight_Gold.Text) + CDbl(T_Add_Weight_Gold.Text)
        T_Weight_Show_Room.Text = CDbl(T_Weight_Show_Room.Text) + CDbl(T_Add_Weight_Show_Room.Text)

        ' A real image name sends the file through Create_Image into the configured
        ' STOCK_Directory. An empty name or the placeholder name records the placeholder file in
        ' the fixed gallery folder instead.
        If Not File_Name = "" And Not File_Name = "Empty.jpg" Then
            Image_Directory = ConfigurationManager.AppSettings.Get("STOCK_Directory")
            Create_Image()
        Else
            File_Name = "Empty.jpg"
            Image_Directory = "C:\Backoffice\Gallery\"
        End If

        ' Image_File_Directory receives the full path, folder plus file name, which
        ' Load_Stock_Details later passes to Show_Image. Last_Modified is written as CStr(Now), a
        ' string in the current culture's date format.
        sql = "Update Stock set QTY=@QTY,QTY_B=@QTY_B, Weight_Gold=@Weight_Gold, Weight_Gold_B=@Weight_Gold_B,Last_Modified=@Last_Modified ,Image_File_Name=@Image_File_Name,Image_File_Directory=@Image_File_Directory  where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@QTY", T_QTY.Text)
        cmd.Parameters.AddWithValue("@QTY_B", T_Qty_Show_Room.Text)
        cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold.Text)
        cmd.Parameters.AddWithValue("@Weight_Gold_B", T_Weight_Show_Room.Text)
        cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
        cmd.Parameters.AddWithValue("@Image_File_Name", File_Name)
        cmd.Parameters.AddWithValue("@Image_File_Directory", Image_Directory & File_Name)
        cmd.Parameters.AddWithValue("@ID", If(Stock_ID, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' From here the O_ fields hold the amounts added, not the loaded values. Stock_trace QTY,
        ' QTY_B, Weight_Gold and Weight_Gold_B therefore record the change, while the _Stock
        ' columns record the new totals. For example, adding 3 to 5 writes QTY 3 and Qty_Stock 8.
        O_Qty = T_Add_Qty.Text
        O_Qty_B = T_Add_Qty_Showroom.Text
        O_Weight = T_Add_Weight_Gold.Text
        O_Weight_B = T_Add_Weight_Show_Room.Text
        ' The trace row fixes Stock_Type to 'STOCK' and Source to 'ADD', and fills the columns
        ' this form does not use, such as Color, Size and the diamond fields, with '' or '0'.
        sql = "Insert into Stock_trace(Image_File_Name,Image_File_Directory,reason,Stock_Type,Ref_Number,S_ID,Description,Category,Sub_Category, Color, Size,QTY_Original,QTY,QTY_B,Delivery_Date,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur,P_ID,Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag, Weight_Gold, Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Source,Number_Stone,Set_Number,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  (@Image_File_Name,@Image_File_Directory,@Reason,'STOCK',@Ref_Number,@S_ID,@Description,@Category,@Sub_Category,'','','0',@QTY,@QTY_B,@Delivery_Date,@Cost_Price_Usd,@Cost_Price_LBP,@Cost_Price_Eur,'0',@Selling_Price_USd,@Selling_Price_LBP,@Selling_Price_Eur,'0',@Entry_Date,@Last_Modified,@Last_Modified_by ,'0',@Weight_Gold,@Weight_Gold_B,'0','','','ADD','0','',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Image_File_Name", File_Name)
        cmd.Parameters.AddWithValue("@Image_File_Directory", Image_Directory & File_Name)
        cmd.Parameters.AddWithValue("@Reason", T_Reason.Text)
        cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
        cmd.Parameters.AddWithValue("@Sub_Category", CB_SubCategory.Text)
        cmd.Parameters.AddWithValue("@QTY", O_Qty)
        cmd.Parameters.AddWithValue("@QTY_B", O_Qty_B)
        cmd.Parameters.AddWithValue("@Delivery_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Cost_Price_Usd", T_Cost_Price_Usd.Text)
        cmd.Parameters.AddWithValue("@Cost_Price_LBP", T_Cost_Price_LBP.Text)
        cmd.Parameters.AddWithValue("@Cost_Price_Eur", T_Cost_Price_EUR.Text)
        cmd.Parameters.AddWithValue("@Selling_Price_USd", T_Selling_Price_USD.Text)
        cmd.Parameters.AddWithValue("@Selling_Price_LBP", T_Selling_Price_LBP.Text)
        cmd.Parameters.AddWithValue("@Selling_Price_Eur", T_Selling_Price_EUR.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
        ' The user name is read from the login form's T_USER box and stored upper-cased.
        cmd.Parameters.AddWithValue("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Weight_Gold", O_Weight)
        cmd.Parameters.AddWithValue("@Weight_Gold_B", O_Weight_B)
        cmd.Parameters.AddWithValue("@Qty_Stock", T_QTY.Text)
        cmd.Parameters.AddWithValue("@Qty_B_Stock", T_Qty_Show_Room.Text)
        cmd.Parameters.AddWithValue("@Weight_Gold_Stock", T_Weight_Gold.Text)
        cmd.Parameters.AddWithValue("@Weight_Gold_B_Stock", T_Weight_Show_Room.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The Stock update and the trace insert run as separate commands with no transaction
        ' around them, so an exception in the insert leaves the update already written.
        MsgBox("Items updated successfully", MsgBoxStyle.Information, "")
        ' Clearing the fields, rather than closing the form, is the only difference from
        ' B_Save_Close_Click.
        Clear_Boxes()

    End Sub
    ''' <summary>
    ''' Appends Stock_ID as a subfolder so each item's images are kept apart. With STOCK_Directory
    ''' ending in a backslash and Stock_ID 42, the target becomes that folder plus "42\". The folder
    ''' is created when missing, and the copy overwrites a file of the same name.
    ''' </summary>
    Sub Create_Image()
        Image_Directory = Image_Directory & Stock_ID & "\"
        If Not IO.Directory.Exists(Image_Directory) Then
            IO.Directory.CreateDirectory(Image_Directory)
        End If

        ' Skips the copy when the source already is the destination, as on a second save of the
        ' same item. If the copy fails, the placeholder name and gallery folder are recorded instead.
        If Not Directory = Image_Directory & File_Name Then
            Try
                IO.File.Copy(Directory, Image_Directory & File_Name, True)
            Catch
                MsgBox("Image could not be copied; the item is saved without it.", MsgBoxStyle.Information, "")
                File_Name = "Empty.jpg"
                Image_Directory = "C:\Backoffice\Gallery\"
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Assigns the new background image first and only then disposes the previous one, so the
    ''' picture box never holds a disposed image. If Load_Image throws, nothing is replaced or
    ''' disposed, and the caller's Catch handles the failure.
    ''' </summary>
    Private Sub Show_Image(File_Path As String)
        Dim Old_Image As Image = PB_Gallery1.BackgroundImage
        PB_Gallery1.BackgroundImage = Load_Image(File_Path)
        If Old_Image IsNot Nothing Then Old_Image.Dispose()
    End Sub
    ''' <summary>
    ''' Runs the same checks, re-read, recalculation, image copy, Stock update and Stock_trace
    ''' insert as B_Save_New_Click, then closes the form instead of clearing it. A change to either
    ''' save path has to be made in both.
    ''' </summary>
    Private Sub B_Save_Close_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        If T_Ref_Number.Text = "" Then
            MsgBox("Ref Number Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If CB_Category.Text = "" Then
            MsgBox("Category Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Description.Text = "" Then
            MsgBox("Description Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_QTY.Text = "" And T_Qty_Show_Room.Text = "" Then
            MsgBox("Qty Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Cost_Price_LBP.Text = "" And T_Cost_Price_Usd.Text = "" And T_Cost_Price_EUR.Text = "" Then
            MsgBox("Cost Price Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Selling_Price_LBP.Text = "" And T_Selling_Price_USD.Text = "" And T_Selling_Price_EUR.Text = "" Then
            MsgBox("Selling Price Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_S_ID.Text = "" Then
            MsgBox("Supplier Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Weight_Gold.Text = "" Or T_Weight_Show_Room.Text = "" Then
            MsgBox("Weight Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        'Add Qty and Weigth
        If T_Add_Qty.Text = "" And T_Add_Qty_Showroom.Text = "" Then
            MsgBox("Qty to be added Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Add_Weight_Gold.Text = "" And T_Add_Weight_Show_Room.Text = "" Then
            MsgBox("Weight to be added Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Reason.Text = "" Then
            MsgBox("Reason Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' Same re-read of the stored totals by Stock_ID as in the save-and-new path, so the sums
        ' below start from the database values.
        sql = "Select QTY,QTY_B, Weight_Gold,Weight_Gold_B  From stock where id =@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", If(Stock_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim tbl_Stock = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(tbl_Stock)
        con.Close()
        DG_Temp.DataSource = tbl_Stock
        T_QTY.Text = DG_Temp.Item(0, 0).Value.ToString
        T_Qty_Show_Room.Text = DG_Temp.Item(1, 0).Value.ToString
        T_Weight_Gold.Text = DG_Temp.Item(2, 0).Value.ToString
        T_Weight_Show_Room.Text = DG_Temp.Item(3, 0).Value.ToString

        If T_Cost_Price_Usd.Text = "" Then
            T_Cost_Price_Usd.Text = "0"
        End If
        If T_Cost_Price_LBP.Text = "" Then
            T_Cost_Price_LBP.Text = "0"
        End If
        If T_Selling_Price_USD.Text = "" Then
            T_Selling_Price_USD.Text = "0"
        End If
        If T_Selling_Price_LBP.Text = "" Then
            T_Selling_Price_LBP.Text = "0"
        End If
        If T_Selling_Price_EUR.Text = "" Then
            T_Selling_Price_EUR.Text = "0"
        End If
        If T_Cost_Price_EUR.Text = "" Then
            T_Cost_Price_EUR.Text = "0"
        End If
        If T_QTY.Text = "" Then
            T_QTY.Text = "0"
        End If
        If T_Qty_Show_Room.Text = "" Then
            T_Qty_Show_Room.Text = "0"
        End If
        If T_Weight_Gold.Text = "" Then
            T_Weight_Gold.Text = "0"
        End If
        If T_Weight_Show_Room.Text = "" Then
            T_Weight_Show_Room.Text = "0"
        End If
        If T_Add_Qty.Text = "" Then
            T_Add_Qty.Text = "0"
        End If
        If T_Add_Qty_Showroom.Text = "" Then
            T_Add_Qty_Showroom.Text = "0"
        End If
        If T_Add_Weight_Gold.Text = "" Then
            T_Add_Weight_Gold.Text = "0"
        End If
        If T_Add_Weight_Show_Room.Text = "" Then
            T_Add_Weight_Show_Room.Text = "0"
        End If

        ' New totals are computed the same way: stored value plus added amount.
        T_QTY.Text = CInt(T_QTY.Text) + CInt(T_Add_Qty.Text)
        T_Qty_Show_Room.Text = CInt(T_Qty_Show_Room.Text) + CInt(T_Add_Qty_Showroom.Text)
        T_Weight_Gold.Text = CDbl(T_Weight_Gold.Text) + CDbl(T_Add_Weight_Gold.Text)
        T_Weight_Show_Room.Text = CDbl(T_Weight_Show_Room.Text) + CDbl(T_Add_Weight_Show_Room.Text)

        If Not File_Name = "" And Not File_Name = "Empty.jpg" Then
            Image_Directory = ConfigurationManager.AppSettings.Get("STOCK_Directory")
            Create_Image()
        Else
            File_Name = "Empty.jpg"
            Image_Directory = "C:\Backoffice\Gallery\"
        End If

        sql = "Update Stock set QTY=@QTY,QTY_B=@QTY_B, Weight_Gold=@Weight_Gold, Weight_Gold_B=@Weight_Gold_B, Last_Modified=@Last_Modified ,Image_File_Name=@Image_File_Name,Image_File_Directory=@Image_File_Directory where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@QTY", T_QTY.Text)
        cmd.Parameters.AddWithValue("@QTY_B", T_Qty_Show_Room.Text)
        cmd.Parameters.AddWithValue("@Weight_Gold", T_Weight_Gold.Text)
        cmd.Parameters.AddWithValue("@Weight_Gold_B", T_Weight_Show_Room.Text)
        cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
        cmd.Parameters.AddWithValue("@Image_File_Name", File_Name)
        cmd.Parameters.AddWithValue("@Image_File_Directory", Image_Directory & File_Name)
        cmd.Parameters.AddWithValue("@ID", If(Stock_ID, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' As in B_Save_New_Click, the O_ fields switch to the added amounts before the trace
        ' insert, while the _Stock columns receive the new totals.
        O_Qty = T_Add_Qty.Text
        O_Qty_B = T_Add_Qty_Showroom.Text
        O_Weight = T_Add_Weight_Gold.Text
        O_Weight_B = T_Add_Weight_Show_Room.Text
        sql = "Insert into Stock_trace(Image_File_Name,Image_File_Directory,Reason,Stock_Type,Ref_Number,S_ID,Description,Category,Sub_Category, Color, Size,QTY_Original,QTY,QTY_B,Delivery_Date,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur,P_ID,Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag, Weight_Gold, Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Source,Number_Stone,Set_Number,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  (@Image_File_Name,@Image_File_Directory,@Reason,'STOCK',@Ref_Number,@S_ID,@Description,@Category,@Sub_Category,'','','0',@QTY,@QTY_B,@Delivery_Date,@Cost_Price_Usd,@Cost_Price_LBP,@Cost_Price_Eur,'0',@Selling_Price_USd,@Selling_Price_LBP,@Selling_Price_Eur,'0',@Entry_Date,@Last_Modified,@Last_Modified_by ,'0',@Weight_Gold,@Weight_Gold_B,'0','','','ADD','0','',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Image_File_Name", File_Name)
        cmd.Parameters.AddWithValue("@Image_File_Directory", Image_Directory & File_Name)
        cmd.Parameters.AddWithValue("@Reason", T_Reason.Text)
        cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
        cmd.Parameters.AddWithValue("@Sub_Category", CB_SubCategory.Text)
        cmd.Parameters.AddWithValue("@QTY", O_Qty)
        cmd.Parameters.AddWithValue("@QTY_B", O_Qty_B)
        cmd.Parameters.AddWithValue("@Delivery_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Cost_Price_Usd", T_Cost_Price_Usd.Text)
        cmd.Parameters.AddWithValue("@Cost_Price_LBP", T_Cost_Price_LBP.Text)
        cmd.Parameters.AddWithValue("@Cost_Price_Eur", T_Cost_Price_EUR.Text)
        cmd.Parameters.AddWithValue("@Selling_Price_USd", T_Selling_Price_USD.Text)
        cmd.Parameters.AddWithValue("@Selling_Price_LBP", T_Selling_Price_LBP.Text)
        cmd.Parameters.AddWithValue("@Selling_Price_Eur", T_Selling_Price_EUR.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
        cmd.Parameters.AddWithValue("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Weight_Gold", O_Weight)
        cmd.Parameters.AddWithValue("@Weight_Gold_B", O_Weight_B)
        cmd.Parameters.AddWithValue("@Qty_Stock", T_QTY.Text)
        cmd.Parameters.AddWithValue("@Qty_B_Stock", T_Qty_Show_Room.Text)
        cmd.Parameters.AddWithValue("@Weight_Gold_Stock", T_Weight_Gold.Text)
        cmd.Parameters.AddWithValue("@Weight_Gold_B_Stock", T_Weight_Show_Room.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        MsgBox("Items updated successfully", MsgBoxStyle.Information, "")
        Me.Close()
    End Sub

    Private Sub T_Add_Qty_TextChanged(sender As Object, e As EventArgs) Handles T_Add_Qty.TextChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills Z_Barcode with one label row per requested copy. Each row carries the L_Barcode text,
    ''' the reference number as the description and the labor price wrapped in hash marks. The table
    ''' is emptied first so only this batch remains.
    ''' </summary>
    Private Sub B_Print_Barcode_Click(sender As Object, e As EventArgs) Handles B_Print_Barcode.Click

        Dim Price As String

        'Check if Empty
        If T_Qty_Print.Text = "" Then
            MsgBox("Qty to be printed is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Labor_Selling.Text = "" Then
            MsgBox("Selling Labor Price is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' For example, a T_Labor_Selling value of 25 gives the Price "# 25 #".
        Price = "# " & T_Labor_Selling.Text & " #"
        Try
            ' Deletes every row in Z_Barcode. A failure here is ignored, and the inserts still
            ' run.
            sql = " delete Z_Barcode"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        Catch
        End Try

        ' Do...Loop Until tests after each insert, so at least one row is always written. A
        ' quantity of 3 inserts rows at i = 0, 1 and 2 and stops when i reaches 3; a quantity of 0
        ' still inserts one row.
        Dim i As Short = 0
        Do
            sql = "insert into Z_Barcode ( Barcode,Description,Price) values (@Barcode,@Description,@Price)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", L_Barcode.Text)
            cmd.Parameters.AddWithValue("@Description", T_Ref_Number.Text)
            cmd.Parameters.AddWithValue("@Price", Price)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            i += 1
        Loop Until i >= CInt(T_Qty_Print.Text)

        T_Qty_Print.Clear()
        T_Labor_Selling.Clear()

        ' The print monitor form is shown only after all label rows are written.
        PrintJobStatusMonitor.Show()

    End Sub

    Private Sub T_Labor_Selling_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Selling.KeyPress
        ' Same input rule as the weight boxes: numeric characters, Backspace and at most one
        ' period.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Labor_Selling.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Labor_Selling_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Selling.TextChanged
        Try
            ' Rebuilds the barcode text on each labor price change as the reference number, a
            ' hyphen and the price; for example, reference R100 with labor 25 gives R100-25. Later
            ' changes to T_Ref_Number do not update it until the labor price is edited again.
            L_Barcode.Text = T_Ref_Number.Text & "-" & T_Labor_Selling.Text
        Catch
            L_Barcode.Text = ""
        End Try

    End Sub


    Private Sub T_Qty_Print_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Qty_Print.KeyPress
        ' Numeric characters and Backspace only, so CInt in the print loop receives a whole
        ' number.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click


    End Sub

    ''' <summary>
    ''' Runs on every text change, including changes made by code such as B_Check_By_Ref_Click and
    ''' Clear_Boxes, and resolves SC_ID again from the current text and C_ID. If the lookup throws,
    ''' SC_ID is reset to empty, so B_Proceed_Click refuses to continue.
    ''' </summary>
    Private Sub CB_SubCategory_TextChanged(sender As Object, e As EventArgs) Handles CB_SubCategory.TextChanged
        Try
            sql = " Select ID FROM Setup_Sub_Category where Sub_Category =@Sub_Category and  C_ID=@C_ID and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Sub_Category", CB_SubCategory.Text)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            adp = New SqlDataAdapter(cmd)
            Dim tbl_ID = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_ID)
            con.Close()
            DG_Temp.DataSource = tbl_ID
            SC_ID = DG_Temp.Item(0, 0).Value.ToString
        Catch
            SC_ID = ""
        End Try
    End Sub

    Private Sub T_Ref_Number_Search_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ref_Number_Search.KeyPress
        ' Blocks the apostrophe. Enter (code 13, equal to Keys.Enter) runs the reference lookup
        ' directly, passing Nothing arguments that B_Check_By_Ref_Click never reads.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            B_Check_By_Ref_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub T_Ref_Number_Search_TextChanged(sender As Object, e As EventArgs) Handles T_Ref_Number_Search.TextChanged

    End Sub

    ''' <summary>
    ''' Finds the newest gold stock row with the typed reference number, takes its category and
    ''' sub-category IDs, shows their names in the combos and then runs B_Proceed_Click to load the
    ''' item. Because that call sits inside the Try, any exception from it also ends in the "Entry
    ''' Doesn't Exist." message.
    ''' </summary>
    Private Sub B_Check_By_Ref_Click(sender As Object, e As EventArgs) Handles B_Check_By_Ref.Click

        Try
            sql = "select C_ID,Sub_Category from Stock where Stock_Type='GOLD STOCK'
                    and ref_number =@Ref_Number  order by id desc"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number_Search.Text)
            adp = New SqlDataAdapter(cmd)
            Dim tbl_CID = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_CID)
            con.Close()
            DG_Temp.DataSource = tbl_CID
            ' Row 0 holds the highest ID because of the descending order. An unknown reference
            ' returns no data, the read fails and control moves to the Catch.
            C_ID = DG_Temp.Item(0, 0).Value.ToString
            SC_ID = DG_Temp.Item(1, 0).Value.ToString


            sql = "Select category from setup_category sc where id =@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim tbl_C = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_C)
            con.Close()
            DG_Temp.DataSource = tbl_C
            CB_Category.Text = DG_Temp.Item(0, 0).Value.ToString

            sql = "Select Sub_Category from setup_sub_category sc where id =@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", SC_ID)
            adp = New SqlDataAdapter(cmd)
            Dim tbl_SC = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(tbl_SC)
            con.Close()
            DG_Temp.DataSource = tbl_SC
            ' When this text changes, it fires CB_SubCategory_TextChanged, which resolves SC_ID
            ' again from the name and the C_ID set above before B_Proceed_Click reads it.
            CB_SubCategory.Text = DG_Temp.Item(0, 0).Value.ToString
            B_Proceed_Click(Nothing, Nothing)
        Catch
            MsgBox("Entry Doesn't Exist.", MsgBoxStyle.Information, "")
        End Try

    End Sub

    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress

    End Sub

    Private Sub T_Description_TextChanged(sender As Object, e As EventArgs) Handles T_Description.TextChanged

    End Sub

    Private Sub T_Reason_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Reason.KeyPress
        ' Blocks the apostrophe in the reason text, as the category combo and the search box do.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Reason_TextChanged(sender As Object, e As EventArgs) Handles T_Reason.TextChanged

    End Sub

    ''' <summary>
    ''' One dialog instance is created with the form and reused for every upload.
    ''' </summary>
    Dim OpenFileDialog1 As New OpenFileDialog

    ''' <summary>
    ''' Picking a file only records its full path in Directory and its name in File_Name, then shows
    ''' it. The file is copied into the stock folder only when a save runs Create_Image. If showing
    ''' the image fails, both fields are already set.
    ''' </summary>
    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles B_Upload_Image.Click


        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        OpenFileDialog1.Filter = "Image (*.*) |*.*"

        Try
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            Show_Image(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
        Catch
        End Try
    End Sub

    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles B_Capture_Image.Click
        ' Hands off to Frm_Capture_Image, identifying this form as the receiver with the string
        ' "Add Items Gold".
        Frm_Capture_Image.Receiver = "Add Items Gold"
        Frm_Capture_Image.Show()
    End Sub

    Private Sub PB_Gallery1_DoubleClick(sender As Object, e As EventArgs) Handles PB_Gallery1.DoubleClick
        Try
            ' Opens the current image source path with the shell's default program for that file.
            ' Any error, such as an empty or missing path, is ignored.
            Process.Start(Directory)
        Catch
        End Try
    End Sub
End Class
