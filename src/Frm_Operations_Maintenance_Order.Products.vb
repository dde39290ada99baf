' Drives the maintenance-order screen: it swaps the summary and details tabs, loads one order's
' header, client and image, starts new orders with the next reference number, and adds service
' lines whose costs are summed back into the totals boxes. Control enters through the product grid
' click or the New button, which set the shared P_ID or Prefix before the loaders run. Every query
' goes through the shared sql, cmd, adp and con fields and opens and closes the connection around
' its own call. DG_Temp serves as a scratch grid whose cells are read by position after each
' query. Key-press handlers restrict the numeric boxes to digits and at most one decimal point.
Imports System.Data.SqlClient
Imports System.Configuration
Partial Public Class Frm_Operations_Maintenance_Order
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Accepts digits, Backspace and one decimal point. The point passes the first test because
    ''' Asc(".") is 46, the same value as Keys.Delete. The inner test then rejects it if the box
    ''' already holds a point, so "12.5" can be typed but not "12.5.". Leaving e.Handled unset lets
    ''' the key through.
    ''' </summary>
    Private Sub T_Cost_Price_Stones_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price_Stones.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = Keys.Delete Then
            If e.KeyChar = "." Then
                If T_Cost_Price_Stones.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Lets only Backspace through, so the combo's text can be erased one character at a time but
    ''' nothing can be typed.
    ''' </summary>
    Private Sub CB_Stone_Type_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the stones cost box: digits, Backspace and at most one point, which is
    ''' admitted through the Keys.Delete code 46.
    ''' </summary>
    Private Sub T_Weight_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Gold.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = Keys.Delete Then
            If e.KeyChar = "." Then
                If T_Weight_Gold.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only Backspace passes, as for the stone type combo.
    ''' </summary>
    Private Sub CB_Diamond_Quality_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same single-point numeric filter as the other weight and cost boxes.
    ''' </summary>
    Private Sub T_Weight_Diamonds_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Diamonds.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = Keys.Delete Then
            If e.KeyChar = "." Then
                If T_Weight_Diamonds.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Digits and Backspace only. Unlike the weight boxes, no point is allowed, so the count stays
    ''' a whole number.
    ''' </summary>
    Private Sub CB_Number_Of_Stones_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' The summary page is added back before the details page is removed and before SelectTab.
    ''' SelectTab needs the page to be in the tab control. The pending list is reloaded while both
    ''' pages are present.
    ''' </summary>
    Private Sub B_Back_Click(sender As Object, e As EventArgs) Handles B_Back.Click
        P_Product_Details.Visible = False
        P_Product.Visible = False
        P_Details.Enabled = False
        B_Create_Product.Visible = True
        TC_Production.Controls.Add(TP_Summary)
        Load_Pending_Products()
        TC_Production.Controls.Remove(TP_Details)
        TC_Production.SelectTab(TP_Summary)
    End Sub

    Private Sub DG_Products_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Products.CellContentClick
        ' The grid's last row is ignored, matching the RowCount - 1 bounds this form uses for the
        ' trailing row elsewhere. Column 1 of the selected row holds the product ID that becomes
        ' P_ID for both loaders.
        If Not DG_Products.SelectedRows(0).Index = DG_Products.RowCount - 1 Then
            TC_Production.Controls.Add(TP_Details)
            P_ID = DG_Products.Item(1, DG_Products.SelectedRows(0).Index).Value.ToString

            ' Page Loaidng
            Load_Product_Main()
            ' Must run after Load_Product_Main. It resets the labor, additional and selling boxes
            ' to totals computed from the detail rows, which replaces the values just read from
            ' the Product row.
            Load_Product_Details()
            CB_Category_SelectedIndexChanged(Nothing, Nothing)

            B_Create_Product.Visible = False
            B_Delete.Visible = True
            P_Product.Visible = True
            P_Product_Totals.Visible = True
            TC_Production.Controls.Remove(TP_Summary)
            TC_Production.SelectTab(TP_Details)


            ' Only access right "2" from the login form shows the delete-product button.
            If Frm_Login.T_Access_Right.Text = "2" Then
                B_Delete_Product.Visible = True
            Else
                B_Delete_Product.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills the details page for P_ID from a Product/Clients join, then from the client's own
    ''' record, then from the order image. Values are read from row 0 of DG_Temp by column position,
    ''' so P_ID must match a non-deleted product and the SELECT order must stay fixed. Status
    ''' appears twice, at positions 6 and 14, and feeds both status combos.
    ''' </summary>
    Sub Load_Product_Main()
        sql = " select Client_ID, Product, Ref_Number, Qty, Description, Image, Status, Prefix, " &
                " Cost_Price_Labor, Cost_Price_Diamonds, Cost_Price_Stones, Cost_Price_Additional, " &
                " Weight_Gold,Weight_Diamond,Status,Total_Cost_Price,Total_Selling_Price,C.Mobile,Entry_Date" &
                " FROM Product p, Clients C where C.id=p.Client_ID and P.ID=@P_ID and p.delete_Flag='0'  "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@P_ID", P_ID)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_Temp.DataSource = DT


        Client_Id = DG_Temp.Item(0, 0).Value.ToString
        T_Ref_Number.Text = DG_Temp.Item(2, 0).Value.ToString
        T_QTY.Text = DG_Temp.Item(3, 0).Value.ToString
        File_Name = DG_Temp.Item(5, 0).Value.ToString
        CB_Status.Text = DG_Temp.Item(6, 0).Value.ToString
        Prefix = DG_Temp.Item(7, 0).Value.ToString
        T_Cost_Price_Labor.Text = DG_Temp.Item(8, 0).Value.ToString
        T_Cost_Price_Diamonds.Text = DG_Temp.Item(9, 0).Value.ToString
        T_Cost_Price_Stones.Text = DG_Temp.Item(10, 0).Value.ToString
        T_Additional_Cost.Text = DG_Temp.Item(11, 0).Value.ToString
        T_Weight_Gold.Text = DG_Temp.Item(12, 0).Value.ToString
        T_Weight_Diamonds.Text = DG_Temp.Item(13, 0).Value.ToString
        CB_Product_Status.Text = DG_Temp.Item(14, 0).Value.ToString
        T_Total_Cost_Price.Text = DG_Temp.Item(15, 0).Value.ToString
        T_Total_Selling_Price.Text = DG_Temp.Item(16, 0).Value.ToString
        Mobile = DG_Temp.Item(17, 0).Value.ToString
        Entry_Date = DG_Temp.Item(18, 0).Value.ToString

        ' This second query replaces DG_Temp's data, and the Mobile read from the join is
        ' overwritten by the value read here.
        sql = "Select Name,Mobile,Address from Clients where ID =@Client_Id"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Client_Id", Client_Id)
        adp = New SqlDataAdapter(cmd)
        Dim DT_2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_2)
        con.Close()
        DG_Temp.DataSource = DT_2
        T_Client_Name.Text = DG_Temp.Item(0, 0).Value.ToString
        Mobile = DG_Temp.Item(1, 0).Value.ToString
        Address = DG_Temp.Item(2, 0).Value.ToString


        ' Load Image
        If Not File_Name = "" Then
            ' The path is plain concatenation of directory, P_ID, "\" and file name, so the
            ' configured directory must end with a separator. For example, a setting ending in
            ' "Orders\" with P_ID 42 and "ring.jpg" gives "...Orders\42\ring.jpg".
            Store_Directory = ConfigurationManager.AppSettings.Get("Maintenance_Order_Directory")
            Dim Old_Image As Image = PB_Gallery1.BackgroundImage
            PB_Gallery1.BackgroundImage = Load_Image(Store_Directory & P_ID & "\" & File_Name)
            ' The previous picture is disposed only after the new one is assigned, so the box
            ' never points at a disposed image.
            If Old_Image IsNot Nothing Then Old_Image.Dispose()
            Directory = Store_Directory & P_ID & "\" & File_Name
        Else
            PB_Gallery1.BackgroundImage = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Clear_Boxes empties Prefix, so "MO" is set after it and before Load_Next_Ref, which does
    ''' nothing while Prefix is empty. The client lookup opens last.
    ''' </summary>
    Private Sub B_New_Click(sender As Object, e As EventArgs) Handles B_New.Click
        Receiver = "New"
        TC_Production.Controls.Add(TP_Details)
        Clear_Boxes()
        TC_Production.Controls.Remove(TP_Summary)
        TC_Production.SelectTab(TP_Details)
        DG_Product_Details.Visible = False
        Prefix = "MO"
        P_Details.Enabled = True
        Load_Next_Ref()
        Frm_LookUp.Receiver = "Client Maintenance"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Resets the header inputs and image state for a new order. The client name box ends on the
    ''' "Select Client" placeholder rather than empty.
    ''' </summary>
    Sub Clear_Boxes()
        T_Description.Clear()
        CB_Product.Text = ""
        C_ID = ""
        SC_ID = ""
        T_Ref_Number.Clear()
        T_Cost_Price_Diamonds.Clear()
        T_Cost_Price_Labor.Clear()
        T_Cost_Price_Stones.Clear()
        Client_Id = ""
        T_Weight_Gold.Clear()
        T_Weight_Diamonds.Clear()
        Prefix = ""
        PB_Gallery1.Image = Nothing
        PB_Gallery1.BackgroundImage = Nothing
        File_Name = ""
        T_Client_Name.Clear()
        C_ID = ""
        T_Client_Name.Text = "Select Client"
        B_Delete.Visible = False
    End Sub

    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Computes the next reference as the highest ref stored for Prefix plus one, so a maximum of
    ''' 105 gives "MO106". With no rows for the prefix, Max returns NULL and its text is empty. The
    ''' Integer conversion then throws, and the Catch starts the sequence at 101. The Catch also
    ''' closes the connection if the failure left it open.
    ''' </summary>
    Sub Load_Next_Ref()
        If Not Prefix = "" Then

            Try
                sql = " select Max(ref) FROM Product where Prefix=@Prefix "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Prefix", Prefix)
                adp = New SqlDataAdapter(cmd)
                Dim DT As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                con.Close()
                DG_Temp.DataSource = DT
                Next_Ref = CType(DG_Temp.Item(0, 0).Value.ToString, Integer) + 1
            Catch
                Next_Ref = "101"
                con.Close()
            End Try

            T_Ref_Number.Text = Prefix & Next_Ref
            P_Details.Enabled = True

        End If

    End Sub
    ''' <summary>
    ''' The chosen path and file name are kept in Directory and File_Name. Any exception from
    ''' loading, such as an empty or non-image path, is ignored and the previous picture stays.
    ''' </summary>
    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles B_Upload_Image.Click
        OpenFileDialog1.ShowDialog()
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        Try
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Receiver must be set before Show. The same lookup form is reused with the "Client
    ''' Maintenance" receiver for clients.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Frm_LookUp.Receiver = "Supplier Maintenance"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Takes the supplier from the configured default, or "0" when that setting is empty. It then
    ''' checks the required fields in a fixed order and reports only the first empty one. Both
    ''' branches apply the same checks.
    ''' </summary>
    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        If Not ConfigurationManager.AppSettings.Get("Special Order Default Supplier Id") = "" Then
            S_ID = ConfigurationManager.AppSettings.Get("Special Order Default Supplier Id")
        Else
            S_ID = "0"
        End If

        If DG_Product_Details.RowCount > 1 Then
            Dim Row As Integer

            Row = DG_Product_Details.RowCount - 2
            If T_Weight_Before.Text = "" Then
                MsgBox("Weight Before is mandatory", vbInformation, "")
            ElseIf CB_Type_Of_Service.Text = "" Then
                MsgBox("Type Of Service is mandatory", vbInformation, "")
            ElseIf CB_Product.Text = "" Then
                MsgBox("Product is mandatory", vbInformation, "")
            ElseIf T_Description.Text = "" Then
                MsgBox("Description is mandatory", vbInformation, "")
            Else
                Add_Product_Details()
            End If
        Else
            If T_Weight_Before.Text = "" Then
                MsgBox("Weight Before is mandatory", vbInformation, "")
            ElseIf CB_Type_Of_Service.Text = "" Then
                MsgBox("Type Of Service is mandatory", vbInformation, "")
            ElseIf CB_Product.Text = "" Then
                MsgBox("Product is mandatory", vbInformation, "")
            ElseIf T_Description.Text = "" Then
                MsgBox("Description is mandatory", vbInformation, "")
            Else
                Add_Product_Details()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Inserts one service line for the current P_ID with type 'Maintenance Order', status
    ''' 'Pending' and zero supplier and cost values; only the charge comes from the form. Start_Date
    ''' is sent as text from Now in the current culture's format. Afterwards the inputs are cleared
    ''' and S_ID is emptied, so the next add reads the configured supplier again. The grid and
    ''' totals are then reloaded.
    ''' </summary>
    Sub Add_Product_Details()
        sql = "Insert into Product_Details (Product,Description,Type,P_ID,S_ID,Type_Service,Start_Date,Weight_Before,Status, " &
            "Supplier_USD,Supplier_Gold,Item_Cost_Price,item_Selling_Price,Delete_Flag) " &
            "values ( @Product,@Description,'Maintenance Order',@P_ID,@S_ID,@Type_Service,@Start_Date,@Weight_Before,'Pending','0','0','0',@Item_Selling_Price,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Product", CB_Product.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@P_ID", P_ID)
        cmd.Parameters.AddWithValue("@S_ID", S_ID)
        cmd.Parameters.AddWithValue("@Type_Service", CB_Type_Of_Service.Text)
        cmd.Parameters.AddWithValue("@Start_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Weight_Before", T_Weight_Before.Text)
        cmd.Parameters.AddWithValue("@Item_Selling_Price", T_Item_Selling_Price_USD.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        CB_Type_Of_Service.Text = ""
        S_ID = ""
        T_Supplier_Name.Text = "Select Supplier"
        T_Weight_Before.Clear()
        CB_Product.Text = ""
        T_Description.Clear()
        Load_Product_Details()
    End Sub


    ''' <summary>
    ''' Lists the order's non-deleted service lines in ID order. Because of the inner join on
    ''' Suppliers, a line whose S_ID has no supplier row is neither listed nor counted in the
    ''' totals.
    ''' </summary>
    Sub Load_Product_Details()
        sql = " select p.ID,S.Name, Type_Service, Start_Date, Weight_Before, Status, Weight_After," &
            " Supplier_USD,Supplier_Gold,Item_Cost_Price, Finish_Date,p.S_ID,Item_Selling_Price as [Charge],Product,Description" &
            " from Product_Details P, Suppliers S where s.id=p.S_ID and P_ID=@P_ID and p.delete_Flag='0' order by p.id asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@P_ID", P_ID)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG_Product_Details.DataSource = DT
        ' Columns are hidden by position, after the designer's button column: 1 ID, 12 S_ID,
        ' 8 Supplier_USD, 9 Supplier_Gold, 10 Item_Cost_Price. Changing the SELECT shifts them.
        DG_Product_Details.Columns(1).Visible = False
        DG_Product_Details.Columns(12).Visible = False
        DG_Product_Details.Columns(8).Visible = False
        DG_Product_Details.Columns(9).Visible = False
        DG_Product_Details.Columns(10).Visible = False
        DG_Product_Details.Visible = True

        T_Cost_Price_Labor.Text = "0"
        T_Additional_Cost.Text = "0"
        T_Total_Selling_Price.Text = "0"

        ' Sums over every row except the trailing one. Grid column 3 (Type_Service) decides
        ' whether column 10 (Item_Cost_Price) goes to labor or to additional cost, and column 13
        ' (Charge) adds to the selling total. For example, Labor with cost 50 and charge 80 plus
        ' Polish with cost 20 and charge 30 gives labor 50, additional 20 and selling 110. The
        ' RowCount > 1 guard matters because Do...Loop Until always runs once, and without it the
        ' loop would read a row when there is none.
        Dim Counter As Integer = 0
        If DG_Product_Details.RowCount > 1 Then
            Do
                If DG_Product_Details.Item(3, Counter).Value.ToString = "Labor" Then
                    T_Cost_Price_Labor.Text = CType(T_Cost_Price_Labor.Text, Double) + CType(DG_Product_Details.Item(10, Counter).Value.ToString, Double)
                Else
                    T_Additional_Cost.Text = CType(T_Additional_Cost.Text, Double) + CType(DG_Product_Details.Item(10, Counter).Value.ToString, Double)
                End If

                T_Total_Selling_Price.Text = CType(T_Total_Selling_Price.Text, Double) + CType(DG_Product_Details.Item(13, Counter).Value.ToString, Double)


                Counter = Counter + 1
            Loop Until Counter = DG_Product_Details.RowCount - 1
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Frm_LookUp.Receiver = "Client Maintenance"
        Frm_LookUp.Show()
    End Sub

    ''' <summary>
    ''' Same single-point numeric filter as the other cost boxes.
    ''' </summary>
    Private Sub T_Additional_Cost_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Additional_Cost.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = Keys.Delete Then
            If e.KeyChar = "." Then
                If T_Additional_Cost.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Closes the form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
