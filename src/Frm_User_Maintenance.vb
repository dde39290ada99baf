' Shows the users table in the DG grid and deletes a chosen user after a Yes/No prompt. On load,
' the shared connection takes its string from the first appSettings entry, and then load_Grid
' fills the grid. A delete click runs a parameterized DELETE on the shared con and cmd fields,
' then calls load_Grid again to refresh the grid. Each command opens con just before it runs and
' closes it afterwards.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_User_Maintenance
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_User_Maintenance_Load(sender As Object, e As EventArgs) Handles Me.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_Grid()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Only clicks in the first column act, and nothing happens when the selected row is the
        ' grid's last row, since the Then branch is empty.
        If e.ColumnIndex <> 0 OrElse DG.SelectedRows(0).Index = DG.RowCount - 1 Then
        Else
            Try
                Dim msg, style, title, ret_value
                msg = "Are you sure you want to Delete this user ?"
                style = MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.YesNo
                title = "Confirm Delete !"
                ret_value = MsgBox(msg, style, title)
                If ret_value = vbYes Then
                    sql = "Delete users where id= @id"
                    cmd = New SqlCommand(sql, con)
                    ' The id is read from column 3 of the selected row, which is the hidden id
                    ' column set up by load_Grid.
                    cmd.Parameters.AddWithValue("@id", DG.Item(3, DG.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    load_Grid()
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            Finally
                ' Closing here also covers a failed ExecuteNonQuery, which skips the Close above.
                con.Close()
            End Try
        End If
    End Sub
    Sub load_Grid()
        ' Access codes become labels, so '9' shows STOCK MANAGEMENT; any unlisted code shows
        ' CASHIER, and the SUPPORT user is never listed.
        sql = " select user_name as [USER NAME], case access_right when '2' then 'ADMIN' when '1' then 'MANAGER'  when '3' then 'SALES'  when '4' then 'SALES2'  when '5' then 'SALES3' when '9' then 'STOCK MANAGEMENT' when '10' then 'MAINTENANCE MANAGEMENT'  when '11' then 'OPERATION'  when '12' then 'ACCOUNTANT' ELSE 'CASHIER' END as [ACCESS RIGHT],id from users WHERE USER_NAME <>'SUPPORT'"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)

        'create datatable
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        With DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG"
            DG.Columns(3).Visible = False
        End With
        Try
            ' On an empty grid, Rows(0) throws and the empty Catch ends the styling silently.
            Dim c As Int16 = 0
            Do
                DG.Rows(c).DefaultCellStyle.BackColor = Color.White
                DG.Rows(c).DefaultCellStyle.ForeColor = Color.Black
                DG.Rows(c).Height = 30
                c = c + 1
            Loop Until c = DG.Rows.Count
        Catch
        End Try
    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
