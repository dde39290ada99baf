' Keeps a list of service types with prices in the Setup_Type_Service table, letting the user add,
' rename or reprice, and delete entries from a form. One SqlConnection, created at load, is shared
' by every handler. Each handler opens it just before a command and closes it after, including in
' the catch blocks. load_grid reloads the sorted list and clears the inputs, so it runs after each
' change. Clicking a grid row copies its name and price into the text boxes and reveals Update and
' Delete, which then use that row's name as the key.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Setup_Type_Service
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Frm_Setup_Type_Service_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection()
        ' The connection string is the first entry in the appSettings section, taken by position
        ' rather than by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try

            If (T_Type_Of_Service.Text = "") Then
                MsgBox("Type Of Service is mandatory", MsgBoxStyle.Information, "")
            ElseIf (T_Price_LBP.Text = "") Then
                MsgBox("Price is mandatory", MsgBoxStyle.Information, "")
            Else
                ' Counts the rows that already use this name, so the insert below runs only when
                ' the name is new.
                sql = " select count(ID)FROM Setup_Type_Service where Type_Service=@Type_Service "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Type_Service", T_Type_Of_Service.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
                con.Close()
                DG1.DataSource = dt
                ' The count is read back from the first cell of the DG1 grid after binding. A
                ' result of "3" blocks the insert, and only "0" lets it proceed.
                Dim Existing_Count As String = DG1.Item(0, 0).Value.ToString
                If Existing_Count <> "0" Then
                    MsgBox("Type of Service Already Exists!", MsgBoxStyle.Information, "")
                Else
                    sql = "insert into Setup_Type_Service (Type_Service,Price) values (@Type_Service,@Price)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Type_Service", T_Type_Of_Service.Text)
                    ' Price is passed as the raw text. The key filter on T_Price_LBP limits that
                    ' text to digits with an optional leading minus.
                    cmd.Parameters.AddWithValue("@Price", T_Price_LBP.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information, "")
                    load_grid()
                End If
            End If
       
        Catch ex As Exception
            ' Closing here lets the next handler open the shared connection again. Opening a
            ' SqlConnection that is already open throws.
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try
    End Sub


    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            Dim msg, style1, title, response
            msg = ("Are you sure you want to Update the Type Entry ?")
            style1 = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            title = ("Confirm Update !")
            response = MsgBox(msg, style1, title)
            If response = MsgBoxResult.Yes Then
                If (T_Type_Of_Service.Text = "") Then
                    MsgBox("Type Of Service is mandatory", MsgBoxStyle.Information, "")
                ElseIf (T_Price_LBP.Text = "") Then
                    MsgBox("Price is mandatory", MsgBoxStyle.Information, "")

                Else


                    sql = "Update Setup_Type_Service set Price=@Price,Type_Service=@Type_Service where Type_Service= @Old_Type_Service"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Price", T_Price_LBP.Text)
                    cmd.Parameters.AddWithValue("@Type_Service", T_Type_Of_Service.Text)
                    ' The WHERE clause matches the name still shown in the selected grid row at
                    ' column index 1, not the edited text, so renaming and repricing happen in one
                    ' statement.
                    cmd.Parameters.AddWithValue("@Old_Type_Service", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

            End If
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try
        ' The grid is reloaded and the buttons hidden on every path, including answering No or an
        ' exception. A new row click is needed before the next Update or Delete.
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg, style1, title, response
            msg = ("Are you sure you want to Delete the Type Entry ?")
            style1 = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2
            title = ("Confirm Delete !")
            response = MsgBox(msg, style1, title)
            If response = MsgBoxResult.Yes Then
                sql = " Delete Setup_Type_Service  where Type_Service= @Type_Service"
                cmd = New SqlCommand(sql, con)
                ' Every row whose Type_Service equals the selected row's name is deleted.
                cmd.Parameters.AddWithValue("@Type_Service", DG.Item(1, DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If

        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Information, "")
        End Try
        load_grid()
        B_Delete.Visible = False
        B_Update.Visible = False
    End Sub
    Sub load_grid()
        ' Rows are returned sorted by name. The DataTable replaces the grid source, and the text
        ' boxes are cleared and focused for the next entry.
        sql = " select Type_Service,Price FROM Setup_Type_Service order by Type_Service ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        T_Price_LBP.Clear()
        T_Type_Of_Service.Clear()
        T_Type_Of_Service.Focus()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' The last grid row is ignored, so clicking it shows no buttons and fills nothing. The
        ' name and price come from columns 1 and 2.
        If DG.SelectedRows(0).Index <> DG.RowCount - 1 Then
            B_Delete.Visible = True
            B_Update.Visible = True
            T_Type_Of_Service.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            T_Price_LBP.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
           

        End If

    End Sub


    Private Sub T_Type_Of_Service_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Type_Of_Service.KeyPress
        ' Apostrophes (character code 39) are swallowed, so they never reach the name box.
        If Asc(e.KeyChar) = 39 Then ' 39 = '
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Price_LBP_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Price_LBP.KeyPress
        ' Digits and Backspace pass through. The minus sign (code 45) is accepted only while the
        ' box is empty. For example, typing "-5" into an empty box is kept, but "5" then "-" drops
        ' the minus. Any other key is rejected.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 45 Then
            If Asc(e.KeyChar) = 45 Then
                If T_Price_LBP.Text = "" Then
                    e.Handled = False
                Else
                    e.Handled = True
                End If

            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub
End Class
