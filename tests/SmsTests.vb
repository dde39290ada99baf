''' <summary>
''' The SMS jobs, driven through the program's forms against the SQL Server and SMS gateway
''' stand-ins.
''' </summary>
Public Class SmsTests
    Implements IClassFixture(Of SqlServerFixture), IClassFixture(Of SmsGatewayFixture), IDisposable

    ''' <summary>
    ''' The gateway fixture is kept so tests can read back what the gateway received.
    ''' </summary>
    Private ReadOnly Gateway As SmsGatewayFixture

    Public Sub New(Database As SqlServerFixture, Gateway As SmsGatewayFixture)
        Me.Gateway = Gateway
        ' The sender table is reset before each test, so index 0 of the sender list is ShopSender.
        ' The local Scalar always binds @Body, even where the SQL does not use it.
        Scalar("delete from Setup_Sender_Id", "")
        Scalar("insert into Setup_Sender_Id (Sender_Id) values (@Body)", "ShopSender")
    End Sub

    <Fact>
    Public Sub A_single_SMS_reaches_the_gateway_and_is_recorded()
        Assert.Equal({"SMS Sent"}, Send_Single("English", "03123456", "Your order is ready"))

        ' Field 6 is the text, 5 the mobile, 3 the sender and 0 the message's id.
        Dim Sent = Gateway.Messages().Single(Function(Message) Message(6) = "Your order is ready")
        ' The mobile 03123456 loses its leading 0 and gains 961, giving 9613123456.
        Assert.Equal("9613123456", Sent(5))
        Assert.Equal("ShopSender", Sent(3))
        ' The id the gateway gave the message is stored as its response code.
        Assert.Equal(Sent(0), Scalar("select Response_Code from Bulk_SMS_Details where SMS_Body=@Body", "Your order is ready"))
    End Sub

    <Fact>
    Public Sub A_refused_SMS_is_kept_for_sending_again()
        Send_Single("English", "", "No number given")
        ' An empty mobile is refused and kept as a failure. English keeps status R0.
        Assert.Equal("R0", Scalar("select Status from Bulk_SMS_Failure where Body=@Body", "No number given"))

        Send_Single("Arabic", "", "رقم مفقود")
        ' Arabic keeps status 0.
        Assert.Equal("0", Scalar("select Status from Bulk_SMS_Failure where Body=@Body", "رقم مفقود"))
    End Sub

    <Fact>
    Public Sub A_refused_Arabic_SMS_is_not_reported_as_sent()
        ' The refused Arabic message must report failure, not success.
        Assert.Equal({"SMS Not Sent"}, Send_Single("Arabic", "", "لم يصل"))
    End Sub

    <Fact>
    Public Sub Bulk_SMS_opens_with_no_sender_ID_set_up_and_asks_for_one()
        ' The sender table is emptied so the form opens with no sender to choose.
        Scalar("delete from Setup_Sender_Id", "")
        Using Form As New Frm_Bulk_SMS_All, Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.receiver = "Clients"
            Form.Show()
            Form.CB_Language.Text = "English"
            Form.T_SMS_Body.Text = "Season greetings"
            ' The send must show only the sender warning.
            Form.Button1.PerformClick()
            Assert.Equal({"Sender ID is mandatory"}, Box.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub The_SMS_report_records_the_delivery_status()
        Send_Single("English", "71234567", "Delivery check")
        Using Report As New Frm_Reports_Bulk_SMS_Report
            Report.Show()
            ' Running the report must store the delivery status for the message sent just before.
            Report.Button1.PerformClick()
        End Using
        Assert.Equal("Delivered", Scalar("select Status from Bulk_SMS_Details where SMS_Body=@Body", "Delivery check"))
    End Sub

    <Fact>
    Public Sub Reprocessing_sends_a_pending_SMS()
        ' What a send leaves when the gateway can't be reached, on a day of its own.
        Dim Day As New Date(2020, 1, 15)
        ' The arguments go Body first and Date second. The time is 10:00 on the chosen day, so a
        ' From and To of that same day take it in.
        Scalar("insert into Bulk_SMS_Failure (Entry_Date,Bulk_ID,Mobile,Body,Sender_ID,Status) values (@Date,'7','96171000111',@Body,'ShopSender','R0')", "Sent later", CStr(Day.AddHours(10)))
        Using Form As New Frm_Bulk_SMS_Reprocess_Pending, Box As New MessageBoxAnswerer(DialogResult.Yes)
            Form.Show()
            Form.DTP_From.Value = Day
            Form.DTP_TO.Value = Day
            Form.B_Load_Details.PerformClick()
            Form.B_Save.PerformClick()
        End Using
        ' The pending message reaches the gateway with its stored mobile.
        Assert.Equal("96171000111", Gateway.Messages().Single(Function(Message) Message(6) = "Sent later")(5))
        ' The failure row's status becomes 1 once it is sent.
        Assert.Equal("1", Scalar("select Status from Bulk_SMS_Failure where Body=@Body", "Sent later"))
    End Sub

    ''' <summary>Fills and sends Frm_Bulk_SMS_Single_Client as a user does; gives the message boxes' texts.</summary>
    Private Function Send_Single(Language As String, Mobile As String, Body As String) As List(Of String)
        Using Form As New Frm_Bulk_SMS_Single_Client, Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.Show()
            Form.CB_Language.Text = Language
            Form.T_Mobile.Text = Mobile
            Form.T_SMS_Body.Text = Body
            ' Index 0 is ShopSender, because the constructor left it as the only sender.
            Form.CB_Sender_ID.SelectedIndex = 0
            Form.Button1.PerformClick()
            Return Box.Texts
        End Using
    End Function

    ''' <summary>
    ''' Each call opens its own connection from the first app setting and always binds both
    ''' parameters. Convert.ToString gives "" when no value comes back.
    ''' </summary>
    Private Shared Function Scalar(sql As String, Body As String, Optional [Date] As String = "") As String
        Using con As New SqlConnection(Configuration.ConfigurationManager.AppSettings.Get(0))
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@Body", Body)
            cmd.Parameters.AddWithValue("@Date", [Date])
            con.Open()
            Return Convert.ToString(cmd.ExecuteScalar())
        End Using
    End Function
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Forms left open by a test are closed after it.
        Close_Forms()
    End Sub
End Class
