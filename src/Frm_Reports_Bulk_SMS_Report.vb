' Lists bulk SMS records whose transaction date falls in the chosen range and shows how many of
' them are delivered. Every query runs on one connection that is set up in Load, so Load must run
' before either button. Button1 loads the same rows, sends each row's response code and ID to the
' delivery-status refresh call, and then reruns the search to show the refreshed data.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Reports_Bulk_SMS_Report


    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim ds1 As New DataTable


    Private Sub Frm_Reports_Bulk_SMS_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is taken from the first appSettings entry.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub


    Private Sub B_Close_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        sql = "Select  Id,Bulk_ID,Trasaction_date, Sender_ID, Mobile_Number, SMS_Body, Status,Response_Code,Delivery_Status  From Bulk_SMS_Details where Trasaction_date between @From and @To"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        ' Makes the upper bound inclusive of the whole end day: a To value of 5 March 14:30
        ' becomes 5 March 00:00 plus one day minus one second, which is 5 March 23:59:59.
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim ds As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
        Finally
            con.Close()
        End Try
        DG.DataSource = ds
        ' Index 1 is Bulk_ID in the select list, so that column is hidden.
        DG.Columns(1).Visible = False


        sql = "Select Count(*) from Bulk_SMS_Details where status='Delivered' and Trasaction_date between @From and @To "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim ds1 As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds1)
        Finally
            con.Close()
        End Try

        ' Count(*) always returns exactly one row, so Rows(0) exists even when nothing matches,
        ' and the text box then shows 0.
        T_Total_SMS.Text = ds1.Rows(0).ItemArray(0)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        sql = "Select  Id,Bulk_ID,Trasaction_date, Sender_ID, Mobile_Number, SMS_Body, Status,Response_Code,Delivery_Status  From Bulk_SMS_Details where Trasaction_date between @From and @To"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim ds As New DataTable
        Try
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(ds)
        Finally
            con.Close()
        End Try
        DG.DataSource = ds
        DG.Columns(1).Visible = False


        Dim i As Integer = 0
        ' Grid row i is matched to table row i by position.
        Do While i < DG.RowCount - 1
            Call Cls_Send_SMS_Broadnet.Fn_Bulk_SMS_Refresh_Delivery_Status_API(CStr(ds.Rows(i).Item("Response_Code")), CStr(ds.Rows(i).Item("ID")))
            i += 1
        Loop
        ds.Clear()
        ' Reruns the search so the grid and the delivered count reflect the refreshed statuses.
        Call B_Search_Click(Nothing, Nothing)

    End Sub
End Class
