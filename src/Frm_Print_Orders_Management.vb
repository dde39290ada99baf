Option Explicit On
Option Strict On

Imports System.Data.SqlClient

Public Class Frm_Print_Orders_Management
    Dim objDataView As DataView

    Dim objXrpFilter As New CR_Order_Management

    Dim con As SqlConnection

    Private Sub Frm_Print_Orders_Management_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.con = New System.Data.SqlClient.SqlConnection()
        Me.con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim dta As New SqlDataAdapter
        dta.SelectCommand = New SqlCommand()
        dta.SelectCommand.Connection = Me.con
        ' With no WHERE clause, the report lists whatever Z_Orders_Management contains when the
        ' form opens.
        dta.SelectCommand.CommandText = "select * from Z_Orders_Management "
        Dim DtSet1 As New DataSet1()
        ' The connection is left closed, so Fill opens it for the read and closes it again; the
        ' name Z_Orders_Management links this fill to the table lookup below.
        dta.Fill(DtSet1, "Z_Orders_Management")
        objDataView = New DataView(DtSet1.Tables("Z_Orders_Management"))

        objXrpFilter.SetDataSource(objDataView)

        ' Pass the report to the report viewer
        Me.CrystalReportViewer1.ReportSource = objXrpFilter

        ' The viewer is refreshed once the source is set, so it draws the newly bound rows.
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

End Class
