' Adds, edits and soft-deletes rows in the Clients table through one form, using a single
' SqlConnection for every query. Load fills the group and title lists from setup tables and, when
' T_ID already holds an id, reads back that client's stored dates. Each handler reuses the shared
' sql, cmd, adp and con fields and reads its results through the grid DG by setting its
' DataSource, so each query overwrites what the last one left there. Key handlers limit what can
' be typed. Save, Update and Delete each close the form once they write, and after a save the
' public Receiver string decides which calling form gets the new client's name, mobile or id.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Accounts_Client_New
    Dim sql As String
    ''' <summary>
    ''' Created in Load and then shared by every handler, each of which opens it before a query and
    ''' closes it afterwards, so it is closed between calls.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    Dim Mob As String
    Dim Mobiles_String As String
    ''' <summary>
    ''' Holds "1" or "0", taken from CB_Block_Client just before the insert or update writes it.
    ''' </summary>
    Dim Block_Client As String
    ''' <summary>
    ''' Set by the opening form before Save. "New", "Return Diff Client" and "Return Cloud Item"
    ''' each send the saved client to a different form, and any other value only closes this one.
    ''' </summary>
    Public Receiver As String

    Public Sub New()
        InitializeComponent()
        ' Mono's picker has no text in the Custom format without a CustomFormat.
        DTP_DOB.CustomFormat = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
    End Sub

    ''' <summary>
    ''' Swallows every key, so the id can only be set from code; an empty id is what Load reads as a
    ''' new client.
    ''' </summary>
    Private Sub T_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_ID.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Blocks the single quote (character code 39) and passes every other key; the email, address
    ''' and remarks boxes use the same rule.
    ''' </summary>
    Private Sub T_FName_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Name.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_LName_KeyPress1(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_EMAIL_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_EMAIL.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Address_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Address.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Lets only digits and Backspace through; Char.IsNumber also accepts numeric characters from
    ''' other scripts.
    ''' </summary>
    Private Sub T_Mobile_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Mobile.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Frm_Accounts_Client_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' Uses the first appSettings entry as the connection string, so the order of keys in the
        ' config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        ' Offers only groups whose delete_flag is '0', sorted by name.
        sql = " select Groups FROM Setup_Group where delete_Flag='0' order by Groups asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' Rows are read back through the grid rather than the DataTable, so DG must hold this
        ' table when the loop runs.
        DG.DataSource = dt
        Try
            Dim i As Int16 = 0
            ' Adds rows from index 0 and stops once i reaches Rows.Count - 1, so the grid's last
            ' row is not added; with three grid rows, items 0 and 1 go in. Any error while reading
            ' ends the fill without a message through the empty Catch.
            Do
                CB_Group.Items.Add(DG.Item(0, i).Value.ToString())

                i = i + 1
            Loop Until i = DG.Rows.Count - 1
        Catch

        End Try

        ' Only the title list is cleared first; the group list is appended to as it stands.
        CB_Title.Items.Clear()

        sql = " select Title FROM Setup_title where delete_flag='0' order by title asc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG.DataSource = dt1
        Try
            Dim i As Int16 = 0
            Do

                CB_Title.Items.Add(DG.Item(0, i).Value.ToString())

                i = i + 1
            Loop Until i = DG.Rows.Count - 1
        Catch

        End Try

        ' A client opened from the lookup for update has T_ID set before Load. The pickers then
        ' show the stored dates, which B_Update writes back.
        If T_ID.Text <> "" Then
            ' Row 0 of the result is read directly, so T_ID must name an existing client.
            sql = " select Active_Date,DOB from Clients where id=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", T_ID.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.Fill(dt2)
            con.Close()
            ' A NULL date leaves the picker at the value it already had.
            If Not IsDBNull(dt2.Rows(0)(0)) Then DTP_Active_Date.Value = dt2.Rows(0)(0)
            If Not IsDBNull(dt2.Rows(0)(1)) Then DTP_DOB.Value = dt2.Rows(0)(1)
        End If

    End Sub

    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Discount.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            ' Non-digits are refused. For a digit, the text it would produce is compared with 100
            ' through implicit conversion of the string to a number, so keys alone cannot push the
            ' value past 100.
            If Char.IsNumber(e.KeyChar) Then
                ' The digit is tested in place of any selected text at the caret. With "9" typed
                ' and "5" pressed, 95 passes. With "10" and "5", 105 is refused. Backspace skips
                ' this check and is never blocked.
                If T_Discount.Text.Remove(T_Discount.SelectionStart, T_Discount.SelectionLength).Insert(T_Discount.SelectionStart, e.KeyChar.ToString) <= 100 Then

                    e.Handled = False

                Else
                    e.Handled = True
                End If
            Else
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Checking shows the discount box; unchecking hides and empties it, so a discount is kept only
    ''' while fidelity is on.
    ''' </summary>
    Private Sub CB_Fidelity_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Fidelity.CheckedChanged
        If CB_Fidelity.Checked = True Then
            L_Discount.Visible = True
            T_Discount.Visible = True
        Else
            L_Discount.Visible = False
            T_Discount.Visible = False
            T_Discount.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Only Backspace reaches the combo, so a group is picked from the list rather than typed.
    ''' </summary>
    Private Sub CB_Group_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Group.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    ''' <summary>
    ''' Picking a group copies that group's discount into T_Discount and checks CB_Fidelity, which
    ''' in turn shows the discount box. If no row comes back, reading DG.Item(0, 0) fails, and the
    ''' Catch closes the connection and empties the discount, leaving the fidelity box as it was.
    ''' </summary>
    Private Sub CB_Group_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Group.SelectedIndexChanged
        Try
            sql = "select discount from setup_group where groups =@Groups and delete_flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Groups", CB_Group.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt
            T_Discount.Text = DG.Item(0, 0).Value.ToString
            CB_Fidelity.Checked = True
        Catch
            con.Close()
            T_Discount.Clear()

        End Try

    End Sub

    Private Sub T_Mobile_2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Mobile_2.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Discount.TextChanged

    End Sub

    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click

        ' Checks run in order and only the first missing field is reported; fidelity checked with
        ' an empty discount counts as missing.
        If CB_Title.Text = "" Then
            MsgBox("Title is Mandatory", vbInformation, "")

        ElseIf T_Name.Text = "" Then
            MsgBox("Name is Mandatory", vbInformation, "")

        ElseIf T_Mobile.Text = "" Then
            MsgBox("Mobile is Mandatory", vbInformation, "")

        ElseIf CB_Fidelity.Checked = True And T_Discount.Text = "" Then
            MsgBox("Fidelity Discount is Mandatory", vbInformation, "")

        Else

            ' An empty discount is stored as 0.
            If T_Discount.Text = "" Then
                T_Discount.Text = "0"
            End If

            ' A client counts as a duplicate when an undeleted row has the same name and mobile.
            ' Soft-deleted rows are ignored, so a deleted client can be added again.
            sql = " select count(Name) from Clients where Name=@Name  and mobile =@Mobile and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG.DataSource = dt1
            Dim Client_Count As Integer = CInt(DG.Item(0, 0).Value)


            If Client_Count >= 1 Then
                MsgBox("Client Already Exists", vbInformation, "")

            Else
                ' The card check skips empty codes, so any number of clients may have no code,
                ' while a non-empty code held by one undeleted client stops the save.
                sql = " select count(id) from Clients where ( code=@Code and code <>'') and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Code", T_Code.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt2 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt2)
                con.Close()
                DG.DataSource = dt2
                Client_Count = CInt(DG.Item(0, 0).Value)

                If Client_Count = 1 Then
                    MsgBox("Magnetic Card Already used for a different client", vbInformation, "")
                Else
                    If T_Discount.Text = "" Then
                        T_Discount.Text = "0"
                    End If

                    If CB_Block_Client.Checked = True Then
                        Block_Client = "1"
                    Else
                        Block_Client = "0"
                    End If

                    ' New clients start with account_balance '0' and delete_flag '0'. Dates go in
                    ' as the pickers' text, which follows the CustomFormat set in New.
                    sql = "insert into Clients (Block_Client,Title,Name,account_balance,mobile,mobile2,email,address,Active_Date,remarks,delete_flag,DOB, Fidelity_Discount,Code,Groups) values (@Block_Client,@Title,@Name,'0',@Mobile,@Mobile2,@Email,@Address,@Active_Date,@Remarks,'0',@DOB,@Discount,@Code,@Groups)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Block_Client", Block_Client)
                    cmd.Parameters.AddWithValue("@Title", CB_Title.Text)
                    cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                    cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
                    cmd.Parameters.AddWithValue("@Mobile2", T_Mobile_2.Text)
                    cmd.Parameters.AddWithValue("@Email", T_EMAIL.Text)
                    cmd.Parameters.AddWithValue("@Address", T_Address.Text)
                    cmd.Parameters.AddWithValue("@Active_Date", DTP_Active_Date.Text)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@DOB", DTP_DOB.Text)
                    cmd.Parameters.AddWithValue("@Discount", T_Discount.Text)
                    cmd.Parameters.AddWithValue("@Code", T_Code.Text)
                    cmd.Parameters.AddWithValue("@Groups", CB_Group.Text)
                    con.Open()
                    ' Finally closes the connection even when the insert throws.
                    Try
                        cmd.ExecuteNonQuery()
                    Finally
                        con.Close()
                    End Try

                    MsgBox("Client successfully Saved", vbInformation, "")



                    ' Finds the new id again by name and mobile. The duplicate check kept that
                    ' pair unique among undeleted rows, so row 0 is this client.
                    sql = "Select id from clients where name = @Name and mobile =@Mobile and delete_flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                    cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt3 As New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt3)
                    con.Close()
                    DG.DataSource = dt3

                    ' For "New", the mobile is put into the lookup form and its search is run, so
                    ' the new client shows up there.
                    If Receiver = "New" Then
                        Frm_LookUp.T_LookUp.Text = T_Mobile.Text
                        Frm_LookUp.B_Search_Click(Nothing, Nothing)

                    ElseIf Receiver = "Return Diff Client" Then
                        Frm_Operations_Return.T_Client_Name.Text = T_Name.Text
                        ' The id is handed over as a string taken from the grid.
                        Frm_Operations_Return.Client_ID = DG.Item(0, 0).Value.ToString

                    ElseIf Receiver = "Return Cloud Item" Then
                        Frm_Operations_Cloud_Return_From_Other_Branch.T_Client_Name.Text = T_Name.Text
                        Frm_Operations_Cloud_Return_From_Other_Branch.Client_ID = DG.Item(0, 0).Value.ToString

                    End If

                    Me.Close()

                End If

            End If


        End If

    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Dim Prompt = "Are you sure you want to Update this Client ?"
        ' DefaultButton2 makes No the default answer, so pressing Enter does not confirm.
        Dim Buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2

        Dim Title = "Confirm Update !"
        Dim choice = MsgBox(Prompt, Buttons, Title)

        ' Validation runs only after the user confirms.
        If choice = vbYes Then

            If CB_Title.Text = "" Then
                MsgBox("Title is Mandatory", vbInformation, "")

            ElseIf T_Name.Text = "" Then
                MsgBox("Name is Mandatory", vbInformation, "")

            ElseIf T_Mobile.Text = "" Then
                MsgBox("Mobile is Mandatory", vbInformation, "")

            ElseIf CB_Fidelity.Checked = True And T_Discount.Text = "" Then
                MsgBox("Fidelity Discount is Mandatory", vbInformation, "")

            Else

                ' Uses the same card rule as Save, but excludes the client's own row, so keeping
                ' its current code is allowed.
                sql = " select count(id) from Clients where ( code=@Code and code <>'') and id <>@ID and delete_Flag='0' "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Code", T_Code.Text)
                cmd.Parameters.AddWithValue("@ID", T_ID.Text)
                adp = New SqlDataAdapter(cmd)
                Dim dt1 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt1)
                con.Close()
                DG.DataSource = dt1
                Dim Client_Count As Integer = CInt(DG.Item(0, 0).Value)

                If Client_Count = 1 Then
                    MsgBox("Magnetic Card Already used for a different client", vbInformation, "")
                Else

                    If T_Discount.Text = "" Then
                        T_Discount.Text = "0"
                    End If

                    If CB_Block_Client.Checked = True Then
                        Block_Client = "1"
                    Else
                        Block_Client = "0"
                    End If

                    ' Active_Date and DOB are in this SET list, so edits to those pickers are
                    ' stored on update.
                    sql = " Update Clients Set Last_Transaction =@Last_Transaction ,  Block_Client=@Block_Client,Title=@Title, Name =  @Name,Code =  @Code,Groups =  @Groups,Fidelity_Discount =@Discount,mobile =  @Mobile,mobile2 =  @Mobile2,email = @Email,address = @Address,remarks=@Remarks,Active_Date=@Active_Date,DOB=@DOB where id= @ID"
                    cmd = New SqlCommand(sql, con)
                    ' Stamps Last_Transaction with the current local time converted to text.
                    cmd.Parameters.AddWithValue("@Last_Transaction", CStr(Now()))
                    cmd.Parameters.AddWithValue("@Block_Client", Block_Client)
                    cmd.Parameters.AddWithValue("@Title", CB_Title.Text)
                    cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                    cmd.Parameters.AddWithValue("@Code", T_Code.Text)
                    cmd.Parameters.AddWithValue("@Groups", CB_Group.Text)
                    cmd.Parameters.AddWithValue("@Discount", T_Discount.Text)
                    cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
                    cmd.Parameters.AddWithValue("@Mobile2", T_Mobile_2.Text)
                    cmd.Parameters.AddWithValue("@Email", T_EMAIL.Text)
                    cmd.Parameters.AddWithValue("@Address", T_Address.Text)
                    cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                    cmd.Parameters.AddWithValue("@Active_Date", DTP_Active_Date.Text)
                    cmd.Parameters.AddWithValue("@DOB", DTP_DOB.Text)
                    ' Updates the row whose id is in T_ID, the value Load used to read the dates.
                    cmd.Parameters.AddWithValue("@ID", T_ID.Text)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    MsgBox("Client Successfully Updated", vbInformation, "")
                    Me.Close()

                End If

            End If


        End If
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click

        Dim Prompt = "Are you sure you want to Delete this client ?"
        Dim Buttons = MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2

        Dim Title = "Confirm Delete !"
        Dim choice = MsgBox(Prompt, Buttons, Title)

        If choice = vbYes Then
            ' Soft delete: the row stays in the table, flagged '1' with the user and date. Because
            ' the duplicate and card checks filter on delete_flag='0', the row no longer counts in
            ' them.
            sql = " Update Clients Set Last_Transaction =@Last_Transaction ,  delete_flag='1',delete_user=@Delete_User,delete_date =@Delete_Date where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Last_Transaction", CStr(Now()))
            ' Takes the deleting user from the login form's user box, in upper case.
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now()))
            cmd.Parameters.AddWithValue("@ID", T_ID.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            MsgBox("Client Successfully Deleted", vbInformation, "")
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Closes the form without saving anything.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only Backspace reaches the combo, so a title can only be picked from the list that Load
    ''' filled.
    ''' </summary>
    Private Sub CB_Title_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Title.KeyPress
        If e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_Title_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Title.SelectedIndexChanged

    End Sub
End Class
