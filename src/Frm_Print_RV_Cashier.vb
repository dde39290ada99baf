' On load, sends CR_RV_Cashier1 to the cashier printer chosen on Frm_Main, then releases the
' report and closes the form.
Imports System.Drawing.Printing
Public Class Frm_Print_RV_Cashier

    Private Sub Frm_Print_RV_Cashier_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Any failure is caught and its message is shown to the user.
        Try
            For Each printer As String In PrinterSettings.InstalledPrinters
                If printer = Frm_Main.Printer_Cashier Then
                    CR_RV_Cashier1.PrintOptions.PrinterName = Frm_Main.Printer_Cashier
                    ' One collated copy is printed, limited to pages 1 to 10.
                    CR_RV_Cashier1.PrintToPrinter(1, True, 1, 10)
                    ' The report is closed and disposed before the form closes, so its document
                    ' resources are released even though the form itself is ending.
                    CR_RV_Cashier1.Close()
                    CR_RV_Cashier1.Dispose()
                    Me.Close()
                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
