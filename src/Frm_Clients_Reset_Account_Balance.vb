Imports System.Data.SqlClient

Public Class Frm_Clients_Reset_Account_Balance

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub

    Private Sub Frm_Clients_Reset_Account_Balance_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        ' The connection string is taken from the first entry in the app settings, and the
        ' connection is created once here and reused by every reset.
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Item(0)

    End Sub

    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Dim amountFrom, amountTo As Decimal
        If T_AMOUNT_FROM.Text = "" Or T_AMOUNT_TO.Text = "" Then
            MsgBox("Amounts are mandatory")
        ElseIf Not Decimal.TryParse(T_AMOUNT_FROM.Text, amountFrom) Or Not Decimal.TryParse(T_AMOUNT_TO.Text, amountTo) Then
            MsgBox("Amounts must be numeric")
        Else

            ' BETWEEN includes both ends, so with From 0 and To 50 balances of exactly 0 and 50
            ' are reset, while From 50 and To 0 matches no rows.
            sql = "update Clients Set Account_Balance=0  where Account_Balance between @AmountFrom and @AmountTo "

            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@AmountFrom", amountFrom)
            cmd.Parameters.AddWithValue("@AmountTo", amountTo)
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                ' The connection closes even when the update throws.
                con.Close()
            End Try

            ' Shown whenever the update completes, even if no rows were changed.
            MsgBox("Amounts are reset to 0")

        End If

    End Sub
End Class
