' Windows form for maintaining the list of diamond quality values in the Setup_Quality_Diamond
' table. It shows those values in grid DG, adds new ones after a duplicate check, and renames or
' deletes the value picked in the grid. All handlers share one SqlConnection, opened and closed
' around each command, and reuse the sql, cmd and adp fields. Clicking a grid row copies its value
' into the text box and shows the Update and Delete buttons. Those handlers read the old value
' from column 1 of the selected row, then reload the grid and hide the buttons again.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Setup_Quality_Diamonds
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter


    Private Sub Frm_Setup_Quality_Diamonds_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is taken by position as the first appSettings entry, so reordering
        ' the config keys changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Close()
    End Sub
    ''' <summary>
    ''' Reloads the full sorted list into DG and resets the text box. Every save, update and delete
    ''' ends here, so the grid always reflects the table after a change.
    ''' </summary>
    Sub load_grid()
        sql = " select Quality_Diamond as [Quality_Diamond] FROM Setup_Quality_Diamond order by Quality_Diamond ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        T_Quality_Diamond.Clear()
        T_Quality_Diamond.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Only a completely empty box is rejected; text made of spaces passes this check.
            If T_Quality_Diamond.Text = "" Then
                MsgBox("Quality_Diamond can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            sql = " select count(ID)FROM Setup_Quality_Diamond where Quality_Diamond=@Quality_Diamond "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Quality_Diamond", T_Quality_Diamond.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()

            ' The single count value is shown in DG1 and read back from cell (0,0) as text. For
            ' example, one existing match yields "1", which blocks the insert.
            DG1.DataSource = dt
            Dim a As String = DG1(0, 0).Value.ToString()
            ' Any nonzero count stops the insert.
            If a <> "0" Then
                MsgBox("Quality_Diamond Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If
            sql = "insert into Setup_Quality_Diamond (Quality_Diamond) values (@Quality_Diamond)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Quality_Diamond", T_Quality_Diamond.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information, "")
            load_grid()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            ' Closing again here covers the early Exit Sub paths and exceptions, so the next
            ' handler's Open does not fail on a connection left open.
            con.Close()
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim confirm = MsgBox("Are you sure you want to Update the Quality_Diamond Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Update !")
            If confirm = vbYes Then
                ' Excluding the old value lets an unchanged entry be saved, with a count of 0.
                ' Renaming "A" to "B" while "B" already exists counts 1 and stops the update.
                sql = "select count(ID) FROM Setup_Quality_Diamond where Quality_Diamond=@NewQuality and Quality_Diamond<>@OldQuality"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewQuality", T_Quality_Diamond.Text)
                ' If no row is selected, SelectedRows(0) throws, and the Catch block shows that
                ' message instead.
                cmd.Parameters.AddWithValue("@OldQuality", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                Dim n As Integer = CInt(cmd.ExecuteScalar())
                con.Close()
                If n > 0 Then
                    MsgBox("Quality_Diamond Already Exists!", MsgBoxStyle.Information, "")
                    Exit Sub
                End If
                ' Rows are matched by value, not ID, so every row holding the old value is
                ' renamed.
                sql = "Update Setup_Quality_Diamond set Quality_Diamond=@NewQuality where Quality_Diamond=@OldQuality"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@NewQuality", T_Quality_Diamond.Text)
                cmd.Parameters.AddWithValue("@OldQuality", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try
        ' The grid reloads and the buttons are hidden whether the user confirmed, declined or hit
        ' an error.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim confirm = MsgBox("Are you sure you want to Delete the Quality_Diamond Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
            If confirm = vbYes Then
                sql = " Delete Setup_Quality_Diamond  where Quality_Diamond=@OldQuality"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@OldQuality", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        Finally
            con.Close()
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub T_Quality_Diamond_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Quality_Diamond.KeyPress
        ' Character code 39 is the single quote, so typing it into the box is suppressed.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A click on the last grid row is ignored, leaving the buttons and the text box unchanged.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Quality_Diamond.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
        End If
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
