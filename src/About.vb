''' <summary>
''' Help > About: the program's title and version, read from the assembly.
''' </summary>
Public Class About

    Private Sub About_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        L_Title.Text = My.Application.Info.Title
        L_Version.Text = "Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub
End Class
