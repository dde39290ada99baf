''' <summary>
''' The startup form. It shows the program's name for a moment and then brings up the login form.
''' It stays open, hidden, for the whole session: closing it ends the program (log out and exit
''' close it), and the user signed in at that moment is checked out of the attendance log.
''' </summary>
Public Class Frm_LOGO

    Private Sub Frm_LOGO_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Me.Hide()
        Frm_Login.Show()
    End Sub

    Private Sub Frm_LOGO_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Frm_Login.Check_Out()
    End Sub
End Class
