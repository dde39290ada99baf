' Prints stock validation data with the CR_Stock_Validation report, running whatever SQL the stock
' reports form has prepared. The Load handler fills a typed DataSet table named Stock, wraps it in
' a DataView and binds it to the report.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration

Public Class Frm_Print_Stock_Validation
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Stock_Validation
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Stock_Validation_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        Dim daComplete As New SqlDataAdapter
        Dim daComplete_2 As New SqlDataAdapter

        daComplete.SelectCommand = New SqlCommand
        daComplete.SelectCommand.Connection = con

        ' The query comes from the default Frm_Reports_Stock instance, so its SQL_Print must be
        ' set before this form loads.
        daComplete.SelectCommand.CommandText = My.Forms.Frm_Reports_Stock.SQL_Print


        Dim dsView As New DataSet1

        daComplete.Fill(dsView, "Stock")


        objDataView = New DataView(dsView.Tables("Stock"))


        objXrpFilter.SetDataSource(objDataView)
        Me.CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
End Class
