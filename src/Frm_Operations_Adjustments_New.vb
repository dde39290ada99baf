' Records a manual debit or credit adjustment against a client, a supplier (dollar or gold
' balance) or a bank account. The user picks a type, which clears any chosen party. The matching
' lookup form is then opened, and save needs the public Ref_ID to hold the party's id. Save checks
' the inputs, then in one transaction locks and reads the party's balance, writes the new balance,
' adds a statement or history row and finally an Adjustments row, all tied by one A_ID. Query
' results are read back cell by cell through the grid DG_DROP. Closing asks for confirmation
' unless a save has just committed.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Operations_Adjustments_New
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Dim sender As Integer
    ''' <summary>
    ''' Starts at 0 and is set to 1 only just before the form closes itself after a committed save,
    ''' so FormClosing lets that close through without asking.
    ''' </summary>
    Dim Skip_Close_Confirmation As Integer
    ''' <summary>
    ''' Filled at the end of a save: the amount goes on the side matching the chosen radio button
    ''' and "0" on the other, e.g. a credit of 40 gives CR "40" and DR "0".
    ''' </summary>
    Dim DR As String
    Dim CR As String
    ''' <summary>
    ''' Set during a save to "Client", "Supplier" or "Bank Account" and stored in the Adjustments
    ''' row.
    ''' </summary>
    Public Ref As String
    ''' <summary>
    ''' Id of the chosen party; this form only ever clears it. It starts as Nothing, which VB's
    ''' string comparison with "" treats as empty, so save's mandatory checks catch both.
    ''' </summary>
    Public Ref_ID As String
    ''' <summary>
    ''' Load fills this from the table's max plus one, and save replaces it with a fresh read taken
    ''' under lock.
    ''' </summary>
    Public A_ID As String
    ''' <summary>
    ''' Balances are kept as strings, read with ToString from query results and written back as
    ''' parameters. Arithmetic converts them with CDbl or with VB's implicit string-to-number
    ''' conversion.
    ''' </summary>
    Public Balance_Before As String
    Public Balance_After As String
    Public Balance_Before_Gold As String
    Public Balance_After_Gold As String

    ''' <summary>
    ''' Every close, including Button1's, asks first, and any answer but Yes cancels it; only a
    ''' successful save skips the question.
    ''' </summary>
    Private Sub Frm_Operations_Adjustments_New_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Skip_Close_Confirmation <> 1 Then
            If MessageBox.Show("Are you Sure you want to Close?", "Close Confirmaiton", MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens no connection for the life of the form; this query opens and closes con around itself,
    ''' and a save holds it open for its one transaction.
    ''' </summary>
    Private Sub Frm_Operations_Adjustments_New_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is taken by position, as the first appSettings entry, not by key.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Skip_Close_Confirmation = 0
        sql = " select max(A_ID) FROM Adjustments "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' The grid's indexer is (column, row), so (0, 0) below is the single max value.
        DG_DROP.DataSource = dt
        A_ID = DG_DROP(0, 0).Value.ToString
        ' On an empty table max returns NULL, whose DBNull ToString gives "", so numbering starts
        ' at 1.
        If A_ID = "" Then
            A_ID = "1"
        Else
            ' Example: a max of 41 gives "42". A save takes the number again in the same way and
            ' reuses it as R_ID or A_ID in every row it writes.
            A_ID = CInt(A_ID) + 1
        End If
    End Sub

    ''' <summary>
    ''' Swallows every typed key, so the type's text can come only from choosing a list item.
    ''' </summary>
    Private Sub CB_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Type.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Reason_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Reason.KeyPress
        ' Refuses only the character with code 39; every other key passes through.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Amount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Amount.KeyPress
        ' Digits, Backspace and code 46 pass the outer test; the inner check refuses a "." when
        ' the text already holds one, so "12.5" cannot become "12.5.". A lone "." can still be
        ' typed, and save's amount check rejects it.
        If Char.IsNumber(e.KeyChar) = True Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Amount.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub B_Load_Click(sender As Object, e As EventArgs) Handles B_Load.Click
        ' A type is needed first. The lookup matching it then gets its Receiver set before being
        ' shown, and both supplier types share one lookup. A type other than these four opens
        ' nothing.
        If CB_Type.Text = "" Then
            MsgBox("Select the Adjustment Type First", MsgBoxStyle.Information, "")
        Else
            If CB_Type.Text = "Client - USD" Then
                Frm_LookUp.Receiver = "Client Adjustment"
                Frm_LookUp.Show()
            ElseIf CB_Type.Text = "Supplier - USD" Or CB_Type.Text = "Supplier - Gold" Then
                Frm_LookUp.Receiver = "Supplier Adjustment"
                Frm_LookUp.Show()
            ElseIf CB_Type.Text = "Bank Account" Then
                Frm_Lookup_Bank_Account.Receiver = "Adjustment"
                Frm_Lookup_Bank_Account.Show()
            End If
        End If
    End Sub

    Private Sub CB_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Type.SelectedIndexChanged
        ' Clearing Ref_ID on every type change stops a party picked under one type from being
        ' saved against another type's tables.
        Ref_ID = ""
        If CB_Type.Text = "Client - USD" Then
            T_Name.Text = "Select Client"
            Panel1.Visible = True
        ElseIf CB_Type.Text = "Bank Account" Then
            T_Name.Text = "Select Account"
            Panel1.Visible = True
        ElseIf CB_Type.Text = "Supplier - USD" Or CB_Type.Text = "Supplier - Gold" Then
            T_Name.Text = "Select Supplier"
            Panel1.Visible = True
        End If
    End Sub

    Private Sub B_Save_Close_Click(sender As Object, e As EventArgs) Handles B_Save_Close.Click
        ' Checks run in order and only the first failure is shown; nothing touches the database
        ' until all pass.
        If RB_CR.Checked = False And RB_DR.Checked = False Then
            MsgBox("Debit Or Credit Type should be selected", MsgBoxStyle.Information, "")
        ElseIf CB_Type.Text = "" Then
            MsgBox("Adjustment Type should be selected", MsgBoxStyle.Information, "")
        ElseIf T_Amount.Text = "" Or T_Amount.Text = "." Then
            MsgBox("Amount is mandatory", MsgBoxStyle.Information, "")
        ElseIf Ref_ID = "" And CB_Type.Text = "Client - USD" Then
            MsgBox("Client is mandatory", MsgBoxStyle.Information, "")
        ElseIf Ref_ID = "" And (CB_Type.Text = "Supplier - USD" Or CB_Type.Text = "Supplier - Gold") Then
            MsgBox("Supplier is mandatory", MsgBoxStyle.Information, "")
        ElseIf Ref_ID = "" And CB_Type.Text = "Bank Account" Then
            MsgBox("Bank Account is mandatory", MsgBoxStyle.Information, "")
        ElseIf T_Reason.Text = "" Then
            MsgBox(" Adjustment Reason is mandatory", MsgBoxStyle.Information, "")
        Else
            ' The balance reads, their updates and every row written under A_ID run in one
            ' transaction: the locks make another user's save wait for this one, and a write that
            ' fails undoes the others.
            con.Open()
            Dim tran As SqlTransaction = con.BeginTransaction()
            Try
            ' The number is taken again here, as another user may have saved one since the form
            ' opened.
            cmd = New SqlCommand(" select isnull(max(A_ID), 0) + 1 FROM Adjustments with (updlock, holdlock) ", con, tran)
            A_ID = cmd.ExecuteScalar().ToString
            If CB_Type.Text = "Client - USD" Then
                Ref = "Client"
                ' For clients a debit adds the amount and a credit subtracts it: with a balance of
                ' 100 and an amount of 25, a debit leaves 125 and a credit 75.
                If RB_DR.Checked = True Then
                    ' updlock holds the client row until the transaction ends, so the balance read
                    ' here is the one the update overwrites.
                    sql = "Select Account_balance from clients with (updlock) where id =@Ref_ID"
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    DG_DROP.DataSource = dt
                    ' Cell (0, 0) is Account_balance of the first returned row.
                    Balance_Before = DG_DROP(0, 0).Value.ToString
                    Balance_After = CDbl(Balance_Before) + CDbl(T_Amount.Text)
                    sql = "Update Clients Set Last_Transaction =@Now ,  account_balance= @Balance_After where id= @Ref_ID"
                    cmd = New SqlCommand(sql, con, tran)
                    ' Now is passed as text in the current culture's date format.
                    cmd.Parameters.AddWithValue("@Now", CStr(Now))
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    cmd.ExecuteNonQuery()

                    ' The statement row has the amount as Debit, "0" as Credit, and both balances.
                    ' Its R_ID is A_ID, which ties it to the Adjustments row written at the end.
                    ' Client rows take Now as entry date, not the picker's date.
                    sql = " Insert Into Client_Statement ( Remarks,Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Reason,@Now,@Amount,'0',@Balance_Before,@Balance_After,'Adjustment',@Ref_ID,@A_ID,'5')"
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Reason", T_Reason.Text)
                    cmd.Parameters.AddWithValue("@Now", CStr(Now))
                    cmd.Parameters.AddWithValue("@Amount", T_Amount.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    cmd.Parameters.AddWithValue("@A_ID", A_ID)
                    cmd.ExecuteNonQuery()
                ElseIf RB_CR.Checked = True Then
                    sql = "Select Account_balance from clients with (updlock) where id =@Ref_ID"
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    DG_DROP.DataSource = dt
                    Balance_Before = DG_DROP(0, 0).Value.ToString
                    ' Subtracting strings makes VB convert both to Double, e.g. "100" - "25" gives
                    ' 75, stored back as the string "75".
                    Balance_After = Balance_Before - T_Amount.Text
                    sql = "Update Clients Set Last_Transaction =@Now ,  account_balance= @Balance_After where id= @Ref_ID"
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Now", CStr(Now))
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    cmd.ExecuteNonQuery()

                    ' Same as the debit row, with the amount moved to Credit.
                    sql = " Insert Into Client_Statement (Remarks, Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Reason,@Now,'0',@Amount,@Balance_Before,@Balance_After,'Adjustment',@Ref_ID,@A_ID,'5')"
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Reason", T_Reason.Text)
                    cmd.Parameters.AddWithValue("@Now", CStr(Now))
                    cmd.Parameters.AddWithValue("@Amount", T_Amount.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    cmd.Parameters.AddWithValue("@A_ID", A_ID)
                    cmd.ExecuteNonQuery()
                End If
            ElseIf CB_Type.Text = "Supplier - USD" Or CB_Type.Text = "Supplier - Gold" Then
                Ref = "Supplier"
                ' For suppliers the signs run opposite to clients: a debit subtracts and a credit
                ' adds.
                If RB_DR.Checked = True Then
                    ' Both balances are read so the statement row can show the unchanged one
                    ' beside the changed one.
                    sql = "Select Account_balance,account_balance_Gold from Suppliers with (updlock) where id =@Ref_ID"
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    DG_DROP.DataSource = dt
                    Balance_Before = DG_DROP(0, 0).Value.ToString
                    ' (1, 0) is the second column, account_balance_Gold.
                    Balance_Before_Gold = DG_DROP(1, 0).Value.ToString

                    ' Only the balance matching the type changes, and only its column is named in
                    ' the UPDATE; the other's after value equals its before value. Example: dollar
                    ' 500, gold 30 and a gold debit of 4 leave dollar 500 and gold 26.
                    If (CB_Type.Text = "Supplier - USD") Then
                        Balance_After = Balance_Before - T_Amount.Text
                        Balance_After_Gold = Balance_Before_Gold
                        sql = "Update Suppliers set last_Transaction=@Now,  account_balance= @Balance_After where id= @Ref_ID"
                    Else
                        Balance_After = Balance_Before
                        Balance_After_Gold = Balance_Before_Gold - T_Amount.Text
                        sql = "Update Suppliers set last_Transaction=@Now,  account_balance_Gold= @Balance_After_Gold where id= @Ref_ID"
                    End If

                    ' Both after values are added as parameters so one parameter list serves
                    ' either UPDATE text.
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Now", CStr(Now))
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Balance_After_Gold", Balance_After_Gold)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    cmd.ExecuteNonQuery()

                    ' The amount goes to Debit_Dollar or Debit_Grams by type, with zeros in the
                    ' other amount columns. The entry date comes from DTP_Entry_Date's text.
                    If (CB_Type.Text = "Supplier - USD") Then
                        sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Reason,@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,N'0','0',@Balance_Before_Gold,@Balance_After_Gold,'Adjustment',@Ref_ID,@A_ID,'5')"
                    Else
                        sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Reason,@Entry_Date,'0','0',@Balance_Before,@Balance_After,@Amount,'0',@Balance_Before_Gold,@Balance_After_Gold,'Adjustment',@Ref_ID,@A_ID,'5')"
                    End If
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Reason", T_Reason.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", DTP_Entry_Date.Text)
                    cmd.Parameters.AddWithValue("@Amount", T_Amount.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Balance_Before_Gold", Balance_Before_Gold)
                    cmd.Parameters.AddWithValue("@Balance_After_Gold", Balance_After_Gold)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    cmd.Parameters.AddWithValue("@A_ID", A_ID)
                    cmd.ExecuteNonQuery()
                ElseIf RB_CR.Checked = True Then
                    sql = "Select Account_balance,account_balance_Gold from Suppliers with (updlock) where id =@Ref_ID"
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim dt As New DataTable
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(dt)
                    DG_DROP.DataSource = dt
                    Balance_Before = DG_DROP(0, 0).Value.ToString
                    Balance_Before_Gold = DG_DROP(1, 0).Value.ToString
                    If (CB_Type.Text = "Supplier - USD") Then
                        ' Credit example: dollar 500 plus 20 gives 520 while gold stays as read.
                        Balance_After = CDbl(Balance_Before) + CDbl(T_Amount.Text)
                        Balance_After_Gold = Balance_Before_Gold
                        sql = "Update Suppliers set last_Transaction=@Now,  account_balance= @Balance_After where id= @Ref_ID"
                    Else
                        Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(T_Amount.Text)
                        Balance_After = Balance_Before
                        sql = "Update Suppliers set last_Transaction=@Now,  account_balance_Gold= @Balance_After_Gold where id= @Ref_ID"
                    End If

                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Now", CStr(Now))
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Balance_After_Gold", Balance_After_Gold)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    cmd.ExecuteNonQuery()

                    ' Same layout as the debit rows, with the amount in Credit_Dollar or
                    ' Credit_Grams.
                    If (CB_Type.Text = "Supplier - USD") Then
                        sql = " Insert Into Supplier_Statement ( Remarks,Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Reason,@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,N'0','0',@Balance_Before_Gold,@Balance_After_Gold,'Adjustment',@Ref_ID,@A_ID,'5')"
                    Else
                        sql = " Insert Into Supplier_Statement (Remarks, Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Reason,@Entry_Date,'0','0',@Balance_Before,@Balance_After,'0',@Amount,@Balance_Before_Gold,@Balance_After_Gold,'Adjustment',@Ref_ID,@A_ID,'5')"
                    End If
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Reason", T_Reason.Text)
                    cmd.Parameters.AddWithValue("@Entry_Date", DTP_Entry_Date.Text)
                    cmd.Parameters.AddWithValue("@Amount", T_Amount.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Balance_Before_Gold", Balance_Before_Gold)
                    cmd.Parameters.AddWithValue("@Balance_After_Gold", Balance_After_Gold)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    cmd.Parameters.AddWithValue("@A_ID", A_ID)
                    cmd.ExecuteNonQuery()
                End If
            ElseIf CB_Type.Text = "Bank Account" Then
                Ref = "Bank Account"
                ' The balance that the lookup showed is read again, as another user may have changed
                ' it since.
                cmd = New SqlCommand("Select balance from Setup_Accounts with (updlock) where id =@Ref_ID", con, tran)
                cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                ' If no account has this id, ExecuteScalar returns Nothing and ToString throws, so
                ' the Catch rolls the transaction back.
                Balance_Before = cmd.ExecuteScalar().ToString
                ' Bank accounts follow the client signs: a debit adds and a credit subtracts.
                If RB_DR.Checked = True Then
                    Balance_After = CDbl(Balance_Before) + CDbl(T_Amount.Text)
                    sql = "Update Setup_Accounts set balance= @Balance_After where id= @Ref_ID"
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    cmd.ExecuteNonQuery()

                    ' The history row takes the picker's date, the amount as Debit and the login
                    ' form's user name in upper case.
                    sql = " Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Modified_By ) values (@Entry_Date,@Amount,'0',@Balance_Before,@Balance_After,'Adjustment',@Ref_ID,@A_ID,@Ref_ID,@Modified_By)"
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Entry_Date", DTP_Entry_Date.Text)
                    cmd.Parameters.AddWithValue("@Amount", T_Amount.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before", If(Balance_Before, ""))
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    cmd.Parameters.AddWithValue("@A_ID", A_ID)
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.ExecuteNonQuery()
                ElseIf RB_CR.Checked = True Then
                    ' Implicit conversion again, e.g. "1000" less "150" gives 850.
                    Balance_After = Balance_Before - T_Amount.Text
                    sql = "Update Setup_Accounts set balance= @Balance_After where id= @Ref_ID"
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    cmd.ExecuteNonQuery()

                    sql = " Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Modified_By) values (@Entry_Date,'0',@Amount,@Balance_Before,@Balance_After,'Adjustment',@Ref_ID,@A_ID,@Ref_ID,@Modified_By)"
                    cmd = New SqlCommand(sql, con, tran)
                    cmd.Parameters.AddWithValue("@Entry_Date", DTP_Entry_Date.Text)
                    cmd.Parameters.AddWithValue("@Amount", T_Amount.Text)
                    cmd.Parameters.AddWithValue("@Balance_Before", If(Balance_Before, ""))
                    cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
                    cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
                    cmd.Parameters.AddWithValue("@A_ID", A_ID)
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
                    cmd.ExecuteNonQuery()
                End If

            End If

            ' CR and DR mirror the radio button; validation has already ensured one of them is
            ' checked.
            If RB_CR.Checked Then
                CR = T_Amount.Text
                DR = "0"
            Else
                CR = "0"
                DR = T_Amount.Text
            End If
            ' The Adjustments row is written last. It carries the same A_ID as the balance rows,
            ' the type text, both sides, the reason and who saved it.
            sql = " Insert Into Adjustments (  A_ID, Entry_Date, Adjustment_Type, Debit, Credit, Reason, Ref, Ref_Id,Last_Modified,Modified_By) values (@A_ID,@Entry_Date,@Adjustment_Type,@DR,@CR,@Reason,@Ref,@Ref_ID,@Now,@Modified_By)"
            cmd = New SqlCommand(sql, con, tran)
            cmd.Parameters.AddWithValue("@A_ID", A_ID)
            cmd.Parameters.AddWithValue("@Entry_Date", DTP_Entry_Date.Text)
            cmd.Parameters.AddWithValue("@Adjustment_Type", CB_Type.Text)
            cmd.Parameters.AddWithValue("@DR", DR)
            cmd.Parameters.AddWithValue("@CR", CR)
            cmd.Parameters.AddWithValue("@Reason", T_Reason.Text)
            cmd.Parameters.AddWithValue("@Ref", If(Ref, ""))
            cmd.Parameters.AddWithValue("@Ref_ID", Ref_ID)
            cmd.Parameters.AddWithValue("@Now", CStr(Now))
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
            cmd.ExecuteNonQuery()
            ' Commit comes only after every write; until then other sessions wait on the locked
            ' rows.
            tran.Commit()
            Catch
            ' Any failure undoes every write of this save and rethrows, so the rest of this
            ' handler, including the success message and close, is skipped.
            tran.Rollback()
            Throw
            Finally
            ' Runs on commit and on failure alike, so the next save can open the connection again.
            con.Close()
            End Try


            MsgBox("Adjustment Saved Successfully", MsgBoxStyle.Information, "")
            ' Set before Close so FormClosing lets the form go without asking.
            Skip_Close_Confirmation = 1
            Close()

        End If
    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Goes through FormClosing, so the user is asked to confirm.
        Me.Close()
    End Sub
End Class
