' Fills the stock maintenance form's drop-down lists from setup tables, searches stock items,
' loads a clicked item into the edit controls, and filters keystrokes in the input fields.
' load_drop_down_lists, the search handler and the row-click handler all reuse the form-level sql,
' cmd, adp and con members. Each opens the connection only around its query and closes it
' afterwards, and each new query overwrites the previous command. Data goes from SQL Server into a
' DataTable, through a grid (DG_DROP, DG or DG_TEMP), and then cell by cell into combo boxes or
' text boxes. DG is filled by the search, and the row-click handler reads it back by fixed column
' index, so both depend on the same select-list order.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Drawing2D
Partial Public Class Frm_Operations_Stock_Maintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads five groups of combo boxes (color, size, category, diamond quality, stone type), one
    ''' query per group. Color, quality and stone type each feed a main box plus its _A and _B
    ''' variants, so all three sets always offer the same choices.
    ''' </summary>
    Public Sub load_drop_down_lists()

        Try


            'Color
            Me.CB_COLOR.Items.Clear()
            Me.CB_COLOR_A.Items.Clear()
            Me.CB_COLOR_B.Items.Clear()
            ' Color and size are read unfiltered and unordered. Only the category query below
            ' filters on delete_flag and sorts.
            sql = " select Item_Color FROM Setup_Color "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt_color = New DataTable()
            con.Open()
            ' The select is executed once here and its result discarded; Fill then runs it again
            ' to load the table.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_color)
            con.Close()

            ' DG_DROP serves only as a shared staging grid. Binding a new table replaces the
            ' previous group's rows before the loop reads column 0.
            Me.DG_DROP.DataSource = dt_color


            ' Each group has its own swallowing Try, so a failure while filling one group (for
            ' example, an empty table) does not stop the later groups from loading.
            Try
                ' The Do...Loop Until body runs once before the test. With 3 grid rows, q takes 0,
                ' 1 and 2 and stops at 3. With no rows, Item(0, 0) throws and the inner Catch ends
                ' the loop.
                Dim q As Short = 0
                Do
                    Me.CB_COLOR.Items.Add(Me.DG_DROP.Item(0, q).Value.ToString())
                    Me.CB_COLOR_A.Items.Add(Me.DG_DROP.Item(0, q).Value.ToString())
                    Me.CB_COLOR_B.Items.Add(Me.DG_DROP.Item(0, q).Value.ToString())
                    q = q + 1

                Loop Until q = DG_DROP.Rows.Count

            Catch
            End Try

            ' item sizes
            Me.CB_SIZE.Items.Clear()
            sql = " select Item_size FROM Setup_size "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt_size = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_size)
            con.Close()

            Me.DG_DROP.DataSource = dt_size


            ' Same pattern as the color loop: the loop stops when q reaches DG_DROP.Rows.Count.
            Try
                Dim q As Short = 0
                Do
                    Me.CB_SIZE.Items.Add(Me.DG_DROP.Item(0, q).Value.ToString())
                    q = q + 1

                Loop Until q = DG_DROP.Rows.Count

            Catch
            End Try
            'end of item sizes
            Me.CB_Category.Items.Clear()
            Me.CB_S_Category.Items.Clear()
            ' Only categories whose delete_flag is '0' are listed, in ascending name order. The
            ' same list fills both the edit box and the search filter box.
            sql = " select Category FROM Setup_Category where delete_flag='0' order by Category Asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt_category = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_category)
            con.Close()

            Me.DG_DROP.DataSource = dt_category


            Try
                ' This loop and the next two stop at Rows.Count - 1, so the grid's last row is not
                ' added. With a count of 4, q takes 0, 1 and 2 and stops at 3.
                Dim q As Short = 0
                Do
                    Me.CB_Category.Items.Add(Me.DG_DROP.Item(0, q).Value.ToString())
                    Me.CB_S_Category.Items.Add(Me.DG_DROP.Item(0, q).Value.ToString())
                    q = q + 1

                Loop Until q = DG_DROP.Rows.Count - 1

            Catch
            End Try

            'Quality
            Me.CB_Quality_Diamond.Items.Clear()
            Me.CB_Quality_Diamond_A.Items.Clear()
            Me.CB_Quality_Diamond_B.Items.Clear()
            sql = " select Quality_Diamond FROM Setup_Quality_Diamond "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt_QD = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_QD)
            con.Close()

            Me.DG_DROP.DataSource = dt_QD


            Try
                Dim q As Short = 0
                Do
                    Me.CB_Quality_Diamond.Items.Add(Me.DG_DROP.Item(0, q).Value.ToString())
                    Me.CB_Quality_Diamond_A.Items.Add(Me.DG_DROP.Item(0, q).Value.ToString())
                    Me.CB_Quality_Diamond_B.Items.Add(Me.DG_DROP.Item(0, q).Value.ToString())
                    q = q + 1

                Loop Until q = DG_DROP.Rows.Count - 1

            Catch
            End Try
            'Type Stone
            Me.CB_Type_Stone.Items.Clear()
            Me.CB_Type_Stone_A.Items.Clear()
            Me.CB_Type_Stone_B.Items.Clear()
            sql = " select Type_Stone FROM Setup_Type_Stone "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt_TS = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_TS)
            con.Close()

            Me.DG_DROP.DataSource = dt_TS


            Try
                Dim q As Short = 0
                Do
                    Me.CB_Type_Stone.Items.Add(Me.DG_DROP.Item(0, q).Value.ToString())
                    Me.CB_Type_Stone_A.Items.Add(Me.DG_DROP.Item(0, q).Value.ToString())
                    Me.CB_Type_Stone_B.Items.Add(Me.DG_DROP.Item(0, q).Value.ToString())
                    q = q + 1

                Loop Until q = DG_DROP.Rows.Count - 1

            Catch
            End Try

        Catch
        Finally
            ' Runs on every path, including errors swallowed by the outer Catch, so the shared
            ' connection is not left open.
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs one of three stock queries, binds the result to DG, then hides columns by index and,
    ''' for some access rights, hides more.
    ''' </summary>
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' A non-empty reference number takes precedence. The description and category boxes are
        ' then ignored and Ref_Number must match exactly.
        If Me.T_S_REF_NUMBER.Text <> "" Then
            sql = "Select  st.ID,S_ID,Ref_Number,Description,sc.Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix,st.allowed_Discount,Weight_Diamond_A,Quality_Diamond_A,Type_Stone_A,Number_Stone_A,Color_A,Weight_Diamond_B,Quality_Diamond_B,Type_Stone_B,Number_Stone_B,Color_B,Image_File_Name,Image_File_Directory from Stock St,Setup_Category SC where Stock_Type='STOCK' and SC.id= st.C_ID and Ref_Number = @Ref_Number and st.delete_flag='0' "
        Else
            If CB_S_Category.Text <> "" Then
                ' With no reference number but a category chosen, the description is matched as a
                ' substring within the category whose id is in C_ID. For example, "ring" matches
                ' "Gold ring set".
                sql = "Select  st.ID,S_ID,Ref_Number,Description,sc.Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix,st.allowed_Discount,Weight_Diamond_A,Quality_Diamond_A,Type_Stone_A,Number_Stone_A,Color_A,Weight_Diamond_B,Quality_Diamond_B,Type_Stone_B,Number_Stone_B,Color_B,Image_File_Name,Image_File_Directory from Stock St,Setup_Category SC where Stock_Type='STOCK' and SC.id= st.C_ID and Description like '%' + @Description + '%' and St.C_ID = @C_ID  and st.delete_flag='0' "
            Else
                ' With neither a reference number nor a category, only the description substring
                ' applies. An empty description matches every non-null description.
                sql = "Select  st.ID,S_ID,Ref_Number,Description,sc.Category,Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix,st.allowed_Discount,Weight_Diamond_A,Quality_Diamond_A,Type_Stone_A,Number_Stone_A,Color_A,Weight_Diamond_B,Quality_Diamond_B,Type_Stone_B,Number_Stone_B,Color_B,Image_File_Name,Image_File_Directory from Stock St,Setup_Category SC where Stock_Type='STOCK' and SC.id= st.C_ID  and Description like '%' + @Description + '%'  and st.delete_flag='0'"
            End If
        End If

        ' All three parameters are added whichever query was chosen; each query references only
        ' the ones it uses.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Ref_Number", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@Description", T_S_Description.Text)
        ' If C_ID is Nothing, an empty string is sent instead.
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt_get = New DataTable()
        con.Open()
        Try
            ' As in load_drop_down_lists, the select runs once here and again in Fill. The Finally
            ' closes the connection even if either throws.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_get)
        Finally
            con.Close()
        End Try

        Me.DG.DataSource = dt_get

        ' Grid indices follow the layout that DG_CellContentClick reads, where query column n sits
        ' at grid index n+1. Hidden here: ID, S_ID, cost in LBP and EUR, and selling price in LBP
        ' and EUR.
        Me.DG.Columns(1).Visible = False
        Me.DG.Columns(2).Visible = False
        Me.DG.Columns(11).Visible = False
        Me.DG.Columns(12).Visible = False
        Me.DG.Columns(14).Visible = False
        Me.DG.Columns(15).Visible = False
        ' Users whose access right is 0, 3 or 9 also lose the USD cost column (index 10), so none
        ' of the cost prices is visible to them.
        If Frm_Login.T_Access_Right.Text = "0" Or Frm_Login.T_Access_Right.Text = "3" Or Frm_Login.T_Access_Right.Text = "9" Then

            Me.DG.Columns(10).Visible = False
            Me.DG.Columns(11).Visible = False
            Me.DG.Columns(12).Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Copies every field of the clicked DG row into the edit controls and form members. It then
    ''' loads the item's image and looks up the supplier name by S_ID.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' The last grid row is ignored, so clicking it changes nothing.
        If Me.DG.SelectedRows(0).Index <> Me.DG.RowCount - 1 Then
            ' category_flag stays 0 while the controls are being filled and becomes 1 only after
            ' the supplier lookup. If any step throws, it remains 0.
            category_flag = 0
            ' Indices are shifted by one against the select list: grid index 1 is st.ID, 2 is
            ' S_ID, 3 is Ref_Number, and so on up to 36 for Image_File_Directory.
            Stock_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            T_S_ID.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            T_Ref_Number.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            Ref_Num = T_Ref_Number.Text
            T_Description.Text = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            CB_Category.Text = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString
            Category = CB_Category.Text
            CB_COLOR.Text = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString
            CB_SIZE.Text = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString
            T_QTY.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
            Qty = T_QTY.Text
            T_Qty_B.Text = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString
            Qty_B = T_Qty_B.Text
            T_Cost_Price_Usd.Text = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
            T_Cost_Price_LBP.Text = DG.Item(11, DG.SelectedRows(0).Index).Value.ToString
            T_Cost_Price_EUR.Text = DG.Item(12, DG.SelectedRows(0).Index).Value.ToString
            T_Selling_Price_USD.Text = DG.Item(13, DG.SelectedRows(0).Index).Value.ToString
            T_Selling_Price_LBP.Text = DG.Item(14, DG.SelectedRows(0).Index).Value.ToString
            T_Selling_Price_EUR.Text = DG.Item(15, DG.SelectedRows(0).Index).Value.ToString
            T_Weight_Gold.Text = DG.Item(16, DG.SelectedRows(0).Index).Value.ToString
            T_Weight_Gold_Show.Text = DG.Item(17, DG.SelectedRows(0).Index).Value.ToString
            T_Weight_Diamonds.Text = DG.Item(18, DG.SelectedRows(0).Index).Value.ToString
            CB_Quality_Diamond.Text = DG.Item(19, DG.SelectedRows(0).Index).Value.ToString
            CB_Type_Stone.Text = DG.Item(20, DG.SelectedRows(0).Index).Value.ToString
            CB_Number_Of_Stones.Text = DG.Item(21, DG.SelectedRows(0).Index).Value.ToString
            T_Set_Number.Text = DG.Item(22, DG.SelectedRows(0).Index).Value.ToString
            Prefix = DG.Item(23, DG.SelectedRows(0).Index).Value.ToString
            T_Allowed_Discount_Percentage.Text = DG.Item(24, DG.SelectedRows(0).Index).Value.ToString
            T_Weight_Diamonds_A.Text = DG.Item(25, DG.SelectedRows(0).Index).Value.ToString
            CB_Quality_Diamond_A.Text = DG.Item(26, DG.SelectedRows(0).Index).Value.ToString
            CB_Type_Stone_A.Text = DG.Item(27, DG.SelectedRows(0).Index).Value.ToString
            CB_Number_Of_Stones_A.Text = DG.Item(28, DG.SelectedRows(0).Index).Value.ToString
            CB_COLOR_A.Text = DG.Item(29, DG.SelectedRows(0).Index).Value.ToString
            T_Weight_Diamonds_B.Text = DG.Item(30, DG.SelectedRows(0).Index).Value.ToString
            CB_Quality_Diamond_B.Text = DG.Item(31, DG.SelectedRows(0).Index).Value.ToString
            CB_Type_Stone_B.Text = DG.Item(32, DG.SelectedRows(0).Index).Value.ToString
            CB_Number_Of_Stones_B.Text = DG.Item(33, DG.SelectedRows(0).Index).Value.ToString
            CB_COLOR_B.Text = DG.Item(34, DG.SelectedRows(0).Index).Value.ToString
            File_Name = DG.Item(35, DG.SelectedRows(0).Index).Value.ToString
            Directory = DG.Item(36, DG.SelectedRows(0).Index).Value.ToString
            ' The old image is detached first and then disposed. Image.FromFile keeps its file
            ' locked until the image is disposed.
            Dim oldImage As Image = Me.PB_Gallery1.BackgroundImage
            Me.PB_Gallery1.BackgroundImage = Nothing
            If oldImage IsNot Nothing Then oldImage.Dispose()
            ' The path stored in Directory is tried as is. If it fails, the local prefix is
            ' swapped for a network share prefix. If that also fails, a fixed placeholder image is
            ' shown.
            Try
                Me.PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
                Me.PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch

            Catch
                Try
                    ' Only an exact "C:\Backoffice\" prefix is replaced; any other path is retried
                    ' unchanged.
                    PB_Gallery1.BackgroundImage = Image.FromFile(Directory.Replace("C:\Backoffice\", "\\POS\\Backoffice\"))
                    PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch

                Catch
                    ' An exception thrown here is not caught and leaves the rest of the handler
                    ' unexecuted.
                    Me.PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                    Me.PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch

                End Try
            End Try
            ' The details panel is enabled only after an item has been loaded.
            P_Details.Enabled = True
            sql = "Select name from suppliers where ID=@ID"
            cmd = New SqlCommand(sql, con)
            ' The supplier id comes from T_S_ID, which was just filled from grid index 2 (S_ID).
            cmd.Parameters.AddWithValue("@ID", T_S_ID.Text)
            adp = New SqlDataAdapter(cmd)

            Dim dt = New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            ' If no supplier matches, the name is cleared instead of keeping the previous item's
            ' value.
            T_Supplier_Name.Text = If(dt.Rows.Count > 0, DG_TEMP.Item(0, 0).Value.ToString, "")

            category_flag = 1
        End If

    End Sub

    ''' <summary>
    ''' Character code 39 is the single quote. It is swallowed here and in the other free-text
    ''' handlers, so those fields never contain one.
    ''' </summary>
    Private Sub CB_S_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_Category.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Only Backspace gets through; every other typed character is suppressed. A value can only be
    ''' chosen from the list, not typed.
    ''' </summary>
    Private Sub CB_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Category.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub CB_COLOR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_COLOR.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_SIZE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_SIZE.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Accepts digits, Backspace and '.' (code 46); all other keys are suppressed. The other
    ''' decimal price and weight boxes use the same rule.
    ''' </summary>
    Private Sub T_Cost_Price_Usd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price_Usd.KeyPress

        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                ' A second point is rejected by checking the current text. With "12.5" showing,
                ' typing "." is suppressed, while typing "7" gives "12.57".
                If T_Cost_Price_Usd.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Cost_Price_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price_LBP.KeyPress

        ' Integer-only rule: digits and Backspace pass, and '.' is rejected. The LBP prices,
        ' percentage, quantity and stone count boxes share it.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Percentage_Inc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Percentage_Inc.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Selling_Price_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_Price_USD.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Selling_Price_USD.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Selling_Price_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_Price_LBP.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_QTY_Box_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_QTY.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Cost_Price_EUR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price_EUR.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Cost_Price_EUR.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Selling_Price_EUR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_Price_EUR.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Selling_Price_EUR.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same Backspace-only rule as CB_Category, for the stone type list.
    ''' </summary>
    Private Sub CB_Stone_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Type_Stone.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub T_Weight_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Gold.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight_Gold.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub CB_Diamond_Quality_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Quality_Diamond.KeyPress
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub


    Private Sub T_Weight_Diamonds_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight_Diamonds.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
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
    ''' The stone count box accepts typing, but only digits and Backspace.
    ''' </summary>
    Private Sub CB_Number_Of_Stones_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Number_Of_Stones.KeyPress
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' The search boxes drop single quotes in the same way as the edit fields.
    ''' </summary>
    Private Sub T_S_REF_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_REF_NUMBER.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_S_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Description.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke is suppressed, so the supplier name can only be set by code, such as the
    ''' row-click lookup.
    ''' </summary>
    Private Sub T_Supplier_Name_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Supplier_Name.KeyPress

        e.Handled = True

    End Sub

    ''' <summary>
    ''' Receiver is set to a fixed label before the lookup form is shown. Show is non-modal, so this
    ''' handler returns without waiting for a choice.
    ''' </summary>
    Private Sub B_Load_Client_2_Click(sender As Object, e As EventArgs) Handles B_Load_Client_2.Click
        Frm_LookUp.Receiver = "Supplier Stock Other Maintenance"
        Frm_LookUp.Show()
    End Sub
End Class
