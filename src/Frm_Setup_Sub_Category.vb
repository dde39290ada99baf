' Maintains sub-categories linked to parent categories through a form backed by SQL Server tables.
' On load, active category names fill the combo box and the grid shows active sub-categories
' joined to their categories. Choosing a category looks up its ID into C_ID, which the add and
' update handlers then write. Clicking a grid row loads it into the inputs and shows Update and
' Delete. Deletion only flags the row, so every query here filters on delete_flag '0'.
Imports System.Data.SqlClient

Public Class Frm_Setup_Sub_Category

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Holds the ID of the chosen category as text. It is filled by the combo box handler and
    ''' cleared after an insert.
    ''' </summary>
    Dim C_ID As String

    Private Sub Frm_Setup_Sub_Category_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is whichever appSettings entry comes first.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


        sql = " Select Category FROM Setup_Category where delete_flag='0' order by Category ASC"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' DG_Temp serves only as a scratch grid for reading query results cell by cell.
        DG_Temp.DataSource = dt

        Try
            Dim i As Int16 = 0


            ' The loop ends when i reaches Rows.Count - 1, so the last grid row is never read. For
            ' example, with Rows.Count 3, rows 0 and 1 are added. The empty Catch ends the loop
            ' quietly on any error.
            Do
                CB_Category.Items.Add(DG_Temp.Item(0, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Temp.Rows.Count - 1

        Catch
        End Try

        Call load_grid()
    End Sub

    ''' <summary>
    ''' Rebinds DG to all active sub-categories of active categories. Both are sorted by name.
    ''' </summary>
    Public Sub load_grid()
        sql = "Select SC.ID,Category as [Category],Sub_Category  from Setup_Category C, Setup_Sub_Category SC where SC.C_ID=C.ID and SC.Delete_Flag='0' and c.delete_flag ='0' order by Category, Sub_Category asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt
        ' The other handlers read column 1 as the row ID, 2 as category and 3 as sub-category.
        ' This column is hidden.
        DG.Columns(1).Visible = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' C_ID starts as Nothing. VB compares Nothing equal to "", so this also catches a form
        ' where no category was ever chosen.
        If C_ID = "" Then
            MsgBox("Category Selection is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If

        If T_Sub_Category.Text = "" Then
            MsgBox("Sub Category Selection is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Counts active rows with the same name under the same category. The same name is still
        ' allowed under a different category, or when the only match is a deleted row.
        sql = "select count(id) from setup_sub_category where  Sub_Category=@Sub_Category and C_ID=@C_ID and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Sub_Category", T_Sub_Category.Text)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        adp = New SqlDataAdapter(cmd)
        Dim Dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt)
        con.Close()
        DG_Temp.DataSource = Dt
        If CInt(DG_Temp.Item(0, 0).Value.ToString) > 0 Then
            MsgBox("Sub Category Already Exist", MsgBoxStyle.Information)
            Exit Sub
        End If
        sql = "Insert into Setup_Sub_Category(Sub_Category,C_ID,Delete_Flag) values (@Sub_Category,@C_ID,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Sub_Category", T_Sub_Category.Text)
        cmd.Parameters.AddWithValue("@C_ID", C_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Clearing both the text and C_ID forces a fresh category selection before the next
        ' insert.
        CB_Category.Text = ""
        C_ID = ""
        T_Sub_Category.Clear()

        Call load_grid()
    End Sub


    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        sql = "Select ID from Setup_Category sc where Category=@Category and delete_flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        ' Reads the first matching ID. If two active categories share a name, only the first row's
        ' ID is used.
        C_ID = "" & DG_Temp.Item(0, 0).Value.ToString & ""
    End Sub

    Private Sub T_Sub_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Sub_Category.KeyPress
        ' Swallows the apostrophe key (character code 39), so it never reaches the text box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else : e.Handled = False
        End If
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim msg, style, title, response
            msg = "Are you sure you want to Update the Entry ?"
            style = vbYesNo + vbCritical + vbDefaultButton2
            title = "Confirm Update !"
            response = MsgBox(msg, style, title)
            If response = vbYes Then

                sql = "Update Setup_Sub_Category set C_ID=@C_ID, Sub_Category=@Sub_Category where id=@ID"

                cmd = New SqlCommand(sql, con)
                ' The row is moved to whatever category C_ID currently holds. Appending "" turns a
                ' Nothing C_ID into an empty string.
                cmd.Parameters.AddWithValue("@C_ID", C_ID & "")
                cmd.Parameters.AddWithValue("@Sub_Category", T_Sub_Category.Text)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch
            con.Close()
        End Try
        ' The grid reloads and both buttons hide whether the user answered Yes or No, so a new row
        ' click is needed.
        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks on the last grid row are ignored.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        B_Delete.Visible = True
        B_Update.Visible = True

        CB_Category.Text = "" & DG.Item(2, DG.SelectedRows(0).Index).Value.ToString & ""
        ' The handler is called directly so that C_ID is looked up for the clicked row's category.
        CB_Category_SelectedIndexChanged(Nothing, Nothing)

        T_Sub_Category.Text = "" & DG.Item(3, DG.SelectedRows(0).Index).Value.ToString & ""
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg, style, title, response
            msg = "Are you sure you want to Delete the Category Entry ?"
            style = vbYesNo + vbCritical + vbDefaultButton2
            title = "Confirm Delete !"
            response = MsgBox(msg, style, title)
            If response = vbYes Then



                ' This is a soft delete: the row stays but drops out of every list that filters
                ' delete_flag '0'. The date is stored as the text form of Now, and the user is the
                ' login form's name in upper case.
                sql = "Update Setup_Sub_Category set Delete_Flag='1', Delete_Date=@Delete_Date,Delete_User=@Delete_User where ID=@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
        Call load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
