' Moves stock quantities, and for gold also weights, from the main stock to the showroom stock.
' B_Load_Details_Click lists Order_Details totals for a date range in DG, choosing gold or plain
' stock by the radio buttons. Clicking a row stores its Stock_ID (and, for gold, its reference and
' categories) in form fields and loads that Stock row's main and showroom figures into the text
' boxes through DG_TEMP. B_Transfer_Click relies on those fields: it updates the Stock row,
' rereads it, and writes a Stock_trace row and a transfer_log row. Every query shares the one
' connection con, opened and closed around each command, so the form's Load handler must run
' before any button is used.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Sales_Action
    Dim sql As String
    ''' <summary>
    ''' Created in the Load handler; each method opens it just before a command and closes it right
    ''' after, so no connection stays open between handlers.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Dim Receiver As String
    ''' <summary>
    ''' Set by DG_CellContentClick from the chosen grid row; B_Transfer_Click uses Stock_ID to
    ''' update and reread that Stock row. CT_ID and SC_ID are set only in the gold branch.
    ''' </summary>
    Dim CT_ID, SC_ID, Stock_ID As String
    ''' <summary>
    ''' Reference and categories of the gold row whose stock was loaded, written to the trace.
    ''' </summary>
    Dim Sel_Ref_Number, Sel_Category, Sel_Sub_Category As String

    ''' <summary>
    ''' Fills DG with Order_Details totals between the two pickers. The gold query groups by
    ''' category, subcategory, stock and reference and sums both qty and gold weight; the stock
    ''' query sums qty but groups by Weight_Gold, so rows of one reference with different weights
    ''' stay separate.
    ''' </summary>
    Private Sub B_Load_Details_Click(sender As Object, e As EventArgs) Handles B_Load_Details.Click
        If RB_Gold.Checked = True Then

            sql = " select CT_ID,SC_ID,ct.Category,SCT.Sub_Category,sum(od.qty) as [QTY],sum(Od.Weight_Gold) AS [Weight],Stock_ID,Ref_Number from Order_Details OD, Setup_Category CT, Setup_Sub_Category SCT where  Stock_Type='GOLD STOCK' and ct.id= od.Ct_ID and sct.id=od.SC_ID and od.delete_flag='0' and Od.Entry_Date between @FromDate and @ToDate group by CT_ID,SC_ID,ct.Category,SCT.Sub_Category, Stock_id,Ref_Number "

            cmd = New SqlCommand(sql, con)
            ' The range runs from the start of the From day to 11:59:59 PM on the To day.
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))

            adp = New SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt
            ' The click handler reads Ref_Number from grid column 8 although the select list has
            ' eight columns (0 to 7), so the grid is taken to hold one column ahead of the bound
            ' ones. Under that layout the columns 1, 2 and 7 hidden here are CT_ID, SC_ID and
            ' Stock_ID, which stay readable in code.
            DG.Columns(1).Visible = False
            DG.Columns(2).Visible = False
            DG.Columns(7).Visible = False
        ElseIf RB_Diamonds.Checked = True Then
            sql = " select Stock_ID,ref_number, sum(od.qty) as [QTY], Od.Weight_Gold  AS [Weight],Ct.Category from Order_Details OD, Setup_Category CT  where  Stock_Type='STOCK' and ct.id= od.Ct_ID and od.delete_flag='0' and Od.Entry_Date between @FromDate and @ToDate  group by ref_number,ct.Category,Stock_id,Weight_Gold "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))

            adp = New SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt
            ' Under the same one-column offset, column 1 is Stock_ID.
            DG.Columns(1).Visible = False
        End If
    End Sub

    Private Sub Frm_Operations_Sales_Action_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' AppSettings.Item(0) takes the first appSettings entry by position, so the connection
        ' string has to stay the first key in the configuration file.
        con.ConnectionString = ConfigurationManager.AppSettings.Item(0)
    End Sub

    ''' <summary>
    ''' Loads the chosen row's stock figures and opens the transfer panel, storing the row's
    ''' identifiers in the form fields that B_Transfer_Click reads later.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the grid's last row is ignored. SelectedRows(0) needs at least one selected
        ' row to exist.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        If RB_Gold.Checked = True Then

            ' Indexes follow the grid's displayed columns, with the one-column offset noted in
            ' B_Load_Details_Click.
            CT_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
            SC_ID = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString

            Stock_ID = DG.Item(7, DG.SelectedRows.Item(0).Index).Value.ToString
            Sel_Ref_Number = DG.Item(8, DG.SelectedRows.Item(0).Index).Value.ToString
            Sel_Category = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
            Sel_Sub_Category = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString

            ' The transfer boxes start with the row's full summed quantity and weight, which the
            ' user can lower before transferring.
            T_Transfer_Qty_Gold.Text = DG.Item(5, DG.SelectedRows.Item(0).Index).Value.ToString
            T_Transfer_Gold_Weight.Text = DG.Item(6, DG.SelectedRows.Item(0).Index).Value.ToString

            ' The Stock row is matched by ID among undeleted GOLD STOCK rows only; if none
            ' matches, DG_TEMP has no rows and reading its cell (0, 0) fails.
            sql = "Select  QTY,Qty_B, Weight_Gold, Weight_Gold_B,Description from Stock St  Where  ID=@Stock_ID  and st.delete_flag='0' and st.Stock_Type='GOLD STOCK' "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)

            adp = New SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            ' QTY and Weight_Gold are the main stock, Qty_B and Weight_Gold_B the showroom stock,
            ' matching the Main to Showroom direction written to transfer_log. DG_TEMP also keeps
            ' Description in column 4 for the gold trace insert.
            T_Safe_Qty.Text = DG_TEMP.Item(0, 0).Value.ToString
            T_SH_Qty.Text = DG_TEMP.Item(1, 0).Value.ToString
            T_Safe_Weight.Text = DG_TEMP.Item(2, 0).Value.ToString
            T_SH_Weight.Text = DG_TEMP.Item(3, 0).Value.ToString

            P_Transfer.Visible = True
        ElseIf RB_Diamonds.Checked = True Then

            ' For plain stock, Stock_ID is grid column 1 and quantity column 3 under the same
            ' offset; no weight is read.
            Stock_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString

            T_Transfer_Qty_Gold.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString

            ' Only quantities are loaded here, so T_Safe_Weight and T_SH_Weight keep whatever they
            ' last showed.
            sql = "Select  QTY,Qty_B from Stock St  Where  ID=@Stock_ID  and st.delete_flag='0' and st.Stock_Type='STOCK' "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)

            adp = New SqlDataAdapter(cmd)
            Dim dt As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG_TEMP.DataSource = dt
            T_Safe_Qty.Text = DG_TEMP.Item(0, 0).Value.ToString
            T_SH_Qty.Text = DG_TEMP.Item(1, 0).Value.ToString

            P_Transfer.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hides the panel without touching the database or the stored row fields.
    ''' </summary>
    Private Sub B_Cancel_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        P_Transfer.Visible = False
    End Sub

    ''' <summary>
    ''' Accepts only digits and Backspace, so typed text never has a sign or decimal point; an empty
    ''' box is caught by the mandatory check in B_Transfer_Click.
    ''' </summary>
    Private Sub T_Transfer_Qty_Gold_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Transfer_Qty_Gold.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Accepts digits, Backspace and the point (code 46), but drops a second point: with 12.5 in
    ''' the box another point is rejected, while 12 followed by a point gives 12.
    ''' </summary>
    Private Sub T_Transfer_Gold_Weight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Transfer_Gold_Weight.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then

                If T_Transfer_Gold_Weight.Text.IndexOf(".") > -1 Then

                    e.Handled = True

                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Validates the amounts against the main stock shown in the panel, then moves them to the
    ''' showroom and records the move. The update, reread and inserts run as separate commands, each
    ''' on a fresh open of con.
    ''' </summary>
    Private Sub B_Transfer_Click(sender As Object, e As EventArgs) Handles B_Transfer.Click
        If RB_Gold.Checked = True Then
            If T_Transfer_Gold_Weight.Text = "" Then
                MsgBox("Gold Weight is mandatory", vbInformation, "")
            ElseIf T_Transfer_Qty_Gold.Text = "" Then
                MsgBox("Gold Qty is mandatory", vbInformation, "")
            ElseIf CInt(T_Transfer_Qty_Gold.Text) > CInt((T_Safe_Qty.Text)) Then
                MsgBox("Transferred Qty can't be greater than Stock Main Qty", vbInformation, "")
            ElseIf CDbl(T_Transfer_Gold_Weight.Text) > CDbl(T_Safe_Weight.Text) Then
                MsgBox("Transferred Weight can't be greater than Stock Main Weight", vbInformation, "")

            Else

                ' Subtracts from the main columns and adds the same amounts to the showroom
                ' columns, so the row's totals stay the same: Qty 10, Qty_B 2 and a transfer of 3
                ' leave Qty 7 and Qty_B 5.
                sql = "Update Stock set Qty = Qty -(@Qty), Qty_B = Qty_B +(@Qty), Weight_Gold= Weight_Gold -(@Weight),Weight_Gold_B= Weight_Gold_B +(@Weight) Where ID=@Stock_ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", CInt(T_Transfer_Qty_Gold.Text))
                cmd.Parameters.AddWithValue("@Weight", CDec(T_Transfer_Gold_Weight.Text))
                cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)

                con.Open()
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try

                ' Rereads the row so the boxes show the stock after the update; the trace insert
                ' below records those figures in Qty_Stock and the other stock columns.
                sql = "Select  QTY,Qty_B, Weight_Gold, Weight_Gold_B,Description from Stock St  Where  ID=@Stock_ID  and st.delete_flag='0' and st.Stock_Type='GOLD STOCK' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_TEMP2.DataSource = dt
                T_Safe_Qty.Text = DG_TEMP2.Item(0, 0).Value.ToString
                T_SH_Qty.Text = DG_TEMP2.Item(1, 0).Value.ToString
                T_Safe_Weight.Text = DG_TEMP2.Item(2, 0).Value.ToString
                T_SH_Weight.Text = DG_TEMP2.Item(3, 0).Value.ToString
                '       'Stock Trace Update 
                sql = "Insert into Stock_trace(Stock_Type,Ref_Number,S_ID,Description,Category,Sub_Category, Color, Size,QTY_Original,QTY,QTY_B,Delivery_Date,Cost_Price_Usd, Cost_Price_LBP,Cost_Price_Eur,Cost_Price_Additional, Selling_Price_USd, Selling_Price_LBP,Selling_Price_Eur,P_ID,Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag, Weight_Gold, Weight_Gold_B,Weight_Diamond,Quality_Diamond,Type_Stone,Source,Number_Stone,Set_Number,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  ('GOLD STOCK',@Ref_Number,'0',@Description,@Category,@Sub_Category,'','','0',@Qty,@Qty_B,@Delivery_Date,'0','0','0','0','0','0','0','0',@Entry_Date,@Last_Modified,@Last_Modified_by ,'0',@Weight_Gold,@Weight_Gold_B,'0','','','TRANSFER','0','',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"
                cmd = New SqlCommand(sql, con)
                ' Ref_Number, Category and Sub_Category are the values kept from the DG row the
                ' stock figures were loaded for.
                cmd.Parameters.AddWithValue("@Ref_Number", Sel_Ref_Number)
                ' Description comes from DG_TEMP, the row loaded when the grid row was clicked,
                ' not from the reread in DG_TEMP2.
                cmd.Parameters.AddWithValue("@Description", DG_TEMP.Item(4, 0).Value.ToString)
                cmd.Parameters.AddWithValue("@Category", Sel_Category)
                cmd.Parameters.AddWithValue("@Sub_Category", Sel_Sub_Category)
                ' The main side is logged negative and the showroom side positive: a transfer of 3
                ' writes Qty -3 and Qty_B 3, and a weight of 2.5 writes -2.5 and 2.5.
                cmd.Parameters.AddWithValue("@Qty", CStr(CDbl(T_Transfer_Qty_Gold.Text) * (-1)))
                cmd.Parameters.AddWithValue("@Qty_B", T_Transfer_Qty_Gold.Text)
                ' Dates are sent as the text CStr(Now) produces under the current culture, not as
                ' DateTime values.
                cmd.Parameters.AddWithValue("@Delivery_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
                cmd.Parameters.AddWithValue("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Weight_Gold", CStr(CDbl(T_Transfer_Gold_Weight.Text) * (-1)))
                cmd.Parameters.AddWithValue("@Weight_Gold_B", T_Transfer_Gold_Weight.Text)
                cmd.Parameters.AddWithValue("@Qty_Stock", T_Safe_Qty.Text)
                cmd.Parameters.AddWithValue("@Qty_B_Stock", T_SH_Qty.Text)
                cmd.Parameters.AddWithValue("@Weight_Gold_Stock", T_Safe_Weight.Text)
                cmd.Parameters.AddWithValue("@Weight_Gold_B_Stock", T_SH_Weight.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                '     'Log Update  
                sql = "Insert into transfer_log (Transfer_Date,Stock_Type,Stock_Id,Source,Destination,Qty,Weight_Gold,Modified_by) values ( @Transfer_Date,'GOLD STOCK',@Stock_ID,'Main','Showroom',@Qty,@Weight_Gold,@Modified_by)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Transfer_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)
                cmd.Parameters.AddWithValue("@Qty", T_Transfer_Qty_Gold.Text)
                cmd.Parameters.AddWithValue("@Weight_Gold", T_Transfer_Gold_Weight.Text)
                cmd.Parameters.AddWithValue("@Modified_by", Frm_Login.T_USER.Text.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The gold path leaves the panel open showing the refreshed figures; the plain
                ' stock path below closes it.
                MsgBox("Transfer Completed", vbInformation, "")

            End If
        Else
            ' Plain stock checks quantity only, since no weight is read or shown for it.
            If T_Transfer_Qty_Gold.Text = "" Then
                MsgBox("Qty is mandatory", vbInformation, "")
            ElseIf CInt(T_Transfer_Qty_Gold.Text) > CInt((T_Safe_Qty.Text)) Then
                MsgBox("Transferred Qty can't be greater than Stock Main Qty", vbInformation, "")
            Else
                sql = "Update Stock set Qty = Qty -(@Qty), Qty_B = Qty_B +(@Qty)  Where ID=@Stock_ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Qty", CInt(T_Transfer_Qty_Gold.Text))
                cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' This reread has no Stock_Type filter and also fetches Description and
                ' Ref_Number, which the trace insert takes from DG_TEMP2 columns 2 and 3.
                sql = "Select  QTY,Qty_B,Description,Ref_Number from Stock St  Where  ID=@Stock_ID  and st.delete_flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)
                adp = New SqlDataAdapter(cmd)
                Dim dt As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG_TEMP2.DataSource = dt
                T_Safe_Qty.Text = DG_TEMP2.Item(0, 0).Value.ToString
                T_SH_Qty.Text = DG_TEMP2.Item(1, 0).Value.ToString

                ' Only a subset of Stock_trace columns is written for plain stock, with the same
                ' signs as the gold path: main quantity negative, showroom quantity positive.
                sql = "Insert into Stock_trace(Stock_Type,Ref_Number,Description,QTY,QTY_B,Last_Modified,Last_Modified_by,Source,Qty_Stock, Qty_B_Stock) VALUES  ('STOCK',@Ref_Number,@Description,@Qty,@Qty_B,@Last_Modified,@Last_Modified_by ,'TRANSFER',@Qty_Stock,@Qty_B_Stock)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Ref_Number", DG_TEMP2.Item(3, 0).Value.ToString)
                cmd.Parameters.AddWithValue("@Description", DG_TEMP2.Item(2, 0).Value.ToString)
                cmd.Parameters.AddWithValue("@Qty", CStr(CDbl(T_Transfer_Qty_Gold.Text) * (-1)))
                cmd.Parameters.AddWithValue("@Qty_B", T_Transfer_Qty_Gold.Text)
                cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
                cmd.Parameters.AddWithValue("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Qty_Stock", T_Safe_Qty.Text)
                cmd.Parameters.AddWithValue("@Qty_B_Stock", T_SH_Qty.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Weight_Gold is written as 0 because a plain stock move carries no weight.
                sql = "Insert into transfer_log (Transfer_Date,Stock_Type,Stock_Id,Source,Destination,Qty,Weight_Gold,Modified_by) values ( @Transfer_Date,'STOCK',@Stock_ID,'Main','Showroom',@Qty,'0',@Modified_by)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Transfer_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)
                cmd.Parameters.AddWithValue("@Qty", T_Transfer_Qty_Gold.Text)
                cmd.Parameters.AddWithValue("@Modified_by", Frm_Login.T_USER.Text.ToUpper)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                MsgBox("Transfer Completed", vbInformation, "")
                P_Transfer.Visible = False
            End If
        End If

    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub

    Private Sub RB_Gold_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gold.CheckedChanged
        RB_Check()
    End Sub

    Private Sub RB_Diamonds_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Diamonds.CheckedChanged
        RB_Check()
    End Sub
    ''' <summary>
    ''' Shows the weight panel for gold and hides it for diamonds; both radio buttons call it, so it
    ''' runs on every change of choice.
    ''' </summary>
    Sub RB_Check()
        If RB_Diamonds.Checked = True Then
            P_Weight.Visible = False
        Else
            P_Weight.Visible = True
        End If
    End Sub
End Class
