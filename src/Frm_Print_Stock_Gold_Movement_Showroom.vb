' Shows every row of Z_Stock in the CR_Stock_Movement_Show Crystal report. The Load handler builds
' a connection, fills a typed DataSet table with the query result, wraps it in a DataView, binds
' that to the report and refreshes the viewer.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration

Public Class Frm_Print_Stock_Gold_Movement_Showroom
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Stock_Movement_Show
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Stock_Gold_Movement_Showroom_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        ' Uses the first appSettings entry, so the order of entries in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        Dim daComplete As New SqlDataAdapter
        Dim daComplete_2 As New SqlDataAdapter

        daComplete.SelectCommand = New SqlCommand
        daComplete.SelectCommand.Connection = con

        daComplete.SelectCommand.CommandText = "select * from Z_Stock "


        Dim dsView As New DataSet1

        daComplete.Fill(dsView, "Z_Stock")


        objDataView = New DataView(dsView.Tables("Z_Stock"))


        objXrpFilter.SetDataSource(objDataView)
        Me.CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
End Class
