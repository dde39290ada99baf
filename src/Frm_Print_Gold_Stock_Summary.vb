' Follows the same Load flow as the stock movement form: all of Z_Stock is read into a DataSet1,
' wrapped in a DataView and bound to a CR_Gold_Stock_Summary report.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Print_Gold_Stock_Summary
    Dim objDataView As DataView
    Dim objXrpFilter As CR_Gold_Stock_Summary = New CR_Gold_Stock_Summary
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Gold_Stock_Summary_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim da1 As New System.Data.SqlClient.SqlDataAdapter
        Dim da2 As New System.Data.SqlClient.SqlDataAdapter

        da1.SelectCommand = New System.Data.SqlClient.SqlCommand
        da1.SelectCommand.Connection = con

        da1.SelectCommand.CommandText = "select * from Z_Stock "
        Dim ds As New DataSet1
        da1.Fill(ds, "Z_Stock")
        Me.objDataView = New DataView(ds.Tables("Z_Stock"))
        ' SetDataSource gives the report this in-memory view, so the report reads these rows
        ' rather than querying the database itself.
        Me.objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = Me.objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
End Class
