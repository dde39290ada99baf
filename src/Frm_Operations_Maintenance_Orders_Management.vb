' Shows supplier orders in a grid and lets the user change a line's supplier status or send the
' listed rows to a print form. Load builds one shared connection from the first app setting, and
' every later handler opens and closes that same connection around each command. A search builds
' the query from the order type, status and supplier filters, fills the grid, then colours each
' row by its supplier status. Updating a status or printing both read grid cells by fixed column
' index, so they depend on the search's column order.
Imports System.Data.SqlClient
Imports System.Configuration
''' <summary>
''' Lists supplier orders for the chosen date range, order type, status and supplier. The grid's
''' first column is the Select button, so bound field N of the query sits at grid column N+1. For
''' example, Supp_Status is field 2, P_ID is field 17 and the line's own ID is field 19.
''' </summary>
Public Class Frm_Operations_Maintenance_Orders_Management
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public S_ID As String
    Private Sub Frm_Operations_Maintenance_Orders_Management_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every handler below reuses this connection, so a search, update or print clicked before
        ' Load has run would have no connection to use.
        con = New SqlConnection
        ''DataBase Connection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        If RB_Maintenance.Checked Then
            sql = " select D.Ref_Number,p.Supp_Status,p.Type,C.Name, Type_Service, Start_Date, Weight_Before,  p.Status, Weight_After, Supplier_USD,Supplier_Gold,Item_Cost_Price, Finish_Date,Item_Selling_Price as [Charge],  p.Product,p.Description,p.P_ID,D.Status,p.ID from Product_Details P, Suppliers S, Product D, clients C   where C.ID=D.Client_ID  and D.ID=P.P_ID and s.id=p.S_ID and d.Delete_Flag='0'  and p.start_date between  @From and @To   and p.Type ='Maintenance Order' and  p.delete_Flag='0' "

            ' In this branch the status filter is an exact match and is added only when a status
            ' is chosen; an empty status lists every status.
            If CB_Status_Filter.Text <> "" Then
                sql &= " and D.Status = @Status "
            End If

            ' S_ID is a public field that nothing in this form sets. A Nothing S_ID compares equal
            ' to "" in VB, so the supplier filter is left out.
            If S_ID <> "" Then

                sql &= " and S_ID=@S_ID"
            End If

            sql &= " order by p.id asc "

        Else
            ' Special orders always carry the status condition, but as LIKE '%' + @Status + '%'.
            ' An empty status therefore matches any non-null D.Status, and "Sent" also matches any
            ' status containing that text.
            If S_ID <> "" Then
                sql = " select D.Ref_Number as [ITEM ID],p.Supp_Status,p.Type,C.Name, Type_Service, Start_Date, Weight_Before, p.Status,
            Weight_After, Supplier_USD,Supplier_Gold,Item_Cost_Price, Finish_Date,Item_Selling_Price as [Charge],p.Product,p.Description,p.P_ID,D.Status,p.ID
                from Product_Details P, Suppliers S, Product D, clients C where C.ID=D.Client_ID  and D.Status Like '%' + @Status + '%' and D.Delete_Flag='0' and D.ID=P.P_ID and s.id=p.S_ID and p.start_date between  @From and @To and p.Type='Special Order' and S_ID=@S_ID and p.delete_Flag='0' order by p.id asc"
            Else
                sql = " select D.Ref_Number as [ITEM ID],p.Supp_Status,p.Type,C.Name, Type_Service, Start_Date, Weight_Before, p.Status, Weight_After, Supplier_USD,Supplier_Gold,Item_Cost_Price, Finish_Date,Item_Selling_Price as [Charge],p.Product,p.Description,p.P_ID,D.Status,p.ID from Product_Details P, Suppliers S, Product D, clients C where  C.ID=D.Client_ID  and D.Status Like '%' + @Status + '%'  and D.Delete_Flag='0' and D.ID=P.P_ID and s.id=p.S_ID and p.start_date between  @From and @To and p.Type='Special Order' and p.delete_Flag='0' order by p.id asc"
            End If


        End If

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' Pushes the upper bound to the end of the chosen day so that day's orders are included.
        ' For example, a To date of the 5th becomes 5th 23:59:59, while From stays at 00:00:00.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Status", CB_Status_Filter.Text)
        ' @Status and @S_ID are always added, even when the chosen SQL does not use them. If()
        ' turns a Nothing S_ID into an empty string.
        cmd.Parameters.AddWithValue("@S_ID", If(S_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Colouring is skipped when the grid holds exactly one row. Otherwise the loop stops at
        ' RowCount - 1, so the last grid row keeps its default style.
        If DG.RowCount <> 1 Then

            Dim i As Integer = 0
            Do
                ' Column 2 is Supp_Status: Delivered is red on white, Sent is green on white, and
                ' anything else is reset to black on white.
                If DG.Item(2, i).Value.ToString.Trim = "Delivered" Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.Red
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.White
                ElseIf DG.Item(2, i).Value.ToString.Trim = "Sent" Then
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.Green
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.White
                Else
                    DG.Rows(i).DefaultCellStyle.BackColor = Color.White
                    DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                End If

                i += 1
            Loop Until i = DG.RowCount - 1

            DG.Rows(0).Selected = False

        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Receiver names this caller for the lookup form, and Type "All" is passed along with it.
        Frm_LookUp.Receiver = "Supplier MO MGT"
        Frm_LookUp.Type = "All"
        Frm_LookUp.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the last grid row does not open the status panel. Otherwise the selected
        ' row's current supplier status is copied into the editor.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            CB_Status.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString

            P_Status.Visible = True

        End If
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        If CB_Status.Text = "" Then
            MsgBox("Status is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If


        Dim Msg, Style, Title, Response

        Msg = "Are you sure you want to Update the Status ?"
        Style = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
        Title = "Confirm Update !"
        Response = MsgBox(Msg, Style, Title)


        If Response = vbYes Then

            sql = "Update Product_Details set Supp_Status=@Supp_Status where id =@ID"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Supp_Status", CB_Status.Text)
            ' Column 19 is the Product_Details ID, so the update touches only the selected line.
            cmd.Parameters.AddWithValue("@ID", DG.Item(19, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Runs the search again so the grid and its colours show the new status.
            B_Search_Click(Nothing, Nothing)


        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try


            ' Clears the whole Z_Orders_Management table before refilling it from the grid.
            sql = " delete Z_Orders_Management"

            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Dim i As Int16 = 0
            Do
                Dim ss As String = DG.Item(3, i).Value.ToString
                ' Order types are shortened for the print table, so any type other than
                ' Maintenance Order is stored as SO.
                If ss = "Maintenance Order" Then
                    ss = "MO"
                Else
                    ss = "SO"
                End If
                sql = "insert into Z_Orders_Management (Item_ID, Type, Name, Service, Start_Date, Weight, Product, Status) values (@Item_ID, @Type, @Name, @Service, @Start_Date, @Weight, @Product, @Status)"
                cmd = New SqlCommand(sql, con)
                ' Item_ID takes P_ID (column 17), Weight takes Weight_Before (column 7) and Status
                ' takes the supplier status (column 2).
                cmd.Parameters.AddWithValue("@Item_ID", DG.Item(17, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Type", ss)
                cmd.Parameters.AddWithValue("@Name", DG.Item(4, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Service", DG.Item(5, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Start_Date", DG.Item(6, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Weight", DG.Item(7, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Product", DG.Item(15, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Status", DG.Item(2, i).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' Like the colouring loop, copying stops before the last grid row.
                i += 1
            Loop Until i = DG.Rows.Count - 1
        Catch
        End Try
        ' Shown even if the delete or an insert fails, because the Catch above is empty.
        Frm_Print_Orders_Management.Show()
    End Sub

End Class
