' Loads every row of Z_Certificate into a typed dataset and shows it in the viewer through one of
' three certificate report layouts. The caller sets receiver to "1", "2" or "3" before the viewer
' loads, and that value picks the layout.
Option Explicit On
Option Strict On

Imports System.Data.SqlClient

Public Class Frm_Print_Certificate

    Dim objDataView As DataView

    Dim objXrpFilter1 As New CR_Certificate_1_Diamond
    Dim objXrpFilter2 As New CR_Certificate_2_Diamonds
    Dim objXrpFilter3 As New CR_Certificate_3_Diamonds

    Dim con As SqlConnection
    ''' <summary>
    ''' Compared as a string, so only the exact texts "1", "2" and "3" select a layout; any other
    ''' value, including Nothing, leaves the viewer without a report source.
    ''' </summary>
    Public receiver As String

    Private Sub CrystalReportViewer1_Load(sender As System.Object, e As System.EventArgs) Handles CrystalReportViewer1.Load
        Me.con = New System.Data.SqlClient.SqlConnection()
        ' The connection string is the first application setting, read by position rather than by
        ' key.
        Me.con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        Dim dta As New SqlDataAdapter
        Dim dtb As New SqlDataAdapter
        dta.SelectCommand = New SqlCommand()
        dta.SelectCommand.Connection = Me.con
        dta.SelectCommand.CommandText = "select * from Z_Certificate "
        Dim DtSet1 As New DataSet1()
        ' Fill opens the closed connection itself and closes it again afterwards, so no explicit
        ' Open is needed.
        dta.Fill(DtSet1, "Z_Certificate")
        objDataView = New DataView(DtSet1.Tables("Z_Certificate"))

        If receiver = "1" Then
            objXrpFilter1.SetDataSource(objDataView)

            ' Pass the report to the report viewer
            Me.CrystalReportViewer1.ReportSource = objXrpFilter1
        ElseIf receiver = "2" Then
            objXrpFilter2.SetDataSource(objDataView)

            ' Pass the report to the report viewer
            Me.CrystalReportViewer1.ReportSource = objXrpFilter2
        ElseIf receiver = "3" Then
            objXrpFilter3.SetDataSource(objDataView)

            ' Pass the report to the report viewer
            Me.CrystalReportViewer1.ReportSource = objXrpFilter3
        End If
        ' Both refreshes run even when no layout was chosen.
        CrystalReportViewer1.Refresh()
        CrystalReportViewer1.RefreshReport()
    End Sub

End Class
