''' <summary>
''' Lists stock movements in a date range on the grid DG and adds the quantity and weight columns
''' into total boxes. The category and sub-category combo boxes are filled from setup tables through
''' the hidden grid DG_DROP. Their change handlers turn the chosen names into the shared C_ID and
''' SC_ID, which decide which filter the full report uses. The full report merges stock trace rows
''' with sales, returns and transfers between safe and showroom. Other buttons show only the
''' showroom or only the safe side of one ref number, or list raw trace rows. The full, showroom and
''' safe loads set Temp, which the print button reads to choose how grid columns map onto Z_Stock
''' before it opens a print form.
''' </summary>
Public Class Frm_Reports_Gold_Stock_Movement

    ''' <summary>
    ''' These fields are shared by all handlers. Each handler assigns the ones it uses before its
    ''' own query, so none of them reads a value another handler left here.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' One connection serves the whole form. It is created in the Load handler, so no query handler
    ''' may run before Load. Each query opens it just before running and closes it afterwards.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter

    Public Receiver As String
    ''' <summary>
    ''' Holds the ID of the category whose name is in CB_S_Category, or Nothing when that name
    ''' matched no live row. The category handlers set it, and the sub-category lookup and the
    ''' report's choice of query read it.
    ''' </summary>
    Public C_ID As String
    ''' <summary>
    ''' Holds the ID of the chosen sub-category within C_ID, or Nothing. It only steers which query
    ''' the full report runs, because the queries themselves filter on the names.
    ''' </summary>
    Public SC_ID As String
    ''' <summary>
    ''' Records which grid layout was loaded last: "ALL" from the full report, or "" from a showroom
    ''' or safe view. The print button reads it to pick the Z_Stock column order.
    ''' </summary>
    Public Temp As String
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Marks the key whose character code is 39 as handled, so that character is never typed into
    ''' the category box. All other keys pass through unchanged.
    ''' </summary>
    Private Sub CB_S_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_Category.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Runs when a list item is picked. It resolves the category name to C_ID, then refills the
    ''' sub-category list with that category's live sub-categories in name order. Any failure is
    ''' swallowed by the outer Catch, including a name with no match.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            ' A changed category drops both IDs, so a lookup that fails leaves neither stale.
            C_ID = Nothing
            SC_ID = Nothing
            ' Rows with delete_flag '0' are the live ones. If several live rows share a name, C_ID
            ' becomes the ID in the first returned row.
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            ' ExecuteNonQuery runs the SELECT and throws its result away. Fill then runs the same
            ' SELECT again to load dt on the connection that is already open.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_DROP.DataSource = dt
            ' DG_DROP is a hidden grid used as a row buffer. If no category matches, row 0 is the
            ' placeholder and ToString on Nothing throws. The Catch then leaves C_ID Nothing and the
            ' sub-category list as it was, because the Clear below is never reached.
            C_ID = DG_DROP(0, 0).Value.ToString

            CB_S_SubCategory.Items.Clear()
            ' The join back to Setup_Category leaves out sub-categories of a deleted category as
            ' well as deleted sub-categories.
            sql = " Select Sub_Category FROM Setup_Sub_Category SC, Setup_Category C where SC.C_ID =@C_ID and sc.delete_flag ='0' and c.delete_flag ='0'and sc.c_id =c.id order by Sub_Category ASC"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt2 As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            DG_DROP.DataSource = dt2
            Try
                ' Do...Loop Until tests after the body, so row 0 is read before any count check.
                ' With three sub-categories, DG_DROP has four rows including the placeholder, and
                ' j runs 0, 1, 2 and stops at 3. With none, row 0 is the placeholder, its Nothing
                ' value throws, and the inner Catch leaves the list empty.
                Dim j As Int16 = 0
                Do
                    CB_S_SubCategory.Items.Add(DG_DROP(0, j).Value.ToString)
                    j += 1
                Loop Until j = DG_DROP.Rows.Count - 1
            Catch
            End Try
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Creates the shared connection from the first appSettings entry and fills the category list.
    ''' No Try surrounds this query, so a database error propagates out of Load.
    ''' </summary>
    Private Sub Frm_Reports_Gold_Stock_Movement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlClient.SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        Dim dt As DataTable
        CB_S_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_DROP.DataSource = dt
        ' This loop follows the same placeholder rule as the sub-category fill: it adds every data
        ' row and stops before the placeholder. The Int16 counter overflows past 32,767, and the
        ' Catch would end the fill there.
        Try
            Dim i As Int16 = 0
            Do
                CB_S_Category.Items.Add(DG_DROP(0, i).Value.ToString)
                i += 1
            Loop Until i = DG_DROP.Rows.Count - 1
        Catch
        End Try
    End Sub

    ''' <summary>Sets the six total boxes to zero, as each load starts.</summary>
    Sub Clear_Totals()
        T_QTY.Text = "0"
        T_Qty_B.Text = "0"
        T_Weight_Gold.Text = "0"
        T_Weight_Gold_B.Text = "0"
        T_Qty_Total.Text = "0"
        T_Weight_Gold_Total.Text = "0"
    End Sub
    ''' <summary>
    ''' Builds the full gold movement report. It picks one of four queries by ref number, category
    ''' and sub-category. It then shows the rows with their pictures and adds safe and showroom
    ''' quantities and weights into the total boxes.
    ''' </summary>
    Private Sub B_Load_Report_Click(sender As Object, e As EventArgs) Handles B_Load_Report.Click
        If RB_Diamond.Checked = True Then
            MsgBox("Report is not available for Diamonds", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' A ref number takes priority over any category choice. C_ID and SC_ID are Nothing unless
        ' the lookup of the name shown succeeded, and Nothing <> "" is False in Visual Basic, so
        ' with no such lookup the report covers all categories.
        Temp = "ALL"
        If T_S_REF_NUMBER.Text <> "" Then
            ' Every variant unions five sources that share the same 13 columns. Trace rows appear
            ' as stored. Sales have negative showroom quantity and weight. Returns have positive
            ' showroom quantity, with the order line's weight. Transfers with source Main are safe
            ' minus and showroom plus, and transfers with source Showroom are the reverse. All
            ' rows except trace rows carry an empty image path and a cost of '0'.
            sql = "select temp.* from ( SELECT  Image_File_Directory,Ref_Number, Description, Category, Sub_Category,  Source, Cost_Price_USD, Qty as [QTY Safe], Weight_Gold as [Gold Safe], Qty_B as [Qty Show Room], Weight_Gold_B as [Weight Show Room],Last_Modified as [Modified_Date],Last_Modified_By FROM  Stock_Trace  where sub_category is not null  and  ref_number =@Ref and Sub_Category is not Null and Sub_Category <>'' And Last_Modified between  @From and @To UNION ALL SELECT  '',Ref_Number, Description, SC.Category, SSC.Sub_Category,  'SALES', '0', 0,0, (Qty*(-1)),  (Weight_Gold*(-1)), od.Entry_Date, Employee from Order_Details od, Setup_Category SC, Setup_Sub_Category SSC  where SC.ID = od.CT_ID And SC_ID = SSC.ID and Stock_Type= 'GOLD STOCK' and od.entry_date  between  @From and @To and  ref_number =@Ref UNION ALL SELECT  '',od.Ref_Number, od.Description, SC.Category, SSC.Sub_Category,  'RETURN', '0', 0,0, (ord.Qty),  (od.Weight_Gold), ord.Entry_Date, ord.Employee from Order_Details od, Setup_Category SC, Setup_Sub_Category SSC,Order_Return_Details ORD  where ORD.OD_ID =od.id and SC.ID = od.CT_ID And SC_ID = SSC.ID and ord.Stock_Type= 'GOLD STOCK' and ord.delete_Flag='0' and ord.entry_date  between  @From and @To and  ord.ref_number =@Ref  UNION ALL Select '',sk.Ref_Number,sk.description,Sc.Category,SSC.Sub_Category,'To Showroom','0',(tl.Qty*(-1)),(tl.Weight_Gold*(-1)),tl.Qty,tl.Weight_Gold,Transfer_Date,tl.Modified_By  From Transfer_Log Tl, Stock Sk,Setup_Category SC, Setup_Sub_Category SSC  where tl.Stock_Id=Sk.ID and SC.ID = SK.C_ID And Sk.Sub_Category = SSC.ID and transfer_Date between @From and @To and source='Main' and  ref_number =@Ref  UNION ALL Select '',sk.Ref_Number,sk.description,Sc.Category,SSC.Sub_Category,'To Safe','0',tl.Qty,tl.Weight_Gold,(tl.Qty*(-1)),(tl.Weight_Gold*(-1)),Transfer_Date,tl.Modified_By  From Transfer_Log Tl, Stock Sk,Setup_Category SC, Setup_Sub_Category SSC  where tl.Stock_Id=Sk.ID and SC.ID = SK.C_ID And Sk.Sub_Category = SSC.ID and transfer_Date between @From and @To and source='Showroom' and  ref_number =@Ref) temp order by temp.Modified_Date asc"
        ElseIf C_ID <> "" And SC_ID <> "" Then
            ' Every source is filtered by the category and sub-category names from the combo
            ' boxes. C_ID and SC_ID only select this branch and are never sent to the server.
            sql = "select temp.* from ( SELECT  Image_File_Directory,Ref_Number, Description, Category, Sub_Category,  Source, Cost_Price_USD, Qty as [QTY Safe], Weight_Gold as [Gold Safe], Qty_B as [Qty Show Room], Weight_Gold_B as [Weight Show Room],Last_Modified as [Modified_Date],Last_Modified_By FROM  Stock_Trace  where sub_category is not null and  category = @Category and sub_category=@SubCategory  and Sub_Category is not Null and Sub_Category <> '' And Last_Modified between  @From and @To UNION ALL SELECT  '',Ref_Number, Description, SC.Category, SSC.Sub_Category,  'SALES', '0', 0,0, (Qty*(-1)),  (Weight_Gold*(-1)), Entry_Date, Employee from Order_Details od, Setup_Category SC, Setup_Sub_Category SSC  where SC.ID = od.CT_ID And SC_ID = SSC.ID and Stock_Type= 'GOLD STOCK' and entry_date  between  @From and @To and category = @Category and sub_category=@SubCategory  UNION ALL SELECT  '',od.Ref_Number, od.Description, SC.Category, SSC.Sub_Category,  'RETURN', '0', 0,0, (ord.Qty),  (od.Weight_Gold), ord.Entry_Date, ord.Employee from Order_Details od, Setup_Category SC, Setup_Sub_Category SSC,Order_Return_Details ORD  where ORD.OD_ID =od.id and SC.ID = od.CT_ID And SC_ID = SSC.ID and ord.Stock_Type= 'GOLD STOCK' and ord.delete_Flag='0' and ord.entry_date  between  @From and @To and sc.category = @Category and SSC.sub_category=@SubCategory  UNION ALL Select '',sk.Ref_Number,sk.description,Sc.Category,SSC.Sub_Category,'To Showroom','0',(tl.Qty*(-1)),(tl.Weight_Gold*(-1)),tl.Qty,tl.Weight_Gold,Transfer_Date,tl.Modified_By  From Transfer_Log Tl, Stock Sk,Setup_Category SC, Setup_Sub_Category SSC  where tl.Stock_Id=Sk.ID and SC.ID = SK.C_ID And Sk.Sub_Category = SSC.ID and transfer_Date between @From and @To and source='Main' and sc.category = @Category and SSC.sub_category=@SubCategory  UNION ALL Select '',sk.Ref_Number,sk.description,Sc.Category,SSC.Sub_Category,'To Safe','0',tl.Qty,tl.Weight_Gold,(tl.Qty*(-1)),(tl.Weight_Gold*(-1)),Transfer_Date,tl.Modified_By  From Transfer_Log Tl, Stock Sk,Setup_Category SC, Setup_Sub_Category SSC  where tl.Stock_Id=Sk.ID and SC.ID = SK.C_ID And Sk.Sub_Category = SSC.ID and transfer_Date between @From and @To and source='Showroom' and sc.category = @Category and SSC.sub_category=@SubCategory) temp order by temp.Modified_Date asc"
        ElseIf C_ID <> "" Then
            sql = "select temp.* from ( SELECT  Image_File_Directory,Ref_Number, Description, Category, Sub_Category,  Source, Cost_Price_USD, Qty as [QTY Safe], Weight_Gold as [Gold Safe], Qty_B as [Qty Show Room], Weight_Gold_B as [Weight Show Room],Last_Modified as [Modified_Date],Last_Modified_By FROM  Stock_Trace  where sub_category is not null and  category = @Category  and Sub_Category is not Null and Sub_Category <>'' And Last_Modified between  @From and @To UNION ALL SELECT  '',Ref_Number, Description, SC.Category, SSC.Sub_Category,  'SALES', '0', 0,0, (Qty*(-1)),  (Weight_Gold*(-1)), Entry_Date, Employee from Order_Details od, Setup_Category SC, Setup_Sub_Category SSC  where SC.ID = od.CT_ID and Stock_Type= 'GOLD STOCK' and entry_date  between  @From and @To And SC_ID = SSC.ID and  category = @Category UNION ALL SELECT  '',od.Ref_Number, od.Description, SC.Category, SSC.Sub_Category,  'RETURN', '0', 0,0, (ord.Qty),  (od.Weight_Gold), ord.Entry_Date, ord.Employee from Order_Details od, Setup_Category SC, Setup_Sub_Category SSC,Order_Return_Details ORD  where ORD.OD_ID =od.id and SC.ID = od.CT_ID And SC_ID = SSC.ID and ord.Stock_Type= 'GOLD STOCK' and ord.delete_Flag='0' and ord.entry_date  between  @From and @To and category = @Category   UNION ALL Select '',sk.Ref_Number,sk.description,Sc.Category,SSC.Sub_Category,'To Showroom','0',(tl.Qty*(-1)),(tl.Weight_Gold*(-1)),tl.Qty,tl.Weight_Gold,Transfer_Date,tl.Modified_By  From Transfer_Log Tl, Stock Sk,Setup_Category SC, Setup_Sub_Category SSC  where tl.Stock_Id=Sk.ID and SC.ID = SK.C_ID And Sk.Sub_Category = SSC.ID and transfer_Date between @From and @To and source='Main' and sc.category = @Category   UNION ALL Select '',sk.Ref_Number,sk.description,Sc.Category,SSC.Sub_Category,'To Safe','0',tl.Qty,tl.Weight_Gold,(tl.Qty*(-1)),(tl.Weight_Gold*(-1)),Transfer_Date,tl.Modified_By  From Transfer_Log Tl, Stock Sk,Setup_Category SC, Setup_Sub_Category SSC  where tl.Stock_Id=Sk.ID and SC.ID = SK.C_ID And Sk.Sub_Category = SSC.ID and transfer_Date between @From and @To and source='Showroom' and sc.category = @Category  ) temp order by temp.Modified_Date asc"
        Else
            ' This query has no filter beyond the dates. Even so, sales, return and transfer rows
            ' appear only where both the category join and the sub-category join find a row.
            sql = "select temp.* from ( SELECT  Image_File_Directory,Ref_Number, Description, Category, Sub_Category,  Source, Cost_Price_USD, Qty as [QTY Safe], Weight_Gold as [Gold Safe], Qty_B as [Qty Show Room], Weight_Gold_B as [Weight Show Room],Last_Modified as [Modified_Date],Last_Modified_By FROM  Stock_Trace  where sub_category is not null  and Sub_Category is not Null and Sub_Category <>'' And Last_Modified between  @From and @To UNION ALL SELECT  '',Ref_Number, Description, SC.Category, SSC.Sub_Category,  'SALES', '0', 0,0, (Qty*(-1)),  (Weight_Gold*(-1)), Entry_Date, Employee from Order_Details od, Setup_Category SC, Setup_Sub_Category SSC  where SC.ID = od.CT_ID and Stock_Type= 'GOLD STOCK' and entry_date  between  @From and @To And SC_ID = SSC.ID   UNION ALL SELECT  '',od.Ref_Number, od.Description, SC.Category, SSC.Sub_Category,  'RETURN', '0', 0,0, (ord.Qty),  (od.Weight_Gold), ord.Entry_Date, ord.Employee from Order_Details od, Setup_Category SC, Setup_Sub_Category SSC,Order_Return_Details ORD  where ORD.OD_ID =od.id and SC.ID = od.CT_ID And SC_ID = SSC.ID and ord.Stock_Type= 'GOLD STOCK' and ord.delete_Flag='0' and ord.entry_date  between  @From and @To  UNION ALL Select '',sk.Ref_Number,sk.description,Sc.Category,SSC.Sub_Category,'To Showroom','0',(tl.Qty*(-1)),(tl.Weight_Gold*(-1)),tl.Qty,tl.Weight_Gold,Transfer_Date,tl.Modified_By  From Transfer_Log Tl, Stock Sk,Setup_Category SC, Setup_Sub_Category SSC  where tl.Stock_Id=Sk.ID and SC.ID = SK.C_ID And Sk.Sub_Category = SSC.ID and transfer_Date between @From and @To and source='Main'   UNION ALL Select '',sk.Ref_Number,sk.description,Sc.Category,SSC.Sub_Category,'To Safe','0',tl.Qty,tl.Weight_Gold,(tl.Qty*(-1)),(tl.Weight_Gold*(-1)),Transfer_Date,tl.Modified_By  From Transfer_Log Tl, Stock Sk,Setup_Category SC, Setup_Sub_Category SSC  where tl.Stock_Id=Sk.ID and SC.ID = SK.C_ID And Sk.Sub_Category = SSC.ID and transfer_Date between @From and @To and source='Showroom' ) temp order by temp.Modified_Date asc"
        End If
        ' All five parameters are bound whichever query was chosen. Each query reads only the
        ' names it contains, so an extra one, such as @Ref in the category branches, has no
        ' effect.
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Ref", T_S_REF_NUMBER.Text)
        cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
        cmd.Parameters.AddWithValue("@SubCategory", CB_S_SubCategory.Text)
        ' The dates are sent as dates. BETWEEN is inclusive, so the range runs from the start of
        ' the From day to 23:59:59 of the To day.
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        ' The Finally closes the connection even when the query fails. The exception still leaves
        ' the handler before the grid is rebound.
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Clears any selection on the first row after binding, so no row starts selected. With an
        ' empty result, Rows(0) is the placeholder row, so this line still has a row to act on.
        DG.Rows(0).Selected = False
        Clear_Totals()
        ' A RowCount of 1 means only the placeholder row is present, so the totals stay at zero.
        If DG.RowCount = 1 Then
            Return
        End If
        Dim i As Integer = 0


        ' The body always runs once, because the test comes at the end. The RowCount check above
        ' keeps an empty result out of the loop, since a Nothing cell here would throw from
        ' ToString with no Catch around the sums. With two data rows, RowCount is 3 and i takes 0
        ' and 1.
        Do

            Try
                ' Column 1 holds the image path. Sales, return and transfer rows carry an empty
                ' path, so they fail here and receive the fallback picture in the Catch. If the
                ' fallback file itself cannot be read, that exception leaves the handler.
                DG.Rows(i).Cells(0).Value = Image.FromFile(DG(1, i).Value.ToString)
            Catch

                DG.Rows(i).Cells(0).Value = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
            End Try
            ' Grid columns sit one place right of the query's, because column 0 is the image
            ' column: 8 and 9 are safe quantity and weight, and 10 and 11 are showroom quantity
            ' and weight. Each box's text is converted to a Double, added to, and written back as
            ' text. For example, safe weights 10.5 then -2 take the box from 0 to 10.5 to 8.5.
            T_Weight_Gold.Text = CDbl(T_Weight_Gold.Text) + CDbl(DG(9, i).Value.ToString)
            T_Weight_Gold_B.Text = CDbl(T_Weight_Gold_B.Text) + CDbl(DG(11, i).Value.ToString)
            T_QTY.Text = CDbl(T_QTY.Text) + CDbl(DG(8, i).Value.ToString)
            T_Qty_B.Text = CDbl(T_Qty_B.Text) + CDbl(DG(10, i).Value.ToString)

            i += 1
        Loop Until i = DG.RowCount - 1
        ' Column 0 is cast to an image column, so the grid must keep an image column first or this
        ' line throws. Stretch fits each picture to its cell.
        Dim Column As DataGridViewImageColumn = DG.Columns(0)
        Column.ImageLayout = DataGridViewImageCellLayout.Stretch
        ' Each total adds the safe and showroom sums; for example, 8.5 safe and 3 showroom give
        ' 11.5. The totals are computed from the raw sums before any box is reformatted.
        T_Qty_Total.Text = CDbl(T_QTY.Text) + CDbl(T_Qty_B.Text)
        T_Weight_Gold_Total.Text = CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold_B.Text)


        ' The boxes are reformatted with the Standard named format only after all the sums are
        ' done. The next load starts again from Clear_Totals, and the print button sends these
        ' formatted texts to Z_Stock as they stand.
        T_Weight_Gold_Total.Text = Format(T_Weight_Gold_Total.Text, "Standard")
        T_Qty_Total.Text = Format(T_Qty_Total.Text, "Standard")
        T_QTY.Text = Format(T_QTY.Text, "Standard")
        T_Qty_B.Text = Format(T_Qty_B.Text, "Standard")
        T_Weight_Gold.Text = Format(T_Weight_Gold.Text, "Standard")
        T_Weight_Gold_B.Text = Format(T_Weight_Gold_B.Text, "Standard")
    End Sub
    ''' <summary>
    ''' Applies the same key filter as the category box.
    ''' </summary>
    Private Sub CB_S_SubCategory_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_SubCategory.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
    ''' <summary>
    ''' Resolves the picked sub-category name to SC_ID within the current C_ID. When C_ID is
    ''' Nothing, an empty string is sent in place of the ID.
    ''' </summary>
    Private Sub CB_S_SubCategory_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_SubCategory.SelectedIndexChanged
        Try
            SC_ID = Nothing
            sql = " Select ID FROM Setup_Sub_Category where C_ID=@C_ID and  Sub_Category =@SubCategory and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            cmd.Parameters.AddWithValue("@SubCategory", CB_S_SubCategory.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_DROP.DataSource = dt
            ' A lookup with no match leaves only the placeholder row, whose Nothing value throws,
            ' so SC_ID keeps the Nothing set above.
            SC_ID = DG_DROP(0, 0).Value.ToString
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' This mirrors SelectedIndexChanged so that a typed name also sets SC_ID. If no sub-category
    ''' matches, SC_ID stays Nothing.
    ''' </summary>
    Private Sub CB_S_SubCategory_TextChanged(sender As Object, e As EventArgs) Handles CB_S_SubCategory.TextChanged
        Try
            SC_ID = Nothing
            sql = " Select ID FROM Setup_Sub_Category where C_ID=@C_ID and  Sub_Category =@SubCategory and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            cmd.Parameters.AddWithValue("@SubCategory", CB_S_SubCategory.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_DROP.DataSource = dt
            SC_ID = DG_DROP(0, 0).Value.ToString
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Does the same work as the category SelectedIndexChanged handler, but on every text change.
    ''' Typing a name queries the database on each key, and the sub-category list is refilled only
    ''' once the typed text matches a live category.
    ''' </summary>
    Private Sub CB_S_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_S_Category.TextChanged
        Try
            ' A changed category drops both IDs, so a lookup that fails leaves neither stale.
            C_ID = Nothing
            SC_ID = Nothing
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_DROP.DataSource = dt
            C_ID = DG_DROP(0, 0).Value.ToString

            CB_S_SubCategory.Items.Clear()
            sql = " Select Sub_Category FROM Setup_Sub_Category SC, Setup_Category C where SC.C_ID =@C_ID and sc.delete_flag ='0' and c.delete_flag ='0'and sc.c_id =c.id order by Sub_Category ASC"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt2 As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            DG_DROP.DataSource = dt2
            Try
                Dim j As Int16 = 0
                Do
                    CB_S_SubCategory.Items.Add(DG_DROP(0, j).Value.ToString)
                    j += 1
                Loop Until j = DG_DROP.Rows.Count - 1
            Catch
            End Try
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' For gold, empties Z_Stock, copies each data row of the grid into it along with the filter
    ''' and total values, and opens one of two print forms. For diamonds it does nothing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If RB_Gold_Item.Checked = True Then
            Try
                ' Deletes every Z_Stock row, so the table holds only the rows written below. If
                ' the delete fails, the error is swallowed and the inserts still run.
                sql = " delete Z_Stock"
                cmd = New SqlClient.SqlCommand(sql, con)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch
            End Try
            ' Temp is set by the loads: "ALL" after the full report, and "" after a showroom or
            ' safe load. Before any load it is Nothing, which compares equal to "" here.
            If Temp = "" Then

                ' In the gold showroom and safe views, grid columns 8 and 9 are the movement
                ' quantity and weight, and 10 and 11 are the date and user. Columns 12 and 13 are
                ' the running stock quantity and weight, so they land in Qty_B and Weight_Gold_B.
                Dim j As Int16 = 0
                ' The test comes first and stops before the placeholder row. Three data rows give
                ' Rows.Count 4 and inserts for j = 0, 1 and 2. An empty grid inserts nothing, and
                ' the print form still opens.
                Do While j < DG.Rows.Count - 1

                    ' Each @V name carries a grid column index, so @V8 is column 8 of row j: the
                    ' image column and Image_File_Directory come first, so Ref_Number is column 2.
                    ' The seven filter and total values are repeated on every row.
                    sql = "insert into Z_Stock ( From_Date, To_Date, Category, Total_Qty_Main, Total_Weight_Main, Total_Qty_Show, Total_Weight_Show, Ref_Number, Description, Sub_Category,Source, Qty, Weight_Gold, Entry_Date,Employee,Qty_B, Weight_Gold_B) values (@From_Date,@To_Date,@Category,@Total_Qty_Main,@Total_Weight_Main,@Total_Qty_Show,@Total_Weight_Show, @V2,@V3,@V5, @V6,@V8,@V9,@V10,@V11,@V12,@V13)"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    ' The dates are sent as the pickers' display text and the totals as the boxes'
                    ' formatted text, not as typed values.
                    cmd.Parameters.AddWithValue("@From_Date", DTP_From.Text)
                    cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Text)
                    cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
                    cmd.Parameters.AddWithValue("@Total_Qty_Main", T_QTY.Text)
                    cmd.Parameters.AddWithValue("@Total_Weight_Main", T_Weight_Gold.Text)
                    cmd.Parameters.AddWithValue("@Total_Qty_Show", T_Qty_B.Text)
                    cmd.Parameters.AddWithValue("@Total_Weight_Show", T_Weight_Gold_B.Text)
                    For Each col As Integer In {2, 3, 5, 6, 8, 9, 10, 11, 12, 13}
                        ' A DBNull cell turns into an empty string through ToString.
                        cmd.Parameters.AddWithValue("@V" & col, DG.Item(col, j).Value.ToString)
                    Next
                    ' The connection is opened and closed once per row. No Try surrounds an
                    ' insert, so if one fails, the rows already written stay in Z_Stock and no
                    ' print form is shown.
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    j += 1
                Loop
                Frm_Print_Stock_Gold_Movement_Showroom.Show()

            Else
                Dim j As Int16 = 0
                Do While j < DG.Rows.Count - 1

                    ' This branch binds the same grid columns as the other one, but Qty_B and
                    ' Weight_Gold_B come before Entry_Date and Employee in the column list, as the
                    ' full report's grid has the showroom pair before the date and user.
                    sql = "insert into Z_Stock ( From_Date, To_Date, Category, Total_Qty_Main, Total_Weight_Main, Total_Qty_Show, Total_Weight_Show, Ref_Number, Description, Sub_Category,Source, Qty, Weight_Gold, Qty_B, Weight_Gold_B,Entry_Date,Employee) values (@From_Date,@To_Date,@Category,@Total_Qty_Main,@Total_Weight_Main,@Total_Qty_Show,@Total_Weight_Show, @V2,@V3,@V5, @V6,@V8,@V9,@V10,@V11,@V12,@V13)"
                    cmd = New SqlClient.SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@From_Date", DTP_From.Text)
                    cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Text)
                    cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
                    cmd.Parameters.AddWithValue("@Total_Qty_Main", T_QTY.Text)
                    cmd.Parameters.AddWithValue("@Total_Weight_Main", T_Weight_Gold.Text)
                    cmd.Parameters.AddWithValue("@Total_Qty_Show", T_Qty_B.Text)
                    cmd.Parameters.AddWithValue("@Total_Weight_Show", T_Weight_Gold_B.Text)
                    For Each col As Integer In {2, 3, 5, 6, 8, 9, 10, 11, 12, 13}
                        cmd.Parameters.AddWithValue("@V" & col, DG.Item(col, j).Value.ToString)
                    Next
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    j += 1
                Loop
                Frm_Print_Gold_Stock_Movement.Show()
            End If
        ElseIf RB_Diamond.Checked = True Then
            ' Leaves without printing. With neither radio button checked, the handler also does
            ' nothing.
            Return
        End If

    End Sub
    ''' <summary>
    ''' Shows the showroom side of one ref number, which must be entered. For diamonds, the rows are
    ''' shown with pictures but nothing is summed. For gold, the showroom quantity and weight are
    ''' summed, so the safe boxes stay zero.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If RB_Diamond.Checked = True Then
            If T_S_REF_NUMBER.Text = "" Then
                MsgBox("Ref Number is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ' Marks the grid as a showroom or safe layout for the print button; the other view
            ' branches below set the same marker.
            Temp = ""
            ' Diamond rows have no Sub_Category or Cost_Price_USD column, so their grid layout
            ' differs from the gold views. Only rows with a nonzero showroom quantity are kept, in
            ' trace order.
            sql = "SELECT  Image_File_Directory,Ref_Number, Description, Category,  Source, Qty_B as [Qty Show Room], Weight_Gold_B as [Weight Show Room],Last_Modified as [Modified_Date],Last_Modified_By,Qty_B_Stock as [Stock Qty],Reason FROM  Stock_Trace  where 1=1  and  ref_number =@Ref   and qty_B<>'0'  And Last_Modified between  @From and @To  order by id asc"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Ref", T_S_REF_NUMBER.Text)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            DG.Rows(0).Selected = False
            DG.Columns(0).Width = 150
            Clear_Totals()


            If DG.RowCount = 1 Then
                Return
            End If
            Dim i As Integer = 0
            ' If a row cannot be reached, the outer Catch ends the loop and keeps the pictures set
            ' so far. The inner Catch swaps in the fallback picture for any path that fails to
            ' load.
            Try
                Do

                    Try
                        DG.Rows(i).Cells(0).Value = Image.FromFile(DG(1, i).Value.ToString)
                    Catch
                        DG.Rows(i).Cells(0).Value = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                    End Try

                    i += 1
                Loop Until i = DG.RowCount - 1
            Catch
            End Try


            Dim Column As DataGridViewImageColumn = DG.Columns(0)
            Column.ImageLayout = DataGridViewImageCellLayout.Stretch
        Else

            'CLicked on showroom
            If T_S_REF_NUMBER.Text = "" Then
                MsgBox("Ref Number is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            Temp = ""
            ' Keeps only rows where both showroom quantity and showroom weight are nonzero. The
            ' grid then has these at columns 8 and 9 and the running showroom stock quantity and
            ' weight at 12 and 13.
            sql = "SELECT  Image_File_Directory,Ref_Number, Description, Category, Sub_Category,  Source, Cost_Price_USD,  Qty_B as [Qty Show Room], Weight_Gold_B as [Weight Show Room],Last_Modified as [Modified_Date],Last_Modified_By,Qty_B_Stock as [Stock Qty],Weight_Gold_B_Stock as [Stock Weight],Reason FROM  Stock_Trace  where sub_category is not null  and  ref_number =@Ref   and Sub_Category is not Null and Sub_Category <>'' and qty_B<>'0' and Weight_Gold_B <>'0' And Last_Modified between  @From and @To  order by id asc"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Ref", T_S_REF_NUMBER.Text)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            DG.Rows(0).Selected = False
            DG.Columns(0).Width = 150


            Dim i As Integer = 0
            Clear_Totals()
            If DG.RowCount = 1 Then
                Return
            End If

            Do

                Try
                    DG.Rows(i).Cells(0).Value = Image.FromFile(DG(1, i).Value.ToString)
                Catch

                    DG.Rows(i).Cells(0).Value = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                End Try
                ' Only the showroom boxes are summed here, from grid columns 9 and 8, because this
                ' query has no safe columns before them.
                T_Weight_Gold_B.Text = CDbl(T_Weight_Gold_B.Text) + CDbl(DG(9, i).Value.ToString)
                T_Qty_B.Text = CDbl(T_Qty_B.Text) + CDbl(DG(8, i).Value.ToString)
                i += 1
            Loop Until i = DG.RowCount - 1
            ' The safe boxes are still zero from Clear_Totals, so each total equals the showroom
            ' sum; for example, showroom quantities 2 and 3 give a total of 5.
            T_Qty_Total.Text = CDbl(T_QTY.Text) + CDbl(T_Qty_B.Text)
            T_Weight_Gold_Total.Text = CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold_B.Text)


            T_Weight_Gold_Total.Text = Format(T_Weight_Gold_Total.Text, "Standard")
            T_Qty_Total.Text = Format(T_Qty_Total.Text, "Standard")
            T_QTY.Text = Format(T_QTY.Text, "Standard")
            T_Qty_B.Text = Format(T_Qty_B.Text, "Standard")
            T_Weight_Gold.Text = Format(T_Weight_Gold.Text, "Standard")
            T_Weight_Gold_B.Text = Format(T_Weight_Gold_B.Text, "Standard")
            Dim Column As DataGridViewImageColumn = DG.Columns(0)
            Column.ImageLayout = DataGridViewImageCellLayout.Stretch
        End If
    End Sub
    ''' <summary>
    ''' Shows the safe side of one ref number. It has the same ref requirement and Temp marker as
    ''' the showroom button, but rows are filtered on nonzero safe values instead.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If RB_Diamond.Checked = True Then
            'CLicked on safe
            If T_S_REF_NUMBER.Text = "" Then
                MsgBox("Ref Number is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            Temp = ""
            ' Diamond rows again lack the Sub_Category and Cost_Price_USD columns. Rows are kept
            ' when the safe quantity is nonzero, in trace order.
            sql = "SELECT  Image_File_Directory,Ref_Number, Description, Category,  Source, Qty as [Qty], Weight_Gold as [Weight],Last_Modified as [Modified_Date],Last_Modified_By,Qty_Stock as [Stock Qty],Reason  FROM  Stock_Trace  where 1=1  and  ref_number =@Ref  and qty<>'0'  And Last_Modified between  @From and @To Order by id asc"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Ref", T_S_REF_NUMBER.Text)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            DG.Rows(0).Selected = False
            DG.Columns(0).Width = 150
            ' As in the diamond showroom view, the boxes are reset to zero and nothing is added.
            Clear_Totals()

            Dim i As Integer = 0
            ' No RowCount check comes before this loop, so the outer Catch is what stops it if it
            ' runs past the last row.
            Try
                Do

                    Try
                        DG.Rows(i).Cells(0).Value = Image.FromFile(DG(1, i).Value.ToString)
                    Catch
                        DG.Rows(i).Cells(0).Value = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                    End Try

                    i += 1
                Loop Until i = DG.RowCount - 1
            Catch
            End Try

            Dim Column As DataGridViewImageColumn = DG.Columns(0)
            Column.ImageLayout = DataGridViewImageCellLayout.Stretch

        Else

            'CLicked on safe

            If T_S_REF_NUMBER.Text = "" Then
                MsgBox("Ref Number is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            Temp = ""
            ' Requires both safe quantity and safe weight to be nonzero. The grid then has safe
            ' quantity and weight at columns 8 and 9, and the running stock quantity and weight at
            ' 12 and 13.
            sql = " SELECT  Image_File_Directory,Ref_Number, Description, Category, Sub_Category,  Source, Cost_Price_USD,  Qty as [Qty Safe], Weight_Gold as [Weight Safe],Last_Modified as [Modified_Date],Last_Modified_By,Qty_Stock,Weight_Gold_Stock,Reason  FROM  Stock_Trace  where sub_category is not null  and  ref_number =@Ref  and Sub_Category is not Null and Sub_Category <>'' and qty<>'0' and Weight_Gold <>'0' And Last_Modified between  @From and @To Order by id asc"
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Ref", T_S_REF_NUMBER.Text)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            DG.Rows(0).Selected = False
            DG.Columns(0).Width = 150

            Dim i As Integer = 0
            Clear_Totals()
            If DG.RowCount = 1 Then
                Return
            End If
            Do

                Try
                    DG.Rows(i).Cells(0).Value = Image.FromFile(DG(1, i).Value.ToString)
                Catch

                    DG.Rows(i).Cells(0).Value = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                End Try
                ' The showroom boxes stay zero from Clear_Totals, so the totals below equal these
                ' safe sums; for example, safe weights 5 and -1.5 give a weight total of 3.5.
                T_Weight_Gold.Text = CDbl(T_Weight_Gold.Text) + CDbl(DG(9, i).Value.ToString)
                T_QTY.Text = CDbl(T_QTY.Text) + CDbl(DG(8, i).Value.ToString)
                i += 1
            Loop Until i = DG.RowCount - 1
            Dim Column As DataGridViewImageColumn = DG.Columns(0)
            Column.ImageLayout = DataGridViewImageCellLayout.Stretch
            T_Qty_Total.Text = CDbl(T_QTY.Text) + CDbl(T_Qty_B.Text)
            T_Weight_Gold_Total.Text = CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold_B.Text)


            T_Weight_Gold_Total.Text = Format(T_Weight_Gold_Total.Text, "Standard")
            T_Qty_Total.Text = Format(T_Qty_Total.Text, "Standard")
            T_QTY.Text = Format(T_QTY.Text, "Standard")
            T_Qty_B.Text = Format(T_Qty_B.Text, "Standard")
            T_Weight_Gold.Text = Format(T_Weight_Gold.Text, "Standard")
            T_Weight_Gold_B.Text = Format(T_Weight_Gold_B.Text, "Standard")

        End If
    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

    End Sub

    ''' <summary>
    ''' Opens the path in grid column 1 of the first selected row with the program the shell
    ''' associates with it. With no selected row, or an empty or unreadable path, the exception is
    ''' swallowed.
    ''' </summary>
    Private Sub DG_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentDoubleClick
        Try
            Process.Start(DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Lists raw Stock_Trace rows in the date range, with both safe and showroom values, their
    ''' running stock and the reason, optionally narrowed to one ref number. It sets neither the
    ''' totals nor Temp, and it loads no pictures.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim dt As DataTable
        ' The test Sub_Category <> '' also drops rows whose Sub_Category is NULL, because a
        ' comparison with NULL is never true in SQL.
        sql = " select   Last_Modified, Last_Modified_By, Ref_Number, Description,
            Category, Qty as Qty_Safe, Qty_B AS Qty_ShowRoom, Qty_Stock as Safe_Stock_Value, 
            Qty_B_Stock as ShowRoom_STOCK_VALUE,
            Weight_Gold as Weight_Safe,Weight_Gold_B as Weight_Showroom,
                Weight_Gold_Stock as Safe_Stock_Weight_Value,Weight_Gold_B_Stock as ShowRoom_Weight_STOCK_VALUE ,
            Source,Reason FROM Stock_Trace WHERE (Sub_Category <> '' ) and last_modified between @From and @To "
        ' The ref filter is appended only when a ref is typed. ORDER BY is added after it so the
        ' clauses stay in a valid order.
        If T_S_REF_NUMBER.Text <> "" Then
            sql += " and ref_number = @Ref "
        End If
        sql += " Order by id Asc"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        ' @Ref is bound even when the query has no ref filter, where it has no effect.
        cmd.Parameters.AddWithValue("@Ref", T_S_REF_NUMBER.Text)
        adp = New SqlClient.SqlDataAdapter(cmd)
        dt = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt

    End Sub
End Class
