Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Moves part of a stock item between the safe (Qty, Weight_Gold) and the showroom (Qty_B,
''' Weight_Gold_B), in either direction, and logs each move in Transfer_Log.
''' </summary>
Public Class Frm_Operations_Stock_Transfer
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Stock_ID holds the ID of the loaded item, or is empty when none is loaded. Transfer refuses
    ''' to run while it is empty, and Stock_Type is copied into each log row.
    ''' </summary>
    Dim Stock_ID, Stock_Type As String

    Private Sub Frm_Operations_Stock_Transfer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        Load_Stock()
        ' Load_Stock empties Stock_ID before it queries, so a failed search also drops the item
        ' loaded earlier and blocks Transfer until a search succeeds.
        If Stock_ID = "" Then MsgBox("Item not found", vbInformation, "")
    End Sub

    Private Sub T_Ref_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ref_Number.KeyPress
        ' The barcode scanner ends its input with Enter.
        If Asc(e.KeyChar) = Keys.Enter Then B_Search.PerformClick()
    End Sub

    ''' <summary>
    ''' Reads the first undeleted Stock row whose Ref_Number matches the text box into the form;
    ''' Fill opens and closes the connection by itself.
    ''' </summary>
    Sub Load_Stock()
        sql = "Select ID, Stock_Type, Description, QTY, QTY_B, Weight_Gold, Weight_Gold_B from Stock where Ref_Number = @Ref_Number and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        adp.Fill(dt)
        Stock_ID = ""
        If dt.Rows.Count = 0 Then Exit Sub
        Stock_ID = dt.Rows(0)("ID").ToString
        Stock_Type = dt.Rows(0)("Stock_Type").ToString
        L_Description.Text = dt.Rows(0)("Description").ToString
        T_Safe_Qty.Text = dt.Rows(0)("QTY").ToString
        T_SH_Qty.Text = dt.Rows(0)("QTY_B").ToString
        ' Val turns a null weight, which ToString gives as an empty string, into 0, so items
        ' without gold still show a number that Transfer can compare.
        T_Safe_Weight.Text = Val(dt.Rows(0)("Weight_Gold").ToString)
        T_SH_Weight.Text = Val(dt.Rows(0)("Weight_Gold_B").ToString)
    End Sub

    Private Sub B_Transfer_Click(sender As Object, e As EventArgs) Handles B_Transfer.Click
        If Stock_ID = "" Then
            MsgBox("Search for an item first", vbInformation, "")
            Exit Sub
        End If
        ' The weight is optional; items that are not gold move a quantity only.
        If T_Transfer_Weight.Text = "" Then T_Transfer_Weight.Text = "0"
        ' The radio button chooses the side the item leaves: toward the showroom the safe figures
        ' are the limit, otherwise the showroom's.
        Dim From_Qty As String = If(RB_To_Showroom.Checked, T_Safe_Qty.Text, T_SH_Qty.Text)
        Dim From_Weight As String = If(RB_To_Showroom.Checked, T_Safe_Weight.Text, T_SH_Weight.Text)
        ' Each check stops at the first failure; for example, with 5 in the safe, moving 6 to the
        ' showroom is rejected before any weight is looked at.
        If Not IsNumeric(T_Transfer_Qty.Text) OrElse Not IsNumeric(T_Transfer_Weight.Text) Then
            MsgBox("Qty is mandatory", vbInformation, "")
        ElseIf CDbl(T_Transfer_Qty.Text) > CDbl(From_Qty) Then
            MsgBox("Transferred Qty can't be greater than the Qty it is taken from", vbInformation, "")
        ElseIf CDbl(T_Transfer_Weight.Text) > CDbl(From_Weight) Then
            MsgBox("Transferred Weight can't be greater than the Weight it is taken from", vbInformation, "")
        Else
            ' Toward the showroom the safe gives; toward the safe the sign turns.
            Dim Sign As Integer = If(RB_To_Showroom.Checked, 1, -1)
            ' One statement serves both ways: with Sign -1, moving 2 pieces back gives @Qty -2, so
            ' Qty becomes Qty + 2 and Qty_B becomes Qty_B - 2, and the weight turns the same way.
            sql = "Update Stock set Qty = Qty -(@Qty), Qty_B = Qty_B +(@Qty), Weight_Gold= Weight_Gold -(@Weight),Weight_Gold_B= Weight_Gold_B +(@Weight) Where ID=@Stock_ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Qty", Sign * CInt(T_Transfer_Qty.Text))
            cmd.Parameters.AddWithValue("@Weight", Sign * CDec(T_Transfer_Weight.Text))
            cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The log keeps the unsigned amounts and states the direction through Source and
            ' Destination, where Main is the side the safe fields belong to.
            sql = "Insert into transfer_log (Transfer_Date,Stock_Type,Stock_Id,Source,Destination,Qty,Weight_Gold,Modified_by) values (@Transfer_Date,@Stock_Type,@Stock_ID,@Source,@Destination,@Qty,@Weight_Gold,@Modified_by)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Transfer_Date", Now)
            cmd.Parameters.AddWithValue("@Stock_Type", Stock_Type)
            cmd.Parameters.AddWithValue("@Stock_ID", Stock_ID)
            cmd.Parameters.AddWithValue("@Source", If(RB_To_Showroom.Checked, "Main", "Showroom"))
            cmd.Parameters.AddWithValue("@Destination", If(RB_To_Showroom.Checked, "Showroom", "Main"))
            cmd.Parameters.AddWithValue("@Qty", CInt(T_Transfer_Qty.Text))
            cmd.Parameters.AddWithValue("@Weight_Gold", CDec(T_Transfer_Weight.Text))
            cmd.Parameters.AddWithValue("@Modified_by", Frm_Login.T_USER.Text.ToUpper)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Reloading shows the new figures from the database, so the next transfer is checked
            ' against them rather than the old ones.
            Load_Stock()
            T_Transfer_Qty.Text = ""
            T_Transfer_Weight.Text = ""
            MsgBox("Transfer Completed", vbInformation, "")
        End If
    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub
End Class
