' Lets a user view and record the currency, diamond and gold rates held in the Exchange_Rates
' table. On load the form builds a connection from the first appSettings entry, reads every row
' newest first into the hidden grid DG1, and copies row 0 into sixteen text boxes. Saving never
' updates an existing row: Button1 checks that every box is filled, then inserts a new row, which
' the next load picks up as the newest. Typing a gold ounce price recomputes the nine gold buying
' and selling boxes, and each numeric box filters keystrokes down to digits, backspace and one
' dot. Loading and saving share the connection, command and sql fields.
Imports System.Configuration

Public Class Frm_Setup_Exchange_Rates
    ''' <summary>
    ''' Holds whichever statement the last method built; load_Rates and Button1_Click each overwrite
    ''' it before use.
    ''' </summary>
    Dim sql As String

    ''' <summary>
    ''' Created once in the Load handler and reused by both loading and saving, so Button1_Click
    ''' relies on Load having run first.
    ''' </summary>
    Dim con As SqlClient.SqlConnection
    Dim cmd As SqlClient.SqlCommand
    Dim adp As SqlClient.SqlDataAdapter

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub Frm_Setup_Exchange_Rate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlClient.SqlConnection
        ' AppSettings.Get(0) picks the setting by position, not by key, so reordering the
        ' appSettings section changes which connection string is used.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_Rates()
    End Sub
    Sub load_Rates()
        ' The column order here fixes the DG1 column indexes read below (0 is LBP_RATE_SELL, 15 is
        ' Ounce), and "order by id desc" makes grid row 0 the most recently inserted rates.
        sql = " select LBP_RATE_SELL,LBP_RATE_BUY, EUR_RATE_SELL,EUR_RATE_BUY, Diamond_Buying, Diamond_Selling,  Gold_Buying_18K_Real, Gold_Buying_21K_Real,Gold_Buying_14K_Real, Gold_Buying_18K, Gold_Buying_21K,Gold_Buying_14K, Gold_Selling_18K, Gold_Selling_21K, Gold_Selling_14K,Ounce from Exchange_Rates order by id desc"


        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()

        adp.SelectCommand.ExecuteNonQuery()
        ' Fill loads every row of the table, although only row 0 is shown in the boxes.
        adp.Fill(dt)

        con.Close()
        DG1.DataSource = dt


        ' DG1 is hidden and only holds the query result. With an empty Exchange_Rates table there
        ' is no row 0, so the boxes are left empty.
        If dt.Rows.Count = 0 Then Exit Sub
        ' The indexer is DG1(column, row). A database NULL comes back as DBNull, whose ToString is
        ' an empty string, so that box stays blank and the save check will require it.
        T_LBP_Selling.Text = DG1(0, 0).Value.ToString
        T_LBP_Buying.Text = DG1(1, 0).Value.ToString
        T_EUR_Selling.Text = DG1(2, 0).Value.ToString
        T_EUR_Buying.Text = DG1(3, 0).Value.ToString

        T_Diamond_Buying.Text = DG1(4, 0).Value.ToString
        T_Diamond_Selling.Text = DG1(5, 0).Value.ToString

        ' These nine gold values may not survive: setting the ounce price at the end of this
        ' method fires T_Gold_Ounce_Price_TextChanged, which overwrites them.
        T_Buying_18K_Real.Text = DG1(6, 0).Value.ToString
        T_Buying_21K_Real.Text = DG1(7, 0).Value.ToString
        T_Buying_14K_Real.Text = DG1(8, 0).Value.ToString

        T_Buying_18K.Text = DG1(9, 0).Value.ToString
        T_Buying_21K.Text = DG1(10, 0).Value.ToString
        T_Buying_14K.Text = DG1(11, 0).Value.ToString

        T_Selling_18K.Text = DG1(12, 0).Value.ToString
        T_Selling_21K.Text = DG1(13, 0).Value.ToString
        T_Selling_14K.Text = DG1(14, 0).Value.ToString

        ' Assigned last. When the stored ounce price is numeric, the TextChanged handler replaces
        ' the nine gold boxes above with values computed from it. When it is NULL (empty text),
        ' the stored gold values stay.
        T_Gold_Ounce_Price.Text = DG1(15, 0).Value.ToString


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' These are declared As Object, so MsgBox arguments and the result comparison below are
        ' resolved at run time.
        Dim msg As Object = "Are you sure you want to Update the Exchange Rate ?"
        Dim style As Object = MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2
        Dim title As Object = "Confirm Update !"
        Dim response As Object
        Try

            response = MsgBox(msg, style, title)
            ' The field checks run only after the user confirms, and DefaultButton2 makes No the
            ' default choice.
            If response = MsgBoxResult.Yes Then


                ' The groups are checked in order and only the first one with an empty box is
                ' reported. Exit Sub inside the Try still runs the Finally block. Only emptiness
                ' is tested, so a box holding just "." gets through.
                If T_Gold_Ounce_Price.Text = "" Then
                    MsgBox("Gold Ounce Rates is Mandatory", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf T_Buying_14K_Real.Text = "" Or T_Buying_18K_Real.Text = "" Or T_Buying_21K_Real.Text = "" Then
                    MsgBox("Gold Buying Rates are Mandatory", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf T_Buying_14K.Text = "" Or T_Buying_18K.Text = "" Or T_Buying_21K.Text = "" Then
                    MsgBox("Gold Buying Rates are Mandatory", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf T_Selling_14K.Text = "" Or T_Selling_18K.Text = "" Or T_Selling_21K.Text = "" Then
                    MsgBox("Gold Selling Rates are Mandatory", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf T_Diamond_Buying.Text = "" Or T_Diamond_Selling.Text = "" Then
                    MsgBox("Diamond Rates are Mandatory", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf T_LBP_Buying.Text = "" Or T_LBP_Selling.Text = "" Then
                    MsgBox("LBP Rate is Mandatory", MsgBoxStyle.Information)
                    Exit Sub
                ElseIf T_EUR_Buying.Text = "" Or T_EUR_Selling.Text = "" Then
                    MsgBox("Eur Rate is Mandatory", MsgBoxStyle.Information)
                    Exit Sub
                Else

                End If
                ' The insert lists its columns in a different order from the select in load_Rates.
                ' That does not matter, because the values are bound to parameters by name.
                sql = "insert into Exchange_Rates (Ounce,LBP_Rate_Sell, LBP_Rate_Buy, EUR_Rate_Sell, EUR_Rate_Buy, Diamond_Buying, Diamond_Selling, Gold_Buying_18K, Gold_Buying_21K, Gold_Buying_14K,Gold_Buying_18K_Real, Gold_Buying_21K_Real, Gold_Buying_14K_Real, Gold_Selling_18K, Gold_Selling_21K, Gold_Selling_14K, Last_Modified, Modified_By) values (@Ounce, @LBP_Rate_Sell, @LBP_Rate_Buy, @EUR_Rate_Sell, @EUR_Rate_Buy, @Diamond_Buying, @Diamond_Selling, @Gold_Buying_18K, @Gold_Buying_21K, @Gold_Buying_14K, @Gold_Buying_18K_Real, @Gold_Buying_21K_Real, @Gold_Buying_14K_Real, @Gold_Selling_18K, @Gold_Selling_21K, @Gold_Selling_14K, @Last_Modified, @Modified_By)"

                cmd = New SqlClient.SqlCommand(sql, con)
                ' Every rate is sent as a string taken from its text box, so SQL Server performs
                ' the conversion to the column type. If a value cannot be converted, the exception
                ' message is shown by the Catch block and no row is added.
                cmd.Parameters.AddWithValue("@Ounce", T_Gold_Ounce_Price.Text)
                cmd.Parameters.AddWithValue("@LBP_Rate_Sell", T_LBP_Selling.Text)
                cmd.Parameters.AddWithValue("@LBP_Rate_Buy", T_LBP_Buying.Text)
                cmd.Parameters.AddWithValue("@EUR_Rate_Sell", T_EUR_Selling.Text)
                cmd.Parameters.AddWithValue("@EUR_Rate_Buy", T_EUR_Buying.Text)
                cmd.Parameters.AddWithValue("@Diamond_Buying", T_Diamond_Buying.Text)
                cmd.Parameters.AddWithValue("@Diamond_Selling", T_Diamond_Selling.Text)
                cmd.Parameters.AddWithValue("@Gold_Buying_18K", T_Buying_18K.Text)
                cmd.Parameters.AddWithValue("@Gold_Buying_21K", T_Buying_21K.Text)
                cmd.Parameters.AddWithValue("@Gold_Buying_14K", T_Buying_14K.Text)
                cmd.Parameters.AddWithValue("@Gold_Buying_18K_Real", T_Buying_18K_Real.Text)
                cmd.Parameters.AddWithValue("@Gold_Buying_21K_Real", T_Buying_21K_Real.Text)
                cmd.Parameters.AddWithValue("@Gold_Buying_14K_Real", T_Buying_14K_Real.Text)
                cmd.Parameters.AddWithValue("@Gold_Selling_18K", T_Selling_18K.Text)
                cmd.Parameters.AddWithValue("@Gold_Selling_21K", T_Selling_21K.Text)
                cmd.Parameters.AddWithValue("@Gold_Selling_14K", T_Selling_14K.Text)
                ' CStr(Now) formats the timestamp with the current culture, so the stored text
                ' depends on the machine's regional settings.
                cmd.Parameters.AddWithValue("@Last_Modified", CStr(Now))
                ' Reads the user name from the login form's default instance and upper-cases it.
                ' This form therefore expects Frm_Login's T_USER box to still hold the signed-in
                ' user.
                cmd.Parameters.AddWithValue("@Modified_By", Frm_Login.T_USER.Text.ToUpper)

                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()

                ' The new row takes effect only where rates are loaded again, and this form closes
                ' without calling load_Rates.
                MsgBox("All Counters must re-login to load the new Exhange Rates", MsgBoxStyle.Critical)
                Me.Close()

            End If

        Catch ex As Exception
            ' Catches errors from the open, the insert, or the late-bound calls, and shows only
            ' the message text.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            ' Runs on every path, including the validation exits. It closes the connection again
            ' after a successful insert, and Close on a closed connection does not fail.
            con.Close()
        End Try
    End Sub

    Private Sub T_LBP_Selling_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_LBP_Selling.KeyPress
        ' Lets through Char.IsNumber characters, backspace (Keys.Back, code 8) and "." (code 46).
        ' A dot is rejected when the box already contains one, so at most one decimal point can be
        ' typed. Setting e.Handled to True discards the key. The same filter is repeated for each
        ' rate box below.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_LBP_Selling.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub

    ''' <summary>
    ''' The identical filter applies to the LBP buying box. Only the box read for an existing dot
    ''' differs.
    ''' </summary>
    Private Sub T_LBP_Buying_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_LBP_Buying.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_LBP_Buying.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub

    ''' <summary>
    ''' The EUR boxes use the same single-dot numeric filter, checking their own text.
    ''' </summary>
    Private Sub T_EUR_Selling_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_EUR_Selling.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_EUR_Selling.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub

    Private Sub T_EUR_Buying_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_EUR_Buying.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_EUR_Buying.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub


    ''' <summary>
    ''' The diamond boxes are filtered the same way. Characters such as minus or comma are
    ''' discarded, so negative values and comma decimals cannot be typed.
    ''' </summary>
    Private Sub T_Diamond_Selling_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Diamond_Selling.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Diamond_Selling.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub


    Private Sub T_Diamond_Buying_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Diamond_Buying.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Diamond_Buying.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub


    ''' <summary>
    ''' The gold selling boxes share the filter, but typed values there are replaced whenever the
    ''' ounce price text changes to a number.
    ''' </summary>
    Private Sub T_Selling_18K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_18K.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Selling_18K.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub

    Private Sub T_Selling_21K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_21K.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Selling_21K.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub

    Private Sub T_Selling_14K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Selling_14K.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Selling_14K.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is attached to T_Buying_18K_Real and checks that box's text
    ''' for an existing dot.
    ''' </summary>
    Private Sub T_Buying_18K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Buying_18K_Real.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Buying_18K_Real.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub

    ''' <summary>
    ''' Attached to T_Buying_21K_Real, with the same dot check on that box.
    ''' </summary>
    Private Sub T_Buying_21K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Buying_21K_Real.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Buying_21K_Real.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub

    ''' <summary>
    ''' Attached to T_Buying_14K_Real. The plain T_Buying_14K box has its own handler at the end of
    ''' the class.
    ''' </summary>
    Private Sub T_Buying_14K_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Buying_14K_Real.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Buying_14K_Real.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub
    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Filters the ounce price box. Each accepted key changes the text, which then triggers the
    ''' recalculation below.
    ''' </summary>
    Private Sub T_Gold_Ounce_Price_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Gold_Ounce_Price.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Gold_Ounce_Price.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub

    ''' <summary>
    ''' Fires on every keystroke and on the assignment in load_Rates.
    ''' </summary>
    Private Sub T_Gold_Ounce_Price_TextChanged(sender As Object, e As EventArgs) Handles T_Gold_Ounce_Price.TextChanged
        ' Text that does not convert with CDbl, such as an empty box, is skipped, and the results
        ' are written back as text.
        If IsNumeric(T_Gold_Ounce_Price.Text) Then
            ' Selling uses (ounce + 3.5) * 32 * factor. For example, with ounce 2000: 2003.5 * 32
            ' = 64112, and 64112 * 0.00075 = 48.084 for 18K. The Double result is converted
            ' implicitly to text.
            T_Selling_18K.Text = (((CDbl(T_Gold_Ounce_Price.Text) + 3.5) * 32) * 0.00075)
            T_Selling_21K.Text = (((CDbl(T_Gold_Ounce_Price.Text) + 3.5) * 32) * 0.000875)
            T_Selling_14K.Text = (((CDbl(T_Gold_Ounce_Price.Text) + 3.5) * 32) * 0.000585)


            ' Real buying uses (ounce - 2.5) * 32 * factor. For ounce 2000: 1997.5 * 32 = 63920,
            ' and 63920 * 0.000735 = 46.9812 for 18K.
            T_Buying_18K_Real.Text = (((CDbl(T_Gold_Ounce_Price.Text) - 2.5) * 32) * 0.000735)
            T_Buying_21K_Real.Text = (((CDbl(T_Gold_Ounce_Price.Text) - 2.5) * 32) * 0.000865)
            T_Buying_14K_Real.Text = (((CDbl(T_Gold_Ounce_Price.Text) - 2.5) * 32) * 0.00055)


            ' The plain 18K and 21K buying prices are the real buying prices minus 1.5. For ounce
            ' 2000, 18K gives 46.9812 - 1.5 = 45.4812.
            T_Buying_18K.Text = ((((CDbl(T_Gold_Ounce_Price.Text) - 2.5) * 32) * 0.000735) - 1.5)
            T_Buying_21K.Text = ((((CDbl(T_Gold_Ounce_Price.Text) - 2.5) * 32) * 0.000865) - 1.5)
            ' 14K uses a different factor and offset from its real counterpart. For ounce 2000:
            ' 63920 * 0.0005 = 31.96, minus 5 gives 26.96, whereas the real 14K value is 63920 *
            ' 0.00055 = 35.156.
            T_Buying_14K.Text = ((((CDbl(T_Gold_Ounce_Price.Text) - 2.5) * 32) * 0.0005) - 5)

        End If
    End Sub


    ''' <summary>
    ''' The KeyPress1 handlers cover the plain buying boxes, T_Buying_18K here, which the ounce
    ''' recalculation also overwrites.
    ''' </summary>
    Private Sub T_Buying_18K_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Buying_18K.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Buying_18K.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub

    ''' <summary>
    ''' Same filter for T_Buying_21K, checking its own text for a dot.
    ''' </summary>
    Private Sub T_Buying_21K_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Buying_21K.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Buying_21K.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub

    ''' <summary>
    ''' Same filter for T_Buying_14K, the last numeric box on the form.
    ''' </summary>
    Private Sub T_Buying_14K_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles T_Buying_14K.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If Me.T_Buying_14K.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True 'not an expected char: do not display it!
        End If
    End Sub
End Class
