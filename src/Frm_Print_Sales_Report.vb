' Loads every row of the Z_Sales table into a typed DataSet when the form opens, wraps it in a
' DataView, binds that to a CR_Sales_Report instance and shows it in the report viewer.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Print_Sales_Report
    Public Receiver As String
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Sales_Report
    Private con As SqlConnection
    Private Sub Frm_Print_Sales_Report_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        con = New SqlConnection()
        ' The connection string is read by position as the first appSettings entry, so reordering
        ' the config entries changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Dim cmd As SqlDataAdapter = New SqlDataAdapter()
        Dim cmd2 As SqlDataAdapter = New SqlDataAdapter()
        cmd.SelectCommand = New SqlCommand()
        cmd.SelectCommand.Connection = con
        cmd.SelectCommand.CommandText = "select * from Z_Sales "
        Dim DS As DataSet1 = New DataSet1()
        ' Fill opens and closes the connection itself, and the "Z_Sales" table name must match the
        ' lookup on the next line.
        cmd.Fill(DS, "Z_Sales")
        objDataView = New DataView(DS.Tables("Z_Sales"))
        ' The report reads its rows through the DataView, not the DataSet directly.
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub
End Class
