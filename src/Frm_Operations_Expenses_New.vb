Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' Enters one expense (Type "Expense", against a Non-Stock supplier account and a Setup_Expense
''' type) or one purchase from a supplier (Type "Supplier", a Stock supplier, Expense_Type
''' 'Supplier IN' with a Gold or Diamonds category). The entry is written to Expenses and credited
''' to the supplier's balance and statement under Reference 'EXPENSE' and R_ID = E_ID, the line
''' Frm_Operation_Delete_Expense debits back. Funds move only when the entry is paid by a payment
''' voucher.
''' </summary>
Public Class Frm_Operations_Expenses_New
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter

    ''' <summary>"Expense" or "Supplier", set by the menu before the form is shown.</summary>
    Public Type As String
    ''' <summary>"NEW" from both menus: a new entry.</summary>
    Public Receiver As String

    Private Sub Frm_Operations_Expenses_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' Takes the first appSettings entry, so the connection string has to stay first.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        T_Rate.Text = Frm_Main.LBP_RATE_Buy
        If Type = "Supplier" Then
            Text = "Suppliers -> Purchases From Suppliers Entry"
            L_Expense_Type.Visible = False
            CB_Expense_Type.Visible = False
        Else
            Text = "Expenses -> New Expenses Entry"
            L_Category.Visible = False
            CB_Category.Visible = False
            ' Expense accounts are kept in USD only, as their payment vouchers are.
            L_Balance_Gold.Visible = False
            T_Account_Gold.Visible = False
            L_Gold_Amount.Visible = False
            T_Gold_Amount.Visible = False
            sql = " select expense FROM Setup_expense order by expense asc "
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.Fill(dt)
            con.Close()
            For Each row As DataRow In dt.Rows
                CB_Expense_Type.Items.Add(row(0).ToString)
            Next
        End If
    End Sub

    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        ' The lookup lists Non-Stock suppliers for "Expense" and Stock suppliers for "Supplier", and
        ' fills T_S_ID, T_Name and both balances of this form.
        Frm_LookUp.Type = Type
        Frm_LookUp.Receiver = "Supplier Expense"
        Frm_LookUp.Show()
    End Sub

    Private Sub T_Amount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount_USD.KeyPress, T_Amount_LBP.KeyPress, T_Rate.KeyPress, T_Gold_Amount.KeyPress
        ' Digits, backspace (8) and one period (46) only.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." And CType(sender, TextBox).Text.IndexOf(".") > -1 Then e.Handled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Amount_TextChanged(sender As Object, e As EventArgs) Handles T_Amount_USD.TextChanged, T_Amount_LBP.TextChanged, T_Rate.TextChanged
        Calculate_Total()
    End Sub

    ''' <summary>Total in USD: the USD amount plus the LBP amount at the rate, e.g. 100 + 450,000 / 90,000 = 105.</summary>
    Sub Calculate_Total()
        Dim LBP = Val(T_Amount_LBP.Text)
        T_Total.Text = Math.Round(Val(T_Amount_USD.Text) + If(LBP = 0 Or Val(T_Rate.Text) = 0, 0, LBP / Val(T_Rate.Text)), 2)
    End Sub

    Private Sub B_Save_Close_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        Dim Expense_Type = If(Type = "Supplier", "Supplier IN", CB_Expense_Type.Text)
        Calculate_Total()
        If T_S_ID.Text = "" Then
            MsgBox("Account is mandatory", MsgBoxStyle.Information, "")
        ElseIf Expense_Type = "" Then
            MsgBox("Expense Type is mandatory", MsgBoxStyle.Information, "")
        ElseIf Type = "Supplier" And CB_Category.Text = "" Then
            MsgBox("Category is mandatory", MsgBoxStyle.Information, "")
        ElseIf Val(T_Amount_LBP.Text) <> 0 And Val(T_Rate.Text) = 0 Then
            MsgBox("Rate is mandatory", MsgBoxStyle.Information, "")
        ElseIf Val(T_Total.Text) = 0 And Val(T_Gold_Amount.Text) = 0 Then
            MsgBox("Amount is mandatory", MsgBoxStyle.Information, "")
        Else
            Dim Gold_Amount = Val(T_Gold_Amount.Text)
            sql = "Insert into Expenses (Value_Date,Amount_USD,Amount_LBP,Rate,Total,Gold_Amount,Expense_Type,Category,Remarks,S_ID,Delete_Flag) values (@Value_Date,@Amount_USD,@Amount_LBP,@Rate,@Total,@Gold_Amount,@Expense_Type,@Category,@Remarks,@S_ID,'0') ; SELECT SCOPE_IDENTITY()"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Value_Date", DTP_Value_Date.Value.Date)
            cmd.Parameters.AddWithValue("@Amount_USD", Val(T_Amount_USD.Text))
            cmd.Parameters.AddWithValue("@Amount_LBP", Val(T_Amount_LBP.Text))
            cmd.Parameters.AddWithValue("@Rate", Val(T_Rate.Text))
            cmd.Parameters.AddWithValue("@Total", CDbl(T_Total.Text))
            cmd.Parameters.AddWithValue("@Gold_Amount", Gold_Amount)
            cmd.Parameters.AddWithValue("@Expense_Type", Expense_Type)
            cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
            cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
            con.Open()
            Dim E_ID = CStr(cmd.ExecuteScalar())
            con.Close()

            ' The balances are read again, so the statement's before values are the stored ones.
            sql = "Select Account_Balance,Account_Balance_Gold from Suppliers where id =@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable
            con.Open()
            adp.Fill(dt)
            con.Close()
            Dim Balance_Before = Val(dt.Rows(0)(0).ToString)
            Dim Balance_Before_Gold = Val(dt.Rows(0)(1).ToString)

            ' A credit to the supplier: the statement line that Delete Expense debits back.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,'0',@Credit_Gold,@Balance_Before_Gold,@Balance_After_Gold,'EXPENSE',@S_ID,@R_ID,'6')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Credit_Dollar", CDbl(T_Total.Text))
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_Before + CDbl(T_Total.Text))
            cmd.Parameters.AddWithValue("@Credit_Gold", Gold_Amount)
            cmd.Parameters.AddWithValue("@Balance_Before_Gold", Balance_Before_Gold)
            cmd.Parameters.AddWithValue("@Balance_After_Gold", Balance_Before_Gold + Gold_Amount)
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
            cmd.Parameters.AddWithValue("@R_ID", E_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            sql = " Update Suppliers set Last_Transaction=@Now, Account_Balance = @Balance_After_Dollar, Account_Balance_Gold = @Balance_After_Gold where ID=@S_ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Now", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_Before + CDbl(T_Total.Text))
            cmd.Parameters.AddWithValue("@Balance_After_Gold", Balance_Before_Gold + Gold_Amount)
            cmd.Parameters.AddWithValue("@S_ID", T_S_ID.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            MsgBox("EXPENSE# " & E_ID & " successfully Saved", MsgBoxStyle.Information, "")
            Me.Close()
        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub
End Class
