' Records a counter purchase of gold or diamonds from a client. Items are added one at a time as
' Gold_Purchase_Details rows, then saved under one Gold_Purchase header, and that save also moves
' the safe's gold balances and the client's account. The Entry_Date text captured at load is the
' key that ties the session's detail rows together until Save_Purchase stamps them with the header
' ID. The weight, per-gram price and total price boxes recompute one another through their
' TextChanged handlers. Saving either prints a client voucher and closes, or hands the purchase
' total to the sales order form, while closing unsaved soft-deletes the session's rows.
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Operations_Buy_Gold
    ''' <summary>
    ''' sql, con, cmd and adp are shared by every method here, and each statement opens con just
    ''' before executing and closes it right after, so no connection stays open between calls.
    ''' </summary>
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Not assigned anywhere in this class; Button4 refuses to add items while it is empty, and
    ''' every insert writes it as the client key.
    ''' </summary>
    Public C_ID As String
    ''' <summary>
    ''' Filled by Print_Client_PV_Order with the asterisk-wrapped client and purchase IDs written to
    ''' the voucher table.
    ''' </summary>
    Public C_ID_BC As String
    Public GP_ID_BC As String
    Public Receiver As String
    ''' <summary>
    ''' Client account balance read in Save_Purchase just before the client statement row is
    ''' written, so it reflects the balance before this purchase.
    ''' </summary>
    Public Balance_Before As String
    ''' <summary>
    ''' Per-gram price taken from Frm_Main for the chosen karat; Button4 compares it with the
    ''' displayed per-gram price to work out Revenue.
    ''' </summary>
    Dim Buying_Price_Per_Gram_Real As String
    Dim Safe_Gold_Balance_24K As String
    Dim Safe_Gold_Balance_995 As String
    Dim Safe_Cheques_Balance As String
    Dim Cashier_Balance_Cheques As String
    Dim Safe_Gold_Balance_After_18K As String
    Dim Safe_Gold_Balance_After_21K As String
    Dim Safe_Gold_Balance_After_14K As String
    Dim GP_18K As String
    Dim GP_14K As String
    Dim GP_21K As String
    Dim GP_ID As String
    Dim Balance_After As String
    ''' <summary>
    ''' Text of the moment the form loaded; detail rows, the header and the fund rows are all
    ''' written with it, and detail rows are found again by matching it.
    ''' </summary>
    Dim Entry_Date As String
    Dim Safe_Gold As String
    Dim Safe_USD_Balance As String
    Dim Safe_Gold_Balance_18K As String
    Dim Safe_Gold_Balance_21K As String
    Dim Safe_Gold_Balance_14K As String
    Dim Cashier_Balance_USD As String
    ''' <summary>
    ''' 0 until Save_Purchase reaches its last line; FormClosing uses it to tell an abandoned
    ''' session from a saved one.
    ''' </summary>
    Dim Save_Flag As Integer

    Public Sub New()
        InitializeComponent()
        ' Mono's picker has no text in the Custom format without a CustomFormat.
        With Globalization.CultureInfo.CurrentCulture.DateTimeFormat
            ' Builds the picker format from the current culture, for example "M/d/yyyy h:mm:ss tt"
            ' under en-US; the picker's Text becomes Value_Date on every insert.
            DTP_Entry_Date.CustomFormat = .ShortDatePattern & " " & .LongTimePattern
        End With
    End Sub

    ''' <summary>
    ''' On close, an unsaved session's detail rows are soft-deleted so they are not left unattached,
    ''' and the user is then offered a full sign-out.
    ''' </summary>
    Private Sub Frm_Operations_Buy_Gold_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' RowCount counts the grid's trailing blank row, so a count of 1 means no items were
        ' added.
        If Save_Flag = 0 And DG_Details.RowCount <> 1 Then
            Dim z As Integer = 0
            ' Walks grid rows 0 through RowCount-2, reading the ID from column 1; with RowCount 3
            ' it marks rows 0 and 1.
            Do
                sql = " update Gold_Purchase_Details set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
                cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
                cmd.Parameters.AddWithValue("@ID", DG_Details.Item(1, z).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                z = z + 1
            Loop Until z = DG_Details.RowCount - 1
        End If

        ' Answering Yes clears the login fields and closes the main form with Switch_User_Flag
        ' set; answering No only closes this form.
        If MessageBox.Show("Do you want to switch off the user?", "Exit Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Frm_Main.Switch_User_Flag = 1
            Frm_Login.T_USER.Text = ""
            Frm_Login.t_password.Text = ""
            Frm_Login.T_Code.Text = ""
            Frm_Main.Close()

        End If

    End Sub

    Private Sub Frm_Operations_Buy_Gold_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Load connection String 
        con = New SqlConnection
        ' Takes the first entry of the appSettings section as the connection string.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Save_Flag = 0
        ' DateTime to String conversion gives the current-culture date and time to the second,
        ' which becomes the session key.
        Entry_Date = Now

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub T_Description_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Description.KeyPress
        'Limit characters
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub T_Remarks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Remarks.KeyPress
        'Limit characters
        If Asc(e.KeyChar) = 39 Then
            ' Same apostrophe filter as the description box.
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Weight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight.KeyPress
        ' Accepts digits, backspace and 46 (the period); a second period is refused so the text
        ' stays parseable by CDbl.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Weight.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub CB_Stock_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Stock_Type.KeyPress
        ' Blocks typing so the stock type can only come from the list entries matched below.
        e.Handled = True
    End Sub

    Private Sub CB_Stock_Type_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Stock_Type.SelectedIndexChanged

        ' Each karat copies its real and displayed per-gram prices from Frm_Main; setting the
        ' per-gram box triggers no recalculation because its TextChanged handler is empty.
        If CB_Stock_Type.Text = "18K" Then
            Buying_Price_Per_Gram_Real = Frm_Main.Gold_Buying_18K_Real
            T_Buying_Price_Per_Gram.Text = Frm_Main.Gold_Buying_18k

        ElseIf CB_Stock_Type.Text = "21K" Then
            Buying_Price_Per_Gram_Real = Frm_Main.Gold_Buying_21K_Real
            T_Buying_Price_Per_Gram.Text = Frm_Main.Gold_Buying_21K
        ElseIf CB_Stock_Type.Text = "14K" Then
            Buying_Price_Per_Gram_Real = Frm_Main.Gold_Buying_14K_Real
            T_Buying_Price_Per_Gram.Text = Frm_Main.Gold_Buying_14k
        ElseIf CB_Stock_Type.Text = "Diamonds" Then
            ' Diamonds use 1 as the per-gram price, so the total equals the entered value, and
            ' Buying_Price_Per_Gram_Real is left as it was until Button4 overwrites it.
            T_Buying_Price_Per_Gram.Text = "1"
        End If

    End Sub


    ''' <summary>
    ''' Writes the header, attaches the session's detail rows to it, adds the purchased weights to a
    ''' new funds snapshot with matching fund statement lines, and credits the client. Each step
    ''' reads what the one before it wrote, so the order cannot change. An exception in an unguarded
    ''' step leaves Save_Flag at 0 and the later steps unrun.
    ''' </summary>
    Sub Save_Purchase()
        sql = "Insert into Gold_Purchase (Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,Entry_Date,Value_Date,C_ID,Buying_Price,Delete_Flag,Modified_By) Values ( @Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Counter,@Entry_Date,@Value_Date,@C_ID,@Buying_Price,'0',@Modified_By)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Operation_Day", Frm_Main.Operation_Day & "")
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID & "")
        cmd.Parameters.AddWithValue("@Shift_ID", Frm_Main.Shift_Id & "")
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
        cmd.Parameters.AddWithValue("@Value_Date", DTP_Entry_Date.Text)
        cmd.Parameters.AddWithValue("@C_ID", C_ID & "")
        cmd.Parameters.AddWithValue("@Buying_Price", T_Total_Buying_Price.Text)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The new header's ID is found again through the same Entry_Date text it was inserted
        ' with, and the first returned row is taken.
        sql = "Select ID from Gold_Purchase where entry_date=@Entry_Date"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
        adp = New SqlDataAdapter(cmd)
        Dim DT_GP = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_GP)
        con.Close()
        ' DG_Temp serves only as a place to read the first cell of each query's result.
        DG_Temp.DataSource = DT_GP
        GP_ID = DG_Temp.Item(0, 0).Value.ToString

        ' Stamps every detail row of the session with the header ID, soft-deleted rows included,
        ' so the weight sums below can filter by GP_ID.
        sql = "Update Gold_Purchase_Details set GP_ID=@GP_ID where entry_date =@Entry_Date "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@GP_ID", GP_ID)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        '#########################################################
        ' Add new Fund 
        ' Calculate Weight Totals
        Try
            ' SUM over no matching rows returns NULL, which becomes "" through ToString and is
            ' then replaced with "0"; any failure also gives "0".
            sql = "Select sum(Weight) from Gold_Purchase_Details where GP_ID =@GP_ID and delete_flag='0' and Stock_Type ='18K'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@GP_ID", GP_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT_GP_18K = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_GP_18K)
            con.Close()
            DG_Temp.DataSource = DT_GP_18K
            GP_18K = DG_Temp.Item(0, 0).Value.ToString
            If GP_18K = "" Then
                GP_18K = "0"
            End If
        Catch
            GP_18K = "0"
        End Try

        Try
            sql = "Select sum(Weight) from Gold_Purchase_Details where GP_ID =@GP_ID and delete_flag='0' and Stock_Type ='14K'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@GP_ID", GP_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT_GP_14K = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_GP_14K)
            con.Close()
            DG_Temp.DataSource = DT_GP_14K
            GP_14K = DG_Temp.Item(0, 0).Value.ToString
            If GP_14K = "" Then
                GP_14K = "0"
            End If

        Catch
            GP_14K = "0"
        End Try

        Try
            sql = "Select sum(Weight) from Gold_Purchase_Details where GP_ID =@GP_ID and delete_flag='0' and Stock_Type ='21K'"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@GP_ID", GP_ID)
            adp = New SqlDataAdapter(cmd)
            Dim DT_GP_21K = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(DT_GP_21K)
            con.Close()
            DG_Temp.DataSource = DT_GP_21K
            GP_21K = DG_Temp.Item(0, 0).Value.ToString
            If GP_21K = "" Then
                GP_21K = "0"
            End If

        Catch
            GP_21K = "0"
        End Try

        ' Calculate Current Fund Balance
        sql = "Select TOP (5) Safe_Usd, Safe_Gold_18K,Safe_Gold_21K,Safe_Gold_14K,Safe_Gold_24K, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Safe_Gold_995 from funds order by id desc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim DT_Funds_Before = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Funds_Before)
        con.Close()
        DG_Temp.DataSource = DT_Funds_Before

        ' Grid column indexes follow the select list order, and 995 sits last at index 8.
        Safe_USD_Balance = DG_Temp.Item(0, 0).Value.ToString
        Safe_Gold_Balance_18K = DG_Temp.Item(1, 0).Value.ToString
        Safe_Gold_Balance_21K = DG_Temp.Item(2, 0).Value.ToString
        Safe_Gold_Balance_14K = DG_Temp.Item(3, 0).Value.ToString
        Safe_Gold_Balance_24K = DG_Temp.Item(4, 0).Value.ToString
        Cashier_Balance_USD = DG_Temp.Item(5, 0).Value.ToString
        Safe_Cheques_Balance = DG_Temp.Item(6, 0).Value.ToString
        Cashier_Balance_Cheques = DG_Temp.Item(7, 0).Value.ToString
        Safe_Gold_Balance_995 = DG_Temp.Item(8, 0).Value.ToString


        ' Only the 18K, 21K and 14K balances change: a 100 g 18K safe balance plus 12.5 g bought
        ' gives 112.5.
        Safe_Gold_Balance_After_18K = CDbl(Safe_Gold_Balance_18K) + CDbl(GP_18K)
        Safe_Gold_Balance_After_21K = CDbl(Safe_Gold_Balance_21K) + CDbl(GP_21K)
        Safe_Gold_Balance_After_14K = CDbl(Safe_Gold_Balance_14K) + CDbl(GP_14K)


        ' Add new Fund line 

        sql = "Insert into funds(Safe_Usd, Safe_Gold_18K, Safe_Gold_21K, Safe_Gold_14K,Safe_Gold_24K,Safe_Gold_995, Cashier_Usd,Safe_Cheques,Cashier_Cheques,Last_modified,Modified_By) values (@Safe_Usd,@Safe_Gold_18K,@Safe_Gold_21K,@Safe_Gold_14K,@Safe_Gold_24K,@Safe_Gold_995,@Cashier_Usd,@Safe_Cheques,@Cashier_Cheques,@Last_Modified,@Modified_By)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Safe_Usd", Safe_USD_Balance)
        cmd.Parameters.AddWithValue("@Safe_Gold_18K", Safe_Gold_Balance_After_18K)
        cmd.Parameters.AddWithValue("@Safe_Gold_21K", Safe_Gold_Balance_After_21K)
        cmd.Parameters.AddWithValue("@Safe_Gold_14K", Safe_Gold_Balance_After_14K)
        cmd.Parameters.AddWithValue("@Safe_Gold_24K", Safe_Gold_Balance_24K)
        cmd.Parameters.AddWithValue("@Safe_Gold_995", Safe_Gold_Balance_995)
        cmd.Parameters.AddWithValue("@Cashier_Usd", Cashier_Balance_USD)
        cmd.Parameters.AddWithValue("@Safe_Cheques", Safe_Cheques_Balance)
        cmd.Parameters.AddWithValue("@Cashier_Cheques", Cashier_Balance_Cheques)
        cmd.Parameters.AddWithValue("@Last_Modified", Entry_Date & "")
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Fill New fund's Details

        ' 18K
        If GP_18K <> "0" Then
            sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Gold Purchase',N'GOLD 18K',@Notes,'1')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
            cmd.Parameters.AddWithValue("@Debit", GP_18K)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold_Balance_18K)
            cmd.Parameters.AddWithValue("@Balance_After", Safe_Gold_Balance_After_18K)
            cmd.Parameters.AddWithValue("@Notes", GP_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' 21K
        If GP_21K <> "0" Then
            sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Gold Purchase',N'GOLD 21K',@Notes,'1')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
            cmd.Parameters.AddWithValue("@Debit", GP_21K)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold_Balance_21K)
            cmd.Parameters.AddWithValue("@Balance_After", Safe_Gold_Balance_After_21K)
            cmd.Parameters.AddWithValue("@Notes", GP_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        ' 14K
        If GP_14K <> "0" Then
            sql = " Insert Into Fund_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Source,Action,Account,Notes,Priority) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,'Safe','Gold Purchase',N'GOLD 14K',@Notes,'1')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
            cmd.Parameters.AddWithValue("@Debit", GP_14K)
            cmd.Parameters.AddWithValue("@Balance_Before", Safe_Gold_Balance_14K)
            cmd.Parameters.AddWithValue("@Balance_After", Safe_Gold_Balance_After_14K)
            cmd.Parameters.AddWithValue("@Notes", GP_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        ' Read before the Clients update below, so Balance_Before is the pre-purchase balance.
        sql = "Select Account_Balance from Clients where id =@C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@C_ID", C_ID & "")
        adp = New SqlDataAdapter(cmd)
        Dim DT_C_Balance = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_C_Balance)
        con.Close()
        DG_Temp.DataSource = DT_C_Balance
        Balance_Before = DG_Temp.Item(0, 0).Value.ToString


        ' A balance of 500 and a total of 1200 give -700, and the client statement records 1200 as
        ' Credit.
        Balance_After = CDbl(Balance_Before) - CDbl(T_Total_Buying_Price.Text)
        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'Gold Selling',@C_ID,@R_ID,'4')"

        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Now))
        cmd.Parameters.AddWithValue("@Credit", T_Total_Buying_Price.Text)
        cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
        cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
        cmd.Parameters.AddWithValue("@C_ID", C_ID & "")
        cmd.Parameters.AddWithValue("@R_ID", GP_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The stored balance is reduced in SQL and rounded to three decimals, independently of the
        ' Balance_After computed above.
        sql = "Update Clients Set Last_Transaction =@Last_Transaction ,  account_balance =round(account_balance-@Amount,3)  where id= @C_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Last_Transaction", CStr(Now))
        cmd.Parameters.AddWithValue("@Amount", CDbl(T_Total_Buying_Price.Text))
        cmd.Parameters.AddWithValue("@C_ID", C_ID & "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Only reached when every step above ran without an exception escaping.
        Save_Flag = 1

    End Sub

    ''' <summary>
    ''' Replaces this counter's single voucher row and prints it; it must follow Save_Purchase
    ''' because it uses GP_ID.
    ''' </summary>
    Sub Print_Client_PV_Order()
        sql = " Delete Z_Client_PV Where Counter=@Counter "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' With C_ID 57 and GP_ID 812 these become "*100057*" and "*20000812*".
        C_ID_BC = "*1000" & C_ID & "*"
        GP_ID_BC = "*20000" & GP_ID & "*"

        sql = "insert into  Z_Client_PV (Counter,Type,Entry_Date, C_ID, Name, R_ID) Values (@Counter,'Gold Purchase',@Entry_Date,@C_ID,@Name,@R_ID)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
        cmd.Parameters.AddWithValue("@C_ID", C_ID_BC)
        cmd.Parameters.AddWithValue("@Name", T_Name.Text)
        cmd.Parameters.AddWithValue("@R_ID", GP_ID_BC)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The report query selects the row just inserted by matching the same counter value, and
        ' the report file and cashier printer are passed along with it.
        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Client_PV Where Counter='" & Frm_Main.Counter & "' ", "Z_Client_PV", "CR.Client_PV_Order.rpt", Frm_Main.Printer_Cashier)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Receiver tells Frm_LookUp which caller opened it before the form is shown.
        Frm_LookUp.Receiver = "Client Buy Gold"
        Frm_LookUp.Show()
    End Sub

    Private Sub T_Buying_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Buying_Price.KeyPress
        ' Same digits, backspace and single-period filter as the weight box.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Buying_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Total = per-gram price × weight, rounded to 2 places: 50 × 2.5 gives 125. Setting the total
    ''' fires T_Buying_Price_TextChanged, which recomputes the per-gram price from it (125 / 2.5 =
    ''' 50). Any conversion failure, such as an empty weight, sets the total to "0".
    ''' </summary>
    Private Sub T_Weight_TextChanged(sender As Object, e As EventArgs) Handles T_Weight.TextChanged
        Try
            T_Buying_Price.Text = CDbl(T_Buying_Price_Per_Gram.Text) * CDbl(T_Weight.Text)
            T_Buying_Price.Text = Math.Round(CDbl(T_Buying_Price.Text), 2)
        Catch
            T_Buying_Price.Text = "0"
        End Try
        ' Resets the per-gram box when the cascaded division produced a non-number, which Double
        ' division by zero returns instead of throwing.
        If T_Buying_Price_Per_Gram.Text = "NaN" Or T_Buying_Price_Per_Gram.Text = "Infinity" Then
            T_Buying_Price_Per_Gram.Text = "0"
        End If
    End Sub

    Private Sub T_Diamond_Price_CT_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True

    End Sub

    Private Sub CB_Quality_Diamond_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub CB_Type_Stone_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub CB_Number_Of_Stones_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If

    End Sub

    Private Sub CB_Diamond_Flag_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub T_Total_Buying_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total_Buying_Price.KeyPress
        ' The total is only set by Load_Purchase_Details, never typed.
        e.Handled = True

    End Sub


    ''' <summary>
    ''' Both save buttons are hidden before saving so a second click cannot run Save_Purchase twice
    ''' for the same session.
    ''' </summary>
    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click
        If DG_Details.RowCount = 1 Then
            MsgBox("You can't save if no items were added", vbInformation)
            Exit Sub
        End If
        B_Save.Visible = False
        B_Save_Sales.Visible = False

        Save_Purchase()
        Print_Client_PV_Order()
        MsgBox("Purchase Successfully Saved", vbInformation)
        If Save_Flag = 1 Then
            Close()
        End If

    End Sub

    ''' <summary>
    ''' Saves without printing and, once saved, opens the sales order for the same client with this
    ''' purchase carried over.
    ''' </summary>
    Private Sub B_Save_Sales_Click(sender As Object, e As EventArgs) Handles B_Save_Sales.Click
        If DG_Details.RowCount = 1 Then
            MsgBox("You can't save if no items were added", vbInformation)
            Exit Sub
        End If
        B_Save.Visible = False
        B_Save_Sales.Visible = False

        Save_Purchase()
        MsgBox("Purchase Successfully Saved", vbInformation)
        If Save_Flag = 1 Then
            Frm_Operations_Sales_Order.Receiver = "New Order"
            Frm_Operations_Sales_Order.Skip = "999"
            Frm_Operations_Sales_Order.C_ID = C_ID
            Frm_Operations_Sales_Order.T_Client_Name.Text = T_Name.Text
            ' The total is passed negated, so a 1200 purchase shows as -1200 on the sales order.
            Frm_Operations_Sales_Order.T_Gold_Purchase.Text = CDbl(T_Total_Buying_Price.Text) * -1
            Frm_Operations_Sales_Order.Show()
            Close()
        End If

    End Sub

    Private Sub T_Buying_Price_Per_Gram_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Buying_Price_Per_Gram.KeyPress
        ' Per-gram price can only be set by the stock type choice or by the total/weight
        ' recalculation.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Validates the entry, computes its revenue, inserts one detail row under the session's
    ''' Entry_Date and refreshes the grid and total.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Veriy EMty fields
        If CB_Stock_Type.Text = "" Then
            MsgBox("Stock Type is mandatory", vbInformation)
            Exit Sub
        ElseIf T_Description.Text = "" Then
            MsgBox("Description is mandatory", vbInformation)
            Exit Sub
        ElseIf T_Weight.Text = "" Then
            MsgBox("Weight is mandatory", vbInformation)
            Exit Sub
        ElseIf T_Buying_Price.Text = "" Then
            MsgBox("Gold Price is mandatory", vbInformation)
            Exit Sub
        ElseIf C_ID = "" Then
            MsgBox("Client Selection is mandatory", vbInformation)
            Exit Sub
        End If

        ' Calculate REVENUE
        Dim Gold_Dif As String
        ' For diamonds the real price is the entered total and no revenue is recorded.
        If CB_Stock_Type.Text = "Diamonds" Then
            Buying_Price_Per_Gram_Real = T_Buying_Price.Text
            Gold_Dif = "0"
        Else
            ' Revenue = (real per-gram − displayed per-gram) × weight: (60 − 55) × 10 gives 50.
            Gold_Dif = (CDbl(Buying_Price_Per_Gram_Real) - CDbl(T_Buying_Price_Per_Gram.Text)) * CDbl(T_Weight.Text)
        End If
        ' CInt rounds, so totals such as 0 or 0.4 become 0.01; this also fires the total's
        ' TextChanged handler, which recalculates the per-gram price written below, after the
        ' revenue above was already computed.
        If CInt(T_Buying_Price.Text) = 0 Then T_Buying_Price.Text = "0.01"

        ' ############################################################
        ' UPDATE PURCHASE file in DB 

        sql = "Insert into Gold_Purchase_Details (Operation_Day,Operation_Day_Order_ID,Shift_ID,Counter,Purchase_Type,GP_ID,Entry_Date,Value_Date,C_ID,Stock_Type,Buying_Price_Grams_Real,Buying_Price_Grams, Weight,Buying_Price,Revenue,Description,Remarks,Delete_Flag) Values ( @Operation_Day,@Operation_Day_Order_ID,@Shift_ID,@Counter,'Gold Item','0',@Entry_Date,@Value_Date,@C_ID,@Stock_Type,@Buying_Price_Grams_Real,@Buying_Price_Grams, @Weight,@Buying_Price,@Revenue,@Description,@Remarks,'0')"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Operation_Day", Frm_Main.Operation_Day & "")
        cmd.Parameters.AddWithValue("@Operation_Day_Order_ID", Frm_Main.Operation_Day_Order_ID & "")
        cmd.Parameters.AddWithValue("@Shift_ID", Frm_Main.Shift_Id & "")
        cmd.Parameters.AddWithValue("@Counter", Frm_Main.Counter & "")
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
        cmd.Parameters.AddWithValue("@Value_Date", DTP_Entry_Date.Text)
        cmd.Parameters.AddWithValue("@C_ID", C_ID & "")
        cmd.Parameters.AddWithValue("@Stock_Type", CB_Stock_Type.Text)
        cmd.Parameters.AddWithValue("@Buying_Price_Grams_Real", Buying_Price_Per_Gram_Real & "")
        cmd.Parameters.AddWithValue("@Buying_Price_Grams", T_Buying_Price_Per_Gram.Text)
        cmd.Parameters.AddWithValue("@Weight", T_Weight.Text)
        cmd.Parameters.AddWithValue("@Buying_Price", T_Buying_Price.Text)
        cmd.Parameters.AddWithValue("@Revenue", Gold_Dif)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        cmd.Parameters.AddWithValue("@Remarks", T_Remarks.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Reloading recomputes T_Total_Buying_Price from the database rather than adding this
        ' row's price locally.
        Load_Purchase_Details()

        ' The Clear calls fire the TextChanged handlers, so the price and per-gram boxes end up
        ' showing "0" rather than blank.
        CB_Stock_Type.Text = ""
        T_Buying_Price.Clear()
        T_Buying_Price_Per_Gram.Clear()
        T_Description.Clear()
        T_Remarks.Clear()
        T_Weight.Clear()
        CB_Stock_Type.Focus()

    End Sub
    ''' <summary>
    ''' Binds the session's undeleted detail rows to DG_Details and totals their prices. The code
    ''' reads the ID from grid column 1 and the price from column 5, one place after their position
    ''' in the select list.
    ''' </summary>
    Sub Load_Purchase_Details()
        sql = "select ID,Stock_Type,Buying_Price_Grams, Weight,Buying_Price,Description,Remarks from Gold_Purchase_Details where entry_date = @Entry_Date and delete_flag='0' "
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date & "")
        adp = New SqlDataAdapter(cmd)
        Dim DT_Purchase_Details = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(DT_Purchase_Details)
        con.Close()
        DG_Details.DataSource = DT_Purchase_Details
        DG_Details.Columns(1).Visible = False
        T_Total_Buying_Price.Text = "0"
        Dim i As Integer = 0

        ' Skips the trailing blank row: with three items RowCount is 4 and rows 0 to 2 are summed.
        Do While i < DG_Details.RowCount - 1
            T_Total_Buying_Price.Text = CDbl(T_Total_Buying_Price.Text) + CDbl(DG_Details.Item(5, i).Value.ToString)
            i = i + 1
        Loop
    End Sub

    Private Sub DG_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Details.CellContentClick
        ' Clicking the trailing blank row does nothing.
        If DG_Details.SelectedRows(0).Index = DG_Details.RowCount - 1 Then
            Exit Sub
        End If
        Dim Message As Object = "Are you sure you want to Delete the Stock Entry ?"
        Dim Buttons As Object = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2
        Dim Title As Object = "Confirm Delete !"

        Dim Response As Object
        Response = MsgBox(Message, Buttons, Title)
        If Response = MsgBoxResult.Yes Then
            sql = " update Gold_Purchase_Details set delete_Flag='1',delete_user=@Delete_User,delete_date=@Delete_Date  where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
            cmd.Parameters.AddWithValue("@Delete_Date", CStr(Now))
            ' Deletion is a soft delete that stamps the user and time, so Load_Purchase_Details
            ' and the weight sums exclude the row from then on.
            cmd.Parameters.AddWithValue("@ID", DG_Details.Item(1, DG_Details.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Entry Successfully Deleted.", vbInformation)
            Load_Purchase_Details()

        End If

    End Sub

    Private Sub T_Buying_Price_Per_Gram_TextChanged(sender As Object, e As EventArgs) Handles T_Buying_Price_Per_Gram.TextChanged

    End Sub

    ''' <summary>
    ''' Per-gram price = total ÷ weight, rounded to 2 places: 99.99 ÷ 3 gives 33.33. This is the
    ''' reverse of T_Weight_TextChanged, and an empty or non-numeric box sets "0".
    ''' </summary>
    Private Sub T_Buying_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Buying_Price.TextChanged
        Try

            T_Buying_Price_Per_Gram.Text = CDbl(T_Buying_Price.Text) / CDbl(T_Weight.Text)
            T_Buying_Price_Per_Gram.Text = Math.Round(CDbl(T_Buying_Price_Per_Gram.Text), 2)
        Catch
            T_Buying_Price_Per_Gram.Text = "0"
        End Try
        If T_Buying_Price_Per_Gram.Text = "NaN" Or T_Buying_Price_Per_Gram.Text = "Infinity" Then
            T_Buying_Price_Per_Gram.Text = "0"
        End If
    End Sub

    Private Sub T_Name_TextChanged(sender As Object, e As EventArgs) Handles T_Name.TextChanged

    End Sub
End Class
