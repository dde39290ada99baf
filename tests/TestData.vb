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
