' Lists all Z_Clients rows in the CR_Suppliers Crystal report. They are loaded in the form's Load
' handler through a typed DataSet and a DataView bound to the report.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration

Public Class Frm_Print_Suppliers
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Suppliers
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Suppliers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        Dim daComplete As New SqlDataAdapter
        Dim daComplete_2 As New SqlDataAdapter

        daComplete.SelectCommand = New SqlCommand
        daComplete.SelectCommand.Connection = con

        daComplete.SelectCommand.CommandText = "select * from Z_Clients "


        Dim dsView As New DataSet1

        ' Rows go into the DataSet1 table named Z_Clients, and the view below is built from that
        ' same name, so the two must match.
        daComplete.Fill(dsView, "Z_Clients")


        objDataView = New DataView(dsView.Tables("Z_Clients"))


        objXrpFilter.SetDataSource(objDataView)
        Me.CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
End Class
