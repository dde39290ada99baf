' Lists payment reminders whose reminder date falls in a chosen date range, joined to the client's
' name and mobile. From the list, the user can mark one reminder processed or hide it by soft
' delete. The Load event builds the shared connection, and every other method depends on it.
' Load_Grid fills and colours the grid. Clicking a row stores its ID and shows panel P1, whose
' buttons update that stored ID and then reload the grid.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Reports_Payment_Reminders
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Public ID As String
    Private Sub Frm_Reports_Payment_Reminders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first app setting taken by position, so reordering the
        ' settings file would point the form at different data.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        Call Load_Grid()
    End Sub
    Public Sub Load_Grid()
        sql = " select P.ID,P.Entry_Date,P.Reminder_Date,C.Name,C.Mobile,Process_Flag From Payment_Reminders p, Clients C  where C.ID=P.C_ID and Reminder_date >= @From and Reminder_date < @To and p.delete_flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@From", SqlDbType.DateTime).Value = DTP_From.Value.Date
        ' The upper bound is the day after the To date at midnight, with a strict less-than. From
        ' = To = the 5th gives 5th 00:00 up to 6th 00:00, covering the whole day whatever its time
        ' parts.
        cmd.Parameters.Add("@To", SqlDbType.DateTime).Value = DTP_TO.Value.Date.AddDays(1)
        adp = New SqlDataAdapter(cmd)
        Dim DT As DataTable = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT)
        Finally
            con.Close()
        End Try
        DG.DataSource = DT
        With Me.DG
            .EditMode = DataGridViewEditMode.EditOnEnter
            .Name = "DG1"
        End With

        ' Column 1 is hidden, but DG_CellContentClick still reads the row ID from it.
        DG.Columns(1).Visible = False
        DG.Rows(0).Selected = False
        Try
            Dim I As Short = 0
            Do
                ' Rows whose column 6 holds "1" are shaded sky blue. The loop stops one short of
                ' Rows.Count, leaving out the trailing new-entry row.
                If DG.Item(6, I).Value.ToString.Trim = "1" Then
                    DG.Rows(I).DefaultCellStyle.BackColor = Color.SkyBlue
                    DG.Rows(I).DefaultCellStyle.ForeColor = Color.Black
                End If
                I += 1
            Loop Until I = DG.Rows.Count - 1
        Catch ex As Exception

        End Try

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicking the trailing new-entry row does nothing. Any other row stores its ID for the P1
        ' buttons.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
        Else
            Try
                ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
                P1.Visible = True
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        P1.Visible = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim message, title, defaultValue As Object
            Dim myValue As Object

            ' Set prompt.
            message = "Are you sure you want to Update the selected Entry ?"
            title = "Confirm Delete !"
            ' The flags are summed into one style, making No the default button.
            defaultValue = vbYesNo + vbCritical + vbDefaultButton2
            myValue = MsgBox(message, defaultValue, title)

            ' Use a message box.
            If myValue = MsgBoxResult.Yes Then
                ' Setting Process_Flag to '1' is what makes Load_Grid shade the row. The user is
                ' the login name upper-cased.
                sql = " update Payment_Reminders set Process_Flag='1',Process_user=@User,Process_date=@Date  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Date", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", If(ID, ""))
                con.Open()
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' The reload runs whether the user confirmed, declined or hit an error.
        Call Load_Grid()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            Dim message, title, defaultValue As Object
            Dim myValue As Object

            ' Set prompt.
            message = "Are you sure you want to Update the selected Entry ?"
            title = "Confirm Delete !"
            defaultValue = vbYesNo + vbCritical + vbDefaultButton2
            myValue = MsgBox(message, defaultValue, title)

            ' Use a message box.
            If myValue = MsgBoxResult.Yes Then
                ' The row is not removed. Setting delete_Flag makes Load_Grid's delete_flag='0'
                ' filter hide it from later searches.
                sql = " update Payment_Reminders set delete_Flag='1',delete_user=@User,delete_date=@Date  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Date", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", If(ID, ""))
                con.Open()
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Call Load_Grid()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        close()
    End Sub
End Class
