Option Explicit On
Option Strict On

Imports System.Data.SqlClient

Public Class Frm_Print_Invoice_Details
    Dim objDataView As DataView

    Dim objXrpFilter As New CR_Invoice_A5

    Dim con As SqlConnection

    Private Sub Frm_Print_Invoice_Details_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.con = New System.Data.SqlClient.SqlConnection()
        Me.con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim dta As New SqlDataAdapter
        dta.SelectCommand = New SqlCommand()
        dta.SelectCommand.Connection = Me.con
        ' Every row present in Z_Invoice_Details at load time reaches the invoice report, since
        ' the query has no condition.
        dta.SelectCommand.CommandText = "select * from Z_Invoice_Details "
        Dim DtSet1 As New DataSet1()
        ' Fill opens the connection and closes it again on its own; the table name must match the
        ' one read on the next line.
        dta.Fill(DtSet1, "Z_Invoice_Details")
        objDataView = New DataView(DtSet1.Tables("Z_Invoice_Details"))

        ' Binding a view hands the report data that is already in memory.
        objXrpFilter.SetDataSource(objDataView)

        ' Pass the report to the report viewer
        Me.CrystalReportViewer1.ReportSource = objXrpFilter

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

End Class
