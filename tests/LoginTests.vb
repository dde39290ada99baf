''' <summary>
''' Program start, sign-in, access levels, password change, switch user, log out and exit, driven
''' through Frm_LOGO, Frm_Login and Frm_Main's default instances against the SQL Server stand-in.
''' </summary>
Public Class LoginTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    Public Sub New(Database As SqlServerFixture)
        ' Forms left open by an earlier test class are closed before the users are reset.
        Dispose()
        ' The attendance log is cleared so Attendance reads only the row written by this test.
        Scalar("delete from Attendance_Log")
        Scalar("delete from Users where User_Name<>'SUPPORT'")
        ' SUPPORT keeps its row but gets a known password. Every password is stored as a
        ' Security1.Hash_Password hash.
        Scalar("update Users set Password=@P0 where User_Name='SUPPORT'", Security1.Hash_Password("support"))
        ' ADMIN gets access right 2 and CLERK gets 0. The menu test below relies on these levels.
        Scalar("insert into Users (User_Name,Password,Access_Right,Code,Delete_Flag) values ('ADMIN',@P0,'2','','0')", Security1.Hash_Password("admin"))
        Scalar("insert into Users (User_Name,Password,Access_Right,Code,Delete_Flag) values ('CLERK',@P0,'0','77','0')", Security1.Hash_Password("clerk"))
    End Sub

    <Fact>
    Public Sub The_right_password_opens_the_main_form_with_the_days_rates()
        Scalar("update Exchange_Rates set Gold_Selling_18K=61.5")
        ' Sign_In returns the texts shown during sign-in; the only one expected is the start-day
        ' warning.
        Assert.Contains("Start Day is not Executed Yet", Sign_In("admin", "admin").Single())

        Assert.True(Forms.Frm_Main.Visible)
        Assert.False(Forms.Frm_Login.Visible)
        Assert.Equal("2", Forms.Frm_Login.T_Access_Right.Text)
        Assert.EndsWith("Welcome -> ADMIN", Forms.Frm_Main.Text)
        ' The main form picks up the 18K selling rate set just above.
        Assert.Equal("61.5", Forms.Frm_Main.Gold_Selling_18K)
        Assert.Equal("Check In", Attendance("ADMIN"))
    End Sub

    <Fact>
    Public Sub A_wrong_password_is_refused()
        ' "admin" as user name succeeds for ADMIN in other tests, but "Admin" as password is
        ' refused. So the name match ignores case and the password check does not.
        Assert.Contains("Wrong User Name or Password", Sign_In("admin", "Admin").Single())

        Assert.True(Forms.Frm_Login.Visible)
        Assert.Equal("", Forms.Frm_Login.T_Access_Right.Text)
        Assert.Empty(Application.OpenForms.OfType(Of Frm_Main)())
    End Sub

    <Fact>
    Public Sub Each_access_level_sees_its_own_menus()
        Sign_In("clerk", "clerk")
        Assert.False(Forms.Frm_Main.MI_Setup.Available)
        Assert.False(Forms.Frm_Main.MI_Reports.Available)
        Assert.False(Forms.Frm_Main.MI_New_User.Available)
        Assert.False(Forms.Frm_Main.MI_Maintenance.Available)
        ' Clearing the default instance makes the next sign-in build a fresh main form with that
        ' user's menus.
        Forms.Frm_Main = Nothing

        Sign_In("admin", "admin")
        Assert.True(Forms.Frm_Main.MI_Setup.Available)
        Assert.True(Forms.Frm_Main.MI_New_User.Available)
        ' Level 2 sees Setup and New User but not Maintenance; only SUPPORT gets Maintenance.
        Assert.False(Forms.Frm_Main.MI_Maintenance.Available)
        Forms.Frm_Main = Nothing

        Sign_In("SUPPORT", "support")
        Assert.True(Forms.Frm_Main.MI_Maintenance.Available)
    End Sub

    <Fact>
    Public Sub Change_password_needs_the_old_one_and_stores_the_new_one()
        Sign_In("clerk", "clerk")
        Forms.Frm_Main.MI_Change_Password.PerformClick()
        Dim Form = Forms.Frm_Password_Change
        Assert.True(Form.Visible)

        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.T_Old_Password.Text = "wrong"
            Form.T_New_Password.Text = "secret"
            Form.T_Confirm_Password.Text = "secret"
            Form.B_Save.PerformClick()
            Form.T_Old_Password.Text = "clerk"
            Form.B_Save.PerformClick()
            ' The wrong old password is refused first; the second save, with the right one, goes
            ' through.
            Assert.Equal({"Old Password is wrong", "Password successfully Changed"}, Box.Texts)
        End Using
        ' The new password is stored hashed, exactly as Hash_Password produces it.
        Assert.Equal(Security1.Hash_Password("secret"), Scalar("select Password from Users where User_Name='CLERK'"))
    End Sub

    <Fact>
    Public Sub Switch_user_checks_out_and_lets_another_user_sign_in()
        Sign_In("admin", "admin")
        Dim Main = Forms.Frm_Main
        Main.SwitchUserToolStripMenuItem.PerformClick()

        ' Switch user disposes the main form, clears the user name and writes Check Out for the
        ' user who left.
        Assert.True(Main.IsDisposed)
        Assert.True(Forms.Frm_Login.Visible)
        Assert.Equal("", Forms.Frm_Login.T_USER.Text)
        Assert.Equal("Check Out", Attendance("ADMIN"))

        Sign_In("clerk", "clerk")
        Assert.EndsWith("Welcome -> CLERK", Forms.Frm_Main.Text)
        Assert.False(Forms.Frm_Main.MI_Setup.Available)
    End Sub

    <Fact>
    Public Sub Log_out_ends_the_program_and_checks_out()
        Dim Logo = Start()
        Sign_In("clerk", "clerk")
        Forms.Frm_Main.LogOutToolStripMenuItem.PerformClick()

        ' Log out disposes the startup form too, which this test takes as the end of the program.
        Assert.True(Logo.IsDisposed)
        Assert.Equal("Check Out", Attendance("CLERK"))
    End Sub

    <Fact>
    Public Sub Exit_asks_first_and_then_ends_the_program()
        Dim Logo = Start()
        Sign_In("admin", "admin")
        Dim Main = Forms.Frm_Main

        Using Box As New MessageBoxAnswerer(DialogResult.No)
            Main.TB_Exit.PerformClick()
            Assert.Equal({"Exit Confirmaiton Are you Sure you want to exit?"}, Box.Texts)
        End Using
        ' Answering No leaves both the main form and the startup form open.
        Assert.True(Main.Visible)
        Assert.False(Logo.IsDisposed)

        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            Main.TB_Exit.PerformClick()
        End Using
        Assert.True(Main.IsDisposed)
        Assert.True(Logo.IsDisposed)
    End Sub

    ''' <summary>Shows the startup form as the program does and waits for it to bring up the login.</summary>
    Private Shared Function Start() As Frm_LOGO
        Dim Logo = Forms.Frm_LOGO
        Logo.Show()
        ' The wait is capped at ten seconds. DoEvents pumps messages so the startup form's own
        ' events can bring up the login.
        Dim Until = Date.Now.AddSeconds(10)
        Do Until Forms.Frm_Login.Visible OrElse Date.Now > Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' The startup form hides itself once the login form is shown.
        Assert.False(Logo.Visible)
        Return Logo
    End Function

    Private Shared Function Attendance(User As String) As String
        Return Scalar("select Status from Attendance_Log where U_ID=(select ID from Users where User_Name=@P0)", User)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
