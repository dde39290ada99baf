Imports System.Data.SqlClient
Imports System.Configuration
Imports Seagull.BarTender.Print

''' <summary>
''' Prints the queued barcode labels on the barcode printer (Frm_Main.Printer_Barcode) through the
''' label printer's engine, and lists each label's job status. The caller sets Receiver before
''' Show: "Gold" prints this counter's PO gold tag from Z_Barcode, "R" the exchange labels in
''' Z_Barcode_Return, and unset the stock labels in Z_Barcode. Receiver is cleared once the labels
''' are sent, so a caller that leaves it unset gets the stock labels. Each Show prints again, also
''' when the monitor is already open or was hidden.
''' </summary>
Public Class PrintJobStatusMonitor
    Public Receiver As String

    Public Shadows Sub Show()
        MyBase.Show()
        Print_Labels()
    End Sub

    Sub Print_Labels()
        Dim sql As String
        Dim Label_Format As String
        If Receiver = "Gold" Then
            sql = "select Barcode,Description,Type,Weight_Gold,Price,Loss,Line1,Line2,Line3,Line4,Line5,Line6,Stock_Type,Color,Size,Remarks,External_Ref_Number,External_URL from Z_Barcode where Counter=@Counter"
            Label_Format = "Barcode_Gold.btw"
        ElseIf Receiver = "R" Then
            sql = "select Barcode,Description,Weight_Gold from Z_Barcode_Return"
            Label_Format = "Barcode_Return.btw"
        Else
            sql = "select Barcode,Description,Price from Z_Barcode"
            Label_Format = "Barcode.btw"
        End If
        Receiver = ""
        LB_Jobs.Items.Clear()
        Try
            Dim dt As New DataTable
            Using con As New SqlConnection(ConfigurationManager.AppSettings.Get(0))
                Dim cmd As New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Counter", If(Frm_Main.Counter, ""))
                Dim adp As New SqlDataAdapter(cmd)
                adp.Fill(dt)
            End Using
            ' The label formats are kept with the report layouts. One record is one label, so
            ' the format prints a single copy of each.
            Dim Label_Engine As New Engine
            Label_Engine.Start()
            Try
                Dim Label_Document = Label_Engine.Documents.Open(Frm_Main.Crystal_Report & Label_Format)
                Label_Document.PrintSetup.PrinterName = Frm_Main.Printer_Barcode
                Label_Document.PrintSetup.IdenticalCopiesOfLabel = 1
                Dim Printed As Integer = 0
                For Each row As DataRow In dt.Rows
                    For Each column As DataColumn In dt.Columns
                        Label_Document.SubStrings(column.ColumnName).Value = row(column).ToString
                    Next
                    Dim Job_Result = Label_Document.Print("Label " & row("Barcode").ToString, 10000)
                    If Job_Result = Result.Success Then Printed += 1
                    LB_Jobs.Items.Add(row("Barcode").ToString & " : " & Job_Result.ToString)
                Next
                L_Status.Text = Printed & " of " & dt.Rows.Count & " label(s) printed on " & Frm_Main.Printer_Barcode
            Finally
                Label_Engine.Stop()
            End Try
        Catch ex As Exception
            L_Status.Text = "Printing failed: " & ex.Message
        End Try
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Close()
    End Sub
End Class
