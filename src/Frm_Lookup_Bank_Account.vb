' Lets the user pick an undeleted account and hand it to the adjustments form. Load prepares the
' connection, the search button fills the grid, and a cell click copies the chosen row into
' Frm_Operations_Adjustments_New when Receiver is "Adjustment".
Imports System.Data.SqlClient
Imports System.Configuration
Public Class Frm_Lookup_Bank_Account


    Dim sql As String
    Dim con As SqlConnection
    Dim cmd As SqlCommand
    Dim adp As SqlDataAdapter
    Public Receiver As String

    Private Sub Frm_Lookup_Bank_Account_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        con = New SqlConnection()
        ' The first appSettings entry is used by position, so its order in the config file
        ' matters.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)

    End Sub

    Private Sub B_Search_Click(sender As Object, e As EventArgs) Handles B_Search.Click
        sql = " select  ID, Account, Balance FROM Setup_Accounts where delete_flag ='0' order by ID ASC "

        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim ds As DataTable = New DataTable()
        ' Opened explicitly, so Fill leaves it open; the Finally block closes it even when the
        ' query fails.
        con.Open()
        Try
            adp.SelectCommand.ExecuteNonQuery()

            adp.Fill(ds)
        Finally
            con.Close()
        End Try
        DG.DataSource = ds

    End Sub

    Private Sub DG_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG.CellContentClick
        If Receiver = "Adjustment" Then
            ' Reads the first selected row, so a row must be selected or SelectedRows(0) throws.
            Frm_Operations_Adjustments_New.Ref_ID = DG.Item(1, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Adjustments_New.T_Name.Text = DG.Item(2, DG.SelectedRows(0).Index).Value.ToString
            Frm_Operations_Adjustments_New.Balance_Before = DG.Item(3, DG.SelectedRows(0).Index).Value.ToString

            Me.Close()
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
