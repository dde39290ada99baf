' Sets up a gold purchase-order form: it loads settings, reserves a new order number by inserting
' a placeholder Purchase_Order row, and fills the colour, size and category lists from setup
' tables. Picking a category looks up its ID and prefix, opens the detail panel and proposes the
' next stock reference for that prefix. Key-press handlers limit what can be typed into the combo
' boxes and numeric fields. All database work goes through the shared con, cmd, adp and sql
' fields, and each query opens and closes con itself. Closing is blocked until the grid has been
' saved or holds no entered row.
Partial Public Class Frm_Operations_PO_Gold_Silver
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operations_PO_Gold_Silver_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is allowed when Save_Flag is "1" or DG has a row count of 1. Any other row count
        ' shows the message and cancels the close.
        If Save_Flag = "1" Then
        Else
            If DG.RowCount = 1 Then
            Else
                MsgBox("You need to save before closing", MsgBoxStyle.Information, "")
                e.Cancel = True
            End If
        End If
        ' The serial port is closed in every case, and any error from closing it is ignored.
        Try
            comPort1.Close()
        Catch

        End Try
    End Sub

    Private Sub Frm_Operations_PO_Gold_Silver_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Connection String
        con = New SqlClient.SqlConnection
        ' The connection string is read from the first appSettings entry by position, not by key,
        ' so the order of the config entries matters.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Get(0)


        PO_Directory = System.Configuration.ConfigurationManager.AppSettings.Get("PO_Directory")
        Monture_Directory = System.Configuration.ConfigurationManager.AppSettings.Get("Monture_Directory")

        'Labor Price
        Labor_Multiplier = System.Configuration.ConfigurationManager.AppSettings.Get("Gold Purchase Labor Multiplier")
        Labor_Additional = System.Configuration.ConfigurationManager.AppSettings.Get("Gold Purchase Labor Additional")

        'Default Stock Type Name
        CB_Stock_Type.Text = System.Configuration.ConfigurationManager.AppSettings.Get("Default Stock Type PO Gold")
        L_Equivalent_Gold.Text = "Equivalent 995 (g)"

        ' A missing key returns Nothing, which VB treats as equal to "" here, so both missing and
        ' blank settings fall back to a multiplier of 1 and an addition of 0.
        If Labor_Multiplier = "" Then
            Labor_Multiplier = "1"
        End If
        If Labor_Additional = "" Then
            Labor_Additional = "0"
        End If

        Certificate_Flag = "0"
        Entry_Date = Now()
        ' Save_Flag starts at "0" because the order is not saved yet. Load_PO_Number below already
        ' writes a Purchase_Order row for it.
        Save_Flag = "0"
        'généré le numéro de ref 
        Load_PO_Number()
        load_drop_down_lists()

        ' The comparison is exact, so only the text True ticks the box. Any other value, including
        ' a missing key, clears it.
        If System.Configuration.ConfigurationManager.AppSettings.Get("PO Cost To Supplier") = "True" Then
            CB_Add_Cost_To_Supplier.Checked = True
        Else
            CB_Add_Cost_To_Supplier.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Takes the highest PO_ID among rows that are not deleted, adds one, and inserts a
    ''' Purchase_Order row with that ID and the type Gold Monture to reserve the number. For
    ''' example, a maximum of 250 gives 251.
    ''' </summary>
    Public Sub Load_PO_Number()


        Try
            sql = " select Max(PO_ID) FROM Purchase_Order where delete_flag='0' "
            cmd = New SqlClient.SqlCommand(sql, con)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt3 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt3)
            con.Close()
            DG_Temp.DataSource = dt3
            ' With no rows, MAX returns NULL and the cell text is empty, so CInt throws and the
            ' catch falls back to 101.
            T_PO_ID.Text = CInt(DG_Temp.Item(0, 0).Value.ToString) + 1
        Catch es As Exception
            T_PO_ID.Text = "101"
            con.Close()
        End Try

        ' This insert is outside any Try, so a database error here goes up to the caller, which is
        ' the form's Load handler.
        sql = "Insert into Purchase_Order (PO_ID,Entry_Date,PO_Type,Modified_By,Delete_Flag)" & _
        " Values (@PO_ID,@Entry_Date,'Gold Monture',@Modified_By,'0')"
        cmd = New SqlClient.SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@PO_ID", T_PO_ID.Text)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        cmd.ExecuteNonQuery()

        con.Close()

    End Sub
    ''' <summary>
    ''' Fills three combo boxes in turn, each from one ordered setup query. DG_Temp is used as a
    ''' staging grid and is rebound to each result.
    ''' </summary>
    Public Sub load_drop_down_lists()

        'Color
        CB_COLOR.Items.Clear()
        sql = " select Item_Color FROM Setup_Color  Order by Item_Color asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG_Temp.DataSource = dt
        Dim a As Integer
        a = 0
        ' Rows are read until the index reaches Rows.Count - 1. An error while reading a cell is
        ' swallowed, leaving whatever items were already added.
        Try
            Do
                CB_COLOR.Items.Add(DG_Temp.Item(0, a).Value.ToString)
                a = a + 1
            Loop Until a = DG_Temp.Rows.Count - 1
        Catch es As Exception

        End Try


        'Size
        CB_SIZE.Items.Clear()
        sql = " select Item_Size FROM Setup_Size  Order by Item_Size asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt1)
        con.Close()
        DG_Temp.DataSource = dt1
        Dim b As Integer
        b = 0
        Try
            Do
                CB_SIZE.Items.Add(DG_Temp.Item(0, b).Value.ToString)
                b = b + 1
            Loop Until b = DG_Temp.Rows.Count - 1
        Catch es As Exception

        End Try


        'Category
        CB_Category.Items.Clear()
        ' Only categories whose delete_Flag is '0' are listed, while colours and sizes are listed
        ' in full.
        sql = " select Category FROM Setup_Category where delete_Flag='0' Order by Category asc "
        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt2 As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt2)
        con.Close()
        DG_Temp.DataSource = dt2
        Dim c As Integer
        c = 0
        Try
            Do
                CB_Category.Items.Add(DG_Temp.Item(0, c).Value.ToString)
                c = c + 1
            Loop Until c = DG_Temp.Rows.Count - 1
        Catch es As Exception

        End Try


    End Sub
    Private Sub CB_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Category.KeyPress
        ' Character code 39 is the apostrophe, and typing it is blocked in this box.
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub CB_Stock_Type_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_Stock_Type.KeyPress
        ' Every key except backspace is rejected, so the stock type can only be erased, not typed.
        If Asc(e.KeyChar) <> Keys.Back Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub CB_SIZE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_SIZE.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If

    End Sub

    Private Sub T_Weight_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Weight.KeyPress
        ' Allows digits, backspace and a decimal point. A second point is rejected once the text
        ' already contains one.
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

    Private Sub CB_COLOR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CB_COLOR.KeyPress
        If Asc(e.KeyChar) = 39 Then
            e.Handled = True
        Else
            e.Handled = False
        End If
    End Sub

    Private Sub T_Labor_Cost_Price_Usd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Cost_Price_Usd.KeyPress
        ' Same rule as the weight field, plus code 45, the minus sign, which is accepted at any
        ' position.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then
                If T_Labor_Cost_Price_Usd.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                Else

                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Labor_Selling_Price_USD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Labor_Selling_Price_USD.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Or Asc(e.KeyChar) = 45 Then
            If e.KeyChar = "." Then
                If T_Labor_Selling_Price_USD.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' When wired to a control, this lets only backspace through.
    ''' </summary>
    Private Sub CB_Status_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub B_Upload_Image_Click(sender As Object, e As EventArgs) Handles B_Upload_Image.Click
        OpenFileDialog1.ShowDialog()
        OpenFileDialog1.Filter = "Image (*.*) |*.*"

        ' If the image fails to load, the picture stays unchanged, but Directory and File_Name
        ' already hold the dialog's values.
        Try
            Directory = OpenFileDialog1.FileName
            File_Name = OpenFileDialog1.SafeFileName
            PB_Gallery1.BackgroundImage = Image.FromFile(Directory)
            PB_Gallery1.BackgroundImageLayout = ImageLayout.Stretch
        Catch
        End Try

    End Sub
    Private Sub CB_Category_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB_Category.SelectedIndexChanged
        Trigger_Category()
    End Sub
    ''' <summary>
    ''' Looks up the chosen category's ID and prefix, resets the stock flags, shows the detail
    ''' fields and proposes the next reference number for that prefix.
    ''' </summary>
    Public Sub Trigger_Category()

        If CB_Category.Text <> "" Then
            Try
                ' Closes con in case an earlier call left it open, because the Open below would
                ' fail on an open connection.
                con.Close()
            Catch
            End Try

            sql = " Select ID,Prefix FROM Setup_Category 
                where Category =@Category and delete_flag ='0'  "
            cmd = New SqlClient.SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", CB_Category.Text)
            adp = New SqlClient.SqlDataAdapter(cmd)
            Dim dt2 As New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt2)
            con.Close()
            ' Rows(0) assumes the category exists and is not deleted. With no match, this throws
            ' outside any Try.
            CT_ID = dt2.Rows(0).ItemArray(0).ToString
            Prefix = dt2.Rows(0).ItemArray(1).ToString
            T_Description.Text = CB_Category.Text
            Existing_Barcode = "0"
            ' The reference is made read-only because it is generated from the prefix rather than
            ' typed.
            T_Ref_Number.ReadOnly = True
            Other_Stock = "0"
            L_Selling_Price.Text = "FIXED LABOR SELLING PRICE"
            L_Cost.Text = "FIXED LABOR COST PRICE"

            P_Details.Enabled = True
            L_Stock_Type.Visible = True
            CB_Stock_Type.Visible = True
            L_Selling_Price.Visible = True
            T_Ref_Number.Visible = True
            L_Reference.Visible = True
            T_Weight.Visible = True
            L_Weight.Visible = True
            T_Loss_Percentage.Visible = True
            L_Loss.Visible = True
            T_Labor_Cost_Price_Usd.Visible = True
            L_CostPrice.Visible = True
            T_Labor_Selling_Price_USD.Visible = True
            L_SellingPrice.Visible = True

            Try
                sql = " select Max(Ref) FROM Stock where Prefix=@Prefix "
                cmd = New SqlClient.SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Prefix", Prefix)
                adp = New SqlClient.SqlDataAdapter(cmd)
                Dim dt6 As New DataTable
                con.Open()
                adp.SelectCommand.ExecuteNonQuery()
                adp.Fill(dt6)
                con.Close()
                ' This is the highest Ref for the prefix plus one. With no stock for the prefix,
                ' MAX is NULL, CInt fails, and the catch sets 101.
                T_Ref_Number.Text = CInt(dt6.Rows(0).ItemArray(0)) + 1
            Catch es As Exception
                T_Ref_Number.Text = "101"
                con.Close()
            End Try
            ' For example, with the prefix AB and a highest Ref of 57, the label reads AB58.
            L_Reference.Text = Prefix + T_Ref_Number.Text

            T_Weight.Focus()


        End If
    End Sub
End Class
