' On load, reads rows from two statement tables into a typed dataset, wraps them in a view and
' hands that view to a Crystal report shown in the viewer.
Imports System.Data.SqlClient
Public Class Frm_Print_Supplier_Statement
    Dim objDataView As DataView
    Dim objXrpFilter As CR_Supplier_Statement = New CR_Supplier_Statement()

    Dim con As SqlConnection
    Public receiver As String

    Private Sub Frm_Print_Supplier_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection()
        ' The connection string is taken from the first appSettings entry by position, so
        ' reordering the config file changes which database is read.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)

        Dim da As SqlDataAdapter = New SqlDataAdapter()
        Dim dd As SqlDataAdapter = New SqlDataAdapter()

        da.SelectCommand = New SqlCommand
        da.SelectCommand.Connection = con
        da.SelectCommand.CommandText = "select * from Z_Statement,Z_Statement_Details "

        Dim full As DataSet1 = New DataSet1
        ' Fill opens and closes the connection itself; rows land in a table named
        ' Account_Statement, which the DataView below looks up by that name.
        da.Fill(full, "Account_Statement")
        objDataView = New DataView(full.Tables("Account_Statement"))
        objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()

    End Sub
End Class
