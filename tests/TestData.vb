''' <summary>
''' What the tests share: the program's default form instances, SQL against the database of the
''' SQL Server stand-in (values given as @P0, @P1, …), signing in and closing every open form.
''' </summary>
Friend Module TestData

    Public ReadOnly Property Forms As Global.SyriLix.My.MyProject.MyForms
        Get
            Return Global.SyriLix.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>A port on 127.0.0.1 that nothing listens on now.</summary>
    Public Function Free_Port() As Integer
        Dim Free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Free.Start()
        Free_Port = CType(Free.LocalEndpoint, Net.IPEndPoint).Port
        Free.Stop()
    End Function

    ''' <summary>The repository: the test runner works in the tests' output folder below it.</summary>
    Public Function Root() As String
        Root = IO.Directory.GetCurrentDirectory()
        While Not IO.Directory.Exists(IO.Path.Combine(Root, "stubs")) : Root = IO.Path.GetDirectoryName(Root) : End While
    End Function

    ''' <summary>Starts a stand-in from stubs/ under mono and waits for its "listening" line.</summary>
    Public Function Start_Stand_In(Name As String, Arguments As String) As Diagnostics.Process
        Start_Stand_In = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("mono", $"stubs/{Name}/bin/Debug/net48/{Name}.exe {Arguments}") With {
            .WorkingDirectory = Root(), .UseShellExecute = False, .RedirectStandardOutput = True})
        If Not If(Start_Stand_In.StandardOutput.ReadLine(), "").StartsWith("listening") Then
            If Not Start_Stand_In.HasExited Then Start_Stand_In.Kill()
            Throw New InvalidOperationException($"the {Name} stand-in did not start")
        End If
    End Function

    ''' <summary>
    ''' Changes an appSettings entry for the program under test: Mono's ConfigurationManager hands
    ''' out appSettings afresh from the configuration it has read, so the next read sees the value.
    ''' </summary>
    Public Sub Set_Setting(Key As String, Value As String)
        Dim Flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance
        Dim Config_System = GetType(Configuration.ConfigurationManager).GetField("configSystem", Flags).GetValue(Nothing)
        CType(Config_System.GetType().GetProperty("Configuration", Flags).GetValue(Config_System), Configuration.Configuration).AppSettings.Settings(Key).Value = Value
    End Sub

    Public Function Table(sql As String, ParamArray Values As Object()) As DataTable
        Dim Result As New DataTable
        Using adp As New SqlDataAdapter(sql, Configuration.ConfigurationManager.AppSettings.Get(0))
            For i = 0 To Values.Length - 1
                adp.SelectCommand.Parameters.AddWithValue("@P" & i, Values(i))
            Next
            adp.Fill(Result)
        End Using
        Return Result
    End Function

    Public Function Scalar(sql As String, ParamArray Values As Object()) As String
        Dim Result = Table(sql, Values)
        Return If(Result.Rows.Count = 0, "", Convert.ToString(Result.Rows(0)(0)))
    End Function

    ''' <summary>Signs in through the login form as the first user, answering what it says.</summary>
    Public Function Sign_In(Optional User As String = "SUPPORT", Optional Password As String = "support") As List(Of String)
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Forms.Frm_Login.Show()
            Forms.Frm_Login.T_USER.Text = User
            Forms.Frm_Login.t_password.Text = Password
            Forms.Frm_Login.B_Login.PerformClick()
            Return Box.Texts
        End Using
    End Function

    ''' <summary>Presses Enter in the box, as a user or a scanner ends what was typed.</summary>
    Public Sub Press_Enter(Box As TextBox)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>Clicks the button cell of a grid's row (the first unless given), selected as a user's click selects it.</summary>
    Public Sub Click_Row(Grid As DataGridView, Optional Row As Integer = 0)
        Grid.CurrentCell = Grid(0, Row)
        Grid.Rows(Row).Selected = True
        GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(0, Row)})
    End Sub

    ''' <summary>Closes every form and drops every default instance, so the next test starts afresh.</summary>
    Public Sub Close_Forms()
        For Each Form In Application.OpenForms.Cast(Of Form)().ToList()
            Form.Dispose()
        Next
        For Each Default_Instance In GetType(Global.SyriLix.My.MyProject.MyForms).GetProperties()
            Default_Instance.SetValue(Forms, Nothing)
        Next
    End Sub
End Module
