''' <summary>
''' Expenses > New Expenses Entry and Suppliers > Purchases From Suppliers Entry, against the SQL
''' Server stand-in: the account picked through the lookup, the entry seen in the expenses report
''' and undone by Delete Expense / Delete Supplier Purchase.
''' </summary>
Public Class ExpensesTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable


    Public Sub New(Database As SqlServerFixture)
        ' The upper-case user name is what the deleted-expenses report must later show. 90,000 is
        ' the rate used to turn LBP into USD.
        Forms.Frm_Login.T_USER.Text = "ADMIN"
        Forms.Frm_Main.LBP_RATE_Buy = "90000"
        ' The main window is never loaded here, so its orders counter would tick against no connection.
        Forms.Frm_Main.TIMER_Orders_Counter.Enabled = False
    End Sub

    <Fact>
    Public Sub An_expense_is_credited_to_its_account_reported_and_deleted()
        Scalar("insert into Setup_Expense (Expense) values ('Rent')")
        Scalar("insert into Suppliers (Name,Type,Account_Balance,Account_Balance_Gold,Delete_Flag) values ('Landlord','Non-Stock',100,0,'0')")
        Dim S_ID = Scalar("select ID from Suppliers where Name='Landlord'")

        ' Picking Landlord through the lookup should fill the form's supplier ID with Landlord's
        ' ID.
        Dim Entry = Open_Entry("Expense", "Landlord")
        Assert.Equal(S_ID, Entry.T_S_ID.Text)
        Entry.CB_Expense_Type.SelectedItem = "Rent"
        Entry.T_Amount_USD.Text = "100"
        Entry.T_Amount_LBP.Text = "450000"
        Entry.T_Remarks.Text = "March rent"
        Dim E_ID = Save(Entry)

        ' 100 USD and 450,000 LBP at 90,000 make 105, credited to the account.
        Assert.Equal(205.0, CDbl(Scalar("select Account_Balance from Suppliers where ID=@ID", S_ID)))
        ' The statement line credits 105, takes the balance from 100 to 205, and carries the
        ' expense number as R_ID.
        Assert.Equal({105.0, 100.0, 205.0, CDbl(E_ID)}, Row("select Credit_Dollar,Balance_Before_Dollar,Balance_After_Dollar,R_ID from Supplier_Statement where Reference='EXPENSE' and S_ID=@ID", S_ID))

        Dim Report = Forms.Frm_Reports_Expenses
        Report.Show()
        ' Autosize is turned off before the search binds the grid.
        Without_Autosize(Report.DG)
        Report.RB_OE.Checked = True
        Report.B_Search.PerformClick()
        ' The report's grid shows the expense number, the 105 total in USD, the type, the remarks
        ' and the account.
        Assert.Equal({E_ID, "105", "Rent", "March rent", "Landlord"}, {0, 5, 7, 8, 9}.Select(Function(Column) Report.DG(Column, 0).Value.ToString()))
        Assert.Equal("105.00", Report.T_Total_USD.Text)

        Delete("Expense", E_ID)
        Assert.Equal(100.0, CDbl(Scalar("select Account_Balance from Suppliers where ID=@ID", S_ID)))
        ' Deleting debits the same 105, so the balance goes from 205 back to 100 under the
        ' reference DELETE EXPENSE.
        Assert.Equal({105.0, 205.0, 100.0}, Row("select Debit_Dollar,Balance_Before_Dollar,Balance_After_Dollar from Supplier_Statement where Reference='DELETE EXPENSE' and S_ID=@ID", S_ID))
        Report.B_Search.PerformClick()
        ' The deleted expense no longer counts in the report's total.
        Assert.Equal("0.00", Report.T_Total_USD.Text)
    End Sub

    <Fact>
    Public Sub A_supplier_purchase_is_credited_in_usd_and_gold_reported_and_deleted()
        ' The supplier starts at 1000 USD and 50 g of gold.
        Scalar("insert into Suppliers (Name,Type,Account_Balance,Account_Balance_Gold,Delete_Flag) values ('Gold House','Stock',1000,50,'0')")
        Dim S_ID = Scalar("select ID from Suppliers where Name='Gold House'")

        Dim Entry = Open_Entry("Supplier", "Gold House")
        Assert.Equal("50", Entry.T_Account_Gold.Text)
        Entry.CB_Category.SelectedItem = "Gold"
        Entry.T_Amount_USD.Text = "200"
        Entry.T_Gold_Amount.Text = "12.5"
        Dim E_ID = Save(Entry)

        ' The purchase is credited in both USD and gold: 1000 + 200 = 1200 and 50 + 12.5 = 62.5.
        Assert.Equal({1200.0, 62.5}, Row("select Account_Balance,Account_Balance_Gold from Suppliers where ID=@ID", S_ID))
        Assert.Equal({200.0, 12.5, 62.5}, Row("select Credit_Dollar,Credit_Grams,Balance_After_Grams from Supplier_Statement where Reference='EXPENSE' and S_ID=@ID", S_ID))

        Dim Report = Forms.Frm_Reports_Expenses
        Report.Show()
        Without_Autosize(Report.DG)
        Report.RB_Supplier_IN.Checked = True
        Report.CB_Category.Text = "Gold"
        Report.B_Search.PerformClick()
        ' Column 6 of the report shows the purchase's 12.5 g.
        Assert.Equal({E_ID, "12.5", "Supplier IN", "Gold House"}, {0, 6, 7, 9}.Select(Function(Column) Report.DG(Column, 0).Value.ToString()))

        Delete("Supplier", E_ID)
        ' Deleting the purchase returns both balances to 1000 and 50.
        Assert.Equal({1000.0, 50.0}, Row("select Account_Balance,Account_Balance_Gold from Suppliers where ID=@ID", S_ID))
        Dim Deleted = Forms.Frm_Reports_Deleted_Expenses
        Deleted.Show()
        Without_Autosize(Deleted.DG)
        Deleted.B_Load_Report.PerformClick()
        ' The deleted entry's row is found by its number in column 0; column 2 holds the user who
        ' deleted it.
        Assert.Equal("ADMIN", Deleted.DG.Rows.Cast(Of DataGridViewRow).Single(Function(R) Convert.ToString(R.Cells(0).Value) = E_ID).Cells(2).Value.ToString())
    End Sub

    <Fact>
    Public Sub An_entry_without_an_account_or_an_amount_writes_nothing()
        Dim Entry = Forms.Frm_Operations_Expenses_New
        Entry.Type = "Supplier"
        Entry.Receiver = "NEW"
        Entry.Show()
        Entry.CB_Category.SelectedItem = "Diamonds"
        Entry.T_Amount_USD.Text = "75"
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            ' The first save has no account, since T_S_ID is empty. The second has the account set
            ' directly but no amount.
            Entry.B_Save_Close.PerformClick()
            Entry.T_S_ID.Text = "1"
            Entry.T_Amount_USD.Text = ""
            Entry.B_Save_Close.PerformClick()
            Assert.Equal(2, Box.Texts.Count)
            Assert.Contains("Account is mandatory", Box.Texts(0))
            Assert.Contains("Amount is mandatory", Box.Texts(1))
        End Using
        ' ExecuteScalar finds no row and Convert.ToString turns that into "", so neither refused
        ' entry was written.
        Assert.Equal("", Scalar("select E_ID from Expenses where Category='Diamonds'"))
    End Sub

    ''' <summary>Opens the entry form as its menu does and picks the account through the lookup.</summary>
    Private Shared Function Open_Entry(Type As String, Account As String) As Global.SyriLix.Frm_Operations_Expenses_New
        Dim Entry = Forms.Frm_Operations_Expenses_New
        Entry.Type = Type
        Entry.Receiver = "NEW"
        Entry.Show()
        ' B_Load opens the lookup; the search takes the one match and fills the entry's account.
        Entry.B_Load.PerformClick()
        Forms.Frm_LookUp.T_LookUp.Text = Account
        Forms.Frm_LookUp.B_Search.PerformClick()
        Return Entry
    End Function

    ''' <summary>Saves the entry and returns the EXPENSE# its message gives.</summary>
    Private Shared Function Save(Entry As Global.SyriLix.Frm_Operations_Expenses_New) As String
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Entry.B_Save_Close.PerformClick()
            ' The number is read from the one success message. If the text lacks the pattern, the
            ' group is empty and "" is returned.
            Return Text.RegularExpressions.Regex.Match(Box.Texts.Single(), "EXPENSE# (\d+) successfully Saved").Groups(1).Value
        End Using
    End Function

    ''' <summary>Finds the entry by number in the delete form and clicks its Delete button, answering Yes.</summary>
    Private Shared Sub Delete(Type As String, E_ID As String)
        Dim Form = Forms.Frm_Operation_Delete_Expense
        Form.Type = Type
        Form.Show()
        Without_Autosize(Form.DG)
        Form.T_E_ID.Text = E_ID
        Form.B_Search_Expense.PerformClick()
        Using Box As New MessageBoxAnswerer(DialogResult.Yes)
            ' OnCellContentClick is protected, so reflection raises a click on row 0's first cell;
            ' its one confirmation is answered Yes.
            GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.DG, {New DataGridViewCellEventArgs(0, 0)})
            Assert.Contains("Are you sure you want to Delete the Expense Entry ?", Box.Texts.Single())
        End Using
        Assert.Equal(1, Form.DG.Rows.Count)
    End Sub

    ''' <summary>
    ''' Mono 6.8's DataGridView throws on binding two or more columns while AutoSizeColumnsMode is
    ''' AllCells and the new row is on, as these grids are designed; here they keep default widths.
    ''' </summary>
    Private Shared Sub Without_Autosize(Grid As DataGridView)
        Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
    End Sub

    Private Shared Function Row(sql As String, ID As String) As Double()
        ' AppSettings.Get(0) reads the first app setting, the same database that Scalar below
        ' uses.
        Using adp As New SqlDataAdapter(sql, Configuration.ConfigurationManager.AppSettings.Get(0))
            adp.SelectCommand.Parameters.AddWithValue("@ID", ID)
            Dim Result As New DataTable
            adp.Fill(Result)
            ' Single fails unless the query returns exactly one row; each column is read as a
            ' Double.
            Return Result.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(Value) CDbl(Value)).ToArray()
        End Using
    End Function

    Private Shared Function Scalar(sql As String, Optional ID As String = "") As String
        Using con As New SqlConnection(Configuration.ConfigurationManager.AppSettings.Get(0))
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", ID)
            con.Open()
            Return Convert.ToString(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' xUnit disposes each test's instance, so the forms are closed after every test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
