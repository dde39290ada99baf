Imports System.Data.SqlClient
Public Class Frm_Reports_Statistics
    ''' <summary>
    ''' Shared by every query step. Each step replaces sql, cmd and adp before it runs, so a value
    ''' left here by one method is never reused by the next.
    ''' </summary>
    Dim sql As String
    ''' <summary>
    ''' Created once in the Load handler and reused by every method. Each step opens it just before
    ''' its query and closes it right after, so one step must close it before the next step can call
    ''' Open.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Holds the special-orders revenue total as text. Load_Maintenance_Special_Orders sets it, and
    ''' B_Search_Click reads it when it sums the overall revenue.
    ''' </summary>
    Dim Revenue_SO As String
    ''' <summary>
    ''' Holds the gold-purchase revenue total as text. Load_Gold_Purchase sets it only when its grid
    ''' has more than one row, so otherwise it keeps its earlier value, or Nothing on the first
    ''' search.
    ''' </summary>
    Dim Revenue_GP As String
    ''' <summary>
    ''' Set from outside the form. Only the value "EndDay" changes what B_Print_Click does after the
    ''' report tables are filled: it then sends the SMS, opens the print form in end-of-day mode and
    ''' closes this form.
    ''' </summary>
    Public Receiver As String

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Close()
    End Sub
    ''' <summary>
    ''' Every query method depends on con existing, so this handler must run before any search or
    ''' print. The connection string is taken from the first entry in appSettings, by position
    ''' rather than by key.
    ''' </summary>
    Private Sub Frm_Report_Statistics_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = Configuration.ConfigurationManager.AppSettings.Get(0)
    End Sub
    'Passing the selected period to the current command
    Private Sub Add_Date_Parameters()
        ' Adds the parameters to whichever cmd was created last, so each step calls it after New
        ' SqlCommand and before the adapter runs. The picker text goes in as a string. Queries
        ' that append ' 00:00:00 AM' and ' 11:59:59 PM' build whole-day bounds in SQL, while
        ' queries without the suffix compare against the bare text.
        cmd.Parameters.AddWithValue("@From", DTP_From.Text)
        cmd.Parameters.AddWithValue("@To", DTP_TO.Text)
    End Sub
    'Loading total payments expenses
    Public Sub Load_Expenses()
        ' Supplier purchases are the expenses typed 'Supplier IN', summed separately in USD, LBP
        ' and gold. Soft-deleted rows are left out. The value_date bounds here are the bare picker
        ' texts, with no time suffix.
        sql = " select sum(Amount_USd), Sum(Amount_LBP) ,Sum(Gold_Amount) from Expenses   where  Expense_Type ='Supplier IN' and  value_date between @From and @To and delete_flag ='0'"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        ' DG_Temp serves as a scratch grid. Each aggregate query returns one row, which is read
        ' back through the (column, row) indexer. When no rows match, SUM yields NULL, which reads
        ' as empty text; this is why every total is checked for "" below.
        DG_Temp.DataSource = dt
        T_Supp_USD.Text = DG_Temp(0, 0).Value.ToString
        T_Supp_LBP.Text = DG_Temp(1, 0).Value.ToString
        T_Supp_Gold.Text = DG_Temp(2, 0).Value.ToString
        'use to set empty fields as 0
        If T_Supp_USD.Text = "" Then
            T_Supp_USD.Text = "0"
        End If
        If T_Supp_LBP.Text = "" Then
            T_Supp_LBP.Text = "0"
        End If
        If T_Supp_Gold.Text = "" Then
            T_Supp_Gold.Text = "0"
        End If
        ' "Standard" formatting turns the numeric text into a grouped number with two decimals.
        ' For example, 1234.5 shows as 1,234.50 in a culture that uses commas and dots.
        T_Supp_USD.Text = Format(T_Supp_USD.Text, "Standard")
        T_Supp_LBP.Text = Format(T_Supp_LBP.Text, "Standard")
        T_Supp_Gold.Text = Format(T_Supp_Gold.Text, "Standard")


        ' The same query with the type test reversed: every expense type other than 'Supplier IN'
        ' counts as an operating expense. It returns USD and LBP only, with no gold column.
        sql = " select sum(Amount_USd), Sum(Amount_LBP)  from Expenses   where  Expense_Type <>'Supplier IN' and  value_date between @From and @To and delete_flag ='0'"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        T_Exp_USD.Text = DG_Temp(0, 0).Value.ToString
        T_Exp_LBP.Text = DG_Temp(1, 0).Value.ToString

        'use to set empty fields as 0
        If T_Exp_USD.Text = "" Then
            T_Exp_USD.Text = "0"
        End If
        If T_Exp_LBP.Text = "" Then
            T_Exp_LBP.Text = "0"
        End If
        T_Exp_USD.Text = Format(T_Exp_USD.Text, "Standard")
        T_Exp_LBP.Text = Format(T_Exp_LBP.Text, "Standard")
    End Sub
    'Loading total returns
    Public Sub Load_Returns()

        ' Returned amounts are rounded final prices of return lines. The query joins return
        ' header, return lines, the original order line, its order and the client. Dates are
        ' filtered on the return's entry date over whole days. Return number 0 and soft-deleted
        ' rows are excluded.
        sql = "select sum(round(ord.final_price,2)) from Order_Main O,Order_Return_Details ord, 
Order_Details OD,Clients C,Order_Return Orr where 
orr.return_number=ord.return_number and O.I_ID =ord.Invoice_Number and orr.return_number <>0 and ord.delete_flag='0' and ord.OD_ID=od.id and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.delete_flag='0' and Orr.Entry_Date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM' and o.delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        ' An empty sum becomes "0" so Load_Sales can subtract it. Formatting happens later, in
        ' Load_Sales, after that subtraction.
        T_Total_Returns.Text = DG_Temp(0, 0).Value.ToString
        If T_Total_Returns.Text = "" Then
            T_Total_Returns.Text = "0"
        End If

    End Sub
    'Loading Sales
    Public Sub Load_Sales()
        ' The first column is sales net of the order-level discount percent: a final_price of 200
        ' with discount 10 gives 200 - 20 = 180. The second column adds that 20 to the line
        ' discount total_price - final_price, so a total_price of 250 gives 20 + 50 = 70.
        sql = "select sum(round((sd.final_price -(sd.final_price *sc.discount *0.01)),2)) ,
sum(round((((sd.final_price)* 0.01 * sc.discount )+ (sd.total_price-sd.final_price) ),2)) as [DISCOUNTED AMOUNT]   
from Order_details sd,Order_Main SC where 
sc.O_Date=sd.entry_Date and sd.delete_flag='0'
and  sc.O_ID=SD.O_ID and 
sd.entry_date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'
and Sc.delete_flag='0'"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        T_Sales_Gross_Sales.Text = DG_Temp(0, 0).Value.ToString
        T_Sales_Discounts.Text = DG_Temp(1, 0).Value.ToString
        ' Returns are loaded here so both operands exist before the subtraction. Load_Cost later
        ' reads T_Sales_After_Returns, so Load_Sales must run before Load_Cost.
        Load_Returns()
        Try
            ' Subtracting two strings makes VB convert both to Double: "1500" - "200" gives 1300.
            ' If gross sales is empty because nothing was sold, the conversion throws. The empty
            ' Catch then skips all four formatting lines, and the after-returns box keeps its
            ' previous text.
            T_Sales_After_Returns.Text = ((T_Sales_Gross_Sales.Text) - (T_Total_Returns.Text))
            'formatting the new values
            T_Total_Returns.Text = Format(T_Total_Returns.Text, "Standard")
            T_Sales_After_Returns.Text = Format(T_Sales_After_Returns.Text, "Standard")
            T_Sales_Gross_Sales.Text = Format(T_Sales_Gross_Sales.Text, "Standard")
            T_Sales_Discounts.Text = Format(T_Sales_Discounts.Text, "Standard")
        Catch
        End Try


    End Sub
    'Loading total payment vouchers
    Public Sub Load_Payment_Vouchers()

        ' Cash supplier payments include the 'Gold-Cash' type and are summed from Total_Amount.
        ' This table is not filtered on delete_flag.
        sql = " Select sum(Total_Amount) from Supplier_Payment_Details where value_date between  @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM' and (Payment_Type='Cash' or Payment_Type='Gold-Cash')"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        T_PMT_USD_Cash.Text = DG_Temp(0, 0).Value.ToString
        If T_PMT_USD_Cash.Text = "" Then
            T_PMT_USD_Cash.Text = "0"
        End If
        T_PMT_USD_Cash.Text = Format(T_PMT_USD_Cash.Text, "Standard")
        'Loading total cheque
        sql = " Select Sum(Total_Amount) from Supplier_Payment_Details where  value_date between  @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'  and (Payment_Type='Cheque' or Payment_Type='Gold-Cheque')"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        T_PMT_USD_Cheques.Text = DG_Temp(0, 0).Value.ToString
        If T_PMT_USD_Cheques.Text = "" Then
            T_PMT_USD_Cheques.Text = "0"
        End If
        T_PMT_USD_Cheques.Text = Format(T_PMT_USD_Cheques.Text, "Standard")

        ' 'Gold-Gold' payments are totalled by Amount_Gold, a weight, not by a money amount.
        sql = " Select Sum(Amount_Gold) from Supplier_Payment_Details where  value_date between  @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'  and Payment_Type='Gold-Gold'"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        DG_Temp.DataSource = dt3
        T_PMT_GOLD.Text = DG_Temp(0, 0).Value.ToString
        If T_PMT_GOLD.Text = "" Then
            T_PMT_GOLD.Text = "0"
        End If
        T_PMT_GOLD.Text = Format(T_PMT_GOLD.Text, "Standard")

    End Sub
    'Loading total receipt vouchers
    Public Sub Load_Receipt_Vouchers()
        'Loading total CASH
        sql = " Select sum(Amount_Lbp),Sum(Amount_USD) from Client_Payment_Details where Entry_Date between  @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'   and Payment_Type='CASH' and delete_Flag='0' "
        ' The cash receipts query sums LBP and USD separately for payment type 'CASH', over whole
        ' days, excluding soft-deleted rows. Its results are not replaced by "0" when empty.
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        T_Total_LBP_Cash.Text = DG_Temp(0, 0).Value.ToString
        T_Total_USD_Cash.Text = DG_Temp(1, 0).Value.ToString

        'Loading total credit card by type and by value date for clients
        sql = " Select SC.Card_Type ,sum(Amount_Lbp),Sum(Amount_USD) from Client_Payment_Details CP, Setup_Cards_Type SC where  SC.ID= cp.Credit_Card_Id and cp.Entry_Date between  @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'   and cp.Payment_Type='CREDIT CARD' and cp.delete_Flag='0' group by SC.Card_Type "
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt7 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt7)
        con.Close()
        ' The per-card-type breakdown is bound straight to DG_RV_Credit_Cards, one row per card
        ' type. It is not copied into any text box.
        DG_RV_Credit_Cards.DataSource = dt7

        'Loading total Credit card by value date
        sql = " Select sum(Amount_Lbp),Sum(Amount_USD) from Client_Payment_Details where  Entry_Date between  @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'   and Payment_Type='CREDIT CARD' and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        ' These card totals cover all card types together, so they should equal the sum of the
        ' rows in the breakdown grid above.
        T_Total_LBP_Visa.Text = DG_Temp(0, 0).Value.ToString
        T_Total_USD_Visa.Text = DG_Temp(1, 0).Value.ToString
        'Getting returns and add it to the cash
        sql = " Select Sum(Amount_USD) from Client_Payment_Details where Entry_Date between  @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'   and Payment_Type='RETURN' and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        DG_Temp.DataSource = dt3
        ' Receipts of type 'RETURN' are added to the USD cash total, so cash of 1000 plus returns
        ' of 150 shows as 1150. Nothing is added when that sum is empty or exactly "0". The
        ' addition runs before formatting, so CDbl reads the raw, unformatted number.
        If DG_Temp(0, 0).Value.ToString = "" Or DG_Temp(0, 0).Value.ToString = "0" Then
        Else
            T_Total_USD_Cash.Text = CDbl(T_Total_USD_Cash.Text) + CDbl(DG_Temp(0, 0).Value.ToString)
        End If

        ' Cash and card totals are formatted only after the return amount has been added to cash.
        T_Total_USD_Visa.Text = Format(T_Total_USD_Visa.Text, "Standard")
        T_Total_LBP_Visa.Text = Format(T_Total_LBP_Visa.Text, "Standard")
        T_Total_USD_Cash.Text = Format(T_Total_USD_Cash.Text, "Standard")
        T_Total_LBP_Cash.Text = Format(T_Total_LBP_Cash.Text, "Standard")
        'Loading total cheques
        sql = " Select sum(Amount_Lbp),Sum(Amount_USD) from Client_Payment_Details where Entry_Date between  @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'   and Payment_Type='CHEQUE' and delete_Flag='0' "
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt4 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt4)
        con.Close()
        DG_Temp.DataSource = dt4
        T_Total_LBP_Cheques.Text = DG_Temp(0, 0).Value.ToString
        T_Total_USD_Cheques.Text = DG_Temp(1, 0).Value.ToString
        'use to set empty fields as 0
        If T_Total_LBP_Cheques.Text = "" Then
            T_Total_LBP_Cheques.Text = "0"
        End If
        If T_Total_USD_Cheques.Text = "" Then
            T_Total_USD_Cheques.Text = "0"
        End If
        'formatting the new values
        T_Total_USD_Cheques.Text = Format(T_Total_USD_Cheques.Text, "Standard")
        T_Total_LBP_Cheques.Text = Format(T_Total_LBP_Cheques.Text, "Standard")
    End Sub
    'Loading adjustments
    Public Sub Load_Adjustments()
        'Loading total adjustments for supplier - cash - DR
        sql = " Select sum(Debit) from adjustments where Adjustment_Type='Supplier - USD' and entry_date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'"
        ' Each of the six queries below sums one side, Debit or CREDIT, for one adjustment type:
        ' supplier USD, client USD, then supplier gold. They filter on entry_date over whole days
        ' and have no delete_flag test. An empty sum becomes "0" before formatting.
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        T_S_DR.Text = DG_Temp(0, 0).Value.ToString
        If T_S_DR.Text = "" Then
            T_S_DR.Text = "0"
        End If
        T_S_DR.Text = Format(T_S_DR.Text, "Standard")
        'Loading total adjustments for supplier - cash - CR
        sql = " Select sum(CREDIT) from adjustments where Adjustment_Type='Supplier - USD' and entry_date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        T_S_CR.Text = DG_Temp(0, 0).Value.ToString
        If T_S_CR.Text = "" Then
            T_S_CR.Text = "0"
        End If
        T_S_CR.Text = Format(T_S_CR.Text, "Standard")
        'Loading total adjustments for client - cash - DR
        sql = " Select sum(Debit) from adjustments where Adjustment_Type='Client - USD' and entry_date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        DG_Temp.DataSource = dt3
        T_C_DR.Text = DG_Temp(0, 0).Value.ToString
        If T_C_DR.Text = "" Then
            T_C_DR.Text = "0"
        End If
        T_C_DR.Text = Format(T_C_DR.Text, "Standard")
        'Loading total adjustments for client - cash - CR
        sql = " Select sum(CREDIT) from adjustments where Adjustment_Type='Client - USD' and entry_date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt4 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt4)
        con.Close()
        DG_Temp.DataSource = dt4
        T_C_CR.Text = DG_Temp(0, 0).Value.ToString
        If T_C_CR.Text = "" Then
            T_C_CR.Text = "0"
        End If

        T_C_CR.Text = Format(T_C_CR.Text, "Standard")
        'Loading total adjustments for supplier - GOLD - DR
        sql = " Select sum(Debit) from adjustments where Adjustment_Type='Supplier - Gold' and entry_date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt5 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt5)
        con.Close()
        DG_Temp.DataSource = dt5
        T_S_DR_Gold.Text = DG_Temp(0, 0).Value.ToString
        If T_S_DR_Gold.Text = "" Then
            T_S_DR_Gold.Text = "0"
        End If
        T_S_DR_Gold.Text = Format(T_S_DR_Gold.Text, "Standard")
        'Loading total adjustments for supplier - GOLD -  - CR
        sql = " Select sum(CREDIT) from adjustments where Adjustment_Type='Supplier - Gold' and entry_date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt6 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt6)
        con.Close()
        DG_Temp.DataSource = dt6
        T_S_CR_GOLD.Text = DG_Temp(0, 0).Value.ToString
        If T_S_CR_GOLD.Text = "" Then
            T_S_CR_GOLD.Text = "0"
        End If
        T_S_CR_GOLD.Text = Format(T_S_CR_GOLD.Text, "Standard")
    End Sub

    ''' <summary>
    ''' The order matters. Load_Sales fills the after-returns total that Load_Cost needs for
    ''' revenue. Load_Maintenance_Special_Orders and Load_Gold_Purchase set Revenue_SO and
    ''' Revenue_GP before they are summed below. Load_Visa_Charges must run before the commission is
    ''' read.
    ''' </summary>
    Public Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        'Loading and Calculation procedures
        'Loading Expenses
        Load_Expenses()
        'Loading Sales,returns
        Load_Sales()
        'Loading Costs
        Load_Cost()
        'Loading Payment Vouchers
        Load_Payment_Vouchers()
        'Loading Maintenance and special orders
        Load_Maintenance_Special_Orders()
        'Loading Gold purchases
        Load_Gold_Purchase()
        'Loading Client PV
        Load_Client_PV()
        'Loading Receipt Vouhcers
        Load_Receipt_Vouchers()
        'Loading Adjusments
        Load_Adjustments()
        'Loading Gold Turnover
        Load_Gold_Turnover()

        'Calculations and testing
        If T_Revenues.Text = "" Then
            ' T_Revenues stays empty when Load_Cost's Try failed before assigning it. A zero here
            ' keeps the CDbl on the last line from throwing on empty text.
            T_Revenues.Text = "0"
        End If
        If Revenue_GP = "" Then
            ' Comparing Nothing with "" is True in VB, so an unset Revenue_GP also becomes "0"
            ' here.
            Revenue_GP = "0"
        End If
        If Revenue_SO = "" Then
            Revenue_SO = "0"
        End If
        'Loading Visa Charges

        Load_Visa_Charges()

        'Calculating the new OverAll Revenue
        If T_Credit_Card_Comission.Text = "" Then
            ' Load_Visa_Charges writes "0" on failure, but the text is still checked here before
            ' CDbl reads it.
            T_Credit_Card_Comission.Text = "0"
        End If
        ' Overall revenue = sales revenue + gold-purchase revenue + special-order revenue - card
        ' commission. CDbl parses the already formatted text, so "1,300.00" reads as 1300 and 1300
        ' + 200 + 50 - 30 gives 1520.
        T_OverAll_Revenue.Text = CDbl(T_Revenues.Text) + CDbl(Revenue_GP) + CDbl(Revenue_SO) - CDbl(T_Credit_Card_Comission.Text)


    End Sub
    Public Sub Load_Visa_Charges()
        Try
            ' Card commission is the gap between the amount charged and the amount after the card
            ' rate, over non-deleted card receipts. A SUM always returns one row, so the Else
            ' branch is not normally taken. A NULL sum cannot be assigned to the Text as a string,
            ' and the Catch then writes "0".
            sql = " select SUM(Total_Amount-Amount_After_Card_Rate) from Client_Payment_Details SP, Clients S where s.id=sp.C_ID and Payment_Type ='CREDIT CARD' and entry_date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'  and sp.delete_Flag='0'"
            cmd = New SqlCommand(sql, con)
            Add_Date_Parameters()
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            If dt.Rows.Count <> 0 Then
                T_Credit_Card_Comission.Text = dt.Rows(0).ItemArray(0)
            Else
                T_Credit_Card_Comission.Text = "0"
            End If

        Catch
            T_Credit_Card_Comission.Text = "0"
        End Try

    End Sub
    'Loading Gold_Turnover
    Public Sub Load_Gold_Turnover()
        Try
            ' The four UNION ALL parts each return one SUM row: weight sold from gold stock,
            ' weight sold from plain stock, minus the weight of returns with an empty or null
            ' branch (joined back to their orders), and minus the weight of returns whose header
            ' has a branch (using the return line's own weight). Adding the rows gives net gold
            ' weight moved.
            sql = "select  Sum(Weight_Gold)   from Order_Main O, Order_Details OD,Clients C where  C.ID=O.C_ID  and od.O_ID=o.O_ID and  OD.Entry_Date=O.O_Date   and Od.Entry_Date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM' and Stock_Type='GOLD STOCK' and od.delete_flag='0' and o.delete_flag='0'" &
                " Union All select  Sum(Weight_Gold)   from Order_Main O, Order_Details OD,Clients C where  C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Od.Entry_Date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM' and Stock_Type='STOCK'  and o.delete_flag='0'" &
                " UNION ALL  Select Sum(od.Weight_Gold)*(-1) from Order_Main O,Order_Return_Details ord, Order_Details OD,Clients C,Order_Return Orr where ord.delete_flag='0' and orr.return_number=ord.return_number and orr.return_number <>0 and ord.OD_ID=od.id and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.O_ID=o.O_ID and od.delete_flag='0' and Orr.Entry_Date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'    and o.delete_flag='0' and ord.delete_Flag='0' and (ord.branch = '' or ord.branch is null)" &
                " union all  Select Sum(ord.Weight_Gold)*(-1) from Order_Return_Details ord, Clients C,Order_Return Orr where ord.delete_flag='0' and orr.return_number=ord.return_number and orr.return_number <>0  and C.ID=Orr.C_ID  and Orr.Entry_Date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'    and ord.delete_Flag='0' and orr.branch <> '' "
            cmd = New SqlCommand(sql, con)
            Add_Date_Parameters()
            adp = New SqlDataAdapter(cmd)
            Dim dt As New DataTable()
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt)
            con.Close()
            Dim i As Integer = 0

            ' The total starts at "0" and the four rows are added in order, for example 120 + 30 -
            ' 10 - 5 = 135. A part with nothing to sum gives DBNull, CDbl throws, and the empty
            ' Catch leaves whatever total was reached before that row.
            T_Gold_Turnover.Text = "0"
            Do
                T_Gold_Turnover.Text = CDbl(T_Gold_Turnover.Text) + CDbl(dt.Rows(i).ItemArray(0))
                i = i + 1
            Loop Until i = dt.Rows.Count

        Catch
        End Try


    End Sub
    'Loading Client PV
    Public Sub Load_Client_PV()
        ' Client payment vouchers are grouped by payment type, with USD and LBP columns, and bound
        ' to DG_Client_PV. B_Print_Click later copies these rows into Z_stats_CPV.
        sql = "select Payment_Type,sum(amount_USD)as [Amount USD], Sum(Amount_LBP) as [Amount LBP] from Client_PV_Details where value_date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM' and delete_flag='0' group by Payment_Type "
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Client_PV.DataSource = dt2
    End Sub
    'Loading Gold Purchase
    Public Sub Load_Gold_Purchase()
        ' "1=1" lets every later condition begin with "and". One row comes back per stock type,
        ' and Revenue is column index 3, which the summing loop below reads.
        sql = "select Stock_Type ,sum(Weight) as [Weight], sum(Buying_Price) as [Buying Price],sum(Revenue)as [Revenue] FROM  Gold_Purchase_Details GPP where 1=1  and  value_date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM' and  gpp.delete_flag='0' group by Stock_Type "
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Gold_Purchases.DataSource = dt2
        ' A row count of 1 is treated as having no data. The loop therefore sums rows 0 through
        ' RowCount - 2, leaving out the grid's last row: with RowCount 3, rows 0 and 1 are added
        ' and the loop stops when i reaches 2. Revenue_GP is reset only inside this branch.
        If DG_Gold_Purchases.RowCount = 1 Then
            'No Sales were made
        ElseIf DG_Gold_Purchases.RowCount <> 1 Then
            Revenue_GP = "0"
            Dim i As Integer = 0
            Do
                Revenue_GP = CDbl(Revenue_GP) + CDbl(DG_Gold_Purchases.Item(3, i).Value.ToString)
                i = i + 1
            Loop Until i = DG_Gold_Purchases.RowCount - 1
        End If

    End Sub
    'Loading Maintenance Special Orders
    Public Sub Load_Maintenance_Special_Orders()
        ' Finished, non-deleted products are grouped by Type, dated by Last_Modified. Revenue per
        ' type is selling minus cost, in column index 2, and Type is the last column, index 3,
        ' which the print step relies on.
        sql = "select  sum(Total_Selling_Price) as [selling],sum(Total_Cost_Price) as [Cost Price],sum(Total_Selling_Price-Total_Cost_Price) as [Revenue], Type  from Product P where p.Last_Modified between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'
        and  p.delete_flag='0' and Status ='Finished' Group by Type"
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Maintenance_Special_Orders.DataSource = dt2
        ' Reset before the branch, so a grid with no data still leaves "0" instead of the previous
        ' search's total.
        Revenue_SO = "0"
        If DG_Maintenance_Special_Orders.RowCount = 1 Then
            'No Sales were made
        ElseIf DG_Maintenance_Special_Orders.RowCount <> 1 Then

            Dim i As Integer = 0
            Do
                Try
                    ' The per-row Try skips a row whose revenue text does not convert and keeps
                    ' the loop going. The same RowCount - 1 bound as in Load_Gold_Purchase
                    ' applies.
                    Revenue_SO = CDbl(Revenue_SO) + CDbl(DG_Maintenance_Special_Orders.Item(2, i).Value.ToString)
                Catch
                End Try

                i = i + 1
            Loop Until i = DG_Maintenance_Special_Orders.RowCount - 1
        End If
    End Sub
    'Loading sales cost
    Public Sub Load_Cost()
        'Loading sales cost - STOCK
        sql = "select sum((sd.Cost_Price )) from Order_details sd, Order_Main O 
where SD.Entry_Date=O.O_Date and O.Delete_Flag='0' and Stock_Type='STOCK'  and O.O_ID =SD.O_ID
and sd.delete_flag ='0' and sd.entry_date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'"
        ' Plain-stock cost is the raw sum of Cost_Price for non-deleted lines of non-deleted
        ' orders dated in the range. An empty sum becomes "0" so the additions below can use CDbl.
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt2 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        T_Total_Cost.Text = DG_Temp(0, 0).Value.ToString
        If T_Total_Cost.Text = "" Then
            T_Total_Cost.Text = "0"
        End If
        'Loading sales cost - GOLD STOCK
        sql = "select sum(round(((sd.Cost_price+sd.Cost_Price_Gram) * sd.Weight_Gold ),2)) 
from Order_details sd, Order_Main O where SD.Entry_Date=O.O_Date and O.Delete_Flag='0' and Sd.O_ID = O.O_ID 
and Stock_Type='GOLD STOCK' and sd.delete_flag ='0' and sd.entry_date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM'"
        ' Gold-stock cost per line is (Cost_price + Cost_Price_Gram) * Weight_Gold, rounded to two
        ' places. For example, (5 + 55) * 10 gives 600, which is added to the plain-stock cost.
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt3 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt3)
        con.Close()
        DG_Temp.DataSource = dt3
        Dim cost As String = DG_Temp(0, 0).Value.ToString
        If cost = "" Then
            cost = "0"
        End If
        T_Total_Cost.Text = CDbl(T_Total_Cost.Text) + CDbl(cost)
        'Subtracting sales cost - STOCK RETURN
        sql = "Select sum(round(ord.Total_Cost,2))   from Order_Main O,Order_Return_Details ord, 
Order_Details OD,Clients C,Order_Return Orr where  orr.return_number=ord.return_number 
and orr.return_number<>0  and ord.delete_flag='0' and O.I_ID =ord.Invoice_Number and ord.OD_ID=od.id and C.ID=O.C_ID and  OD.Entry_Date=O.O_Date and od.delete_flag='0' and Orr.Entry_Date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM' and O.Delete_Flag='0'"
        ' The cost of returned lines is subtracted, using the same joins and return-date filter as
        ' Load_Returns, so returns reduce both sales and cost for the same period.
        cmd = New SqlCommand(sql, con)
        Add_Date_Parameters()
        adp = New SqlDataAdapter(cmd)
        Dim dt4 As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt4)
        con.Close()
        DG_Temp.DataSource = dt4
        Dim sub_cost As String = DG_Temp(0, 0).Value.ToString
        If sub_cost = "" Then
            sub_cost = "0"
        End If
        T_Total_Cost.Text = CDbl(T_Total_Cost.Text) - CDbl(sub_cost)

        Try
            ' Revenue = sales after returns minus total cost, for example 1300 - 900 = 400.
            ' T_Sales_After_Returns may already be formatted, for example "1,300.00", which CDbl
            ' still reads in a comma-grouping culture.
            T_Revenues.Text = CDbl(T_Sales_After_Returns.Text) - CDbl(T_Total_Cost.Text)
            'formatting the new values
            T_Total_Cost.Text = Format(T_Total_Cost.Text, "Standard")
            T_Revenues.Text = Format(T_Revenues.Text, "Standard")
            ' Percentage = revenue / sales after returns * 100, using CInt on both formatted
            ' texts, so each is rounded to a whole number first: 400 and 1300 give about 30.77.
            ' Any conversion failure goes to the empty Catch, and the percentage box keeps its old
            ' text.
            T_Revenue_Percentage.Text = (CInt(T_Revenues.Text) / CInt(T_Sales_After_Returns.Text)) * 100
            'formatting the new values
            T_Revenue_Percentage.Text = Format(T_Revenue_Percentage.Text, "Standard")
        Catch
        End Try
    End Sub

    Private Sub Label23_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Printing depends on a prior search, because it reads the text boxes and grids that the Load
    ''' methods filled. The four Z_stats tables are emptied, then refilled from this run, then the
    ''' print form is opened to read them.
    ''' </summary>
    Public Sub B_Print_Click(sender As Object, e As EventArgs) Handles B_Print.Click

        ' The deletes come first so the print form sees only this run's rows. Each table holds
        ' just one report at a time.
        sql = " delete Z_stats"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = " delete Z_stats_GP"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = " delete Z_stats_CPV"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        sql = " delete Z_stats_Orders"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = "insert into Z_stats (OverAll_Revenue,Date_From, Date_To, Sales, Discount, Sales_Returns, Sales_After_Returns, Total_Cost, Revenue, Revenue_Perc, RV_Cash_LBP, RV_Cash_USD, RV_Credit_Card_LBP, RV_Credit_Card_USD, RV_Cheques_LBP, RV_Cheques_USD, PV_Cash_LBP, PV_Cash_USD, PV_Cheques_LBP, PV_Cheques_USD,PV_Gold, Expenses_USD, Expenses_LBP, Purchases_Gold,Purchases_USD, Purchases_LBP, Adjust_Client_CR, Adjust_Client_DR, Adjust_Supplier_CR, Adjust_Supplier_DR, Adjust_Gold_CR, Adjust_Gold_DR) values (@V0,@V1,@V2,@V3,@V4,@V5,@V6,@V7,@V8,@V9,@V10,@V11,@V12,@V13,@V14,@V15,@V16,@V17,@V18,@V19,@V20,@V21,@V22,@V23,@V24,@V25,@V26,@V27,@V28,@V29,@V30,@V31)"
        cmd = New SqlCommand(sql, con)
        ' Array position k is bound to @Vk, which pairs it with the k-th column in the insert
        ' list. Index 0 is OverAll_Revenue, 1 and 2 are the dates, and so on. Adding or removing
        ' one entry shifts every later column. Values are sent as the displayed, formatted text.
        Dim stat_values() As String = {T_OverAll_Revenue.Text, DTP_From.Text, DTP_TO.Text, T_Sales_Gross_Sales.Text, T_Sales_Discounts.Text, T_Total_Returns.Text, T_Sales_After_Returns.Text, T_Total_Cost.Text, T_Revenues.Text, T_Revenue_Percentage.Text, T_Total_LBP_Cash.Text, T_Total_USD_Cash.Text, T_Total_LBP_Visa.Text, T_Total_USD_Visa.Text, T_Total_LBP_Cheques.Text, T_Total_USD_Cheques.Text, T_PMT_LBP_Cash.Text, T_PMT_USD_Cash.Text, T_PMT_LBP_Cheques.Text, T_PMT_USD_Cheques.Text, T_PMT_GOLD.Text, T_Exp_USD.Text, T_Exp_LBP.Text, T_Supp_Gold.Text, T_Supp_USD.Text, T_Supp_LBP.Text, T_C_CR.Text, T_C_DR.Text, T_S_CR.Text, T_S_DR.Text, T_S_CR_GOLD.Text, T_S_DR_Gold.Text}
        For k As Integer = 0 To stat_values.Length - 1
            cmd.Parameters.AddWithValue("@V" & k, stat_values(k))
        Next
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        'inserting the GP,SO,PV
        Dim x As Integer = 0
        If DG_Client_PV.RowCount - 1 > x Then x = DG_Client_PV.RowCount - 1
        If DG_Gold_Purchases.RowCount - 1 > x Then x = DG_Gold_Purchases.RowCount - 1
        If DG_Maintenance_Special_Orders.RowCount - 1 > x Then x = DG_Maintenance_Special_Orders.RowCount - 1


        Dim i As Integer = 0
        ' With a single grid row, an 'N/A' row with zero values is written so the report table is
        ' not empty. The Do loop below tests its condition only after a pass, so it still runs at
        ' least once; the Catch ends it if a cell read fails.
        If DG_Gold_Purchases.RowCount = 1 Then
            'No Sales were made
            sql = "insert into Z_stats_GP (GP_Stock_Type, GP_Weight, GP_Buying_Price, GP_Revenue_Gold) 
                    values ( 'N/A','0','0','0')"
            cmd = New SqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If
        Try
            Do
                ' Rows 0 through RowCount - 2 are copied, matching the rows that
                ' Load_Gold_Purchase summed. Each row gets its own command and its own connection
                ' open and close.
                sql = "insert into Z_stats_GP (GP_Stock_Type, GP_Weight, GP_Buying_Price, GP_Revenue_Gold) values ( @Stock_Type,@Weight,@Buying_Price,@Revenue)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Stock_Type", DG_Gold_Purchases.Item(0, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Weight", DG_Gold_Purchases.Item(1, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Buying_Price", DG_Gold_Purchases.Item(2, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Revenue", DG_Gold_Purchases.Item(3, i).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i = i + 1
            Loop Until i = DG_Gold_Purchases.RowCount - 1

        Catch
        End Try

        i = 0
        Try
            If DG_Client_PV.RowCount = 1 Then
                sql = "insert into Z_stats_CPV (CPV_Type, CPV_Amount_USD,CPV_Amount_LBP) values ( 'N/A','0','0')"
                cmd = New SqlCommand(sql, con)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
            Do
                ' The same copy pattern for the client payment vouchers: an N/A row when the grid
                ' has one row, then rows 0 through RowCount - 2, in the grid's column order of
                ' type, USD and LBP.
                sql = "insert into Z_stats_CPV (CPV_Type, CPV_Amount_USD,CPV_Amount_LBP) values ( @Type,@Amount_USD,@Amount_LBP)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Type", DG_Client_PV.Item(0, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Amount_USD", DG_Client_PV.Item(1, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Amount_LBP", DG_Client_PV.Item(2, i).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i = i + 1
            Loop Until i = DG_Client_PV.RowCount - 1

        Catch
        End Try
        i = 0
        Try
            If DG_Maintenance_Special_Orders.RowCount = 1 Then
                sql = "insert into Z_stats_Orders (Order_Selling, Order_Cost_Price,Order_Revenue,Order_Type) 
                    values ( 'N/A','0','0','0')"
                cmd = New SqlCommand(sql, con)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
            Do
                ' The columns are taken in the grid's order: selling, cost, revenue, then Type at
                ' index 3, which is written to Order_Type.
                sql = "insert into Z_stats_Orders (Order_Selling, Order_Cost_Price,Order_Revenue,Order_Type) values ( @Selling,@Cost_Price,@Revenue,@Type)"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Selling", DG_Maintenance_Special_Orders.Item(0, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Cost_Price", DG_Maintenance_Special_Orders.Item(1, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Revenue", DG_Maintenance_Special_Orders.Item(2, i).Value.ToString)
                cmd.Parameters.AddWithValue("@Type", DG_Maintenance_Special_Orders.Item(3, i).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                i = i + 1
            Loop Until i = DG_Maintenance_Special_Orders.RowCount - 1

        Catch
        End Try
        ' In end-of-day mode the SMS is sent before the print form opens, and this form closes
        ' itself. Execution then still reaches the final Show below, as it does in the normal
        ' case.
        If Receiver = "EndDay" Then
            Send_SMS()
            Try
                Frm_Print_Stats.Receiver = "EndDay"
                Frm_Print_Stats.Show()
            Catch
            End Try
            Me.Close()

        End If

        Frm_Print_Stats.Show()

    End Sub
    Public Sub Send_SMS()
        Dim BSMS_ID As String
        Dim res As String
        ' The message text is built from the "Branch" appSettings value, the after-returns sales
        ' and the overall revenue, all taken as displayed. A search must have run first or these
        ' boxes may be empty.
        Dim msg As String = Configuration.ConfigurationSettings.AppSettings.Get("Branch") & " Branch Report" & vbCrLf & "Total Sales for the day:$" & T_Sales_After_Returns.Text & vbCrLf & "Overall Revenue:$" & T_OverAll_Revenue.Text
        Dim App_Name As String = "SolvatorRep"

        sql = " select max(Bulk_ID) from Bulk_SMS_Details "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dtBSMS As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dtBSMS)
        con.Close()
        DG_Temp.DataSource = dtBSMS
        ' The next bulk id is the largest Bulk_ID plus one, so 41 becomes 42. An empty table gives
        ' NULL, which reads as "", and the id then starts at "1". Every message in this run shares
        ' that single id.
        BSMS_ID = DG_Temp(0, 0).Value.ToString
        If BSMS_ID = "" Then
            BSMS_ID = "1"
        Else
            BSMS_ID = CInt(BSMS_ID) + 1
        End If
        ' Only numbers longer than 8 characters are selected, and each one gets the same message.
        sql = "Select Mobile from Email_Library where len(mobile)>8"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable()
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        Dim j As Integer = 0
        ' The loop tests its condition only after a pass, so it runs once even with no numbers.
        ' Reading row 0 then throws inside the Try and is ignored, and the loop exits once j is 1.
        ' A failed send for one number does not stop the others, and res is not checked.
        Do

            Try
                res = Cls_Send_SMS_Broadnet.FnSendSMSType3(BSMS_ID, dt.Rows(j).ItemArray(0).ToString, msg, App_Name)

            Catch
            End Try

            j = j + 1
        Loop While j < dt.Rows.Count
    End Sub

End Class
