' Handles the main form's startup and shutdown. On load it reads app settings, then runs three
' queries in turn: latest rates, printer names for this counter, and tax settings. Each result is
' bound to DG_Temp and its cells are copied into shared variables before the next query replaces
' it. On close it asks for confirmation. On the computer named "POS" it can also run Backup, which
' stops the MSSQL$POS service, copies the MDF and LDF files to three weekday folders and starts
' the service again.
Imports System.ServiceProcess
Imports System.Configuration

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form


    Private Sub Frm_Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' A nonzero Switch_User_Flag means the form is closing for a user switch, so confirmation
        ' and backup are skipped and the login form is shown again.
        If Switch_User_Flag = 0 Then
            Dim PC_Name As String = My.Computer.Name
            If MessageBox.Show("Are you Sure you want to exit?", "Exit Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' Backup is offered only on the machine whose name is exactly "POS".
                If PC_Name = "POS" Then
                    If MessageBox.Show("Do you want to perfrom system backup?", "Exit Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                        Backup()

                    End If

                End If
                ' Backup runs synchronously, so Frm_LOGO closes only after any backup and its
                ' message box have finished.
                Frm_LOGO.Close()
            Else
                ' Answering No cancels the close, so the form stays open.
                e.Cancel = True
            End If

        Else
            Frm_Login.Visible = True
        End If

    End Sub

    Sub Backup()
        ' Paths are joined by plain string concatenation, so each configured directory must end
        ' with a backslash. For example, Source "C:\Data\" plus MDF "pos.mdf" gives
        ' "C:\Data\pos.mdf".
        Google_Drive_Directory = ConfigurationManager.AppSettings.Get("Google_Drive")
        MDF = ConfigurationManager.AppSettings.Get("MDF")
        LDF = ConfigurationManager.AppSettings.Get("LDF")
        PC_Drive_Directory = ConfigurationManager.AppSettings.Get("PC_Drive")
        USB_Drive_Directory = ConfigurationManager.AppSettings.Get("USB_Drive")
        Source = ConfigurationManager.AppSettings.Get("Source")

        If Not (IO.Directory.Exists(PC_Drive_Directory)) Then
            Dim di As IO.DirectoryInfo = IO.Directory.CreateDirectory(PC_Drive_Directory)
        End If

        Try
        ' If the service cannot be reached or stopped, the first Catch reports the failure and
        ' returns before any folder is built or file copied.
        service = New ServiceController("MSSQL$POS", "POS")
        ' Stop Services
        If service.Status = ServiceProcess.ServiceControllerStatus.Running Then

            service.Stop()

        End If

        ' Refresh() updates the property values to reflect the service's actual status
        service.Refresh()

        ' This loop polls with no delay and no timeout. It issues Stop again if the service shows
        ' as Running, and it exits only once the status reads Stopped.
        While True
            If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then

                Exit While
            End If

            service.Refresh()

            If service.Status = ServiceProcess.ServiceControllerStatus.Running Then

                service.Stop()

            End If

        End While
        Catch ex As Exception
            MsgBox("Database Backup Failed" + vbCrLf + ex.Message, vbInformation, "")
            Exit Sub
        End Try

        Try
            ' The day of the week becomes a subfolder name. That gives seven rotating backup sets,
            ' and each one is overwritten a week later.
            Dim path As String = Today.DayOfWeek



            ' The trailing backslash lets file names be appended directly below.
            PC_Drive_Directory = PC_Drive_Directory + path + "\"
            USB_Drive_Directory = USB_Drive_Directory + path + "\"
            Google_Drive_Directory = Google_Drive_Directory + path + "\"


            If Not (IO.Directory.Exists(PC_Drive_Directory)) Then
                Dim di As IO.DirectoryInfo = IO.Directory.CreateDirectory(PC_Drive_Directory)
            End If

            If Not (IO.Directory.Exists(USB_Drive_Directory)) Then
                Dim di As IO.DirectoryInfo = IO.Directory.CreateDirectory(USB_Drive_Directory)
            End If

            If Not (IO.Directory.Exists(Google_Drive_Directory)) Then
                Dim di As IO.DirectoryInfo = IO.Directory.CreateDirectory(Google_Drive_Directory)
            End If

            ' Waits a fixed five seconds after the Stopped status before touching the database
            ' files.
            System.Threading.Thread.Sleep(5000)

            ' Overwrite is True, so last week's copy in the same weekday folder is replaced. The
            ' copies run in this order: PC, Google Drive, USB. A failure stops the remaining
            ' copies.
            IO.File.Copy(Source + LDF, PC_Drive_Directory + LDF, True)
            IO.File.Copy(Source + MDF, PC_Drive_Directory + MDF, True)

            IO.File.Copy(Source + LDF, Google_Drive_Directory + LDF, True)
            IO.File.Copy(Source + MDF, Google_Drive_Directory + MDF, True)

            IO.File.Copy(Source + LDF, USB_Drive_Directory + LDF, True)
            IO.File.Copy(Source + MDF, USB_Drive_Directory + MDF, True)

            service.Refresh()
            ' If any copy throws, control jumps to the Catch, which starts the service again.
            If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then

                ' The service is started only if it still reads Stopped, so a service already
                ' running is left alone.
                service.Start()

            End If

            service.Refresh()

            ' Waits with no timeout until the service reports Running. A Stopped status seen after
            ' the start request throws, so the Catch path handles it.
            While True


                If service.Status = ServiceProcess.ServiceControllerStatus.Running Then

                    Exit While
                End If

                service.Refresh()
                If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    Throw New InvalidOperationException("The database service did not start.")
                End If

            End While
            MsgBox("Database Backup succeeded", vbInformation, "")
        Catch ex As Exception
            ' The restart attempt is wrapped in its own empty Catch, so an error while restarting
            ' cannot hide the original failure message.
            Try
                service.Refresh()
                If service.Status = ServiceProcess.ServiceControllerStatus.Stopped Then
                    service.Start()
                End If
            Catch
            End Try

            MsgBox("Database Backup Failed" + vbCrLf + ex.Message, vbInformation, "")
        End Try


    End Sub

    Private Sub Frm_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Frm_Login.Visible = False
        GIVE_ACCESS = 0
        con = New SqlClient.SqlConnection
        ' Counter selects this workstation's row in Setup_Printers below.
        con.ConnectionString = ConfigurationSettings.AppSettings.Get("Connectionstring")
        Counter = ConfigurationSettings.AppSettings.Get("Counter")
        Crystal_Report = ConfigurationSettings.AppSettings.Get("Crystal Report Directory")

        ' Ordering by id descending with TOP (1) takes the most recently inserted rate row.
        sql = " Select   TOP (1)  LBP_Rate_Sell, LBP_Rate_Buy, EUR_Rate_Sell, EUR_Rate_Buy, Diamond_Buying, Diamond_Selling, Gold_Buying_18K_Real, Gold_Buying_21K_Real,Gold_Buying_14K_Real, Gold_Buying_18K, Gold_Buying_21K,Gold_Buying_14K, Gold_Selling_18K, Gold_Selling_21K, Gold_Selling_14K,Ounce from Exchange_Rates order by id desc"


        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt)
        con.Close()
        Me.DG_Temp.DataSource = dt
        ' Cells are read by column position in the SELECT order: index 0 is LBP_Rate_Sell and
        ' index 15 is Ounce. An empty Exchange_Rates table makes this throw, and nothing here
        ' catches it.
        LBP_RATE_SELL = DG_Temp(0, 0).Value
        LBP_RATE_Buy = DG_Temp(1, 0).Value
        EURO_RATE_SELL = DG_Temp(2, 0).Value
        EURO_RATE_BUY = DG_Temp(3, 0).Value
        Diamond_Buying = DG_Temp(4, 0).Value
        Diamond_Selling = DG_Temp(5, 0).Value
        Gold_Buying_18K_Real = DG_Temp(6, 0).Value
        Gold_Buying_21K_Real = DG_Temp(7, 0).Value
        Gold_Buying_14K_Real = DG_Temp(8, 0).Value
        Gold_Buying_18K = DG_Temp(9, 0).Value
        Gold_Buying_21K = DG_Temp(10, 0).Value
        Gold_Buying_14K = DG_Temp(11, 0).Value
        Gold_Selling_18K = DG_Temp(12, 0).Value
        Gold_Selling_21K = DG_Temp(13, 0).Value
        Gold_Selling_14K = DG_Temp(14, 0).Value
        Gold_Ounce = DG_Temp(15, 0).Value
        Check_User_Access()
        ' The query is left in the shared sql variable immediately before load_Daily_Management is
        ' called.
        sql = " select operation_day,max(order_ID)FROM operation_day where status='0' group by operation_day"
        load_Daily_Management()


        sql = " select orders_1,orders_2,Cashier,Barcode FROM Setup_Printers where counter=@counter "

        cmd = New SqlClient.SqlCommand(sql, con)
        ' A missing Counter setting is sent as an empty string rather than null.
        cmd.Parameters.AddWithValue("@counter", If(Counter, ""))
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim di As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(di)
        con.Close()
        Me.DG_Temp.DataSource = di
        ' If no printer row matches this counter, the cell read throws. The empty Catch then
        ' leaves the printer variables as they were.
        Try
            Printer_Orders_1 = DG_Temp(0, 0).Value.ToString()
            Printer_Orders_2 = DG_Temp(1, 0).Value.ToString()
            Printer_Cashier = DG_Temp(2, 0).Value.ToString()
            Printer_Barcode = DG_Temp(3, 0).Value.ToString()
        Catch ex As Exception

        End Try

        ' Rows are ordered newest first, so row 0 of DG_Temp holds the latest tax settings.
        sql = " select State_Tax,Excise_Tax,Additional_Tax FROM Setup_Taxes order by ID Desc "

        cmd = New SqlClient.SqlCommand(sql, con)
        adp = New SqlClient.SqlDataAdapter(cmd)
        Dim st As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(st)
        con.Close()
        Me.DG_Temp.DataSource = st
        Try
            State_Tax = DG_Temp(0, 0).Value.ToString()
            Excise_Tax = DG_Temp(1, 0).Value.ToString()
            Additional_Tax = DG_Temp(2, 0).Value.ToString()
        Catch ex As Exception

        End Try

        ' Only the six gold buy and sell prices go into the ticker, each wrapped in spacing and an
        ' asterisk separator.
        T_Ticker.Text = "      Gold 18K Buying Price is $" + Gold_Buying_18K + "      * "
        T_Ticker.Text = T_Ticker.Text + "      Gold 21K Buying Price is $" + Gold_Buying_21K + "      * "
        T_Ticker.Text = T_Ticker.Text + "      Gold 14K Buying Price is $" + Gold_Buying_14K + "      * "
        T_Ticker.Text = T_Ticker.Text + "      Gold 18K Selling Price is $" + Gold_Selling_18K + "      * "
        T_Ticker.Text = T_Ticker.Text + "      Gold 21K Selling Price is $" + Gold_Selling_21K + "      * "
        T_Ticker.Text = T_Ticker.Text + "      Gold 14K Selling Price is $" + Gold_Selling_14K + "      * "

        ' Appends the upper-cased user name from the hidden login form's T_USER box to the window
        ' title.
        Me.Text = Me.Text + " -> Welcome -> " + Frm_Login.T_USER.Text.ToUpper
    End Sub

End Class
