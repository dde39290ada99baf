' Loads the lines of the purchase order whose ID is in T_PO_ID into the DG grid, then fills the
' form's total boxes by running one aggregate query per stock type. Every query reuses the form's
' con, cmd, adp and sql fields and opens and closes con around each fill, so only one command is
' live at a time. Each aggregate result is bound to the scratch grid DG_Temp and read back cell by
' cell. Each value is added to the number already shown in its text box, which is why all boxes
' are reset to "0" first. Sums over no matching rows come back as DBNull and are skipped, leaving
' the box unchanged.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports Seagull.BarTender.Print
Imports System.Runtime.CompilerServices
Imports System.Configuration


Partial Public Class Frm_Operations_PO_Gold_Silver
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs twelve queries in a fixed order: the detail rows, 18K Piece, 18K Bulk, then one two-row
    ''' Union All query each for 14K, 9K, 21K, 22K, 24K, 16K, 8K, 10K and 17K. T_Total_Silver and
    ''' T_Total_Platinum are only reset here; no query below writes them.
    ''' </summary>
    Public Sub Load_Monture_Grid()
        ' Close is tried first and any error is swallowed, so the first con.Open below does not
        ' throw when an earlier caller left the connection open.
        Try
        con.Close()
        Catch
        End Try

        ' Each block below reads its box back with CDbl or CInt and adds to it, so every total
        ' must start at "0". Without this reset a second call would stack the same order on top of
        ' the previous totals, and CDbl of an empty box would throw.
        T_Total_8K.Text = "0"
        T_Total_10K.Text = "0"
        T_Total_16K.Text = "0"
        T_Total_17K.Text = "0"
        T_Total_14K.Text = "0"
        T_Total_18K.Text = "0"
        T_Total_21K.Text = "0"
        T_Total_22K.Text = "0"
        T_Total_24K.Text = "0"
        T_Total_Silver.Text = "0"
        T_Total_Platinum.Text = "0"
        T_Total_9K.Text = "0"
        T_Total_Platinum.Text = "0"
        T_Total_Labor_Cost_Price.Text = "0"
        T_Total_Weight_Equivalent_995.Text = "0"
        T_Total_Qty.Text = "0"
        ' The app setting picks the first selected column: "DB" gives the stored image data
        ' Image_DB, and anything else gives the file name Image_File_Name. A missing key also
        ' takes the file-name branch, because Get returns Nothing and VB compares Nothing as an
        ' empty string.
        If System.Configuration.ConfigurationManager.AppSettings.Get("Images Location") = "DB" Then
            sql = " select   Image_DB, Image_File_Directory, "
        Else
            sql = " select   Image_File_Name, Image_File_Directory,  "
        End If

        ' The column order here drives the index-based settings below: 0 is the image data or file
        ' name, 1 Image_File_Directory, 2 ID, 3 Ref_Number, 4 Weight and 12 Labor_Selling_Price.
        ' Only rows with delete_flag '0' are listed, highest ID first.
        sql += " ID,Ref_Number,Weight_Gold as [Weight],
    Loss,Labor_Cost_Price,Labor_Cost_Fixed,Qty,Total_Gold as [Total Weight],Total_Labor,
        qty*Labor_Cost_Fixed as [Total Labor Fixed], Labor_Selling_Price,Labor_Selling_Fixed,
        Margin_Profit, CT_ID, Category, Description,Stock_Type,Color,Size,Item_Type,Existing_Barcode_Flag,Warehouse   from Purchase_Order_Details  where PO_ID=@PO_ID and delete_flag='0' order by ID Desc"
        ' cmd and adp are form fields that every block reassigns, so nothing from one query
        ' carries into the next except the values already written to the text boxes.
        cmd = New SqlCommand(sql, con)
        ' AddWithValue sends T_PO_ID.Text as a string, and SQL Server converts it for the
        ' comparison with PO_ID. Every new SqlCommand starts with an empty parameter collection,
        ' so each block must add @PO_ID again.
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        adp = New SqlDataAdapter(cmd)
        ' The timeout is set after the adapter is built and still applies, because
        ' adp.SelectCommand is this same cmd object.
        cmd.CommandTimeout = 360
        Dim dt_1 As New DataTable
        con.Open()
        ' ExecuteNonQuery runs the SELECT once and discards its rows. Fill then runs it again on
        ' the already-open connection and keeps the result, leaving the connection open for the
        ' Close that follows.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_1)
        con.Close()
        ' Binding a new DataTable replaces the grid's contents on every call, so the width and
        ' visibility settings after it are applied again each time.
        DG.DataSource = dt_1
        ' Widths and visibility go by position. Adding or reordering columns in the select list
        ' above changes which column each of these lines affects.
        DG.Columns(0).Width = 100
        DG.Columns(1).Width = 120
        DG.Columns(2).Width = 120
        DG.Columns(3).Visible = False
        DG.Columns(4).Visible = False
        DG.Columns(12).Visible = False
        ' Column 1 gets a width above and is then hidden. The net effect is that
        ' Image_File_Directory, Ref_Number, Weight and Labor_Selling_Price are hidden.
        DG.Columns(1).Visible = False
        ' Column 2 is the picture when images are kept in the database, stretched to its cell; with
        ' local images it is the file name.
        If TypeOf DG.Columns(2) Is DataGridViewImageColumn Then CType(DG.Columns(2), DataGridViewImageColumn).ImageLayout = DataGridViewImageCellLayout.Stretch
        ' By the select list above, position 2 is ID. This keeps it shown whether or not the
        ' preceding layout line applied.
        DG.Columns(2).Visible = True
        ' The 18K totals come from two separate queries, each inside its own Try with an empty
        ' Catch. If an 18K query fails, its amounts are left out and the method carries on to 14K.
        Try
            ' For Piece lines, labor is Labor_Cost_Price × Weight_Gold × Qty plus Labor_Cost_Fixed
            ' × Qty; for example, 5 × 2 × 3 + 10 × 3 = 60. Weight adds Loss as a percent of
            ' Total_Gold, so 10 with Loss 2 gives 10.2. Then 10.2 × 750/995 ≈ 7.688 goes toward
            ' the 995 total.
            sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) ),
            Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*750/995),
            Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID
        and delete_flag='0' and stock_type='18K'  and Item_Type='Piece' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Test As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Test)
            con.Close()
            ' DG_Temp is a scratch grid, and DG_Temp(c, r) reads column c of row r. Here (0, 0) is
            ' the labor sum, (1, 0) the weight, (2, 0) the scaled weight and (3, 0) the quantity.
            DG_Temp.DataSource = dt_Test
            ' SUM over no matching rows is NULL, which arrives as DBNull and turns into "" with
            ' ToString. An order with no 18K Piece lines therefore skips each update and keeps the
            ' current box values.
            If DG_Temp(0, 0).Value.ToString <> "" Then
                ' Math.Round returns a Double, and adding the box's current value keeps it a
                ' Double. Assigning to Text converts it back to a string in the current culture,
                ' which the next CDbl reads in that same culture.
                T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 0).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
            End If
            If DG_Temp(1, 0).Value.ToString <> "" Then
                ' A plain assignment is enough here, because T_Total_18K was just reset to "0" and
                ' this is the first write to it. The Bulk block below adds to it.
                T_Total_18K.Text = Math.Round((CDbl(DG_Temp(1, 0).Value.ToString)), 3)
            End If
            If DG_Temp(2, 0).Value.ToString <> "" Then
                ' T_Total_Weight_Equivalent_995 gathers the scaled weight of every grade, so after
                ' the last block it holds the sum over all eleven grades.
                T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 0).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
            End If
            If DG_Temp(3, 0).Value.ToString <> "" Then
                ' CInt rounds a fractional quantity sum to a whole number, sending exact halves to
                ' the even neighbour.
                T_Total_Qty.Text = CInt(DG_Temp(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
            End If
        Catch
        End Try
        Try
            ' The Bulk labor term has no Qty on the per-weight part, so the example line above
            ' gives 5 × 2 + 10 × 3 = 40 instead of 60. The weight here is based on Weight_Gold
            ' rather than Total_Gold.
            sql = " Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*QTY) ),
Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*750/995),Sum(Qty)
from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' 
and stock_type='18K' and Item_Type='Bulk'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt_Test As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt_Test)
            con.Close()
            DG_Temp.DataSource = dt_Test
            If DG_Temp(0, 0).Value.ToString <> "" Then
                T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 0).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
            End If
            If DG_Temp(1, 0).Value.ToString <> "" Then
                ' This adds to the Piece result, so T_Total_18K ends as Piece weight plus Bulk
                ' weight, each rounded to three places before the addition.
                T_Total_18K.Text = Math.Round((CDbl(DG_Temp(1, 0).Value.ToString)), 3) + CDbl(T_Total_18K.Text)
            End If
            If DG_Temp(2, 0).Value.ToString <> "" Then
                T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 0).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
            End If
            If DG_Temp(3, 0).Value.ToString <> "" Then
                T_Total_Qty.Text = CInt(DG_Temp(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
            End If
        Catch
        End Try

        ' From 14K on, each grade is one query whose Union All returns two rows, and the code
        ' reads row 0 as the Piece sums and row 1 as the Bulk sums. These blocks have no Try, so
        ' an exception from here on leaves the totals gathered so far and propagates to the
        ' caller. For 14K, 10.2 × 584/995 ≈ 5.987.
        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*584/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and stock_type='14K' and Item_Type='Piece'  Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) ),Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*584/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and stock_type='14K' and Item_Type='Bulk' "
        cmd = New SqlCommand(sql, con)
        ' The single @PO_ID parameter feeds both halves of the Union All, since SQL Server binds
        ' every occurrence of a name to the same value.
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_2)
        con.Close()
        ' Rebinding DG_Temp replaces the previous grade's rows, so every read below refers to this
        ' grade only.
        DG_Temp.DataSource = dt_2
        If DG_Temp(0, 0).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 0).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        ' (0, 1) is column 0 of the second row, the Bulk labor. Each half of the Union All is an
        ' aggregate without GROUP BY, so it always yields a row; when a grade has no Bulk lines,
        ' that row is all NULL and the empty checks skip it.
        If DG_Temp(0, 1).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 1).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(1, 0).Value.ToString <> "" Then
            ' Row 0 assigns and row 1 adds, so the grade box ends as Piece plus Bulk weight. With
            ' only Bulk lines, row 1 adds to the reset "0".
            T_Total_14K.Text = Math.Round((CDbl(DG_Temp(1, 0).Value.ToString)), 3)
        End If
        If DG_Temp(1, 1).Value.ToString <> "" Then
            T_Total_14K.Text = Math.Round((CDbl(DG_Temp(1, 1).Value.ToString)), 3) + CDbl(T_Total_14K.Text)
        End If
        If DG_Temp(2, 0).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 0).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(2, 1).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 1).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If

        ' Both quantity rows go into the one running T_Total_Qty, shared by all grades.
        If DG_Temp(3, 0).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        End If
        If DG_Temp(3, 1).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)
        End If


        ' 9K follows the 14K pattern with Weight_Gold for Bulk weight; for example, 10.2 × 375/995
        ' ≈ 3.844 toward the 995 total.
        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss),
            (Sum(Total_Gold+Total_Gold*0.01*Loss)*375/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID 
            and delete_flag='0' and stock_type='9K' and Item_Type='Piece'  Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) ),
            Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*375/995),Sum(Qty) 
            from purchase_Order_Details where PO_ID=@PO_ID 
            and delete_flag='0' and stock_type='9K' and Item_Type='Bulk' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_3 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_3)
        con.Close()
        ' As in every grade block, DG_Temp now holds this grade's two rows, and the reads below
        ' add to the boxes written by earlier grades.
        DG_Temp.DataSource = dt_3
        If DG_Temp(0, 0).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 0).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(0, 1).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 1).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(1, 0).Value.ToString <> "" Then
            T_Total_9K.Text = Math.Round((CDbl(DG_Temp(1, 0).Value.ToString)), 3)
        End If
        If DG_Temp(1, 1).Value.ToString <> "" Then
            T_Total_9K.Text = Math.Round((CDbl(DG_Temp(1, 1).Value.ToString)), 3) + CDbl(T_Total_9K.Text)
        End If
        If DG_Temp(2, 0).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 0).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(2, 1).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 1).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If

        If DG_Temp(3, 0).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        End If
        If DG_Temp(3, 1).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)
        End If

        ' For 21K, both rows base weight on Total_Gold, and only the labor term differs between
        ' Piece and Bulk. For example, 10.2 × 875/995 ≈ 8.970.
        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*875/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and stock_type='21K' and Item_Type='Piece' Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*875/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and stock_type='21K' and Item_Type='Bulk' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_4 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_4)
        con.Close()
        DG_Temp.DataSource = dt_4
        If DG_Temp(0, 0).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 0).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(0, 1).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 1).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(1, 0).Value.ToString <> "" Then
            ' Assigning row 0 here is safe from double counting only because no earlier block
            ' writes T_Total_21K.
            T_Total_21K.Text = Math.Round((CDbl(DG_Temp(1, 0).Value.ToString)), 3)
        End If
        If DG_Temp(1, 1).Value.ToString <> "" Then
            T_Total_21K.Text = Math.Round((CDbl(DG_Temp(1, 1).Value.ToString)), 3) + CDbl(T_Total_21K.Text)
        End If
        If DG_Temp(2, 0).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 0).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(2, 1).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 1).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(3, 0).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        End If
        If DG_Temp(3, 1).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)
        End If

        ' For 22K, both halves use the Piece formulas, including Qty in the labor term, with the
        ' multiplier 875/995, the same as 21K.
        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*875/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and stock_type='22K' and Item_Type='Piece' Union All Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*875/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and stock_type='22K' and Item_Type='Bulk' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_5 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_5)
        con.Close()
        DG_Temp.DataSource = dt_5
        If DG_Temp(0, 0).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 0).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(0, 1).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 1).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(1, 0).Value.ToString <> "" Then
            T_Total_22K.Text = Math.Round((CDbl(DG_Temp(1, 0).Value.ToString)), 3)
        End If
        If DG_Temp(1, 1).Value.ToString <> "" Then
            T_Total_22K.Text = Math.Round((CDbl(DG_Temp(1, 1).Value.ToString)), 3) + CDbl(T_Total_22K.Text)
        End If
        If DG_Temp(2, 0).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 0).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(2, 1).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 1).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(3, 0).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        End If
        If DG_Temp(3, 1).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)
        End If

        ' For 24K, both halves use the Piece formulas with a 999.99/995 multiplier, so 10.2
        ' becomes about 10.251. The missing space before Union All still parses, because the
        ' closing quote ends the literal.
        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*999.99/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and stock_type='24K' and Item_Type='Piece'Union All Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss),(Sum(Total_Gold+Total_Gold*0.01*Loss)*999.99/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID and delete_flag='0' and stock_type='24K' and Item_Type = 'Bulk' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_6 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_6)
        con.Close()
        DG_Temp.DataSource = dt_6
        If DG_Temp(0, 0).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 0).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(0, 1).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 1).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(1, 0).Value.ToString <> "" Then
            T_Total_24K.Text = Math.Round((CDbl(DG_Temp(1, 0).Value.ToString)), 3)
        End If
        If DG_Temp(1, 1).Value.ToString <> "" Then
            T_Total_24K.Text = Math.Round((CDbl(DG_Temp(1, 1).Value.ToString)), 3) + CDbl(T_Total_24K.Text)
        End If
        If DG_Temp(2, 0).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 0).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(2, 1).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 1).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(3, 0).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        End If
        If DG_Temp(3, 1).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)
        End If

        ' For 16K, Bulk weight is based on Weight_Gold; for example, 10.2 × 667/995 ≈ 6.838.
        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss),
            (Sum(Total_Gold+Total_Gold*0.01*Loss)*667/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID 
            and delete_flag='0' and stock_type='16K' and Item_Type='Piece'  Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) ),
            Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*667/995),Sum(Qty) 
            from purchase_Order_Details where PO_ID=@PO_ID 
            and delete_flag='0' and stock_type='16K' and Item_Type='Bulk' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_7 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_7)
        con.Close()
        DG_Temp.DataSource = dt_7
        If DG_Temp(0, 0).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 0).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(0, 1).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 1).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(1, 0).Value.ToString <> "" Then
            T_Total_16K.Text = Math.Round((CDbl(DG_Temp(1, 0).Value.ToString)), 3)
        End If
        If DG_Temp(1, 1).Value.ToString <> "" Then
            T_Total_16K.Text = Math.Round((CDbl(DG_Temp(1, 1).Value.ToString)), 3) + CDbl(T_Total_16K.Text)
        End If
        If DG_Temp(2, 0).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 0).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(2, 1).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 1).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(3, 0).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        End If
        If DG_Temp(3, 1).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)
        End If

        ' For 8K, Bulk weight is based on Weight_Gold; for example, 10.2 × 334/995 ≈ 3.424.
        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss),
            (Sum(Total_Gold+Total_Gold*0.01*Loss)*334/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID 
            and delete_flag='0' and stock_type='8K' and Item_Type='Piece'  Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) ),
            Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*334/995),Sum(Qty) 
            from purchase_Order_Details where PO_ID=@PO_ID 
            and delete_flag='0' and stock_type='8K' and Item_Type='Bulk' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_8 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_8)
        con.Close()
        DG_Temp.DataSource = dt_8
        If DG_Temp(0, 0).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 0).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(0, 1).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 1).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(1, 0).Value.ToString <> "" Then
            T_Total_8K.Text = Math.Round((CDbl(DG_Temp(1, 0).Value.ToString)), 3)
        End If
        If DG_Temp(1, 1).Value.ToString <> "" Then
            T_Total_8K.Text = Math.Round((CDbl(DG_Temp(1, 1).Value.ToString)), 3) + CDbl(T_Total_8K.Text)
        End If
        If DG_Temp(2, 0).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 0).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(2, 1).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 1).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(3, 0).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        End If
        If DG_Temp(3, 1).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)
        End If

        ' For 10K, Bulk weight is based on Weight_Gold; for example, 10.2 × 417/995 ≈ 4.275.
        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss),
            (Sum(Total_Gold+Total_Gold*0.01*Loss)*417/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID 
            and delete_flag='0' and stock_type='10K' and Item_Type='Piece'  Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) ),
            Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*417/995),Sum(Qty) 
            from purchase_Order_Details where PO_ID=@PO_ID 
            and delete_flag='0' and stock_type='10K' and Item_Type='Bulk' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_9 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_9)
        con.Close()
        DG_Temp.DataSource = dt_9
        If DG_Temp(0, 0).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 0).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(0, 1).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 1).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(1, 0).Value.ToString <> "" Then
            T_Total_10K.Text = Math.Round((CDbl(DG_Temp(1, 0).Value.ToString)), 3)
        End If
        If DG_Temp(1, 1).Value.ToString <> "" Then
            T_Total_10K.Text = Math.Round((CDbl(DG_Temp(1, 1).Value.ToString)), 3) + CDbl(T_Total_10K.Text)
        End If
        If DG_Temp(2, 0).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 0).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(2, 1).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 1).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(3, 0).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        End If
        If DG_Temp(3, 1).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)
        End If

        ' For 17K, the last grade, Bulk weight is based on Weight_Gold; for example, 10.2 ×
        ' 708/995 ≈ 7.258.
        sql = "Select sum((Labor_Cost_Price*Weight_Gold*Qty)+(Labor_Cost_Fixed*Qty) ),Sum(Total_Gold+Total_Gold*0.01*Loss),
            (Sum(Total_Gold+Total_Gold*0.01*Loss)*708/995),Sum(Qty) from purchase_Order_Details where PO_ID=@PO_ID 
            and delete_flag='0' and stock_type='17K' and Item_Type='Piece'  Union All Select sum((Labor_Cost_Price*Weight_Gold)+(Labor_Cost_Fixed*Qty) ),
            Sum(Weight_Gold+Weight_Gold*0.01*Loss),(Sum(Weight_Gold+Weight_Gold*0.01*Loss)*708/995),Sum(Qty) 
            from purchase_Order_Details where PO_ID=@PO_ID 
            and delete_flag='0' and stock_type='17K' and Item_Type='Bulk' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt_10 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_10)
        con.Close()
        DG_Temp.DataSource = dt_10
        If DG_Temp(0, 0).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 0).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(0, 1).Value.ToString <> "" Then
            T_Total_Labor_Cost_Price.Text = Math.Round((CDbl(DG_Temp(0, 1).Value.ToString)), 2) + CDbl(T_Total_Labor_Cost_Price.Text)
        End If
        If DG_Temp(1, 0).Value.ToString <> "" Then
            T_Total_17K.Text = Math.Round((CDbl(DG_Temp(1, 0).Value.ToString)), 3)
        End If
        If DG_Temp(1, 1).Value.ToString <> "" Then
            T_Total_17K.Text = Math.Round((CDbl(DG_Temp(1, 1).Value.ToString)), 3) + CDbl(T_Total_17K.Text)
        End If
        If DG_Temp(2, 0).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 0).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(2, 1).Value.ToString <> "" Then
            T_Total_Weight_Equivalent_995.Text = Math.Round((CDbl(DG_Temp(2, 1).Value.ToString)), 3) + CDbl(T_Total_Weight_Equivalent_995.Text)
        End If
        If DG_Temp(3, 0).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 0).Value.ToString) + CInt(T_Total_Qty.Text)
        End If
        If DG_Temp(3, 1).Value.ToString <> "" Then
            T_Total_Qty.Text = CInt(DG_Temp(3, 1).Value.ToString) + CInt(T_Total_Qty.Text)
        End If

        ' Re-enabling DG is the final step and runs only when every unguarded query from 14K
        ' onward has succeeded.
        DG.Enabled = True


    End Sub

End Class
