Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Public Module Cls_Print_Control

    ''' <summary>
    ''' Fills the table tableName from sql, loads rptFileName from the report folder
    ''' (Frm_Main.Crystal_Report, the "Crystal Report Directory" setting) and prints it, without a
    ''' preview, to printerName. Values, if any, are the sql's parameters @P0, @P1, ….
    ''' </summary>
    Public Sub Fn_Print_Direct_CR(sql As String, tableName As String, rptFileName As String, printerName As String, ParamArray Values As Object())
        Dim ds As New DataSet
        Using adp As New SqlDataAdapter(sql, System.Configuration.ConfigurationManager.AppSettings.Get(0))
            For i = 0 To Values.Length - 1
                adp.SelectCommand.Parameters.AddWithValue("@P" & i, Values(i))
            Next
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
