Imports System.Data.SqlClient
Imports System.Configuration

Public Module Cls_Bank_Account

    ''' <summary>
    ''' Gives Amount back to bank account A_ID: a Bank_History debit under Reference (the voucher's
    ''' kind), its client or supplier Owner_ID and receipt R_ID, then the account's new balance.
    ''' The payment vouchers call it for a line charged to the account at Add time and then taken
    ''' off or left unsaved.
    ''' </summary>
    Public Sub Give_Back(A_ID As String, Amount As String, Entry_Date As String, Reference As String, Owner_ID As String, R_ID As String)
        Using con As New SqlConnection(ConfigurationManager.AppSettings.Get(0))
            con.Open()
            Dim cmd As New SqlCommand(" Select Balance from Setup_accounts where ID =@A_ID", con)
            cmd.Parameters.AddWithValue("@A_ID", A_ID)
            Dim Balance_Before As String = cmd.ExecuteScalar().ToString
            Dim Balance_After As String = CStr(CDbl(Balance_Before) + CDbl(Amount))

            cmd = New SqlCommand(" Insert Into Bank_History ( Entry_date,Debit,Credit,balance_before,balance_after,Reference,S_ID,R_ID,A_ID) values (@Entry_Date,@Debit,'0',@Balance_Before,@Balance_After,@Reference,@S_ID,@R_ID,@A_ID)", con)
            cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
            cmd.Parameters.AddWithValue("@Debit", Amount)
            cmd.Parameters.AddWithValue("@Balance_Before", Balance_Before)
            cmd.Parameters.AddWithValue("@Balance_After", Balance_After)
            cmd.Parameters.AddWithValue("@Reference", Reference)
            cmd.Parameters.AddWithValue("@S_ID", Owner_ID)
            cmd.Parameters.AddWithValue("@R_ID", R_ID)
            cmd.Parameters.AddWithValue("@A_ID", A_ID)
            cmd.ExecuteNonQuery()

            cmd = New SqlCommand(" Update Setup_accounts set Balance = @Balance where ID =@A_ID", con)
            cmd.Parameters.AddWithValue("@Balance", Balance_After)
            cmd.Parameters.AddWithValue("@A_ID", A_ID)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Module
