' Reads the combined statistics views into a typed DataSet and shows them through the CR_Stats
' report in this form's viewer. The Load handler connects, fills the table, wraps it in a
' DataView, binds that to the report and refreshes the viewer.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Configuration

Public Class Frm_Print_Stats
    Public Receiver As String
    Dim objDataView As DataView
    Dim objXrpFilter As New CR_Stats
    Dim con As SqlConnection
    Private Sub Frm_Print_Stats_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Receiver = "EndDay" Then Me.Close()
            con = New SqlConnection
            con.ConnectionString = ConfigurationManager.AppSettings.Get(0)


            Dim daComplete As New SqlDataAdapter
            Dim daComplete_2 As New SqlDataAdapter

            daComplete.SelectCommand = New SqlCommand
            daComplete.SelectCommand.Connection = con

            ' Listing the four sources with commas and no WHERE clause makes a cross join, so one
            ' row in each view gives one report row.
            daComplete.SelectCommand.CommandText = "select * from " & vbCrLf & " Z_Stats, Z_stats_CPV, Z_Stats_Orders, Z_Stats_GP" & vbCrLf


            Dim dsView As New DataSet1

            daComplete.Fill(dsView, "Stats")


            objDataView = New DataView(dsView.Tables("Stats"))


            objXrpFilter.SetDataSource(objDataView)
            Me.CrystalReportViewer1.ReportSource = objXrpFilter
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.RefreshReport()

        Catch ex As Exception
            ' Any failure during loading is shown to the user instead of escaping the Load
            ' handler.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try


    End Sub
End Class
