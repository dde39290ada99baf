' Records the return of items from one sold order against a SQL Server database and posts the
' refund to the client's account. On load, an Order_Return header is inserted with return number 0
' and stamped with Save_Date. Each item the user then picks from the order's unreturned lines does
' four things: it adds stock back, writes a Stock_trace row, adds an Order_Return_Details row
' under that same Save_Date, and lowers the order line's remaining quantity. A save button then
' numbers the header and lines, writes a client statement credit and lowers the client balance,
' and may fill report staging tables. All methods share one connection and the sql, cmd and adp
' fields, opening and closing the connection around each statement.
Imports System.Data.SqlClient
Imports System.Diagnostics.Eventing.Reader
Imports System.Drawing.Printing
Imports System.Configuration


Public Class Frm_Operations_Return
    'Variables for connections.

    Dim sql As String
    ''' <summary>
    ''' Each statement opens and closes this connection on its own, with no transaction, so an
    ''' exception partway through a multi-step method leaves the statements already run committed.
    ''' </summary>
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    ''' <summary>
    ''' cmd and adp are replaced by each query. Add_Parameter always adds to whatever cmd holds when
    ''' it is called, so a new SqlCommand must be assigned before its parameters are added.
    ''' </summary>
    Dim adp As SqlDataAdapter


    ''' <summary>
    ''' Stays 0 until Save_Return runs or print mode is loaded. While it is 0 and the return grid
    ''' holds lines, FormClosing refuses to close.
    ''' </summary>
    Dim save As Integer
    ''' <summary>
    ''' Set to 1 just before a save or print button closes the form, so FormClosing skips both of
    ''' its prompts.
    ''' </summary>
    Dim Skip_Close_Confirmation As Integer
    Dim currencies As List(Of CurrencyInfo) = New List(Of CurrencyInfo)
    ''' <summary>
    ''' Check_Trigger and Check_Stop_Discount hold "0" or "1". They keep the discount box and the
    ''' new-price box from rewriting each other: the box the user last typed into decides which
    ''' TextChanged handler does the math.
    ''' </summary>
    Dim Check_Trigger As String
    Dim Check_Stop_Discount As String

    ''' <summary>
    ''' Mini statement totals, kept as text. They are added through implicit numeric conversion and
    ''' then replaced by their Standard-formatted text.
    ''' </summary>
    Dim Total_Debit As String
    Dim Total_Credit As String
    Dim Total_Balance As String

    ''' <summary>
    ''' Qty is the quantity being returned or cancelled. Qty_Stock is reused for the remaining
    ''' quantity less that request.
    ''' </summary>
    Dim Qty As String
    Dim Qty_Stock As String

    ''' <summary>
    ''' Total_Price is shared by two paths. Return_Showroom and Return_Safe set it to price times
    ''' quantity, and a click on a return line sets it to that line's total as the base for the
    ''' discount panel, so whichever ran last decides what the discount formulas use.
    ''' </summary>
    Dim Total_Price As String
    Dim Item_Discount As String
    Dim Final_Price As String

    ''' <summary>
    ''' O_ID and Entry_Date are read but never assigned in this class. They must hold the original
    ''' order's id and entry date before Load runs, because load_Order_Charge_Details filters
    ''' Order_Details by both.
    ''' </summary>
    Public O_ID As String
    ''' <summary>
    ''' Save_Return sets Balance_After, and Print_Client_Statement_Today prints it as the account
    ''' balance, so that print only shows the right figure after a save.
    ''' </summary>
    Public Balance_Before As String
    Public Balance_After As String
    ''' <summary>
    ''' Never assigned in this class. It is the client key for the statement credit, the balance
    ''' update and the mini statement.
    ''' </summary>
    Public Client_ID As String
    ''' <summary>
    ''' Save_Return fills this with the new number. Print_Return sends it as O_ID.
    ''' </summary>
    Public Return_Number As String
    Public Entry_Date As String
    ''' <summary>
    ''' Weight_Gold and Stock_Type come from the selected order line, or from Order_Details on
    ''' cancel. Stock_Type decides whether the stock weight is adjusted as well as the quantity.
    ''' </summary>
    Public Weight_Gold As String
    Public Stock_Type As String


    ''' <summary>
    ''' Key that ties the Order_Return header to its detail rows: every insert, load, sum and save
    ''' here matches on Entry_Date equal to this text. It is Now converted to a string at load, or
    ''' Entry_Date in print mode.
    ''' </summary>
    Dim Save_Date As String
    Public Currency As String
    Public Equivalent_LBP As String
    ''' <summary>
    ''' Mode switch that is read but never set here. "PRINT" shows a saved return; any other value
    ''' starts a new one.
    ''' </summary>
    Public Receiver As String
    Public Email As String
    ''' <summary>
    ''' These fields hold a snapshot of the stock row, read after its quantity and weight have
    ''' changed, and copied into each Stock_trace insert.
    ''' </summary>
    Dim Ref_Number As String
    Dim Weight_returned As String
    Dim Qty_Returned As String
    Dim Description As String
    Dim Category As String
    Dim Sub_Category As String
    Dim Qty_S As String
    Dim Qty_B As String
    Dim Weight As String
    Dim Weight_B As String
    ''' <summary>
    ''' An Integer filled from grid or table values by implicit conversion, so a non-numeric id
    ''' throws before the stock update runs.
    ''' </summary>
    Private Stock_ID As Integer


    ''' <summary>
    ''' Return_ID is the Order_Return_Details row to soft-delete on cancel. OD_ID is the
    ''' Order_Details line whose remaining quantity gets the cancelled amount back.
    ''' </summary>
    Dim Return_ID As String
    Dim OD_ID As String

    'Adds a query parameter to the current command, an empty value stands for Nothing
    Private Sub Add_Parameter(Name As String, Value As Object)
        ' AddWithValue takes the SQL type from the value. Strings go as text for the server to
        ' convert, while Date and Decimal values keep their types.
        cmd.Parameters.AddWithValue(Name, If(Value, ""))
    End Sub

    ''' <summary>
    ''' The first prompt runs only when Skip_Close_Confirmation is not 1. Answering No always
    ''' cancels the close; answering Yes cancels while save is 0 and the grid row count is anything
    ''' but 1.
    ''' </summary>
    Private Sub Frm_Operations_Return_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing


        If Skip_Close_Confirmation <> 1 Then
            If MessageBox.Show("Are you Sure you want to Close?", "Close Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' A row count of 1 is the grid holding only its trailing entry row, so a return
                ' with no lines may close unsaved.
                If save = 0 And DG_Return_Details.RowCount <> 1 Then
                    MsgBox("You need to save before closing", MsgBoxStyle.Information, "")
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
            End If
        End If


        ' Asked only when the form does close. Answering Yes also closes Frm_Main, with
        ' Switch_User_Flag set to 1 and the login fields cleared.
        If Skip_Close_Confirmation <> 1 And Not e.Cancel Then
            If MessageBox.Show("Do you want to switch off the user?", "Exit Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                Frm_Main.Switch_User_Flag = 1
                Frm_Login.T_USER.Text = ""
                Frm_Login.t_password.Text = ""
                Frm_Login.T_Code.Text = ""
                Frm_Main.Close()
            End If
        End If


    End Sub
#Region "Manager Clearance"

    ''' <summary>
    ''' Shows the access card box, emptied and focused, while the tick is on, and hides it
    ''' otherwise. Load calls this with Nothing arguments only to match visibility to the current
    ''' tick.
    ''' </summary>
    Private Sub CB_Manager_Clearance_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Manager_Clearance.CheckedChanged
        If CB_Manager_Clearance.Checked = True Then
            L_Access_Card.Visible = True
            T_Access_Card.Visible = True
            T_Access_Card.Clear()
            T_Access_Card.Focus()

        Else
            L_Access_Card.Visible = False
            T_Access_Card.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Blocks the apostrophe, character 39. On Enter it runs the manager check on the code typed so
    ''' far.
    ''' </summary>
    Private Sub T_Access_Card_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Access_Card.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
        If Asc(e.KeyChar) = Keys.Enter Then
            Check_Manager_Access()

        End If
    End Sub
    ''' <summary>
    ''' Looks up users by Code twice: a count, then the full row. Exactly one match is required, so
    ''' zero or several matches both give the invalid code message. The third column of the matched
    ''' row decides access: 1 or 2 enables B_Cancel and hides the clearance controls, 0 refuses, and
    ''' any other value changes nothing.
    ''' </summary>
    Sub Check_Manager_Access()
        sql = " select count(User_Name) from users where Code =@Code"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Code", T_Access_Card.Text)
        adp = New SqlDataAdapter(cmd)
        Dim Checking_Access_Card As New DataTable
        con.Open()
        ' Each select in this form runs once through ExecuteNonQuery and again through Fill; only
        ' the rows from Fill are used.
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Checking_Access_Card)
        con.Close()
        ' Results are read back through the DG_TEMP grid by column and row index, so every such
        ' read depends on the select list's column order.
        DG_TEMP.DataSource = Checking_Access_Card
        Dim Access_Card_Found As Integer
        Access_Card_Found = DG_TEMP(0, 0).Value

        ' if the access card is valid 
        If Access_Card_Found = 1 Then
            'Check if it is manager
            sql = " select * from users where Code =@Code"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Code", T_Access_Card.Text)
            adp = New SqlDataAdapter(cmd)
            Dim Checking_Access_Card_Right As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Checking_Access_Card_Right)
            con.Close()
            DG_TEMP.DataSource = Checking_Access_Card_Right
            ' The string "1" in the next test is converted for the numeric comparison, so stored
            ' values 1 and 2 both pass.
            Dim Access_Card_Right As Integer = DG_TEMP(2, 0).Value
            'if Access Card  is Most senior or Admin Result is 1
            If Access_Card_Right = 2 Or Access_Card_Right = "1" Then
                L_Access_Card.Visible = False
                T_Access_Card.Visible = False
                ' Unticking fires CB_Manager_Clearance_CheckedChanged, which keeps the card
                ' controls hidden.
                CB_Manager_Clearance.Checked = False
                B_Cancel.Enabled = True

                ' if Access Card  is Junior no result ie 0 
            ElseIf Access_Card_Right = 0 Then
                MsgBox("Access is allowed for managers only", MsgBoxStyle.Information, "")
                T_Access_Card.Clear()
            End If

            ' if Access Card  is invalid
        Else
            MsgBox("Invalid Access Code", MsgBoxStyle.Information, "")
            T_Access_Card.Clear()
        End If



    End Sub

#End Region


    ''' <summary>
    ''' Users whose T_Access_Right is "2" get B_Cancel and no clearance panel. All others must pass
    ''' Check_Manager_Access before they can cancel a line.
    ''' </summary>
    Private Sub Frm_Operations_Return_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection
        ' Get(0) takes the first appSettings entry by position, not by key, so the order of
        ' entries in the config decides which database is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

        Skip_Close_Confirmation = 0
        currencies.Add(New CurrencyInfo(CurrencyInfo.Currencies.USD))


        'Hide Cancel Return button if the user is data entry
        If Frm_Login.T_Access_Right.Text = "2" Then
            B_Cancel.Enabled = True
            P_Manager.Visible = False
        Else
            B_Cancel.Enabled = False
            P_Manager.Visible = True
            CB_Manager_Clearance_CheckedChanged(Nothing, Nothing)
        End If


        save = 0

        ' "PRINT" mode only displays an existing return, the one whose Entry_Date the opener set. No
        ' header is inserted, and save is set to 1 so closing does not demand a save.
        If Receiver <> "PRINT" Then
            ' Now is stored as text here. Every later query sends this same string, so the header
            ' and its lines match on it exactly.
            Save_Date = Now
            'insert in sql the empty pre-entry with today's date to inject items in it
            sql = " Insert Into Order_Return ( Return_number,Invoice_number,Entry_Date,Employee) values ('0',@Invoice_Number,@Entry_Date ,@Employee)"

            ' Return_number '0' marks a header with no number yet; Save_Return later replaces it
            ' by matching Entry_Date.
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Invoice_Number", T_Invoice_Number.Text)
            Add_Parameter("@Entry_Date", Save_Date)
            Add_Parameter("@Employee", Frm_Login.T_USER.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            ' Lists the original order's lines that still have quantity left to return.
            load_Order_Charge_Details()
        Else
            ' The main button is relabelled; in this mode clicking it fills the receipt tables
            ' instead of saving.
            B_Save_Mini_Statement.Text = "Print Invoice Return"
            save = 1
            Save_Date = Entry_Date
            load_Order_Return_Details()
            Load_Return_Sum()
        End If

    End Sub

    ''' <summary>
    ''' Combines the order's gold and plain lines with UNION ALL. A gold line's cost is (Cost_price
    ''' + Cost_Price_Gram) times Weight_Gold, e.g. (50 + 10) × 3 = 180; a plain line takes
    ''' Cost_price as it is. Only lines with Qty_R above 0 and delete_flag '0' are listed, so a line
    ''' drops out once its whole quantity has been returned.
    ''' </summary>
    Sub load_Order_Charge_Details()

        sql = " select ID,Ref_Number as [Barcode],Description as [ITEM],Price ,Qty_R as [QTY Remaining],Qty as [QTY Original],TOTAL_PRICE as [TOTAL PRICE],Item_Discount,Final_Price,Stock_ID,Stock_Type,Weight_Gold,((Cost_price + Cost_Price_Gram) * Weight_Gold) as [Cost Price] FROM Order_Details where Entry_Date=@Entry_Date and O_ID=@O_ID and Qty_R >0 and delete_flag ='0' and Stock_Type='GOLD STOCK' UNION ALL  select ID,Ref_Number as [Barcode],Description as [ITEM],Price ,Qty_R as [QTY Remaining],Qty as [QTY Original],TOTAL_PRICE as [TOTAL PRICE],Item_Discount,Final_Price,Stock_ID,Stock_Type,Weight_Gold,Cost_price FROM Order_Details where Entry_Date=@Entry_Date and O_ID=@O_ID  and Qty_R >0 and delete_flag ='0' and Stock_Type='STOCK' "

        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Entry_Date", Entry_Date)
        Add_Parameter("@O_ID", O_ID)
        adp = New SqlDataAdapter(cmd)
        Dim check As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(check)
        con.Close()
        DG_Buffer.DataSource = check
        ' Grid column indexes run one past the select list's positions: index 1 is ID, 4 Price, 5
        ' QTY Remaining, 8 Item_Discount, 10 Stock_ID, 11 Stock_Type, 12 Weight_Gold and 13 Cost
        ' Price. The return methods read cells by these indexes.
        DG_Buffer.Columns(1).Visible = False
        DG_Buffer.Columns(10).Visible = False
        DG_Buffer.Columns(11).Visible = False


    End Sub
    ''' <summary>
    ''' Lists this return's live lines, those under Save_Date with delete_Flag '0', oldest first.
    ''' </summary>
    Sub load_Order_Return_Details()


        sql = " select ID,DESCRIPTION,PRICE,Qty,TOTAL_PRICE,ITEM_DISCOUNT ,FINAL_PRICE,OD_ID  from Order_Return_Details  where Entry_Date =@Entry_Date and delete_Flag='0'  order by ID asc"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Entry_Date", Save_Date)
        adp = New SqlDataAdapter(cmd)
        Dim check As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(check)
        con.Close()
        DG_Return_Details.DataSource = check
        ' The grid has one more column than the select, so index 1 is the line ID, 8 is OD_ID, and
        ' indexes 2 to 7 run from DESCRIPTION to FINAL_PRICE.
        DG_Return_Details.Columns(1).Visible = False
        DG_Return_Details.Columns(8).Visible = False


    End Sub


    ''' <summary>
    ''' Sums final_price over the live lines and rounds to two places, so 359.996 shows as 360. With
    ''' no live lines the sum is NULL, its empty text fails CDbl, the error is swallowed, and
    ''' T_Total keeps its previous value.
    ''' </summary>
    Sub Load_Return_Sum()

        Try
            sql = " select sum(final_price)  from Order_Return_Details where Entry_Date =@Entry_Date and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Entry_Date", Save_Date)
            adp = New SqlDataAdapter(cmd)
            Dim Total_DG_Temp As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Total_DG_Temp)
            con.Close()
            DG_TEMP.DataSource = Total_DG_Temp
            T_Total.Text = DG_TEMP(0, 0).Value.ToString
            T_Total.Text = Math.Round(CDbl(T_Total.Text), 2)
        Catch
        End Try

    End Sub

    Private Sub B_CLOSE_Click(sender As Object, e As EventArgs) Handles B_CLOSE.Click
        Me.Close()
    End Sub

    Private Sub T_Discount_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub

    ''' <summary>
    ''' A click on the trailing entry row does nothing. The path is chosen by comparing the
    ''' connection string with the "Return To Safe" setting: equal means Return_Safe, anything else
    ''' means Return_Showroom.
    ''' </summary>
    Private Sub DG_Buffer_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Buffer.CellContentClick
        ' If no row is selected, SelectedRows(0) throws.
        If DG_Buffer.SelectedRows(0).Index <> DG_Buffer.RowCount - 1 Then

            'if the connection string is to the safe then the return is to the safe and not to showroom
            If con.ConnectionString = ConfigurationManager.AppSettings.Get("Return To Safe") = True Then
                Return_Safe()
            Else
                Return_Showroom()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Adds one return line for the selected order line. In order, it checks the quantity, adds it
    ''' back to stock (and gold weight), logs a Stock_trace row, inserts the Order_Return_Details
    ''' row and lowers the order line's Qty_r, then reloads both grids and the total. In print mode
    ''' only the reload runs.
    ''' </summary>
    Sub Return_Showroom()

        ' An empty quantity box means one item.
        If T_Item_Qty.Text = "" Then
            T_Item_Qty.Text = "1"
        End If

        If T_Item_Qty.Text = "" Then
            MsgBox("Return Qty is Mandatory", MsgBoxStyle.Information, "")
        Else


            'Save if this is not a return for printing purposes(stock quantity is not altered)
            If Receiver <> "PRINT" Then

                'put the value of the qty given into qty returned field as it is the return variable used later
                Qty = T_Item_Qty.Text

                ' check if the qty  to be returned is  larger than the original qty or not


                Qty_Stock = DG_Buffer(5, DG_Buffer.SelectedRows(0).Index).Value.ToString
                ' The request is checked against the quantity not yet returned (grid column 5),
                ' not the original sold quantity. With 3 remaining, a request of 2 leaves 1 and
                ' passes; a request of 4 gives -1 and is refused: nothing is written.
                Qty_Stock = Qty_Stock - Qty

                If Qty_Stock >= 0 Then
                    ' Grid indexes 10, 11 and 12 give the line's Stock_ID, Stock_Type and
                    ' Weight_Gold.
                    Stock_ID = DG_Buffer(10, DG_Buffer.SelectedRows(0).Index).Value.ToString
                    Stock_Type = DG_Buffer(11, DG_Buffer.SelectedRows(0).Index).Value.ToString
                    Weight_Gold = DG_Buffer(12, DG_Buffer.SelectedRows(0).Index).Value.ToString

                    'Update the stock table with the new quantity
                    sql = "Select qty,Weight_Gold from stock where id=@Stock_ID"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter("@Stock_ID", Stock_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim Temp_table = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Temp_table)
                    con.Close()
                    Me.DG_TEMP.DataSource = Temp_table

                    Dim New_Qty As String
                    New_Qty = DG_TEMP(0, 0).Value.ToString
                    ' Adds the returned count to the stock row's current quantity: 4 in stock and
                    ' 2 returned writes 6. CInt rounds a fractional entry to a whole number, with
                    ' halves going to even, so 2.5 adds 2.
                    New_Qty = CInt(New_Qty) + CInt(Qty)

                    sql = " Update Stock set Qty = @Qty where ID = @Stock_ID"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter("@Qty", New_Qty)
                    Add_Parameter("@Stock_ID", Stock_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    'if the returned item is a gold item , update the weight back in the stock table
                    If Stock_Type = "GOLD STOCK" Then
                        Dim New_Weight_Gold As String
                        ' DG_TEMP still holds the stock row read above, so its column 1 is the
                        ' current stock weight. It must be read before the trace select rebinds
                        ' DG_TEMP. The line's Weight_Gold is added, so 20 in stock and 3.5 on the
                        ' line give 23.5.
                        New_Weight_Gold = CDbl(Weight_Gold) + CDbl(DG_TEMP(1, 0).Value.ToString)

                        sql = "Update Stock set Weight_Gold = @Weight_Gold  where ID =@Stock_ID"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Weight_Gold", New_Weight_Gold)
                        Add_Parameter("@Stock_ID", Stock_ID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                        'Insert into Stock trace returned qty
                        sql = " Select description,sc.Category,SSC.Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B,Ref_Number From Stock S, Setup_Category SC, Setup_Sub_Category SSC  where SSC.ID=S.Sub_Category and SC.ID=S.C_ID and S.ID=@Stock_ID"
                        ' The stock row is read again after the updates, so the trace records
                        ' quantity and weights as they stand after this return.
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Stock_ID", Stock_ID)
                        adp = New SqlDataAdapter(cmd)
                        Dim Temp_table_4 = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(Temp_table_4)
                        con.Close()
                        Me.DG_TEMP.DataSource = Temp_table_4
                        Description = DG_TEMP(0, 0).Value.ToString
                        Category = DG_TEMP(1, 0).Value.ToString
                        Sub_Category = DG_TEMP(2, 0).Value.ToString
                        Qty_S = DG_TEMP(3, 0).Value.ToString
                        Qty_B = DG_TEMP(4, 0).Value.ToString
                        Weight = DG_TEMP(5, 0).Value.ToString
                        Weight_B = DG_TEMP(6, 0).Value.ToString
                        Ref_Number = DG_TEMP(7, 0).Value.ToString

                        ' QTY is written as '1' and Stock_Type as 'STOCK' whatever was returned;
                        ' Source 'RETURNS' tags the row.
                        sql = "Insert into Stock_trace(Stock_Type,Ref_Number,Description,Category,Sub_Category,QTY,QTY_B,Last_Modified,Last_Modified_by, Weight_Gold, Weight_Gold_B,Weight_Diamond,Source,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  ('STOCK',@Ref_Number,@Description,@Category,@Sub_Category,'1','0',@Last_Modified,@Last_Modified_By ,@Weight_Gold,'0','0','RETURNS',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Ref_Number", Ref_Number)
                        Add_Parameter("@Description", Description)
                        Add_Parameter("@Category", Category)
                        Add_Parameter("@Sub_Category", Sub_Category)
                        Add_Parameter("@Last_Modified", CStr(Now))
                        Add_Parameter("@Last_Modified_By", Frm_Login.T_USER.Text.ToUpper)
                        Add_Parameter("@Weight_Gold", Weight_Gold)
                        Add_Parameter("@Qty_Stock", Qty_S)
                        Add_Parameter("@Qty_B_Stock", Qty_B)
                        Add_Parameter("@Weight_Gold_Stock", Weight)
                        Add_Parameter("@Weight_Gold_B_Stock", Weight_B)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    Else
                        'Insert into Stock trace returned qty
                        sql = " Select description,sc.Category,SSC.Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B,Ref_Number From Stock S, Setup_Category SC, Setup_Sub_Category SSC  where SSC.ID=S.Sub_Category and SC.ID=S.C_ID and S.ID=@Stock_ID"
                        ' Plain stock skips the weight update but logs the same trace row.
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Stock_ID", Stock_ID)
                        adp = New SqlDataAdapter(cmd)
                        Dim Temp_table_4 = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(Temp_table_4)
                        con.Close()
                        Me.DG_TEMP.DataSource = Temp_table_4
                        Description = DG_TEMP(0, 0).Value.ToString
                        Category = DG_TEMP(1, 0).Value.ToString
                        Sub_Category = DG_TEMP(2, 0).Value.ToString
                        Qty_S = DG_TEMP(3, 0).Value.ToString
                        Qty_B = DG_TEMP(4, 0).Value.ToString
                        Weight = DG_TEMP(5, 0).Value.ToString
                        Weight_B = DG_TEMP(6, 0).Value.ToString
                        Ref_Number = DG_TEMP(7, 0).Value.ToString


                        sql = "Insert into Stock_trace(Stock_Type,Ref_Number,Description,Category,Sub_Category,QTY,QTY_B,Last_Modified,Last_Modified_by, Weight_Gold, Weight_Gold_B,Weight_Diamond,Source,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  ('STOCK',@Ref_Number,@Description,@Category,@Sub_Category,'1','0',@Last_Modified,@Last_Modified_By ,@Weight_Gold,'0','0','RETURNS',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Ref_Number", Ref_Number)
                        Add_Parameter("@Description", Description)
                        Add_Parameter("@Category", Category)
                        Add_Parameter("@Sub_Category", Sub_Category)
                        Add_Parameter("@Last_Modified", CStr(Now))
                        Add_Parameter("@Last_Modified_By", Frm_Login.T_USER.Text.ToUpper)
                        Add_Parameter("@Weight_Gold", Weight_Gold)
                        Add_Parameter("@Qty_Stock", Qty_S)
                        Add_Parameter("@Qty_B_Stock", Qty_B)
                        Add_Parameter("@Weight_Gold_Stock", Weight)
                        Add_Parameter("@Weight_Gold_B_Stock", Weight_B)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    End If



                ' The line total is the unit price (index 4) times the quantity, and the discount
                ' is a percentage. Price 200, quantity 2 and discount 10 give 400 - 400 × 0.01 ×
                ' 10 = 360.
                Total_Price = DG_Buffer(4, DG_Buffer.SelectedRows(0).Index).Value.ToString * Qty
                Item_Discount = DG_Buffer(8, DG_Buffer.SelectedRows(0).Index).Value.ToString
                Final_Price = Total_Price - (Total_Price * 0.01 * Item_Discount)

                ' The order line ID kept in T_ID is stored as OD_ID. A later cancel uses it to
                ' find the line and give its quantity back.
                T_ID.Text = DG_Buffer(1, DG_Buffer.SelectedRows(0).Index).Value.ToString

                Dim Cost_Stock_Price As String
                ' Index 13 is the cost worked out in load_Order_Charge_Details. It is stored as
                ' Total_Cost as read, not scaled by the quantity.
                Cost_Stock_Price = DG_Buffer(13, DG_Buffer.SelectedRows(0).Index).Value.ToString

                sql = " Insert Into Order_Return_Details ( Delete_Flag,Return_Number,Invoice_number,Entry_Date,Description,Price,Qty,Total_Price,Item_Discount,Final_Price,Total_Cost,Stock_ID,Employee,od_id) values ('0','0',@Invoice_Number,@Entry_Date,@Description,@Price, @Qty,@Total_Price,@Item_Discount,@Final_Price,@Total_Cost,@Stock_ID, @Employee,@OD_ID)"

                ' Inserted under Save_Date with Return_Number '0' and Delete_Flag '0'; Save_Return
                ' numbers it later.
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Invoice_Number", T_Invoice_Number.Text)
                Add_Parameter("@Entry_Date", Save_Date)
                Add_Parameter("@Description", DG_Buffer(3, DG_Buffer.SelectedRows(0).Index).Value.ToString)
                Add_Parameter("@Price", DG_Buffer(4, DG_Buffer.SelectedRows(0).Index).Value.ToString)
                Add_Parameter("@Qty", Qty)
                Add_Parameter("@Total_Price", Total_Price)
                Add_Parameter("@Item_Discount", Item_Discount)
                Add_Parameter("@Final_Price", Final_Price)
                Add_Parameter("@Total_Cost", Cost_Stock_Price)
                Add_Parameter("@Stock_ID", CStr(Stock_ID))
                Add_Parameter("@Employee", Frm_Login.T_USER.Text)
                Add_Parameter("@OD_ID", T_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                'update the order details qty_r
                sql = " Update Order_Details set Qty_r = Qty_r -@Qty where  id =@ID"
                ' Lowering Qty_r here is what the next remaining-quantity check and the charge
                ' grid see: 3 remaining less 2 returned leaves 1.
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Qty", Qty)
                Add_Parameter("@ID", T_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                Else
                    MsgBox("Requested Qty can't be refunded, check if the Qty is greater than the qty sold", MsgBoxStyle.Information, "")
                End If
            End If

            'Clear the quantity field
            T_Item_Qty.Clear()
            ' This reset and the reloads run on both the accepted and the refused path, so the box
            ' is emptied even when a request is refused.
            T_Item_Qty.Focus()
            'refresh the returned items from ordered details not yet returned  and refresh the invoice details as well 

            load_Order_Charge_Details()
            load_Order_Return_Details()
            Load_Return_Sum()

        End If


    End Sub
    ''' <summary>
    ''' Runs the same steps, in the same order and against the same tables with Source 'RETURNS', as
    ''' Return_Showroom. It is chosen when the connection string equals the "Return To Safe"
    ''' setting.
    ''' </summary>
    Sub Return_Safe()


        If T_Item_Qty.Text = "" Then
            T_Item_Qty.Text = "1"
        End If

        If T_Item_Qty.Text = "" Then
            MsgBox("Return Qty is Mandatory", MsgBoxStyle.Information, "")
        Else

            'Save if this is not a return for printing purposes(stock quantity is not altered)
            If Receiver <> "PRINT" Then

                'put the value of the qty given into qty returned field as it is the return variable used later
                Qty = T_Item_Qty.Text

                ' check if the qty  to be returned is  larger than the original qty or not


                Qty_Stock = DG_Buffer(5, DG_Buffer.SelectedRows(0).Index).Value.ToString
                Qty_Stock = Qty_Stock - Qty

                ' Same rule as Return_Showroom: the remaining quantity less the request must not
                ' go below 0, or nothing is written.
                If Qty_Stock >= 0 Then
                    Stock_ID = DG_Buffer(10, DG_Buffer.SelectedRows(0).Index).Value.ToString
                    Stock_Type = DG_Buffer(11, DG_Buffer.SelectedRows(0).Index).Value.ToString
                    Weight_Gold = DG_Buffer(12, DG_Buffer.SelectedRows(0).Index).Value.ToString

                    'Update the stock table with the new quantity
                    sql = "Select qty,Weight_Gold from stock where id=@Stock_ID"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter("@Stock_ID", Stock_ID)
                    adp = New SqlDataAdapter(cmd)
                    Dim Temp_table = New DataTable
                    con.Open()
                    adp.SelectCommand.ExecuteNonQuery()
                    adp.Fill(Temp_table)
                    con.Close()
                    Me.DG_TEMP.DataSource = Temp_table

                    Dim New_Qty As String
                    New_Qty = DG_TEMP(0, 0).Value.ToString
                    ' Current stock quantity plus the returned count, converted with CInt.
                    New_Qty = CInt(New_Qty) + CInt(Qty)

                    sql = " Update Stock set Qty = @Qty where ID = @Stock_ID"
                    cmd = New SqlCommand(sql, con)
                    Add_Parameter("@Qty", New_Qty)
                    Add_Parameter("@Stock_ID", Stock_ID)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    'if the returned item is a gold item , update the weight back in the stock table
                    If Stock_Type = "GOLD STOCK" Then
                        Dim New_Weight_Gold As String
                        ' Reads the current weight from DG_TEMP before the trace select below
                        ' replaces its data source.
                        New_Weight_Gold = CDbl(Weight_Gold) + CDbl(DG_TEMP(1, 0).Value.ToString)

                        sql = "Update Stock set Weight_Gold = @Weight_Gold  where ID =@Stock_ID"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Weight_Gold", New_Weight_Gold)
                        Add_Parameter("@Stock_ID", Stock_ID)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()

                        'Insert into Stock trace returned qty
                        sql = " Select description,sc.Category,SSC.Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B,Ref_Number From Stock S, Setup_Category SC, Setup_Sub_Category SSC  where SSC.ID=S.Sub_Category and SC.ID=S.C_ID and S.ID=@Stock_ID"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Stock_ID", Stock_ID)
                        adp = New SqlDataAdapter(cmd)
                        Dim Temp_table_4 = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(Temp_table_4)
                        con.Close()
                        Me.DG_TEMP.DataSource = Temp_table_4
                        Description = DG_TEMP(0, 0).Value.ToString
                        Category = DG_TEMP(1, 0).Value.ToString
                        Sub_Category = DG_TEMP(2, 0).Value.ToString
                        Qty_S = DG_TEMP(3, 0).Value.ToString
                        Qty_B = DG_TEMP(4, 0).Value.ToString
                        Weight = DG_TEMP(5, 0).Value.ToString
                        Weight_B = DG_TEMP(6, 0).Value.ToString
                        Ref_Number = DG_TEMP(7, 0).Value.ToString

                        ' Logged after the updates, with the post-return stock snapshot.
                        sql = "Insert into Stock_trace(Stock_Type,Ref_Number,Description,Category,Sub_Category,QTY,QTY_B,Last_Modified,Last_Modified_by, Weight_Gold, Weight_Gold_B,Weight_Diamond,Source,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  ('STOCK',@Ref_Number,@Description,@Category,@Sub_Category,'1','0',@Last_Modified,@Last_Modified_By ,@Weight_Gold,'0','0','RETURNS',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Ref_Number", Ref_Number)
                        Add_Parameter("@Description", Description)
                        Add_Parameter("@Category", Category)
                        Add_Parameter("@Sub_Category", Sub_Category)
                        Add_Parameter("@Last_Modified", CStr(Now))
                        Add_Parameter("@Last_Modified_By", Frm_Login.T_USER.Text.ToUpper)
                        Add_Parameter("@Weight_Gold", Weight_Gold)
                        Add_Parameter("@Qty_Stock", Qty_S)
                        Add_Parameter("@Qty_B_Stock", Qty_B)
                        Add_Parameter("@Weight_Gold_Stock", Weight)
                        Add_Parameter("@Weight_Gold_B_Stock", Weight_B)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    Else
                        'Insert into Stock trace returned qty
                        sql = " Select description,sc.Category,SSC.Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B,Ref_Number From Stock S, Setup_Category SC, Setup_Sub_Category SSC  where SSC.ID=S.Sub_Category and SC.ID=S.C_ID and S.ID=@Stock_ID"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Stock_ID", Stock_ID)
                        adp = New SqlDataAdapter(cmd)
                        Dim Temp_table_4 = New DataTable
                        con.Open()
                        adp.SelectCommand.ExecuteNonQuery()
                        adp.Fill(Temp_table_4)
                        con.Close()
                        Me.DG_TEMP.DataSource = Temp_table_4
                        Description = DG_TEMP(0, 0).Value.ToString
                        Category = DG_TEMP(1, 0).Value.ToString
                        Sub_Category = DG_TEMP(2, 0).Value.ToString
                        Qty_S = DG_TEMP(3, 0).Value.ToString
                        Qty_B = DG_TEMP(4, 0).Value.ToString
                        Weight = DG_TEMP(5, 0).Value.ToString
                        Weight_B = DG_TEMP(6, 0).Value.ToString
                        Ref_Number = DG_TEMP(7, 0).Value.ToString


                        sql = "Insert into Stock_trace(Stock_Type,Ref_Number,Description,Category,Sub_Category,QTY,QTY_B,Last_Modified,Last_Modified_by, Weight_Gold, Weight_Gold_B,Weight_Diamond,Source,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  ('STOCK',@Ref_Number,@Description,@Category,@Sub_Category,'1','0',@Last_Modified,@Last_Modified_By ,@Weight_Gold,'0','0','RETURNS',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"
                        cmd = New SqlCommand(sql, con)
                        Add_Parameter("@Ref_Number", Ref_Number)
                        Add_Parameter("@Description", Description)
                        Add_Parameter("@Category", Category)
                        Add_Parameter("@Sub_Category", Sub_Category)
                        Add_Parameter("@Last_Modified", CStr(Now))
                        Add_Parameter("@Last_Modified_By", Frm_Login.T_USER.Text.ToUpper)
                        Add_Parameter("@Weight_Gold", Weight_Gold)
                        Add_Parameter("@Qty_Stock", Qty_S)
                        Add_Parameter("@Qty_B_Stock", Qty_B)
                        Add_Parameter("@Weight_Gold_Stock", Weight)
                        Add_Parameter("@Weight_Gold_B_Stock", Weight_B)
                        con.Open()
                        cmd.ExecuteNonQuery()
                        con.Close()
                    End If



                Total_Price = DG_Buffer(4, DG_Buffer.SelectedRows(0).Index).Value.ToString * Qty
                Item_Discount = DG_Buffer(8, DG_Buffer.SelectedRows(0).Index).Value.ToString
                ' Percentage discount on price times quantity, as in Return_Showroom.
                Final_Price = Total_Price - (Total_Price * 0.01 * Item_Discount)

                T_ID.Text = DG_Buffer(1, DG_Buffer.SelectedRows(0).Index).Value.ToString

                Dim Cost_Stock_Price As String
                Cost_Stock_Price = DG_Buffer(13, DG_Buffer.SelectedRows(0).Index).Value.ToString

                sql = " Insert Into Order_Return_Details ( Delete_Flag,Return_Number,Invoice_number,Entry_Date,Description,Price,Qty,Total_Price,Item_Discount,Final_Price,Total_Cost,Stock_ID,Employee,od_id) values ('0','0',@Invoice_Number,@Entry_Date,@Description,@Price, @Qty,@Total_Price,@Item_Discount,@Final_Price,@Total_Cost,@Stock_ID, @Employee,@OD_ID)"

                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Invoice_Number", T_Invoice_Number.Text)
                Add_Parameter("@Entry_Date", Save_Date)
                Add_Parameter("@Description", DG_Buffer(3, DG_Buffer.SelectedRows(0).Index).Value.ToString)
                Add_Parameter("@Price", DG_Buffer(4, DG_Buffer.SelectedRows(0).Index).Value.ToString)
                Add_Parameter("@Qty", Qty)
                Add_Parameter("@Total_Price", Total_Price)
                Add_Parameter("@Item_Discount", Item_Discount)
                Add_Parameter("@Final_Price", Final_Price)
                Add_Parameter("@Total_Cost", Cost_Stock_Price)
                Add_Parameter("@Stock_ID", CStr(Stock_ID))
                Add_Parameter("@Employee", Frm_Login.T_USER.Text)
                ' OD_ID links the return line to its order line for cancellation.
                Add_Parameter("@OD_ID", T_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                'update the order details qty_r
                sql = " Update Order_Details set Qty_r = Qty_r -@Qty where  id =@ID"
                cmd = New SqlCommand(sql, con)
                ' Takes the returned quantity off the order line's remaining quantity.
                Add_Parameter("@Qty", Qty)
                Add_Parameter("@ID", T_ID.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                Else
                    MsgBox("Requested Qty can't be refunded, check if the Qty is greater than the qty sold", MsgBoxStyle.Information, "")
                End If
            End If

            'Clear the quantity field
            T_Item_Qty.Clear()
            T_Item_Qty.Focus()
            'refresh the returned items from ordered details not yet returned  and refresh the invoice details as well 

            load_Order_Charge_Details()
            load_Order_Return_Details()
            Load_Return_Sum()

        End If
    End Sub
    ''' <summary>
    ''' In print mode it fills the receipt staging tables and closes. Otherwise, with at least one
    ''' return line, it hides the save buttons, saves, and offers the mini statement. The statement
    ''' comes after Save_Return because it prints the Balance_After set there.
    ''' </summary>
    Private Sub B_Save_Mini_Statement_Click(sender As Object, e As EventArgs) Handles B_Save_Mini_Statement.Click

        'if the this form was loaded for print, no need to insert anything, bring back the invoice printed
        If Receiver = "PRINT" Then
            Print_Return()
            Skip_Close_Confirmation = 1
            Me.Close()

        Else


            'Check if there were no items then no entry is expected
            If DG_Return_Details.RowCount = 1 Or DG_Return_Details.RowCount = 0 Then
                ' A row count of 1 is only the trailing entry row; 0 covers a grid with no rows at
                ' all.
                MsgBox("There are no Returned items!", MsgBoxStyle.Information, "")
            Else
                'Hide Button to avoid operator error (multiple clicks)
                B_Save.Visible = False
                ' All three save buttons run Save_Return, and a second run would take another
                ' return number and credit the client again.
                B_Save_Mini_Statement.Visible = False
                B_Save_Sales_Order.Visible = False


                'Save Details 
                Save_Return()
                save = 1
                Dim MyValue As Object
                ' vbDefaultButton2 makes No the default, so pressing Enter skips printing.
                MyValue = MsgBox("Do you want to print a mini statement?", vbYesNo + vbCritical + vbDefaultButton2, "Press Yes to Print !")

                'If Yes Generate a mini statement
                If MyValue = MsgBoxResult.Yes Then
                    Print_Client_Statement_Today()

                End If
                Skip_Close_Confirmation = 1
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the Z_Statement and Z_Statement_DETAILS staging tables from today's statement
    ''' entries for the client, then sends them to the cashier printer. Both tables are truncated
    ''' first, so they only ever hold the latest run.
    ''' </summary>
    Sub Print_Client_Statement_Today()


        sql = " select  Entry_date ,Reference,R_ID as [REF#],DEBIT,CREDIT,BALANCE_BEFORE,BALANCE_AFTER  from CLIENT_STATEMENT where  c_id =@C_ID and Entry_DATE between @Date_From and @Date_To ORDER BY ID ASC "

        cmd = New SqlCommand(sql, con)
        Add_Parameter("@C_ID", Client_ID)
        ' The day bounds are sent as dates, not text. Entries after 11:59:59 PM fall outside the
        ' range.
        Add_Parameter("@Date_From", Today)
        Add_Parameter("@Date_To", Today.AddDays(1).AddSeconds(-1))
        adp = New SqlDataAdapter(cmd)
        Dim check As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(check)
        con.Close()
        DG_TEMP.DataSource = check

        Total_Debit = "0"
        Total_Credit = "0"
        Total_Balance = "0"

        Try
            ' Debit and credit are summed over every grid row. If a value fails to convert, the
            ' loop stops there and the totals keep what was added so far.
            For Row = 0 To DG_TEMP.Rows.Count - 1
                Total_Debit = CDbl(Total_Debit) + CDbl(DG_TEMP(3, Row).Value.ToString)
                Total_Credit = CDbl(Total_Credit) + CDbl(DG_TEMP(4, Row).Value.ToString)
                DG_TEMP.Rows(Row).DefaultCellStyle.BackColor = Color.White
                DG_TEMP.Rows(Row).Height = 29
                DG_TEMP.Rows(Row).DefaultCellStyle.ForeColor = Color.Black
            Next
        Catch
        End Try

        ' Balance is debit less credit: 500 and 360 give 140.
        Total_Balance = Total_Debit - Total_Credit


        ' Standard format adds group separators and two decimals, so under a culture that uses
        ' comma and point, 1234.5 becomes 1,234.50.
        Total_Balance = Format(Total_Balance, "Standard")
        Total_Debit = Format(Total_Debit, "Standard")
        Total_Credit = Format(Total_Credit, "Standard")

        'clears the print summary
        sql = " Truncate table Z_Statement "
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'clears the print summary details
        sql = " Truncate table Z_Statement_DETAILS "
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'insert into summary the fetched details
        sql = "insert into Z_Statement (C_ID,Client_ID,NAME,Account_Balance,Balance,date_from,date_to) values (@C_ID,@C_ID,@Name
                ,@Account_Balance,@Balance,@Today,@Today)"
        ' C_ID and Client_ID both receive Client_ID, and date_from and date_to both receive
        ' today's date as text.
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@C_ID", Client_ID)
        Add_Parameter("@Name", T_Client.Text)
        ' The account balance is the Balance_After worked out by Save_Return, not a fresh read
        ' from clients.
        Add_Parameter("@Account_Balance", Balance_After)
        Add_Parameter("@Balance", Total_Balance)
        Add_Parameter("@Today", CStr(Today))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        'insert into details the fetched details

        For I = 0 To DG_TEMP.Rows.Count - 2
            ' The loop stops one short of the row count, so it leaves out the grid's last row.
            Dim Debit As String
            Debit = DG_TEMP(3, I).Value.ToString

            Dim Credit As String
            Credit = DG_TEMP(4, I).Value.ToString
            ' A zero debit or credit is blanked so the statement shows an empty cell rather than
            ' 0.00.
            If Debit = "0" Then Debit = ""
            If Credit = "0" Then Credit = ""
            Debit = Format(Debit, "Standard")
            Credit = Format(Credit, "Standard")

            sql = "insert into Z_Statement_DETAILS (Entry_Date,INV_REC,Debit,Credit,balance_before,balance_after) values (@Entry_Date, @INV_REC,@Debit,@Credit,@Balance_Before,@Balance_After)"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Entry_Date", DG_TEMP(0, I).Value.ToString.ToUpper)
            ' INV_REC joins Reference and R_ID, e.g. INV RETURN / 58.
            Add_Parameter("@INV_REC", DG_TEMP(1, I).Value.ToString.ToUpper & " / " & DG_TEMP(2, I).Value.ToString.ToUpper)
            Add_Parameter("@Debit", Debit)
            Add_Parameter("@Credit", Credit)
            Add_Parameter("@Balance_Before", DG_TEMP(5, I).Value.ToString.ToUpper)
            Add_Parameter("@Balance_After", Format(DG_TEMP(6, I).Value.ToString, "Standard"))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

        Next

        ' The report query cross-joins the one summary row with every detail row.
        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Statement,Z_Statement_DETAILS ", "Account_Statement", "CR_Client_Mini_Statement.rpt", Frm_Main.Printer_Cashier)


    End Sub


    ''' <summary>
    ''' Finalises the return in a fixed order. It takes the next return number, stamps it on the
    ''' header and on every line sharing Save_Date, credits the client statement, and lowers the
    ''' client's balance by T_Total.
    ''' </summary>
    Sub Save_Return()

        'get the max id of the order
        sql = " select max(Return_number)  from Order_Return "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim Max_Return_Number_table As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Max_Return_Number_table)
        con.Close()
        DG_TEMP.DataSource = Max_Return_Number_table
        ' With no returns the max is NULL and its text is empty, so the code starts from 1 and the
        ' first number issued is 2. A max of 57 gives 58.
        Return_Number = DG_TEMP(0, 0).Value.ToString
        'just in case the the sales_number is empty then set it to 1 before adding 1 o it
        If Return_Number = "" Then
            Return_Number = "1"
        End If
        'add 1 to the max id of the order sales number
        Return_Number = CInt(Return_Number) + 1

        ' The header is found by Save_Date alone; the client and total are written here, not at
        ' load.
        sql = "Update Order_Return set Return_number=@Return_Number,Modified_By=@Modified_By,Total=@Total,C_ID=@C_ID where Entry_Date=@Entry_Date"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Return_Number", Return_Number)
        Add_Parameter("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        Add_Parameter("@Total", T_Total.Text)
        Add_Parameter("@C_ID", Client_ID)
        Add_Parameter("@Entry_Date", Save_Date)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Matches every line under Save_Date, including those cancelled with Delete_Flag '1'.
        sql = "Update Order_Return_Details set Return_number=@Return_Number where Entry_Date=@Entry_Date"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Return_Number", Return_Number)
        Add_Parameter("@Entry_Date", Save_Date)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'get the client balance before the operation
        sql = "Select account_balance from clients where id=@C_ID"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@C_ID", Client_ID)
        adp = New SqlDataAdapter(cmd)
        Dim Balance_table As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Balance_table)
        con.Close()
        DG_TEMP.DataSource = Balance_table
        Balance_Before = DG_TEMP(0, 0).Value.ToString
        ' Balance after is balance before less the return total: 1000 less 360 gives 640.
        Balance_After = Balance_Before - T_Total.Text

        'insert the new client statement
        sql = " Insert Into Client_Statement ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,C_ID,R_ID,Priority) values (@Entry_Date,'0',@Credit,@Balance_Before,@Balance_After,'INV RETURN',@C_ID,@R_ID,'5')"
        ' Booked as a credit with Reference 'INV RETURN', R_ID set to the new number, and Priority
        ' '5'.
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Entry_Date", CStr(Now))
        Add_Parameter("@Credit", T_Total.Text)
        Add_Parameter("@Balance_Before", Balance_Before)
        Add_Parameter("@Balance_After", Balance_After)
        Add_Parameter("@C_ID", Client_ID)
        Add_Parameter("@R_ID", Return_Number)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'Update the client information 
        sql = " Update Clients Set Last_Transaction =@Last_Transaction ,  Account_Balance = Account_Balance -@Total where ID=@C_ID"
        ' The server lowers the balance from its current value rather than setting it to
        ' Balance_After, so a change made since the read above still counts.
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Last_Transaction", CStr(Now))
        ' CDec sends the total as a decimal rather than as text.
        Add_Parameter("@Total", CDec(T_Total.Text))
        Add_Parameter("@C_ID", Client_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        save = 1
    End Sub
    ''' <summary>
    ''' Truncates Z_Receipt and Z_Receipt_Details, then fills them with one header row and one row
    ''' per return line. This method prints nothing itself.
    ''' </summary>
    Sub Print_Return()
        'to avoid duplication , truncate z_receipt before insert
        sql = "truncate table Z_Receipt"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        'to avoid duplication , truncate z_ is before insert
        sql = "truncate table Z_Receipt_Details"
        cmd = New SqlCommand(sql, con)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Dim Total_In_LBP As String
        ' The LBP total is T_Total times Frm_Main.LBP_RATE_SELL: 20 at a rate of 1000 gives 20000.
        Total_In_LBP = T_Total.Text * Frm_Main.LBP_RATE_SELL

        'insert into receipt table
        sql = "Insert into Z_Receipt (O_ID,Entry_Date,Total,I_ID,Client,Total_LBP) values  (@O_ID,@Entry_Date,@Total,@I_ID,@Client,@Total_LBP)"
        cmd = New SqlCommand(sql, con)
        ' O_ID receives Return_Number. In print mode Save_Return has not run, so this is whatever
        ' value the field already held.
        Add_Parameter("@O_ID", Return_Number)
        Add_Parameter("@Entry_Date", Save_Date)
        Add_Parameter("@Total", T_Total.Text)
        Add_Parameter("@I_ID", T_Invoice_Number.Text)
        Add_Parameter("@Client", T_Client.Text)
        Add_Parameter("@Total_LBP", Total_In_LBP)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()


        Try

            ' The loop stops before the grid's last row. Any failure ends it silently and keeps
            ' the rows already inserted.
            For Row_2 = 0 To DG_Return_Details.Rows.Count - 2
                'remove the .00 from the prices for print purposes
                Dim Line_Price As String
                ' Removes every ".00" in the text: "150.00" becomes "150", while "12.50" stays as
                ' it is.
                Line_Price = DG_Return_Details(3, Row_2).Value.ToString.Replace(".00", "")
                Dim Line_Total As String
                Line_Total = DG_Return_Details(5, Row_2).Value.ToString.Replace(".00", "")
                Dim Line_Final As String
                Line_Final = DG_Return_Details(7, Row_2).Value.ToString.Replace(".00", "")


                sql = "insert into Z_Receipt_Details ( DESCRIPTION,PRICE,Qty,TOTAL_PRICE,ITEM_DISCOUNT ,FINAL_PRICE) values  (@Description,@Price,@Qty,@Total_Price,@Item_Discount,@Final_Price)"
                cmd = New SqlCommand(sql, con)
                Add_Parameter("@Description", DG_Return_Details(2, Row_2).Value.ToString)
                Add_Parameter("@Price", Line_Price)
                Add_Parameter("@Qty", DG_Return_Details(4, Row_2).Value.ToString)
                Add_Parameter("@Total_Price", Line_Total)
                Add_Parameter("@Item_Discount", DG_Return_Details(6, Row_2).Value.ToString)
                Add_Parameter("@Final_Price", Line_Final)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Next
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Accepts digits, Backspace and a single decimal point; a second point is refused once the
    ''' text already holds one.
    ''' </summary>
    Private Sub T_Item_Qty_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Qty.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Item_Qty.Text.IndexOf(".") > -1 Then e.Handled = True
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Blocks typing, so T_Total changes only through Load_Return_Sum or code.
    ''' </summary>
    Private Sub T_Total_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Total.KeyPress
        e.Handled = True
    End Sub

    Private Sub T_Subtotal_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.Handled = True
    End Sub


    ''' <summary>
    ''' Opens the price panel for a live return line and loads its total, discount and final price.
    ''' Setting the two boxes fires their TextChanged handlers with whatever flags the last typing
    ''' left.
    ''' </summary>
    Private Sub DG_Return_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Return_Details.CellContentClick

        If DG_Return_Details.SelectedRows(0).Index <> DG_Return_Details.RowCount - 1 Then

            Dim ID As String
            ID = DG_Return_Details(1, DG_Return_Details.SelectedRows(0).Index).Value.ToString
            P_Discount.Visible = True

            ' Total_Price becomes this line's total, the base for both discount formulas below.
            Total_Price = DG_Return_Details(5, DG_Return_Details.SelectedRows(0).Index).Value.ToString
            T_Item_Discount.Text = DG_Return_Details(6, DG_Return_Details.SelectedRows(0).Index).Value.ToString
            T_New_Price.Text = DG_Return_Details(7, DG_Return_Details.SelectedRows(0).Index).Value.ToString
        End If
    End Sub
#Region "Return New Prices"
    ''' <summary>
    ''' Backspace passes with the flags unchanged. A digit is accepted only if the text it would
    ''' produce, with any selection replaced, is at most 100: with "10" and the caret at the end,
    ''' "0" gives 100 and passes while "5" gives 105 and is refused. Any other key, the decimal
    ''' point included, is refused.
    ''' </summary>
    Private Sub T_Item_Discount_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Item_Discount.KeyPress
        If e.KeyChar = Chr(8) Then Return
        If Char.IsNumber(e.KeyChar) Then
            'if Price does not exceed 100 % then allow else dont 
            If T_Item_Discount.Text.Remove(T_Item_Discount.SelectionStart, T_Item_Discount.SelectionLength).Insert(T_Item_Discount.SelectionStart, e.KeyChar) <= 100 Then
                e.Handled = False
                ' Typing into the discount lets T_Item_Discount_TextChanged drive the new price.
                Check_Stop_Discount = "0"
            Else
                e.Handled = True
            End If

        Else

            ' Else Not a number so do not allow
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the new price from the discount only while Check_Stop_Discount is "0": a total of
    ''' 400 with 25 gives 300. If the text fails to convert, as with an emptied box, the new price
    ''' is set to T_Total's text.
    ''' </summary>
    Private Sub T_Item_Discount_TextChanged(sender As Object, e As EventArgs) Handles T_Item_Discount.TextChanged
        Try
            If Check_Stop_Discount = "0" Then
                T_New_Price.Text = Total_Price - (Total_Price * 0.01 * T_Item_Discount.Text)
            End If
        Catch
            T_New_Price.Text = T_Total.Text
        End Try
    End Sub

    Private Sub T_New_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_New_Price.KeyPress

        ' Only digits and Backspace reach the accept branch, so a decimal point cannot be typed
        ' into the new price.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Then

            'If the field is changing trigger the auto change of the other price
            Check_Stop_Discount = "1"

            'Check if the new price is fully changed , your the partially deleted numbers 
            'Check for the dot to not trigger the Textchanged event as it will give an error

            If Asc(e.KeyChar) = 46 Then
                Check_Trigger = "0"
            Else

                ' Check_Trigger "1" lets T_New_Price_TextChanged recompute the discount, and
                ' Check_Stop_Discount "1" keeps that discount from rewriting the price in turn.
                Check_Trigger = "1"
            End If

            e.Handled = False

        Else

            ' Else Not a number so do not allow
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Works the discount back from the typed price. A total of 400 and a price of 300 give (400 -
    ''' 300) / (0.01 × 400) = 25, rounded to two places.
    ''' </summary>
    Private Sub T_New_Price_TextChanged(sender As Object, e As EventArgs) Handles T_New_Price.TextChanged

        Try
            If Check_Trigger = "1" Then

                'set the condition to avoid messing around 
                T_Item_Discount.Text = Math.Round((Total_Price - T_New_Price.Text) / (0.01 * Total_Price), 2)
                ' A zero Total_Price with a positive price divides to negative infinity, which is
                ' reset to 0; a conversion failure also gives 0.
                If T_Item_Discount.Text = "-Infinity" Then T_Item_Discount.Text = "0"
            End If
        Catch
            T_Item_Discount.Text = "0"
        End Try
    End Sub


    ''' <summary>
    ''' Passes "Return Diff Client" to Frm_LookUp as its Receiver and shows it.
    ''' </summary>
    Private Sub B_Load_Client_Click(sender As Object, e As EventArgs) Handles B_Load_Client.Click
        Frm_LookUp.Receiver = "Return Diff Client"
        Frm_LookUp.Show()
    End Sub

    Private Sub T_Client_TextChanged(sender As Object, e As EventArgs) Handles T_Client.TextChanged


    End Sub

    ''' <summary>
    ''' Saves, then opens Frm_Operations_Sales_Order as a new order for the same client, with the
    ''' return carried over as a negative gold purchase, and closes this form. In print mode it only
    ''' closes.
    ''' </summary>
    Private Sub B_Save_Sales_Order_Click(sender As Object, e As EventArgs) Handles B_Save_Sales_Order.Click

        If Receiver = "PRINT" Then
            Skip_Close_Confirmation = 1
            Me.Close()

        Else

            'Check if there were no items then no entry is expected
            If DG_Return_Details.RowCount = 1 Or DG_Return_Details.RowCount = 0 Then
                MsgBox("There are no Returned items!", MsgBoxStyle.Information, "")
            Else
                'Hide Button to avoid operator error (multiple clicks)
                B_Save.Visible = False
                B_Save_Mini_Statement.Visible = False
                B_Save_Sales_Order.Visible = False


                'Save Details 
                Save_Return()


                save = 1

                Skip_Close_Confirmation = 1
                Frm_Operations_Sales_Order.Skip = "999"

                Frm_Operations_Sales_Order.Receiver = "New Order"
                Frm_Operations_Sales_Order.C_ID = Client_ID
                Frm_Operations_Sales_Order.T_Client_Name.Text = T_Client.Text
                ' T_Total times -1: a return of 360 is passed as -360.
                Frm_Operations_Sales_Order.T_Gold_Purchase.Text = T_Total.Text * -1
                Frm_Operations_Sales_Order.L_Gold_Purchase.Text = "Order Return"
                Frm_Operations_Sales_Order.Order_Return_Flag = "1"
                Frm_Operations_Sales_Order.Show()


                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves, then opens the invoice lookup and closes this form; in print mode it only closes.
    ''' </summary>
    Private Sub B_Save_Click(sender As Object, e As EventArgs) Handles B_Save.Click


        If Receiver = "PRINT" Then
            Skip_Close_Confirmation = 1
            Me.Close()

        Else


            'Check if there were no items then no entry is expected
            If DG_Return_Details.RowCount = 1 Or DG_Return_Details.RowCount = 0 Then
                MsgBox("There are no Returned items!", MsgBoxStyle.Information, "")
            Else
                'Hide Button to avoid operator error (multiple clicks)
                B_Save.Visible = False
                B_Save_Mini_Statement.Visible = False
                B_Save_Sales_Order.Visible = False


                'Save Details 
                Save_Return()

                save = 1

                ' "RETURN" is handed to Frm_lookUp_Invoice as its receiver before it is shown.
                Frm_lookUp_Invoice.receiver = "RETURN"
                Frm_lookUp_Invoice.Show()

                Skip_Close_Confirmation = 1

                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a Yes, stores the panel's discount and new price on the selected return line, then
    ''' reloads the lines and the total. The panel is hidden whatever the answer, and the line's
    ''' Total_Price is left unchanged.
    ''' </summary>
    Private Sub B_Set_Price_Click(sender As Object, e As EventArgs) Handles B_Set_Price.Click

        Dim Response As Object
        Response = MsgBox("Are you sure you want to Update the Selected Entry ?", vbYesNo + vbCritical + vbDefaultButton2, "Confirm Update !")

        If Response = MsgBoxResult.Yes Then

            ' A new price of exactly "0" is saved as 0.01.
            If T_New_Price.Text = "0" Then
                T_New_Price.Text = "0.01"
            End If

            sql = " Update Order_return_Details set item_discount =@Item_Discount, final_price=@Final_Price where ID= @ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Item_Discount", T_Item_Discount.Text)
            Add_Parameter("@Final_Price", T_New_Price.Text)
            Add_Parameter("@ID", DG_Return_Details(1, DG_Return_Details.SelectedRows(0).Index).Value.ToString)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()


            load_Order_Return_Details()
            Load_Return_Sum()

        End If
        P_Discount.Visible = False
    End Sub

    ''' <summary>
    ''' B_Cancel is enabled only by Load for access right "2" or by a passed manager check. A click
    ''' ignores the trailing entry row and picks the safe or showroom path with the same connection
    ''' string test as the DG_Buffer click.
    ''' </summary>
    Private Sub B_Cancel_Click(sender As Object, e As EventArgs) Handles B_Cancel.Click
        If DG_Return_Details.SelectedRows(0).Index <> DG_Return_Details.RowCount - 1 Then
            If con.ConnectionString = ConfigurationManager.AppSettings.Get("Return To Safe") = True Then
                Cancel_Return_Safe()
            Else
                Cancel_Return_Showroom()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Undoes one return line in a fixed order. Stock quantity and gold weight go back down, a
    ''' 'CANCEL RETURNS' trace row is logged, and the line is soft-deleted. The order line's Qty_r
    ''' then goes back up, so the line reappears in the charge grid.
    ''' </summary>
    Sub Cancel_Return_Showroom()

        ' Grid index 1 is the return line ID, 8 its OD_ID, and 4 the quantity returned.
        Return_ID = DG_Return_Details(1, DG_Return_Details.SelectedRows(0).Index).Value.ToString
        OD_ID = DG_Return_Details(8, DG_Return_Details.SelectedRows(0).Index).Value.ToString
        Qty = DG_Return_Details(4, DG_Return_Details.SelectedRows(0).Index).Value.ToString

        sql = "select Stock_ID,Stock_Type,Weight_Gold,((Cost_price + Cost_Price_Gram) * Weight_Gold) as [Cost Price]  FROM Order_Details where id=@ID"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@ID", OD_ID)
        adp = New SqlDataAdapter(cmd)
        Dim Info_Returns_table As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Info_Returns_table)
        con.Close()

        ' Stock details come from the original order line, not from the return line. Rows(0)
        ' throws if that order line is not found, before anything is written.
        Stock_ID = Info_Returns_table.Rows(0).ItemArray(0)
        Stock_Type = Info_Returns_table.Rows(0).ItemArray(1)
        Weight_Gold = Info_Returns_table.Rows(0).ItemArray(2)
        'Update the stock table with the new quantity
        sql = "Select qty,Weight_Gold from stock where id=@Stock_ID"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Stock_ID", Stock_ID)
        adp = New SqlDataAdapter(cmd)
        Dim Temp_table = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Temp_table)
        con.Close()
        Me.DG_TEMP.DataSource = Temp_table

        Dim New_Qty As String
        New_Qty = DG_TEMP(0, 0).Value.ToString
        ' Takes the returned count back out: 6 in stock less 2 cancelled leaves 4.
        New_Qty = CInt(New_Qty) - CInt(Qty)

        sql = " Update Stock set Qty = @Qty where ID = @Stock_ID"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Qty", New_Qty)
        Add_Parameter("@Stock_ID", Stock_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        'if the returned item is a gold item , take the weight back out of the stock table
        If Stock_Type = "GOLD STOCK" Then
            Dim New_Weight_Gold As String
            ' Subtracts the order line's weight from the current stock weight read into DG_TEMP
            ' above: 23.5 less 3.5 leaves 20.
            New_Weight_Gold = DG_TEMP(1, 0).Value.ToString - Weight_Gold

            sql = "Update Stock set Weight_Gold = @Weight_Gold  where ID =@Stock_ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Weight_Gold", New_Weight_Gold)
            Add_Parameter("@Stock_ID", Stock_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            'Insert into Stock trace returned qty
            sql = " Select description,sc.Category,SSC.Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B,Ref_Number From Stock S, Setup_Category SC, Setup_Sub_Category SSC  where SSC.ID=S.Sub_Category and SC.ID=S.C_ID and S.ID=@Stock_ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Stock_ID", Stock_ID)
            adp = New SqlDataAdapter(cmd)
            Dim Temp_table_4 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Temp_table_4)
            con.Close()
            Me.DG_TEMP.DataSource = Temp_table_4
            Description = DG_TEMP(0, 0).Value.ToString
            Category = DG_TEMP(1, 0).Value.ToString
            Sub_Category = DG_TEMP(2, 0).Value.ToString
            Qty_S = DG_TEMP(3, 0).Value.ToString
            Qty_B = DG_TEMP(4, 0).Value.ToString
            Weight = DG_TEMP(5, 0).Value.ToString
            Weight_B = DG_TEMP(6, 0).Value.ToString
            Ref_Number = DG_TEMP(7, 0).Value.ToString

            ' The same trace layout as a return, but with Source 'CANCEL RETURNS'.
            sql = "Insert into Stock_trace(Stock_Type,Ref_Number,Description,Category,Sub_Category,QTY,QTY_B,Last_Modified,Last_Modified_by, Weight_Gold, Weight_Gold_B,Weight_Diamond,Source,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  ('STOCK',@Ref_Number,@Description,@Category,@Sub_Category,'1','0',@Last_Modified,@Last_Modified_By ,@Weight_Gold,'0','0','CANCEL RETURNS',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Ref_Number", Ref_Number)
            Add_Parameter("@Description", Description)
            Add_Parameter("@Category", Category)
            Add_Parameter("@Sub_Category", Sub_Category)
            Add_Parameter("@Last_Modified", CStr(Now))
            Add_Parameter("@Last_Modified_By", Frm_Login.T_USER.Text.ToUpper)
            Add_Parameter("@Weight_Gold", Weight_Gold)
            Add_Parameter("@Qty_Stock", Qty_S)
            Add_Parameter("@Qty_B_Stock", Qty_B)
            Add_Parameter("@Weight_Gold_Stock", Weight)
            Add_Parameter("@Weight_Gold_B_Stock", Weight_B)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            'Insert into Stock trace returned qty
            sql = " Select description,sc.Category,SSC.Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B,Ref_Number From Stock S, Setup_Category SC, Setup_Sub_Category SSC  where SSC.ID=S.Sub_Category and SC.ID=S.C_ID and S.ID=@Stock_ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Stock_ID", Stock_ID)
            adp = New SqlDataAdapter(cmd)
            Dim Temp_table_4 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Temp_table_4)
            con.Close()
            Me.DG_TEMP.DataSource = Temp_table_4
            Description = DG_TEMP(0, 0).Value.ToString
            Category = DG_TEMP(1, 0).Value.ToString
            Sub_Category = DG_TEMP(2, 0).Value.ToString
            Qty_S = DG_TEMP(3, 0).Value.ToString
            Qty_B = DG_TEMP(4, 0).Value.ToString
            Weight = DG_TEMP(5, 0).Value.ToString
            Weight_B = DG_TEMP(6, 0).Value.ToString
            Ref_Number = DG_TEMP(7, 0).Value.ToString


            sql = "Insert into Stock_trace(Stock_Type,Ref_Number,Description,Category,Sub_Category,QTY,QTY_B,Last_Modified,Last_Modified_by, Weight_Gold, Weight_Gold_B,Weight_Diamond,Source,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  ('STOCK',@Ref_Number,@Description,@Category,@Sub_Category,'1','0',@Last_Modified,@Last_Modified_By ,@Weight_Gold,'0','0','CANCEL RETURNS',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Ref_Number", Ref_Number)
            Add_Parameter("@Description", Description)
            Add_Parameter("@Category", Category)
            Add_Parameter("@Sub_Category", Sub_Category)
            Add_Parameter("@Last_Modified", CStr(Now))
            Add_Parameter("@Last_Modified_By", Frm_Login.T_USER.Text.ToUpper)
            Add_Parameter("@Weight_Gold", Weight_Gold)
            Add_Parameter("@Qty_Stock", Qty_S)
            Add_Parameter("@Qty_B_Stock", Qty_B)
            Add_Parameter("@Weight_Gold_Stock", Weight)
            Add_Parameter("@Weight_Gold_B_Stock", Weight_B)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        'delete the returen item
        sql = " Update Order_Return_Details set Delete_Flag='1', Delete_Date=@Delete_Date, Delete_User=@Delete_User  where  id =@ID"
        ' The line stays in the table but drops out of the grid and the total, which both filter
        ' on delete_Flag '0'.
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Delete_Date", CStr(Now))
        Add_Parameter("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
        Add_Parameter("@ID", Return_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' update the order details qty_r 
        sql = " Update Order_Details set Qty_r = Qty_r +@Qty where  id =@ID"
        ' Gives the quantity back to the order line: 1 remaining plus 2 cancelled makes 3
        ' available again.
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Qty", Qty)
        Add_Parameter("@ID", OD_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        load_Order_Charge_Details()
        load_Order_Return_Details()
        Load_Return_Sum()
    End Sub

    ''' <summary>
    ''' Performs the same reversal, in the same order and on the same tables, as
    ''' Cancel_Return_Showroom; it is chosen by the "Return To Safe" connection test.
    ''' </summary>
    Sub Cancel_Return_Safe()

        sql = " select ID,DESCRIPTION,PRICE,Qty,TOTAL_PRICE,ITEM_DISCOUNT ,FINAL_PRICE,OD_ID  from Order_Return_Details  where Entry_Date ='" + Save_Date + "'  order by ID asc"
        Return_ID = DG_Return_Details(1, DG_Return_Details.SelectedRows(0).Index).Value.ToString
        OD_ID = DG_Return_Details(8, DG_Return_Details.SelectedRows(0).Index).Value.ToString
        Qty = DG_Return_Details(4, DG_Return_Details.SelectedRows(0).Index).Value.ToString

        sql = "select Stock_ID,Stock_Type,Weight_Gold,((Cost_price + Cost_Price_Gram) * Weight_Gold) as [Cost Price]  FROM Order_Details where id=@ID"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@ID", OD_ID)
        adp = New SqlDataAdapter(cmd)
        Dim Info_Returns_table As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Info_Returns_table)
        con.Close()

        ' Stock_ID, Stock_Type and Weight_Gold are read from the order line found by OD_ID.
        Stock_ID = Info_Returns_table.Rows(0).ItemArray(0)
        Stock_Type = Info_Returns_table.Rows(0).ItemArray(1)
        Weight_Gold = Info_Returns_table.Rows(0).ItemArray(2)
        'Update the stock table with the new quantity
        sql = "Select qty,Weight_Gold from stock where id=@Stock_ID"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Stock_ID", Stock_ID)
        adp = New SqlDataAdapter(cmd)
        Dim Temp_table = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(Temp_table)
        con.Close()
        Me.DG_TEMP.DataSource = Temp_table

        Dim New_Qty As String
        New_Qty = DG_TEMP(0, 0).Value.ToString
        ' Stock quantity less the cancelled count.
        New_Qty = CInt(New_Qty) - CInt(Qty)

        sql = " Update Stock set Qty = @Qty where ID = @Stock_ID"
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Qty", New_Qty)
        Add_Parameter("@Stock_ID", Stock_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()
        'if the returned item is a gold item , take the weight back out of the stock table
        If Stock_Type = "GOLD STOCK" Then
            Dim New_Weight_Gold As String
            ' Current stock weight less the order line's weight.
            New_Weight_Gold = DG_TEMP(1, 0).Value.ToString - Weight_Gold

            sql = "Update Stock set Weight_Gold = @Weight_Gold  where ID =@Stock_ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Weight_Gold", New_Weight_Gold)
            Add_Parameter("@Stock_ID", Stock_ID)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()

            'Insert into Stock trace returned qty
            sql = " Select description,sc.Category,SSC.Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B,Ref_Number From Stock S, Setup_Category SC, Setup_Sub_Category SSC  where SSC.ID=S.Sub_Category and SC.ID=S.C_ID and S.ID=@Stock_ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Stock_ID", Stock_ID)
            adp = New SqlDataAdapter(cmd)
            Dim Temp_table_4 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Temp_table_4)
            con.Close()
            Me.DG_TEMP.DataSource = Temp_table_4
            Description = DG_TEMP(0, 0).Value.ToString
            Category = DG_TEMP(1, 0).Value.ToString
            Sub_Category = DG_TEMP(2, 0).Value.ToString
            Qty_S = DG_TEMP(3, 0).Value.ToString
            Qty_B = DG_TEMP(4, 0).Value.ToString
            Weight = DG_TEMP(5, 0).Value.ToString
            Weight_B = DG_TEMP(6, 0).Value.ToString
            Ref_Number = DG_TEMP(7, 0).Value.ToString

            ' Logged with the stock snapshot taken after the reversal.
            sql = "Insert into Stock_trace(Stock_Type,Ref_Number,Description,Category,Sub_Category,QTY,QTY_B,Last_Modified,Last_Modified_by, Weight_Gold, Weight_Gold_B,Weight_Diamond,Source,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  ('STOCK',@Ref_Number,@Description,@Category,@Sub_Category,'1','0',@Last_Modified,@Last_Modified_By ,@Weight_Gold,'0','0','CANCEL RETURNS',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Ref_Number", Ref_Number)
            Add_Parameter("@Description", Description)
            Add_Parameter("@Category", Category)
            Add_Parameter("@Sub_Category", Sub_Category)
            Add_Parameter("@Last_Modified", CStr(Now))
            Add_Parameter("@Last_Modified_By", Frm_Login.T_USER.Text.ToUpper)
            Add_Parameter("@Weight_Gold", Weight_Gold)
            Add_Parameter("@Qty_Stock", Qty_S)
            Add_Parameter("@Qty_B_Stock", Qty_B)
            Add_Parameter("@Weight_Gold_Stock", Weight)
            Add_Parameter("@Weight_Gold_B_Stock", Weight_B)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Else
            'Insert into Stock trace returned qty
            sql = " Select description,sc.Category,SSC.Sub_Category,Qty,Qty_B,Weight_Gold,Weight_Gold_B,Ref_Number From Stock S, Setup_Category SC, Setup_Sub_Category SSC  where SSC.ID=S.Sub_Category and SC.ID=S.C_ID and S.ID=@Stock_ID"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Stock_ID", Stock_ID)
            adp = New SqlDataAdapter(cmd)
            Dim Temp_table_4 = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(Temp_table_4)
            con.Close()
            Me.DG_TEMP.DataSource = Temp_table_4
            Description = DG_TEMP(0, 0).Value.ToString
            Category = DG_TEMP(1, 0).Value.ToString
            Sub_Category = DG_TEMP(2, 0).Value.ToString
            Qty_S = DG_TEMP(3, 0).Value.ToString
            Qty_B = DG_TEMP(4, 0).Value.ToString
            Weight = DG_TEMP(5, 0).Value.ToString
            Weight_B = DG_TEMP(6, 0).Value.ToString
            Ref_Number = DG_TEMP(7, 0).Value.ToString


            sql = "Insert into Stock_trace(Stock_Type,Ref_Number,Description,Category,Sub_Category,QTY,QTY_B,Last_Modified,Last_Modified_by, Weight_Gold, Weight_Gold_B,Weight_Diamond,Source,Qty_Stock, Qty_B_Stock, Weight_Gold_Stock, Weight_Gold_B_Stock) VALUES  ('STOCK',@Ref_Number,@Description,@Category,@Sub_Category,'1','0',@Last_Modified,@Last_Modified_By ,@Weight_Gold,'0','0','CANCEL RETURNS',@Qty_Stock,@Qty_B_Stock,@Weight_Gold_Stock,@Weight_Gold_B_Stock)"
            cmd = New SqlCommand(sql, con)
            Add_Parameter("@Ref_Number", Ref_Number)
            Add_Parameter("@Description", Description)
            Add_Parameter("@Category", Category)
            Add_Parameter("@Sub_Category", Sub_Category)
            Add_Parameter("@Last_Modified", CStr(Now))
            Add_Parameter("@Last_Modified_By", Frm_Login.T_USER.Text.ToUpper)
            Add_Parameter("@Weight_Gold", Weight_Gold)
            Add_Parameter("@Qty_Stock", Qty_S)
            Add_Parameter("@Qty_B_Stock", Qty_B)
            Add_Parameter("@Weight_Gold_Stock", Weight)
            Add_Parameter("@Weight_Gold_B_Stock", Weight_B)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        End If

        'delete the returen item
        sql = " Update Order_Return_Details set Delete_Flag='1', Delete_Date=@Delete_Date, Delete_User=@Delete_User  where  id =@ID"
        ' Soft-deletes the return line, recording who cancelled it and when.
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Delete_Date", CStr(Now))
        Add_Parameter("@Delete_User", Frm_Login.T_USER.Text.ToUpper)
        Add_Parameter("@ID", Return_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' update the order details qty_r 
        sql = " Update Order_Details set Qty_r = Qty_r +@Qty where  id =@ID"
        ' Restores the order line's remaining quantity by the cancelled amount.
        cmd = New SqlCommand(sql, con)
        Add_Parameter("@Qty", Qty)
        Add_Parameter("@ID", OD_ID)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' Reloads both grids and the total so they show the cancellation.
        load_Order_Charge_Details()
        load_Order_Return_Details()
        Load_Return_Sum()

    End Sub
#End Region
End Class
