''' <summary>
''' The return of an item sold at another branch: the sale is found in the cloud database (the
''' stand-in's CloudDatabase catalog) through Frm_Operations_Cloud_Return_From_Other_Branch, and the
''' return and the client's credit are written to this branch's database.
''' </summary>
Public Class CloudReturnTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so the seed is guarded by the
    ''' client's count. It is written once for both tests, and the second test finds the client,
    ''' invoice and ring already in place.
    ''' </summary>
    Public Sub New(Database As SqlServerFixture)
        If Scalar("select count(*) from Clients where Name='Branch Client'") = "0" Then
            Scalar("insert into Clients (Title,Name,Account_Balance,Mobile,Delete_Flag,Block_Client) values ('Mr','Branch Client',1000,'70333444','0','0')")
            ' Invoice 501 of the North branch, three days ago: 5 g of gold at 10 + 2 a gram and a
            ' diamond piece. This branch's own invoice 501, and North's older sale of the same ring, stay out.
            Cloud("insert into Solvator_Clients (Name,Tenant) values ('North Client','North'), ('Own Client','Main')")
            ' The three order heads are North's invoice 501 dated @P0 (three days ago), this
            ' branch's own invoice 501 dated @P0, and North's invoice 400 dated @P1 (thirty days
            ' ago).
            Cloud("insert into Solvator_Order_Main (C_ID,Delete_Flag,I_ID,O_Date,Tenant) values (1,'0',501,@P0,'North'), (2,'0',501,@P0,'Main'), (1,'0',400,@P1,'North')", Today.AddDays(-3), Today.AddDays(-30))
            ' The detail rows carry no order number; each shares only its Tenant and Entry_Date
            ' with one head above, so the last row goes with North's invoice 400 and the third
            ' with Main's 501.
            Cloud("insert into Solvator_Order_Details (Cost_Price,Cost_Price_Gram,Delete_Flag,Description,Entry_Date,Final_Price,Ref_Number,Stock_Type,Tenant,Weight_Gold) values " &
                  "(10,2,'0','Ring R700',@P0,400,'R700','GOLD STOCK','North',5), (300,0,'0','Diamond D800',@P0,900,'D800','STOCK','North',0), " &
                  "(10,2,'0','Ring R700',@P0,400,'R700','GOLD STOCK','Main',5), (10,2,'0','Ring R700',@P1,380,'R700','GOLD STOCK','North',5)", Today.AddDays(-3), Today.AddDays(-30))
        End If
    End Sub

    <Fact>
    Public Sub Another_branchs_sale_is_found_and_returned_to_the_clients_credit()
        Sign_In()
        Forms.Frm_Main.Button10.PerformClick()
        Dim Form = Forms.Frm_Operations_Cloud_Return_From_Other_Branch
        Form.T_Invoice_Number.Text = "501"
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.B_Search.PerformClick()
            Assert.Empty(Box.Texts)
        End Using
        ' The cost column shows 60 for the ring, from 5 g × (10 + 2 a gram), and the plain cost of
        ' 300 for the diamond piece, whose weight is 0. Columns 2, 9 and 10 are the ref, the cost
        ' and the stock type.
        Assert.Equal({"R700 60 GOLD STOCK", "D800 300 STOCK"}, Rows(Form.DG).Select(Function(Row) $"{Row(2)} {Row(9)} {Row(10)}"))

        ' The invoice box is cleared so that the second search goes by barcode alone.
        Form.T_Invoice_Number.Text = ""
        Form.T_Barcode.Text = "R700"
        Form.B_Search.PerformClick()
        ' Of the three R700 rows in the cloud, only North's invoice 501 at 400 is expected; Main's
        ' copy and North's older sale at 380 must not be listed.
        Assert.Equal({"North 501 400"}, Rows(Form.DG).Select(Function(Row) $"{Row(1)} {Row(4)} {Row(7)}"))
        Click_Row(Form.DG)
        Assert.True(Form.P_Return.Visible)
        ' Picking the row opens the return panel, with the price the item was sold at in the other
        ' branch.
        Assert.Equal("400", Form.T_Sold_Price.Text)

        ' Button1 opens the client lookup that the next lines fill in.
        Form.Button1.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = "Branch Client"
        ' The one client found is taken at once.
        Forms.Frm_LookUp.B_Search.PerformClick()
        Assert.Equal("Mr Branch Client", Form.T_Client_Name.Text)
        Form.T_New_Price.Text = "300"
        ' The first answer, Yes, confirms the return; the OK closes the result message, which is
        ' the second text shown.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.OK)
            Form.Button2.PerformClick()
            Assert.Contains("Return Successfully Completed", Box.Texts(1))
        End Using

        Dim Client_ID = Scalar("select ID from Clients where Name='Branch Client'")
        Dim Head = Table("select Return_Number,Invoice_Number,Branch,Total,C_ID from Order_Return").Rows.Cast(Of DataRow).Single()
        ' The return's total is the new price of 300, not the 400 it was sold at, and the head
        ' keeps the other branch's invoice number and name.
        Assert.Equal({"1", "501", "North", "300", Client_ID}, Head.ItemArray.Select(Function(Value) Value.ToString()))
        Dim Detail = Table("select Return_Number,Description,Price,Final_Price,Total_Cost,Ref_Number,Stock_Type from Order_Return_Details").Rows.Cast(Of DataRow).Single()
        ' The detail line's description is prefixed with the selling branch, and its Total_Cost of
        ' 60 is the cost the grid showed.
        Assert.Equal({"1", "Branch North-Ring R700", "400", "300", "60", "R700", "GOLD STOCK"}, Detail.ItemArray.Select(Function(Value) Value.ToString()))
        ' Crediting the return lowers the balance: 1000 − 300 = 700.
        Assert.Equal("700", Scalar("select Account_Balance from Clients where ID=@P0", Client_ID))
        Dim Statement = Table("select Credit,Balance_Before,Balance_After,R_ID,Reference from Client_Statement where C_ID=@P0", Client_ID).Rows.Cast(Of DataRow).Single()
        ' The single statement line records the 300 credit, the balance before and after (1000 →
        ' 700) and the return number 1 as R_ID.
        Assert.Equal({"300", "1000", "700", "1", "INV RETURN BRANCH North"}, Statement.ItemArray.Select(Function(Value) Value.ToString()))
    End Sub

    <Fact>
    Public Sub A_search_needs_an_invoice_or_a_barcode_and_a_return_needs_a_client()
        Sign_In()
        ' The count is read first because the other test may already have written a return to this
        ' shared database.
        Dim Returns = Scalar("select count(*) from Order_Return")
        Dim Form = Forms.Frm_Operations_Cloud_Return_From_Other_Branch
        ' The form is shown directly rather than through Frm_Main's button, since only its checks
        ' are tried here.
        Form.Show()
        ' Three messages are answered in order: OK for the empty search, Yes for the question the
        ' Return button asks, then OK for the client refusal. Only the first and third texts are
        ' checked.
        Using Box As New MessageBoxAnswerer(DialogResult.OK, DialogResult.Yes, DialogResult.OK)
            Form.B_Search.PerformClick()
            Form.T_Invoice_Number.Text = "501"
            Form.B_Search.PerformClick()
            Click_Row(Form.DG)
            Form.Button2.PerformClick()
            Assert.Equal(3, Box.Texts.Count)
            Assert.Contains("Invoice# or Barcode are mandatory", Box.Texts(0))
            Assert.Contains("Client Selection is Mandatory", Box.Texts(2))
        End Using
        ' An unchanged count shows that the refused return wrote nothing.
        Assert.Equal(Returns, Scalar("select count(*) from Order_Return"))
    End Sub

    ''' <summary>The grid's rows but its empty new-row, as texts.</summary>
    Private Shared Function Rows(Grid As DataGridView) As IEnumerable(Of String())
        ' ToList takes a snapshot, so the texts do not change when a later search refills the
        ' grid. Convert.ToString turns an empty cell into "".
        Return Grid.Rows.Cast(Of DataGridViewRow).Where(Function(Row) Not Row.IsNewRow).Select(Function(Row) Row.Cells.Cast(Of DataGridViewCell).Select(Function(Cell) Convert.ToString(Cell.Value)).ToArray()).ToList()
    End Function

    ''' <summary>Runs SQL against the cloud database, values given as @P0, @P1, ….</summary>
    Private Shared Sub Cloud(sql As String, ParamArray Values As Object())
        ' The cloud database is reached through its own app setting, apart from the branch
        ' database that Scalar and Table use. Each value is bound by position as @P0, @P1, and so
        ' on.
        Using Connection As New SqlConnection(Configuration.ConfigurationManager.AppSettings.Get("Cloud Connectionstring")), Command As New SqlCommand(sql, Connection)
            For i = 0 To Values.Length - 1
                Command.Parameters.AddWithValue("@P" & i, Values(i))
            Next
            Connection.Open()
            Command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' xUnit disposes each test's instance, so the forms are closed after every test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
