' Lets the user choose, for the current counter, which installed printer handles the first orders
' slip, the second orders slip, the cashier and the barcode output, and saves that choice in
' Setup_Printers. On load the connection is created, the four combo boxes are filled with
' installed printer names, and then the counter's saved row is copied into them. Saving writes the
' combo box text back to the table and to Frm_Main. The sql, cmd and adp fields are shared and
' overwritten by each query.
Imports System.Configuration
Imports System.Data.SqlClient
Public Class Frm_Setup_Configure_Printers

    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    Private Sub Frm_Setup_Configure_Printers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New Data.SqlClient.SqlConnection()
        ' Get(0) picks the first appSettings entry by position, so reordering the config file
        ' changes which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.[Get](0)
        Load_Printers()
        Load_Configured_Printers()
    End Sub


    Sub Load_Configured_Printers()
        '-----------------------------------------------------------------------------------------load dg
        sql = " select orders_1,orders_2,Cashier,Barcode FROM Setup_Printers where counter =@Counter "
        cmd = New Data.SqlClient.SqlCommand(sql, con)
        ' Appending an empty string turns Counter into text, so a Nothing counter becomes ""
        ' rather than a null parameter.
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        adp = New Data.SqlClient.SqlDataAdapter(cmd)
        Dim ds_setup_printers As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(ds_setup_printers)
        con.Close()
        ' Grid columns follow the select list, so column indexes 0 to 3 are orders_1, orders_2,
        ' Cashier and Barcode.
        DG_DROP.DataSource = ds_setup_printers
        '--------------------------------------------------------------------------------------------------
        Try
            ' When the counter has no saved row, reading row 0 fails and the empty Catch leaves
            ' the boxes unset.
            CB_Orders_1.Text = DG_DROP.Item(0, 0).Value.ToString
            CB_Orders_2.Text = DG_DROP.Item(1, 0).Value.ToString
            CB_Cashier.Text = DG_DROP.Item(2, 0).Value.ToString
            CB_Barcode.Text = DG_DROP.Item(3, 0).Value.ToString
        Catch

        End Try

    End Sub


    Public Sub Load_Printers()
        ' Add list of installed printers found to the combobox
        Dim i As String
        ' Each box gets the same names in the order the system reports them.
        For Each i In Drawing.Printing.PrinterSettings.InstalledPrinters
            CB_Orders_1.Items.Add(i)
        Next
        Dim A As String
        For Each A In Drawing.Printing.PrinterSettings.InstalledPrinters
            CB_Orders_2.Items.Add(A)
        Next
        Dim B As String
        For Each B In Drawing.Printing.PrinterSettings.InstalledPrinters
            CB_Cashier.Items.Add(B)
        Next
        For Each d As String In Drawing.Printing.PrinterSettings.InstalledPrinters
            CB_Barcode.Items.Add(d)
        Next

    End Sub


    Private Sub B_Add_Click(sender As Object, e As EventArgs) Handles B_Add.Click
        Dim msg, style, title, response
        msg = "Are you sure you want to Update the Printers Configuration ?"    ' Define message.
        ' vbDefaultButton2 makes No the default, so pressing Enter cancels.
        style = vbYesNo + vbCritical + vbDefaultButton2     ' Define buttons.
        title = "Confirm Update !"    ' Define title.
        ' Display message.
        response = MsgBox(msg, style, title)
        If response = vbYes Then    ' User chose Yes.

            ' This updates the existing row for the counter, or adds one if none is saved yet.
            sql = "Update Setup_Printers set Barcode=@Barcode ,Orders_1=@Orders_1 , Orders_2=@Orders_2 ,Cashier=@Cashier where counter =@Counter"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", CB_Barcode.Text)
            cmd.Parameters.AddWithValue("@Orders_1", CB_Orders_1.Text)
            cmd.Parameters.AddWithValue("@Orders_2", CB_Orders_2.Text)
            cmd.Parameters.AddWithValue("@Cashier", CB_Cashier.Text)
            cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
            con.Open()
            Try
                ' Zero affected rows means this counter has no row yet, so the same command and
                ' parameters are reused with insert text.
                If cmd.ExecuteNonQuery() = 0 Then
                    cmd.CommandText = "Insert into Setup_Printers (Barcode,Orders_1,Orders_2,Cashier,counter) values (@Barcode,@Orders_1,@Orders_2,@Cashier,@Counter)"
                    cmd.ExecuteNonQuery()
                End If
            Finally
                ' The connection closes even if a statement throws, and the exception then skips
                ' the Frm_Main update.
                con.Close()
            End Try

            ' Frm_Main's printer fields take the new names right away, without rereading the
            ' table.
            Frm_Main.Printer_Orders_1 = CB_Orders_1.Text
            Frm_Main.Printer_Orders_2 = CB_Orders_2.Text
            Frm_Main.Printer_Cashier = CB_Cashier.Text
            Frm_Main.Printer_Barcode = CB_Barcode.Text

            MsgBox("Printers Successfully Configured", MsgBoxStyle.Information, "")
            Me.Close()
        End If
    End Sub


End Class
