Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Adds quantity, in the safe and in the showroom, to an existing diamond or other stock item
''' (Stock_Type 'STOCK') found by its ref, and logs each addition in Stock_trace with Source 'ADD'.
''' Its weights are those of one piece, so an addition leaves them as they are.
''' </summary>
Public Class Frm_Operations_Stock_Diamond_Add_Items
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' The item found by the last search; "" until one is found.
    ''' </summary>
    Dim Stock_ID As String = ""
    Dim Item As DataRow

    Private Sub Frm_Operations_Stock_Diamond_Add_Items_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' Takes the first appSettings entry by position, so its order in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    ''' <summary>
    ''' Loads the newest undeleted diamond or other item with this ref.
    ''' </summary>
    Private Sub B_Check_By_Ref_Click(sender As Object, e As EventArgs) Handles B_Check_By_Ref.Click
        sql = "select ID,Ref_Number,S_ID,Description,Category,QTY,QTY_B,Cost_Price_Usd,Selling_Price_USd from Stock where Stock_Type='STOCK' and ref_number =@Ref_Number and delete_Flag='0' order by id desc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number_Search.Text)
        Dim tbl_Stock = Fill_Table()
        Clear_Boxes()
        If tbl_Stock.Rows.Count = 0 Then
            MsgBox("Entry Doesn't Exist.", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Item = tbl_Stock.Rows(0)
        Stock_ID = Item("ID").ToString
        T_Ref_Number.Text = Item("Ref_Number").ToString
        T_Description.Text = Item("Description").ToString
        T_QTY.Text = Item("QTY").ToString
        T_Qty_Show_Room.Text = Item("QTY_B").ToString
    End Sub

    Function Fill_Table() As DataTable
        adp = New SqlDataAdapter(cmd)
        Dim tbl = New DataTable
        con.Open()
        adp.Fill(tbl)
        con.Close()
        Return tbl
    End Function

    Sub Clear_Boxes()
        Stock_ID = ""
        T_Ref_Number.Clear()
        T_Description.Clear()
        T_QTY.Clear()
        T_Qty_Show_Room.Clear()
        T_Add_Qty.Clear()
        T_Add_Qty_Showroom.Clear()
        T_Reason.Clear()
    End Sub

    Private Sub T_Ref_Number_Search_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Ref_Number_Search.KeyPress
        ' Enter (13) runs the search by reference number.
        If Asc(e.KeyChar) = Keys.Enter Then B_Check_By_Ref_Click(Nothing, Nothing)
    End Sub

    Private Sub Add_Qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Add_Qty.KeyPress, T_Add_Qty_Showroom.KeyPress
        ' Digits and Backspace (8) only, so the added quantity stays a whole number for CInt.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then e.Handled = False Else e.Handled = True
    End Sub

    ''' <summary>
    ''' Adds the entered amounts to the stored quantities, reads the new totals back and writes
    ''' the trace row: its QTY and QTY_B hold the amounts added and Qty_Stock and Qty_B_Stock the
    ''' new totals. Example: 3 in the safe and 2 added give QTY 2 and Qty_Stock 5.
    ''' </summary>
    Private Sub B_Save_New_Click(sender As Object, e As EventArgs) Handles B_Save_New.Click
        If Stock_ID = "" Then
            MsgBox("Ref Number Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Add_Qty.Text = "" And T_Add_Qty_Showroom.Text = "" Then
            MsgBox("Qty to be added Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Reason.Text = "" Then
            MsgBox("Reason Is Mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Add_Qty.Text = "" Then T_Add_Qty.Text = "0"
        If T_Add_Qty_Showroom.Text = "" Then T_Add_Qty_Showroom.Text = "0"

        sql = "Update Stock set QTY = QTY +(@QTY), QTY_B = QTY_B +(@QTY_B), Last_Modified=@Last_Modified where ID=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@QTY", CInt(T_Add_Qty.Text))
        cmd.Parameters.AddWithValue("@QTY_B", CInt(T_Add_Qty_Showroom.Text))
        cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
        cmd.Parameters.AddWithValue("@ID", Stock_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = "Select QTY,QTY_B From stock where id =@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Stock_ID)
        Dim Totals = Fill_Table().Rows(0)

        ' Sub_Category stays empty, as on every diamond and other trace row.
        sql = "Insert into Stock_trace(Reason,Stock_Type,Ref_Number,S_ID,Description,Category,Sub_Category,QTY,QTY_B,Delivery_Date,Cost_Price_Usd,Selling_Price_USd,Entry_Date,Last_Modified,Last_Modified_by,Delete_Flag,Source,Qty_Stock,Qty_B_Stock) VALUES  (@Reason,'STOCK',@Ref_Number,@S_ID,@Description,@Category,'',@QTY,@QTY_B,@Delivery_Date,@Cost_Price_Usd,@Selling_Price_USd,@Entry_Date,@Last_Modified,@Last_Modified_by,'0','ADD',@Qty_Stock,@Qty_B_Stock)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Reason", T_Reason.Text)
        cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@S_ID", Item("S_ID"))
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Category", Item("Category"))
        cmd.Parameters.AddWithValue("@QTY", T_Add_Qty.Text)
        cmd.Parameters.AddWithValue("@QTY_B", T_Add_Qty_Showroom.Text)
        cmd.Parameters.AddWithValue("@Delivery_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Cost_Price_Usd", Item("Cost_Price_Usd"))
        cmd.Parameters.AddWithValue("@Selling_Price_USd", Item("Selling_Price_USd"))
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
        ' The user name is read from the login form's text box and upper-cased.
        cmd.Parameters.AddWithValue("@Last_Modified_by", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Qty_Stock", Totals("QTY"))
        cmd.Parameters.AddWithValue("@Qty_B_Stock", Totals("QTY_B"))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        MsgBox("Items updated successfully", MsgBoxStyle.Information, "")
        Clear_Boxes()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
