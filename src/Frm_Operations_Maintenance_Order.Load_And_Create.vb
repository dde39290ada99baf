Imports System.Configuration
Imports System.Data.SqlClient
Partial Public Class Frm_Operations_Maintenance_Order
    Inherits System.Windows.Forms.Form

    Private Sub Frm_Operations_Maintenance_Order_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Connection String
        con = New SqlConnection
        con.ConnectionString = ConfigurationManager.AppSettings.Get(0)
        Store_Directory = ConfigurationManager.AppSettings.Get("Maintenance_Order_Directory")
        ' The program keeps one SMS text for its orders, the one the special orders read.
        SMS_BODY = ConfigurationManager.AppSettings.Get("SMS_Body_Special_Order")
        load_drop_down_lists()
        Load_Pending_Products()
        TC_Production.Controls.Remove(TP_Details)
    End Sub

    Private Sub Frm_Operations_Maintenance_Order_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Yes clears the login fields and closes the main form, which then shows the login again.
        If MessageBox.Show("Do you want to switch off the user?", "Exit Confirmaiton", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Frm_Main.Switch_User_Flag = 1
            Frm_Login.T_USER.Text = ""
            Frm_Login.t_password.Text = ""
            Frm_Login.T_Code.Text = ""
            Frm_Main.Close()
        End If
    End Sub

    ''' <summary>
    ''' The form swaps its two pages by adding one and removing the other. Mono's TabControl keeps
    ''' the selected index when the first page goes, so the page that moves into that place stays
    ''' hidden and SelectTab, finding the index unchanged, does not show it.
    ''' </summary>
    Private Sub TC_Production_ControlRemoved(sender As Object, e As ControlEventArgs) Handles TC_Production.ControlRemoved
        If TC_Production.SelectedTab IsNot Nothing Then TC_Production.SelectedTab.Show()
    End Sub

    ''' <summary>
    ''' Fills the service and product lists from what Setup Type Service and Setup Products keep,
    ''' through the hidden DG_DROP grid. The service list is pick-only, so its price lookup matches.
    ''' The last grid row is the empty new-row entry and is not listed.
    ''' </summary>
    Sub load_drop_down_lists()
        'Type Of Service
        CB_Type_Of_Service.Items.Clear()
        sql = " select Type_Service FROM Setup_Type_Service order by Type_Service ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt As New DataTable
        con.Open()
        adp.Fill(dt)
        con.Close()
        DG_DROP.DataSource = dt
        For i = 0 To DG_DROP.RowCount - 2
            CB_Type_Of_Service.Items.Add(DG_DROP.Item(0, i).Value.ToString)
        Next

        'Products
        CB_Product.Items.Clear()
        sql = " select Product FROM Setup_Products order by Product ASC "
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt1 As New DataTable
        con.Open()
        adp.Fill(dt1)
        con.Close()
        DG_DROP.DataSource = dt1
        For i = 0 To DG_DROP.RowCount - 2
            CB_Product.Items.Add(DG_DROP.Item(0, i).Value.ToString)
        Next
    End Sub

    ''' <summary>
    ''' Lists every pending maintenance order, as the Search button does with both filters empty,
    ''' but never opens one by itself. Rows whose lines already have a supplier (Supp Count, grid
    ''' column 6) are painted yellow.
    ''' </summary>
    Sub Load_Pending_Products()
        sql = "Select p.ID,p.Entry_date, Ref_Number,CC.Name,p.Employee,(select count(pd.id)from product_details PD where P_ID=P.ID and pd.S_ID<>0) as [Supp Count] from product P,Clients CC where CC.id = P.Client_ID  and status='Pending' and p.Delete_Flag='0' and p.type='Maintenance Order' order by P.ID Asc"
        cmd = New SqlCommand(sql, con)
        adp = New SqlDataAdapter(cmd)
        Dim dt_product As New DataTable
        con.Open()
        adp.SelectCommand.ExecuteNonQuery()
        adp.Fill(dt_product)
        con.Close()
        DG_Products.DataSource = dt_product

        If DG_Products.RowCount <> 1 Then
            Dim ii As Integer = 0
            Do
                If DG_Products.Item(6, ii).Value.ToString.Trim <> "0" Then
                    DG_Products.Rows(ii).DefaultCellStyle.BackColor = Color.Yellow
                    DG_Products.Rows(ii).DefaultCellStyle.ForeColor = Color.Black
                End If
                ii = ii + 1
            Loop Until ii = DG_Products.RowCount - 1
            DG_Products.Rows(0).Selected = False
        End If
    End Sub

    ''' <summary>
    ''' Saves the order for the client chosen by New, with the MO number Load_Next_Ref gave it, and
    ''' opens it for its service lines. P_ID becomes the new order's ID.
    ''' </summary>
    Private Sub B_Create_Product_Click(sender As Object, e As EventArgs) Handles B_Create_Product.Click
        If Client_Id = "" Then
            MsgBox("Client is mandatory", MsgBoxStyle.Information, "")
            Exit Sub
        End If
        Entry_Date = Now()
        sql = "Insert into product (Type,Entry_Date,Prefix,Ref,Ref_Number,Client_ID,Qty,Image,Status,Delete_Flag,Payment_Flag,Paid_Amount,Delivery_Status,Total_Selling_Price,Employee) Values ( 'Maintenance Order',@Entry_Date,@Prefix,@Ref,@Ref_Number,@Client_ID,@Qty,@Image,'Pending','0','0','0','Pending','0',@Employee)  ; SELECT SCOPE_IDENTITY()"
        cmd = New SqlCommand(sql, con)
        cmd.Parameters.AddWithValue("@Entry_Date", Entry_Date)
        cmd.Parameters.AddWithValue("@Prefix", Prefix)
        cmd.Parameters.AddWithValue("@Ref", Next_Ref)
        cmd.Parameters.AddWithValue("@Ref_Number", T_Ref_Number.Text)
        cmd.Parameters.AddWithValue("@Client_ID", Client_Id)
        cmd.Parameters.AddWithValue("@Qty", T_QTY.Text)
        cmd.Parameters.AddWithValue("@Image", If(File_Name, ""))
        cmd.Parameters.AddWithValue("@Employee", Frm_Login.T_USER.Text.ToUpper)
        con.Open()
        P_ID = cmd.ExecuteScalar().ToString
        con.Close()

        If File_Name <> "" Then
            Create_Image_Maintenance_Order()
        End If
        Load_Product_Details()
        B_Create_Product.Visible = False
        P_Product.Visible = True
        P_Product_Totals.Visible = True
    End Sub

    ''' <summary>
    ''' Copies the uploaded picture (Directory) into the order's own folder, the setting's path plus
    ''' P_ID, where Load_Product_Main reads it back. A picture already there is not copied again.
    ''' </summary>
    Sub Create_Image_Maintenance_Order()
        If ConfigurationManager.AppSettings.Get("Images Location") = "Local" Then
            Store_Directory = ConfigurationManager.AppSettings.Get("Maintenance_Order_Directory") & P_ID & "\"
            If Not IO.Directory.Exists(Store_Directory) Then
                IO.Directory.CreateDirectory(Store_Directory)
            End If
            If Directory <> Store_Directory & File_Name Then
                Cls_Image_Compress_Save.Image_Compress_Save(Directory, Store_Directory, File_Name)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the chosen service line for editing. Columns follow Load_Product_Details, after the
    ''' designer's button column: 1 ID, 2 supplier name, 6 status, 7 weight after, 8 supplier USD,
    ''' 9 supplier gold, 10 cost price, 12 supplier ID and 13 charge. The supplier and its amounts
    ''' are kept as they were, so B_Update moves only the change.
    ''' </summary>
    Private Sub DG_Product_Details_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DG_Product_Details.CellContentClick
        If DG_Product_Details.SelectedRows(0).Index <> DG_Product_Details.RowCount - 1 Then
            Dim Row As Integer = DG_Product_Details.SelectedRows(0).Index
            PD_ID = DG_Product_Details.Item(1, Row).Value.ToString
            T_Supplier_Name.Text = DG_Product_Details.Item(2, Row).Value.ToString
            CB_Status.Text = DG_Product_Details.Item(6, Row).Value.ToString
            T_Weight_After.Text = DG_Product_Details.Item(7, Row).Value.ToString
            T_Supplier_USD.Text = DG_Product_Details.Item(8, Row).Value.ToString
            T_Supplier_Gold_24.Text = DG_Product_Details.Item(9, Row).Value.ToString
            T_Item_Cost_Price.Text = DG_Product_Details.Item(10, Row).Value.ToString
            T_Item_Selling_Price_USD.Text = DG_Product_Details.Item(13, Row).Value.ToString
            S_ID = DG_Product_Details.Item(12, Row).Value.ToString
            S_ID_OLD = S_ID
            Supplier_USD_Before = T_Supplier_USD.Text
            Supplier_Gold_Before = T_Supplier_Gold_24.Text

            P_Product_Details.Visible = True
        End If
    End Sub

    Private Sub T_Cost_Price_Diamonds_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price_Diamonds.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = Keys.Delete Then
            If e.KeyChar = "." Then
                If T_Cost_Price_Diamonds.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub T_Cost_Price_Labor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles T_Cost_Price_Labor.KeyPress
        If Char.IsNumber(e.KeyChar) Or Asc(e.KeyChar) = Keys.Back Or Asc(e.KeyChar) = Keys.Delete Then
            If e.KeyChar = "." Then
                If T_Cost_Price_Labor.Text.IndexOf(".") > -1 Then
                    e.Handled = True
                End If
            End If
        Else
            e.Handled = True
        End If
    End Sub
End Class
