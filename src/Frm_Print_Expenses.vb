' Reads every row of Z_Expenses into a typed DataSet1, wraps that table in a DataView and binds it
' to a CR_Expenses report shown in the viewer. All loading happens once, in the form's Load
' handler, and closing the form releases the report.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Print_Expenses
    Dim objDataView As DataView
    Dim objXrpFilter As CR_Expenses = New CR_Expenses
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Expenses_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' Takes the first appSettings entry by position, so the order of keys in the config file
        ' decides which connection is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim da1 As New System.Data.SqlClient.SqlDataAdapter
        Dim da2 As New System.Data.SqlClient.SqlDataAdapter

        da1.SelectCommand = New System.Data.SqlClient.SqlCommand
        da1.SelectCommand.Connection = con

        da1.SelectCommand.CommandText = "select * from Z_Expenses "
        Dim ds_Cash_On_Hand As New DataSet1
        da1.Fill(ds_Cash_On_Hand, "Z_Expenses")
        Me.objDataView = New DataView(ds_Cash_On_Hand.Tables("Z_Expenses"))
        Me.objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = Me.objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

    Private Sub Frm_Print_Expenses_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Detaches the report from the viewer before the report is closed and disposed.
        CrystalReportViewer1.ReportSource = Nothing
        Me.objXrpFilter.Close()
        Me.objXrpFilter.Dispose()
    End Sub
End Class
