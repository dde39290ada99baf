''' <summary>
''' End of day, started from Frm_Main's Daily Management menu against the SQL Server stand-in.
''' </summary>
Public Class EndOfDayTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    Public Sub New(Database As SqlServerFixture)
        ' An open day (Status '0') is seeded for the end-of-day form to close.
        Scalar("insert into Operation_Day (Operation_Day,Status,Order_ID) values (@P0,'0',1)", Today)
        ' The cashier holds 250.25 in USD and 40.5 in cheques; the safe holds 1000.5 in USD, 2.5 g
        ' of 18K gold and no cheques.
        Scalar("insert into Funds (Safe_Usd,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995) values (1000.5,250.25,0,40.5,2.5,0,0,0,0)")
        Sign_In()
    End Sub

    <Fact>
    Public Sub A_comma_decimal_workstation_moves_the_cashier_funds_to_the_safe()
        Dim Culture = Threading.Thread.CurrentThread.CurrentCulture
        ' Under fr-FR the decimal mark is ",", so every number the forms turn into text and back
        ' uses that mark. The Finally restores the culture for the other tests.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-FR")
        Try
            Forms.Frm_Main.MI_Start_Day.PerformClick()
            Using Box As New MessageBoxAnswerer(DialogResult.OK)
                Forms.Frm_End_Of_Day.B_END_DAY.PerformClick()
                Assert.Contains("END OF DAY Successfully Done!", Box.Texts.Last())
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Culture
        End Try
        ' The newest Funds row holds the cashier's funds moved to the safe: 1000.5 + 250.25 =
        ' 1250.75 in USD and 0 + 40.5 in cheques. Both cashier columns are now 0, and the gold is
        ' unchanged at 2.5.
        Assert.Equal({1250.75, 0, 40.5, 0, 2.5}, Table("select top 1 Safe_Usd,Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_18K from Funds order by ID desc").Rows(0).ItemArray.Select(Function(Value) CDbl(Value)))
        ' The two Priority 2 statement lines, in ID order, end at the safe's new USD and cheque
        ' balances.
        Assert.Equal({1250.75, 40.5}, Table("select Balance_After from Fund_Statement where Priority=2 order by ID").Rows.Cast(Of DataRow).Select(Function(Row) CDbl(Row(0))))
        ' The statement lines are dated today, the day that was closed.
        Assert.Equal(Today, CDate(Scalar("select max(Entry_Date) from Fund_Statement")).Date)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
