' Keeps a list of contact mobile numbers in the Other_Contacts table, showing rows whose
' Delete_Flag is '0' in grid DG. Numbers are added from T_Mobile_Number, and a row is marked
' deleted by clicking its column 0 cell. The handlers share the sql, con, cmd and adp fields, and
' con is only created in the Load handler, so that handler must run first. Each change reloads the
' grid through Load_Grid.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Other_Contacts
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub T_Mobile_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Mobile_Number.KeyPress
        ' Only digit keys and Backspace reach the text box, so typing cannot put other characters
        ' into the number.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Frm_Other_Contacts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Call Load_Grid()
    End Sub

    Sub Load_Grid()

        sql = " select id,Mobile from Other_Contacts WHERE Delete_Flag='0' order by Mobile asc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' DG column 1 holds the row id, which the delete handler reads, so it is kept in the grid
        ' but hidden.
        DG.Columns(1).Visible = False
        ' Shows one less than the grid's row count, which includes the blank new-entry row when
        ' the grid allows adding rows; for example, 6 grid rows show as 5.
        T_Total.Text = DG.RowCount - 1
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        If e.ColumnIndex <> 0 OrElse e.RowIndex < 0 Then Exit Sub
        Try
            Dim Msg, Style, Title, Response
            Msg = "Are you sure you want to Delete the Selected Entry ?"    ' Define message.
            Style = vbYesNo + vbCritical + vbDefaultButton2    ' Define buttons.
            Title = "Confirm Delete !"      ' Define title.

            ' Display message.
            Response = MsgBox(Msg, Style, Title)

            If Response = vbYes Then    ' User chose Yes.

                ' Rows are flagged rather than removed, which hides them from Load_Grid but keeps
                ' the row.
                sql = " Update Other_Contacts set delete_flag='1', Delete_User =@User, Delete_Date =@Date  where ID= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Date", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", DG.Item(1, e.RowIndex).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                MsgBox("Deleted Successfully", vbInformation, "")
                T_Mobile_Number.Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "")
        Finally
            con.Close()
        End Try

        ' Runs whether the user confirmed, declined or hit an error.
        Call Load_Grid()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If (T_Mobile_Number.Text = "") Then
            MsgBox(" Mobile Number is mandatory", vbInformation, "")
            Exit Sub
        ElseIf Not Len(T_Mobile_Number.Text) = "8" Then
            MsgBox(" Wrong Mobile format ", vbInformation, "")
            Exit Sub
        End If
        ' No Delete_Flag filter here, so a number that was marked deleted still counts as existing
        ' and cannot be added again.
        sql = " select count(Mobile) from Other_Contacts where Mobile=@Mobile"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Mobile", T_Mobile_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim Dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Dt1)
        con.Close()
        DG_Temp.DataSource = Dt1
        Dim T1 As Integer = DG_Temp.Item(0, 0).Value
        ' A count above 1 matches neither branch, so nothing is saved and no message is shown.
        If T1 = 1 Then
            MsgBox("Mobile Number already Exist", vbInformation, "")
            Exit Sub
        ElseIf T1 = 0 Then
            sql = "insert into Other_Contacts (Mobile,Delete_Flag) values (@Mobile,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Mobile", T_Mobile_Number.Text)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try
            MsgBox("Entry succeffuly Saved", vbInformation, "")
            T_Mobile_Number.Clear()
            Call Load_Grid()
        End If


    End Sub


    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub
End Class
