Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Prints exchange labels for the items of an invoice, as a closed sales order does: the chosen
''' items (all of them once the invoice is loaded) are queued in Z_Barcode_Return with the invoice
''' number and the last day of exchange, 20 days after the sale, and the print monitor prints them.
''' </summary>
Public Class Frm_Operations_Create_Return_Barcode_Label
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim I_ID As String

    Private Sub Frm_Operations_Create_Return_Barcode_Label_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        sql = "select od.Ref_Number as [Barcode],od.Description as [ITEM],od.Qty as [QTY],o.O_Date as [DATE] from Order_Main O, Order_Details OD " &
            " where o.I_ID=@I_ID and od.O_ID=o.O_ID and od.Entry_Date=o.O_Date and od.delete_flag='0' and o.delete_flag='0' order by od.id asc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@I_ID", T_Invoice_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.Fill(dt)
        con.Close()
        DG_Items.DataSource = dt
        I_ID = T_Invoice_Number.Text
        If dt.Rows.Count = 0 Then
            MsgBox("Invoice Doesn't Exist.", vbInformation, "")
        End If
        DG_Items.SelectAll()
    End Sub

    Private Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click
        If DG_Items.SelectedRows.Count = 0 Then
            MsgBox("Select the items to print", vbInformation, "")
            Exit Sub
        End If
        Cls_Check_Z_Table.Clear_Return_Barcodes()
        For Each row As DataGridViewRow In DG_Items.Rows
            If row.Selected Then
                sql = "insert into  Z_Barcode_Return(Barcode,Description,Weight_Gold) Values (@Barcode,@Description,@Weight_Gold)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Barcode", row.Cells("Barcode").Value.ToString.ToUpper)
                cmd.Parameters.AddWithValue("@Description", I_ID)
                cmd.Parameters.AddWithValue("@Weight_Gold", CStr(CDate(row.Cells("DATE").Value).Date.AddDays(20)))
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Next
        PrintJobStatusMonitor.Receiver = "R"
        PrintJobStatusMonitor.Show()
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Close()
    End Sub
End Class
