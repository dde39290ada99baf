''' <summary>
''' Answers the program's message boxes while a test drives its forms: a timer on the UI thread
''' finds each open message box, keeps its text, and closes it with the next answer given
''' (the last answer repeats). Texts holds what each box said, in order. The dialog of an error
''' that the program leaves uncaught is closed too, so a test fails on it instead of hanging.
''' </summary>
Public Class MessageBoxAnswerer
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly answers As Queue(Of DialogResult)
    Private last As DialogResult
    Private WithEvents timer As New Timer With {.Interval = 20}

    Public Sub New(ParamArray answers As DialogResult())
        Me.answers = New Queue(Of DialogResult)(answers)
        last = If(answers.Length > 0, answers(answers.Length - 1), DialogResult.OK)
        timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name.Contains("MessageBox") AndAlso f.Visible Then
                Texts.Add(String.Join(" ", AllTexts(f).Where(Function(t) t <> "")))
                f.DialogResult = If(answers.Count > 0, answers.Dequeue(), last)
            End If
        Next
    End Sub

    Private Shared Iterator Function AllTexts(c As Control) As IEnumerable(Of String)
        If TypeOf c Is Form Then Yield c.Text
        ' Mono's message box draws its text itself and keeps it in this field.
        If TypeOf c Is Form Then Yield CStr(c.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(c))
        For Each child As Control In c.Controls
            If child.Text <> "" AndAlso Not TypeOf child Is Button Then Yield child.Text
            For Each t In AllTexts(child) : Yield t : Next
        Next
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
