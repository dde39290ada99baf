' On load, prints CR_RV_Manager1 to the cashier printer from Frm_Main and closes the form.
Imports System.Drawing.Printing
Public Class Frm_Print_RV_Manager

    Private Sub Frm_Print_RV_Manager_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            For Each printer As String In PrinterSettings.InstalledPrinters
                ' Without a matching installed printer, the loop ends with nothing printed and the
                ' form left open.
                If printer = Frm_Main.Printer_Cashier Then
                    CR_RV_Manager1.PrintOptions.PrinterName = Frm_Main.Printer_Cashier
                    ' Prints one collated copy of pages 1 through 10.
                    CR_RV_Manager1.PrintToPrinter(1, True, 1, 10)
                    CR_RV_Manager1.Close()
                    CR_RV_Manager1.Dispose()
                    Me.Close()
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
