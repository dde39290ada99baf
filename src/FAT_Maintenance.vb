Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' Help > Maintenance, shown only to the SUPPORT user: runs a statement typed by the support
''' person against the program's database and shows what it returns.
''' </summary>
Public Class FAT_Maintenance
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub FAT_Maintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Execute_Click(sender As Object, e As EventArgs) Handles B_Execute.Click
        cmd = New SqlCommand(T_SQL.Text, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        Try
            con.Open()
            adp.Fill(dt)
            con.Close()
            DG.DataSource = dt
            MsgBox("Statement executed", MsgBoxStyle.Information, "")
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "")
        End Try
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub
End Class
