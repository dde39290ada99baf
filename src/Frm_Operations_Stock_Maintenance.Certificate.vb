' Builds and prints a diamond certificate for one stock item, and handles a few input and image
' events on this form. Print_Diamond_Certificate empties Z_Certificate, reads the item's weights,
' colors, qualities and stone counts from stock by Stock_ID into the DG_TEMP grid, and inserts one
' certificate row with the reference, name, mobile and price typed on the form. It then either
' opens Frm_Print_Certificate or prints straight to Frm_Main.Printer_Barcode with a one-, two- or
' three-diamond report. It shares the form's con, cmd, adp and sql fields and opens and closes con
' around each command, so con must be closed on entry. Button2 starts the print, the KeyPress
' handlers filter one character, and the image buttons load or capture a picture.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Stock_Maintenance
    Inherits System.Windows.Forms.Form

    Public Sub Print_Diamond_Certificate()
        'Delete temp certificate
        sql = " Truncate table  Z_Certificate"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        'Insert data in temp certificate
        sql = "Select '0','*0*','', st.Weight_Gold,st.Weight_Diamond,st.Color,st.Quality_Diamond,st.Number_Stone, st.Weight_Diamond_A,st.Color_A,st.Quality_Diamond_A,st.Number_Stone_A,st.Weight_Diamond_B,st.Color_B,st.Quality_Diamond_B,st.Number_Stone_B,st.Description,Weight_Gold_B  From stock St  Where St.id =@Stock_ID "
        cmd = New SqlCommand(sql, con)
        ' A Stock_ID of Nothing is sent as an empty string.
        cmd.Parameters.AddWithValue("@Stock_ID", If(Stock_ID, ""))
        adp = New SqlDataAdapter(cmd)
        Dim DT1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT1)
        con.Close()
        DG_TEMP.DataSource = DT1
        Dim Price As String
        Dim BC As String = T_Ref_Number.Text
        Dim Ref As String = T_Ref_Number.Text
        Price = T_Price_Certificate.Text
        Dim GP As String
        ' Gold weight falls back to Weight_Gold_B when Weight_Gold is zero or less: Weight_Gold 0
        ' and Weight_Gold_B 5.2 give GP = "5.2", later stored as "5.2(g)".
        If CDbl(DG_TEMP.Item(3, 0).Value.ToString) > 0 Then
            GP = DG_TEMP.Item(3, 0).Value.ToString
        Else
            GP = DG_TEMP.Item(17, 0).Value.ToString
        End If
        ' Gold holds Weight_Diamond (column 4), and is written to @Diamond_A with a "(ct)" suffix.
        Dim Gold As String = DG_TEMP.Item(4, 0).Value.ToString
        Dim Color_A As String, Quality_A As String
        Dim Diamond_A As String = DG_TEMP.Item(5, 0).Value.ToString
        Quality_A = DG_TEMP.Item(6, 0).Value.ToString
        Color_A = DG_TEMP.Item(7, 0).Value.ToString

        Dim Stones_A As String, Color_B As String
        ' Diamond_B and Diamond_C hold Weight_Diamond_A and Weight_Diamond_B (columns 8 and 12);
        ' besides being stored, they choose the report layout at the end.
        Dim Diamond_B As String = DG_TEMP.Item(8, 0).Value.ToString
        Color_B = DG_TEMP.Item(9, 0).Value.ToString
        Stones_A = DG_TEMP.Item(10, 0).Value.ToString
        Dim Stones_B As String = DG_TEMP.Item(11, 0).Value.ToString

        Dim Color_C As String, Quality_C As String
        Dim Diamond_C As String = DG_TEMP.Item(12, 0).Value.ToString
        Color_C = DG_TEMP.Item(13, 0).Value.ToString
        Quality_C = DG_TEMP.Item(14, 0).Value.ToString

        Dim Stones_C As String = DG_TEMP.Item(15, 0).Value.ToString
        Dim Description As String = DG_TEMP.Item(16, 0).Value.ToString

        Price = Price.Replace("1", "A")
        Price = Price.Replace("2", "B")
        Price = Price.Replace("3", "C")
        Price = Price.Replace("4", "D")
        Price = Price.Replace("5", "E")
        Price = Price.Replace("6", "F")
        Price = Price.Replace("7", "G")
        Price = Price.Replace("8", "H")
        Price = Price.Replace("9", "I")
        Price = Price.Replace(".", "M")

        sql = "Insert into Z_Certificate (Ref_Number,Barcode,Name,Mobile, " &
                " Date,Price,Gold,Diamond_A,Stones_A,Diamond_B,Stones_B,Description,Quality_A,Color_A,Quality_B,Color_B,Diamond_C,Stones_C,Quality_C,Color_C) Values (@Ref_Number,@Barcode,@Name,@Mobile, " &
                " @Date,@Price,@Gold,@Diamond_A,@Stones_A, " &
                " @Diamond_B,@Stones_B,@Description,@Quality_A,@Color_A,@Quality_B,@Color_B,@Diamond_C,@Stones_C,@Quality_C,@Color_C )"
        cmd = New SqlCommand(sql, con)
        ' Ref_Number and Barcode both receive T_Ref_Number.Text.
        cmd.Parameters.AddWithValue("@Ref_Number", BC)
        cmd.Parameters.AddWithValue("@Barcode", Ref)
        cmd.Parameters.AddWithValue("@Name", T_Name_Certificate.Text)
        cmd.Parameters.AddWithValue("@Mobile", T_Mobile_Certificate.Text)
        ' The date is stored as text, formatted by the current culture at the moment of printing.
        cmd.Parameters.AddWithValue("@Date", CStr(Now()))
        cmd.Parameters.AddWithValue("@Price", Price)
        cmd.Parameters.AddWithValue("@Gold", GP & "(g)")
        cmd.Parameters.AddWithValue("@Diamond_A", Gold & "(ct)")
        cmd.Parameters.AddWithValue("@Stones_A", Color_A)
        cmd.Parameters.AddWithValue("@Diamond_B", Diamond_B & "(ct)")
        cmd.Parameters.AddWithValue("@Stones_B", Stones_B)
        cmd.Parameters.AddWithValue("@Description", Description)
        cmd.Parameters.AddWithValue("@Quality_A", Quality_A)
        cmd.Parameters.AddWithValue("@Color_A", Diamond_A)
        cmd.Parameters.AddWithValue("@Quality_B", Stones_A)
        cmd.Parameters.AddWithValue("@Color_B", Color_B)
        cmd.Parameters.AddWithValue("@Diamond_C", Diamond_C)
        cmd.Parameters.AddWithValue("@Stones_C", Stones_C)
        cmd.Parameters.AddWithValue("@Quality_C", Quality_C)
        cmd.Parameters.AddWithValue("@Color_C", Color_C)
        con.Open()
        ' Finally closes con even if the insert fails; the exception still leaves the method, so
        ' nothing is printed.
        Try
            cmd.ExecuteNonQuery()
        Finally
            con.Close()
        End Try

        ' Empty weights become "0" so the CDbl checks below do not throw on an empty string.
        If Gold = "" Then Gold = "0"
        If Diamond_B = "" Then Diamond_B = "0"
        If Diamond_C = "" Then Diamond_C = "0"


        ' Both Diamond_B and Diamond_C zero picks the one-diamond layout, only Diamond_C zero the
        ' two-diamond one, anything else three: Diamond_B "0.3" with Diamond_C "" gives receiver
        ' "2" or CR_Certificate_2_Diamonds.rpt.
        If CDbl(Diamond_C) = 0 And CDbl(Diamond_B) = 0 Then
            ' With no printer in Frm_Main.Printer_Barcode, the layout code is handed to
            ' Frm_Print_Certificate before it is shown; otherwise the matching report is sent
            ' straight to that printer over the current Z_Certificate contents.
            If Frm_Main.Printer_Barcode = "" Then
                Frm_Print_Certificate.receiver = "1"

                Frm_Print_Certificate.Show()

            Else
                Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Certificate ", "Z_Certificate", "CR_Certificate_1_Diamond.rpt", Frm_Main.Printer_Barcode)
            End If
        ElseIf CDbl(Diamond_C) = 0 Then
            If Frm_Main.Printer_Barcode = "" Then
                Frm_Print_Certificate.receiver = "2"

                Frm_Print_Certificate.Show()

            Else
                Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Certificate ", "Z_Certificate", "CR_Certificate_2_Diamonds.rpt", Frm_Main.Printer_Barcode)
            End If
        Else
            If Frm_Main.Printer_Barcode = "" Then
                Frm_Print_Certificate.receiver = "3"

                Frm_Print_Certificate.Show()

            Else
                Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Certificate ", "Z_Certificate", "CR_Certificate_3_Diamonds.rpt", Frm_Main.Printer_Barcode)
            End If
        End If
    End Sub
    Private Sub PB_Gallery1_Click(sender As Object, e As EventArgs) Handles PB_Gallery1.Click

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Button2 is the only caller here of the certificate print.
        Print_Diamond_Certificate()
    End Sub

    Private Sub T_Name_Certificate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Name_Certificate.KeyPress
        ' Character 39 is the apostrophe; marking it handled keeps it out of the box, while every
        ' other key passes through.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub T_Mobile_Certificate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Mobile_Certificate.KeyPress
        ' Same apostrophe filter for the mobile number.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub Label39_Click(sender As Object, e As EventArgs) Handles Label39.Click

    End Sub

    Private Sub T_Price_Certificate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Price_Certificate.KeyPress
        ' Same apostrophe filter for the price, which is letter-coded only at print time.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False

    End Sub

    Private Sub T_Price_Certificate_TextChanged(sender As Object, e As EventArgs) Handles T_Price_Certificate.TextChanged

    End Sub

    Private Sub T_Reason_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Reason.KeyPress
        ' Same apostrophe filter for the reason text.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False

    End Sub

    Private Sub T_Reason_TextChanged(sender As Object, e As EventArgs) Handles T_Reason.TextChanged

    End Sub

    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles B_Upload_Image.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        OpenFileDialog1.Filter = "Image (*.*) |*.*"
        ' Directory and File_Name are set only once the chosen image has loaded. An unreadable
        ' choice leaves them and the picture as they were, and the error is shown.
        Try
            Dim Loaded As Image = Load_Image(OpenFileDialog1.FileName)
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName

            ' The old image is disposed only after the new one is in place, so the picture box
            ' never holds a disposed image.
            Dim Old As Image = PB_Gallery1.BackgroundImage
            PB_Gallery1.BackgroundImage = Loaded
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
            If Old IsNot Nothing Then Old.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub B_Capture_Image_Click(sender As Object, e As EventArgs) Handles B_Capture_Image.Click

        ' Receiver is assigned before Show so the value is already set when the capture form
        ' opens.
        Frm_Capture_Image.Receiver = "Diamond Update"
        Frm_Capture_Image.Show()

    End Sub
End Class
