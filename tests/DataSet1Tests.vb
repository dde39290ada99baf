''' <summary>
''' The statistics print: Reports > Statistics stores the period's figures and Frm_Print_Stats
''' reads them back into DataSet1's Stats table for the report, against the SQL Server stand-in.
''' </summary>
Public Class DataSet1Tests
    Implements IClassFixture(Of SqlServerFixture), IDisposable


    Public Sub New(Database As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub The_statistics_print_fills_the_Stats_table_from_the_database()
        Using con As New SqlConnection(Configuration.ConfigurationManager.AppSettings.Get(0))
            Dim cmd As New SqlCommand("insert into Expenses (Expense_Type,Amount_USD,Amount_LBP,Value_Date,Delete_Flag) values ('Rent',150,0,@Today,'0')", con)
            cmd.Parameters.AddWithValue("@Today", Today)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using

        Dim Statistics = Forms.Frm_Reports_Statistics
        Statistics.Show()
        Statistics.B_Search.PerformClick()
        Statistics.B_Print.PerformClick()

        Dim Report = DirectCast(Forms.Frm_Print_Stats.CrystalReportViewer1.ReportSource, Global.CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Dim Row = Report.Data.Rows.Cast(Of DataRow).Single()
        Assert.Equal("150.00", Row("Expenses_USD"))
        Assert.Equal(Statistics.T_OverAll_Revenue.Text, Row("OverAll_Revenue"))
        Assert.Equal("N/A", Row("GP_Stock_Type"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
