Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' Signs a user in against Users. The other forms read the signed-in user from its default
''' instance: T_USER (the name as typed), T_Access_Right and T_Code (from the user's row). Each
''' sign-in opens a 'Check In' row in Attendance_Log, which becomes 'Check Out' when the user
''' leaves: on switch user (this form is shown again) or when the program ends.
''' </summary>
Public Class Frm_Login
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' The signed-in user's ID, kept apart from T_USER because switch user clears that box before
    ''' the check out runs.
    ''' </summary>
    Dim U_ID As String = ""

    Private Sub Frm_Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Login_Click(sender As Object, e As EventArgs) Handles B_Login.Click
        sql = " select ID,Access_Right,Code from users where User_Name=@User_Name and Password=@Password and Delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        ' Names are stored upper-cased and passwords in the form Frm_New_User stores them.
        cmd.Parameters.AddWithValue("@User_Name", T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Password", Security1.Hash_Password(t_password.Text))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.Fill(dt)
        con.Close()

        If dt.Rows.Count = 0 Then
            MsgBox("Wrong User Name or Password", MsgBoxStyle.Exclamation, "")
            t_password.Clear()
            t_password.Focus()
            Exit Sub
        End If

        U_ID = dt.Rows(0).Item("ID").ToString
        T_Access_Right.Text = dt.Rows(0).Item("Access_Right").ToString
        T_Code.Text = dt.Rows(0).Item("Code").ToString

        sql = "insert into Attendance_Log (U_ID,Operation_Day,Status,Check_In_Date) values (@U_ID,@Operation_Day,'Check In',@Check_In_Date)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@U_ID", U_ID)
        cmd.Parameters.AddWithValue("@Operation_Day", Today)
        cmd.Parameters.AddWithValue("@Check_In_Date", Now)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Frm_Main hides this form when it loads.
        Frm_Main.Show()
    End Sub

    ''' <summary>
    ''' Closes the signed-in user's open attendance row, if there is one.
    ''' </summary>
    Public Sub Check_Out()
        If U_ID = "" Then Exit Sub
        sql = "update Attendance_Log set Status='Check Out',Check_Out_Date=@Check_Out_Date where U_ID=@U_ID and Status='Check In'"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Check_Out_Date", Now)
        cmd.Parameters.AddWithValue("@U_ID", U_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        U_ID = ""
    End Sub

    Private Sub Frm_Login_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Shown again by Frm_Main on switch user: the last user has left.
        If Me.Visible Then
            Check_Out()
        End If
    End Sub

    Private Sub B_Exit_Click(sender As Object, e As EventArgs) Handles B_Exit.Click
        Frm_LOGO.Close()
    End Sub
End Class
