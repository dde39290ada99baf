' Edits the tax percentages kept in Setup_Taxes as dated rows. On load, the newest row by ID fills
' three text boxes and its ID is remembered. On update, that row is closed off and a replacement
' is inserted in one transaction, or, if no row was found, a first row is inserted. The KeyPress
' handlers limit the boxes to digits, backspace and one decimal point. The connection, command and
' ID fields carry state from load to update.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Taxes
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Holds the ID of the newest Setup_Taxes row read at load. It stays empty when the table has
    ''' no rows, which sends the update down the insert-only path.
    ''' </summary>
    Dim ID As String


    Private Sub Frm_Setup_Taxes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlConnection()
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        ' Descending ID order puts the latest tax row first, so row 0 of the grid holds the
        ' current rates.
        sql = " select State_Tax,Excise_Tax,Additional_Tax,ID FROM Setup_Taxes order by ID Desc "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)

        con.Close()
        DG.DataSource = dt


        ' With an empty table DG.Item(0, 0) throws, and the empty Catch leaves the boxes blank and
        ' ID unset.
        Try


            T_State_Tax.Text = DG.Item(0, 0).Value.ToString
            T_Excise_Tax.Text = DG.Item(1, 0).Value.ToString
            T_Additional_Tax.Text = DG.Item(2, 0).Value.ToString
            ID = DG.Item(3, 0).Value.ToString

        Catch
        End Try

    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        If T_State_Tax.Text = "" Then
            MsgBox("State Tax % is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If
        If T_Excise_Tax.Text = "" Then
            MsgBox("Excise Tax % is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If
        If T_Additional_Tax.Text = "" Then
            MsgBox("Additional Tax % is mandatory", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' A known ID means a current row exists, so it is closed and superseded instead of being
        ' overwritten.
        If ID <> "" Then
            sql = "Update Setup_Taxes set End_Date = @End_Date where id= @ID"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@ID", ID)
            ' Ending the old row yesterday and starting the new one today leaves no overlap or
            ' gap. If today is the 10th, the old row ends on the 9th and the new one starts on the
            ' 10th.
            cmd.Parameters.AddWithValue("@End_Date", Today.AddDays(-1))
            con.Open()
            Try
                ' The End_Date update and the insert share this transaction, so the old row's
                ' closure and the new row are committed together.
                Dim tran As SqlTransaction = con.BeginTransaction()
                cmd.Transaction = tran
                cmd.ExecuteNonQuery()

                sql = "insert into Setup_Taxes ( State_Tax,Excise_Tax,Additional_Tax,Start_Date,End_Date) values (@State_Tax,@Excise_Tax,@Additional_Tax,@Start_Date,@End_Date)"
                cmd = New SqlCommand(sql, con, tran)
                cmd.Parameters.AddWithValue("@State_Tax", T_State_Tax.Text)
                cmd.Parameters.AddWithValue("@Excise_Tax", T_Excise_Tax.Text)
                cmd.Parameters.AddWithValue("@Additional_Tax", T_Additional_Tax.Text)
                cmd.Parameters.AddWithValue("@Start_Date", Today)
                ' An End_Date a thousand years ahead marks the new row as open-ended.
                cmd.Parameters.AddWithValue("@End_Date", Today.AddYears(1000))
                cmd.ExecuteNonQuery()
                tran.Commit()
            Finally
                con.Close()
            End Try
            MsgBox("Taxes Successfully Updated", MsgBoxStyle.Information)
            Me.Close()
        Else
            ' This first row uses the same open-ended dating as the replacement row above.
            sql = "insert into Setup_Taxes ( State_Tax,Excise_Tax,Additional_Tax,Start_Date,End_Date) values (@State_Tax,@Excise_Tax,@Additional_Tax,@Start_Date,@End_Date)"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@State_Tax", T_State_Tax.Text)
            cmd.Parameters.AddWithValue("@Excise_Tax", T_Excise_Tax.Text)
            cmd.Parameters.AddWithValue("@Additional_Tax", T_Additional_Tax.Text)
            cmd.Parameters.AddWithValue("@Start_Date", Today)
            cmd.Parameters.AddWithValue("@End_Date", Today.AddYears(1000))
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Taxes Successfully Updated", MsgBoxStyle.Information)
            Me.Close()

        End If
    End Sub

    Private Sub T_State_Tax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_State_Tax.KeyPress
        ' Keys.Back is backspace and 46 is the code for '.'. Any other character is swallowed by
        ' setting Handled.
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                ' A second point is refused. With "12.5" in the box, typing '.' is blocked.
                If T_State_Tax.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies the same digit, backspace and single-point filter as the state tax box.
    ''' </summary>
    Private Sub T_Excise_Tax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Excise_Tax.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Excise_Tax.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same filter again for the additional tax box.
    ''' </summary>
    Private Sub T_Additional_Tax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T_Additional_Tax.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = 46 Then
            If e.KeyChar = "." Then
                If T_Additional_Tax.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub B_Close_Click(sender As Object, e As EventArgs) Handles B_Close.Click
        ' Closes the form without writing anything to Setup_Taxes.
        Me.Close()
    End Sub
End Class
