' Keeps a SQL Server table of email and mobile entries editable from a form. Loading reads the
' connection string and fills grid DG. The save button checks for an existing email before
' inserting. Clicking a cell in Column1 deletes the selected row by ID. All paths share the
' connection and command fields, opening and closing the connection around each query, and reload
' the grid afterwards, which also resets the input boxes.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Setup_Email_Library
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Email_Library_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is taken by position, as the first appSettings entry, so
        ' reordering config keys changes the database used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub
    Sub load_grid()
        sql = " select ID,Email,Mobile from email_library order by id ASC "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG.DataSource = DT
        ' The delete handler reads column 1 as the row ID, so the column is hidden but kept in the
        ' grid.
        DG.Columns(1).Visible = False
        T_Email.Focus()
        T_Email.Clear()
        ' Because the box is reset to a prefix, the mandatory-mobile check fails only if the user
        ' clears it.
        T_Mobile.Text = "961"
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If T_Email.Text = "" Then
                MsgBox("Email is mandatory", MsgBoxStyle.Information, "")
            ElseIf T_Mobile.Text = "" Then
                MsgBox("Mobile is mandatory", MsgBoxStyle.Information, "")
            Else

                sql = " select count(ID)FROM Email_Library where Email=@Email "

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Email", T_Email.Text)
                adp = New SqlDataAdapter(cmd)
                Dim DT As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(DT)
                con.Close()
                DG1.DataSource = DT
                ' The count is read back through grid DG1, whose cell at column 0, row 0 holds the
                ' single value returned.
                Dim Exist As String = DG1(0, 0).Value.ToString
                ' The comparison is against the text "1", so a count of 0 leads to the insert.
                If Exist = "1" Then
                    MsgBox("Email Already Exists!", MsgBoxStyle.Information, "")
                Else
                    sql = "insert into Email_Library (Email,Mobile) values (@Email,@Mobile)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Email", T_Email.Text)
                    cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information, "")
                    load_grid()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            ' Close runs even when an exception follows Open, so the shared connection is not left
            ' open for the next query.
            con.Close()
        End Try
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Header clicks give RowIndex -1 and are ignored, as are clicks outside Column1.
        If e.RowIndex < 0 OrElse e.ColumnIndex <> Column1.Index Then Exit Sub
        If MsgBox("Are you sure you want to Delete the Email Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !") = vbYes Then
            sql = "Delete email_library  where ID= @ID"
            cmd = New SqlCommand(sql, con)
            ' The ID comes from the first selected row, not from e.RowIndex.
            cmd.Parameters.AddWithValue("@ID", DG(1, DG.SelectedRows(0).Index).Value.ToString)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            Finally
                con.Close()
            End Try
            ' The grid is reloaded whether or not the delete succeeded.
            load_grid()
        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
