' Saves a new special order, prints a slip for it, copies an attached image into a folder named
' after the order, and lists pending orders in a grid. The methods share form fields (con, cmd,
' sql, adp, P_ID, Client_Id, Entry_Date, File_Name). The create handler sets P_ID from the insert,
' and the image and print steps read it, so they must run after that insert. Each database step
' opens and closes the shared connection itself, so no step may start while con is already open.
' The Load handler must set the connection string before any query runs.
Imports System.Configuration
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Special_Order
    Inherits System.Windows.Forms.Form

    Private Sub B_Create_Product_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Create_Product.Click
        ' Captured once so the stored row and the printed slip carry the same timestamp.
        Entry_Date = Now()

        ' Each check only rejects an empty value; the first empty one shows its message and
        ' returns before anything is written.
        If T_Description.Text = "" Then
            MsgBox("Description is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If T_QTY.Text = "" Then
            MsgBox("Qty is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        ' Client_Id is a form field, not a text box, so it must already hold the chosen client's
        ' id.
        If Client_Id = "" Then
            MsgBox("Client is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If T_Estimated_Weight.Text = "" Then
            MsgBox("Estimated Weight is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If

        If T_Estimated_Selling_Price.Text = "" Then
            MsgBox("Estimated Selling Price is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        If T_Down_Payment.Text = "" Then
            MsgBox("Downpayment is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        ' Fixed values set type 'Special Order', prefix 'SO', both statuses 'Pending' and the
        ' flags and amounts to '0'. SELECT SCOPE_IDENTITY() in the same batch returns the new
        ' row's id, which ExecuteScalar stores in P_ID.
        sql = "Insert into product (Type,Entry_Date,Prefix,Ref,Ref_Number,Client_ID,Product,Qty,Description,Image,Status,Delete_Flag,Estimated_Weight,Estimated_Selling_Price,DownPayment,Payment_Flag,Paid_Amount,Delivery_Status,Total_Selling_Price,Employee) Values ( 'Special Order',@Entry_Date,'SO',@Ref,@Ref_Number,@Client_ID,@Product,@Qty,@Description,@Image,'Pending','0',@Estimated_Weight,@Estimated_Selling_Price,@DownPayment,'0','0','Pending','0',@Employee)  ; SELECT SCOPE_IDENTITY()"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Entry_Date))
        cmd.Parameters.AddWithValue("@Ref", CStr(Next_Ref))
        cmd.Parameters.AddWithValue("@Client_ID", CStr(Client_Id))
        cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Product", CB_Product.Text)
        cmd.Parameters.AddWithValue("@Qty", T_QTY.Text)
        cmd.Parameters.AddWithValue("@Description", T_Description.Text)
        ' When no image was picked, File_Name is Nothing and an empty string is stored instead.
        cmd.Parameters.AddWithValue("@Image", If(File_Name, ""))
        cmd.Parameters.AddWithValue("@Estimated_Weight", T_Estimated_Weight.Text)
        cmd.Parameters.AddWithValue("@Estimated_Selling_Price", T_Estimated_Selling_Price.Text)
        cmd.Parameters.AddWithValue("@DownPayment", T_Down_Payment.Text)
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        ' Finally closes the connection even if the insert throws; the exception still propagates,
        ' so nothing below runs.
        Try
            P_ID = cmd.ExecuteScalar()
        Finally
            con.Close()
        End Try

        ' VB string comparison treats Nothing as "", so a missing file name also skips the copy.
        If File_Name <> "" Then
            Create_Image_Special_Order()
        End If
        ' Printing follows the insert because the slip's order barcode is built from P_ID.
        Print_Special_Order()
        T_Down_Payment.Enabled = False
        P_Product.Visible = True
        P_Product_Totals.Visible = True
    End Sub
    ''' <summary>
    ''' Price variant of the slip: it also looks up the client's balance and adds balance and price
    ''' text before printing with the price report.
    ''' </summary>
    Sub Print_Special_Order_Price()
        sql = " Delete  Z_Client_PV Where Counter=@Counter "
        cmd = New SqlCommand(sql, con)
        ' Rows are keyed by Frm_Main.Counter; deleting first leaves exactly one staging row for
        ' this counter when the report reads it.
        cmd.Parameters.AddWithValue("@Counter", CStr(Frm_Main.Counter))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        sql = "Select Account_Balance from Clients where id=@Client_ID"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Client_ID", CStr(Client_Id))
        adp = New SqlDataAdapter(cmd)
        Dim dt_product As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_product)
        con.Close()

        ' Rows(0) requires the client row to exist; an empty result throws here.
        Dim Balance_USD As String = dt_product.Rows(0).Item(0).ToString
        Balance_USD = "Balance: $" & Balance_USD
        ' The barcode text joins a prefix and an id inside asterisks: Client_Id "25" gives
        ' "*100025*", and P_ID 7 gives "*4007*".
        C_ID_BC = "*1000" & Client_Id & "*"
        SO_ID_BC = "*400" & P_ID & "*"

        sql = "insert into  Z_Client_PV (Counter,Type,Entry_Date, C_ID, Name, R_ID,I_Amount,Balance_USD) Values (@Counter,'Special Order',@Entry_Date,@C_ID,@Name,@R_ID,@I_Amount,@Balance_USD)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", CStr(Frm_Main.Counter))
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Entry_Date))
        cmd.Parameters.AddWithValue("@C_ID", CStr(C_ID_BC))
        cmd.Parameters.AddWithValue("@R_ID", CStr(SO_ID_BC))
        cmd.Parameters.AddWithValue("@Balance_USD", Balance_USD)
        cmd.Parameters.AddWithValue("@Name", T_Client_Name.Text)
        ' I_Amount receives formatted text, for example "Price: $150", not a number.
        cmd.Parameters.AddWithValue("@I_Amount", "Price: $" & T_Total_Selling_Price.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        ' The report's query selects only this counter's staging rows and sends them to the
        ' cashier printer named on the main form.
        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Client_PV where Counter='" & Frm_Main.Counter & "' ", "Z_Client_PV", "CR.Client_PV_Order_Price.rpt", Frm_Main.Printer_Cashier)
    End Sub
    ''' <summary>
    ''' Same staging-and-print sequence as the price variant, but without the balance and amount
    ''' columns and using the plain order report.
    ''' </summary>
    Sub Print_Special_Order()

        sql = " Delete Z_Client_PV Where Counter=@Counter"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", CStr(Frm_Main.Counter))
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        C_ID_BC = "*1000" & Client_Id & "*"
        SO_ID_BC = "*400" & P_ID & "*"
        sql = "insert into  Z_Client_PV (Counter,Type,Entry_Date, C_ID, Name, R_ID) Values (@Counter,'Special Order',@Entry_Date,@C_ID,@Name,@R_ID)"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Counter", CStr(Frm_Main.Counter))
        cmd.Parameters.AddWithValue("@Entry_Date", CStr(Entry_Date))
        cmd.Parameters.AddWithValue("@C_ID", CStr(C_ID_BC))
        cmd.Parameters.AddWithValue("@R_ID", CStr(SO_ID_BC))
        cmd.Parameters.AddWithValue("@Name", T_Client_Name.Text)
        con.Open()
        cmd.ExecuteNonQuery()
        con.Close()

        Cls_Print_Control.Fn_Print_Direct_CR("select * from Z_Client_PV Where Counter='" & Frm_Main.Counter & "' ", "Z_Client_PV", "CR.Client_PV_Order.rpt", Frm_Main.Printer_Cashier)

    End Sub
    Sub Create_Image_Special_Order()

        Store_Directory = ConfigurationManager.AppSettings.Get("Special_Order_Directory")
        ' The setting must end with a path separator: "Base\" with P_ID 12 becomes "Base\12\".
        Store_Directory = Store_Directory & P_ID & "\"
        If Not IO.Directory.Exists(Store_Directory) Then IO.Directory.CreateDirectory(Store_Directory)

        Try
            ' Every top-level file already in the folder is deleted first, so it ends up holding
            ' only the new image; the empty Catch means a failed delete is silently skipped.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(Store_Directory, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                My.Computer.FileSystem.DeleteFile(foundFile, FileIO.UIOption.AllDialogs, FileIO.RecycleOption.DeletePermanently)
            Next
        Catch

        End Try

        'Store Image
        If Directory <> Store_Directory & File_Name Then
            ' Directory is the source path of the picked image; the copy is skipped when source
            ' and target are the same file, and True overwrites an existing file of that name.
            System.IO.File.Copy(Directory, Store_Directory & File_Name, True)
        End If

    End Sub

    Private Sub DG_Product_Details_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Product_Details.CellContentClick

        ' The grid's last row is skipped. SelectedRows(0) needs a selected row. Column positions
        ' 1, 6 to 10 and 12 must match the grid's column order.
        If DG_Product_Details.SelectedRows(0).Index <> DG_Product_Details.RowCount - 1 Then
            PD_ID = DG_Product_Details.Item(1, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            CB_Status.Text = DG_Product_Details.Item(6, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            T_Weight_After.Text = DG_Product_Details.Item(7, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            T_Supplier_USD.Text = DG_Product_Details.Item(8, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            T_Supplier_Gold.Text = DG_Product_Details.Item(9, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            T_Item_Cost_Price.Text = DG_Product_Details.Item(10, DG_Product_Details.SelectedRows(0).Index).Value.ToString

            S_ID = DG_Product_Details.Item(12, DG_Product_Details.SelectedRows(0).Index).Value.ToString
            ' The supplier values are kept as they were loaded from the row.
            Supplier_USD_Before = T_Supplier_USD.Text
            Supplier_Gold_Before = T_Supplier_Gold.Text

            P_Product_Details.Visible = True
        End If

    End Sub

    Private Sub Frm_Operations_Special_Order_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Yes clears the login fields, sets the switch-user flag and closes the main form. No
        ' leaves e.Cancel unset, so this form still closes.
        If (MessageBox.Show("Do you want to switch off the user?", _
                         "Exit Confirmaiton", _
                         MessageBoxButtons.YesNo) = DialogResult.Yes) Then

            Frm_Main.Switch_User_Flag = 1
            Frm_Login.T_USER.Text = ""
            Frm_Login.t_password.Text = ""
            Frm_Login.T_Code.Text = ""
            Frm_Main.Close()
        Else
        End If

    End Sub

    Private Sub Frm_Operations_Special_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        'Connection String
        con = New SqlConnection
        ' Get(0) reads the first appSettings entry by position, so that entry must be the
        ' connection string.
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Store_Directory = ConfigurationManager.AppSettings.Get("Special_Order_Directory")
        SMS_BODY = ConfigurationManager.AppSettings.Get("SMS_Body_Special_Order")
        load_drop_down_lists()
        Load_Pending_Products()
        ' The details tab page is taken out of the tab control at load, so it stays hidden until
        ' code puts it back.
        TC_Production.Controls.Remove(TP_Details)
        NOT_NEW = "0"
    End Sub

    Sub Load_Pending_Products()

        ' Lists pending, non-deleted special orders joined to their client names; Count_Supp
        ' counts each order's product_details rows.
        sql = "Select p.ID,p.Entry_Date, Ref_Number,CC.Name,Product,Description,Qty,Estimated_Weight,Estimated_Selling_Price,DownPayment,(select count(pd.id)  from product_details PD where P_ID=P.ID) as [Count_Supp],p.Employee from product P,Clients CC where CC.id = P.Client_ID  and status='Pending' and p.Delete_Flag='0' and p.type='Special Order'  order by P.ID Asc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_product As DataTable = New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_product)
        con.Close()

        DG_Products.DataSource = dt_product


        Dim ii As Integer

        ' A RowCount of 1 skips the loop. Otherwise it visits rows 0 to RowCount-2, and any row
        ' whose column-11 value is not "0" is painted yellow with black text.
        If DG_Products.RowCount <> 1 Then
            ii = 0
            Do
                If DG_Products.Item(11, ii).Value.ToString.Trim = "0" Then

                Else
                    DG_Products.Rows(ii).DefaultCellStyle.BackColor = Color.Yellow
                    DG_Products.Rows(ii).DefaultCellStyle.ForeColor = Color.Black
                End If
                ii = ii + 1
            Loop Until ii = DG_Products.RowCount - 1
            ' Clears the first row's default selection so no order shows as selected after
            ' loading.
            DG_Products.Rows(0).Selected = False
        End If
    End Sub

End Class
