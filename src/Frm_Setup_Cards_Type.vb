Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' Card types that the vouchers offer for card payments: each has a name, the rate in percent
''' that the bank keeps, and the bank account (Setup_Accounts) that the payment reaches.
''' </summary>
Public Class Frm_Setup_Cards_Type
    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    ''' <summary>ID of the row picked in the grid.</summary>
    Dim Card_ID As String

    Private Sub Frm_Setup_Cards_Type_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        CB_Account.Items.Clear()
        ' The account list holds the names of active accounts in ID order; card rows store the
        ' account's ID, which the insert and update look up again from the chosen name.
        For Each row As DataRow In Read_Table(New SqlCommand("select Account FROM Setup_Accounts where delete_flag='0' order by id asc", con)).Rows
            CB_Account.Items.Add(row(0).ToString)
        Next
        load_grid()
    End Sub

    ''' <summary>
    ''' Fill opens and closes the connection when it finds it closed, so reads need no Open of their
    ''' own, unlike Run.
    ''' </summary>
    Function Read_Table(command As SqlCommand) As DataTable
        Dim dt As New DataTable
        adp = New SqlDataAdapter(command)
        adp.Fill(dt)
        Return dt
    End Function

    ''' <summary>Checks the entry and sets the parameters that add and update share.</summary>
    Function Entry_Command(statement As String) As SqlCommand
        ' After showing a message for a failed check, the function returns Nothing, so each caller
        ' must stop on Nothing; only the first failing check is reported.
        If T_Card_Type.Text = "" Then
            MsgBox("Card Type can not be Empty", MsgBoxStyle.Information, "")
            Return Nothing
        ElseIf Not IsNumeric(T_Rate.Text) Then
            MsgBox("Rate is mandatory", MsgBoxStyle.Information, "")
            Return Nothing
        ElseIf CB_Account.Text = "" Then
            MsgBox("Bank Account is mandatory", MsgBoxStyle.Information, "")
            Return Nothing
        End If
        Dim command As New SqlCommand(statement, con)
        command.Parameters.AddWithValue("@Card_Type", T_Card_Type.Text)
        command.Parameters.AddWithValue("@Rate", CDec(T_Rate.Text))
        command.Parameters.AddWithValue("@Account", CB_Account.Text)
        ' The insert has no @ID in its text but gets the parameter too; before a row is picked
        ' Card_ID is Nothing, and an empty string is sent.
        command.Parameters.AddWithValue("@ID", If(Card_ID, ""))
        Return command
    End Function

    ''' <summary>
    ''' ExecuteNonQuery needs an open connection, so every write is wrapped in its own Open and
    ''' Close.
    ''' </summary>
    Sub Run(command As SqlCommand)
        con.Open()
        command.ExecuteNonQuery()
        con.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Validation runs first, then the duplicate check by exact Card_Type, and only then the
        ' insert, which takes A_ID from the active account with the chosen name.
        cmd = Entry_Command("insert into Setup_Cards_Type (Card_Type,Rate,A_ID) select @Card_Type,@Rate,ID from Setup_Accounts where Account=@Account and delete_flag='0'")
        If cmd Is Nothing Then Return
        Dim Same As New SqlCommand("select count(ID) FROM Setup_Cards_Type where Card_Type=@Card_Type", con)
        Same.Parameters.AddWithValue("@Card_Type", T_Card_Type.Text)
        If CInt(Read_Table(Same).Rows(0)(0)) > 0 Then
            MsgBox("Card Type Already Exists!", MsgBoxStyle.Information, "")
            Return
        End If
        Run(cmd)
        MsgBox("Entry succeffuly Saved", MsgBoxStyle.Information, "")
        load_grid()
    End Sub

    Private Sub B_Update_Click(sender As Object, e As EventArgs) Handles B_Update.Click
        cmd = Entry_Command("Update Setup_Cards_Type set Card_Type=@Card_Type, Rate=@Rate, A_ID=(select ID from Setup_Accounts where Account=@Account and delete_flag='0') where ID=@ID")
        If cmd Is Nothing Then Return
        ' Update and delete ask for confirmation with No as the default button; whichever answer
        ' is given, load_grid afterwards clears the entry and the selection.
        If MsgBox("Are you sure you want to Update the Card Type ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Update !") = MsgBoxResult.Yes Then
            Run(cmd)
        End If
        load_grid()
    End Sub

    Private Sub B_Delete_Click(sender As Object, e As EventArgs) Handles B_Delete.Click
        If MsgBox("Are you sure you want to Delete the Card Type ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Confirm Delete !") = MsgBoxResult.Yes Then
            cmd = New SqlCommand("Delete Setup_Cards_Type where ID=@ID", con)
            cmd.Parameters.AddWithValue("@ID", Card_ID)
            Run(cmd)
        End If
        load_grid()
    End Sub

    Public Sub load_grid()
        ' The left join keeps a card whose A_ID matches no account, showing an empty ACCOUNT, and
        ' hiding column 1 hides the bound ID.
        DG.DataSource = Read_Table(New SqlCommand("select CT.ID, CT.Card_Type as [CARD TYPE], CT.Rate as [RATE], SA.Account as [ACCOUNT] FROM Setup_Cards_Type CT left join Setup_Accounts SA on SA.ID = CT.A_ID order by CT.Card_Type ASC", con))
        DG.Columns(1).Visible = False
        T_Card_Type.Clear()
        T_Rate.Clear()
        CB_Account.SelectedIndex = -1
        ' Clearing Card_ID while hiding Delete and Update keeps those two buttons from acting on a
        ' row that is no longer shown as picked.
        Card_ID = Nothing
        B_Delete.Visible = False
        B_Update.Visible = False
        T_Card_Type.Focus()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        ' Column 0 is the button column; the bound ID, CARD TYPE, RATE and ACCOUNT follow it.
        If DG.SelectedRows.Item(0).Index <> (DG.RowCount - 1) Then
            B_Delete.Visible = True
            B_Update.Visible = True
            Card_ID = DG.Item(1, DG.SelectedRows.Item(0).Index).Value.ToString
            T_Card_Type.Text = DG.Item(2, DG.SelectedRows.Item(0).Index).Value.ToString
            T_Rate.Text = DG.Item(3, DG.SelectedRows.Item(0).Index).Value.ToString
            CB_Account.Text = DG.Item(4, DG.SelectedRows.Item(0).Index).Value.ToString
        End If
    End Sub
End Class
