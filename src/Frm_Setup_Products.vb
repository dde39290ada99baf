' Keeps the list of product names in the Setup_Products table: names are loaded sorted into DG,
' and can be added, renamed or deleted from this form. Every handler reuses the shared sql, cmd,
' adp and con fields, opening con just before a command and closing it right after, so each
' handler expects the connection to be closed when it starts. Clicking a grid row copies its name
' into T_Products and shows the Update and Delete buttons, which then act on that selected row's
' name. Adding and renaming first count matching rows to refuse duplicates, and every change ends
' by reloading the grid through load_grid.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Setup_Products
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Products_Load(sender As Object, e As EventArgs) Handles Me.Load
        con = New SqlConnection
        ' The connection string is the first entry in appSettings, taken by position and not by
        ' key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If T_Products.Text = "" Then
                MsgBox("Product name is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            Else


                ' check existing designation

                sql = " select count(ID)FROM Setup_Products where Product=@Product "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Product", T_Products.Text)
                adp = New SqlDataAdapter(cmd)

                Dim dt As DataTable = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                ' The count comes back as a one-cell table shown in DG1, and its single cell is
                ' read back as text, e.g. "2" when two rows already carry the name.
                DG1.DataSource = dt
                Dim p As String = DG1.Item(0, 0).Value.ToString
                ' The insert is blocked when any row already has that name.
                If p <> "0" Then
                    MsgBox("Product Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If

                ' end check existing designation

                sql = "insert into Setup_Products (Product) values (@Product)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Product", T_Products.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information, "")
                load_grid()

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            ' Runs on every path, including the early Exit Sub returns, so the shared connection
            ' is closed before the next handler opens it.
            con.Close()
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            If T_Products.Text = "" Then
                MsgBox("Product name is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            ' Excluding the old name lets a rename keep its current name: renaming "Rice" to
            ' "Rice" counts 0 and goes ahead, while renaming it to an existing "Wheat" counts 1
            ' and is refused.
            sql = " select count(ID)FROM Setup_Products where Product=@Product and Product<>@OldProduct "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Product", T_Products.Text)
            ' The old name is read from column 1 of the selected row, so this needs a selected
            ' row; without one the exception is caught below and reported.
            cmd.Parameters.AddWithValue("@OldProduct", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
            con.Open()
            Dim Existing_Count As Integer = CInt(cmd.ExecuteScalar())
            con.Close()
            If Existing_Count > 0 Then
                MsgBox("Product Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            Dim Message, Style, Title, Response
            Message = "Are you sure you want to Update the Type Entry ?"
            Style = vbYesNo + vbCritical + vbDefaultButton2
            Title = "Confirm Update !"
            Response = MsgBox(Message, Style, Title)
            If Response = vbYes Then
                ' case update type

                sql = "Update Setup_Products set Product=@Product where Product=@OldProduct"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Product", T_Products.Text)
                cmd.Parameters.AddWithValue("@OldProduct", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' end update type
            End If

        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' Runs whether the update succeeded, failed or was declined, resetting the form to its
        ' unselected state.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim Message, Style, Title, Response

            Message = "Are you sure you want to Delete the Product Entry ?"
            Style = vbYesNo + vbCritical + vbDefaultButton2
            Title = "Confirm Delete !"
            Response = MsgBox(Message, Style, Title)
            If Response = vbYes Then

                ' case delete type
                sql = " Delete Setup_Products  where Product=@Product"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Product", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' end case delete type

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
    ''' Shared refresh used after load, insert, update and delete; it opens con itself, so callers
    ''' must have closed it first, and it also empties and focuses the text box for the next entry.
    ''' </summary>
    Sub load_grid()
        sql = " select Product FROM Setup_Products order by Product ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        T_Products.Clear()
        T_Products.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A selected row at index RowCount - 1 is ignored, leaving the buttons and text box
        ' unchanged.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
            Exit Sub
        Else
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Products.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        End If
    End Sub

    Private Sub T_Products_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Products.KeyPress
        ' Character code 39 is the apostrophe, so that key is swallowed and never reaches the
        ' product name.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

End Class
