' Keeps a list of titles in the Setup_Title table through a grid and one text box, letting the
' user add, rename and soft-delete titles. Every handler reuses the shared sql, cmd and adp fields
' and opens the form's connection only around each command. Clicking a row copies its title into
' the text box and shows Update and Delete, which take the row's ID from hidden grid column 2.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Setup_Title
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Title_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is whichever appSettings entry comes first, taken by position
        ' rather than by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub
    Private Sub B_Add_Click(sender As Object,  e As EventArgs) Handles B_Add.Click

        ' Any exception is shown in a message.
        Try
            If T_Title.Text = "" Then
                MsgBox("Title can not be Empty", MsgBoxStyle.Information, " ")
                Exit Sub
            End If
            ' Only rows with delete_flag '0' are counted, so a title deleted earlier can be added
            ' again.
            sql = " select count(ID)FROM Setup_Title where Title=@Title and delete_flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Title", T_Title.Text)
            adp = New SqlDataAdapter(cmd)
            Dim table As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(table)
            con.Close()
            DG1.DataSource = table
            ' The count is read back from DG1's first cell, and any value but "0", such as "1" for
            ' one live match, stops the insert.
            Dim data As String = DG1(0, 0).Value.ToString
            If data <> "0" Then
                MsgBox("Title Already Exists!", MsgBoxStyle.Information, " ")
                Exit Sub
            End If
            sql = "insert into Setup_Title (Title,Delete_Flag) values (@Title,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Title", T_Title.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information, " ")
            load_grid()
        Catch ex As Exception
            ' An exception can leave the connection open, and the next Open on an already open
            ' SqlConnection would throw.
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, " ")
        End Try
    End Sub
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            If T_Title.Text = "" Then
                MsgBox("Title can not be Empty", MsgBoxStyle.Information, " ")
                Exit Sub
            End If
            ' Excluding the selected row's own ID lets a row be saved with its title unchanged, so
            ' renaming ID 5 from X to X counts 0 rows.
            sql = " select count(ID)FROM Setup_Title where Title=@Title and delete_flag='0' and id<>@ID "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Title", T_Title.Text)
            cmd.Parameters.AddWithValue("@ID", DG(2, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            Dim count As String = cmd.ExecuteScalar().ToString
            con.Close()
            If count <> "0" Then
                MsgBox("Title Already Exists!", MsgBoxStyle.Information, " ")
                Exit Sub
            End If
            ' No is the default button, so pressing Enter cancels the update.
            Dim S_ANS = MsgBox("Are you sure you want to Update the Title Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Update !")
            If S_ANS = vbYes Then
                sql = "Update Setup_Title set Title=@Title where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Title", T_Title.Text)
                cmd.Parameters.AddWithValue("@ID", DG(2, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, " ")
        End Try
        ' This runs after the Try block, so the grid reloads and the buttons hide whether the
        ' update succeeded, failed or was cancelled.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim S_ANS = MsgBox("Are you sure you want to Delete the Title Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
            If S_ANS = vbYes Then
                ' The row stays in the table, stamped with user and time, and drops out of the
                ' grid because load_grid shows only delete_flag '0'.
                sql = " update Setup_Title  set delete_flag='1', delete_user =@DeleteUser, delete_date =@DeleteDate where id= @ID"
                cmd = New SqlCommand(sql, con)
                ' The user name is the login form's text box upper-cased, and the date is stored
                ' as the text of the current local time.
                cmd.Parameters.AddWithValue("@DeleteUser", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@DeleteDate", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", DG(2, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, " ")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click while the last row is selected does nothing.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
        Else
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Title.Text = DG(1, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
    Sub load_grid()
        sql = " select Title as [Title],ID FROM Setup_Title where delete_flag ='0' order by Title ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim table As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(table)
        con.Close()
        DG.DataSource = table
        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG"
            DG.Columns(0).Width = 80
            DG.Columns(1).Width = 600
            ' The query returns Title and ID, and the code reads Title from column 1 and ID from
            ' this hidden column 2.
            DG.Columns(2).Visible = False
        End With
        Try
            Dim i As Short = 0
            ' With zero rows, DG.Rows(0) throws and the empty Catch ends the loop silently;
            ' otherwise rows 0 through Count-1 are each styled once.
            Do
                DG.Rows(i).DefaultCellStyle.BackColor = Color.White
                DG.Rows(i).Height = 30
                DG.Rows(i).DefaultCellStyle.ForeColor = Color.Black
                i = i + 1
            Loop Until i = DG.Rows.Count
        Catch ex As Exception
        End Try
        ' After every reload the text box is emptied and focused for the next entry.
        T_Title.Clear()
        T_Title.Focus()
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Close()
    End Sub
End Class
