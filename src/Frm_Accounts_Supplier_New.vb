' A form for adding, editing and soft-deleting supplier accounts in the Suppliers table over one
' shared SqlConnection. Saving first counts live rows with the same name and mobile and inserts
' only when none exist. When the opener sets Receiver to "Supplier Expense", the new row's id is
' read back and copied into Frm_Operations_Expenses_New. Update and delete act on the id in
' T_S_ID. Every handler opens and closes the connection around its own commands.
Imports System.Data
Imports System.Data.SqlClient

Public Class Frm_Accounts_Supplier_New

    ''' <summary>
    ''' sql, cmd and adp are rebuilt by each handler before use, so nothing carries over between
    ''' actions except the connection.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Dim inventory As String

    Public Sub New()
        InitializeComponent()
        ' Frm_LookUp sets DTP_Active_Date.Text to a date as DateTime.ToString writes it, and
        ' Mono's picker reads a text back only in its own format, so the two are made the same.
        DTP_Active_Date.Format = DateTimePickerFormat.Custom
        With Globalization.CultureInfo.CurrentCulture.DateTimeFormat
            ' With en-US, for example, this gives "M/d/yyyy h:mm:ss tt", so the picker's Text
            ' includes the time and is what the database receives as Active_Date.
            DTP_Active_Date.CustomFormat = .ShortDatePattern & " " & .LongTimePattern
        End With
    End Sub

    ''' <summary>
    ''' The form that opens this one sets this field; only "Supplier Expense" changes what happens
    ''' after a save.
    ''' </summary>
    Public Receiver As String
    Private Sub Frm_Accounts_Supplier_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        ' The connection string is the first appSettings entry by position, not by key, so
        ' reordering the config file changes which value is used.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

    End Sub

    ''' <summary>
    ''' Every key is swallowed, so the id can only be set by code, never typed.
    ''' </summary>
    Private Sub T_ID_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_S_ID.KeyPress

        e.Handled = True

    End Sub

    Private Sub T_FName_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Name.KeyPress

        ' Character code 39 is the apostrophe, so single quotes cannot be typed into these text
        ' fields.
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

    Private Sub T_Mobile_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Mobile.KeyPress

        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    ''' <summary>
    ''' Saves a new account and closes the form; validation stops at the first empty required field.
    ''' </summary>
    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click


        If T_Name.Text = "" Then

            MsgBox("Name Is Mandatory", MsgBoxStyle.Information, "")

        ElseIf CB_Type.Text = "" Then

            MsgBox("Type Is Mandatory", MsgBoxStyle.Information, "")

        ElseIf T_Mobile.Text = "" Then

            MsgBox("Phone Is Mandatory", MsgBoxStyle.Information, "")

        Else

            ' A count query always returns exactly one row, even when nothing matches, so the cell
            ' read below exists. Rows flagged as deleted are ignored, so a deleted account can be
            ' added again.
            sql = " select count(name) from Suppliers where Name=@Name and mobile =@Mobile and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            Try
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            DG.DataSource = dt
            Dim ct As Integer
            ' The count is read back from the grid DG after binding, not from dt, and converted to
            ' Integer on assignment.
            ct = (DG.Item(0, 0).Value)

            If ct >= 1 Then

                MsgBox("Account Already Exists", MsgBoxStyle.Information, "")

            Else

                ' A new account starts with both balances at '0' and delete_flag '0'.
                ' last_Transaction receives Now as a string in the current culture's format.
                sql = "insert into Suppliers (last_Transaction,Name,Type,account_balance,account_balance_Gold,Phone,mobile,email,address,Active_Date,remarks,MOF,delete_flag) values (@LastTransaction,@Name,@Type,'0','0',@Phone,@Mobile,@Email,@Address,@ActiveDate,@Remarks,@MOF,'0')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@LastTransaction", CStr(Now))
                cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                cmd.Parameters.AddWithValue("@Type", CB_Type.Text)
                cmd.Parameters.AddWithValue("@Phone", T_Phone.Text)
                cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
                cmd.Parameters.AddWithValue("@Email", T_EMAIL.Text)
                cmd.Parameters.AddWithValue("@Address", T_Address.Text)
                cmd.Parameters.AddWithValue("@ActiveDate", DTP_Active_Date.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@MOF", T_MOF.Text)
                Try
                    con.Open()
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try

                MsgBox("Account successfully Saved", MsgBoxStyle.Information, "")

                If Receiver = "Supplier Expense" Then

                    ' The earlier duplicate check means at most one live row has this name and
                    ' mobile, so the first row's id is the one just inserted.
                    sql = "Select id from Suppliers where name = @Name and mobile =@Mobile and delete_flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                    cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim newdataset As New DataTable

                    Try
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(newdataset)
                    Finally
                        con.Close()
                    End Try

                    DG.DataSource = newdataset

                    ' Both balances are set to "0", matching the values the insert just stored.
                    Frm_Operations_Expenses_New.T_Name.Text = T_Name.Text
                    Frm_Operations_Expenses_New.T_S_ID.Text = DG.Item(0, 0).Value.ToString
                    Frm_Operations_Expenses_New.T_Account.Text = "0"
                    Frm_Operations_Expenses_New.T_Account_Gold.Text = "0"

                    Frm_LookUp.Close()

                End If

                Me.Close()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation before validating, then rewrites the row whose id is in T_S_ID.
    ''' </summary>
    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click

        Dim MyMessageBox As String = "Are you sure you want to Update this Account ?"
        ' vbDefaultButton2 makes No the default, so pressing Enter cancels.
        Dim MyButton As Integer = vbYesNo + vbCritical + vbDefaultButton2
        Dim MyTitleBar As String = "Confirm Update !"

        Dim Value = MsgBox(MyMessageBox, MyButton, MyTitleBar)

        If Value = MsgBoxResult.Yes Then

            If T_Name.Text = "" Then

                MsgBox("Name Is Mandatory", MsgBoxStyle.Information, "")

            ElseIf CB_Type.Text = "" Then

                MsgBox("Type Is Mandatory", MsgBoxStyle.Information, "")

            ElseIf T_Mobile.Text = "" Then

                MsgBox("Mobile Is Mandatory", MsgBoxStyle.Information, "")

            Else

                sql = " Update Suppliers set Type=@Type, Active_Date=@ActiveDate, Name =  @Name,Phone=@Phone,mobile =  @Mobile,email = @Email,address = @Address,remarks=@Remarks, MOF=@MOF, Inventory=isnull(@Inventory, Inventory)   where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Type", CB_Type.Text)
                cmd.Parameters.AddWithValue("@ActiveDate", DTP_Active_Date.Text)
                cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                cmd.Parameters.AddWithValue("@Phone", T_Phone.Text)
                cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
                cmd.Parameters.AddWithValue("@Email", T_EMAIL.Text)
                cmd.Parameters.AddWithValue("@Address", T_Address.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@MOF", T_MOF.Text)
                ' A field that holds nothing goes as NULL, which keeps the stored Inventory.
                cmd.Parameters.AddWithValue("@Inventory", If(CObj(inventory), DBNull.Value))
                cmd.Parameters.AddWithValue("@ID", T_S_ID.Text)
                Try
                    con.Open()
                    cmd.ExecuteNonQuery()
                Finally
                    con.Close()
                End Try

                MsgBox("Account Successfully Updated", MsgBoxStyle.Information, "")
                Me.Close()

            End If


        End If

    End Sub

    ''' <summary>
    ''' This is a soft delete: the row stays, but delete_flag '1' hides it from the count and id
    ''' queries, which filter on delete_flag='0'.
    ''' </summary>
    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click

        Dim MyMessageBox As String = "Are you sure you want to Delete this Account ?"
        Dim MyButton As Integer = vbYesNo + vbCritical + vbDefaultButton2
        Dim MyTitleBar As String = "Confirm Delete !"

        Dim Value = MsgBox(MyMessageBox, MyButton, MyTitleBar)

        If Value = MsgBoxResult.Yes Then

            sql = " Update Suppliers set delete_flag='1',delete_user=@DeleteUser,delete_date =@DeleteDate where id= @ID"
            cmd = New SqlCommand(sql, con)
            ' The deleting user is taken from the login form's user box, upper-cased.
            cmd.Parameters.AddWithValue("@DeleteUser", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@DeleteDate", CStr(Now))
            cmd.Parameters.AddWithValue("@ID", T_S_ID.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            MsgBox("Account Successfully Deleted", MsgBoxStyle.Information, "")
            Me.Close()

        End If

    End Sub

    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress

        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub T_MOF_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_MOF.KeyPress

        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Typed keys are ignored, so the type can only be picked from the list or set by code.
    ''' </summary>
    Private Sub CB_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Type.KeyPress

        e.Handled = True

    End Sub

    ''' <summary>
    ''' Save-and-new: runs the same checks and insert as B_Save_Click but leaves last_Transaction
    ''' unset, keeps the form open and clears the boxes for the next entry.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        If T_Name.Text = "" Then

            MsgBox("Name Is Mandatory", MsgBoxStyle.Information, "")

        ElseIf CB_Type.Text = "" Then

            MsgBox("Type Is Mandatory", MsgBoxStyle.Information, "")

        ElseIf T_Mobile.Text = "" Then

            MsgBox("Phone Is Mandatory", MsgBoxStyle.Information, "")

        Else

            sql = " select count(name) from Suppliers where Name=@Name and mobile =@Mobile and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt
            Dim ct As Integer
            ct = (DG.Item(0, 0).Value)

            If ct >= 1 Then

                MsgBox("Account Already Exists", MsgBoxStyle.Information, "")

            Else

                sql = "insert into Suppliers (Name,Type,account_balance,account_balance_Gold,Phone,mobile,email,address,Active_Date,remarks,MOF,delete_flag) values (@Name,@Type,'0','0',@Phone,@Mobile,@Email,@Address,@ActiveDate,@Remarks,@MOF,'0')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                cmd.Parameters.AddWithValue("@Type", CB_Type.Text)
                cmd.Parameters.AddWithValue("@Phone", T_Phone.Text)
                cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
                cmd.Parameters.AddWithValue("@Email", T_EMAIL.Text)
                cmd.Parameters.AddWithValue("@Address", T_Address.Text)
                cmd.Parameters.AddWithValue("@ActiveDate", DTP_Active_Date.Text)
                cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
                cmd.Parameters.AddWithValue("@MOF", T_MOF.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                MsgBox("Account successfully Saved", MsgBoxStyle.Information, "")

                ' Only the name and id are passed to the expense form here; its balance fields and
                ' the lookup form are left as they are.
                If Receiver = "Supplier Expense" Then

                    sql = "Select id from Suppliers where name = @Name and mobile =@Mobile and delete_flag='0' "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Name", T_Name.Text)
                    cmd.Parameters.AddWithValue("@Mobile", T_Mobile.Text)
                    adp = New SqlDataAdapter(cmd)
                    Dim newdataset As New DataTable

                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(newdataset)
                    con.Close()

                    DG.DataSource = newdataset

                    Frm_Operations_Expenses_New.T_Name.Text = T_Name.Text
                    Frm_Operations_Expenses_New.T_S_ID.Text = DG.Item(0, 0).Value.ToString

                End If

                ' The date picker is not reset, so the same Active_Date carries over to the next
                ' entry.
                Call Clear_Boxes()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Empties every input except the date picker, including the hidden id, and puts the cursor
    ''' back in the name box.
    ''' </summary>
    Sub Clear_Boxes()

        T_Name.Clear()
        T_EMAIL.Clear()
        T_Mobile.Clear()
        T_MOF.Clear()
        T_Phone.Clear()
        T_Remarks.Clear()
        T_S_ID.Clear()
        CB_Type.Text = ""
        T_Address.Clear()

        T_Name.Focus()

    End Sub

End Class
