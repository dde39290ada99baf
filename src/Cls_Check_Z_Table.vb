Imports System.Data.SqlClient
Imports System.Configuration

Public Module Cls_Check_Z_Table

    ''' <summary>
    ''' Z_Barcode_Return is the queue of exchange labels, and the print monitor prints every row
    ''' in it. Rows left from an earlier print are removed here, before a new batch is queued, so
    ''' only that batch is printed.
    ''' </summary>
    Public Sub Clear_Return_Barcodes()
        Using con As New SqlConnection(ConfigurationManager.AppSettings.Get(0))
            Dim cmd As New SqlCommand("delete Z_Barcode_Return", con)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Module
