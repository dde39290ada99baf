' Registers a new application user in the SQL Server Users table from a form that collects a name,
' password, role and code. The OK handler checks that both name and password are filled in, counts
' existing rows with the upper-cased name, and inserts a row only when that count is zero. Before
' saving, it maps the chosen role to a numeric access code and hashes the password. The key-press
' handlers on the input controls reject the single-quote character. The SHA-512 helpers derive a
' key and IV from a password string.
Imports System.Data.SqlClient
Imports System.Configuration
Imports System.Security.Cryptography
Imports System.IO

Public Class Frm_New_User
    ''' <summary>
    ''' The connection, command and adapter are rebuilt on every OK click, so no database state
    ''' carries over between clicks.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim strFileToEncrypt As String
    Dim strFileToDecrypt As String
    Dim strOutputEncrypt As String
    Dim strOutputDecrypt As String
    Dim fsInput As FileStream
    Dim fsOutput As FileStream

    ''' <summary>
    ''' Converts each character to one byte with Asc and hashes the bytes with SHA-512. It returns
    ''' the first 32 of the 64 digest bytes as a 256-bit key. An empty password yields a zero-length
    ''' array, and the loop does not run.
    ''' </summary>
    Private Function CreateKey(ByVal strPassword As String) As Byte()

        Dim chrData() As Char = strPassword.ToCharArray
        Dim intLength As Integer = chrData.GetUpperBound(0)
        Dim bytDataToHash(intLength) As Byte

        For i As Integer = 0 To chrData.GetUpperBound(0)
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next

        Dim SHA512 As New SHA512Managed
        Dim bytResult As Byte() = SHA512.ComputeHash(bytDataToHash)
        Dim bytKey(31) As Byte

        For i As Integer = 0 To 31
            bytKey(i) = bytResult(i)
        Next
        Return bytKey
    End Function
    ''' <summary>
    ''' Hashes the password exactly as CreateKey does but returns digest bytes 32 to 47 as a 16-byte
    ''' IV, so the key and IV never share bytes.
    ''' </summary>
    Private Function CreateIV(ByVal strPassword As String) As Byte()

        Dim chrData() As Char = strPassword.ToCharArray
        Dim intLength As Integer = chrData.GetUpperBound(0)
        Dim bytDataToHash(intLength) As Byte

        For i As Integer = 0 To chrData.GetUpperBound(0)
            bytDataToHash(i) = CByte(Asc(chrData(i)))
        Next

        Dim SHA512 As New SHA512Managed
        Dim bytResult As Byte() = SHA512.ComputeHash(bytDataToHash)
        Dim bytIV(15) As Byte

        For i As Integer = 32 To 47
            bytIV(i - 32) = bytResult(i)
        Next
        Return bytIV
    End Function
    Private Sub Frm_New_User_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These defaults mean an untouched form saves the password "123" and the Sales role, which
        ' maps to access code "3".
        T_Password.Text = "123"
        Combo_Access.Text = "Sales"
        T_User.Focus()
    End Sub


    Private Sub Combo_Access_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo_Access.KeyPress
        ' Character code 39 is the apostrophe, so this swallows single quotes typed into the
        ' field.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_User_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_User.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Password_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Password.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub bt_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ok.Click

        con = New SqlConnection
        ' The connection string is the first entry in appSettings, so the order of that section
        ' matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        If T_User.Text = "" Or T_Password.Text = "" Then
            MsgBox(" User Name and Password are mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        sql = " select count(User_Name) from users where User_Name=@User_Name"
        cmd = New SqlCommand(sql, con)
        ' The name is upper-cased both here and at insert, so the existence check ignores the case
        ' of what was typed.
        cmd.Parameters.AddWithValue("@User_Name", T_User.Text.ToUpper)
        adp = New SqlDataAdapter(cmd)

        Dim dt As New DataTable
        Dim User_Count As Integer

        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        ' The count is read back from cell (0,0) of the bound grid, so DG1 must exist on the form
        ' for this to work.
        DG1.DataSource = dt
        User_Count = CInt(DG1.Item(0, 0).Value)

        ' A count of one shows the "user exists" label and stops. A count above one matches
        ' neither branch, so nothing is saved.
        If User_Count = 1 Then
            L_User_Exist.Visible = True
            Exit Sub
        End If

        If User_Count = 0 Then

            ' Maps the role text to the stored access code, for example "Manager" gives "1". Role
            ' text outside this list leaves T_Access_Right with whatever it already held.
            If Combo_Access.Text = "Admin" Then
                T_Access_Right.Text = "2"
            ElseIf Combo_Access.Text = "Manager" Then
                T_Access_Right.Text = "1"
            ElseIf Combo_Access.Text = "Cashier" Then
                T_Access_Right.Text = "0"
            ElseIf Combo_Access.Text = "Sales" Then
                T_Access_Right.Text = "3"
            ElseIf Combo_Access.Text = "Sales2" Then
                T_Access_Right.Text = "4"
            ElseIf Combo_Access.Text = "Sales3" Then
                T_Access_Right.Text = "5"
            ElseIf Combo_Access.Text = "Stock Management" Then
                T_Access_Right.Text = "9"
            ElseIf Combo_Access.Text = "Maintenance Management" Then
                T_Access_Right.Text = "10"
            ElseIf Combo_Access.Text = "Operation" Then
                T_Access_Right.Text = "11"
            ElseIf Combo_Access.Text = "Accountant" Then
                T_Access_Right.Text = "12"
            End If

            ' The hash overwrites the textbox value, so the form shows the hashed value after
            ' saving.
            T_Password.Text = Security1.Hash_Password(T_Password.Text)

            ' Delete_Flag is always written as '0' for new users.
            sql = "insert into Users (User_Name,Password,Access_Right,Code,Delete_Flag) values (@User_Name,@Password,@Access_Right,@Code,'0')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.Add("@User_Name", SqlDbType.NVarChar).Value = T_User.Text.ToUpper
            cmd.Parameters.Add("@Password", SqlDbType.VarChar).Value = T_Password.Text
            cmd.Parameters.Add("@Access_Right", SqlDbType.NVarChar).Value = T_Access_Right.Text
            cmd.Parameters.Add("@Code", SqlDbType.VarChar).Value = T_Code.Text
            Try
                con.Open()
                cmd.ExecuteNonQuery()
            Finally
                con.Close()
            End Try

            MsgBox("Entry succeffuly Saved", vbInformation, "")
            Me.Close()
        End If

    End Sub

    Private Sub T_Code_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Code.KeyPress

        ' Applies the same single-quote block to the code field as the other inputs.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub
End Class
