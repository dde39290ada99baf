' Manages the line items of a gold and silver purchase order form and their pictures. It saves a
' resized picture into the database, copies and moves image files between per-order and per-stock
' folders, and soft-deletes a grid line together with its matching stock row and an audit entry.
' It also recomputes the selling price as fields change, filters keystrokes, and validates and
' adds a new line. The routines share form-level fields such as sql, cmd, con, File_Name,
' Directory, PO_Directory, Monture_Directory, Inventory_ID and Price, so each one reads values
' that an earlier step set. The "Images Location" app setting chooses between database ("DB") and
' disk ("Local") image storage.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Data
Imports System.Configuration
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar

Imports Seagull.BarTender.Print

Partial Public Class Frm_Operations_PO_Gold_Silver
    Inherits System.Windows.Forms.Form

    '********************* DB Images ***************************
    Sub Update_DB_IMAGE_Inventory()
        ' Acts only when images are stored in the database and the first gallery box holds a
        ' picture; otherwise nothing is written.
        If ConfigurationManager.AppSettings.Get("Images Location") = "DB" And PB_Gallery1.BackgroundImage IsNot Nothing Then

            sql = " Update Stock set
                            Image_DB=@Image_DB
                            Where ID=@ID  "

            Dim ms As New System.IO.MemoryStream()
            ' The background image is copied and scaled to a fixed 500 by 400 pixels whatever its
            ' aspect ratio, then encoded as JPEG into memory; both bitmaps are released once the
            ' bytes are in the stream.
            Dim bmp As New Bitmap(PB_Gallery1.BackgroundImage)
            Dim bmp_min As Bitmap = New Bitmap(bmp, 500, 400)
            bmp_min.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
            bmp_min.Dispose()
            bmp.Dispose()


            con.Open()
            cmd = New SqlCommand(sql, con)
            ' The Stock row is matched on Inventory_ID as left by earlier code; if no row has that
            ' ID the update changes nothing.
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = Inventory_ID
            ' ToArray returns a copy of the stream's bytes, so disposing the stream on the next
            ' line leaves the parameter value intact.
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray()
            ms.Dispose()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
    End Sub
    ''' <summary>
    ''' Performs the same resize and store as the stock version, but writes to the order line
    ''' identified by POD_ID and does not consult the "Images Location" setting, so it stores
    ''' whenever a picture is present.
    ''' </summary>
    Sub Update_DB_IMAGE_PO()
        If PB_Gallery1.BackgroundImage IsNot Nothing Then

            sql = " Update Purchase_ORder_Details set
                            Image_DB=@Image_DB
                            Where ID=@ID  "

            Dim ms As New System.IO.MemoryStream()
            Dim bmp As New Bitmap(PB_Gallery1.BackgroundImage)
            Dim bmp_min As Bitmap = New Bitmap(bmp, 500, 400)
            bmp_min.Save(ms, System.Drawing.Imaging.ImageFormat.Jpeg)
            bmp_min.Dispose()
            bmp.Dispose()


            con.Open()
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = POD_ID
            cmd.Parameters.Add("@Image_DB", SqlDbType.Image).Value = ms.ToArray()
            ms.Dispose()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
    End Sub

    '*************************** CREATE & DELETE IMAGES *************************************************
    Sub Create_Image_Purchase_Order()
        If ConfigurationManager.AppSettings.Get("Images Location") = "Local" Then
            ' Appends the order number to PO_Directory, so the caller must first reset it to the
            ' configured base (the add handler does). Example: base C:\Img\PO\ and order 57 give
            ' C:\Img\PO\57\.
            PO_Directory = PO_Directory & T_PO_ID.Text & "\"

            If Not IO.Directory.Exists(PO_Directory) Then
                IO.Directory.CreateDirectory(PO_Directory)
            End If
            ' Skips the copy when the source path in Directory already is the target file, meaning
            ' the picture already sits in this order's folder.
            If Directory <> PO_Directory & File_Name Then
                Cls_Image_Compress_Save.Image_Compress_Save(Directory, PO_Directory, File_Name)
            End If

        End If
    End Sub

    Sub Create_Image_Monture_Inventory()
        If ConfigurationManager.AppSettings.Get("Images Location") = "Local" Then
            ' Works like the order version but keys the folder by Inventory_ID, so
            ' Monture_Directory must hold the configured base before the call.
            Monture_Directory = Monture_Directory & Inventory_ID & "\"

            If Not IO.Directory.Exists(Monture_Directory) Then
                IO.Directory.CreateDirectory(Monture_Directory)
            End If
            If Directory <> Monture_Directory & File_Name Then
                Cls_Image_Compress_Save.Image_Compress_Save(Directory, Monture_Directory, File_Name)
            End If
        End If
    End Sub
    Sub Delete_Image_Purchase_Order()
        PO_Directory = ConfigurationManager.AppSettings.Get("PO_Directory")

        ' PO_Directory is first used as the base for the Deleted folder and then overwritten with
        ' the full path of the current file; after this call it holds a file path, not a folder.
        ' Example: base C:\Img\PO\, order 57, file a.jpg moves C:\Img\PO\57\a.jpg to
        ' C:\Img\PO\57\Deleted\a.jpg.
        Dim Deleted_Dir As String = PO_Directory & T_PO_ID.Text & "\Deleted\"
        PO_Directory = ConfigurationManager.AppSettings.Get("PO_Directory") & T_PO_ID.Text & "\" & File_Name

        If Not IO.Directory.Exists(Deleted_Dir) Then
            IO.Directory.CreateDirectory(Deleted_Dir)
        End If
        ' A failed move, such as a missing source or an existing file in Deleted, is swallowed, so
        ' the caller's database changes still stand.
        Try
            IO.File.Move(PO_Directory, Deleted_Dir & File_Name)
        Catch ex As Exception
        End Try
    End Sub
    Sub Delete_Image_Monture_Inventory()
        Monture_Directory = ConfigurationManager.AppSettings.Get("Monture_Directory")

        ' Follows the same pattern for stock images: Monture_Directory ends up holding the file
        ' path, and the file moves into that item's Deleted subfolder.
        Dim Deleted_Dir As String = Monture_Directory & Inventory_ID & "\Deleted\"
        Monture_Directory = ConfigurationManager.AppSettings.Get("Monture_Directory") & Inventory_ID & "\" & File_Name

        If Not IO.Directory.Exists(Deleted_Dir) Then
            IO.Directory.CreateDirectory(Deleted_Dir)
        End If
        Try
            IO.File.Move(Monture_Directory, Deleted_Dir & File_Name)
        Catch ex As Exception
        End Try
    End Sub


    '********************** GRID FUNCTIONAL *************************
    Private Sub DG_CellContentClick_1(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Any content click triggers the delete prompt, except when the last grid row is selected.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        Dim Message As Object = "Are you sure you want to Delete the Selected Entry ?"
        ' No is the default button, so pressing Enter cancels the delete.
        Dim Buttons As Object = vbYesNo + vbCritical + vbDefaultButton2
        Dim Title As Object = "Confirm Delete !"
        Dim Response As Object = MsgBox(Message, Buttons, Title)

        If Response = vbYes Then
            DG.Enabled = False

            ' Grid columns are read by position: 2 holds the image file name used by the file
            ' move, 4 the order line ID and 5 the reference number used to find the stock row.
            File_Name = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString

            ' This is a soft delete: the order line is flagged and stamped, not removed.
            sql = "Update Purchase_Order_Details set delete_flag='1', delete_date=@Delete_Date,
            modified_by =@Modified_By where ID =@ID "
            cmd = New SqlCommand(sql, con)
            ' If(Entry_Date, "") substitutes an empty string when Entry_Date is Nothing.
            cmd.Parameters.AddWithValue("@Delete_Date", If(Entry_Date, ""))
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@ID", DG.Item(4, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Image files are moved aside only when pictures are not kept in the database.
            If ConfigurationManager.AppSettings.Get("Images Location") <> "DB" Then
                Delete_Image_Purchase_Order()
            End If

            '************* SQL INVENTORY *********************************************************************
            sql = "Select id,Ref_Number,Description,Qty,G_Weight_Gold,
                     G_Labor_Cost_Fixed, G_Labor_Cost_Price, G_Labor_Selling_Fixed, 
                  G_Labor_Selling_Price
                    from Stock where Ref_Number=@Ref_Number "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Ref_Number", DG.Item(5, DG.SelectedRows(0).Index).Value.ToString)
            adp = New SqlDataAdapter(cmd)
            Dim Table_Reader As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Table_Reader)
            con.Close()

            ' The result is bound to DG_Temp, and its cells are read by column position in SELECT
            ' order: 0 id, 1 Ref_Number, 2 Description, 3 Qty, 4 weight, 5 and 6 cost fixed and
            ' per gram, 7 and 8 selling fixed and per gram.
            DG_Temp.DataSource = Table_Reader
            ' Only the first matching Stock row is used. If none matches (the piece was renumbered
            ' in stock maintenance), only the order line is deleted.
            If Table_Reader.Rows.Count = 0 Then GoTo Line_Deleted
            ' The Inventory_ID set here drives both the stock soft delete and
            ' Delete_Image_Monture_Inventory below.
            Inventory_ID = DG_Temp.Item(0, 0).Value.ToString

            Dim Barcode As String = DG_Temp.Item(1, 0).Value.ToString
            Dim Description As String = DG_Temp.Item(2, 0).Value.ToString
            Dim Qty As String = DG_Temp.Item(3, 0).Value.ToString
            Weight_Gold = DG_Temp.Item(4, 0).Value.ToString


            '************************ INVETORY *************************************************************
            '******************** Audit Log**************************************************************
            sql = "Insert into inventory_Audit_log (Cost_Price,Selling_Price,G_Weight_Gold,Warehouse,Employee,Barcode, Description, Qty, Entry_Date, Source,Weight_Gold,Stock_Qty) values (  @Cost_Price,@Selling_Price,@G_Weight_Gold,'',@Employee,@Barcode,@Description,@Qty,@Entry_Date,
             'Purchase Order Delete' ,@Weight_Gold,@Stock_Qty)"
            cmd = New SqlCommand(sql, con)
            ' Prices are logged as text that joins per-gram and fixed labour, e.g. "2.5/g - 10
            ' Fixed".
            cmd.Parameters.AddWithValue("@Cost_Price", DG_Temp.Item(6, 0).Value.ToString & "/g - " & DG_Temp.Item(5, 0).Value.ToString & " Fixed")
            cmd.Parameters.AddWithValue("@Selling_Price", DG_Temp.Item(8, 0).Value.ToString & "/g - " & DG_Temp.Item(7, 0).Value.ToString & " Fixed")
            cmd.Parameters.AddWithValue("@G_Weight_Gold", Weight_Gold)
            cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text)
            cmd.Parameters.AddWithValue("@Barcode", Barcode)
            cmd.Parameters.AddWithValue("@Description", Description)
            cmd.Parameters.AddWithValue("@Qty", Qty)
            ' CStr(Now) formats the timestamp with the current culture settings.
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            ' G_Weight_Gold keeps the per-piece weight, while Weight_Gold receives the total.
            ' Example: Qty 3 and 4.2 g per piece log 12.6.
            cmd.Parameters.AddWithValue("@Weight_Gold", CDbl(Qty) * CDbl(Weight_Gold))
            cmd.Parameters.AddWithValue("@Stock_Qty", Qty)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The matching stock row is soft-deleted with the same stamp fields as the order line.
            sql = "Update Stock set delete_flag='1', delete_date=@Delete_Date, modified_by =@Modified_By
                where ID =@ID  "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_Date", If(Entry_Date, ""))
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@ID", Inventory_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            If ConfigurationManager.AppSettings.Get("Images Location") <> "DB" Then
                Delete_Image_Monture_Inventory()
            End If
Line_Deleted:
            ' Both the full path and the no-stock-row jump end here; Inventory_ID is cleared, then
            ' the grid and summary reload and the entry fields reset.
            Inventory_ID = ""
            MsgBox("Deleted Successfully", vbInformation, "")
            Load_Monture_Grid()
            Load_Summary()
            Clear_Fields()

        End If
    End Sub
    '*********************** END GRID ***********************

    '******************** PRICE CALCULATION **************************
    Private Sub T_Labor_Cost_Price_Usd_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Cost_Price_Usd.TextChanged

        ' Cal_Selling runs before the empty default is applied, so with an empty box its
        ' conversion fails inside its Try; writing "0" then fires this handler again, and the
        ' price is recomputed.
        Cal_Selling()
        If T_Labor_Cost_Price_Usd.Text = "" Then T_Labor_Cost_Price_Usd.Text = "0"

        If Not (T_Labor_Cost_Price_Usd.Text.Contains("-")) Then
            ' Selling labour is cost × Labor_Multiplier + Labor_Additional, e.g. 2.5 × 1.2 + 0.5 =
            ' 3.5. It is skipped when the text contains a minus sign or the weight is empty, and
            ' writing the selling box fires its own TextChanged, which reruns Cal_Selling.
            If T_Weight.Text <> "" Then T_Labor_Selling_Price_USD.Text = CDbl(T_Labor_Cost_Price_Usd.Text) * CDbl(Labor_Multiplier) + CDbl(Labor_Additional)
        End If

    End Sub

    Private Sub T_Supplier_Invoice_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Supplier_Invoice_Number.KeyPress
        ' Key code 39 is the apostrophe, which is swallowed so it never reaches the invoice number
        ' text.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else : e.Handled = False
        End If
    End Sub
    Private Sub T_Weight_KeyUp(sender As Object, e As KeyEventArgs) Handles T_Weight.KeyUp
    End Sub
    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
        Cal_Selling()
    End Sub

    Private Sub L_Selling_Click(sender As Object, e As EventArgs) Handles L_Selling_Price.Click
    End Sub
    Private Sub B_Refresh_Click(sender As Object, e As EventArgs) Handles B_Refresh.Click
        load_drop_down_lists()
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs)

        If CB_Category.Text = "" Or T_Ref_Number.Text = "" Then

            MsgBox("Select your category first")
            Exit Sub


        End If

    End Sub

    Private Sub T_Labor_Selling_Price_USD_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Selling_Price_USD.TextChanged


        Cal_Selling()
    End Sub

    Private Sub CB_Set_Pieces_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Margin_Profit_Percentage_TextChanged(sender As Object, e As EventArgs)
        Try
            If CB_Stock_Type.Text = "18K" Then
                Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Gold_Selling_18K)
                Selling_Price_Gram = Frm_Main.Gold_Selling_18K
            ElseIf CB_Stock_Type.Text = "14K" Then
                Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Gold_Selling_14K)
                Selling_Price_Gram = Frm_Main.Gold_Selling_14K
            ElseIf CB_Stock_Type.Text = "9K" Then
                ' For 9K the gold rate is taken as half the 18K rate.
                Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Gold_Selling_18K) / 2
                Selling_Price_Gram = CDbl(Frm_Main.Gold_Selling_18K) / 2
            ElseIf CB_Stock_Type.Text = "21K" Then
                Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Gold_Selling_21K)
                Selling_Price_Gram = Frm_Main.Gold_Selling_21K
            End If

            If Price = "" Then Price = "0"
            If T_Loss_Percentage.Text = "" Then T_Loss_Percentage.Text = "0"


            Price = CDbl(Price) * (CDbl(T_Weight.Text) + CDbl(T_Weight.Text) * 0.01 * CDbl(T_Loss_Percentage.Text))

            If T_Labor_Selling_Price_Fixed.Text <> "" Then Price = CDbl(Price) + CDbl(T_Labor_Selling_Price_Fixed.Text)


        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Sets Price to (labour per gram + gold per gram) × (weight plus loss percentage) + fixed
    ''' labour, and sets Selling_Price_Gram to the gold rate alone. Any conversion failure, such as
    ''' an empty weight, is swallowed, and Price keeps whatever it held.
    ''' </summary>
    Sub Cal_Selling()

        Try


            If CB_Stock_Type.Text = "18K" Then
                Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Gold_Selling_18K)
                Selling_Price_Gram = Frm_Main.Gold_Selling_18K
            ElseIf CB_Stock_Type.Text = "14K" Then
                Price = CDbl(T_Labor_Selling_Price_USD.Text) + CDbl(Frm_Main.Gold_Selling_14K)
                Selling_Price_Gram = Frm_Main.Gold_Selling_14K
            ElseIf CB_Stock_Type.Text.Contains("K") Then
                Dim Stock_Type_Temp As String = CB_Stock_Type.Text.Replace("K", "")
                Price = CDbl(T_Labor_Selling_Price_USD.Text) + (CDbl(Frm_Main.Gold_Selling_18K) * CInt(Stock_Type_Temp)) / 18
                Selling_Price_Gram = (CDbl(Frm_Main.Gold_Selling_18K) * CInt(Stock_Type_Temp)) / 18
            End If

            If Price = "" Then Price = "0"

            ' Writing "0" into the loss box fires its TextChanged, which calls Cal_Selling again
            ' before this call finishes.
            If T_Loss_Percentage.Text = "" Then T_Loss_Percentage.Text = "0"

            ' The fixed-labour default is kept in a local variable, so the visible field stays
            ' empty and no extra TextChanged fires.
            Dim T_Labor_Selling_Price_Fixed_Temp = T_Labor_Selling_Price_Fixed.Text
            If T_Labor_Selling_Price_Fixed_Temp = "" Then T_Labor_Selling_Price_Fixed_Temp = "0"
            ' Example: labour 3.5 + gold 60 = 63.5 per gram; weight 10 with 5% loss gives 10 + 0.5
            ' = 10.5; 63.5 × 10.5 = 666.75, plus fixed 20 = 686.75.
            Price = CDbl(Price) * (CDbl(T_Weight.Text) + CDbl(T_Weight.Text) * 0.01 * CDbl(T_Loss_Percentage.Text)) + CDbl(T_Labor_Selling_Price_Fixed_Temp)

        Catch
        End Try
    End Sub
    Private Sub T_Qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Qty.KeyPress
        ' Quantity accepts only digits and Backspace, so decimals and signs are refused at the
        ' keyboard; pasted text does not pass through KeyPress.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Loss_Percentage_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Loss_Percentage.KeyPress
        ' Accepts digits, Backspace and the decimal point (46); a second point is refused once the
        ' text already contains one.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or (Asc(e.KeyChar) = 46) Then
            If CStr(e.KeyChar) = "." Then
                If T_Loss_Percentage.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Labor_Cost_Price_Fixed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Cost_Price_Fixed.KeyPress
        ' Uses the same single-decimal-point filter as the loss percentage box.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or (Asc(e.KeyChar) = 46) Then
            If CStr(e.KeyChar) = "." Then
                If T_Labor_Cost_Price_Fixed.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub
    Private Sub T_Labor_Selling_Price_Fixed_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Selling_Price_Fixed.KeyPress
        ' Uses the same single-decimal-point filter for the fixed selling labour box.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or (Asc(e.KeyChar) = 46) Then
            If CStr(e.KeyChar) = "." Then
                If T_Labor_Selling_Price_Fixed.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub T_Labor_Cost_Price_Fixed_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Cost_Price_Fixed.TextChanged
        Cal_Selling()

    End Sub

    Private Sub T_Loss_Percentage_TextChanged(sender As Object, e As EventArgs) Handles T_Loss_Percentage.TextChanged
        Cal_Selling()
    End Sub

    Private Sub T_Labor_Selling_Price_Fixed_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Selling_Price_Fixed.TextChanged
        Cal_Selling()
    End Sub

    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles B_Capture_Image.Click
        ' Tags the request with "Gold PO" before opening the shared capture form; Show is
        ' non-modal, so this handler returns at once.
        Frm_Capture_Image.Receiver = "Gold PO"
        Frm_Capture_Image.Show()
    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub CB_Item_Type_SelectedIndexChanged(sender As Object, e As EventArgs)
        If Existing_Barcode_Flag <> "1" Then Clear_Fields()
    End Sub
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles B_Load_Client.Click
        ' Opens the shared lookup form tagged "Gold PO" without waiting for it to close.
        Frm_LookUp.Receiver = "Gold PO"
        Frm_LookUp.Show()
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles B_Add.Click


        Try
            ' Closes the shared connection in case an earlier failure left it open; an error from
            ' Close is ignored.
            con.Close()
        Catch
        End Try

        ' Checks run in order and stop at the first missing value; the reference number may be
        ' empty only when the stock type is "Other".
        If S_ID = "" Then
            MsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
            Exit Sub

        ElseIf T_Ref_Number.Text = "" And CB_Stock_Type.Text <> "Other" Then
            MsgBox("Reference Number is mandatory", MsgBoxStyle.Information, "")
            Exit Sub

        ElseIf CT_ID = "" Then
            MsgBox("Category is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf T_Description.Text = "" Then
            MsgBox("Description is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf T_Weight.Text = "" Then
            MsgBox("Weight is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf CB_Stock_Type.Text = "" Then
            MsgBox("Stock Type is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf T_Qty.Text = "" Then
            MsgBox("Qty is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf T_Labor_Cost_Price_Usd.Text = "" Then
            MsgBox("Labor Cost Price is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf T_Labor_Selling_Price_USD.Text = "" Then
            MsgBox("Labor Selling Price is mandatory", MsgBoxStyle.Information, "")
            Exit Sub

        End If

        If CB_Stock_Type.Text = "" Then CB_Stock_Type.Text = ConfigurationManager.AppSettings.Get("Default Stock Type PO Gold")

        ' Defaults written into these boxes fire their TextChanged handlers, which rerun
        ' Cal_Selling.
        If T_Loss_Percentage.Text = "" Then T_Loss_Percentage.Text = "0"
        If T_Labor_Cost_Price_Fixed.Text = "" Then T_Labor_Cost_Price_Fixed.Text = "0"
        If T_Labor_Selling_Price_Fixed.Text = "" Then T_Labor_Selling_Price_Fixed.Text = "0"


        ' With local storage, a chosen file is copied into the order folder after PO_Directory is
        ' reset to its configured base; without one, a placeholder name and a fixed gallery folder
        ' are set.
        If ConfigurationManager.AppSettings.Get("Images Location") = "Local" Then
            If File_Name <> "" Then
                PO_Directory = ConfigurationManager.AppSettings.Get("PO_Directory")
                Create_Image_Purchase_Order()
            Else
                File_Name = "Empty.jpg"
                PO_Directory = "C:\Backoffice\Gallery\"


            End If
        End If

        ' Total gold is quantity times per-piece weight, e.g. 3 × 4.2 = 12.6.
        Total_Gold = CDbl(T_Qty.Text) * CDbl(T_Weight.Text)
        ' Labour total is quantity times weight times the per-gram cost. Example: 3 × 4.2 × 2.5
        ' = 31.5.
        Total_Labor = CDbl(T_Qty.Text) * CDbl(T_Weight.Text) * CDbl(T_Labor_Cost_Price_Usd.Text)

        ' Insert_Product runs after the defaults, file copy and totals above, so it sees the
        ' values they prepared.
        Insert_Product()
        MsgBox("Item Added successfully", MsgBoxStyle.Information, "")
        Load_Monture_Grid()
        Load_Summary()
        Clear_Fields()
        ' Calls the category handler directly with Nothing arguments to rerun its setup once the
        ' fields are cleared.
        CB_Category_SelectedIndexChanged(Nothing, Nothing)

    End Sub

End Class
