' Lets the user filter stock records, show them in a grid and total their quantities and gold
' weights. On load, the category combo is filled with active categories. Picking or typing a
' category resolves its ID into C_ID and refills the subcategory combo, and typing or picking a
' subcategory resolves SC_ID under that category. The report button picks one of several SELECT
' variants from the radio buttons and filled boxes, binds the result to DG and sums the totals
' boxes. Other buttons build a gold-stock count sheet, storing a literal-only copy of its query in
' SQL_Print, and a per-type, per-category summary. Every query shares one connection that is
' opened and closed around each call, and lookups read their results through the DG_DROP grid.
Imports System.Data.SqlClient

Public Class Frm_Reports_Stock
    ''' <summary>
    ''' Shared query text, command and adapter; each handler assigns fresh ones before running its
    ''' own query.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once in the Load handler; each query opens it and closes it again, so it is closed
    ''' between events.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    ''' <summary>
    ''' Set only when a category lookup finds a match. Any edit of the category box clears it
    ''' first, so an unmatched or cleared box leaves it empty.
    ''' </summary>
    Public C_ID As String
    ''' <summary>
    ''' Set only when a subcategory lookup finds a row under the current C_ID; any edit of either
    ''' combo clears it first, and an empty value means the count sheet adds no subcategory
    ''' condition.
    ''' </summary>
    Public SC_ID As String
    ''' <summary>
    ''' Filled only by the count-sheet button with a query whose filter values are written in as
    ''' escaped literals, so the text runs without parameters.
    ''' </summary>
    Public SQL_Print As String
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills the category combo with non-deleted categories in alphabetical order by binding the
    ''' result to DG_DROP and copying the first column row by row.
    ''' </summary>
    Private Sub Frm_Reports_Stock_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        con = New SqlConnection
        ' Get(0) takes the first appSettings entry by position, so the order of entries in the
        ' config file decides which connection string is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        CB_S_Category.Items.Clear()

        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dts As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dts)
        con.Close()

        DG_DROP.DataSource = dts

        ' The loop stops when n reaches Rows.Count - 1, leaving out the grid's trailing
        ' placeholder row: three categories give Rows.Count 4, so rows 0, 1 and 2 are added. Any
        ' exception ends the loop silently, and the items already added stay.
        Try
            Dim n As Int16 = 0
            Do
                CB_S_Category.Items.Add(DG_DROP.Item(0, n).Value.ToString)
                n = n + 1
            Loop Until n = DG_DROP.Rows.Count - 1
        Catch
        End Try

    End Sub

    Private Sub CB_S_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_Category.KeyPress
        ' Character code 39 is the single quote; marking it handled keeps it from ever being typed
        ' into the category box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else

            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Does the same lookup and refill as CB_S_Category_TextChanged, but without first clearing
    ''' C_ID and SC_ID, so a failed lookup here leaves the previous IDs in place.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try

            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dats As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dats)
            con.Close()
            DG_DROP.DataSource = dats
            ' With no matching active category, reading the first cell throws, and the outer Catch
            ' then skips the subcategory refresh.
            C_ID = DG_DROP.Item(0, 0).Value.ToString

            ' Clearing happens only after C_ID resolved, so the old subcategory list survives an
            ' unmatched category.
            CB_S_SubCategory.Items.Clear()

            ' The join to Setup_Category keeps only subcategories whose parent category is also
            ' not deleted.
            sql = " Select Sub_Category FROM Setup_Sub_Category SC, Setup_Category C where SC.C_ID =@C_ID and sc.delete_flag ='0' and c.delete_flag ='0'and sc.c_id =c.id order by Sub_Category ASC"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim dths As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dths)
            con.Close()
            DG_DROP.DataSource = dths
            Try
                Dim n As Int16 = 0
                Do
                    CB_S_SubCategory.Items.Add(DG_DROP.Item(0, n).Value.ToString)
                    n = n + 1
                Loop Until n = DG_DROP.Rows.Count - 1
            Catch
            End Try


        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Blocks the single quote in the subcategory box, as the category box does.
    ''' </summary>
    Private Sub CB_S_SubCategory_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_SubCategory.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else

            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Resolves SC_ID for the chosen subcategory name within the current category only, because the
    ''' query filters on C_ID; an empty string is sent when no category is resolved.
    ''' </summary>
    Private Sub CB_S_SubCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_SubCategory.SelectedIndexChanged
        Try

            sql = " Select ID FROM Setup_Sub_Category where C_ID=@C_ID and  Sub_Category =@Sub_Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            cmd.Parameters.AddWithValue("@Sub_Category", CB_S_SubCategory.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dats As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dats)
            con.Close()
            DG_DROP.DataSource = dats

            ' With no match, this read throws and SC_ID keeps its previous value, since this
            ' handler does not clear it first.
            SC_ID = DG_DROP.Item(0, 0).Value.ToString


        Catch
        End Try


    End Sub
    ''' <summary>
    ''' Blocks the single quote in the reference box.
    ''' </summary>
    Private Sub T_S_REF_NUMBER_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_REF_NUMBER.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else

            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Blocks the single quote in the description box.
    ''' </summary>
    Private Sub T_S_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_Description.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else

            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' The radio buttons choose all stock, only STOCK or only GOLD STOCK. Within each, a reference
    ''' number overrides every other box. Otherwise category plus subcategory or category alone add
    ''' ID filters, and the last branch filters on description only, which is also what runs when
    ''' just a subcategory is filled. An empty description gives LIKE '%%', which matches every
    ''' non-null description.
    ''' </summary>
    Private Sub B_Load_Report_Click(sender As Object, e As EventArgs) Handles B_Load_Report.Click
        If RB_All_Stock.Checked Then
            If T_S_REF_NUMBER.Text <> "" Then
                ' An exact reference match that ignores the description, category and subcategory
                ' boxes.
                sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix,Color_A,Weight_Diamond_A,Quality_Diamond_A,Type_Stone_A,Number_Stone_A,Color_B,Weight_Diamond_B,Quality_Diamond_B,Type_Stone_B,Number_Stone_B,Color_A,Weight_Diamond_A,Quality_Diamond_A,Type_Stone_A,Number_Stone_A,Color_B,Weight_Diamond_B,Quality_Diamond_B,Type_Stone_B,Number_Stone_B from Stock St,Setup_Category SC , Setup_Sub_Category SSC Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and Ref_Number = @Ref and st.delete_flag='0' "
            ElseIf CB_S_Category.Text <> "" And CB_S_SubCategory.Text = "" Then
                ' Filters on the resolved C_ID, not on the typed category text.
                sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix,Color_A,Weight_Diamond_A,Quality_Diamond_A,Type_Stone_A,Number_Stone_A,Color_B,Weight_Diamond_B,Quality_Diamond_B,Type_Stone_B,Number_Stone_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and Description like '%' + @Desc + '%' and st.C_ID = @C_ID  and st.delete_flag='0' "
            ElseIf CB_S_Category.Text <> "" And CB_S_SubCategory.Text <> "" Then
                sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix,Color_A,Weight_Diamond_A,Quality_Diamond_A,Type_Stone_A,Number_Stone_A,Color_B,Weight_Diamond_B,Quality_Diamond_B,Type_Stone_B,Number_Stone_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and Description like '%' + @Desc + '%' and st.C_ID = @C_ID and st.sub_category=@SC_ID  and st.delete_flag='0' "
            Else
                ' The all-stock variants select extra lettered diamond and stone columns, while
                ' the typed variants stop at Prefix; columns 0 to 18, which the totals loop reads,
                ' sit at the same positions in every variant.
                sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category,Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix,Color_A,Weight_Diamond_A,Quality_Diamond_A,Type_Stone_A,Number_Stone_A,Color_B,Weight_Diamond_B,Quality_Diamond_B,Type_Stone_B,Number_Stone_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and Description like '%' + @Desc + '%'  and st.delete_flag='0'"
            End If
            ' Appended after the branch, so it combines with whichever variant was chosen; every
            ' variant ends in a WHERE condition, so the leading "and" fits.
            If CB_QTY.Checked = True Then
                sql &= " and (QTY>0 or QTY_B>0)"
            End If
        ElseIf RB_Diamond_Others.Checked Then
            If T_S_REF_NUMBER.Text <> "" Then
                sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix from Stock St,Setup_Category SC , Setup_Sub_Category SSC Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and Ref_Number = @Ref and st.delete_flag='0' and st.Stock_Type='STOCK' "
            ElseIf CB_S_Category.Text <> "" And CB_S_SubCategory.Text = "" Then
                sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and Description like '%' + @Desc + '%' and st.C_ID = @C_ID  and st.delete_flag='0' and st.Stock_Type='STOCK' "
            ElseIf CB_S_Category.Text <> "" And CB_S_SubCategory.Text <> "" Then
                sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and Description like '%' + @Desc + '%' and st.C_ID = @C_ID and st.sub_category=@SC_ID  and st.delete_flag='0' and st.Stock_Type='STOCK' "
            Else
                sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category,Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and Description like '%' + @Desc + '%'  and st.delete_flag='0' and st.Stock_Type='STOCK' "
            End If

            If CB_QTY.Checked = True Then
                sql &= " and (QTY>0 or QTY_B>0)"
            End If
        ElseIf RB_Gold_Items.Checked Then
            If T_S_REF_NUMBER.Text <> "" Then
                sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix from Stock St,Setup_Category SC , Setup_Sub_Category SSC Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and Ref_Number = @Ref and st.delete_flag='0' and st.Stock_Type='GOLD STOCK' "
            ElseIf CB_S_Category.Text <> "" And CB_S_SubCategory.Text = "" Then
                sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and Description like '%' + @Desc + '%' and st.C_ID = @C_ID  and st.delete_flag='0' and st.Stock_Type='GOLD STOCK' "
            ElseIf CB_S_Category.Text <> "" And CB_S_SubCategory.Text <> "" Then
                sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category, Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and Description like '%' + @Desc + '%' and st.C_ID = @C_ID and st.sub_category=@SC_ID  and st.delete_flag='0' and st.Stock_Type='GOLD STOCK' "
            Else
                sql = "Select  st.ID,S_ID,Stock_Type,Ref_Number,Description,sc.Category,SSC.Sub_Category,Color, Size,QTY,QTY_B,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur, Weight_Gold,Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Number_Stone,Set_Number,st.Prefix from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and Description like '%' + @Desc + '%'  and st.delete_flag='0' and st.Stock_Type='GOLD STOCK'"
            End If

            If CB_QTY.Checked = True Then
                sql &= " and (QTY>0 or QTY_B>0)"
            End If
        End If

        ' All four parameters are always added, and a variant that does not reference one leaves
        ' it unused.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Ref", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@Desc", T_S_Description.Text)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        cmd.Parameters.AddWithValue("@SC_ID", If(SC_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt
        ' Clears the grid's default selection of the first row.
        DG.Rows(0).Selected = False
        ' The grid keeps a trailing new-row placeholder, so a RowCount of 1 means no data rows. In
        ' that case the totals are reset to zero.
        If DG.RowCount <> 1 Then
            ' The running totals start at "0" and are read back from the text boxes on each pass.
            Dim i As Integer = 0
            T_QTY.Text = "0"
            T_Qty_B.Text = "0"
            T_Weight_Gold.Text = "0"
            T_Weight_Gold_B.Text = "0"
            ' Column positions: 2 Stock_Type, 9 QTY, 10 QTY_B, 17 Weight_Gold, 18 Weight_Gold_B.
            ' They must stay aligned with the select lists above.
            Do
                ' For STOCK rows, the gold weight is multiplied by the quantity for each location;
                ' other rows add the stored weight as is. Example: a STOCK row with weight 2.5 and
                ' QTY 4 adds 10, while a GOLD STOCK row with weight 30 and QTY 4 adds 30.
                ' Quantities are added in both cases.
                If DG.Item(2, i).Value.ToString = "STOCK" Then
                    T_Weight_Gold.Text = T_Weight_Gold.Text + (DG.Item(17, i).Value.ToString) * (DG.Item(9, i).Value.ToString)
                    T_Weight_Gold_B.Text = T_Weight_Gold_B.Text + (DG.Item(18, i).Value.ToString) * (DG.Item(10, i).Value.ToString)
                Else
                    T_Weight_Gold.Text = CDbl(T_Weight_Gold.Text) + CDbl(DG.Item(17, i).Value.ToString)
                    T_Weight_Gold_B.Text = CDbl(T_Weight_Gold_B.Text) + CDbl(DG.Item(18, i).Value.ToString)
                End If

                T_QTY.Text = CDbl(T_QTY.Text) + CDbl(DG.Item(9, i).Value.ToString)
                T_Qty_B.Text = CDbl(T_Qty_B.Text) + CDbl(DG.Item(10, i).Value.ToString)
                ' The loop ends at RowCount - 1 so the placeholder row is not read; the RowCount
                ' check above guarantees at least one data row.
                i += 1
            Loop Until i = DG.RowCount - 1


            ' The combined totals are summed from the raw values before any Standard formatting is
            ' applied. Example: QTY 12 and QTY_B 3 give 15, shown as "15.00".
            T_Qty_Total.Text = CDbl(T_QTY.Text) + CDbl(T_Qty_B.Text)
            T_Weight_Gold_Total.Text = CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold_B.Text)


            ' The "Standard" named format shows thousands separators and two decimals, so 1234.5
            ' becomes "1,234.50".
            T_Weight_Gold_Total.Text = Format(T_Weight_Gold_Total.Text, "Standard")
            T_Qty_Total.Text = Format(T_Qty_Total.Text, "Standard")
            T_QTY.Text = Format(T_QTY.Text, "Standard")
            T_Qty_B.Text = Format(T_Qty_B.Text, "Standard")
            T_Weight_Gold.Text = Format(T_Weight_Gold.Text, "Standard")
            T_Weight_Gold_B.Text = Format(T_Weight_Gold_B.Text, "Standard")

        Else
            T_QTY.Text = Format(0, "Standard")
            T_Qty_B.Text = Format(0, "Standard")
            T_Weight_Gold.Text = Format(0, "Standard")
            T_Weight_Gold_B.Text = Format(0, "Standard")
            T_Qty_Total.Text = Format(0, "Standard")
            T_Weight_Gold_Total.Text = Format(0, "Standard")
        End If


    End Sub
    ''' <summary>
    ''' Clears SC_ID before the lookup, so text that matches no subcategory under the current
    ''' category leaves it Nothing and no subcategory filter applies.
    ''' </summary>
    Private Sub CB_S_SubCategory_TextChanged(sender As Object, e As EventArgs) Handles CB_S_SubCategory.TextChanged
        SC_ID = Nothing
        Try

            sql = " Select ID FROM Setup_Sub_Category where C_ID=@C_ID and  Sub_Category =@Sub_Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            cmd.Parameters.AddWithValue("@Sub_Category", CB_S_SubCategory.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dats As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dats)
            con.Close()
            DG_DROP.DataSource = dats
            SC_ID = DG_DROP.Item(0, 0).Value.ToString
        Catch
        End Try


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Builds a count sheet of GOLD STOCK items: theoretical quantity and weight for the safe and
    ''' the showroom, with blank columns for real counts, differences and spacing. Unlike the report
    ''' button, each filter is added only when its box or ID has a value, so they combine. Example:
    ''' description "ring", C_ID "5" and SC_ID Nothing add the description and category conditions
    ''' only.
    ''' </summary>
    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        sql = "Select Ref_Number as [Code],Cost_Price_Usd  as [Labor],'' as [Space],QTY as [Safe Qte Theorique], Weight_Gold as [Safe Pds Theorique],''as [Safe Qte Reel],''as [Safe Pds Reel],'' as [Safe Qte Diff],'' as [Safe Pds Diff],'' as [Space2],QTY_B as [Showroom Qte Theorique],
            Weight_Gold_B as [Showroom Pds Theorique],''as [Showroom Qte Reel],''as [Showroom Pds Reel],'' as [Showroom Qte Diff],'' as [Showroom Pds Diff]
             from Stock St,Setup_Category SC , Setup_Sub_Category SSC Where SC.id= st.C_ID and SSC.id= st.Sub_Category 
and st.delete_flag='0' and st.Stock_Type='GOLD STOCK' "


        If T_S_REF_NUMBER.Text <> "" Then
            sql &= " And Ref_Number = @Ref  "
        End If
        If T_S_Description.Text <> "" Then
            sql &= "  and Description like '%' + @Desc + '%' "
        End If

        ' In Visual Basic, Nothing compares equal to "", so an unresolved C_ID skips this
        ' condition.
        If C_ID <> "" Then
            sql &= "   and st.C_ID = @C_ID "
        End If
        If SC_ID <> "" Then
            sql &= "  and st.sub_category=@SC_ID "
        End If

        If CB_QTY.Checked = True Then
            sql &= " and (QTY>0 or QTY_B>0)"
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Ref", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@Desc", T_S_Description.Text)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        cmd.Parameters.AddWithValue("@SC_ID", If(SC_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dtv As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtv)
        con.Close()

        DG.DataSource = dtv
        DG.Rows(0).Selected = False

        ' Rebuilds the same filters over the same rows, without the blank columns, embedding the
        ' values as literals through SqlLiteral so the text stands alone. It must be kept in step
        ' with the parameterised query above.
        sql = "Select Ref_Number,Cost_Price_Usd,QTY , Weight_Gold ,QTY_B ,  Weight_Gold_B
             from Stock St,Setup_Category SC , Setup_Sub_Category SSC Where SC.id= st.C_ID and SSC.id= st.Sub_Category 
and st.delete_flag='0' and st.Stock_Type='GOLD STOCK' "


        If T_S_REF_NUMBER.Text <> "" Then
            sql &= " And Ref_Number = '" & SqlLiteral(T_S_REF_NUMBER.Text) & "'  "
        End If
        If T_S_Description.Text <> "" Then
            sql &= "  and Description like '%" & SqlLiteral(T_S_Description.Text) & "%' "
        End If

        If C_ID <> "" Then
            sql &= "   and st.C_ID = '" & SqlLiteral(C_ID) & "' "
        End If
        If SC_ID <> "" Then
            sql &= "  and st.sub_category='" & SqlLiteral(SC_ID) & "' "
        End If

        If CB_QTY.Checked = True Then
            sql &= " and (QTY>0 or QTY_B>0)"
        End If
        SQL_Print = sql
    End Sub

    ''' <summary>
    ''' Doubles every single quote and turns Nothing into an empty string, so "12'A" becomes
    ''' "12''A". It is meant for text placed inside a single-quoted SQL literal.
    ''' </summary>
    Private Shared Function SqlLiteral(value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Opens Frm_Print_Stock_Validation through its default instance.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Frm_Print_Stock_Validation.Show()
    End Sub

    ''' <summary>
    ''' Clears both IDs before the lookup. With no match, the first-cell read throws and the Catch
    ''' ends the handler, so both IDs stay Nothing and the subcategory list keeps its previous items
    ''' because Clear has not run yet.
    ''' </summary>
    Private Sub CB_S_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_S_Category.TextChanged
        C_ID = Nothing
        SC_ID = Nothing
        Try

            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dats As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dats)
            con.Close()
            DG_DROP.DataSource = dats
            ' A category name matching several active rows takes the first returned ID.
            C_ID = DG_DROP.Item(0, 0).Value.ToString

            CB_S_SubCategory.Items.Clear()

            sql = " Select Sub_Category FROM Setup_Sub_Category SC, Setup_Category C where SC.C_ID =@C_ID and sc.delete_flag ='0' and c.delete_flag ='0'and sc.c_id =c.id order by Sub_Category ASC"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim dths As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dths)
            con.Close()
            DG_DROP.DataSource = dths
            Try
                Dim n As Int16 = 0
                Do
                    CB_S_SubCategory.Items.Add(DG_DROP.Item(0, n).Value.ToString)
                    n = n + 1
                Loop Until n = DG_DROP.Rows.Count - 1
            Catch
            End Try


        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Totals quantity and gold weight per stock type and category for items with a positive
    ''' quantity in at least one location. It ignores every filter box and radio button.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The inner join to Setup_Sub_Category drops stock rows whose subcategory does not
        ' resolve, even though no column from it is selected.
        sql = "Select Stock_Type,sc.Category,sum(QTY)as [QTY MAIN],Sum(QTY_B)as [QTY SHOWROOM],sum( Weight_Gold) as [Weight MAIN],sum(Weight_Gold_B) as [Weight SHOWROOM] from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category and (Qty > 0 or qty_b >0) and st.delete_flag='0' group by Stock_Type,sc.Category  "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtv As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtv)
        con.Close()
        DG.DataSource = dtv
        DG.Rows(0).Selected = False

    End Sub
End Class
