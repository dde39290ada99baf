' Lists expenses deleted within a chosen date range, with supplier names, in grid DG. Load must
' set up the connection before the report button runs; each click rebuilds the query and replaces
' the grid's data.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Reports_Deleted_Expenses

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Frm_Reports_Deleted_Expenses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' Takes the first appSettings entry by position, so reordering the config file changes the
        ' database used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Load_Report_Click(sender As Object, e As EventArgs) Handles B_Load_Report.Click
        sql = "select E_ID as [EXPENSE#],e.Delete_Date,e.Delete_User,Value_Date,S.Name, Amount_USd, Amount_LBP, Rate, Total," &
              "Gold_Amount, Expense_Type, E.Remarks from  Expenses E,Suppliers S where e.S_ID=S.ID and e.Delete_Date >= @FromDate and e.Delete_Date < @ToDate"


        cmd = New SqlCommand(sql, con)
        cmd.Parameters.Add("@FromDate", SqlDbType.DateTime).Value = DTP_From.Value.Date
        ' Ends the range at the next midnight, excluded, so the whole last day is covered,
        ' e.g. picking the 5th gives midnight at the start of the 6th.
        cmd.Parameters.Add("@ToDate", SqlDbType.DateTime).Value = DTP_TO.Value.Date.AddDays(1)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            ' Fill leaves an already open connection open, so Finally closes it even when the
            ' query fails.
            adp.Fill(dt)
        Finally
            con.Close()
        End Try

        DG.DataSource = dt
        If DG.Rows.Count > 0 Then
            ' Stops the first row from showing as selected after loading.
            DG.Rows(0).Selected = False
        End If

    End Sub
End Class
