Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Public Module Cls_Print_Control

    ''' <summary>
    ''' Fills the table tableName from sql, loads rptFileName from the report folder
    ''' (Frm_Main.Crystal_Report, the "Crystal Report Directory" setting) and prints it, without a
    ''' preview, to printerName.
    ''' </summary>
    Public Sub Fn_Print_Direct_CR(sql As String, tableName As String, rptFileName As String, printerName As String)
        Dim ds As New DataSet
        Using adp As New SqlDataAdapter(sql, System.Configuration.ConfigurationManager.AppSettings.Get(0))
            adp.Fill(ds, tableName)
        End Using
        Dim report As New ReportDocument
        report.Load(System.IO.Path.Combine(Frm_Main.Crystal_Report, rptFileName))
        report.SetDataSource(ds)
        report.PrintOptions.PrinterName = printerName
        report.PrintToPrinter(1, True, 0, 0)
        report.Close()
        report.Dispose()
    End Sub

End Module
