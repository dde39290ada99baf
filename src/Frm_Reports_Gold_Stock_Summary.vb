' Builds a gold stock summary: it fills a category combo box, resolves the chosen category to its
' ID, queries stock rows into the grid DG with running totals, and copies the grid into the
' Z_Stock table before opening a print form. Every handler reuses one connection and the shared
' sql, cmd and adp fields, and opens and closes the connection around its own command. C_ID is
' refreshed whenever the category text changes and is read by all three report queries. Receiver
' records which report button ran last, and it tells Button1 which column layout DG holds. A
' report must therefore be loaded before Button1 is pressed.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Reports_Gold_Stock_Summary

    ''' <summary>
    ''' Scratch fields that each handler overwrites; nothing depends on their values carrying over
    ''' from one handler to the next.
    ''' </summary>
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    ''' <summary>
    ''' Set to "" by B_Load_Report and to "Showroom" or "Safe" by Button3 and Button4; Button1 uses
    ''' it to decide whether DG has four or seven columns.
    ''' </summary>
    Public Receiver As String
    Public C_ID As String
    Public SC_ID As String
    ''' <summary>
    ''' Creates the shared connection that every other handler uses, so no other handler can run
    ''' before the form loads.
    ''' </summary>
    Private Sub Frm_Reports_Gold_Stock_Summary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con = New SqlClient.SqlConnection
        ' The connection string is taken by position, from the first appSettings entry, not by
        ' key.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
        CB_S_Category.Items.Clear()
        sql = " select Category FROM Setup_Category where delete_flag='0' order by Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' DG_DROP serves only as a holding grid for lookup results; the category lookups later
        ' replace its data source with a one-column ID table.
        DG_DROP.DataSource = dt
        ' Any exception while copying names ends the fill quietly, and the names already added
        ' stay in the list.
        Try
            Dim i As Int16 = 0
            Do
                CB_S_Category.Items.Add(DG_DROP.Item(0, i).Value.ToString)

                i += 1
            Loop Until i = DG_DROP.Rows.Count - 1
        Catch
        End Try
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub CB_S_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_S_Category.KeyPress
        ' Character 39 is the apostrophe; it is swallowed so it never reaches the category text.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Resolves the picked name to its ID through the same lookup that TextChanged runs; any
    ''' failure leaves C_ID unchanged.
    ''' </summary>
    Private Sub CB_S_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_S_Category.SelectedIndexChanged
        Try
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_DROP.DataSource = dt
            ' The first ID is taken, so if duplicate undeleted names exist, whichever row the
            ' server returns first wins.
            C_ID = DG_DROP.Item(0, 0).Value.ToString
        Catch
        End Try
    End Sub

    Private Sub B_Load_Report_Click(sender As Object, e As EventArgs) Handles B_Load_Report.Click
        ' Clearing Receiver makes Button1 take the seven-column branch that matches this query.
        Receiver = ""
        ' The radio choice picks the quantity filter: All keeps rows with qty or qty_b above zero,
        ' Showroom only qty_b > 0, Safe only qty > 0. A category in the box adds st.C_ID = @C_ID.
        If RB_All_Stock.Checked Then
            If CB_S_Category.Text <> "" Then
                sql = "Select  Ref_Number,Description,SSC.Sub_Category,QTY,Weight_Gold,QTY_B,Weight_Gold_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and st.C_ID = @C_ID  and st.delete_flag='0'  and Stock_type ='GOLD STOCK' And Last_Modified between  @From_Date and @To_Date  And (qty > 0 or qty_b > 0)"

            Else
                sql = "Select  Ref_Number,Description,SSC.Sub_Category,QTY,Weight_Gold,QTY_B,Weight_Gold_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category   and st.delete_flag='0'  and Stock_type ='GOLD STOCK' And Last_Modified between  @From_Date and @To_Date  And (qty > 0 or qty_b > 0)"
            End If
        ElseIf RB_Showroom.Checked Then
            If CB_S_Category.Text <> "" Then
                sql = "Select  Ref_Number,Description,SSC.Sub_Category,QTY,Weight_Gold,QTY_B,Weight_Gold_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and st.C_ID = @C_ID  and st.delete_flag='0'  and Stock_type ='GOLD STOCK'  And Last_Modified between  @From_Date and @To_Date  And ( qty_b > 0)"
            Else
                sql = "Select  Ref_Number,Description,SSC.Sub_Category,QTY,Weight_Gold,QTY_B,Weight_Gold_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category   and st.delete_flag='0'  and Stock_type ='GOLD STOCK'  And Last_Modified between  @From_Date and @To_Date  And ( qty_b > 0)"

            End If
        ElseIf RB_Safe.Checked Then
            If CB_S_Category.Text <> "" Then
                sql = "Select  Ref_Number,Description,SSC.Sub_Category,QTY,Weight_Gold,QTY_B,Weight_Gold_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and st.C_ID = @C_ID  and st.delete_flag='0'  and Stock_type ='GOLD STOCK'  And Last_Modified between  @From_Date and @To_Date  And ( qty > 0)"

            Else
                sql = "Select  Ref_Number,Description,SSC.Sub_Category,QTY,Weight_Gold,QTY_B,Weight_Gold_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category   and st.delete_flag='0' and Stock_type ='GOLD STOCK'  And Last_Modified between  @From_Date and @To_Date  And ( qty > 0)"
            End If
        End If

        cmd = New SqlCommand(sql, con)
        ' The parameter is always added, even when the chosen SQL has no @C_ID in it.
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        ' The picker dates are sent as dates, from the first to the last second of the day, so
        ' the whole of both the From and To days falls inside the BETWEEN range.
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Clears the grid's default highlight on the first row; this throws if the grid has no
        ' rows at all.
        DG.Rows(0).Selected = False
        ' RowCount includes the empty new-entry row the grid shows at the bottom, so a count of 1
        ' means the query returned no rows and the totals are set to zero.
        If DG.RowCount <> 1 Then
            ' Columns 3 to 6 are QTY, QTY_B, Weight_Gold and Weight_Gold_B. For rows with
            ' Weight_Gold 10.5 and 4.25, T_Weight_Gold goes "0" to "10.5" to "14.75".
            Dim i As Integer = 0
            T_QTY.Text = "0"
            T_Qty_B.Text = "0"
            T_Weight_Gold.Text = "0"
            T_Weight_Gold_B.Text = "0"
            Do
                T_Weight_Gold.Text = CDbl(T_Weight_Gold.Text) + CDbl(DG.Item(4, i).Value.ToString)
                T_Weight_Gold_B.Text = CDbl(T_Weight_Gold_B.Text) + CDbl(DG.Item(6, i).Value.ToString)
                T_QTY.Text = CDbl(T_QTY.Text) + CDbl(DG.Item(3, i).Value.ToString)
                T_Qty_B.Text = CDbl(T_Qty_B.Text) + CDbl(DG.Item(5, i).Value.ToString)
                i = i + 1
            Loop Until i = DG.RowCount - 1
            ' Grand totals add the main and B figures; for example, QTY 3 and QTY_B 2 give a
            ' T_Qty_Total of 5.
            T_Qty_Total.Text = CDbl(T_QTY.Text) + CDbl(T_Qty_B.Text)
            T_Weight_Gold_Total.Text = CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold_B.Text)

            ' Formatting waits until every sum is done, so the running values stay plain numbers
            ' that CDbl re-reads on each pass.
            T_Weight_Gold_Total.Text = Format(T_Weight_Gold_Total.Text, "Standard")
            T_Qty_Total.Text = Format(T_Qty_Total.Text, "Standard")
            T_QTY.Text = Format(T_QTY.Text, "Standard")
            T_Qty_B.Text = Format(T_Qty_B.Text, "Standard")
            T_Weight_Gold.Text = Format(T_Weight_Gold.Text, "Standard")
            T_Weight_Gold_B.Text = Format(T_Weight_Gold_B.Text, "Standard")
        Else
            T_QTY.Text = "0"
            T_Qty_B.Text = "0"
            T_Weight_Gold.Text = "0"
            T_Weight_Gold_B.Text = "0"
            T_Qty_Total.Text = "0"
            T_Weight_Gold_Total.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Replaces the whole of Z_Stock with the rows now in DG, then opens the print form that
    ''' matches Receiver.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try
            ' A failed delete is ignored, and the inserts still run.
            sql = " delete Z_Stock"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch
        End Try


        ' After Button3 or Button4, DG holds four columns: Ref_Number, Description, a quantity and
        ' a weight.
        If Receiver = "Showroom" Or Receiver = "Safe" Then
            Dim i As Int16 = 0
            Do While i < DG.Rows.Count - 1
                sql = "insert into Z_StocK(Sub_Category,Ref_Number, Description, Qty, Weight_Gold) values (@Sub_Category,@Ref_Number,@Description,@Qty,@Weight_Gold )"
                cmd = New SqlCommand(sql, con)
                ' Every row gets the same label, for example "Showroom Stock", in place of a real
                ' sub-category.
                cmd.Parameters.AddWithValue("@Sub_Category", Receiver & " Stock")
                cmd.Parameters.AddWithValue("@Ref_Number", DG.Item(0, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Description", DG.Item(1, i).Value.ToString)
                ' Column 2 is QTY_B after Button3 and QTY after Button4; both are written to Qty
                ' and Weight_Gold.
                cmd.Parameters.AddWithValue("@Qty", DG.Item(2, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Weight_Gold", DG.Item(3, i).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i += 1
            Loop
            Frm_Print_Stock_Qty_Only.Show()
        Else
            Dim i As Int16 = 0
            Do While i < DG.Rows.Count - 1
                ' Each row repeats the header values (dates, category, totals) alongside its own
                ' seven columns.
                sql = "insert into Z_Stock ( From_Date, To_Date, Category, Total_Qty_Main, Total_Weight_Main, Total_Qty_Show, Total_Weight_Show, Ref_Number, Description, Sub_Category, Qty, Weight_Gold, Qty_B, Weight_Gold_B) values (@From_Date,@To_Date,@Category,@Total_Qty_Main,@Total_Weight_Main,@Total_Qty_Show,@Total_Weight_Show, @Ref_Number,@Description,@Sub_Category,@Qty ,@Weight_Gold,@Qty_B,@Weight_Gold_B)"
                cmd = New SqlCommand(sql, con)
                ' The pickers' display text is stored here, not their date values.
                cmd.Parameters.AddWithValue("@From_Date", DTP_From.Text)
                cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Text)
                cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
                ' The totals are sent as the already formatted box text, for example with
                ' thousands separators.
                cmd.Parameters.AddWithValue("@Total_Qty_Main", T_QTY.Text)
                cmd.Parameters.AddWithValue("@Total_Weight_Main", T_Weight_Gold.Text)
                cmd.Parameters.AddWithValue("@Total_Qty_Show", T_Qty_B.Text)
                cmd.Parameters.AddWithValue("@Total_Weight_Show", T_Weight_Gold_B.Text)
                cmd.Parameters.AddWithValue("@Ref_Number", DG.Item(0, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Description", DG.Item(1, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Sub_Category", DG.Item(2, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Qty", DG.Item(3, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Weight_Gold", DG.Item(4, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Qty_B", DG.Item(5, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Weight_Gold_B", DG.Item(6, i).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i += 1
            Loop
            Frm_Print_Gold_Stock_Summary.Show()
        End If
    End Sub

    ''' <summary>
    ''' Fires for typed and picked text alike, so C_ID follows the box contents.
    ''' </summary>
    Private Sub CB_S_Category_TextChanged(sender As Object, e As EventArgs) Handles CB_S_Category.TextChanged
        Try
            sql = " Select ID FROM Setup_Category where Category =@Category and delete_flag ='0'  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_S_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_DROP.DataSource = dt
            C_ID = DG_DROP.Item(0, 0).Value.ToString
        Catch
            ' A failure, such as a name with no match, resets C_ID so the report queries get an
            ' empty ID.
            C_ID = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Showroom report: no date filter, and it keeps any row whose qty_b is not zero, negatives
    ''' included.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Receiver = "Showroom"
        If CB_S_Category.Text <> "" Then
            sql = "Select  Ref_Number,Description,QTY_B,Weight_Gold_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and st.C_ID = @C_ID  and st.delete_flag='0'  and Stock_type ='GOLD STOCK'  And ( qty_b <> 0)"
        Else
            sql = "Select  Ref_Number,Description,QTY_B,Weight_Gold_B from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category   and st.delete_flag='0'  and Stock_type ='GOLD STOCK'   And ( qty_b <> 0)"
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        DG.Rows(0).Selected = False
        If DG.RowCount <> 1 Then
            Dim i As Integer = 0
            T_QTY.Text = "0"
            T_Qty_B.Text = "0"
            T_Weight_Gold.Text = "0"
            T_Weight_Gold_B.Text = "0"
            Do
                T_Weight_Gold_B.Text = CDbl(T_Weight_Gold_B.Text) + CDbl(DG.Item(3, i).Value.ToString)
                T_Qty_B.Text = CDbl(T_Qty_B.Text) + CDbl(DG.Item(2, i).Value.ToString)
                i = i + 1
            Loop Until i = DG.RowCount - 1
            ' T_QTY and T_Weight_Gold stay "0" here, so each grand total equals its showroom sum;
            ' a QTY_B of 4 gives T_Qty_Total 4.
            T_Qty_Total.Text = CDbl(T_QTY.Text) + CDbl(T_Qty_B.Text)
            T_Weight_Gold_Total.Text = CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold_B.Text)
            T_Weight_Gold_Total.Text = Format(T_Weight_Gold_Total.Text, "Standard")
            T_Qty_Total.Text = Format(T_Qty_Total.Text, "Standard")
            T_QTY.Text = Format(T_QTY.Text, "Standard")
            T_Qty_B.Text = Format(T_Qty_B.Text, "Standard")
            T_Weight_Gold.Text = Format(T_Weight_Gold.Text, "Standard")
            T_Weight_Gold_B.Text = Format(T_Weight_Gold_B.Text, "Standard")
        Else
            T_QTY.Text = "0"
            T_Qty_B.Text = "0"
            T_Weight_Gold.Text = "0"
            T_Weight_Gold_B.Text = "0"
            T_Qty_Total.Text = "0"
            T_Weight_Gold_Total.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Safe report: like Button3, but it uses QTY and Weight_Gold with qty &lt;&gt; 0 and no date
    ''' filter.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Receiver = "Safe"
        If CB_S_Category.Text <> "" Then
            sql = "Select  Ref_Number,Description,QTY,Weight_Gold from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category  and st.C_ID = @C_ID  and st.delete_flag='0'  and Stock_type ='GOLD STOCK'   And ( qty <> 0)"
        Else
            sql = "Select  Ref_Number,Description,QTY,Weight_Gold from Stock St,Setup_Category SC, Setup_Sub_Category SSC  Where SC.id= st.C_ID and SSC.id= st.Sub_Category   and st.delete_flag='0' and Stock_type ='GOLD STOCK'    And ( qty <> 0)"
        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", If(C_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        DG.Rows(0).Selected = False
        If DG.RowCount <> 1 Then
            Dim i As Integer = 0
            T_QTY.Text = "0"
            T_Qty_B.Text = "0"
            T_Weight_Gold.Text = "0"
            T_Weight_Gold_B.Text = "0"
            Do
                ' Column 3 is Weight_Gold and column 2 is QTY in this four-column result.
                T_Weight_Gold.Text = CDbl(T_Weight_Gold.Text) + CDbl(DG.Item(3, i).Value.ToString)
                T_QTY.Text = CDbl(T_QTY.Text) + CDbl(DG.Item(2, i).Value.ToString)
                i = i + 1
            Loop Until i = DG.RowCount - 1
            ' The B totals stay "0", so each grand total equals its safe sum.
            T_Qty_Total.Text = CDbl(T_QTY.Text) + CDbl(T_Qty_B.Text)
            T_Weight_Gold_Total.Text = CDbl(T_Weight_Gold.Text) + CDbl(T_Weight_Gold_B.Text)

            T_Weight_Gold_Total.Text = Format(T_Weight_Gold_Total.Text, "Standard")
            T_Qty_Total.Text = Format(T_Qty_Total.Text, "Standard")
            T_QTY.Text = Format(T_QTY.Text, "Standard")
            T_Qty_B.Text = Format(T_Qty_B.Text, "Standard")
            T_Weight_Gold.Text = Format(T_Weight_Gold.Text, "Standard")
            T_Weight_Gold_B.Text = Format(T_Weight_Gold_B.Text, "Standard")
        Else
            T_QTY.Text = "0"
            T_Qty_B.Text = "0"
            T_Weight_Gold.Text = "0"
            T_Weight_Gold_B.Text = "0"
            T_Qty_Total.Text = "0"
            T_Weight_Gold_Total.Text = "0"
        End If
    End Sub
End Class
