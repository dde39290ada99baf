' Records a supplier order to pay and can print its voucher. Saving checks the account and USD
' amount, inserts the row, and reads its new id back into R_ID. If the user confirms,
' Print_Barcode uses R_ID and Entry_Date from that save to fill the Z_Client_PV rows for this
' counter, then prints the report. A_ID, T_Name and the balances are never set by this form. One
' connection, created on load, is opened and closed around each command.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Order_To_Pay
    Private sql As String
    ''' <summary>
    ''' Stays Nothing until the Load handler runs, so no command here can open it before the form
    ''' has loaded.
    ''' </summary>
    Private con As SqlConnection
    Private cmd As SqlCommand
    Private adp As SqlDataAdapter

    Public A_ID As String
    Public R_ID As String
    Public Entry_Date As String

    Public Balance_USD As String
    Public Balance_Gold As String
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Frm_LookUp.Receiver = "Supplier Order To Pay"
        Frm_LookUp.Type = "All"
        Frm_LookUp.Show()

    End Sub

    Private Sub Frm_Operations_Order_To_Pay_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' Reads the first appSettings entry by position, so the entry order in the config file
        ' matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Save_New_Click(sender As Object, e As EventArgs) Handles B_Save_New.Click
        ' VB string equality treats Nothing as "", so an A_ID that was never set also stops the
        ' save.
        If A_ID = "" Then
            MsgBox("Account is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        ElseIf T_AMOUNT_USD.Text = "" Then
            MsgBox("USD Amount is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' Now becomes a string in the current culture's date format. The same string is written by
        ' the insert and later printed on the voucher.
        Entry_Date = Now
        sql = "insert into Order_To_Pay (Account_Type, A_ID, Amount, Entry_Date, Modified_By) values ( 'Supplier',@A_ID,@Amount,@Entry_Date,@Modified_By ); SELECT SCOPE_IDENTITY()"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@A_ID", A_ID)
        ' The amount is sent as raw text and left to the server to convert.
        cmd.Parameters.AddWithValue("@Amount", T_AMOUNT_USD.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        Try
            con.Open()
            ' SCOPE_IDENTITY comes back as a number, so a new row 42 makes R_ID "42"; Finally
            ' closes the connection even when the insert throws.
            R_ID = cmd.ExecuteScalar().ToString
        Finally
            con.Close()
        End Try


        ' The new row is found by the identity returned from the insert. If no row matches,
        ' DG_TEMP(0, 0) below throws.
        sql = "Select id from order_to_pay where id=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", R_ID)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_TEMP.DataSource = dt
        R_ID = DG_TEMP(0, 0).Value.ToString

        If (MessageBox.Show("Are you Sure you want to Print?", "Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes) Then
            Print_Barcode()
        End If

        Me.Close()
    End Sub
    Public Sub Print_Barcode()
        ' Clears earlier rows for this counter, so the report filtered by Counter prints only this
        ' voucher.
        sql = " Delete  Z_Client_PV where Counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", CStr(Frm_Main.Counter))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' For example, A_ID "15" gives "*20000015*", and R_ID "42" gives "*77742*" below.
        Dim BAR_CODE1 = "*200000" & A_ID & "*"
        Dim BAR_CODE2 = "*777" & R_ID & "*"

        sql = "insert into  Z_Client_PV (Counter,Type,Entry_Date, C_ID, Name, R_ID,Balance_USD,Balance_Gold) Values (@Counter,'Order To Pay',@Entry_Date,@C_ID,@Name,@R_ID,@Balance_USD,@Balance_Gold)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", CStr(Frm_Main.Counter))
        ' If(x, "") replaces Nothing with an empty string, so each parameter still has a value
        ' when these fields were never set.
        cmd.Parameters.AddWithValue("@Entry_Date", If(Entry_Date, ""))
        cmd.Parameters.AddWithValue("@C_ID", BAR_CODE1)
        cmd.Parameters.AddWithValue("@Name", T_Name.Text)
        cmd.Parameters.AddWithValue("@R_ID", BAR_CODE2)
        cmd.Parameters.AddWithValue("@Balance_USD", If(Balance_USD, ""))
        cmd.Parameters.AddWithValue("@Balance_Gold", If(Balance_Gold, ""))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Client_PV where Counter='" & Frm_Main.Counter & "' ", "Z_Client_PV", "CR.Client_PV_Order.rpt", Frm_Main.Printer_Cashier)

    End Sub
End Class
