' Looks up the lines of one invoice and fills a grid with them, then copies the grid into the
' Z_Invoice_Details table, either for a direct print or for another form. One connection, made
' when the form loads, is shared by all handlers, so the Load handler must run before any query.
' The grid is filled only when Enter is pressed in the invoice box. Both buttons empty the table
' before refilling it from the grid, so the printed data matches what the grid shows.
Imports System.Configuration
Imports System.Data.SqlClient

Public Class Frm_Operations_Invoice_Details
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub T_Invoice_Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Invoice_Number.KeyPress
        ' Only digits and Backspace reach the box. Enter is blocked here too, but it is still
        ' caught by the check below.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If

        ' Enter (character code 13) runs the lookup with the digits typed so far.
        If Asc(e.KeyChar) = Keys.Enter Then
            Load_Invoice_Details()
        End If
    End Sub
    Sub Load_Invoice_Details()

        ' Details are joined to their order by matching the order date to the entry date, not by a
        ' key. Clients are joined through the order, and rows whose delete_flag is '0' are kept.
        ' The column order here sets the grid column indexes the buttons read.
        sql = "Select     od.Ref_Number, od.Description, od.Weight_Gold,od.Entry_Date,C.Name,od.Final_Price  from order_Details od, order_main o,Clients C  where o.C_ID=C.ID and o.O_date=od.entry_date and o.I_ID=@I_ID and od.delete_flag ='0' "

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@I_ID", T_Invoice_Number.Text)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        ' The connection is opened by hand, so Fill leaves it open, and the Finally block closes
        ' it even if the query throws.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt

    End Sub

    Private Sub T_Invoice_Number_TextChanged(sender As Object, e As EventArgs) Handles T_Invoice_Number.TextChanged

    End Sub

    Private Sub Frm_Operations_Invoice_Details_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first entry in appSettings, whatever its key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub B_Save_New_Click(sender As Object, e As EventArgs) Handles B_Save_New.Click
        Try
            ' Truncating first means the report holds only the rows copied below.
            sql = " Truncate table   Z_Invoice_Details"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Dim LOOP_D As Integer = 0


            ' The body runs before the test, so row 0 is always read. Rows 0 to RowCount-2 are
            ' copied: with 4 grid rows, rows 0, 1 and 2 are inserted and the loop stops when
            ' LOOP_D reaches 3.
            Do

                sql = "insert into   Z_Invoice_Details (Ref_Number,Description,Gold, Date, Name,Price ) Values (@Ref_Number,@Description,@Gold,@Date,@Name,@Price)"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Ref_Number", DG.Item(0, LOOP_D).Value.ToString())
                cmd.Parameters.AddWithValue("@Description", DG.Item(1, LOOP_D).Value.ToString())
                cmd.Parameters.AddWithValue("@Gold", DG.Item(2, LOOP_D).Value.ToString())
                cmd.Parameters.AddWithValue("@Date", DG.Item(3, LOOP_D).Value.ToString())
                cmd.Parameters.AddWithValue("@Name", DG.Item(4, LOOP_D).Value.ToString())
                ' Price is read by column name, the others by index 0 to 4, in the order
                ' Ref_Number, Description, Weight_Gold, Entry_Date, Name.
                cmd.Parameters.AddWithValue("@Price", DG.Item("Final_Price", LOOP_D).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                LOOP_D = LOOP_D + 1
            Loop Until LOOP_D = DG.RowCount() - 1


            ' Sends the filled table to the report file on the printer held by
            ' Frm_Main.Printer_Cashier.
            Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Invoice_Details ", "Z_Invoice_Details", "CR_Invoice_Details.rpt", Frm_Main.Printer_Cashier)


        Catch ex As Exception
            ' Closing here lets the next click open the connection again after a failure partway
            ' through.
            con.Close()
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            sql = " Truncate table   Z_Invoice_Details"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            Dim LOOP_D As Integer = 0


            Do

                sql = "insert into   Z_Invoice_Details (Ref_Number,Description,Gold, Date, Name,Price ) Values (@Ref_Number,@Description,@Gold,@Date,@Name,@Price)"

                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Ref_Number", DG.Item(0, LOOP_D).Value.ToString())
                cmd.Parameters.AddWithValue("@Description", DG.Item(1, LOOP_D).Value.ToString())
                cmd.Parameters.AddWithValue("@Gold", DG.Item(2, LOOP_D).Value.ToString())
                cmd.Parameters.AddWithValue("@Date", DG.Item(3, LOOP_D).Value.ToString())
                cmd.Parameters.AddWithValue("@Name", DG.Item(4, LOOP_D).Value.ToString())
                cmd.Parameters.AddWithValue("@Price", DG.Item("Final_Price", LOOP_D).Value.ToString())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                LOOP_D = LOOP_D + 1
            Loop Until LOOP_D = DG.RowCount() - 1

            ' Same copy as the save button, but it shows Frm_Print_Invoice_Details instead of
            ' printing directly.
            Frm_Print_Invoice_Details.Show()


        Catch ex As Exception
            con.Close()
            MessageBox.Show(ex.Message)
        End Try

    End Sub

End Class
