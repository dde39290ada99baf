' Keeps a list of bank names in the Setup_Bank table. The grid shows every name in sorted order.
' The text box takes a new name to add, and clicking a grid row loads that name so it can be
' renamed or deleted. All handlers share one SqlConnection built at load and reuse the sql, cmd
' and adp fields, opening the connection only for each statement. Rows are matched by bank name
' rather than ID, so adding and renaming both check for a duplicate name first.
Imports System.Configuration
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D

Public Class Frm_Setup_Banks
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter


    Private Sub Frm_Setup_Banks_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        con = New SqlConnection
        ' Reads the first appSettings entry by position, so the order of keys in the config file
        ' decides which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try

            If T_Bank.Text = "" Then
                MsgBox("Bank can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' The count comes back as a one-cell table that is bound to DG1 and read from cell
            ' (0,0). Adding a name that already exists gives "1" and stops, while "0" lets the
            ' insert run.
            sql = " select count(ID)FROM Setup_Bank where Bank=@Bank "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Bank", T_Bank.Text)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG1.DataSource = DT
            Dim result As String = DG1.Item(0, 0).Value.ToString
            If result <> "0" Then
                MsgBox("Bank Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If


            sql = "insert into Setup_Bank (Bank) values (@Bank)"

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Bank", T_Bank.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information, "")
            load_grid()
        Catch ex As Exception
            ' Closing here matters because SqlConnection.Open throws on a connection that is
            ' already open, which would break the next handler.
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try

            Dim msg, style, title, response
            msg = "Are you sure you want to Update the Bank Entry ?"
            ' vbDefaultButton2 makes No the default, so pressing Enter does not confirm.
            style = vbYesNo + vbCritical + vbDefaultButton2
            title = "Confirm Update !"
            response = MsgBox(msg, style, title)
            If response = vbYes Then    ' "Yes" was clicked
                ' The empty check only runs after the user answers Yes.
                If T_Bank.Text = "" Then
                    MsgBox("Bank can not be Empty", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Rows that still carry the old name are left out of the count. Saving a name
                ' unchanged counts 0 and passes, but renaming to another existing name is refused.
                sql = "select count(ID) FROM Setup_Bank where Bank=@Bank and Bank<>@OldBank"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Bank", T_Bank.Text)
                ' The old name is taken from column index 1 of the selected DG row, the same cell
                ' DG_CellContentClick copies into T_Bank.
                cmd.Parameters.AddWithValue("@OldBank", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim existing As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If existing > 0 Then
                    MsgBox("Bank Already Exists!", MsgBoxStyle.Information, "")
                    ' Exit Sub skips the reload and button hiding after End Try, so the grid and
                    ' selection stay as they were.
                    Exit Sub
                End If
                ' Because the match is by name, every row with the old name is renamed.
                sql = "Update Setup_Bank set Bank=@Bank where Bank=@OldBank"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Bank", T_Bank.Text)
                cmd.Parameters.AddWithValue("@OldBank", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

        ' This runs after No, after success and after a caught error, but not after the Exit Sub
        ' paths.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try

            Dim msg, style, title, response
            msg = "Are you sure you want to Delete the Bank Entry ?"
            style = vbYesNo + vbCritical + vbDefaultButton2
            title = "Confirm Delete !"
            response = MsgBox(msg, style, title)
            If response = vbYes Then    ' "Yes" was clicked


                ' Deletes every row whose name matches the selected cell.
                sql = " Delete Setup_Bank  where Bank=@Bank"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Bank", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try

        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Rebuilds DG from a sorted query, then clears and focuses T_Bank so the box is empty after
    ''' each save or change.
    ''' </summary>
    Sub load_grid()

            sql = " select Bank as [BANK] FROM Setup_Bank order by Bank ASC "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim DT As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
            con.Close()
            DG.DataSource = DT

        T_Bank.Clear()
        T_Bank.Focus()
        End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub


    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick

        ' A click on the grid's last row is ignored and leaves the buttons as they were.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If

        B_Delete.Visible = True
        B_Update.Visible = True
        T_Bank.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
    End Sub

    Private Sub T_Bank_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Bank.KeyPress
        ' Character code 39 is the single quote; the key is swallowed so it never reaches the box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub T_Bank_TextChanged(sender As Object, e As EventArgs) Handles T_Bank.TextChanged

    End Sub

End Class
