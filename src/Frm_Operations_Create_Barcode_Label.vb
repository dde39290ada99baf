Imports System.Data.SqlClient
Imports System.Configuration

''' <summary>
''' Prints barcode labels for a gold or diamond stock item found by its ref number, as the stock
''' forms do: the labels are queued in Z_Barcode, one row per label, and the print monitor prints
''' them. A gold item's barcode carries its labor price, so ref R101 at 15 gives "R101-15", which
''' the sales order splits back on scanning. A diamond item's barcode is its ref alone, and its
''' label shows the selling price.
''' </summary>
Public Class Frm_Operations_Create_Barcode_Label
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim Ref_Number As String
    Dim Stock_Type As String

    Private Sub Frm_Operations_Create_Barcode_Label_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first entry in appSettings.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        sql = "select Ref_Number,Description,Stock_Type,Selling_Price_USd from Stock where Ref_Number=@Ref_Number and delete_flag='0' order by id desc"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number_Search.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.Fill(dt)
        con.Close()
        If dt.Rows.Count = 0 Then
            Ref_Number = ""
            Stock_Type = ""
            L_Description.Text = ""
            L_Barcode.Text = ""
            MsgBox("Entry Doesn't Exist.", vbInformation, "")
            Exit Sub
        End If
        Ref_Number = dt.Rows(0)("Ref_Number").ToString
        Stock_Type = dt.Rows(0)("Stock_Type").ToString
        L_Description.Text = dt.Rows(0)("Description").ToString
        If Stock_Type = "GOLD STOCK" Then
            L_Price.Text = "Labor  Price USD /gram"
            T_Labor_Selling.Clear()
        Else
            L_Price.Text = "Selling Price USD"
            T_Labor_Selling.Text = dt.Rows(0)("Selling_Price_USd").ToString
        End If
        Set_Barcode()
    End Sub

    Sub Set_Barcode()
        If Stock_Type = "GOLD STOCK" Then
            L_Barcode.Text = Ref_Number & "-" & T_Labor_Selling.Text
        Else
            L_Barcode.Text = Ref_Number
        End If
    End Sub

    Private Sub T_Labor_Selling_TextChanged(sender As Object, e As EventArgs) Handles T_Labor_Selling.TextChanged
        Set_Barcode()
    End Sub

    Private Sub T_Labor_Selling_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Selling.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Labor_Selling.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Qty_Print_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Qty_Print.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then e.Handled = False Else e.Handled = True
    End Sub

    Private Sub B_Print_Barcode_Click(sender As Object, e As EventArgs) Handles B_Print_Barcode.Click
        If Ref_Number = "" Then
            MsgBox("Search for the item first", vbInformation, "")
            Exit Sub
        End If
        If T_Qty_Print.Text = "" Then
            MsgBox("Qty to be printed is mandatory", vbInformation, "")
            Exit Sub
        End If
        If T_Labor_Selling.Text = "" Then
            MsgBox(L_Price.Text & " is mandatory", vbInformation, "")
            Exit Sub
        End If
        ' A price of 12.5 is printed as "# 12.5 #".
        Dim Price As String = "# " & T_Labor_Selling.Text & " #"
        ' Z_Barcode is emptied first, so it holds only this batch.
        sql = " delete Z_Barcode"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim i As Integer = 0
        Do While i < CInt(T_Qty_Print.Text)
            sql = "insert into Z_Barcode ( Barcode,Description,Price) values (@Barcode,@Description,@Price)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Barcode", L_Barcode.Text)
            cmd.Parameters.AddWithValue("@Description", Ref_Number)
            cmd.Parameters.AddWithValue("@Price", Price)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            i += 1
        Loop
        T_Qty_Print.Clear()
        PrintJobStatusMonitor.Show()
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Close()
    End Sub
End Class
