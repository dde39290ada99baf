' On load, prepares an unopened SQL connection, fills the drop-down lists, resets category_flag,
' and hides cost-price fields for some access rights.
Imports System.Data.SqlClient

Partial Public Class Frm_Operations_Stock_Maintenance
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operation_Stock_Maintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        con = New SqlClient.SqlConnection
        ' Item(0) takes the first appSettings entry by position, so reordering the config changes
        ' the connection string.
        con.ConnectionString = System.Configuration.ConfigurationManager.AppSettings.Item(0)
        load_drop_down_lists()
        category_flag = 0
        ' Codes 0, 3 and 9 hide the currency labels and cost boxes.
        If Frm_Login.T_Access_Right.Text = "0" Or Frm_Login.T_Access_Right.Text = "3" Or Frm_Login.T_Access_Right.Text = "9" Then
            L_USD.Visible = False
            L_LBP.Visible = False
            L_EUR.Visible = False
            T_Cost_Price_Usd.Visible = False
            T_Cost_Price_LBP.Visible = False
            T_Cost_Price_EUR.Visible = False
        End If
    End Sub

End Class
