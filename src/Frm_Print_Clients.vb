' Shows every row of Z_Clients in a viewer through the clients report layout. Loading fills a
' typed dataset, wraps its table in a DataView and binds that view to the report. Closing the form
' detaches the report from the viewer, then closes and disposes it.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient

Public Class Frm_Print_Clients
    Dim objDataView As DataView

    Dim objXrpFilter As New CR_Clients

    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_Clients_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.con = New System.Data.SqlClient.SqlConnection()
        ' The connection string is the first application setting, taken by position.
        Me.con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim dta As New SqlDataAdapter
        Dim dtb As New SqlDataAdapter
        dta.SelectCommand = New SqlCommand()
        dta.SelectCommand.Connection = Me.con
        dta.SelectCommand.CommandText = "select * from Z_Clients "
        Dim DtSet1 As New DataSet1()
        ' Fill opens and closes the connection on its own.
        dta.Fill(DtSet1, "Z_Clients")
        objDataView = New DataView(DtSet1.Tables("Z_Clients"))

        objXrpFilter.SetDataSource(objDataView)

        ' Pass the report to the report viewer
        Me.CrystalReportViewer1.ReportSource = objXrpFilter

        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub

    Private Sub Frm_Print_Clients_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The viewer is detached first so it no longer points at the report while the report is
        ' closed and disposed.
        Me.CrystalReportViewer1.ReportSource = Nothing
        objXrpFilter.Close()
        objXrpFilter.Dispose()
    End Sub

End Class
