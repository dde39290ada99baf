''' <summary>
''' Reports > Management Reports > My Charts against the SQL Server stand-in: each chart type draws
''' the period's sales, returns, orders, gold purchases and expenses through the chart control's
''' stand-in, read back from what it hands its drawing library.
''' </summary>
Public Class ChartsTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    Public Sub New(Database As SqlServerFixture)
    End Sub

    <Fact>
    Public Sub Each_chart_draws_the_periods_data_and_a_chart_needs_its_type()
        ' Two sales today, a ring of 10 g 18K to A and a chain of 4 g 21K to B; A returns one ring.
        Scalar("insert into Stock (Stock_Type,Ref_Number,Description,Delete_Flag) values ('GOLD STOCK','C1','Ring','0')")
        Dim Stock_ID = Scalar("select ID from Stock where Ref_Number='C1'")
        ' Each sale is listed as O_ID, client, karat, grams, description, quantity and price. The
        ' sales are dated at hour 9 plus the O_ID, which gives 10:00 and 11:00 today.
        For Each Sale In {({"1", "Client A", "18K", "10", "Ring", "2", "650"}), ({"2", "Client B", "21K", "4", "Chain", "1", "300"})}
            Dim At = Today.AddHours(9 + CInt(Sale(0)))
            Scalar("insert into Clients (Name,Delete_Flag) values (@P0,'0')", Sale(1))
            Scalar("insert into Order_Main (O_ID,O_Date,Total,Delete_Flag,C_ID) select @P0,@P1,@P2,'0',ID from Clients where Name=@P3", Sale(0), At, Sale(6), Sale(1))
            Scalar("insert into Order_Details (O_ID,Entry_Date,Stock_ID,Description,Qty,Final_Price,Delete_Flag,Stock_Type,Weight_Gold) values (@P0,@P1,@P2,@P3,@P4,@P5,'0',@P6,@P7)", Sale(0), At, Stock_ID, Sale(4), Sale(5), Sale(6), Sale(2), Sale(3))
        Next
        Scalar("insert into Order_Return (Return_Number,Entry_Date,C_ID,Total) select 1,@P0,ID,100 from Clients where Name='Client A'", Today.AddHours(12))
        Scalar("insert into Order_Return_Details (Return_Number,Qty,Final_Price,Delete_Flag,Branch,OD_ID) select 1,1,100,'0','',ID from Order_Details where Description='Ring'")
        ' Selling minus cost gives the expected 80 - 30 = 50 for maintenance orders and 500 - 300
        ' = 200 for special orders.
        Scalar("insert into Product (Type,Entry_Date,Status,Delete_Flag,Total_Selling_Price,Total_Cost_Price) values ('Maintenance Order',@P0,'Finished','0',80,30),('Special Order',@P0,'Finished','0',500,300)", Today.AddHours(10))
        Scalar("insert into Gold_Purchase_Details (Value_Date,Stock_Type,Weight,Revenue,Delete_Flag) values (@P0,'21K',10,25,'0')", Today.AddHours(10))
        ' At 90000 LBP to the dollar, the 100 USD plus 450000 LBP expense adds up to 100 + 5 =
        ' 105, the value the Expenses chart expects.
        Scalar("update Exchange_Rates set LBP_Rate_Buy=90000")
        Scalar("insert into Expenses (Value_Date,Amount_USD,Amount_LBP,Delete_Flag) values (@P0,100,450000,'0')", Today.AddHours(10))
        ' Each month is labelled with its English name followed directly by the year, with no
        ' space between them.
        Dim Month = Today.ToString("MMMM", Globalization.CultureInfo.InvariantCulture) & Today.Year

        Sign_In()
        Forms.Frm_Main.MyChartsToolStripMenuItem.PerformClick()
        Dim Form = Forms.Frm_Charts
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            ' With no chart type chosen, this click must raise exactly one message, or Single
            ' throws.
            Form.B_Create_Chart.PerformClick()
            Assert.Contains("Chart type is mandatory", Box.Texts.Single())
        End Using
        ' Sales of 950 is 650 + 300. Client A's 550 and the Ring's 550 are 650 less the 100
        ' returned, and the Ring's quantity of 1 is 2 less 1. The figure 8.79 equals 10 × 21/24 ÷
        ' 0.995.
        Dim Expected As New Dictionary(Of String, String) From {
            {"Sales", $"Sales: {Month}=950 | Returns: {Month}=-100 | 950 -100"},
            {"Top 5 Clients", "Top 5 Clients: Client A=550, Client B=300 | 550 300"},
            {"Top 5 Selling Items", "Top 5 Items Qty: Ring=1, Chain=1 | Top 5 Items Total: Ring=550, Chain=300 | 1 1 550 300"},
            {"Gold Turnover 995", $"Gold Turnover: {Month}=3.52 | 3.52"},
            {"Maintenance Orders", $"Maintenance: {Month}=50 | 50"},
            {"Special Orders", $"Special Orders USD: {Month}=200 | 200"},
            {"Gold Purchases", $"Gold 995: {Month}=8.79 | Revenue$: {Month}=25 | 8.79 25"},
            {"Expenses", $"Expenses: {Month}=105 | 105"}}
        For Each Chart In Expected
            Form.CB_Charts1.Text = Chart.Key
            Form.B_Create_Chart.PerformClick()
            ' Each series as its name and points, then the values written over them.
            Dim Pane = Form.Chart1.GraphPane
            ' A point's X is its 1-based position in the x axis's TextLabels, and its Y is rounded
            ' to two places before the comparison.
            Dim Drawn = Pane.CurveList.Select(Function(Curve) Curve.Label.Text & ": " & String.Join(", ",
                Enumerable.Range(0, Curve.Points.Count).Select(Function(i) Pane.XAxis.Scale.TextLabels(CInt(Curve.Points(i).X) - 1) & "=" & Math.Round(Curve.Points(i).Y, 2))))
            ' Every drawn object is cast to TextObj, so any other kind of object in GraphObjList
            ' throws InvalidCastException.
            Dim Labels = Pane.GraphObjList.Cast(Of ZedGraph.TextObj).Select(Function(Label) Label.Text)
            Assert.Equal(Chart.Value, String.Join(" | ", Drawn) & " | " & String.Join(" ", Labels))
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
