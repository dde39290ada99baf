Imports System.Data.SqlClient

''' <summary>
''' Lists client receipts, client payments, supplier payments or gold purchases for a date range,
''' and reverses a selected one. The revoke methods share the String fields below. Each branch
''' assigns the fields it uses from fresh reads before using them. Amounts are held as text and
''' turned into numbers by implicit conversion or CDbl, both of which use the current culture.
''' </summary>
Public Class Frm_Operations_Adjustment_RV_PV
    ''' <summary>
    ''' Holds the text of the statement being built. Every step assigns it again before creating its
    ''' command, so no SQL from one step carries over into the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' The loader and all four revoke methods share this one connection. Each statement opens it,
    ''' runs, and closes it again. If a statement throws while the connection is open, the Close
    ''' after it is skipped, and the next Open on this same object raises InvalidOperationException
    ''' because the connection is already open.
    ''' </summary>
    Dim con As SqlConnection
    ''' <summary>
    ''' Replaced by a new SqlCommand for every statement, so parameters added for one step never
    ''' reach the next one.
    ''' </summary>
    Dim cmd As SqlCommand
    ''' <summary>
    ''' Reassigned whenever a select is needed. Only its SelectCommand and Fill are used; no changes
    ''' are ever written back through the adapter.
    ''' </summary>
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Set by the caller before the form loads. The value "Report" hides the cancel button column
    ''' and disables the revoke prompt.
    ''' </summary>
    Public Receiver As String
    ''' <summary>
    ''' Set from Now at the start of each revoke method. Assigning a Date to a String field stores
    ''' its text in the current culture. Every Fund_Statement row and the Bank_History rows of the
    ''' two client reversals receive that text.
    ''' </summary>
    Dim Entry_Date As String
    Dim Type As String
    Dim Source As String
    Dim Invoice_txt_G As String
    ''' <summary>
    ''' The card rate percentage, read from Setup_Cards_Type in the credit card branch of
    ''' Revoke_C_RV. It stays text and is converted implicitly when it enters the arithmetic.
    ''' </summary>
    Dim Card_Rate As String
    ''' <summary>
    ''' These carat fields take the 21K, 14K and 24K balances from the newest funds row in the
    ''' voucher reversals. They are written back unchanged, so those balances carry forward into the
    ''' new row.
    ''' </summary>
    Dim Safe_Gold_21K As String
    Dim Safe_Gold_14K As String
    Dim Safe_Gold_24K As String

    ''' <summary>
    ''' The safe 995 gram balance from the newest funds row. Only the Gold-Gold supplier reversal
    ''' changes it, through Safe_Gold_995_After; every other branch writes it back as read.
    ''' </summary>
    Dim Safe_Gold_995 As String
    ''' <summary>
    ''' The result of the client or supplier dollar balance arithmetic. The Double from CDbl or from
    ''' implicit subtraction is stored as culture-formatted text and sent as a string parameter.
    ''' </summary>
    Public Balance_After As String
    Public Total_Visa As String
    ''' <summary>
    ''' Safe and cashier cheque balances before and after a reversal. Outside the branches that move
    ''' a cheque, each after value simply copies its before value.
    ''' </summary>
    Public Safe_Cheques_Before As String
    Public Cashier_Cheques_Before As String
    Public Safe_Cheques_After As String
    Public Cashier_Cheques_After As String
    ''' <summary>
    ''' Safe USD as read from the newest funds row. Branches that leave it unchanged pass this value
    ''' straight to the funds insert.
    ''' </summary>
    Public Safe_Usd_Before As String
    Public Safe_Gold_Before As String
    Public Safe_Gold_After As String
    ''' <summary>
    ''' Cashier USD before and after a reversal. The receipt cash reversal subtracts from it, the
    ''' payment cash reversals add to it, and every other branch copies it unchanged.
    ''' </summary>
    Public Cashier_Usd_Before As String
    Public Safe_Usd_After As String
    Public Cashier_Usd_After As String

    Public Invoice_txt As String
    Public Mobile As String
    Public Address As String
    ''' <summary>
    ''' The account_balance read from Clients or Suppliers just before the statement row and the
    ''' update. Its text is written as balance_before.
    ''' </summary>
    Public Balance_Before As String
    Public Converted_Amount As String
    ''' <summary>
    ''' Used only by the 'Bank Account' branches of Revoke_S_PV, to hold the Setup_accounts balance
    ''' before and after the payment amount is added back.
    ''' </summary>
    Public A_Balance_Before As String
    Public A_Balance_After As String
    ''' <summary>
    ''' Only Revoke_C_RV assigns this field. Revoke_C_PV and Revoke_S_PV each declare a local A_ID
    ''' that hides it.
    ''' </summary>
    Dim A_ID As String
    Dim Total_Amount As String
    Dim Total_Balance As String
    Dim Total_Debit As String
    Dim Total_Credit As String
    ''' <summary>
    ''' The 995 gram balance after a Gold-Gold reversal: the value read from funds plus the returned
    ''' grams.
    ''' </summary>
    Dim Safe_Gold_995_After As String
    ''' <summary>
    ''' The Setup_Accounts balance around two steps. It goes down in the card reversal of
    ''' Revoke_C_RV and up in the bank cheque reversal of Revoke_C_PV.
    ''' </summary>
    Dim Bank_Balance_Before As String
    Dim Bank_Balance_After As String
    ''' <summary>
    ''' The supplier's gram balance from Account_Balance_Gold. The Cash and Cheque branches copy it
    ''' unchanged; the three gold types add the returned grams to it.
    ''' </summary>
    Dim Balance_Before_Gold As String
    Dim Balance_After_Gold As String
    Dim Buying_Price_Per_Gram_Real As String
    ''' <summary>
    ''' The 24K and 995 balances that Revoke_Gold_Purchase reads and writes back unchanged, since
    ''' only 18K, 21K and 14K stock is reduced there.
    ''' </summary>
    Dim Safe_Gold_Balance_24K As String
    Dim Safe_Gold_Balance_995 As String
    ''' <summary>
    ''' The cheque balances that Revoke_Gold_Purchase reads and carries forward untouched into the
    ''' new funds row.
    ''' </summary>
    Dim Safe_Cheques_Balance As String
    Dim Cashier_Balance_Cheques As String
    ''' <summary>
    ''' The after values for 18K, 21K and 14K. Each is its before value minus the matching GP_
    ''' grams, and those grams are "0" for carats that did not match.
    ''' </summary>
    Dim Safe_Gold_Balance_After_18K As String
    Dim Safe_Gold_Balance_After_21K As String
    Dim Safe_Gold_Balance_After_14K As String
    ''' <summary>
    ''' The grams taken out for each carat, held as text. Stock_Type can equal at most one of the
    ''' three texts, so at most one of these receives EQ_Gram and the others are "0".
    ''' </summary>
    Dim GP_18K As String
    Dim GP_14K As String
    Dim GP_21K As String
    Dim GP_ID As String
    Dim Safe_Gold As String
    ''' <summary>
    ''' The newest funds values as read by Revoke_Gold_Purchase. Each one goes into the new funds
    ''' row, either unchanged or reduced by the returned weight.
    ''' </summary>
    Dim Safe_Usd_Balance As String
    Dim Safe_Gold_Balance_18K As String
    Dim Safe_Gold_Balance_21K As String
    Dim Safe_Gold_Balance_14K As String
    Dim Cashier_Balance_USD As String

    ''' <summary>
    ''' Only closes the form. Each revoke step has already written to the database as it ran, so
    ''' closing leaves nothing unsaved.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' The connection is created here but not opened. Each operation opens it and closes it again.
    ''' </summary>
    Private Sub Frm_Operations_Adjustment_RV_PV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A new connection object is created each time the form loads, and every method afterwards
        ' reuses this one instance.
        con = New SqlConnection
        ' The connection string comes from the appSettings key "Connectionstring" in the
        ' application configuration file, read through the older ConfigurationSettings API.
        con.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings.Get("Connectionstring")

        ' An exact, case-sensitive comparison. Receiver is tested once here for the layout and
        ' again on every cell click for the prompt.
        If Receiver = "Report" Then
            Me.Text = "Transaction Details"
            ' Column 0 is the button column; it is the only column present before any data is
            ' loaded.
            DG.Columns(0).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds DG from one of four queries, depending on the checked radio button. If none is
    ''' checked, the grid is left unchanged. The name filter is LIKE '%' + text + '%', so an empty
    ''' box matches every name, and % or _ typed in the box act as wildcards.
    ''' </summary>
    Private Sub B_Load_Details_Click(sender As Object, e As EventArgs) Handles B_Load_Details.Click
        ' Each branch follows the same pattern. It builds the select, binds @From and @To from the
        ' date pickers, fills a fresh DataTable, binds it to DG, and hides the ID columns that the
        ' matching revoke method reads.
        If RB_C_PV.Checked = True Then
            ' Only rows with delete_flag '0' and no Cancel_Flag are listed, so a reversed voucher
            ' drops out on the next load. Rows are ordered by id ascending.
            sql = "Select p.ID,C.Name,p.Entry_Date, Total_Amount,Payment_Source,Payment_Type ,C_ID,Receipt_Number,A_ID from Client_PV_Details P, Clients C  where 1=1 and  c.id=p.C_ID and c.Name like '%' + @Name + '%' and p.delete_flag='0' and cancel_Flag is null  and Entry_Date between @From and @To order by p.id asc"
            cmd = New SqlCommand(sql, con)
            ' The name is sent as a parameter and joined to the wildcards inside SQL. A quote
            ' typed in the name box is therefore data, not SQL syntax.
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            ' The picker's dates are sent as dates. The upper bound of 11:59:59 PM takes in the
            ' whole last day down to the second.
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            adp = New SqlDataAdapter(cmd)
            ' A fresh DataTable is used each time, so columns from a previous query type do not
            ' survive into the new binding.
            Dim temp = New DataTable
            ' The connection must be closed at this point. If an earlier failure left it open,
            ' this Open throws before any query runs.
            con.Open()
            ' This call's result is discarded. Fill then runs the select again on the connection
            ' that is already open and leaves it open, hence the Close that follows.
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp)
            con.Close()
            DG.DataSource = temp
            ' DG always has the designer's "Cancel Transaction" button column at index 0, so the
            ' bound query columns start at index 1. Query column n therefore sits at grid index
            ' n+1. Here 7, 8 and 9 are C_ID, Receipt_Number and A_ID. Revoke_C_PV reads these
            ' hidden cells back by the same indexes, so changing the select list moves every index
            ' in both places.
            DG.Columns(7).Visible = False
            DG.Columns(8).Visible = False
            DG.Columns(9).Visible = False

        ElseIf RB_C_RV.Checked = True Then
            ' Receipts come from Client_Payment_Details. The select list stops at Receipt_Number,
            ' so query columns up to index 8 line up with the payment query, but there is no index
            ' 9.
            sql = "Select p.ID,C.Name,p.Entry_Date, Total_Amount,Payment_Source,Payment_Type,C_ID,Receipt_Number  from Client_Payment_Details P, Clients C  where c.id=p.C_ID and c.Name like '%' + @Name + '%' and p.delete_flag='0'  and cancel_Flag is null  and p.Entry_Date between @From and @To order by p.id asc"
            cmd = New SqlCommand(sql, con)
            ' The same name, @From and @To bindings as the payment branch. The name filter and the
            ' date range therefore behave identically here.
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            adp = New SqlDataAdapter(cmd)
            Dim temp = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp)
            con.Close()
            DG.DataSource = temp
            ' Indexes 7 and 8 are C_ID and Receipt_Number. This query has no A_ID column, so
            ' Revoke_C_RV reads the account link from Client_Payment_Details instead of from the
            ' grid.
            DG.Columns(7).Visible = False
            DG.Columns(8).Visible = False
        ElseIf RB_S_PV.Checked = True Then
            ' Supplier payments join Suppliers under the alias C, so C.Name is the supplier's
            ' name. S_ID takes the place C_ID holds in the client queries and is read at index 7
            ' by Revoke_S_PV.
            sql = "Select p.ID,C.Name,p.Entry_Date, Total_Amount,Payment_Source,Payment_Type,S_ID,Receipt_Number,A_ID,Amount_Gold  from Supplier_Payment_Details P, Suppliers C  where 1=1 and  c.id=p.S_ID and c.Name like '%' + @Name + '%' and p.delete_flag='0'  and cancel_Flag is null  and Entry_Date between @From and @To order by p.id asc"
            cmd = New SqlCommand(sql, con)
            ' The name box filters on supplier names here, with the same wildcard behaviour as the
            ' client queries.
            cmd.Parameters.AddWithValue("@Name", T_Name.Text)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            adp = New SqlDataAdapter(cmd)
            Dim temp = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp)
            con.Close()
            DG.DataSource = temp
            ' Indexes 7, 8 and 9 are S_ID, Receipt_Number and A_ID. Amount_Gold stays visible at
            ' index 10, and Revoke_S_PV takes it as the gram amount for the Gold-Gold, Gold-Cash
            ' and Gold-Cheque reversals.
            DG.Columns(7).Visible = False
            DG.Columns(8).Visible = False
            DG.Columns(9).Visible = False
        ElseIf RB_Gold_Purchase.Checked = True Then
            ' This query takes no @Name parameter, so the name box has no effect for gold
            ' purchases. The date range applies to Value_Date rather than Entry_Date. Revenue%
            ' divides by Buying_Price, and is left empty for a row with a price of 0.
            sql = "select  GPP.ID,GPP.Entry_Date,  GPP.Value_Date, C.Name, GPP.Purchase_Type,  GPP.Description,  GPP.Stock_Type,  GPP.Buying_Price_Grams_Real,Buying_Price_Grams,  GPP.Weight,  GPP.Buying_Price,GPP.Revenue,(GPP.Revenue/NULLIF(GPP.Buying_price,0)*100)as [Revenue%], gpp.Remarks,gp.modified_by as [Employee],gpp.C_ID FROM Clients C, Gold_Purchase_Details GPP , Gold_Purchase GP where 1=1 and GP.ID = GPP.GP_ID and GPP.C_ID = C.ID and  GPP.value_date between @From and @To and  gpp.delete_flag='0'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@From", DTP_From.Value.Date)
            cmd.Parameters.AddWithValue("@To", DTP_TO.Value.Date.Add(New TimeSpan(23, 59, 59)))
            adp = New SqlDataAdapter(cmd)
            Dim temp = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp)
            con.Close()
            DG.DataSource = temp
            ' Clears the selection that binding gives the first row, so a revoke acts on a row the
            ' user has clicked. This line expects the query to have returned at least one row.
            DG.Rows(0).Selected = False
            ' Index 1 is GPP.ID and 16 is GPP.C_ID. Both are hidden but still read by
            ' Revoke_Gold_Purchase, together with 7 (Stock_Type), 10 (Weight) and 11
            ' (Buying_Price). Reordering this select list changes what that method takes as the
            ' ID, the carat, the grams and the amount.
            DG.Columns(1).Visible = False
            DG.Columns(16).Visible = False

            ' Index 11 is Buying_Price and 13 is Revenue%. The N2 format changes only what is
            ' displayed; Revoke_Gold_Purchase reads the unformatted cell Value.
            DG.Columns(11).DefaultCellStyle.Format = ("N2")
            DG.Columns(13).DefaultCellStyle.Format = ("N2")
        End If


    End Sub

    Private Sub RB_C_RV_CheckedChanged(sender As Object, e As EventArgs) Handles RB_C_RV.CheckedChanged

    End Sub

    ''' <summary>
    ''' This event fires for clicks on cell content in any column, not only the button, since
    ''' e.ColumnIndex is not tested. The revoke methods act on SelectedRows(0) rather than
    ''' e.RowIndex, relying on FullRowSelect to have selected the clicked row. The prompt defaults
    ''' to No.
    ''' </summary>
    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' In VB a Receiver left as Nothing compares equal to "" and so differs from "Report". The
        ' prompt is then shown as for any other caller.
        If Receiver <> "Report" Then
            ' MsgBox returns a MsgBoxResult, and only Yes goes on to a revoke. Answering No leaves
            ' the database and the grid untouched.
            Dim Answer = MsgBox("Are you sure you want to Delete the selected transaction ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Delete !")
            If Answer = vbYes Then

                ' The revoke method is chosen by the radio button checked now, not by the query
                ' that filled the grid. If the radio button is changed after loading without
                ' reloading, the method reads the grid at indexes meant for another query.
                If RB_C_PV.Checked = True Then
                    ' SelectedRows(0) has no element when no row is selected. Each revoke method
                    ' then throws on its first cell read, before any write.
                    Revoke_C_PV()
                    ' Reloads under the same radio button, so the row just flagged disappears and
                    ' the hidden column indexes are rebuilt.
                    B_Load_Details_Click(Nothing, Nothing)
                ElseIf RB_C_RV.Checked = True Then
                    Revoke_C_RV()
                    B_Load_Details_Click(Nothing, Nothing)
                ElseIf RB_S_PV.Checked = True Then
                    Revoke_S_PV()
                    B_Load_Details_Click(Nothing, Nothing)
                ElseIf RB_Gold_Purchase.Checked = True Then
                    ' The reload after the gold revoke rebinds the gold query and clears the first
                    ' row's selection again.
                    Revoke_Gold_Purchase()
                    B_Load_Details_Click(Nothing, Nothing)
                End If
            End If
        End If



    End Sub
    ''' <summary>
    ''' Reverses one gold purchase line. It marks the line deleted, takes its weight out of the safe
    ''' stock for its carat, and adds its buying price back to the client's balance with a
    ''' Client_Statement row. The line is taken from DG.SelectedRows(0), so a row must be selected.
    ''' Each statement opens and closes the connection by itself with no surrounding transaction. If
    ''' a later step throws, the steps already run stay in the database.
    ''' </summary>
    Sub Revoke_Gold_Purchase()

        ''ID
        Dim Old_Value_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        ' Credit is the line's Buying_Price as raw cell text. It becomes the Client_Statement
        ' Debit and the amount added to the client balance.
        Dim Credit = DG.Item(11, DG.SelectedRows(0).Index).Value.ToString()
        Dim Stock_Type = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString()
        Dim Client_ID = DG.Item(16, DG.SelectedRows(0).Index).Value.ToString()
        ' EQ_Gram is the Weight cell. The grams removed from the matched carat's stock come from
        ' here.
        Dim EQ_Gram = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString()



        ' Entry_Date is a String, so Now is stored as text in the current culture's format.
        ' Fund_Statement rows use this value, while the client rows call CStr(Now) again, so the
        ' two can differ by the time between the calls.
        Entry_Date = Now

        ''DELETE AT TABLE Gold_Purchase_Details
        sql = " update Gold_Purchase_Details set delete_Flag='1',delete_user=@User,delete_date=@Now  where id= @ID"
        ' A soft delete: the row keeps its data and gets delete_Flag '1' plus the user and the
        ' time. The gold purchase query keeps only delete_flag='0', so the line drops out on
        ' reload.
        cmd = New SqlCommand(sql, con)
        ' The user name is taken from the login form's T_USER box and upper-cased for the audit
        ' columns.
        cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper())
        ' delete_date receives CStr(Now), the culture-formatted text of the current time, rather
        ' than a Date value.
        cmd.Parameters.AddWithValue("@Now", CStr(Now))
        ' Old_Value_ID is text. It goes in as a string parameter, and the server converts it for
        ' the comparison with id.
        cmd.Parameters.AddWithValue("@ID", Old_Value_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ''GET LAST FUND AMOUNTS
        sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_995 from funds order by id desc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim temp = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(temp)
        con.Close()
        ' Binding to the scratch grid DG_TEMP is how the values are read back. An empty funds
        ' table leaves no row 0 to read.
        DG_TEMP.DataSource = temp
        ' Item(column, 0) is the newest funds row. Every balance is read here so the insert below
        ' can carry all of them forward.
        Safe_Usd_Balance = DG_TEMP.Item(0, 0).Value.ToString
        Safe_Gold_Balance_18K = DG_TEMP.Item(1, 0).Value.ToString
        Safe_Gold_Balance_21K = DG_TEMP.Item(2, 0).Value.ToString
        Safe_Gold_Balance_14K = DG_TEMP.Item(3, 0).Value.ToString
        Safe_Gold_Balance_24K = DG_TEMP.Item(4, 0).Value.ToString
        Cashier_Balance_USD = DG_TEMP.Item(5, 0).Value.ToString
        Safe_Cheques_Balance = DG_TEMP.Item(6, 0).Value.ToString
        Cashier_Balance_Cheques = DG_TEMP.Item(7, 0).Value.ToString
        Safe_Gold_Balance_995 = DG_TEMP.Item(8, 0).Value.ToString

        ' Only 18K, 14K and 21K stock is taken out of the safe. The comparison is exact and
        ' case-sensitive, so any other Stock_Type leaves every gold balance as read and writes no
        ' Fund_Statement row. A funds row is still inserted in that case, copying the previous
        ' values.
        If Stock_Type = "18K" Then
            GP_18K = EQ_Gram
        Else GP_18K = "0"
        End If

        If Stock_Type = "14K" Then
            GP_14K = EQ_Gram
        Else GP_14K = "0"
        End If

        If Stock_Type = "21K" Then
            GP_21K = EQ_Gram
        Else GP_21K = "0"
        End If
        ''Start Process
        Safe_Gold_Balance_After_18K = Safe_Gold_Balance_18K - GP_18K
        Safe_Gold_Balance_After_21K = Safe_Gold_Balance_21K - GP_21K
        Safe_Gold_Balance_After_14K = Safe_Gold_Balance_14K - GP_14K

        ' Funds gets one new row per change, and the newest row is what every later reader takes
        ' as the current position. So every balance column is written, with unchanged ones copied
        ' from the row just read. A column left out of this insert would not carry its balance
        ' forward.
        sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
        cmd = New SqlCommand(sql, con)
        ' Safe USD, 24K, 995, cashier USD and both cheque balances go in exactly as read. Only the
        ' three carat columns carry the computed after values.
        cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Balance)
        cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_Balance_After_18K)
        cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_Balance_After_21K)
        cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_Balance_After_14K)
        cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_Balance_24K)
        cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_Balance_995)
        cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Balance_USD)
        cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_Balance)
        cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Balance_Cheques)
        ' Last_modified takes Entry_Date, the same text the Fund_Statement rows below use. The
        ' voucher reversals use a fresh CStr(Now) instead.
        cmd.Parameters.AddWithValue("@Last_modified", Entry_Date)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' The test is on the text "0", so a carat that did not match writes no statement row. The
        ' grams go in Credit, and the before and after values come from the same snapshot used for
        ' the funds insert, so both records agree.
        If GP_18K <> "0" Then
            ' The three carat inserts differ only in the account text (GOLD 18K, GOLD 21K, GOLD
            ' 14K), the grams, and the before and after pair. Each uses Source 'Safe', Action
            ' 'Return Gold Purchase' and Priority '1'.
            sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Return Gold Purchase',N'GOLD 18K',@Notes,'1')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            cmd.Parameters.AddWithValue("@Credit", GP_18K)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold_Balance_18K)
            cmd.Parameters.AddWithValue("@Balance_After", Safe_Gold_Balance_After_18K)
            ' Notes holds the Gold_Purchase_Details ID, which links the fund movement to the
            ' deleted line.
            cmd.Parameters.AddWithValue("@Notes", Old_Value_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        ' The 21K counterpart of the 18K step. If the matched weight text is exactly "0", none of
        ' the three steps runs.
        If GP_21K <> "0" Then
            sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Return Gold Purchase',N'GOLD 21K',@Notes,'1')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            cmd.Parameters.AddWithValue("@Credit", GP_21K)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold_Balance_21K)
            cmd.Parameters.AddWithValue("@Balance_After", Safe_Gold_Balance_After_21K)
            cmd.Parameters.AddWithValue("@Notes", Old_Value_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        If GP_14K <> "0" Then
            sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Safe','Return Gold Purchase',N'GOLD 14K',@Notes,'1')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            cmd.Parameters.AddWithValue("@Credit", GP_14K)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold_Balance_14K)
            cmd.Parameters.AddWithValue("@Balance_After", Safe_Gold_Balance_After_14K)
            cmd.Parameters.AddWithValue("@Notes", Old_Value_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        'Update Balance + Last Transaction
        sql = "Select account_balance from clients where id=@ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Client_ID)
        adp = New SqlDataAdapter(cmd)
        Dim temp4 = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(temp4)
        con.Close()
        DG_Drop.DataSource = temp4
        ' Balance_Before is the raw text of account_balance. CDbl parses it in the next step using
        ' the current culture.
        Balance_Before = DG_Drop.Item(0, 0).Value.ToString
        ' Credit is the line's Buying_Price and is added to the client balance. For example, a
        ' balance of 2500 plus a price of 1200 gives 3700 in the statement row.
        Balance_After = CDbl(Balance_Before) + CDbl(Credit)

        ' The refunded price goes in Debit with Credit '0', and R_ID holds the
        ' Gold_Purchase_Details ID. Priority is '4' here, while the voucher reversals use '3'.
        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Refund Gold Selling',@C_ID,@R_ID,'4')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Debit", Credit)
        cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
        cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
        ' C_ID and R_ID tie this statement row to the client and to the deleted
        ' Gold_Purchase_Details line.
        cmd.Parameters.AddWithValue("@C_ID", Client_ID)
        cmd.Parameters.AddWithValue("@R_ID", Old_Value_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        ' Here the balance is incremented in SQL and rounded to three decimals, instead of being
        ' set to Balance_After as the voucher reversals do. The statement row above keeps the
        ' unrounded client-side sum.
        sql = "Update Clients Set Last_Transaction =@Now ,  account_balance =round(account_balance+@Credit,3)  where id= @ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Now", CStr(Now))
        ' @Credit is sent as a Double here, whereas the statement row above received the text of
        ' Credit.
        cmd.Parameters.AddWithValue("@Credit", CDbl(Credit))
        cmd.Parameters.AddWithValue("@ID", Client_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Shown only after every step has run. An exception in any step ends the method before
        ' this message.
        MsgBox("Entry Successfully Deleted.", vbInformation, "")

    End Sub
    ''' <summary>
    ''' Reverses a client receipt voucher. The branch is chosen by Payment_Type, which must be
    ''' exactly 'CASH', 'CREDIT CARD' or 'CHEQUE' in upper case, since the comparison is
    ''' case-sensitive. Any other type only sets Cancel_Flag. In every branch the client balance
    ''' goes up by the receipt amount. Only the cheque branch shows a confirmation message.
    ''' </summary>
    Sub Revoke_C_RV()
        ''ID
        Dim Old_Value_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        ' Value_Debit is Total_Amount at grid index 4, the receipt amount, held as text.
        Dim Value_Debit = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString()
        Dim Payment_Source = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString()
        ' Payment_Type at index 6 selects the branch below, by exact upper-case comparison.
        Dim Payment_Type = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString()
        ' C_ID at index 7 and Receipt_Number at index 8 are the hidden cells of the receipts
        ' query.
        Dim C_ID = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString()
        Dim Receipt_Number = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString()
        ' Taken once here and used for the Fund_Statement and Bank_History rows. Client statement
        ' rows and funds rows take CStr(Now) at their own moment.
        Entry_Date = Now

        'Delete at RV_Details Table
        sql = "Update Client_Payment_Details set Cancel_Flag='1' where ID =@ID"
        ' Setting the flag comes first. The load query keeps only rows where cancel_Flag is null,
        ' so after the reload this row is gone even if a later step throws.
        cmd = New SqlCommand(sql, con)
        ' Old_Value_ID is the Client_Payment_Details ID from grid index 1. It is used here and
        ' again for the card branch's A_ID lookup.
        cmd.Parameters.AddWithValue("@ID", Old_Value_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The cash amount is taken back out of Cashier_Usd whatever Payment_Source says. The safe
        ' balances are copied unchanged.
        If Payment_Type = "CASH" Then
            ' Update Client Balance
            sql = "Select account_balance from clients where id=@ID"
            ' Row 0 of the result is the client's current account_balance. It is read afresh here
            ' rather than taken from the grid.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim temp4 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp4)
            con.Close()
            DG_Drop.DataSource = temp4
            ' The text goes through DG_Drop. A NULL balance reads as "", and the CDbl below would
            ' then fail after Cancel_Flag is already set.
            Balance_Before = DG_Drop.Item(0, 0).Value.ToString
            ' For example, a client balance of 500 with a receipt of 200 gives 700. CDbl parses
            ' the text using the current culture.
            Balance_After = CDbl(Balance_Before) + CDbl(Value_Debit)

            ' The Client_Statement row puts the receipt amount under Debit with Credit '0',
            ' Reference 'Return RV' and Priority '3'. R_ID is the receipt number.
            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Return RV',@C_ID,@R_ID,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Debit", Value_Debit)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", Receipt_Number)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The balance is set to the value computed here from the read above, not incremented
            ' in SQL. A change made by another session between the read and this update is
            ' overwritten.
            sql = "Update Clients Set Last_Transaction =@Now ,  account_balance = @Balance  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Now", CStr(Now))
            ' Balance_After holds the text of the Double sum computed above. Its culture
            ' formatting is what is sent.
            cmd.Parameters.AddWithValue("@Balance", Balance_After)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Update Safe Amount
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques  from Funds order by ID desc"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim temp9 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp9)
            con.Close()
            DG_Drop.DataSource = temp9
            Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
            Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
            Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
            Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
            Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
            Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString
            ' Cashier_Usd_Before is the raw text of cashier USD. The next step subtracts the
            ' receipt amount from it.
            Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
            ' Implicit string arithmetic: "1500" minus "200" gives 1300.
            Cashier_Usd_After = Cashier_Usd_Before - Value_Debit
            ' Safe_Gold_Before holds Safe_Gold_18K and is carried forward unchanged.
            Safe_Gold_After = Safe_Gold_Before
            Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
            Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
            ' The cheque balances pass through unchanged in the cash branch.
            Safe_Cheques_After = Safe_Cheques_Before
            Cashier_Cheques_After = Cashier_Cheques_Before
            ' The new funds row copies every balance except Cashier_Usd, which carries the reduced
            ' value.
            sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
            cmd = New SqlCommand(sql, con)
            ' Safe_Usd_Before is written directly; this method never sets Safe_Usd_After.
            cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Before)
            cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
            cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
            cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
            cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
            cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
            cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
            cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
            cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
            ' Last_modified gets its own CStr(Now) here, not Entry_Date.
            cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The reduction of cashier USD is recorded under Credit, and Notes holds the receipt
            ' number.
            sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Client Return RV',N'USD',@Notes,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            cmd.Parameters.AddWithValue("@Credit", Value_Debit)
            cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Usd_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Cashier_Usd_After)
            cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        ElseIf Payment_Type = "CREDIT CARD" Then
            ' Update Client Balance
            sql = "Select account_balance from clients where id=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim temp8 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp8)
            con.Close()
            DG_Drop.DataSource = temp8
            Balance_Before = DG_Drop.Item(0, 0).Value.ToString
            ' The same arithmetic as the cash branch. The receipt amount is added back to the
            ' client's balance.
            Balance_After = CDbl(Balance_Before) + CDbl(Value_Debit)

            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Return RV',@C_ID,@R_ID,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Debit", Value_Debit)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", Receipt_Number)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            sql = "Update Clients Set Last_Transaction =@Now ,  account_balance = @Balance  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Now", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance", Balance_After)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ''Update A_Amount


            ' Get A_Id
            sql = "Select A_ID from client_payment_Details where id =@ID"
            ' The receipts grid has no A_ID column, so the account link is read from the table. A
            ' NULL A_ID becomes "" through DBNull.ToString, which skips the bank step; then only
            ' the client side is reversed.
            cmd = New SqlCommand(sql, con)
            ' Old_Value_ID is the Client_Payment_Details ID, so the link is read from the same row
            ' that was just flagged.
            cmd.Parameters.AddWithValue("@ID", Old_Value_ID)
            adp = New SqlDataAdapter(cmd)
            Dim temp10 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp10)
            con.Close()
            DG_Drop.DataSource = temp10
            ' This assigns the form-level A_ID field. An empty text here means no account is
            ' linked.
            A_ID = DG_Drop.Item(0, 0).Value.ToString

            ' get Account Cards Rate
            If A_ID <> "" Then
                ' Reads the account's current balance. Only row 0 is used.
                sql = " Select Balance from Setup_accounts where id =@ID "
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", A_ID)
                adp = New SqlDataAdapter(cmd)
                Dim temp15 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(temp15)
                con.Close()
                DG_TEMP.DataSource = temp15
                ' Bank_Balance_Before is the raw text of the account balance. It enters the
                ' subtraction below implicitly.
                Bank_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString ''Balance
                ' Setup_Cards_Type is looked up by the account ID, and only the first returned
                ' row's Rate is used.
                sql = "Select Rate from Setup_Cards_Type where A_ID=@A_ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@A_ID", A_ID)
                adp = New SqlDataAdapter(cmd)
                Dim temp14 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(temp14)
                con.Close()
                DG_TEMP.DataSource = temp14
                Card_Rate = DG_TEMP.Item(0, 0).Value.ToString ' Rate
                ' The bank was credited with the amount less the card rate percentage, so that net
                ' figure is what comes back out. For example, 1000 at Rate 2.5 gives 1000 - 25 =
                ' 975. This local variable hides the public Converted_Amount field, which is left
                ' unchanged.
                Dim Converted_Amount As String = Value_Debit - (Value_Debit * 0.01 * Card_Rate)
                ' Bank balance example: 20000 - 975 = 19025. Card receipts change no funds row.
                Bank_Balance_After = Bank_Balance_Before - Converted_Amount
                ''Update Account Balance
                sql = "Update Setup_Accounts set balance= @Balance where id= @ID"
                cmd = New SqlCommand(sql, con)
                ' Bank_Balance_After is the text of the Double difference computed above.
                cmd.Parameters.AddWithValue("@Balance", Bank_Balance_After)
                cmd.Parameters.AddWithValue("@ID", A_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' The S_ID column receives the client ID, and Notes is written empty.
                sql = " Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Return RV',@S_ID,@R_ID,@A_ID,'')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                ' Bank_History records the net Converted_Amount under Credit, not the gross
                ' receipt amount.
                cmd.Parameters.AddWithValue("@Credit", Converted_Amount)
                cmd.Parameters.AddWithValue("@Balance_Before", Bank_Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Bank_Balance_After)
                cmd.Parameters.AddWithValue("@S_ID", C_ID)
                ' R_ID is the receipt number, matching what the cash and card client statement
                ' rows store.
                cmd.Parameters.AddWithValue("@R_ID", Receipt_Number)
                cmd.Parameters.AddWithValue("@A_ID", A_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            End If
        ElseIf Payment_Type = "CHEQUE" Then

            ' Update Client Balance
            sql = "Select account_balance from clients where id=@ID"
            ' Reads the client balance afresh, as the cash and card branches do.
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim temp4 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp4)
            con.Close()
            DG_Drop.DataSource = temp4
            Balance_Before = DG_Drop.Item(0, 0).Value.ToString
            ' For example, a balance of 500 and a cheque of 200 give 700, as in the cash branch.
            Balance_After = CDbl(Balance_Before) + CDbl(Value_Debit)

            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Return RV',@C_ID,@R_ID,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Debit", Value_Debit)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            ' R_ID here is the Client_Payment_Details ID, whereas the cash and card branches pass
            ' Receipt_Number.
            cmd.Parameters.AddWithValue("@R_ID", Old_Value_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            sql = "Update Clients Set Last_Transaction =@Now ,  account_balance = @Balance  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Now", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance", Balance_After)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Update Safe Amount
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques  from Funds order by ID desc"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim temp7 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp7)
            con.Close()
            DG_Drop.DataSource = temp7
            Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
            Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
            Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
            Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
            Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
            Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString

            Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
            ' Cashier USD is copied unchanged in the cheque branch.
            Cashier_Usd_After = Cashier_Usd_Before
            Safe_Gold_After = Safe_Gold_Before
            Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
            Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
            Safe_Cheques_After = Safe_Cheques_Before
            ' The cheque amount is taken out of Cashier_Cheques whatever Payment_Source says. USD
            ' and safe balances are copied.
            Cashier_Cheques_After = Cashier_Cheques_Before - Value_Debit
            ' The new funds row copies every balance except Cashier_Cheques, which carries the
            ' reduced value.
            sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Before)
            cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
            cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
            cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
            cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
            cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
            cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
            cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
            cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
            cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The reduction is recorded under Credit against account CHEQUES, with Source
            ' 'Cashier' and Notes holding the receipt number.
            sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Cashier','Client Return RV',N'CHEQUES',@Notes,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            cmd.Parameters.AddWithValue("@Credit", Value_Debit)
            cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Cheques_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Cashier_Cheques_After)
            cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Adjusted Successfully", vbInformation, "")


        End If


    End Sub
    ''' <summary>
    ''' Reverses a client payment voucher. Payment_Type must be 'Cash' or 'Cheque' in this mixed
    ''' case, unlike the upper-case values the receipts use. Cash lowers the client balance and
    ''' returns the money to cashier or safe USD according to Payment_Source. Cheque lowers the
    ''' client balance too; an A_ID of "0" returns the cheque to the cashier or safe cheque funds, and
    ''' any other A_ID goes to a bank account. Any other type only sets Cancel_Flag.
    ''' </summary>
    Sub Revoke_C_PV()

        ''ID
        Dim Old_Value_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        ' Value_Credit is Total_Amount at index 4, the amount that was paid out to the client.
        Dim Value_Credit = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString()
        Dim Payment_Source = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString()
        ' Payment_Type is compared below with "Cash" and "Cheque" in mixed case. An upper-case
        ' value matches neither and only the flag is set.
        Dim Payment_Type = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString()
        Dim C_ID = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString()
        Dim Receipt_Number = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString()
        ' This local A_ID hides the form-level field for the whole method. Its text decides the
        ' cheque path below.
        Dim A_ID = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString()


        ' Used for the Fund_Statement and Bank_History rows of this method.
        Entry_Date = Now

        ' Flagged first so the reload excludes the row, as in the other revoke methods.
        sql = "Update Client_PV_Details set Cancel_Flag='1' where ID =@ID"
        cmd = New SqlCommand(sql, con)
        ' Old_Value_ID is the Client_PV_Details ID from grid index 1.
        cmd.Parameters.AddWithValue("@ID", Old_Value_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' A cash payment is reversed by lowering the client balance and putting the money back in
        ' the cashier or safe.
        If Payment_Type = "Cash" Then
            ''Update Client_Statement ; Client

            sql = "Select account_balance from clients where id=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim temp5 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp5)
            con.Close()
            DG_Drop.DataSource = temp5
            ' Balance_Before is read fresh from Clients for the client in hidden index 7.
            Balance_Before = DG_Drop.Item(0, 0).Value.ToString
            ' Implicit string subtraction. For example, a balance of 900 with a payment of 300
            ' gives 600.
            Balance_After = Balance_Before - Value_Credit

            ' The amount goes under Credit with Debit '0', the opposite of the receipt reversals.
            ' Reference is 'Return PV'.
            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Return PV',@C_ID,@R_ID,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Credit", Value_Credit)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", Receipt_Number)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The balance is set to the computed value, so a concurrent change after the read is
            ' overwritten.
            sql = "Update Clients Set Last_Transaction =@Now ,  account_balance = @Balance  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Now", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance", Balance_After)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The funds are read before the source is known. This happens even when Payment_Source
            ' matches neither branch.
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques  from Funds order by ID desc"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim temp9 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp9)
            con.Close()
            DG_Drop.DataSource = temp9
            Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
            Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
            Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
            Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
            Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
            Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString
            ' Payment_Source must be exactly 'Cashier' or 'Safe'. With any other value, funds are
            ' left as they are and no message is shown, although the client balance and statement
            ' are already written.
            If Payment_Source = "Cashier" Then
                ' Cashier_Usd_Before is read inside each branch from index 6 of this select.
                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                ' For example, cashier USD 1500 plus 300 gives 1800. Safe USD and both cheque
                ' balances are copied unchanged.
                Cashier_Usd_After = CDbl(Cashier_Usd_Before) + CDbl(Value_Credit)
                Safe_Gold_After = Safe_Gold_Before
                Safe_Usd_After = Safe_Usd_Before
                Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
                Safe_Cheques_After = Safe_Cheques_Before
                Cashier_Cheques_After = Cashier_Cheques_Before


                ' Safe USD, gold and cheques are copied. Only Cashier_Usd carries the increase.
                sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                ' Safe_Usd_After was set equal to Safe_Usd_Before just above, so safe USD is
                ' unchanged in this row.
                cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' Returned money is recorded under Debit, the opposite column from the receipt
                ' reversals, which use Credit.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Client Return PV',N'USD',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Usd_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                MsgBox("Adjusted Successfully", vbInformation, "")

            ElseIf Payment_Source = "Safe" Then
                ' In the safe branch cashier USD is carried forward unchanged.
                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                Cashier_Usd_After = Cashier_Usd_Before
                ' Safe USD example: 4000 + 300 = 4300. Cashier USD is copied unchanged.
                Safe_Usd_After = CDbl(Safe_Usd_Before) + CDbl(Value_Credit)
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
                Safe_Cheques_After = Safe_Cheques_Before
                Cashier_Cheques_After = Cashier_Cheques_Before


                sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                ' Safe_Usd_After carries the increase. Every other balance goes in as read.
                cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                ' The same row shape as the cashier step, with Source 'Safe' and the safe USD
                ' before and after values.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Client Return PV',N'USD',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                cmd.Parameters.AddWithValue("@Balance_Before", Safe_Usd_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Safe_Usd_After)
                cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                MsgBox("Adjusted Successfully", vbInformation, "")

            End If

        ElseIf Payment_Type = "Cheque" Then
            sql = "Select account_balance from clients where id=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim temp5 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp5)
            con.Close()
            DG_Drop.DataSource = temp5
            Balance_Before = DG_Drop.Item(0, 0).Value.ToString
            ' Gives the same result as the cash branch's implicit subtraction, here computed with
            ' explicit CDbl.
            Balance_After = CDbl(Balance_Before) - CDbl(Value_Credit)

            ' This row writes Reference 'Return RV', while the cash branch of this method writes
            ' 'Return PV'.
            sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Return RV',@C_ID,@R_ID,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Credit", Value_Credit)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@C_ID", C_ID)
            ' R_ID here is the Client_PV_Details ID, not the receipt number.
            cmd.Parameters.AddWithValue("@R_ID", Old_Value_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            sql = "Update Clients Set Last_Transaction =@Now ,  account_balance = @Balance  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Now", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance", Balance_After)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' A_ID comes from hidden grid column 9. Only the exact text "0" selects the cheque
            ' funds. A NULL A_ID reads as "" and goes to the Else branch, where the re-read A_ID
            ' is also "" and the bank step is skipped.
            If A_ID = "0" Then
                ' The funds are read only on the A_ID "0" path. The bank path never reads or
                ' writes funds.
                sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques  from Funds order by ID desc"
                cmd = New SqlCommand(sql, con)
                adp = New SqlDataAdapter(cmd)
                Dim temp9 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(temp9)
                con.Close()
                DG_Drop.DataSource = temp9
                Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
                Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
                Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
                Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
                Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
                Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString
                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                ' Only 'Cashier' or 'Safe' writes a funds row. Any other source writes none, but
                ' the message after the End If still shows.
                If Payment_Source = "Cashier" Then
                    Cashier_Usd_After = Cashier_Usd_Before
                    Safe_Gold_After = Safe_Gold_Before
                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
                    Safe_Cheques_After = Safe_Cheques_Before
                    ' The returned cheque goes back into Cashier_Cheques. For example, 2000 + 300
                    ' gives 2300.
                    Cashier_Cheques_After = CDbl(Cashier_Cheques_Before) + CDbl(Value_Credit)
                    ' The new funds row copies every balance except Cashier_Cheques, which carries
                    ' the increase.
                    sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Before)
                    cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                    cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                    cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                    cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                    cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                    cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' The returned cheque is recorded under Debit with Action 'Client Return RV',
                    ' account CHEQUES and Source 'Cashier'.
                    sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Client Return RV',N'CHEQUES',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                    cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                    cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Cheques_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Cashier_Cheques_After)
                    cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                ElseIf Payment_Source = "Safe" Then

                    Cashier_Usd_After = Cashier_Usd_Before
                    Safe_Gold_After = Safe_Gold_Before
                    Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                    Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
                    ' The returned cheque goes back into Safe_Cheques. Cashier_Cheques is copied
                    ' unchanged.
                    Safe_Cheques_After = CDbl(Safe_Cheques_Before) + CDbl(Value_Credit)
                    Cashier_Cheques_After = Cashier_Cheques_Before


                    ' Only Safe_Cheques differs from the values read. Safe USD is written from
                    ' Safe_Usd_Before.
                    sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Before)
                    cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                    cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                    cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                    cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                    cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                    cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                    cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                    cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' The same row shape as the cashier cheque row, with Source 'Safe' and the
                    ' safe cheque before and after values.
                    sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Client Return RV',N'CHEQUES',@Notes,'3')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                    cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                    cmd.Parameters.AddWithValue("@Balance_Before", Safe_Cheques_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Safe_Cheques_After)
                    cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If
            Else
                ''Update A_Amount

                ' Get A_Id
                sql = "Select A_ID from client_pv_Details where id =@ID"
                ' A_ID is read again from Client_PV_Details, not taken from the grid. An empty
                ' result skips the account update.
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", Old_Value_ID)
                adp = New SqlDataAdapter(cmd)
                Dim temp10 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(temp10)
                con.Close()
                DG_Drop.DataSource = temp10
                ' Replaces the local A_ID taken from the grid with the stored value. The DBNull
                ' text "" skips the bank step.
                A_ID = DG_Drop.Item(0, 0).Value.ToString

                If A_ID <> "" Then
                    ' Reads the account's current balance. Only row 0 is used.
                    sql = " Select Balance from Setup_accounts where id =@ID "
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@ID", A_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim temp14 = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(temp14)
                    con.Close()
                    DG_TEMP.DataSource = temp14
                    ' Bank_Balance_Before is the raw text of the account balance.
                    Bank_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString ''Balance

                    ' For example, an account balance of 10000 with a cheque of 300 gives 10300.
                    ' Bank_History records it under Debit, with the client ID in S_ID.
                    Bank_Balance_After = CDbl(Bank_Balance_Before) + CDbl(Value_Credit)
                    ''Update Account Balance
                    sql = "Update Setup_Accounts set balance= @Balance where id= @ID"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Balance", Bank_Balance_After)
                    cmd.Parameters.AddWithValue("@ID", A_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()

                    ' The Bank_History row puts the cheque under Debit with Credit '0', Reference
                    ' 'Return PV', R_ID the receipt number and an empty Notes.
                    sql = " Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID,Notes) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Return PV',@S_ID,@R_ID,@A_ID,'')"
                    cmd = New SqlCommand(sql, con)
                    cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                    cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                    cmd.Parameters.AddWithValue("@Balance_Before", Bank_Balance_Before)
                    cmd.Parameters.AddWithValue("@Balance_After", Bank_Balance_After)
                    cmd.Parameters.AddWithValue("@S_ID", C_ID)
                    cmd.Parameters.AddWithValue("@R_ID", Receipt_Number)
                    cmd.Parameters.AddWithValue("@A_ID", A_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                End If

            End If
            ' Shown for every cheque reversal, including when Payment_Source matched neither
            ' branch.
            MsgBox("Adjusted Successfully", vbInformation, "")

        End If


    End Sub
    ''' <summary>
    ''' Reverses a supplier payment voucher. C_ID here holds the supplier's S_ID. Payment_Type must
    ''' be exactly 'Cash', 'Cheque', 'Gold-Gold', 'Gold-Cash' or 'Gold-Cheque'. Cash and Cheque add
    ''' Total_Amount back to the supplier's dollar balance. The three gold types add Amount_Gold to
    ''' Account_Balance_Gold and leave the dollar balance as read. Any other type only sets
    ''' Cancel_Flag.
    ''' </summary>
    Sub Revoke_S_PV()

        ''ID
        Dim Old_Value_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString()
        ' Value_Credit is Total_Amount at index 4, the dollar amount paid to the supplier, held as
        ' text.
        Dim Value_Credit = DG.Item(4, DG.SelectedRows(0).Index).Value.ToString()
        Dim Payment_Source = DG.Item(5, DG.SelectedRows(0).Index).Value.ToString()
        ' Payment_Type at index 6 is compared below with five exact texts.
        Dim Payment_Type = DG.Item(6, DG.SelectedRows(0).Index).Value.ToString()
        Dim C_ID = DG.Item(7, DG.SelectedRows(0).Index).Value.ToString()
        Dim Receipt_Number = DG.Item(8, DG.SelectedRows(0).Index).Value.ToString()
        ' This local A_ID hides the form-level field. Only the 'Bank Account' branches use it.
        Dim A_ID = DG.Item(9, DG.SelectedRows(0).Index).Value.ToString()
        ' G_Value is Amount_Gold from grid index 10, in grams.
        Dim G_Value = DG.Item(10, DG.SelectedRows(0).Index).Value.ToString()

        ' Used for every Fund_Statement row this method writes. Bank_History rows here take
        ' CStr(Now) instead.
        Entry_Date = Now

        ''Delete From Supp_Payment_Details

        sql = "Update Supplier_Payment_Details set Cancel_Flag='1' where ID =@ID"
        ' Flagged first, so the reload drops the row even if a later step fails.
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@ID", Old_Value_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' A cash supplier payment is reversed by raising the supplier's dollar balance and
        ' returning the money to cashier or safe USD.
        If Payment_Type = "Cash" Then
            ''Update Supplier_Statement ; Supplier
            sql = "Select account_balance,Account_Balance_Gold from Suppliers where id=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim temp5 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp5)
            con.Close()
            DG_Drop.DataSource = temp5
            ' Balance_Before is the supplier's dollar balance as raw text.
            Balance_Before = DG_Drop.Item(0, 0).Value.ToString
            ' For example, a supplier balance of 5000 with a payment of 800 gives 5800.
            Balance_After = CDbl(Balance_Before) + CDbl(Value_Credit)
            Balance_Before_Gold = DG_Drop.Item(1, 0).Value.ToString
            ' The gold balance does not change. It is still passed so that the statement row
            ' carries both the dollar and the gram balances.
            Balance_After_Gold = Balance_Before_Gold
            ' The Supplier_Statement row puts the amount under Credit_Dollar, with both gram
            ' movements '0', Reference 'Return PV', Priority '3' and R_ID the receipt number.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,N'0','0',@Balance_Before_Grams,@Balance_After_Grams,'Return PV',@S_ID,@R_ID,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Credit_Dollar", Value_Credit)
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold)
            cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold)
            cmd.Parameters.AddWithValue("@S_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", Receipt_Number)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Only account_balance is updated; Account_Balance_Gold keeps its stored value.
            sql = "Update Suppliers set last_Transaction=@Now,  account_balance = @Balance  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Now", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance", Balance_After)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The newest funds row, with the same column order as in the client reversals.
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques  from Funds order by ID desc"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim temp9 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp9)
            con.Close()
            DG_Drop.DataSource = temp9
            Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
            Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
            Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
            Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
            Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
            Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString
            ' Cash payments are returned only to 'Cashier' or 'Safe'. Any other source, 'Bank
            ' Account' included, leaves funds unchanged after the supplier side is already
            ' reversed.
            If Payment_Source = "Cashier" Then
                ' Cashier_Usd_Before comes from index 6 of the funds select.
                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                ' Cashier USD example: 1500 + 800 = 2300. The Fund_Statement row records it under
                ' Debit.
                Cashier_Usd_After = CDbl(Cashier_Usd_Before) + CDbl(Value_Credit)
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
                Safe_Cheques_After = Safe_Cheques_Before
                Cashier_Cheques_After = Cashier_Cheques_Before

                ' Only Cashier_Usd differs from the values read.
                sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Before)
                cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' The amount is recorded under Debit with Action 'Supp Return RV', account USD and
                ' Source 'Cashier'.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Supp Return RV',N'USD',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Usd_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf Payment_Source = "Safe" Then

                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                Cashier_Usd_After = Cashier_Usd_Before
                ' Safe USD example: 4000 + 800 = 4800. Cashier USD is copied unchanged.
                Safe_Usd_After = CDbl(Safe_Usd_Before) + CDbl(Value_Credit)
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
                Safe_Cheques_After = Safe_Cheques_Before
                Cashier_Cheques_After = Cashier_Cheques_Before


                sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                ' Safe_Usd_After carries the increase. Cashier USD is copied.
                cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                ' The same row as the cashier step, with Source 'Safe' and the safe USD before and
                ' after values.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Supp Return RV',N'USD',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                cmd.Parameters.AddWithValue("@Balance_Before", Safe_Usd_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Safe_Usd_After)
                cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
            MsgBox("Adjusted Successfully", vbInformation, "")

        ElseIf Payment_Type = "Cheque" Then
            sql = "Select account_balance,Account_Balance_Gold from Suppliers where id=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim temp5 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp5)
            con.Close()
            DG_Drop.DataSource = temp5
            Balance_Before = DG_Drop.Item(0, 0).Value.ToString
            ' For example, a supplier balance of 5000 and a cheque of 800 give 5800, as in the
            ' cash branch.
            Balance_After = CDbl(Balance_Before) + CDbl(Value_Credit)
            Balance_Before_Gold = DG_Drop.Item(1, 0).Value.ToString
            Balance_After_Gold = Balance_Before_Gold
            ' The same Supplier_Statement row as the cash branch. Only the Payment_Type branch
            ' differs.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit_Dollar,@Balance_Before_Dollar,@Balance_After_Dollar,N'0','0',@Balance_Before_Grams,@Balance_After_Grams,'Return PV',@S_ID,@R_ID,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Credit_Dollar", Value_Credit)
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold)
            cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold)
            cmd.Parameters.AddWithValue("@S_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", Receipt_Number)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Only account_balance changes; the gold balance keeps its stored value.
            sql = "Update Suppliers set last_Transaction=@Now,  account_balance = @Balance  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Now", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance", Balance_After)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Funds are read even when the source turns out to be 'Bank Account', which then
            ' writes no funds row.
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques  from Funds order by ID desc"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim temp9 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp9)
            con.Close()
            DG_Drop.DataSource = temp9
            Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
            Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
            Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
            Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
            Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
            Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString
            If Payment_Source = "Cashier" Then
                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                Cashier_Usd_After = Cashier_Usd_Before
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
                Safe_Cheques_After = Safe_Cheques_Before
                ' The returned cheque goes back into Cashier_Cheques. Safe_Usd_Before is written
                ' unchanged.
                Cashier_Cheques_After = CDbl(Cashier_Cheques_Before) + CDbl(Value_Credit)

                ' Only Cashier_Cheques differs from the values read.
                sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Before)
                cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' The returned cheque is recorded under Debit, account CHEQUES, Source 'Cashier'.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Supp Return RV',N'CHEQUES',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Cheques_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Cashier_Cheques_After)
                cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            ElseIf Payment_Source = "Safe" Then
                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                Cashier_Usd_After = Cashier_Usd_Before
                Safe_Usd_After = Safe_Usd_Before
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
                ' The returned cheque goes back into Safe_Cheques. Both USD balances are copied.
                Safe_Cheques_After = CDbl(Safe_Cheques_Before) + CDbl(Value_Credit)
                Cashier_Cheques_After = Cashier_Cheques_Before

                ' Only Safe_Cheques differs from the values read.
                sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' The same row as the cashier cheque row, with Source 'Safe' and the safe cheque
                ' before and after values.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Supp Return RV',N'CHEQUES',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                cmd.Parameters.AddWithValue("@Balance_Before", Safe_Cheques_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Safe_Cheques_After)
                cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            ElseIf Payment_Source = "Bank Account" Then

                ' Reads the account's current balance by the grid's A_ID. Only row 0 is used.
                sql = " Select Balance from Setup_accounts where ID =@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", A_ID)
                adp = New SqlDataAdapter(cmd)
                Dim temp14 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(temp14)
                con.Close()
                DG_TEMP.DataSource = temp14
                A_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString ''Balance
                ' For example, an account balance of 10000 with a payment of 800 gives 10800,
                ' recorded under Credit.
                A_Balance_After = CDbl(A_Balance_Before) + CDbl(Value_Credit)
                ' The history row is written before the account balance update. It carries
                ' Reference 'Supp Return PV' and no Notes column.
                sql = " Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Supp Return PV',@S_ID,@R_ID,@A_ID)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Credit", Value_Credit)
                cmd.Parameters.AddWithValue("@Balance_Before", A_Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", A_Balance_After)
                cmd.Parameters.AddWithValue("@S_ID", C_ID)
                cmd.Parameters.AddWithValue("@R_ID", Receipt_Number)
                cmd.Parameters.AddWithValue("@A_ID", A_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The balance is set to the computed value rather than incremented in SQL.
                sql = " Update Setup_accounts set Balance = @Balance where ID =@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Balance", A_Balance_After)
                cmd.Parameters.AddWithValue("@ID", A_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
            MsgBox("Adjusted Successfully", vbInformation, "")

        ElseIf Payment_Type = "Gold-Gold" Then


            sql = "Select account_balance,Account_Balance_Gold from Suppliers where id=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim temp5 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp5)
            con.Close()
            DG_Drop.DataSource = temp5
            Balance_Before = DG_Drop.Item(0, 0).Value.ToString
            ' The dollar balance is carried through unchanged, so the statement row shows equal
            ' before and after values.
            Balance_After = Balance_Before
            Balance_Before_Gold = DG_Drop.Item(1, 0).Value.ToString
            ' For example, 40.5 grams plus a returned 10 grams gives 50.5. The dollar balance is
            ' copied unchanged.
            Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(G_Value)
            ' Both dollar movements are '0'. The grams go under Credit_Grams with the gram
            ' balances before and after.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0','0',@Balance_Before_Dollar,@Balance_After_Dollar,N'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'Return PV',@S_ID,@R_ID,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After)
            cmd.Parameters.AddWithValue("@Credit_Grams", G_Value)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold)
            cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold)
            cmd.Parameters.AddWithValue("@S_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", Receipt_Number)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Only the gold balance column is updated.
            sql = "Update Suppliers set last_Transaction=@Now,  Account_Balance_Gold = @Balance  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Now", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance", Balance_After_Gold)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ''Update Cashier , Safe Amounts 
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques  from Funds order by ID desc"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim temp9 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp9)
            con.Close()
            DG_Drop.DataSource = temp9
            Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
            Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
            Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
            Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
            Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
            Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString


            ' Cashier USD, cheques and the 18K balance are copied as read.
            Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
            Cashier_Usd_After = Cashier_Usd_Before
            Safe_Gold_After = Safe_Gold_Before
            Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
            Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
            Safe_Cheques_After = Safe_Cheques_Before
            Cashier_Cheques_After = Cashier_Cheques_Before
            ' The grams go back into the Safe_Gold_995 stock, whatever the carat of the original
            ' payment. USD and cheque balances are copied. For example, 250 + 10 gives 260.
            Safe_Gold_995_After = CDbl(Safe_Gold_995) + CDbl(G_Value)

            ' Every balance is copied except Safe_Gold_995, which carries Safe_Gold_995_After.
            sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Before)
            cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
            cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
            cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
            cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
            cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995_After)
            cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
            cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
            cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
            cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
            cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' The grams are recorded under Debit against account GOLD 995, with Priority '4'.
            sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Supp Return PV',N'GOLD 995',@Notes,'4')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            cmd.Parameters.AddWithValue("@Debit", G_Value)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold_995)
            cmd.Parameters.AddWithValue("@Balance_After", Safe_Gold_995_After)
            cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


        ElseIf Payment_Type = "Gold-Cash" Then


            sql = "Select account_balance,Account_Balance_Gold from Suppliers where id=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim temp5 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp5)
            con.Close()
            DG_Drop.DataSource = temp5
            Balance_Before = DG_Drop.Item(0, 0).Value.ToString
            ' The dollar balance is carried through unchanged in the supplier row.
            Balance_After = Balance_Before
            Balance_Before_Gold = DG_Drop.Item(1, 0).Value.ToString
            ' For Gold-Cash the supplier's gold balance gets the grams back, while the funds get
            ' the dollar amount back. The safe gold stock is not changed.
            Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(G_Value)
            ' The same Supplier_Statement shape as Gold-Gold: dollar movements '0' and the grams
            ' under Credit_Grams.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0','0',@Balance_Before_Dollar,@Balance_After_Dollar,N'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'Return PV',@S_ID,@R_ID,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After)
            cmd.Parameters.AddWithValue("@Credit_Grams", G_Value)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold)
            cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold)
            cmd.Parameters.AddWithValue("@S_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", Receipt_Number)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Only Account_Balance_Gold is updated.
            sql = "Update Suppliers set last_Transaction=@Now,  Account_Balance_Gold = @Balance  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Now", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance", Balance_After_Gold)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ''Update Cashier , Safe Amounts 
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques  from Funds order by ID desc"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim temp9 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp9)
            con.Close()
            DG_Drop.DataSource = temp9
            Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
            Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
            Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
            Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
            Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
            Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString

            ' Only 'Cashier' or 'Safe' is handled. For any other source the funds are not changed.
            If Payment_Source = "Cashier" Then
                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                ' Adds the dollar Value_Credit, not the grams. For example, 1500 + 800 gives 2300.
                Cashier_Usd_After = CDbl(Cashier_Usd_Before) + CDbl(Value_Credit)
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
                Safe_Cheques_After = Safe_Cheques_Before
                Cashier_Cheques_After = Cashier_Cheques_Before

                sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Before)
                cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                ' The dollar amount is recorded under Debit against account USD, with Source
                ' 'Cashier' and Action 'Supp Return RV'.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Supp Return RV',N'USD',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Usd_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            ElseIf Payment_Source = "Safe" Then
                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                Cashier_Usd_After = Cashier_Usd_Before
                ' For example, safe USD 4000 + 800 gives 4800. Cashier USD is copied.
                Safe_Usd_After = CDbl(Safe_Usd_Before) + CDbl(Value_Credit)
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
                Safe_Cheques_After = Safe_Cheques_Before
                Cashier_Cheques_After = Cashier_Cheques_Before


                sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                ' The same row as the cashier step, with Source 'Safe' and the safe USD before and
                ' after values.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Supp Return RV',N'USD',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                cmd.Parameters.AddWithValue("@Balance_Before", Safe_Usd_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Safe_Usd_After)
                cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If


        ElseIf Payment_Type = "Gold-Cheque" Then
            sql = "Select account_balance,Account_Balance_Gold from Suppliers where id=@ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            adp = New SqlDataAdapter(cmd)
            Dim temp5 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp5)
            con.Close()
            DG_Drop.DataSource = temp5
            Balance_Before = DG_Drop.Item(0, 0).Value.ToString
            ' The dollar balance is carried through unchanged.
            Balance_After = Balance_Before
            Balance_Before_Gold = DG_Drop.Item(1, 0).Value.ToString
            ' For Gold-Cheque the supplier's gold balance gets the grams back, and the cheque
            ' amount goes to the cheque fund or bank account chosen below.
            Balance_After_Gold = CDbl(Balance_Before_Gold) + CDbl(G_Value)
            ' Credit_Dollar is written as N'0' here. The grams go under Credit_Grams as in the
            ' other gold types.
            sql = " Insert Into Supplier_Statement ( Entry_date,Debit_Dollar,Credit_Dollar,balance_before_Dollar,balance_after_Dollar,Debit_Grams,Credit_Grams,balance_before_Grams,balance_after_Grams,Reference,S_ID,R_ID,Priority) values (@Entry_Date,'0',N'0',@Balance_Before_Dollar,@Balance_After_Dollar,N'0',@Credit_Grams,@Balance_Before_Grams,@Balance_After_Grams,'Return PV',@S_ID,@R_ID,'3')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance_Before_Dollar", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After_Dollar", Balance_After)
            cmd.Parameters.AddWithValue("@Credit_Grams", G_Value)
            cmd.Parameters.AddWithValue("@Balance_Before_Grams", Balance_Before_Gold)
            cmd.Parameters.AddWithValue("@Balance_After_Grams", Balance_After_Gold)
            cmd.Parameters.AddWithValue("@S_ID", C_ID)
            cmd.Parameters.AddWithValue("@R_ID", Receipt_Number)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            ' Only Account_Balance_Gold is updated.
            sql = "Update Suppliers set last_Transaction=@Now,  Account_Balance_Gold = @Balance  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Now", CStr(Now))
            cmd.Parameters.AddWithValue("@Balance", Balance_After_Gold)
            cmd.Parameters.AddWithValue("@ID", C_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Funds are read for every source. 'Bank Account' and unmatched sources then write no
            ' funds row.
            sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques  from Funds order by ID desc"
            cmd = New SqlCommand(sql, con)
            adp = New SqlDataAdapter(cmd)
            Dim temp9 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(temp9)
            con.Close()
            DG_Drop.DataSource = temp9
            Safe_Usd_Before = DG_Drop.Item(0, 0).Value.ToString
            Safe_Gold_Before = DG_Drop.Item(1, 0).Value.ToString
            Safe_Gold_21K = DG_Drop.Item(2, 0).Value.ToString
            Safe_Gold_14K = DG_Drop.Item(3, 0).Value.ToString
            Safe_Gold_24K = DG_Drop.Item(4, 0).Value.ToString
            Safe_Gold_995 = DG_Drop.Item(5, 0).Value.ToString
            ' 'Cashier' and 'Safe' return the cheque to a cheque fund, and 'Bank Account' returns
            ' it to the account. Any other source changes neither.
            If Payment_Source = "Cashier" Then
                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                Cashier_Usd_After = Cashier_Usd_Before
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
                Safe_Cheques_After = Safe_Cheques_Before
                ' For example, cashier cheques 2000 + 800 give 2800.
                Cashier_Cheques_After = CDbl(Cashier_Cheques_Before) + CDbl(Value_Credit)
                sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_Before)
                cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' The returned cheque is recorded under Debit against account CHEQUES with Source
                ' 'Cashier'.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Cashier','Supp Return RV',N'CHEQUES',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                cmd.Parameters.AddWithValue("@Balance_Before", Cashier_Cheques_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Cashier_Cheques_After)
                cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            ElseIf Payment_Source = "Safe" Then

                Cashier_Usd_Before = DG_Drop.Item(6, 0).Value.ToString
                Cashier_Usd_After = Cashier_Usd_Before
                Safe_Usd_After = Safe_Usd_Before
                Safe_Gold_After = Safe_Gold_Before
                Safe_Cheques_Before = DG_Drop.Item(7, 0).Value.ToString
                Cashier_Cheques_Before = DG_Drop.Item(8, 0).Value.ToString
                ' Only Safe_Cheques takes the increase. Both USD balances are copied.
                Safe_Cheques_After = CDbl(Safe_Cheques_Before) + CDbl(Value_Credit)
                Cashier_Cheques_After = Cashier_Cheques_Before

                sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_modified,@Modified_By)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Safe_Usd", Safe_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_After)
                cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_21K)
                cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_14K)
                cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_24K)
                cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_995)
                cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Usd_After)
                cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_After)
                cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Cheques_After)
                cmd.Parameters.AddWithValue("@Last_modified", CStr(Now))
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper())
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()


                ' The same row as the cashier cheque row, with Source 'Safe' and the safe cheque
                ' before and after values.
                sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Supp Return RV',N'CHEQUES',@Notes,'3')"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
                cmd.Parameters.AddWithValue("@Debit", Value_Credit)
                cmd.Parameters.AddWithValue("@Balance_Before", Safe_Cheques_Before)
                cmd.Parameters.AddWithValue("@Balance_After", Safe_Cheques_After)
                cmd.Parameters.AddWithValue("@Notes", Receipt_Number)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

            ElseIf Payment_Source = "Bank Account" Then

                ' Same account step as the Cheque branch. A_ID comes from grid column 9, and
                ' Value_Credit is added to the account balance.
                sql = " Select Balance from Setup_accounts where ID =@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@ID", A_ID)
                adp = New SqlDataAdapter(cmd)
                Dim temp14 = New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(temp14)
                con.Close()
                DG_TEMP.DataSource = temp14
                A_Balance_Before = DG_TEMP.Item(0, 0).Value.ToString ''Balance
                ' For example, an account balance of 10000 + 800 gives 10800.
                A_Balance_After = CDbl(A_Balance_Before) + CDbl(Value_Credit)
                ' The history row is written before the account update, as in the Cheque branch.
                sql = " Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Supp Return PV',@S_ID,@R_ID,@A_ID)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@Credit", Value_Credit)
                cmd.Parameters.AddWithValue("@Balance_Before", A_Balance_Before)
                cmd.Parameters.AddWithValue("@Balance_After", A_Balance_After)
                cmd.Parameters.AddWithValue("@S_ID", C_ID)
                cmd.Parameters.AddWithValue("@R_ID", Receipt_Number)
                cmd.Parameters.AddWithValue("@A_ID", A_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The balance is set to the computed value rather than incremented in SQL.
                sql = " Update Setup_accounts set Balance = @Balance where ID =@ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Balance", A_Balance_After)
                cmd.Parameters.AddWithValue("@ID", A_ID)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If


        End If
        ' Runs after every Payment_Type branch, and also when no branch matched.
        MsgBox("Adjusted Successfully", vbInformation, "")


    End Sub

End Class
