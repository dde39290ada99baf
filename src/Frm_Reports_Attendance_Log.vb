' Windows form that lists a user's completed attendance records and totals the hours they worked.
' On load it fills the user combo box from the users table. Picking a name looks up that user's ID
' and photo and keeps the ID in U_ID. The button then reads that user's "Check Out" rows in the
' chosen date range, binds them to the grid and sums their working minutes as hours. All handlers
' share the one connection made at load, opening and closing it around each query.
Imports System.Configuration
Public Class Frm_Reports_Attendance_Log
    Dim sql As String
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter
    Dim temp As Integer
    Dim U_ID As String
    Private Sub Frm_Reports_Attendance_Log_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlClient.SqlConnection
        ' The connection string is the first entry in appSettings, whatever its key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        CB_Users.Items.Clear()
        sql = " select user_name FROM users order by user_name asc  "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        Dim cont As Int16
        ' Do...Loop Until runs its body before testing, so with no users dt.Rows(0) throws and the
        ' empty Catch leaves the list empty.
        Try
            cont = 0
            Do
                CB_Users.Items.Add(dt.Rows(cont).ItemArray(0))
                cont = cont + 1
            Loop Until cont = dt.Rows.Count
        Catch
        End Try
    End Sub

    Private Sub CB_Users_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Users.SelectedIndexChanged
        Try
            sql = " select ID,Image_File_Directory from users where User_Name=@user_name and delete_Flag='0' "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@user_name", CB_Users.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt As New DataTable
            ' Cleared first so a failed lookup makes the report button ask for a selection again.
            U_ID = ""
            con.Open()
            Try
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt)
            Finally
                con.Close()
            End Try
            ' With no undeleted match this throws, and the outer Catch leaves U_ID empty and keeps
            ' the previous photo.
            U_ID = dt.Rows(0).ItemArray(0)
            ' The old image is disposed only after its replacement is set, which releases its
            ' file.
            Dim oldImage As Image = PB_Gallery1.BackgroundImage
            Try
                PB_Gallery1.BackgroundImage = Image.FromFile(dt.Rows(0).ItemArray(1))
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
            Catch
                PB_Gallery1.BackgroundImage = Image.FromFile("C:\Backoffice\Gallery\Empty.jpg")
                PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
            End Try
            If oldImage IsNot Nothing Then oldImage.Dispose()
        Catch
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If U_ID = "" Then
            MsgBox("User selection is mandatory")
            Exit Sub
        End If
        sql = "Select Operation_Day, Status,Check_In_Date, Check_Out_Date,datediff(mi, Check_In_Date, Check_Out_Date) as [Working Minutes] from Attendance_Log where Operation_Day between @from_date and @to_date and status='Check Out' and U_ID =@u_id "
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@from_date", DTP_From.Value.Date)
        ' Extends the end to 23:59:59 of the chosen day, so records on the last day are included.
        cmd.Parameters.AddWithValue("@to_date", DTP_TO.Value.Date.AddDays(1).AddSeconds(-1))
        cmd.Parameters.AddWithValue("@u_id", U_ID)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        T_Total.Text = "0"
        Dim cont As Integer
        ' The loop stops at RowCount - 1, so the grid's last row is never added.
        If Not DG.RowCount = 1 Then
            cont = 0
            Do
                T_Total.Text = CDbl(T_Total.Text) + DG.Item(4, cont).Value.ToString
                cont = cont + 1
            Loop Until cont = DG.RowCount - 1
            ' Converts the summed minutes to hours, for example 150 + 90 = 240 minutes gives 4.
            T_Total.Text = Math.Round(CDbl(T_Total.Text) / 60, 2)
        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub
End Class
