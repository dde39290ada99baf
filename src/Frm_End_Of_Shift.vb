' Ends the current shift. Each time the form loads, it first marks as deleted (by SYSADMIN, at the
' current time) every Order_Main row with no C_ID, O_Status '0' and total '0'. The button closes
' the shift only when the main form reports no open orders. On success it disables the main form's
' order and operation menus. The form closes whether or not the shift was ended.
Imports System.Configuration
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Public Class Frm_End_Of_Shift
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Orders_Open must be "0". The update targets the day, order and shift currently held by the
    ''' main form, and &amp; "" turns a Nothing value into an empty string.
    ''' </summary>
    Private Sub B_END_DAY_Click(sender As Object, e As EventArgs) Handles B_END_DAY.Click
        If Frm_Main.Orders_Open = "0" Then
            sql = " update Operation_shift set status='1' where Operation_Day =@Operation_Day and order_id=@Order_ID and shift_id =@Shift_ID  "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Operation_Day", Frm_Main.Operation_Day & "")
            cmd.Parameters.AddWithValue("@Order_ID", Frm_Main.Operation_Day_Order_ID & "")
            cmd.Parameters.AddWithValue("@Shift_ID", Frm_Main.Shift_Id & "")
            con.Open()
            Try
                cmd.ExecuteNonQuery()
            Finally
                Call con.Close()
            End Try
            MsgBox("END OF Shift Successfully Done!", MsgBoxStyle.Exclamation, "")
            ' Resets the shift flag and disables every sales, buy, payment, maintenance, special
            ' order and expense entry point until a new shift is started.
            Frm_Main.MI_Start_Shift.Text = "Start Shift"
            Frm_Main.Shift_Flag = 0
            Frm_Main.MI_Start_Shift.Enabled = False
            Frm_Main.MI_Operations.Enabled = False
            Frm_Main.TB_Payment.Enabled = False
            Frm_Main.TB_Maintenance_Order.Enabled = False
            Frm_Main.TB_Buy.Enabled = False
            Frm_Main.TB_Sales.Enabled = False
            Frm_Main.TB_Special_Order.Enabled = False
            Frm_Main.NewExpensesEntryToolStripMenuItem.Enabled = False
        Else
            MsgBox("All orders must be closed, and settled to end the shift", vbInformation, "")

        End If
        Me.Close()
    End Sub

    Private Sub Frm_End_Of_Shift_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' Runs on every load, before the user acts, so empty unassigned orders with a zero total
        ' are already flagged deleted when Orders_Open is checked.
        sql = "update Order_Main  set O_Status ='1',delete_flag ='1', delete_date=@Delete_Date, delete_by= 'SYSADMIN' where C_ID is null and O_Status ='0' and total ='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Delete_Date", Now)
        con.Open()
        Try
            cmd.ExecuteNonQuery()
        Finally
            Call con.Close()
        End Try
    End Sub
End Class
