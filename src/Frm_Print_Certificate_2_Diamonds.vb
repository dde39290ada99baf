' Prints the two-diamond certificate report on load, as one collated copy of pages 1 to 10 on the
' printer named by Frm_Main.Printer_Barcode, then closes and disposes the report and closes the
' form.
Option Explicit On
Option Strict On

Public Class Frm_Print_Certificate_2_Diamonds

    Private Sub Frm_Print_Certificate_2_Diamonds_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            For Each printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters

                ' The name must match an installed printer exactly; otherwise nothing prints.
                If printer = Frm_Main.Printer_Barcode Then

                    CR_Certificate_2_Diamonds1.PrintOptions.PrinterName = Frm_Main.Printer_Barcode
                    CR_Certificate_2_Diamonds1.PrintToPrinter(1, True, 1, 10)
                    CR_Certificate_2_Diamonds1.Close()
                    CR_Certificate_2_Diamonds1.Dispose()
                    Me.Close()
                End If

            Next
        Catch ex As Exception
            MessageBox.Show("The certificate could not be printed: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
