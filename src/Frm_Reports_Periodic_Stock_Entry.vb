' Lists Stock_Trace rows in the grid for a chosen date range and source filter; the form's load
' handler prepares the connection, which the report button then opens, queries and closes.
Imports System.Data.SqlClient
Public Class Frm_Reports_Periodic_Stock_Entry
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Frm_Reports_Periodic_Stock_Entry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The first app setting is taken as the connection string, so the report button depends on
        ' this handler having run.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Load_Report_Click(sender As Object, e As EventArgs) Handles B_Load_Report.Click
        ' The source filter wraps the combo text in wildcards, so an empty choice matches every
        ' source; the newest IDs come first.
        sql = "SELECT     Ref_Number, Description, Category, Sub_Category, Qty, Qty_B, Last_Modified, Last_Modified_By, Weight_Gold, Weight_Gold_B, Source as [Type], Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock, reason FROM Stock_Trace  where last_modified between @From and @To and source like '%' + @Source + '%' ORDER BY ID DESC"

        cmd = New SqlCommand(sql, con)
        ' Setting these times makes both chosen days inclusive under BETWEEN; the picker's
        ' dates are sent as date values.
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        cmd.Parameters.AddWithValue("@Source", CB_Source.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        ' Each click binds a new table, replacing the grid's previous rows.
        DG.DataSource = dt

    End Sub
End Class
