' Fills a typed DataSet from Z_Stock and displays it through the CR_Stock_Qty_Only report in the
' form's viewer. The connect, fill, DataView binding and refresh all happen in one Load handler.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration

Public Class Frm_Print_Stock_Qty_Only
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Stock_Qty_Only
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Stock_Qty_Only_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        Dim daComplete As New SqlDataAdapter
        Dim daComplete_2 As New SqlDataAdapter

        daComplete.SelectCommand = New SqlCommand
        daComplete.SelectCommand.Connection = con

        daComplete.SelectCommand.CommandText = "select * from Z_Stock "


        Dim dsView As New DataSet1

        ' Fill opens and closes the connection itself. With no Try here, a database error leaves
        ' Load as an exception.
        daComplete.Fill(dsView, "Z_Stock")


        objDataView = New DataView(dsView.Tables("Z_Stock"))


        objXrpFilter.SetDataSource(objDataView)
        Me.CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
End Class
