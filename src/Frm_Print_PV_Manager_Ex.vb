' On load, prints CR_PV_Manager_Ex1 to the cashier printer set on Frm_Main and closes itself,
' showing any error as an exclamation message box.
Imports System.Drawing.Printing
Public Class Frm_Print_PV_Manager_Ex
    Private Sub Frm_Print_PV_Manager_Ex_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            For Each printer As String In PrinterSettings.InstalledPrinters
                ' Printing runs only when an installed printer carries the configured name, so a
                ' missing or renamed printer is skipped without any message.
                If printer = Frm_Main.Printer_Cashier Then
                    CR_PV_Manager_Ex1.PrintOptions.PrinterName = Frm_Main.Printer_Cashier
                    CR_PV_Manager_Ex1.PrintToPrinter(1, True, 1, 10)
                    CR_PV_Manager_Ex1.Close()
                    CR_PV_Manager_Ex1.Dispose()
                    Me.Close()
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
