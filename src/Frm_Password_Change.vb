Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' File > Change Password: the signed-in user (Frm_Login.T_USER) gives the old password and the
''' new one twice; the new one is stored in the form Frm_New_User stores it.
''' </summary>
Public Class Frm_Password_Change
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Password_Change_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        ' The two new entries are compared before any database work, so a typing slip never
        ' reaches the old password check.
        If T_New_Password.Text <> T_Confirm_Password.Text Then
            MsgBox("New Password and Confirm Password do not match", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' The old password is checked by counting users rows with the uppercased name and the hash
        ' of what was typed; the count query returns one row, so zero means no match.
        sql = " select count(ID) from users where User_Name=@User_Name and Password=@Password "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@User_Name", Frm_Login.T_USER.Text.ToUpper)
        cmd.Parameters.AddWithValue("@Password", Security1.Hash_Password(T_Old_Password.Text))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' The connection is opened around Fill here, and Fill leaves an already open connection
        ' open, so the Close after it is needed.
        con.Open()
        adp.Fill(dt)
        con.Close()
        If CInt(dt.Rows(0).Item(0)) = 0 Then
            MsgBox("Old Password is wrong", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If

        ' The update is keyed by user name alone and runs only after the old password matched; the
        ' new password is stored as Hash_Password's output, the same form the check above
        ' compares.
        sql = "update users set Password=@Password where User_Name=@User_Name"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@Password", SqlDbType.VarChar).Value = Security1.Hash_Password(T_New_Password.Text)
        cmd.Parameters.Add("@User_Name", SqlDbType.NVarChar).Value = Frm_Login.T_USER.Text.ToUpper
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        MsgBox("Password successfully Changed", MsgBoxStyle.Information, "")
        Me.Close()
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub
End Class
