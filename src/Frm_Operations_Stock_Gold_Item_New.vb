' Lets a user register, edit, soft-delete and print labels for gold stock items in SQL Server,
' keyed by a category and sub-category pair chosen on the form. Choosing a category loads its ID
' and reference prefix and fills the sub-category list, and choosing a sub-category sets SC_ID.
' Proceed then either loads the newest matching item for update, delete and barcode printing, or
' proposes a new reference number for a fresh entry. Every query shares the sql, con, cmd and adp
' fields and is read back by cell index from DG_Temp, so each step opens and closes the one
' connection itself and overwrites the previous command and grid contents. Saves and updates write
' the Stock row and then a Stock_trace row, copying any chosen image into a per-item folder first.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Operations_Stock_Gold_Item_New
    ''' <summary>
    ''' Shared SQL text, connection, command and adapter: each query step overwrites them in turn,
    ''' and Add_Parameter adds to whichever command cmd holds at that moment, so cmd must be created
    ''' before its parameters are added.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Database IDs of the chosen category and sub-category; B_Proceed_Click treats an empty value
    ''' in either as nothing chosen.
    ''' </summary>
    Dim C_ID As String
    Dim SC_ID As String
    ''' <summary>
    ''' Numeric part of the reference, stored in the Ref column; Load_Next_Ref computes it for a new
    ''' item and Load_Stock_Details reads it back for an existing one.
    ''' </summary>
    Dim Next_Ref As String
    ''' <summary>
    ''' ID of the Stock row being edited or just inserted; Create_Image, B_Update_Click and
    ''' B_Delete_Click all act on this row.
    ''' </summary>
    Dim Stock_ID As String
    ''' <summary>
    ''' Quantities and weights as Load_Stock_Details loaded them; B_Update_Click subtracts them from
    ''' the edited values to get the change it logs, then overwrites them with that change.
    ''' </summary>
    Dim O_Qty As String
    Dim O_Qty_B As String
    Dim O_Weight As String
    Dim O_Weight_B As String
    ''' <summary>
    ''' Category prefix from Setup_Category; it is placed before Next_Ref to form the displayed
    ''' reference and is used to find the highest Ref already taken.
    ''' </summary>
    Dim Prefix As String
    ''' <summary>
    ''' When this holds "1", the category and sub-category selection handlers skip their lookups.
    ''' </summary>
    Dim stop_search As String
    ''' <summary>
    ''' Full path of the image source file, not a folder. Because this field is named Directory, the
    ''' folder calls in Create_Image are written as IO.Directory.
    ''' </summary>
    Public Directory As String
    ''' <summary>
    ''' Bare image file name; an empty string or "Empty.jpg" means no image, and saves and updates
    ''' then record the placeholder in the gallery folder.
    ''' </summary>
    Public File_Name As String
    Public Inventory_ID As String
    ''' <summary>
    ''' Destination folder for the image; Create_Image extends it with the item's ID folder, and the
    ''' database stores this folder joined with File_Name.
    ''' </summary>
    Public Image_Directory As String
    Dim OpenFileDialog1 As New OpenFileDialog
    ''' <summary>
    ''' Takes the connection string from the first appSettings entry by position, so reordering the
    ''' config entries changes which string is used.
    ''' </summary>
    Private Sub Frm_Operations_Stock_Gold_Item_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        CB_Category.Items.Clear()
        ' Only categories whose delete_flag is '0' are listed, sorted by name.
        sql = " Select Category FROM Setup_Category where delete_flag ='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        con.Open()
        ' The select runs once through ExecuteNonQuery and again inside Fill; only the rows from
        ' Fill reach the table. Every lookup in this form follows the same pattern.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        ' Binding to DG_Temp lets the code read cells by column and row index. Every query here
        ' reuses the grid this way, so its contents are only valid until the next query.
        DG_Temp.DataSource = Dt
        Try
            Dim c As Int16 = 0
            ' Adds rows from index 0 and stops once c reaches Rows.Count - 1, so the row at that
            ' last index is not read; with Rows.Count = 4, rows 0, 1 and 2 are added. Any
            ' exception while reading, such as an index past the grid's end, ends the fill
            ' silently.
            Do
                CB_Category.Items.Add(DG_Temp.Item(0, c).Value.ToString)
                c = c + 1
            Loop Until c = DG_Temp.Rows.Count - 1
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Adds a named value to the current cmd, turning Nothing into an empty string so the parameter
    ''' is always present. AddWithValue infers the SQL type from the .NET value, which is mostly a
    ''' String here, so the server converts the text to the column type.
    ''' </summary>
    Sub Add_Parameter(Parameter_Name As String, Parameter_Value As Object)
        cmd.Parameters.AddWithValue(Parameter_Name, If(Parameter_Value, ""))
    End Sub

    Private Sub CB_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Category.KeyPress
        ' Blocks the apostrophe (character 39) and lets every other key through.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub CB_Category_KeyUp(sender As Object, e As KeyEventArgs) Handles CB_Category.KeyUp
    End Sub

    ''' <summary>
    ''' Looks up the chosen category's ID and prefix, then refills the sub-category list for it. Any
    ''' failure is swallowed by the outer Catch and leaves the earlier state in place.
    ''' </summary>
    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        Try
            If stop_search <> "1" Then
                ' Only the first returned row is used; if no row matches, Item(0,0) throws and
                ' C_ID and Prefix keep their previous values.
                sql = " Select ID,Prefix FROM Setup_Category where Category =@Category and delete_flag ='0'  "
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Category", CB_Category.Text)
                adp = New SqlDataAdapter(cmd)
                Dim Dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Dt)
                con.Close()
                DG_Temp.DataSource = Dt
                ' SC_ID is cleared only when the category actually changes, so B_Proceed_Click
                ' then demands a new sub-category; reselecting the same category keeps the old
                ' one.
                If DG_Temp.Item(0, 0).Value.ToString <> C_ID Then SC_ID = ""
                C_ID = DG_Temp.Item(0, 0).Value.ToString
                Prefix = DG_Temp.Item(1, 0).Value.ToString

                CB_SubCategory.Items.Clear()
                ' Sub-categories are listed in ID order, and only when neither the sub-category
                ' nor its parent category is deleted.
                sql = " Select Sub_Category FROM Setup_Sub_Category SC, Setup_Category C where SC.C_ID =@C_ID and sc.delete_flag ='0' and c.delete_flag ='0'and sc.c_id =c.id order by sc.id ASC"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@C_ID", C_ID)
                adp = New SqlDataAdapter(cmd)
                Dim Dt1 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Dt1)
                con.Close()
                DG_Temp.DataSource = Dt1
                ' Uses the same index-bounded fill as the category list in the Load handler.
                Try
                    Dim c As Int16 = 0
                    Do
                        CB_SubCategory.Items.Add(DG_Temp.Item(0, c).Value.ToString)
                        c = c + 1
                    Loop Until c = DG_Temp.Rows.Count - 1
                Catch
                End Try
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Chooses between edit mode and new-entry mode by counting live gold stock rows for the chosen
    ''' category and sub-category.
    ''' </summary>
    Private Sub B_Proceed_Click(sender As Object, e As EventArgs) Handles B_Proceed.Click
        ' Or evaluates both sides; if either ID is empty, nothing is queried.
        If C_ID = "" Or SC_ID = "" Then
            MsgBox("Category and Sub Category are both Mandatory to proceed", vbInformation, "")
        Else
            ' Only rows with Stock_Type 'GOLD STOCK' and delete_Flag '0' are counted.
            sql = "select count(id) from Stock where Stock_Type='GOLD STOCK'
                and C_ID =@C_ID and Sub_Category =@SC_ID  and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@C_ID", C_ID)
            Add_Parameter("@SC_ID", SC_ID)
            adp = New SqlDataAdapter(cmd)
            Dim Dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt)
            con.Close()
            DG_Temp.DataSource = Dt
            ' A count above zero switches to edit mode: details come from the newest matching row,
            ' the update, delete, reason and barcode controls appear and the save buttons hide.
            ' L_Barcode is set after Load_Stock_Details so that it picks up the loaded reference.
            If DG_Temp.Item(0, 0).Value > 0 Then
                MsgBox("Category and Sub Category already exist in the Stock", vbInformation, "")
                P_Details.Enabled = True
                Load_Stock_Details()
                B_Update.Visible = True
                T_Reason.Visible = True
                L_Reason.Visible = True
                B_Delete.Visible = True
                B_Save_New.Visible = False
                B_Save_Close.Visible = False
                P_Barcode.Visible = True
                L_Barcode.Text = T_Ref_Number.Text
            Else
                B_Update.Visible = False
                T_Reason.Visible = False
                L_Reason.Visible = False
                B_Delete.Visible = False
                B_Save_New.Visible = True
                B_Save_Close.Visible = True
                P_Barcode.Visible = False
                Load_Next_Ref()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the detail boxes from the newest live gold stock row (highest ID) for C_ID and SC_ID.
    ''' It expects at least one row, which B_Proceed_Click has already counted.
    ''' </summary>
    Sub Load_Stock_Details()
        sql = "Select ID,Ref,Ref_Number,S_ID,Description,QTY,QTY_B, Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Image_File_Name,Image_File_Directory  From stock where Stock_Type='GOLD STOCK' and C_ID =@C_ID 
           and Sub_Category =@SC_ID and delete_flag='0' order by id desc "
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@C_ID", C_ID)
        Add_Parameter("@SC_ID", SC_ID)
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        DG_Temp.DataSource = Dt
        ' Cell indexes follow the order of the select list: 0 is ID, 1 Ref, 2 Ref_Number, and so
        ' on up to 16 for the stored image path. Adding or moving a column in the query shifts
        ' every index below.
        Stock_ID = DG_Temp.Item(0, 0).Value.ToString
        Next_Ref = DG_Temp.Item(1, 0).Value.ToString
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
        ' If the stored image path cannot be loaded, the placeholder image from the gallery folder
        ' is shown instead.
        Try
            PB_Gallery1.BackgroundImage = Load_Image(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
        Catch
            PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
        End Try
        ' Snapshot of the stock levels as loaded. B_Update_Click needs these to compute the change
        ' it logs, so this method must run before an update.
        O_Qty = T_QTY.Text
        O_Qty_B = T_Qty_Show_Room.Text
        O_Weight = T_Weight_Gold.Text
        O_Weight_B = T_Weight_Show_Room.Text
        ' Looks up the supplier's name for display from the S_ID just loaded.
        sql = " select Name from Suppliers where ID = @ID "
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@ID", T_S_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim Dt10 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt10)
        con.Close()
        DG_Temp.DataSource = Dt10
        T_Company_Name.Text = DG_Temp.Item(0, 0).Value.ToString

    End Sub

    ''' <summary>
    ''' Resets the entry fields and returns the buttons to new-entry mode. T_S_ID and T_Company_Name
    ''' are not cleared, so the supplier stays filled for the next entry. File_Name and Directory
    ''' are emptied, so a later save records the placeholder unless a new image is picked.
    ''' </summary>
    Sub Clear_Boxes()
        T_Description.Clear()
        T_Reason.Clear()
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
        B_Save_New.Visible = True
        B_Save_Close.Visible = True
        B_Delete.Visible = False
        B_Update.Visible = False
        T_Reason.Visible = False
        L_Reason.Visible = False
        File_Name = ""
        Directory = ""
        ' The placeholder is loaded from a fixed path, and Image.FromFile throws if that file is
        ' missing.
        PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
        PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
    End Sub

    ''' <summary>
    ''' Proposes the next numeric reference for the current Prefix as the highest stored Ref plus
    ''' one. With a highest Ref of 257 and prefix "GR", Next_Ref becomes 258 and the box shows
    ''' "GR258".
    ''' </summary>
    Sub Load_Next_Ref()
        Try
            ' Max(ref) spans rows of every stock type and delete flag that share the prefix, so
            ' deleted items still hold on to their numbers.
            sql = " select Max(ref) FROM Stock where prefix =@Prefix"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Prefix", Prefix)
            adp = New SqlDataAdapter(cmd)
            Dim Dt4 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt4)
            con.Close()
            DG_Temp.DataSource = Dt4
            ' When no row has the prefix, Max returns NULL, its text is empty and CInt throws, so
            ' the Catch starts the sequence at 101. The Catch also closes the connection if the
            ' query itself failed while it was open.
            Next_Ref = CInt(DG_Temp.Item(0, 0).Value.ToString) + 1
        Catch
            Next_Ref = "101"
            con.Close()
        End Try
        ' The reference is the prefix joined to the number as text. Then the details panel is
        ' unlocked for entry.
        T_Ref_Number.Text = Prefix & Next_Ref
        T_Description.Focus()
        P_Details.Enabled = True
    End Sub

    Private Sub CB_SubCategory_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_SubCategory.KeyPress
        ' Every key except Backspace is blocked, so a sub-category can only be picked from the
        ' list or erased.
        If Asc(e.KeyChar) <> Keys.Back Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub T_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ref_Number.KeyPress
        ' All typing is blocked; only code sets the reference.
        e.Handled = True
    End Sub

    Private Sub T_QTY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_QTY.KeyPress
        ' Whole numbers only: digits and Backspace.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then e.Handled = False Else e.Handled = True
    End Sub

    Private Sub T_Weight_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Gold.KeyPress
        ' Digits, Backspace and a single decimal point (46); a second point is rejected by
        ' checking the text already in the box.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_Gold.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub T_Cost_Price_Usd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price_Usd.KeyPress
        ' Works like the other decimal fields but also accepts the minus sign (45).
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then
                If T_Cost_Price_Usd.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Cost_Price_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price_LBP.KeyPress
        ' LBP amounts take digits and Backspace only, with no decimal point.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then e.Handled = False Else e.Handled = True
    End Sub

    Private Sub T_Percentage_Inc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Percentage_Inc.KeyPress
        ' The percentage takes whole numbers only.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then e.Handled = False Else e.Handled = True
    End Sub

    Private Sub T_Selling_Price_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_Price_USD.KeyPress
        ' Decimal entry with at most one point, the same as the weight field.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Selling_Price_USD.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Selling_Price_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_Price_LBP.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then e.Handled = False Else e.Handled = True
    End Sub

    Private Sub T_Cost_Price_EUR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price_EUR.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Cost_Price_EUR.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Selling_Price_EUR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_Price_EUR.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Selling_Price_EUR.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress
        ' Apostrophes are blocked in the description.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    ''' <summary>
    ''' Hides the show-room quantity and weight labels and boxes; Show_Stock_B below makes them
    ''' visible again.
    ''' </summary>
    Sub Hide_Stock_B()
        L_Qty_SR.Visible = False
        L_Weight_SR.Visible = False
        T_Qty_Show_Room.Visible = False
        T_Weight_Show_Room.Visible = False
    End Sub
    Sub Show_Stock_B()
        L_Qty_SR.Visible = True
        L_Weight_SR.Visible = True
        T_Qty_Show_Room.Visible = True
        T_Weight_Show_Room.Visible = True
    End Sub

    Private Sub T_Qty_Show_Room_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Qty_Show_Room.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then e.Handled = False Else e.Handled = True
    End Sub

    Private Sub T_Weight_Show_Room_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Show_Room.KeyPress
        ' Show-room weight allows one decimal point, while show-room quantity above takes whole
        ' numbers only.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_Show_Room.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Resolves the chosen sub-category name to its ID and then clears the entry fields. A name
    ''' with no match throws before Clear_Boxes runs, so SC_ID and the fields keep their previous
    ''' values.
    ''' </summary>
    Private Sub CB_SubCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_SubCategory.SelectedIndexChanged
        Try
            If stop_search <> "1" Then
                ' Matching on C_ID as well as the name ties the lookup to the current category.
                sql = " Select ID FROM Setup_Sub_Category where Sub_Category =@Sub_Category and C_ID=@C_ID and  delete_flag ='0'  "
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Sub_Category", CB_SubCategory.Text)
                Add_Parameter("@C_ID", C_ID)
                adp = New SqlDataAdapter(cmd)
                Dim Dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(Dt)
                con.Close()
                DG_Temp.DataSource = Dt
                SC_ID = DG_Temp.Item(0, 0).Value.ToString
                Clear_Boxes()
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Saves and leaves the form open for the next entry.
    ''' </summary>
    Private Sub B_Save_New_Click(sender As Object, e As EventArgs) Handles B_Save_New.Click
        Save_Item()
    End Sub

    ''' <summary>
    ''' Validates the fields, inserts a new GOLD STOCK row, finds its ID, stores the image, then
    ''' writes a NEW trace row. The order must hold: Create_Image needs the Stock_ID from the
    ''' lookup, and a separate update writes the image columns after the copy.
    ''' </summary>
    Sub Save_Item()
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
        ' Quantity needs at least one of its two boxes (And), weight below needs both (Or), and
        ' cost needs at least one of the three currencies.
        If T_QTY.Text = "" And T_Qty_Show_Room.Text = "" Then
            MsgBox("Qty Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Cost_Price_LBP.Text = "" And T_Cost_Price_Usd.Text = "" And T_Cost_Price_EUR.Text = "" Then
            MsgBox("Cost Price Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_S_ID.Text = "" Then
            MsgBox("Supplier Is Mandatory", vbInformation, "")
            Exit Sub
        End If

        If T_Weight_Gold.Text = "" Or T_Weight_Show_Room.Text = "" Then
            MsgBox("Weight Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        ' Blank numeric boxes are set to "0" on screen before they are read, so the parameters and
        ' the quantity sum below never see an empty string.
        If T_Cost_Price_Usd.Text = "" Then T_Cost_Price_Usd.Text = "0"
        If T_Cost_Price_LBP.Text = "" Then T_Cost_Price_LBP.Text = "0"
        If T_Selling_Price_USD.Text = "" Then T_Selling_Price_USD.Text = "0"
        If T_Selling_Price_LBP.Text = "" Then T_Selling_Price_LBP.Text = "0"
        If T_Selling_Price_EUR.Text = "" Then T_Selling_Price_EUR.Text = "0"
        If T_Cost_Price_EUR.Text = "" Then T_Cost_Price_EUR.Text = "0"
        If T_QTY.Text = "" Then T_QTY.Text = "0"
        If T_Qty_Show_Room.Text = "" Then T_Qty_Show_Room.Text = "0"
        If T_Weight_Gold.Text = "" Then T_Weight_Gold.Text = "0"
        If T_Weight_Show_Room.Text = "" Then T_Weight_Show_Room.Text = "0"
        ' The timestamp is captured once as text so the insert and the ID lookup below use the
        ' identical value; a second call to Now could differ by a second and miss the row.
        Dim a As String = Now

        ' C_ID and Sub_Category receive IDs, not names. Color, Size and the diamond and stone
        ' columns get fixed blanks or '0'.
        sql = "Insert into Stock(Stock_Type,Prefix,Ref,Ref_Number,S_ID,Description,C_ID,Category,Sub_Category, Color, Size,QTY_Original,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number) VALUES  ('GOLD STOCK',@Prefix,@Ref,@Ref_Number,@S_ID,@Description,@C_ID,@Category,@Sub_Category,'','',@QTY_Original,@QTY,@QTY_B,@Cost_Price_Usd,@Cost_Price_LBP,@Cost_Price_Eur,'0',@Selling_Price_USd,@Selling_Price_LBP,@Selling_Price_Eur, @Entry_Date,@Last_Modified,@Last_Modified_by ,'0', @Weight_Gold,@Weight_Gold_B,'0','','','0','')"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Prefix", Prefix)
        Add_Parameter("@Ref", Next_Ref)
        Add_Parameter("@Ref_Number", T_Ref_Number.Text)
        Add_Parameter("@S_ID", T_S_ID.Text)
        Add_Parameter("@Description", T_Description.Text)
        Add_Parameter("@C_ID", C_ID)
        Add_Parameter("@Category", CB_Category.Text)
        Add_Parameter("@Sub_Category", SC_ID)
        ' QTY_Original is the stock quantity plus the show-room quantity: 3 and 2 give "5".
        Add_Parameter("@QTY_Original", CStr(CInt(T_QTY.Text) + CInt(T_Qty_Show_Room.Text)))
        Add_Parameter("@QTY", T_QTY.Text)
        Add_Parameter("@QTY_B", T_Qty_Show_Room.Text)
        Add_Parameter("@Cost_Price_Usd", T_Cost_Price_Usd.Text)
        Add_Parameter("@Cost_Price_LBP", T_Cost_Price_LBP.Text)
        Add_Parameter("@Cost_Price_Eur", T_Cost_Price_EUR.Text)
        Add_Parameter("@Selling_Price_USd", T_Selling_Price_USD.Text)
        Add_Parameter("@Selling_Price_LBP", T_Selling_Price_LBP.Text)
        Add_Parameter("@Selling_Price_Eur", T_Selling_Price_EUR.Text)
        Add_Parameter("@Entry_Date", a)
        Add_Parameter("@Last_Modified", CStr(Now))
        Add_Parameter("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
        Add_Parameter("@Weight_Gold", T_Weight_Gold.Text)
        Add_Parameter("@Weight_Gold_B", T_Weight_Show_Room.Text)
        ' Finally closes the connection even if the insert throws; the exception then leaves the
        ' method with nothing else written.
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' Finds the new row by entry time, reference and user, taking the highest ID if several
        ' match.
        sql = "Select ID from stock where Entry_Date=@Entry_Date and Ref_Number=@Ref_Number and Last_Modified_by=@Last_Modified_by order by id desc"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Entry_Date", a)
        Add_Parameter("@Ref_Number", T_Ref_Number.Text)
        Add_Parameter("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
        adp = New SqlDataAdapter(cmd)
        Dim Dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt1)
        con.Close()
        DG_Temp.DataSource = Dt1
        Stock_ID = DG_Temp.Item(0, 0).Value.ToString

        ' A chosen image (any name other than empty or "Empty.jpg") is copied into the
        ' STOCK_Directory folder under the item's ID. Otherwise the placeholder in the gallery
        ' folder is recorded.
        If File_Name <> "" And File_Name <> "Empty.jpg" Then
            ' The configured directory and the ID are joined by plain concatenation, so the
            ' configured value needs a trailing backslash.
            Image_Directory = ConfigurationManager.AppSettings.Get("STOCK_Directory")
            Create_Image()
        Else
            File_Name = "Empty.jpg"
            Image_Directory = "C:\Backoffice\Gallery\"
        End If

        ' Image_File_Directory holds the full file path, folder plus name; for the placeholder
        ' that is "C:\Backoffice\Gallery\Empty.jpg".
        sql = "Update Stock set Image_File_Name=@Image_File_Name,Image_File_Directory=@Image_File_Directory where id=@ID"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Image_File_Name", File_Name)
        Add_Parameter("@Image_File_Directory", Image_Directory & File_Name)
        Add_Parameter("@ID", Stock_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The trace row records the creation with Source 'NEW' and Stock_Type 'STOCK'. Unlike the
        ' Stock insert, its Sub_Category holds the name from the combo box, and it has no C_ID or
        ' Ref column.
        sql = "Insert into Stock_trace(Image_File_Name,Image_File_Directory,Stock_Type,Prefix,Ref_Number,S_ID,Description,Category,Sub_Category, Color, Size,QTY_Original,QTY,QTY_B,Delivery_Date,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur,P_ID,Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag, Weight_Gold, Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Source,Number_Stone,Set_Number) VALUES  (@Image_File_Name,@Image_File_Directory,'STOCK',@Prefix,@Ref_Number,@S_ID,@Description,@Category,@Sub_Category,'','',@QTY_Original,@QTY,@QTY_B,@Delivery_Date,@Cost_Price_Usd,@Cost_Price_LBP,@Cost_Price_Eur,'0',@Selling_Price_USd,@Selling_Price_LBP,@Selling_Price_Eur,'0',@Entry_Date,@Last_Modified,@Last_Modified_by ,'0',@Weight_Gold,@Weight_Gold_B,'0','','','NEW','0','')"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Image_File_Name", File_Name)
        Add_Parameter("@Image_File_Directory", Image_Directory & File_Name)
        Add_Parameter("@Prefix", Prefix)
        Add_Parameter("@Ref_Number", T_Ref_Number.Text)
        Add_Parameter("@S_ID", T_S_ID.Text)
        Add_Parameter("@Description", T_Description.Text)
        Add_Parameter("@Category", CB_Category.Text)
        Add_Parameter("@Sub_Category", CB_SubCategory.Text)
        Add_Parameter("@QTY_Original", CStr(CInt(T_QTY.Text) + CInt(T_Qty_Show_Room.Text)))
        Add_Parameter("@QTY", T_QTY.Text)
        Add_Parameter("@QTY_B", T_Qty_Show_Room.Text)
        ' Delivery and entry dates here are new calls to Now, so they can differ slightly from the
        ' Stock row's Entry_Date.
        Add_Parameter("@Delivery_Date", CStr(Now))
        Add_Parameter("@Cost_Price_Usd", T_Cost_Price_Usd.Text)
        Add_Parameter("@Cost_Price_LBP", T_Cost_Price_LBP.Text)
        Add_Parameter("@Cost_Price_Eur", T_Cost_Price_EUR.Text)
        Add_Parameter("@Selling_Price_USd", T_Selling_Price_USD.Text)
        Add_Parameter("@Selling_Price_LBP", T_Selling_Price_LBP.Text)
        Add_Parameter("@Selling_Price_Eur", T_Selling_Price_EUR.Text)
        Add_Parameter("@Entry_Date", CStr(Now))
        Add_Parameter("@Last_Modified", CStr(Now))
        Add_Parameter("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
        Add_Parameter("@Weight_Gold", T_Weight_Gold.Text)
        Add_Parameter("@Weight_Gold_B", T_Weight_Show_Room.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' After saving, the form returns to new-entry mode with the details panel locked until
        ' Proceed is pressed again.
        MsgBox("Entry Successfully saved.", vbInformation, "")
        Clear_Boxes()
        P_Details.Enabled = False
    End Sub
    ''' <summary>
    ''' Runs the same validation, insert, lookup, image and trace steps as Save_Item and then closes
    ''' the form; when either save path changes, the other has to change the same way.
    ''' </summary>
    Sub Save_Item_Close()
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
        If T_QTY.Text = "" And T_Qty_Show_Room.Text = "" Then
            MsgBox("Qty Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Cost_Price_LBP.Text = "" And T_Cost_Price_Usd.Text = "" And T_Cost_Price_EUR.Text = "" Then
            MsgBox("Cost Price Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_S_ID.Text = "" Then
            MsgBox("Supplier Is Mandatory", vbInformation, "")
            Exit Sub
        End If

        If T_Weight_Gold.Text = "" Or T_Weight_Show_Room.Text = "" Then
            MsgBox("Weight Is Mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Cost_Price_Usd.Text = "" Then T_Cost_Price_Usd.Text = "0"
        If T_Cost_Price_LBP.Text = "" Then T_Cost_Price_LBP.Text = "0"
        If T_Selling_Price_USD.Text = "" Then T_Selling_Price_USD.Text = "0"
        If T_Selling_Price_LBP.Text = "" Then T_Selling_Price_LBP.Text = "0"
        If T_Selling_Price_EUR.Text = "" Then T_Selling_Price_EUR.Text = "0"
        If T_Cost_Price_EUR.Text = "" Then T_Cost_Price_EUR.Text = "0"
        If T_QTY.Text = "" Then T_QTY.Text = "0"
        If T_Qty_Show_Room.Text = "" Then T_Qty_Show_Room.Text = "0"
        If T_Weight_Gold.Text = "" Then T_Weight_Gold.Text = "0"
        If T_Weight_Show_Room.Text = "" Then T_Weight_Show_Room.Text = "0"
        Dim a As String = Now

        sql = "Insert into Stock(Stock_Type,Prefix,Ref,Ref_Number,S_ID,Description,C_ID,Category,Sub_Category, Color, Size,QTY_Original,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number) VALUES  ('GOLD STOCK',@Prefix,@Ref,@Ref_Number,@S_ID,@Description,@C_ID,@Category,@Sub_Category,'','',@QTY_Original,@QTY,@QTY_B,@Cost_Price_Usd,@Cost_Price_LBP,@Cost_Price_Eur,'0',@Selling_Price_USd,@Selling_Price_LBP,@Selling_Price_Eur, @Entry_Date,@Last_Modified,@Last_Modified_by ,'0', @Weight_Gold,@Weight_Gold_B,'0','','','0','')"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Prefix", Prefix)
        Add_Parameter("@Ref", Next_Ref)
        Add_Parameter("@Ref_Number", T_Ref_Number.Text)
        Add_Parameter("@S_ID", T_S_ID.Text)
        Add_Parameter("@Description", T_Description.Text)
        Add_Parameter("@C_ID", C_ID)
        Add_Parameter("@Category", CB_Category.Text)
        Add_Parameter("@Sub_Category", SC_ID)
        Add_Parameter("@QTY_Original", CStr(CInt(T_QTY.Text) + CInt(T_Qty_Show_Room.Text)))
        Add_Parameter("@QTY", T_QTY.Text)
        Add_Parameter("@QTY_B", T_Qty_Show_Room.Text)
        Add_Parameter("@Cost_Price_Usd", T_Cost_Price_Usd.Text)
        Add_Parameter("@Cost_Price_LBP", T_Cost_Price_LBP.Text)
        Add_Parameter("@Cost_Price_Eur", T_Cost_Price_EUR.Text)
        Add_Parameter("@Selling_Price_USd", T_Selling_Price_USD.Text)
        Add_Parameter("@Selling_Price_LBP", T_Selling_Price_LBP.Text)
        Add_Parameter("@Selling_Price_Eur", T_Selling_Price_EUR.Text)
        Add_Parameter("@Entry_Date", a)
        Add_Parameter("@Last_Modified", CStr(Now))
        Add_Parameter("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
        Add_Parameter("@Weight_Gold", T_Weight_Gold.Text)
        Add_Parameter("@Weight_Gold_B", T_Weight_Show_Room.Text)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        sql = "Select ID from stock where Entry_Date=@Entry_Date and Ref_Number=@Ref_Number and Last_Modified_by=@Last_Modified_by order by id desc"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Entry_Date", a)
        Add_Parameter("@Ref_Number", T_Ref_Number.Text)
        Add_Parameter("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
        adp = New SqlDataAdapter(cmd)
        Dim Dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt1)
        con.Close()
        DG_Temp.DataSource = Dt1
        Stock_ID = DG_Temp.Item(0, 0).Value.ToString

        If File_Name <> "" And File_Name <> "Empty.jpg" Then
            Image_Directory = ConfigurationManager.AppSettings.Get("STOCK_Directory")
            Create_Image()
        Else
            File_Name = "Empty.jpg"
            Image_Directory = "C:\Backoffice\Gallery\"
        End If


        sql = "Update Stock set Image_File_Name=@Image_File_Name,Image_File_Directory=@Image_File_Directory where id=@ID"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Image_File_Name", File_Name)
        Add_Parameter("@Image_File_Directory", Image_Directory & File_Name)
        Add_Parameter("@ID", Stock_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = "Insert into Stock_trace(Image_File_Name,Image_File_Directory,Stock_Type,Prefix,Ref_Number,S_ID,Description,Category,Sub_Category, Color, Size,QTY_Original,QTY,QTY_B,Delivery_Date,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur,P_ID,Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag, Weight_Gold, Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Source,Number_Stone,Set_Number) VALUES  (@Image_File_Name,@Image_File_Directory,'STOCK',@Prefix,@Ref_Number,@S_ID,@Description,@Category,@Sub_Category,'','',@QTY_Original,@QTY,@QTY_B,@Delivery_Date,@Cost_Price_Usd,@Cost_Price_LBP,@Cost_Price_Eur,'0',@Selling_Price_USd,@Selling_Price_LBP,@Selling_Price_Eur,'0',@Entry_Date,@Last_Modified,@Last_Modified_by ,'0',@Weight_Gold,@Weight_Gold_B,'0','','','NEW','0','')"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Image_File_Name", File_Name)
        Add_Parameter("@Image_File_Directory", Image_Directory & File_Name)
        Add_Parameter("@Prefix", Prefix)
        Add_Parameter("@Ref_Number", T_Ref_Number.Text)
        Add_Parameter("@S_ID", T_S_ID.Text)
        Add_Parameter("@Description", T_Description.Text)
        Add_Parameter("@Category", CB_Category.Text)
        Add_Parameter("@Sub_Category", CB_SubCategory.Text)
        Add_Parameter("@QTY_Original", CStr(CInt(T_QTY.Text) + CInt(T_Qty_Show_Room.Text)))
        Add_Parameter("@QTY", T_QTY.Text)
        Add_Parameter("@QTY_B", T_Qty_Show_Room.Text)
        Add_Parameter("@Delivery_Date", CStr(Now))
        Add_Parameter("@Cost_Price_Usd", T_Cost_Price_Usd.Text)
        Add_Parameter("@Cost_Price_LBP", T_Cost_Price_LBP.Text)
        Add_Parameter("@Cost_Price_Eur", T_Cost_Price_EUR.Text)
        Add_Parameter("@Selling_Price_USd", T_Selling_Price_USD.Text)
        Add_Parameter("@Selling_Price_LBP", T_Selling_Price_LBP.Text)
        Add_Parameter("@Selling_Price_Eur", T_Selling_Price_EUR.Text)
        Add_Parameter("@Entry_Date", CStr(Now))
        Add_Parameter("@Last_Modified", CStr(Now))
        Add_Parameter("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
        Add_Parameter("@Weight_Gold", T_Weight_Gold.Text)
        Add_Parameter("@Weight_Gold_B", T_Weight_Show_Room.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        MsgBox("Entry Successfully saved.", vbInformation, "")
        Clear_Boxes()
        P_Details.Enabled = False
        ' Close runs only after every write and the success message, so any earlier exception
        ' leaves the form open.
        Close()
    End Sub
    Private Sub B_Load_Client_2_Click(sender As Object, e As EventArgs) Handles B_Load_Client_2.Click
        ' Receiver is set to this form's key before the lookup form is shown.
        Frm_LookUp.Receiver = "Supplier Stock Gold"
        Frm_LookUp.Show()

    End Sub

    Private Sub B_Save_Close_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        Save_Item_Close()
    End Sub

    ''' <summary>
    ''' Asks for confirmation, validates the fields including a mandatory reason, stores the image,
    ''' overwrites the Stock row at Stock_ID and logs an UPDATE trace row with both the change and
    ''' the new totals.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Dim myMsg, myStyle, myTitle, myResponse
        myMsg = "Are you sure you want to Update the Stock Entry ?"
        ' 4 + 256 + 16 combines the Yes/No buttons, No as the default button and the critical
        ' icon, so pressing Enter declines.
        myStyle = 4 + 256 + 16
        myTitle = "Confirm Update !"
        ' Display message.
        myResponse = MsgBox(myMsg, myStyle, myTitle)
        If myResponse = vbYes Then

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
            If T_QTY.Text = "" And T_Qty_Show_Room.Text = "" Then
                MsgBox("Qty Is Mandatory", vbInformation, "")
                Exit Sub
            End If
            If T_Cost_Price_LBP.Text = "" And T_Cost_Price_Usd.Text = "" And T_Cost_Price_EUR.Text = "" Then
                MsgBox("Cost Price Is Mandatory", vbInformation, "")
                Exit Sub
            End If
            If T_S_ID.Text = "" Then
                MsgBox("Supplier Is Mandatory", vbInformation, "")
                Exit Sub
            End If

            If T_Weight_Gold.Text = "" Or T_Weight_Show_Room.Text = "" Then
                MsgBox("Weight Is Mandatory", vbInformation, "")
                Exit Sub
            End If
            ' Unlike saving, an update needs a reason.
            If T_Reason.Text = "" Then
                MsgBox("Reason is mandatory", vbInformation, "")
                Exit Sub
            End If
            If T_Cost_Price_Usd.Text = "" Then T_Cost_Price_Usd.Text = "0"
            If T_Cost_Price_LBP.Text = "" Then T_Cost_Price_LBP.Text = "0"
            If T_Selling_Price_USD.Text = "" Then T_Selling_Price_USD.Text = "0"
            If T_Selling_Price_LBP.Text = "" Then T_Selling_Price_LBP.Text = "0"
            If T_Selling_Price_EUR.Text = "" Then T_Selling_Price_EUR.Text = "0"
            If T_Cost_Price_EUR.Text = "" Then T_Cost_Price_EUR.Text = "0"
            If T_QTY.Text = "" Then T_QTY.Text = "0"
            If T_Qty_Show_Room.Text = "" Then T_Qty_Show_Room.Text = "0"
            If T_Weight_Gold.Text = "" Then T_Weight_Gold.Text = "0"
            If T_Weight_Show_Room.Text = "" Then T_Weight_Show_Room.Text = "0"
            ' The image step runs before the update so that the row gets either the copied path or
            ' the placeholder.
            If File_Name <> "" And File_Name <> "Empty.jpg" Then
                Image_Directory = ConfigurationManager.AppSettings.Get("STOCK_Directory")
                Create_Image()
            Else
                File_Name = "Empty.jpg"
                Image_Directory = "C:\Backoffice\Gallery\"
            End If

            ' Category, sub-category and reference are not in the SET list, so an update never
            ' moves the item to another pair.
            sql = "Update Stock set S_ID=@S_ID,Description=@Description,QTY=@QTY,QTY_B=@QTY_B, Cost_Price_Usd=@Cost_Price_Usd, Cost_Price_LBP=@Cost_Price_LBP,Cost_Price_Eur=@Cost_Price_Eur, Selling_Price_USd=@Selling_Price_USd, Selling_Price_LBP=@Selling_Price_LBP,Selling_Price_Eur=@Selling_Price_Eur, Last_Modified=@Last_Modified,Last_Modified_by=@Last_Modified_by,Reason=@Reason,Weight_Gold=@Weight_Gold, Weight_Gold_B=@Weight_Gold_B,Image_File_Name=@Image_File_Name,Image_File_Directory=@Image_File_Directory where ID=@ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@S_ID", T_S_ID.Text)
            Add_Parameter("@Description", T_Description.Text)
            Add_Parameter("@QTY", T_QTY.Text)
            Add_Parameter("@QTY_B", T_Qty_Show_Room.Text)
            Add_Parameter("@Cost_Price_Usd", T_Cost_Price_Usd.Text)
            Add_Parameter("@Cost_Price_LBP", T_Cost_Price_LBP.Text)
            Add_Parameter("@Cost_Price_Eur", T_Cost_Price_EUR.Text)
            Add_Parameter("@Selling_Price_USd", T_Selling_Price_USD.Text)
            Add_Parameter("@Selling_Price_LBP", T_Selling_Price_LBP.Text)
            Add_Parameter("@Selling_Price_Eur", T_Selling_Price_EUR.Text)
            Add_Parameter("@Last_Modified", CStr(Now))
            Add_Parameter("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
            ' The reason is stored with the upper-cased user name in front, for example
            ' "ADMIN:recount".
            Add_Parameter("@Reason", Frm_Login.T_USER.Text.ToUpper & ":" & T_Reason.Text)
            Add_Parameter("@Weight_Gold", T_Weight_Gold.Text)
            Add_Parameter("@Weight_Gold_B", T_Weight_Show_Room.Text)
            Add_Parameter("@Image_File_Name", File_Name)
            Add_Parameter("@Image_File_Directory", Image_Directory & File_Name)
            Add_Parameter("@ID", Stock_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Late-bound subtraction turns both texts into numbers: a quantity loaded as 5 and
            ' saved as 8 gives 3, and a weight going from 12.5 to 10 gives -2.5. The O_ fields now
            ' hold these changes, which the trace row stores in QTY and the weight columns, with
            ' the new totals in the _Stock columns.
            O_Qty = T_QTY.Text - O_Qty
            O_Qty_B = T_Qty_Show_Room.Text - O_Qty_B
            O_Weight = T_Weight_Gold.Text - O_Weight
            O_Weight_B = T_Weight_Show_Room.Text - O_Weight_B
            ' For updates QTY_Original is logged as '0', and Source 'UPDATE' marks the row.
            sql = "Insert into Stock_trace(Image_File_Name,Image_File_Directory,Stock_Type,Ref_Number,S_ID,Description,Category,Sub_Category, Color, Size,QTY_Original,QTY,QTY_B,Delivery_Date,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur,P_ID,Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag, Weight_Gold, Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Source,Number_Stone,Set_Number,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock,Reason) VALUES  (@Image_File_Name,@Image_File_Directory,'STOCK',@Ref_Number,@S_ID,@Description,@Category,@Sub_Category,'','','0',@QTY,@QTY_B,@Delivery_Date,@Cost_Price_Usd,@Cost_Price_LBP,@Cost_Price_Eur,'0',@Selling_Price_USd,@Selling_Price_LBP,@Selling_Price_Eur,'0',@Entry_Date,@Last_Modified,@Last_Modified_by ,'0',@Weight_Gold,@Weight_Gold_B,'0','','','UPDATE','0','',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock,@Reason)"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Image_File_Name", File_Name)
            Add_Parameter("@Image_File_Directory", Image_Directory & File_Name)
            Add_Parameter("@Ref_Number", T_Ref_Number.Text)
            Add_Parameter("@S_ID", T_S_ID.Text)
            Add_Parameter("@Description", T_Description.Text)
            Add_Parameter("@Category", CB_Category.Text)
            Add_Parameter("@Sub_Category", CB_SubCategory.Text)
            Add_Parameter("@QTY", O_Qty)
            Add_Parameter("@QTY_B", O_Qty_B)
            Add_Parameter("@Delivery_Date", CStr(Now))
            Add_Parameter("@Cost_Price_Usd", T_Cost_Price_Usd.Text)
            Add_Parameter("@Cost_Price_LBP", T_Cost_Price_LBP.Text)
            Add_Parameter("@Cost_Price_Eur", T_Cost_Price_EUR.Text)
            Add_Parameter("@Selling_Price_USd", T_Selling_Price_USD.Text)
            Add_Parameter("@Selling_Price_LBP", T_Selling_Price_LBP.Text)
            Add_Parameter("@Selling_Price_Eur", T_Selling_Price_EUR.Text)
            Add_Parameter("@Entry_Date", CStr(Now))
            Add_Parameter("@Last_Modified", CStr(Now))
            Add_Parameter("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
            Add_Parameter("@Weight_Gold", O_Weight)
            Add_Parameter("@Weight_Gold_B", O_Weight_B)
            Add_Parameter("@Qty_Stock", T_QTY.Text)
            Add_Parameter("@Qty_B_Stock", T_Qty_Show_Room.Text)
            Add_Parameter("@Weight_Gold_Stock", T_Weight_Gold.Text)
            Add_Parameter("@Weight_Gold_B_Stock", T_Weight_Show_Room.Text)
            Add_Parameter("@Reason", Frm_Login.T_USER.Text.ToUpper & ":" & T_Reason.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Clear_Boxes returns the form to new-entry mode, so another edit needs Proceed or the
            ' search again.
            Clear_Boxes()
        End If

    End Sub

    ''' <summary>
    ''' Copies the image at Directory into a folder named after Stock_ID under Image_Directory and
    ''' creates that folder if needed; Stock_ID must already be set. With "D:\Stock\", Stock_ID 42
    ''' and "ring.jpg", Image_Directory becomes "D:\Stock\42\" and the copy lands at
    ''' "D:\Stock\42\ring.jpg".
    ''' </summary>
    Sub Create_Image()

        Image_Directory = Image_Directory + Stock_ID + "\"
        If IO.Directory.Exists(Image_Directory) = False Then
            IO.Directory.CreateDirectory(Image_Directory)
        End If

        ' The existing file is overwritten. If the copy fails, the placeholder name and gallery
        ' folder are recorded instead.
        If Directory <> Image_Directory + File_Name Then
            ' Reached only when the source is not already the destination; an item loaded by
            ' Load_Stock_Details has Directory set to its stored path, so its image is not copied
            ' onto itself.
            Try
                IO.File.Copy(Directory, Image_Directory + File_Name, True)
            Catch
                MsgBox("Image could not be copied; the item is saved without it.", vbInformation, "")
                File_Name = "Empty.jpg"
                Image_Directory = "C:\Backoffice\Gallery\"
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Marks the row at Stock_ID as deleted instead of removing it; the delete_flag '0' filters in
    ''' every query here then hide it. Any error is swallowed, and no trace row is written.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim myMsg, myStyle, myTitle, myResponse
            myMsg = "Are you sure you want to Delete the Stock Entry ?"
            myStyle = 4 + 256 + 16
            myTitle = "Confirm Delete !"
            ' Display message.
            myResponse = MsgBox(myMsg, myStyle, myTitle)
            If myResponse = vbYes Then
                sql = "Update Stock set Delete_Flag='1', Delete_Date=@Delete_Date,Delete_User=@Delete_User where ID= @ID"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Delete_Date", CStr(Now))
                Add_Parameter("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                Add_Parameter("@ID", Stock_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                Clear_Boxes()
            End If
        Catch
        End Try
    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub T_Cost_Price_LBP_TextChanged(sender As Object, e As EventArgs) Handles T_Cost_Price_LBP.TextChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub

    ''' <summary>
    ''' Replaces the contents of Z_Barcode with one row per label to print and then opens
    ''' PrintJobStatusMonitor. Both the quantity and the labour price are required.
    ''' </summary>
    Private Sub B_Print_Barcode_Click(sender As Object, e As EventArgs) Handles B_Print_Barcode.Click
        If T_Qty_Print.Text = "" Then
            MsgBox("Qty to be printed is mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Labor_Selling.Text = "" Then
            MsgBox("Selling Labor Price is mandatory", vbInformation, "")
            Exit Sub
        End If
        ' The price is wrapped in hashes, for example "# 25 #".
        Dim Price As String = "# " + T_Labor_Selling.Text + " #"
        Try
            ' Emptying the table first leaves only this job's labels in it; if the delete fails,
            ' the error is ignored and the inserts still run.
            sql = " delete Z_Barcode"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch
        End Try
        ' One insert per label, so a quantity of 3 gives three identical rows.
        Dim i As Int16 = 0
        Do While i < CInt(T_Qty_Print.Text)
            sql = "insert into Z_Barcode ( Barcode,Description,Price) values (@Barcode,@Description,@Price)"
            cmd = New SqlCommand(sql, con)
            ' Barcode takes L_Barcode's text, which is the reference plus the labour price once a
            ' price is typed; Description carries the reference.
            Add_Parameter("@Barcode", L_Barcode.Text)
            Add_Parameter("@Description", T_Ref_Number.Text)
            Add_Parameter("@Price", Price)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            i = i + 1
        Loop
        T_Qty_Print.Clear()
        T_Labor_Selling.Clear()

        PrintJobStatusMonitor.Show()
    End Sub
    Private Sub T_Labor_Selling_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Selling.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Labor_Selling.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Keeps the barcode label as reference, hyphen and labour price: "GR258" and "25" give
    ''' "GR258-25".
    ''' </summary>
    Private Sub T_Labor_Selling_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Selling.TextChanged
        Try
            L_Barcode.Text = T_Ref_Number.Text + "-" + T_Labor_Selling.Text
        Catch
            L_Barcode.Text = ""
        End Try
    End Sub

    Private Sub T_Qty_Print_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Qty_Print.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then e.Handled = False Else e.Handled = True

    End Sub

    Private Sub P_Details_Paint(sender As Object, e As PaintEventArgs) Handles P_Details.Paint

    End Sub

    ''' <summary>
    ''' Runs the same ID lookup as the selection handler, but on every text change and without the
    ''' stop_search check; text that matches no sub-category leaves SC_ID unchanged.
    ''' </summary>
    Private Sub CB_SubCategory_TextChanged(sender As Object, e As EventArgs) Handles CB_SubCategory.TextChanged
        Try
            sql = " Select ID FROM Setup_Sub_Category where Sub_Category =@Sub_Category and C_ID=@C_ID and  delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Sub_Category", CB_SubCategory.Text)
            Add_Parameter("@C_ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim Dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt)
            con.Close()
            DG_Temp.DataSource = Dt
            SC_ID = DG_Temp.Item(0, 0).Value.ToString
            Clear_Boxes()
        Catch
        End Try
    End Sub

    Private Sub T_QTY_TextChanged(sender As Object, e As EventArgs) Handles T_QTY.TextChanged
    End Sub

    Private Sub T_Qty_Show_Room_TextChanged(sender As Object, e As EventArgs) Handles T_Qty_Show_Room.TextChanged

    End Sub

    Private Sub T_Ref_Number_Search_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ref_Number_Search.KeyPress
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    ''' <summary>
    ''' Finds the newest live gold stock row with the typed reference, restores its category and
    ''' sub-category on screen, then runs Proceed to load it. Any failure along the way, including
    ''' no matching row, shows the not-found message.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            sql = "select C_ID,Sub_Category from Stock where Stock_Type='GOLD STOCK' 
            and ref_number =@Ref_Number and delete_Flag='0' order by id desc"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Ref_Number", T_Ref_Number_Search.Text)
            adp = New SqlDataAdapter(cmd)
            Dim Dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt)
            con.Close()
            DG_Temp.DataSource = Dt
            C_ID = DG_Temp.Item(0, 0).Value.ToString
            SC_ID = DG_Temp.Item(1, 0).Value.ToString
            sql = "Select category from setup_category sc where id =@ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim Dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt1)
            con.Close()
            DG_Temp.DataSource = Dt1
            ' When setting the text selects a list item, the category handler runs; because C_ID
            ' already equals the found category, it keeps SC_ID. Setting the sub-category text
            ' then repeats its lookup and clears the boxes before Proceed reloads them.
            CB_Category.Text = DG_Temp.Item(0, 0).Value.ToString

            sql = "Select Sub_Category from setup_sub_category sc where id =@ID "
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@ID", SC_ID)
            adp = New SqlDataAdapter(cmd)
            Dim Dt4 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Dt4)
            con.Close()
            DG_Temp.DataSource = Dt4
            CB_SubCategory.Text = DG_Temp.Item(0, 0).Value.ToString
            ' Called directly with Nothing arguments, which the handler does not read.
            B_Proceed_Click(Nothing, Nothing)
        Catch
            MsgBox("Entry Doesn't Exist.", vbInformation, "")
        End Try
    End Sub

    Private Sub T_Reason_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Reason.KeyPress
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub T_Reason_TextChanged(sender As Object, e As EventArgs) Handles T_Reason.TextChanged

    End Sub

    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles B_Capture_Image.Click
        ' Receiver is set to "Update" before the capture form is shown.
        Frm_Capture_Image.Receiver = "Update"
        Frm_Capture_Image.Show()
    End Sub

    ''' <summary>
    ''' Lets the user pick an image: Directory gets its full path and File_Name its bare name, and a
    ''' later save or update copies the file into the item's folder. The filter is assigned after
    ''' the dialog returns, so it only applies from the next opening onward.
    ''' </summary>
    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles B_Upload_Image.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        Try
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            ' If the file cannot be shown as an image, the error is ignored, but Directory and
            ' File_Name keep the new values.
            PB_Gallery1.BackgroundImage = Load_Image(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
        Catch

        End Try
    End Sub
End Class
