' The form lists purchase detail rows whose value date falls in a chosen range, shows them in a
' grid with totals, and can copy the grid into the Z_Gold_Purchase table before opening a print
' form. A single connection, built on load from the first app setting, is opened and closed around
' each command. Button1 reads grid cells by column position, so it depends on the grid holding a
' search result in the query's column order.
Imports System.Data.SqlClient

Public Class Frm_Reports_Buy_Gold_Diamond_Report
    Private sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Frm_Report_Buy_Gold_Diamond_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
    End Sub
    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click

        ' Grid column indexes follow this select list: 4 Description, 5 Stock_Type, 6
        ' Buying_Price_Grams_Real, 8 Weight, 9 Buying_Price, 10 Revenue, 11 Revenue%, 13 Employee.
        ' NULLIF turns a zero buying price into NULL, so Revenue% is NULL rather than a divide
        ' error; revenue 50 on price 200 gives 25.
        sql = "select  GPP.Entry_Date,  GPP.Value_Date, C.Name, GPP.Purchase_Type, " _
       & " GPP.Description,  GPP.Stock_Type,  GPP.Buying_Price_Grams_Real,Buying_Price_Grams,  GPP.Weight,  GPP.Buying_Price,GPP.Revenue,(GPP.Revenue/NULLIF(GPP.Buying_price,0)*100)as [Revenue%], gpp.Remarks,gp.modified_by as [Employee]" _
       & " FROM Clients C, Gold_Purchase_Details GPP , Gold_Purchase GP where 1=1 and GP.ID = GPP.GP_ID and" _
       & " GPP.C_ID = C.ID and  GPP.value_date between @From_Date and @To_Date and  gpp.delete_flag='0'"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@From_Date", DTP_From.Value.Date)
        ' Adding 86399 seconds moves the upper bound to 23:59:59 of the To date, so rows from that
        ' whole day match.
        cmd.Parameters.AddWithValue("@To_Date", DTP_TO.Value.Date.AddSeconds(86399))
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable

        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
        Finally
            con.Close()
        End Try
        DG.DataSource = dt

        DG.Rows(0).Selected = False
        DG.Columns(11).DefaultCellStyle.Format = "N2"

        T_Total_USD.Text = "0"
        T_Total_Amount.Text = "0"
        T_Total_Gold.Text = "0"
        ' Sums Revenue (column 10), Buying_Price (9) and Weight (8) into the three totals,
        ' stopping before the last grid row; any exception ends the loop and keeps the totals
        ' reached so far.
        Dim dd As Int16
        Try
            dd = 0
            Do
                T_Total_USD.Text = CDbl(T_Total_USD.Text) + CellToDouble(DG.Item(10, dd).Value)
                T_Total_Amount.Text = CDbl(T_Total_Amount.Text) + CellToDouble(DG.Item(9, dd).Value)
                T_Total_Gold.Text = CDbl(T_Total_Gold.Text) + CellToDouble(DG.Item(8, dd).Value)
                dd = dd + 1
            Loop Until dd = DG.Rows.Count - 1
        Catch ex As Exception

        End Try

        load_grid()
    End Sub
    Sub load_grid()

    End Sub

    ''' <summary>
    ''' Null, DBNull and empty cells count as 0, so a NULL Revenue% or missing value adds nothing to
    ''' a total.
    ''' </summary>
    Private Function CellToDouble(v As Object) As Double
        If v Is Nothing OrElse IsDBNull(v) OrElse v.ToString() = "" Then Return 0
        Return CDbl(v.ToString())
    End Function

    Private Sub T_Total_USD_TextChanged(sender As Object, e As EventArgs) Handles T_Total_USD.TextChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Every row of Z_Gold_Purchase is removed, so the table holds only the current grid after
        ' this runs.
        sql = " delete Z_Gold_Purchase"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        Dim c As Int16
        c = 0
        Do While c < DG.Rows.Count - 1
            Dim estimated As String
            ' Diamonds take the column 6 price as the estimate; other stock multiplies it by
            ' weight, e.g. 60 per gram times 10 grams gives 600.
            If DG.Item(5, c).Value.ToString = "Diamonds" Then
                estimated = CStr(CDbl(DG.Item(6, c).Value.ToString()))
            Else
                estimated = CStr(CDbl(DG.Item(6, c).Value.ToString()) * CDbl(DG.Item(8, c).Value.ToString()))
            End If

            sql = "insert into Z_Gold_Purchase ( Description, Weight, Stock_Type, Estimated_Price, Buying_Price, Revenue, Revenue_Percentage, Employee) values (" _
                 & "@Description, @Weight, @Stock_Type, @Estimated_Price, @Buying_Price, @Revenue, @Revenue_Percentage, @Employee)"

            ' One insert per grid row, with cell values passed as their text forms.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Description", DG.Item(4, c).Value.ToString())
            cmd.Parameters.AddWithValue("@Weight", DG.Item(8, c).Value.ToString())
            cmd.Parameters.AddWithValue("@Stock_Type", DG.Item(5, c).Value.ToString())
            cmd.Parameters.AddWithValue("@Estimated_Price", estimated)
            cmd.Parameters.AddWithValue("@Buying_Price", DG.Item(9, c).Value.ToString())
            cmd.Parameters.AddWithValue("@Revenue", DG.Item(10, c).Value.ToString())
            cmd.Parameters.AddWithValue("@Revenue_Percentage", DG.Item(11, c).Value.ToString())
            cmd.Parameters.AddWithValue("@Employee", DG.Item(13, c).Value.ToString())
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            c = c + 1
        Loop
        ' The print form opens only after every row has been inserted.
        Frm_Print_Gold_Purchase.Show()
    End Sub
End Class
