' Shows a grid of stock transfer log rows for a chosen date range, each joined with its stock
' item's reference, description, category and sub-category. The form's load event creates the
' connection, and the report button opens it and closes it around each fetch.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Reports_Stock_Transfer_Log
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Frm_Reports_Stock_Transfer_Log_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' Takes the first appSettings entry by position, so its order in the config file decides
        ' which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Load_Report_Click(sender As Object, e As EventArgs) Handles B_Load_Report.Click
        ' The WHERE-clause joins act as inner joins, so log rows without a matching stock,
        ' category or sub-category record are left out.
        sql = "SELECT l.Transfer_Date, l.Stock_Type, l.Source, l.Destination, l.Qty, l.Weight_Gold, l.Modified_By, Sc.Category, SSC.Sub_Category, St.Ref_Number, St.Description FROM transfer_log l ,Stock St,setup_Category sc, Setup_Sub_Category SSC where sc.id = st.C_ID and ssc.id = st.Sub_Category and l.Stock_Id = St.ID and l.Transfer_Date between @FromDate and @ToDate"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@FromDate", DTP_From.Value.Date)
        ' Moves the end bound to 23:59:59 of the chosen day so BETWEEN includes that whole day,
        ' e.g. a To date of 5 March becomes 5 March 23:59:59.
        cmd.Parameters.AddWithValue("@ToDate", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim table As New DataTable()
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(table)
        Finally
            con.Close()
        End Try
        DG.DataSource = table
        If DG.Rows.Count > 0 Then
            ' Clears the grid's automatic selection of the first row.
            DG.Rows(0).Selected = False
        End If
    End Sub

End Class
