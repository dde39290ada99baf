Imports System.Data.SqlClient
Public Class Frm_lookUp_Invoice
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Set by whoever opens this lookup; "UPDATE", "PRINT" or "RETURN" decides what a row pick does
    ''' in DG_CellContentClick, and any other value makes a pick do nothing.
    ''' </summary>
    Public receiver As String
    Private Sub Frm_lookUp_Invoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first entry in the appSettings section, whatever its key.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)
        ' Only access right "2" may choose the date range; everyone else gets locked pickers with
        ' the start moved back 20 days.
        If Frm_Login.T_Access_Right.Text = "2" Then
            DTP_From.Enabled = True
            DTP_To.Enabled = True
        Else
            DTP_From.Enabled = False
            DTP_To.Enabled = False
            DTP_From.Text = Today.AddDays(-20)
        End If
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        ' The position of the first dash is stored as text and converted back to a number by
        ' Substring, so "1234-5" gives 4 and is cut to "1234".
        Dim Barcode As String = T_Barcode.Text.IndexOf("-")
        ' The barcode wins over the invoice number, and the date range alone is used only when
        ' both boxes are empty.
        If Not T_Barcode.Text = "" Then
            If T_Barcode.Text.Contains("-") Then T_Barcode.Text = T_Barcode.Text.Substring(0, Barcode)
            ' Matches the barcode against ref_number in the order lines, pairs each line with its
            ' order by equal date, and limits results to the chosen days from start to end of day.
            sql = " select I_ID as [INVOICE#],OD.Entry_Date as [DATE],c.Name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Total,Email,o.O_ID from Clients c, Order_Main O, Order_Details OD, Stock S where S.id=od.Stock_ID and od.ref_number =@RefNumber  and C.ID = o.C_ID and od.Entry_Date=o.O_Date and  o.O_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_To.Text & " 11:59:59 PM'    order by  I_ID Desc"
        ElseIf Not T_Invoice_Number.Text = "" Then
            sql = " select I_ID as [INVOICE#],O_Date as [DATE],c.Name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Total,Email,S.O_ID from Clients c, Order_Main S where  C.ID = S.C_ID and I_ID=@InvoiceNumber and S.Delete_Flag='0' "
        Else
            sql = " select I_ID as [INVOICE#],O_Date as [DATE],c.Name as [CLIENT],C.id,C.Mobile,C.address,account_balance,Total,Email,S.O_ID from Clients c, Order_Main S where  C.ID = S.C_ID and O_Date between '" & DTP_From.Text & " 00:00:00 AM' and '" & DTP_To.Text & " 11:59:59 PM' and S.Delete_Flag='0' order by  I_ID Desc"
        End If
        cmd = New SqlCommand(sql, con)
        ' Both parameters are always added, and each query uses only the ones it names.
        cmd.Parameters.AddWithValue("@RefNumber", T_Barcode.Text)
        cmd.Parameters.AddWithValue("@InvoiceNumber", T_Invoice_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim DT As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT)
        con.Close()
        DG.DataSource = DT
        ' Hides columns 4 to 9 so that only the invoice number, date, client and client id are
        ' shown.
        DG.Columns(4).Visible = False
        DG.Columns(5).Visible = False
        DG.Columns(6).Visible = False
        DG.Columns(7).Visible = False
        DG.Columns(8).Visible = False
        DG.Columns(9).Visible = False
        ' A count of 2 means exactly one data row besides the grid's last row, so that row is
        ' taken at once without a click.
        If DG.RowCount = 2 Then DG_CellContentClick(Nothing, Nothing)
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' A pick on the grid's last row is ignored.
        If DG.SelectedRows(0).Index = DG.RowCount - 1 Then
        ElseIf receiver = "UPDATE" Then
            Me.Close()
        ElseIf receiver = "PRINT" Then
            ' Receiver is set before the fields are filled and the form is shown.
            Frm_Operations_Sales_Order.Receiver = "PRINT"
            Frm_Operations_Sales_Order.I_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.Entry_date = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.T_Client_Name.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.C_ID = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.T_Total.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Sales_Order.Show()
            Me.Close()
        ElseIf receiver = "RETURN" Then
            Frm_Operations_Return.T_Invoice_Number.Text = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.Entry_Date = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.T_Client.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.Client_ID = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.T_Total.Text = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString
            ' Unlike the print path, a return also needs the order id.
            Frm_Operations_Return.O_ID = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Return.Receiver = "NEW"
            Frm_Operations_Return.Show()
            Me.Close()
        End If
    End Sub

    Private Sub T_Invoice_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Invoice_Number.KeyPress
        Try
            ' Any key other than a digit is dropped, except character code 8, which passes
            ' through.
            If Not AscW(e.KeyChar) = 8 Then
                If Not Char.IsNumber(e.KeyChar) Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            End If
            ' Enter runs the search, and the empty Catch swallows any error from it.
            If Asc(e.KeyChar) = Keys.Enter Then B_Search_Click(Nothing, Nothing)
        Catch
        End Try
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub T_Barcode_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Barcode.KeyPress
        Try
            ' Character code 39 is blocked, and every other key passes through.
            If Asc(e.KeyChar) = 39 Then
                e.Handled = True
            Else
                e.Handled = False
            End If

            If Asc(e.KeyChar) = Keys.Enter Then B_Search_Click(Nothing, Nothing)
        Catch
        End Try
    End Sub

    Private Sub T_Barcode_TextChanged(sender As Object, e As EventArgs) Handles T_Barcode.TextChanged

    End Sub

    Private Sub T_Invoice_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Invoice_Number.TextChanged

    End Sub
End Class
