''' <summary>
''' The setup lists of stone types, expense types, products and other contacts, each opened from Frm_Main's
''' menus against the SQL Server stand-in.
''' </summary>
Public Class SetupListsTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    Public Sub New(Database As SqlServerFixture)
        ' A sign-in runs before each test, since xUnit builds a new instance for every test.
        Sign_In()
    End Sub

    <Fact>
    Public Sub A_stone_type_update_or_delete_with_no_row_selected_says_so_and_changes_nothing()
        Scalar("insert into Setup_Type_Stone (Type_Stone) values ('Brilliant')")
        Forms.Frm_Main.StockItemStoneTypeToolStripMenuItem.PerformClick()
        Dim Form = Forms.Frm_Setup_Type_Stone
        ' Clicking row 0 loads the stone type. ClearSelection then leaves no row selected for the
        ' Update.
        Click_Row(Form.DG, 0)
        Form.T_Type_Stone.Text = "Round"
        Form.DG.ClearSelection()
        Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.OK)
            Form.B_Update.PerformClick()
            ' Update shows one box and the stored name stays as it was.
            Assert.Equal(1, Box.Texts.Count)
        End Using
        Click_Row(Form.DG, 0)
        Form.DG.ClearSelection()
        Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.OK)
            Form.B_Delete.PerformClick()
            ' Delete shows two boxes, and the row still survives.
            Assert.Equal(2, Box.Texts.Count)
        End Using
        ' The only stone type still holds its first name.
        Assert.Equal("Brilliant", Scalar("select Type_Stone from Setup_Type_Stone"))
    End Sub

    <Fact>
    Public Sub An_expense_type_is_not_updated_to_an_empty_or_an_existing_name()
        Scalar("insert into Setup_Expense (Expense) values ('Rent')")
        Scalar("insert into Setup_Expense (Expense) values ('Fuel')")
        Forms.Frm_Main.ExpenseTypeToolStripMenuItem.PerformClick()
        Dim Form = Forms.Frm_Setup_Expenses
        ' The final list is "Petrol Rent", so row 0 is Fuel. "Rent" clashes with the other row,
        ' the empty name is refused, and only "Petrol" is saved.
        For Each Name In {"Rent", "", "Petrol"}
            Click_Row(Form.DG, 0)
            Form.T_Expense.Text = Name
            Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.OK)
                Form.B_Update.PerformClick()
                ' Each attempt must show exactly one box, chosen by the name tried.
                Assert.Contains(If(Name = "", "Expense can not be Empty", If(Name = "Rent", "Expense Already Exists!", "Are you sure")), Box.Texts.Single())
            End Using
        Next
        Assert.Equal("Petrol Rent", String.Join(" ", Table("select Expense from Setup_Expense order by Expense").Rows.Cast(Of DataRow).Select(Function(Row) Row(0))))
    End Sub

    <Fact>
    Public Sub A_product_is_not_updated_to_an_empty_or_an_existing_name()
        Scalar("insert into Setup_Products (Product) values ('Ring')")
        Scalar("insert into Setup_Products (Product) values ('Chain')")
        Forms.Frm_Main.ProductsToolStripMenuItem.PerformClick()
        Dim Form = Forms.Frm_Setup_Products
        ' As with expenses, row 0 is Chain. "Ring" clashes, the empty name is refused, and only
        ' "Bangle" is saved.
        For Each Name In {"Ring", "", "Bangle"}
            Click_Row(Form.DG, 0)
            Form.T_Products.Text = Name
            Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.OK)
                Form.B_Update.PerformClick()
                Assert.Contains(If(Name = "", "Product name is mandatory", If(Name = "Ring", "Product Already Exists!", "Are you sure")), Box.Texts.Single())
            End Using
        Next
        Assert.Equal("Bangle Ring", String.Join(" ", Table("select Product from Setup_Products order by Product").Rows.Cast(Of DataRow).Select(Function(Row) Row(0))))
    End Sub

    <Fact>
    Public Sub A_contact_delete_that_fails_says_so()
        Scalar("insert into Other_Contacts (Mobile,Delete_Flag) values ('70111222','0')")
        Forms.Frm_Main.OtherContactsToolStripMenuItem.PerformClick()
        Dim Form = Forms.Frm_Other_Contacts
        ' The blank row at the grid's end holds no contact, so its Delete fails.
        Using Box As New MessageBoxAnswerer(DialogResult.Yes, DialogResult.OK)
            ' RowCount - 1 is the blank new row, and its content click is raised through the
            ' protected method.
            GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.DG, {New DataGridViewCellEventArgs(0, Form.DG.RowCount - 1)})
            ' Two boxes appear, a confirmation and the result, and the result does not report
            ' success.
            Assert.Equal(2, Box.Texts.Count)
            Assert.DoesNotContain("Successfully", Box.Texts(1))
        End Using
        ' The stored contact keeps Delete_Flag '0'.
        Assert.Equal("0", Scalar("select Delete_Flag from Other_Contacts where Mobile='70111222'"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
