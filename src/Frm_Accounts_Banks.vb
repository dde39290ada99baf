' Lists, adds, renames and soft-deletes rows of the Setup_Accounts table in a grid. Load builds
' one shared SqlConnection, and each data handler opens and closes that same connection around a
' single command, then calls load_grid to refresh. Clicking a grid row copies its values into the
' text boxes and shows the Update and Delete buttons, which those handlers hide again. Deleted
' rows are only flagged, so load_grid filters on delete_flag.
Imports System.Data
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Accounts_Banks
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Close()
    End Sub

    Private Sub Frm_Accounts_Banks_Load(sender As Object, e As EventArgs) Handles Me.Load
        con = New SqlConnection
        ' The connection string is taken by position, the first appSettings entry, so reordering
        ' the config changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        load_grid()

    End Sub
    Sub load_grid()
        ' Only rows with delete_flag '0' are shown, so soft-deleted accounts vanish from the grid.
        sql = " select  ID, Account, Balance FROM Setup_Accounts where delete_flag ='0' order by ID ASC "
        cmd = New SqlCommand(sql, con)

        adp = New SqlDataAdapter(cmd)

        Dim ds As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        ' Fill leaves an already open connection open, so the Close on the next line is what
        ' releases it.
        adp.Fill(ds)
        con.Close()
        DG.DataSource = ds
        T_ID.Clear()

        T_Name.Clear()

        T_Name.Focus()

    End Sub

    Private Sub B_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Update.Click

        Try

            Dim res, msg, Tit
            msg = "Are you sure you want to Update the Size Entry ?"
            Tit = "Confirm Update !"
            res = MsgBox(msg, vbYesNo + vbCritical + vbDefaultButton2, Tit)
            If res = vbYes Then

                sql = "Update Setup_Accounts set Account=@Account where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account", T_Name.Text)
                ' The ID comes from grid column index 1 of the first selected row; with no
                ' selection SelectedRows(0) throws and the Catch shows the message.
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Closing again here keeps an exception between Open and Close from leaving con open,
            ' which would make the next Open throw.
            con.Close()
        End Try

        ' The grid reloads and the buttons hide whether the user confirmed, declined or hit an
        ' error.
        load_grid()

        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub B_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Delete.Click
        Try

            Dim res, msg, Tit
            msg = "Are you sure you want to Delete the Category Entry ?"
            Tit = "Confirm Delete !"
            res = MsgBox(msg, vbYesNo + vbCritical + vbDefaultButton2, Tit)
            If res = vbYes Then

                ' The row is kept and marked deleted, recording the logged-in user in upper case
                ' and the current time as text.
                sql = " update Setup_Accounts set delete_Flag='1',delete_user=@delete_user,delete_date=@delete_date  where id= @id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@delete_user", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@delete_date", CStr(Now))
                cmd.Parameters.AddWithValue("@id", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            con.Close()
        End Try

        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False

    End Sub

    Private Sub DG_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG.CellContentClick
        Dim i As Integer = DG.SelectedRows(0).Index
        ' l is the last row index: with 5 rows it is 4, so clicking row 4 exits without filling
        ' the boxes.
        Dim l As Integer = DG.RowCount - 1

        If i = l Then
            Exit Sub
        End If
        B_Delete.Visible = True
        B_Update.Visible = True

        ' The name comes from column index 2 and the ID from column index 1.
        T_Name.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
        T_ID.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString

    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Try
            ' Only an exactly empty name is rejected; a name of spaces is saved.
            If T_Name.Text = "" Then
                MsgBox("Account Name is mandatory", MsgBoxStyle.Information, "")
            Else
                ' New accounts start with Balance '0' and Delete_Flag '0', so load_grid shows them
                ' at once.
                sql = "insert into Setup_Accounts (Account,Balance,Delete_Flag) values (@Account,'0','0')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Account", T_Name.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information, "")
                load_grid()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            con.Close()
        End Try
    End Sub

End Class
