' Adjustment report screen. A search lists adjustments between two dates for clients, suppliers
' and bank accounts. Printing copies the listed rows into Z_Adjustment and then opens
' Frm_Print_Adjustments. The search must run first, because printing reads the DG grid rather than
' the database. The shared connection is created on load, then opened and closed around each
' command.
Imports System.Data.SqlClient
Imports System.Configuration
Imports Seagull.BarTender.Print
Public Class Frm_Reports_Adjustments


    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter


    Private Sub Frm_Reports_Adjustments_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is the first appSettings entry. Every handler below depends on con
        ' being set here.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click


        ' Three SELECTs are joined with UNION ALL, one for each Ref value. The name column comes
        ' from Clients.Name, Suppliers.Name or Setup_Accounts.Account. The first SELECT's aliases
        ' become the grid headers.
        sql = "Select  A_ID as [Adjustment#], Entry_Date as [Adjustment Date], Adjustment_Type as [Type],Name as [Name], Debit, Credit, Reason as [Adjustment Reason], Modified_By as [Adjusted by], Last_Modified as [Last Modified] from Adjustments A, Clients C where C.id=Ref_Id and ref='Client' and entry_date between @From and @To  Union All Select  A_ID, Entry_Date, Adjustment_Type,s.Name, Debit, Credit, Reason, Modified_By, Last_Modified from Adjustments A, Suppliers S where S.id=Ref_Id and ref='Supplier' and entry_date between @From and @To union all Select  A_ID, Entry_Date, Adjustment_Type,S.Account, Debit, Credit, Reason, Modified_By, Last_Modified from Adjustments A, Setup_Accounts S where S.id=Ref_Id and ref='Bank Account' and entry_date between @From and @To"

        cmd = New SqlCommand(sql, con)
        ' The bounds take in both end days whole. For example,
        ' entries late on the To day still match.
        cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt
        ' Clears the grid's default selection of the first row.
        DG.Rows(0).Selected = False
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    Private Sub B_Print_Report_Click(sender As Object, e As EventArgs) Handles B_Print_Report.Click


        Try
            ' Empties Z_Adjustment so the report holds only the current grid contents.
            sql = " delete Z_Adjustment"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Stops before the grid's new-row placeholder. Any failure ends the copy with a message,
            ' and Frm_Print_Adjustments is not opened.
            Dim i As Int16 = 0
            Do While i < DG.Rows.Count - 1

                sql = "insert into Z_Adjustment ( A_ID, Entry_Date, Type, Debit, Credit, Reason,Date_From,Date_To) values (@A_ID, @Entry_Date, @Type, @Debit, @Credit, @Reason, @Date_From, @Date_To)"

                cmd = New SqlCommand(sql, con)
                ' Grid columns 0–2 and 4–6 are copied as text, and column 3 (Name) is not stored.
                ' Date_From and Date_To hold the pickers' displayed text, repeated on every row.
                cmd.Parameters.AddWithValue("@A_ID", DG.Item(0, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Entry_Date", DG.Item(1, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Type", DG.Item(2, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Debit", DG.Item(4, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Credit", DG.Item(5, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Reason", DG.Item(6, i).Value.ToString())
                cmd.Parameters.AddWithValue("@Date_From", DTP_From.Text)
                cmd.Parameters.AddWithValue("@Date_To", DTP_TO.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i = i + 1
            Loop

        Catch ex As Exception
            con.Close()
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        ' Reached only when every row was copied.
        Frm_Print_Adjustments.Show()
    End Sub
End Class
