''' <summary>Stock transfer between the safe and the showroom, through its form.</summary>
Public Class StockTransferTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    ''' <summary>
    ''' Runs before each test; an old T100 is deleted first, so the item is made again with a new
    ''' Chains category and Plain sub-category.
    ''' </summary>
    Public Sub New(Database As SqlServerFixture)
        Sign_In()
        Scalar("delete from Stock where Ref_Number='T100'")
        Scalar("insert into Setup_Category (Category,Delete_Flag) values ('Chains','0')")
        Scalar("insert into Setup_Sub_Category (Sub_Category,C_ID,Delete_Flag) select 'Plain',max(ID),'0' from Setup_Category")
        ' T100 starts with 5 pieces and 50 g in the safe, 1 piece and 10 g in the showroom.
        Scalar("insert into Stock (Stock_Type,Ref_Number,Description,C_ID,Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B,Delete_Flag) select 'GOLD STOCK','T100','Chain',C_ID,ID,5,1,50,10,'0' from Setup_Sub_Category where Sub_Category='Plain'")
    End Sub

    <Fact>
    Public Sub Part_of_an_item_goes_to_the_showroom_and_back_and_both_moves_are_logged()
        Dim Form = Forms.Frm_Operations_Stock_Transfer
        Form.Show()
        Form.T_Ref_Number.Text = "T100"
        Form.B_Search.PerformClick()
        ' The safe holds 5 and the showroom 1.
        Assert.Equal({"5", "1"}, {Form.T_Safe_Qty.Text, Form.T_SH_Qty.Text})

        ' Moving 3 pieces of 30.5 g leaves 5 − 3 = 2 and 50 − 30.5 = 19.5 in the safe, and 1 + 3 =
        ' 4 and 10 + 30.5 = 40.5 in the showroom.
        Transfer(Form, "3", "30.5")
        Assert.Equal("2 4 19.5 40.5", Scalar("select cast(Qty as nvarchar)+' '+cast(Qty_B as nvarchar)+' '+cast(Weight_Gold as nvarchar)+' '+cast(Weight_Gold_B as nvarchar) from Stock where Ref_Number='T100'"))
        ' The next transfer goes from the showroom back to the safe.
        Form.RB_To_Safe.Checked = True
        Transfer(Form, "1", "10")
        Assert.Equal("3 3", Scalar("select cast(Qty as nvarchar)+' '+cast(Qty_B as nvarchar) from Stock where Ref_Number='T100'"))

        ' More than the showroom holds is refused.
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            ' 9 is more than the showroom's 3.
            Form.T_Transfer_Qty.Text = "9"
            Form.B_Transfer.PerformClick()
            Assert.Contains("can't be greater", Box.Texts.Single())
        End Using

        Dim Log = Forms.Frm_Reports_Stock_Transfer_Log
        Log.Show()
        Log.B_Load_Report.PerformClick()
        Dim Moves = CType(Log.DG.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(Row) $"{Row("Source")}>{Row("Destination")} {Row("Qty")}").ToList()
        ' The log holds both moves in the order they were made.
        Assert.Equal({"Main>Showroom 3", "Showroom>Main 1"}, Moves)
    End Sub

    Private Shared Sub Transfer(Form As Frm_Operations_Stock_Transfer, Qty As String, Weight As String)
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.T_Transfer_Qty.Text = Qty
            Form.T_Transfer_Weight.Text = Weight
            Form.B_Transfer.PerformClick()
            ' Each transfer that goes through shows exactly one notice, trimmed before it is
            ' compared.
            Assert.Equal("Transfer Completed", Box.Texts.Single().Trim())
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Runs after each test, so the next one opens every form afresh.
        Close_Forms()
    End Sub
End Class
