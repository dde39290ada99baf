''' <summary>
''' Funds Management's pages, switch user, Help > About, the backup on exit on the machine named
''' POS, and Tools > Calculator and NotePad, each started from Frm_Main's menus after signing in.
''' </summary>
Public Class FundsSessionsAndToolsTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    Private ReadOnly Database As SqlServerFixture

    Public Sub New(Database As SqlServerFixture)
        ' The fixture is shared by every test in the class; of its members, these tests use only
        ' Folder, in the two backup tests.
        Me.Database = Database
    End Sub

    <Fact>
    Public Sub Funds_pages_show_and_post_each_time_they_are_opened()
        ' Every page here is opened from Frm_Main's menus, and that form only exists once someone
        ' has signed in.
        Sign_In()
        Forms.Frm_Main.FundsManagementToolStripMenuItem.PerformClick()
        Dim Funds = Forms.Frm_Setup_Funds
        ' The answerer replies Yes to each message box, so every post passes its confirmation
        ' without a person. It also records each text for the count checked below.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            For Each Added In {({"USD", "1000"}), ({"18K", "25"})}
                ' Each pass opens the adjustment page with Button3 and goes back to the summary
                ' with Button4. This shows and posts the same pages twice.
                Funds.Button3.PerformClick()
                Assert.True(Funds.TP_Adjustment.Visible)
                ' In a single-line If, the statement after the colon belongs to the Else branch.
                ' So the stock type 18K is set only for the gold row, and USD leaves it untouched.
                If Added(0) = "USD" Then Funds.RB_DR_USD.Checked = True Else Funds.RB_DR_Gold.Checked = True : Funds.CB_Stock_Type.Text = Added(0)
                Funds.T_Adjustment_Amount.Text = Added(1)
                Funds.T_Notes_Adjustment.Text = "Opening"
                Funds.B_Submit_Adjustment.PerformClick()
                Funds.Button4.PerformClick()
                Assert.True(Funds.TP_Summary.Visible)
            Next
            ' The two transfers run in opposite directions: first from the safe to the cashier,
            ' then from the cashier back to the safe.
            For Each Transfer In {Funds.RB_Safe_Cashier_USD, Funds.RB_Cashier_Safe_USD}
                Funds.Button2.PerformClick()
                Assert.True(Funds.TP_Transfers.Visible)
                Transfer.Checked = True
                ' Example: 300 moves from the safe to the cashier, then 100 comes back.
                Funds.T_Transfer_Amount.Text = If(Transfer Is Funds.RB_Safe_Cashier_USD, "300", "100")
                Funds.B_Transfer.PerformClick()
                Funds.B_Back.PerformClick()
                Assert.True(Funds.TP_Summary.Visible)
            Next
            ' The count covers every box shown during the two adjustments and two transfers. The
            ' last text comes from the second transfer.
            Assert.Equal(8, Box.Texts.Count)
            Assert.Contains("Amount Successfully transferred", Box.Texts.Last())
        End Using
        ' Safe USD is 1000 - 300 + 100 = 800, cashier USD is 300 - 100 = 200, and 18K gold is 25.
        ' The newest Funds row, by highest ID, must carry all three.
        Assert.Equal({800.0, 200.0, 25.0}, Table("select top 1 Safe_Usd,Cashier_Usd,Safe_Gold_18K from Funds order by ID desc").Rows(0).ItemArray.Select(Function(Value) CDbl(Value)))
    End Sub

    <Fact>
    Public Sub The_funds_log_of_an_account_without_movements_brings_nothing_forward_and_prints()
        ' One USD movement falls on the report day with 500 before it, so the USD log should bring
        ' 500 forward.
        Scalar("insert into Fund_Statement (Entry_Date,Debit,Credit,Balance_Before,Balance_After,Source,Action,Account,Notes,Priority) values (@P0,100,0,500,600,'Safe','Adjustment','USD','Opening',3)", New Date(2024, 3, 5, 10, 0, 0))
        Sign_In()
        Forms.Frm_Main.MI_Reports_Funds.PerformClick()
        Dim Log = Forms.Frm_Reports_Fund_Statement
        Log.DTP_From.Value = New Date(2024, 3, 5)
        Log.DTP_TO.Value = New Date(2024, 3, 5)
        Log.CB_Account.Text = "USD"
        Log.B_Load_Report.PerformClick()
        Assert.Equal("500", Log.T_Brought_Forward.Text)

        ' GOLD 995 has no statement rows, so its brought-forward box is expected to stay empty.
        Log.CB_Account.Text = "GOLD 995"
        Log.B_Load_Report.PerformClick()
        Assert.Equal("", Log.T_Brought_Forward.Text)
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Log.Button1.PerformClick()
            ' Printing an account without movements must show no message box at all.
            Assert.Empty(Box.Texts)
        End Using
        Assert.True(Forms.Frm_Print_Fund_Statement.Visible)
        ' The print table holds the account name and an empty brought-forward value.
        Assert.Equal({"GOLD 995", ""}, Table("select Name,Brought_Forward from Z_Statement").Rows(0).ItemArray.Select(Function(Value) Convert.ToString(Value)))
    End Sub

    <Fact>
    Public Sub Ten_switch_user_rounds_sign_in_again_and_leave_no_timer_running()
        ' Each round's main form is kept so its timers can be checked after that form has been
        ' closed.
        Dim Closed As New List(Of Global.SyriLix.Frm_Main)
        For Round = 1 To 10
            Sign_In()
            Assert.True(Forms.Frm_Main.Visible)
            Closed.Add(Forms.Frm_Main)
            ' Switch user closes this main form, so the next round's Sign_In works with a new
            ' Frm_Main.
            Forms.Frm_Main.SwitchUserToolStripMenuItem.PerformClick()
        Next
        ' Or evaluates both sides here. A form passes only if both its timers are stopped.
        Assert.All(Closed, Sub(Main) Assert.False(Main.Timer1.Enabled Or Main.TIMER_Orders_Counter.Enabled))
    End Sub

    <Fact>
    Public Sub About_shows_the_title_and_version()
        Sign_In()
        Forms.Frm_Main.AboutToolStripMenuItem.PerformClick()
        Assert.Equal("SyriLix", Forms.About.L_Title.Text)
        Assert.Equal("Version 1.0.0.0", Forms.About.L_Version.Text)
    End Sub

    ''' <summary>
    ''' Runs as the machine named POS: after signing in, so that the display is already open under
    ''' the real host name, the test's thread gets a host name of its own (this needs root), and
    ''' gets its own name back at the end.
    ''' </summary>
    <Fact>
    Public Sub On_POS_exit_with_backup_copies_the_database_into_the_three_folders()
        Dim Folders = {"pc", "usb", "drive"}.Select(Function(Name) IO.Path.Combine(Database.Folder, Name) & "/").ToArray()
        ' Source points at the fixture's folder, where the database file lives. Each target path
        ' ends in "/" because the backup appends to it.
        Set_Setting("Source", Database.Folder & "/")
        Set_Setting("PC_Drive", Folders(0))
        Set_Setting("USB_Drive", Folders(1))
        Set_Setting("Google_Drive", Folders(2))
        Sign_In()
        ' The real name is captured before the change so the Finally block can put it back.
        Dim Own_Name = Environment.MachineName
        Assert.Equal(0, unshare(&H4000000))
        Try
            ' The second argument is the name's length in bytes, which is 3 for "POS".
            Assert.Equal(0, sethostname("POS", New IntPtr(3)))
            Using Box As New MessageBoxAnswerer(DialogResult.Yes)
                Forms.Frm_Main.TB_Exit.PerformClick()
                Assert.Equal("Database Backup succeeded", Box.Texts.Last())
            End Using
        Finally
            ' This runs even when the exit or the assertion throws, so later tests see the real
            ' host name.
            sethostname(Own_Name, New IntPtr(Own_Name.Length))
        End Try
        Dim Database_File = IO.File.ReadAllBytes(IO.Path.Combine(Database.Folder, "SyriLix.db"))
        For Each Folder In Folders
            ' Each copy sits in a subfolder named after today's DayOfWeek as a number, with Sunday
            ' as 0. Only the copy's size is compared with the database file.
            Assert.Equal(Database_File.Length, IO.File.ReadAllBytes(Folder & CInt(Today.DayOfWeek) & "\SyriLix.db").Length)
        Next
    End Sub

    ''' <summary>As above, with no database files in the Source folder.</summary>
    <Fact>
    Public Sub On_POS_a_failed_backup_starts_the_database_service_again()
        ' Source is a freshly created, empty "moved" folder, so the backup finds no database files
        ' to copy.
        Set_Setting("Source", IO.Directory.CreateDirectory(IO.Path.Combine(Database.Folder, "moved")).FullName & "/")
        For Each Setting In {"PC_Drive", "USB_Drive", "Google_Drive"}
            Set_Setting(Setting, IO.Path.Combine(Database.Folder, Setting) & "/")
        Next
        Sign_In()
        Dim Own_Name = Environment.MachineName
        Assert.Equal(0, unshare(&H4000000))
        Try
            Assert.Equal(0, sethostname("POS", New IntPtr(3)))
            Using Box As New MessageBoxAnswerer(DialogResult.Yes)
                Forms.Frm_Main.TB_Exit.PerformClick()
                Assert.StartsWith("Database Backup Failed", Box.Texts.Last())
            End Using
        Finally
            sethostname(Own_Name, New IntPtr(Own_Name.Length))
        End Try
        ' After the failure, the SQL Server service on the machine named POS must be running
        ' again.
        Assert.Equal(ServiceProcess.ServiceControllerStatus.Running, New ServiceProcess.ServiceController("MSSQL$POS", "POS").Status)
    End Sub

    <Fact>
    Public Sub Calculator_and_NotePad_open_their_windows()
        ' Putting the stubs folder first on PATH (":" separates entries on Unix) makes the menu
        ' items start the stub programs.
        Environment.SetEnvironmentVariable("PATH", IO.Path.Combine(Root(), "stubs/HostPrograms") & ":" & Environment.GetEnvironmentVariable("PATH"))
        Sign_In()
        For Each Tool In {(Forms.Frm_Main.CalculatorToolStripMenuItem, "xcalc"), (Forms.Frm_Main.NotePadToolStripMenuItem, "xedit")}
            Tool.Item1.PerformClick()
            ' This gives the started program a second to appear in the process list.
            Threading.Thread.Sleep(1000)
            ' Mono names a process by the path it was started from.
            Dim Window = Diagnostics.Process.GetProcesses().Single(Function(Process) IO.Path.GetFileName(Process.ProcessName) = Tool.Item2)
            ' The program must still be running; killing it keeps later lookups from finding two
            ' processes.
            Assert.False(Window.HasExited)
            Window.Kill()
        Next
    End Sub

    Private Declare Function unshare Lib "libc" (flags As Integer) As Integer
    ''' <summary>
    ''' Ansi passes the name to libc as single-byte characters.
    ''' </summary>
    Private Declare Ansi Function sethostname Lib "libc" (name As String, len As IntPtr) As Integer

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes the class after each test, so every test ends with its forms closed.
        Close_Forms()
    End Sub
End Class
