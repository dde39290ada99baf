' Maintains the Setup_Category table through a grid and two text boxes: it lists rows whose
' delete_Flag is '0', inserts new categories, updates the selected row and soft-deletes it by
' setting delete_Flag to '1'. All handlers share one connection created at load. Each handler
' opens that connection just around its command, and its Catch closes it if it is still open.
' After every save, update or delete, load_grid rebinds the grid and clears the inputs, so the
' next edit starts from a fresh selection.
Imports System.Data.SqlClient
Imports System.Configuration

Public Class Frm_Setup_Category
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>
    ''' Holds "1" when the Other Stock box is checked and "0" otherwise; it is set just before each
    ''' insert or update.
    ''' </summary>
    Dim Other_Flag As String

    Private Sub Frm_Setup_Category_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        ' The connection string is whatever value comes first in appSettings, so the order of
        ' entries in the config file matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        load_grid()
    End Sub

    ''' <summary>
    ''' Rebinds DG to the non-deleted categories, hides the id column and resets the inputs so the
    ''' form is ready for a new entry.
    ''' </summary>
    Sub load_grid()
        sql = " select id,Category as [Category],Prefix,Other_Flag FROM Setup_Category where delete_Flag ='0' order by Category ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        DG.DataSource = dt
        ' The handlers read id from column 1, Category from 2, Prefix from 3 and Other_Flag from
        ' 4, so the bound columns start at index 1.
        DG.Columns(1).Visible = False
        T_Pre_Fix.Clear()
        T_Category.Clear()
        T_Category.Focus()
        CB_Other_Stock.Checked = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try
            If T_Category.Text = "" Then
                MsgBox("Category is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            ElseIf T_Pre_Fix.Text = "" Then
                MsgBox("Prefix is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' Only rows that are not deleted are counted, so a name that was soft-deleted can be
            ' added again.
            sql = " select count(ID)FROM Setup_Category where Category=@Category and delete_Flag='0' "
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", Me.T_Category.Text)
            adp = New SqlDataAdapter(cmd)
            Dim dt1 As DataTable = New DataTable
            con.Open()
            adp.SelectCommand.ExecuteNonQuery()
            adp.Fill(dt1)
            con.Close()
            DG1.DataSource = dt1
            Dim A As String
            ' The count is read back from the grid DG1, cell (0,0), and compared as text: any
            ' value other than "0" means a live duplicate exists.
            A = DG1(0, 0).Value.ToString
            If A <> "0" Then
                MsgBox("Category Already Exists!", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            ' A checked box is stored as "1" and an unchecked one as "0"; the grid handler
            ' reverses this mapping when a row is clicked.
            If CB_Other_Stock.Checked Then
                Other_Flag = "1"
            Else
                Other_Flag = "0"
            End If

            sql = "insert into Setup_Category (Category,Prefix,Delete_Flag,Other_Flag) values (@Category,@Prefix,'0','" +
                  Other_Flag + "')"
            cmd = New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Category", Me.T_Category.Text)
            cmd.Parameters.AddWithValue("@Prefix", Me.T_Pre_Fix.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information, "")

            Call load_grid()
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        Try
            If T_Category.Text = "" Then
                MsgBox("Category can not be Empty", MsgBoxStyle.Information, "")
                Exit Sub

            ElseIf T_Pre_Fix.Text = "" Then
                MsgBox("Prefix is mandatory", MsgBoxStyle.Information, "")
                Exit Sub
            End If

            Dim msg = "Are you sure you want to Update the Category Entry ?"
            ' vbDefaultButton2 makes No the default, so pressing Enter does not confirm.
            Dim style = vbYesNo + vbCritical + vbDefaultButton2
            Dim title = "Confirm Update !"
            Dim result = MsgBox(msg, style, title)

            If result = MsgBoxResult.Yes Then

                If CB_Other_Stock.Checked Then
                    Other_Flag = "1"
                Else
                    Other_Flag = "0"
                End If

                sql = "Update Setup_Category set Other_Flag='" + Other_Flag + "', Prefix=@Prefix, Category=@Category where id=@Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@Prefix", Me.T_Pre_Fix.Text)
                cmd.Parameters.AddWithValue("@Category", Me.T_Category.Text)
                ' The key comes from the hidden column 1 of the first selected row; if no row is
                ' selected, indexing SelectedRows throws and the Catch shows the message.
                cmd.Parameters.AddWithValue("@Id", Me.DG.Item(1, Me.DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
            ' This runs even when the answer is No, so the inputs are cleared and the buttons
            ' hidden either way.
            Call load_grid()
            Me.B_Delete.Visible = False
            Me.B_Update.Visible = False
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        Try
            Dim msg = "Are you sure you want to Delete the Category Entry ?"
            Dim style = vbYesNo + vbCritical + vbDefaultButton2
            Dim title = "Confirm Delete !"
            Dim result = MsgBox(msg, style, title)

            If result = MsgBoxResult.Yes Then
                ' The row is kept and only flagged; load_grid's filter on delete_Flag is what
                ' hides it afterwards.
                sql = " update Setup_Category set delete_Flag='1',delete_user=@User,delete_date=@Date  where id=@Id"
                cmd = New SqlCommand(sql, con)
                cmd.Parameters.AddWithValue("@User", Frm_Login.T_USER.Text.ToUpper)
                ' The time is stored as text in the current culture's date format, not as a date
                ' parameter.
                cmd.Parameters.AddWithValue("@Date", CStr(Now()))
                cmd.Parameters.AddWithValue("@Id", Me.DG.Item(1, Me.DG.SelectedRows(0).Index).Value.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            End If
        Catch ex As Exception
            If con.State = ConnectionState.Open Then con.Close()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        ' This sits outside the Try, so the grid reloads and the buttons hide even after a failed
        ' delete.
        Call load_grid()
        Me.B_Delete.Visible = False
        Me.B_Update.Visible = False
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub T_Category_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Category.KeyPress
        ' Character code 39 is the single quote; swallowing the keypress keeps typed category
        ' names free of it.
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub T_Category_TextChanged(sender As Object, e As EventArgs) Handles T_Category.TextChanged

    End Sub

    Private Sub DG_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Clicks on the grid's last row are ignored; a click on any other row loads that row into
        ' the inputs and reveals Update and Delete.
        If (DG.SelectedRows(0).Index <> DG.RowCount - 1) Then
            Me.B_Delete.Visible = True
            Me.B_Update.Visible = True
            Me.T_Category.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            Me.T_Pre_Fix.Text = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString
            ' The flag is trimmed before the comparison, so a value such as "1 " still checks the
            ' box.
            If DG.Item(4, DG.SelectedRows(0).Index).Value.ToString.Trim = "1" Then
                CB_Other_Stock.Checked = True
            Else
                CB_Other_Stock.Checked = False
            End If
        End If
    End Sub

    Private Sub T_Pre_Fix_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Pre_Fix.KeyPress
        If Asc(e.KeyChar) = 39 Then e.Handled = True Else e.Handled = False
    End Sub

    Private Sub T_Pre_Fix_TextChanged(sender As Object, e As EventArgs) Handles T_Pre_Fix.TextChanged

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
