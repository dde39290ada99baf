' Maintains the list of item colors in the Setup_Color table through a Windows form. On load the
' form builds one SqlConnection from the first appSettings entry. The database handlers share that
' connection and the sql, cmd and adp fields, opening and closing the connection around each
' command. Adding a color first counts rows with the same text and inserts only when the count is
' zero. Update and delete find rows by the color value in the selected grid row, and load_grid
' then refreshes DG.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Color
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
        ' Only a completely empty box is rejected, so text made only of spaces still passes.
        If T_Color.Text = "" Then
                MsgBox("Color can not be Empty", MsgBoxStyle.Information, "")
                Return
            End If

            sql = " select count(ID)FROM Setup_Color where Item_Color=@Color "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Color", T_Color.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG1.DataSource = dt
            ' The count travels through the DG1 grid, and cell (0,0) holds the single value, which
            ' is "0" when no row matches.
            Dim Existing_Count As String = DG1(0, 0).Value.ToString

            ' Any count other than "0", such as "1", stops the insert.
            If Existing_Count <> "0" Then
                MsgBox("Color Already Exists!", MsgBoxStyle.Information, "")
                Return
            End If

            sql = "insert into Setup_Color (Item_Color) values (@Color)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Color", T_Color.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

                MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information, "")

                load_grid()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            ' An exception can leave the shared connection open, and the next Open on it would
            ' then fail, so it is closed here.
            If con.State = ConnectionState.Open Then con.Close()
        End Try
    End Sub


    Private Sub Frm_Setup_Color_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '-------connect to sql server instance
            con = New SqlConnection
            ' The setting is read by position, so whichever entry comes first in appSettings
            ' becomes the connection string.
            con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
            '-------load gridview setup color-----
            load_grid()
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim MSG = "Are you sure you want to Update the Color Entry ?"
            Dim STYL = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
            Dim TITL = "Confirm Update !"
            Dim RESPONSE = MsgBox(MSG, STYL, TITL)
            If RESPONSE = MsgBoxResult.Yes Then
                sql = "Update Setup_Color set Item_Color=@Color where Item_Color= @OldColor"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Color", T_Color.Text)
                ' The old value comes from column 1 of the first selected row, and every row
                ' holding that color is renamed. With no row selected, Item(0) throws, and the
                ' Catch below reports it.
                cmd.Parameters.AddWithValue("@OldColor", Me.DG.Item(1, Me.DG.SelectedRows.Item(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        ' The grid refreshes and both buttons hide even after a "No" answer or an error, so the
        ' user must click a row again before the next edit.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim MSG = "Are you sure you want to Delete the Color Entry ?"
            Dim STYL = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
            Dim TITL = "Confirm Delete !"
            Dim RESPONSE = MsgBox(MSG, STYL, TITL)
            If RESPONSE = MsgBoxResult.Yes Then
                sql = " Delete Setup_Color  where Item_Color= @OldColor"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@OldColor", Me.DG.Item(1, Me.DG.SelectedRows.Item(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            If con.State = ConnectionState.Open Then con.Close()
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    ''' <summary>
    ''' Nothing here catches errors, and the connection must be closed on entry. This holds from
    ''' Load and after each handler's Finally block.
    ''' </summary>
    Public Sub load_grid()
        sql = " select Item_Color as [COLOR] FROM Setup_Color order by Item_Color ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' The box is cleared after every refresh, so it is empty again once a save, update or
        ' delete finishes.
        T_Color.Clear()
        T_Color.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub T_Color_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Color.KeyPress
        ' Key code 39 is the apostrophe, and setting Handled stops it from reaching the box as it
        ' is typed.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The last row is skipped. With three rows, a click on index 2 leaves the buttons hidden
        ' and the box unchanged.
        If DG.SelectedRows.Item(0).Index <> (DG.RowCount - 1) Then
        B_Delete.Visible = True
        B_Update.Visible = True
        T_Color.Text = Me.DG.Item(1, Me.DG.SelectedRows.Item(0).Index).Value.ToString
        End If
    End Sub
End Class
