' On Load, reads rows from Z_Statement and Z_Statement_Details into a DataSet1 table named
' Account_Statement, then binds a view of it to a CR_Fund_Statement report in the viewer.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Print_Fund_Statement
    Dim objDataView As DataView
    Dim objXrpFilter As CR_Fund_Statement = New CR_Fund_Statement
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Fund_Statement_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim da1 As New System.Data.SqlClient.SqlDataAdapter
        Dim da2 As New System.Data.SqlClient.SqlDataAdapter

        da1.SelectCommand = New System.Data.SqlClient.SqlCommand
        da1.SelectCommand.Connection = con

        ' With no join condition, the comma join returns each row of Z_Statement paired with each
        ' row of Z_Statement_Details.
        da1.SelectCommand.CommandText = "select * from Z_Statement,Z_Statement_Details "
        Dim ds As New DataSet1
        da1.Fill(ds, "Account_Statement")
        Me.objDataView = New DataView(ds.Tables("Account_Statement"))
        Me.objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = Me.objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
End Class
