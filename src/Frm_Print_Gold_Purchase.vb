' On Load, reads all of Z_Gold_Purchase into a DataSet1, exposes that table through a DataView and
' hands it to a CR_Gold_Purchase report shown in the viewer.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Print_Gold_Purchase
    Dim objDataView As DataView
    Dim objXrpFilter As CR_Gold_Purchase = New CR_Gold_Purchase
    Dim con As SqlConnection
    Public receiver As String
    Private Sub Frm_Print_Gold_Purchase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Dim da1 As New System.Data.SqlClient.SqlDataAdapter
        Dim da2 As New System.Data.SqlClient.SqlDataAdapter

        da1.SelectCommand = New System.Data.SqlClient.SqlCommand
        da1.SelectCommand.Connection = con

        da1.SelectCommand.CommandText = "select * from Z_Gold_Purchase "
        Dim ds_Gold_Purchase As New DataSet1
        ' The table name passed to Fill must match the name read back on the next line, because
        ' Tables looks the table up by that name.
        da1.Fill(ds_Gold_Purchase, "Z_Gold_Purchase")
        Me.objDataView = New DataView(ds_Gold_Purchase.Tables("Z_Gold_Purchase"))
        Me.objXrpFilter.SetDataSource(objDataView)
        CrystalReportViewer1.ReportSource = Me.objXrpFilter
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub
End Class
