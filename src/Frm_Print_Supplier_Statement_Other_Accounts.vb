' Loads rows from Z_Statement and Z_Statement_Details when the form opens and shows them in a
' Crystal Reports viewer through CR_Supp_Statement_Other_Accounts.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Configuration


Public Class Frm_Print_Supplier_Statement_Other_Accounts
    Dim objDataView As DataView
    Private objXrpFilter As New CR_Supp_Statement_Other_Accounts
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Supplier_Statement_Other_Accounts_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        con = New SqlConnection

        ' The connection string is whichever appSettings entry comes first in the config file.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


        Dim da As System.Data.SqlClient.SqlDataAdapter = New SqlDataAdapter
        Dim da2 As System.Data.SqlClient.SqlDataAdapter = New SqlDataAdapter
        da.SelectCommand = New System.Data.SqlClient.SqlCommand
        da.SelectCommand.Connection = con
        ' The comma join has no condition, so every Z_Statement row is paired with every
        ' Z_Statement_Details row.
        da.SelectCommand.CommandText = "select * from Z_Statement,Z_Statement_Details "
        Dim objDataSet As DataSet1 = New DataSet1
        ' Fill opens and closes the connection itself. Rows land in DataSet1's Account_Statement
        ' table, which the view below wraps for the report.
        da.Fill(objDataSet, "Account_Statement")

        objDataView = New System.Data.DataView(objDataSet.Tables("Account_Statement"))


        objXrpFilter.SetDataSource(objDataView)

        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub
End Class
