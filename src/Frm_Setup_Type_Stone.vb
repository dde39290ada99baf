' Maintains the Setup_Type_Stone table of stone-type names through a form. A grid lists the names,
' a text box holds the name being entered or edited, and buttons save, rename or delete. The
' form-level connection is built only in the Load handler, so every other handler relies on Load
' having run first. Each handler opens and closes that same connection around its own command.
' Picking a grid row reveals the Update and Delete buttons, and each change ends with load_grid
' refreshing the list.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Type_Stone
    ''' <summary>
    ''' These fields are shared by every handler and overwritten on each use, so none of them
    ''' carries a value from one call to the next.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Type_Stone_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' Takes the first appSettings entry by position, not by key, so reordering the config file
        ' changes which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        load_grid()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refills the grid with every name in ascending order, then clears and focuses the text box so
    ''' the next entry starts empty. Save, Update and Delete all call it afterwards.
    ''' </summary>
    Public Sub load_grid()
        sql = " select Type_Stone as [Type_Stone] FROM Setup_Type_Stone order by Type_Stone ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()

        DG.DataSource = dt

        Me.T_Type_Stone.Clear()
        Me.T_Type_Stone.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If T_Type_Stone.Text = "" Then
                MsgBox("Type_Stone can not be Empty", MsgBoxStyle.Information)
                Return
            End If
            '========Test if Type_Stone Code Already Exists======================
            sql = " select count(ID)FROM Setup_Type_Stone where Type_Stone=@Type_Stone "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Type_Stone", T_Type_Stone.Text)
            adp = New SqlDataAdapter(cmd)

            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            DG1.DataSource = dt

            ' The count query returns one row with one cell, read back through grid DG1. Any text
            ' other than "0" means the name is already stored, and the insert is skipped.
            Dim i As String = DG1.Item(0, 0).Value.ToString

            If i <> "0" Then
                MsgBox("Type_Stone Already Exists!", MsgBoxStyle.Information)
                Return
            End If
            '==================================================================================

            sql = "insert into Setup_Type_Stone (Type_Stone) values (@Type_Stone)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Type_Stone", T_Type_Stone.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information)
            load_grid()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            ' This runs even after the early Return statements. Closing an already closed
            ' SqlConnection has no effect, so every path ends with the connection closed.
            con.Close()
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            If T_Type_Stone.Text = "" Then
                MsgBox("Type_Stone can not be Empty", MsgBoxStyle.Information)
                Return
            End If
            ' Excluding the old name lets a row be saved unchanged. Renaming "Ruby" to "Ruby"
            ' matches Type_Stone=@Type_Stone but fails Type_Stone<>@OldType, so the count is 0 and
            ' the update goes ahead.
            sql = " select count(ID)FROM Setup_Type_Stone where Type_Stone=@Type_Stone and Type_Stone<>@OldType "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Type_Stone", T_Type_Stone.Text)
            cmd.Parameters.AddWithValue("@OldType", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
            con.Open()
            Dim n As Integer = CInt(cmd.ExecuteScalar())
            con.Close()
            If n <> 0 Then
                MsgBox("Type_Stone Already Exists!", MsgBoxStyle.Information)
                Return
            End If
            Dim msg = "Are you sure you want to Update the Type_Stone Entry ?"
            Dim style = vbYesNo + vbCritical + vbDefaultButton2
            Dim title = "Confirm Update !"
            Dim response As Object
            response = MsgBox(msg, style, title)
            If response = MsgBoxResult.Yes Then
                ' Rows are matched by name rather than by ID, so every row holding the old name is
                ' renamed.
                sql = "Update Setup_Type_Stone set Type_Stone=@NewType where Type_Stone= @OldType"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewType", T_Type_Stone.Text)
                cmd.Parameters.AddWithValue("@OldType", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            con.Close()
        End Try
        ' This sits outside the Try, so the grid is reloaded and both buttons hidden whether the
        ' user confirmed, declined or hit an error.
        load_grid()
        Me.B_Delete.Visible = False
        Me.B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg = "Are you sure you want to Delete the Type_Stone Entry ?"
            Dim style = vbYesNo + vbCritical + vbDefaultButton2
            Dim title = "Confirm Delete !"
            Dim response As Object
            response = MsgBox(msg, style, title)
            If response = MsgBoxResult.Yes Then

                sql = " Delete Setup_Type_Stone  where Type_Stone= @Type_Stone"
                cmd = New SqlCommand(sql, con)
                ' The name to delete comes from column index 1 of the selected row, and every row
                ' carrying that name is removed.
                cmd.Parameters.AddWithValue("@Type_Stone", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            con.Close()
        End Try
        load_grid()
        Me.B_Delete.Visible = False
        Me.B_Update.Visible = False
    End Sub

    Private Sub T_Type_Stone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Type_Stone.KeyPress
        ' Character code 39 is the single quote; marking the key as handled keeps it out of the
        ' text box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Nothing happens when the selected row is the grid's last row, so that row never feeds
        ' Update or Delete.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            Me.B_Delete.Visible = True
            Me.B_Update.Visible = True

            Me.T_Type_Stone.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub

End Class
