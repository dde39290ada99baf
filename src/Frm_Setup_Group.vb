' Maintains a list of groups, each with a discount, stored in the Setup_Group table. On load the
' form builds its connection from the first app setting and fills grid DG with active rows. Save,
' update and delete each run one parameterised command over that shared connection, opening and
' closing it around the call, and then reload the grid. Clicking a grid row copies its values into
' the two text boxes and shows the update and delete buttons, which hide again after either one
' runs. Rows are never removed: delete sets Delete_Flag to '1', and both reading queries select
' only rows flagged '0'.
Imports System.Data.SqlClient
Public Class Frm_Setup_Group
    Dim sql As String
    ''' <summary>
    ''' Every handler shares this one connection, opening it just before its command and closing it
    ''' straight after, so a handler that left it open would make the next Open fail.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Group_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection

        ' The connection string is taken by position as the first appSettings entry, not by key,
        ' so reordering the config entries changes which database is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


        Call load_grid()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
    Sub load_grid()
        ' Only rows whose Delete_Flag is '0' are listed, so soft-deleted groups disappear from the
        ' grid on the next reload.
        sql = " select Groups as [Group],ID,Discount FROM Setup_Group where Delete_Flag='0' order by Groups ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Column 2 is hidden, and the update and delete handlers read the selected row's ID from
        ' this same column index.
        DG.Columns(2).Visible = False
        ' Clearing both boxes after every reload resets the form for a fresh entry after each
        ' save, update or delete.
        T_Discount.Clear()
        T_Group.Clear()
        T_Group.Focus()


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If T_Group.Text = "" Then
            MsgBox("Group can not be Empty", vbInformation, "")
            Exit Sub
        End If
        If T_Discount.Text = "" Then
            MsgBox("Discount can not be Empty", vbInformation, "")
            Exit Sub
        End If
        ' Only active rows are counted, so a name whose only match has been deleted can be saved
        ' again.
        sql = " select count(ID)FROM Setup_Group where Groups=@Group and delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Group", T_Group.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG1.DataSource = dt
        ' Any count other than "0" means an active group already has this name.
        Dim val = DG1.Item(0, 0).Value.ToString
        If val <> "0" Then
            MsgBox("Group Already Exists!", vbInformation, "")
            Exit Sub

        End If


        ' New rows are always written as active, and no ID value is supplied.
        sql = "insert into Setup_Group (Groups,Discount,Delete_Flag) values (@Group,@Discount,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Group", T_Group.Text)
        cmd.Parameters.AddWithValue("@Discount", T_Discount.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        MsgBox("Entry succeffuly Saved", vbInformation, "")
        load_grid()


    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim message, title
            Dim myValue
            message = "Are you sure you want to Update the Group Entry ?"
            Dim style = vbYesNo + vbCritical + vbDefaultButton2
            title = "Confirm Update !"
            myValue = MsgBox(message, style, title)
            ' The confirmation comes before the empty-field checks, so a user can confirm and
            ' still be stopped by a validation message.
            If myValue = vbYes Then
                If T_Group.Text = "" Then
                    MsgBox("Group can not be Empty", vbInformation, "")
                    Exit Sub
                End If
                If T_Discount.Text = "" Then
                    MsgBox("Discount can not be Empty", vbInformation, "")
                    Exit Sub
                End If
                sql = "Update Setup_Group set Groups=@Group,Discount=@Discount where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Group", T_Group.Text)
                cmd.Parameters.AddWithValue("@Discount", T_Discount.Text)
                ' The ID is read from column 2 of the first selected row; if no row is selected
                ' this indexing throws, and the Catch reports the error.
                cmd.Parameters.AddWithValue("@ID", DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If
        Catch exc As Exception
            ' Closing here keeps the shared connection usable for the reload below and for later
            ' handlers.
            con.Close()
            MsgBox(exc.Message, vbCritical, "")
            GoTo ex
        End Try
ex:
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim message, title
            Dim myValue
            message = "Are you sure you want to Delete the Group Entry ?"
            Dim style = vbYesNo + vbCritical + vbDefaultButton2
            title = "Confirm Delete !"
            myValue = MsgBox(message, style, title)
            If myValue = vbYes Then
                ' The row stays in the table with its flag, time and user set, and load_grid no
                ' longer shows it.
                sql = " Update Setup_Group Set Delete_Flag='1',Delete_Date=@DeleteDate,Delete_User =@DeleteUser where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@DeleteDate", CStr(Now))
                cmd.Parameters.AddWithValue("@DeleteUser", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@ID", DG.Item(2, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If
        Catch exc As Exception
            con.Close()
            MsgBox(exc.Message, vbCritical, "")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks on the last grid row are ignored and leave the buttons hidden.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        Else
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Group.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            T_Discount.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub

    Private Sub T_Group_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Group.KeyPress
        ' Character code 39 is the single quote, which is swallowed so it never reaches the group
        ' name.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Discount.KeyPress
        ' Backspace passes through. Any other non-digit, including a decimal point or a minus
        ' sign, is refused, so the box holds whole numbers from 0 to 100.
        If e.KeyChar = ChrW(Keys.Back) Then
            Exit Sub
        ElseIf Char.IsNumber(e.KeyChar) Then
            ' The digit is tested in place of any selected text at the caret, so "10" then "5"
            ' gives 105 and is refused, while "10" then "0" gives 100 and is kept.
            If CDbl(T_Discount.Text.Remove(T_Discount.SelectionStart, T_Discount.SelectionLength).Insert(T_Discount.SelectionStart, e.KeyChar.ToString)) <= 100 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Discount.TextChanged

    End Sub
End Class
