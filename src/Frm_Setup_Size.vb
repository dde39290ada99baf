' Keeps a list of item sizes in the Setup_Size table, edited through the grid DG and the text box
' T_Size. On load the form builds one connection from the first app setting and fills the grid.
' Adding a size first counts matching rows and inserts only when none exist. Update and delete act
' on the size read from the selected grid row, matched by its value. Each action opens and closes
' the shared connection around its command, and the grid is reloaded after each change.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Setup_Size
    ''' <summary>
    ''' Each handler reassigns these fields for its own query; only con lives across calls, and it
    ''' is created once on load.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Size_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' Get(0) takes the first appSettings entry by position, so the order of entries in the
        ' config file decides which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Public Sub load_grid()
        sql = " select Item_Size as [SIZE] FROM Setup_Size order by Item_Size ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' The connection is already open here, so Fill leaves it open and the Close below is still
        ' needed.
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' Clearing the box after every reload leaves it ready for the next entry once a save,
        ' update or delete completes.
        T_Size.Clear()
        T_Size.Focus()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Only an exactly empty string is rejected; a value made of spaces passes this check.
            If T_Size.Text = "" Then
                MsgBox("Size can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ''''''''''''''''''''''''''''''''''check if already exists '''''''''''''''''''''''''''''''''''''''''''
            sql = " select count(ID)FROM Setup_Size where Item_Size=@size "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@size", T_Size.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            ' The count is bound to DG1 so it can be read back from the first cell; a count of 2,
            ' for example, shows as "2".
            DG1.DataSource = dt
            ' Any nonzero count stops the insert.
            If DG1.Item(0, 0).Value.ToString() <> "0" Then
                MsgBox("Size Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            sql = "insert into Setup_Size (Item_Size) values (@size)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@size", T_Size.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information, "")
            load_grid()
        Catch ex As Exception
            ' Closing here returns the shared connection to a closed state, so the next handler's
            ' Open does not fail on an already open connection.
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim msg, Style, Title, Response
            msg = "Are you sure you want to Update the Size Entry ?"    ' Define message.
            Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            Title = "Confirm Update !"    ' Define title.
            Response = MsgBox(msg, Style, Title)
            If Response = MsgBoxResult.Yes Then
                ' The match is on the old size value, so every row holding that value gets the new
                ' size.
                sql = "Update Setup_Size set Item_Size=@newSize where Item_Size= @oldSize"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@newSize", T_Size.Text)
                ' SelectedRows(0) throws when no row is selected, and the Catch below then shows
                ' the message.
                cmd.Parameters.AddWithValue("@oldSize", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' This runs outside the Try, so the grid reloads and the buttons hide whether the user
        ' confirmed, declined or hit an error.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg, Style, Title, Response
            msg = "Are you sure you want to Delete the Size Entry ?"    ' Define message.
            Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            Title = "Confirm Delete !"    ' Define title.
            Response = MsgBox(msg, Style, Title)
            If Response = MsgBoxResult.Yes Then
                sql = " Delete Setup_Size  where Item_Size= @size"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@size", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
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

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub T_Size_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Size.KeyPress
        ' Character code 39 is the apostrophe; marking it Handled stops it from being typed into
        ' the box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The selected row is used, not e.RowIndex; a click while the last grid row is selected
        ' leaves the buttons hidden and the box unchanged.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        End If
        B_Delete.Visible = True
        B_Update.Visible = True
        T_Size.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
    End Sub

    Private Sub T_Size_TextChanged(sender As Object, e As EventArgs) Handles T_Size.TextChanged

    End Sub
End Class
