Partial Class Frm_Operations_Maintenance_Order
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Maintenance_Order))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TP_Details = New System.Windows.Forms.TabPage()
        Me.B_Delete_Product = New System.Windows.Forms.Button()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.P_Product = New System.Windows.Forms.Panel()
        Me.P_Product_Totals = New System.Windows.Forms.Panel()
        Me.CB_Print = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.T_Total_Selling_Price = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Total_Cost_Price = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Send_SMS = New System.Windows.Forms.CheckBox()
        Me.T_Additional_Cost = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Weight_Diamonds = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_Stones = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_Diamonds = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_Labor = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.B_Sell_Product = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CB_Product_Status = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.P_Product_Details = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Equivalent_Selling_Price_LBP = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Item_Selling_Price_USD = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.T_Supplier_Gold_18 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Return = New System.Windows.Forms.CheckBox()
        Me.T_Item_Cost_Price = New System.Windows.Forms.TextBox()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.T_Supplier_Gold_24 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.T_Supplier_USD = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Weight_After = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CB_Status = New System.Windows.Forms.ComboBox()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.CB_Product = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Weight_Before = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DTP_Start_Date = New System.Windows.Forms.DateTimePicker()
        Me.CB_Type_Of_Service = New System.Windows.Forms.ComboBox()
        Me.DG_Product_Details = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.B_Create_Product = New System.Windows.Forms.Button()
        Me.B_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TC_Production = New System.Windows.Forms.TabControl()
        Me.TP_Summary = New System.Windows.Forms.TabPage()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_MO_Reference = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.T_Name_Mobile = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_New = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DG_Products = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TP_Details.SuspendLayout()
        Me.P_Product.SuspendLayout()
        Me.P_Product_Totals.SuspendLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Product_Details.SuspendLayout()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Details.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TC_Production.SuspendLayout()
        Me.TP_Summary.SuspendLayout()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(17, 34)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(129, 20)
        Me.Label17.TabIndex = 605
        Me.Label17.Text = "Type Of Service"
        'TP_Details
        Me.TP_Details.Controls.Add(Me.B_Delete_Product)
        Me.TP_Details.Controls.Add(Me.B_Back)
        Me.TP_Details.Controls.Add(Me.P_Product)
        Me.TP_Details.Controls.Add(Me.P_Details)
        Me.TP_Details.Location = New System.Drawing.Point(4, 25)
        Me.TP_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.TP_Details.Name = "TP_Details"
        Me.TP_Details.Padding = New System.Windows.Forms.Padding(4)
        Me.TP_Details.Size = New System.Drawing.Size(1769, 921)
        Me.TP_Details.TabIndex = 1
        Me.TP_Details.Text = "Maintenance Order Details"
        Me.TP_Details.UseVisualStyleBackColor = True
        'B_Delete_Product
        Me.B_Delete_Product.BackgroundImage = My.Resources.Resources.add_to_existing_button
        Me.B_Delete_Product.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Product.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Delete_Product.FlatAppearance.BorderSize = 0
        Me.B_Delete_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete_Product.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Product.Location = New System.Drawing.Point(1539, 140)
        Me.B_Delete_Product.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Delete_Product.Name = "B_Delete_Product"
        Me.B_Delete_Product.Size = New System.Drawing.Size(149, 60)
        Me.B_Delete_Product.TabIndex = 1889
        Me.B_Delete_Product.Text = "Delete Order"
        Me.B_Delete_Product.UseVisualStyleBackColor = True
        Me.B_Delete_Product.Visible = False
        'B_Back
        Me.B_Back.BackgroundImage = CType(resources.GetObject("B_Back.BackgroundImage"), System.Drawing.Image)
        Me.B_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Back.ForeColor = System.Drawing.Color.Black
        Me.B_Back.Location = New System.Drawing.Point(1559, 35)
        Me.B_Back.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Size = New System.Drawing.Size(132, 71)
        Me.B_Back.TabIndex = 1910
        Me.B_Back.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Back.UseCompatibleTextRendering = True
        Me.B_Back.UseVisualStyleBackColor = True
        'P_Product
        Me.P_Product.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Product.Controls.Add(Me.P_Product_Totals)
        Me.P_Product.Controls.Add(Me.P_Product_Details)
        Me.P_Product.Controls.Add(Me.B_Add)
        Me.P_Product.Controls.Add(Me.CB_Product)
        Me.P_Product.Controls.Add(Me.Label2)
        Me.P_Product.Controls.Add(Me.T_Weight_Before)
        Me.P_Product.Controls.Add(Me.Label23)
        Me.P_Product.Controls.Add(Me.Label22)
        Me.P_Product.Controls.Add(Me.T_Description)
        Me.P_Product.Controls.Add(Me.Label13)
        Me.P_Product.Controls.Add(Me.DTP_Start_Date)
        Me.P_Product.Controls.Add(Me.CB_Type_Of_Service)
        Me.P_Product.Controls.Add(Me.Label17)
        Me.P_Product.Controls.Add(Me.DG_Product_Details)
        Me.P_Product.Location = New System.Drawing.Point(12, 220)
        Me.P_Product.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Product.Name = "P_Product"
        Me.P_Product.Size = New System.Drawing.Size(1745, 602)
        Me.P_Product.TabIndex = 603
        Me.P_Product.Visible = False
        'P_Product_Totals
        Me.P_Product_Totals.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Product_Totals.Controls.Add(Me.CB_Print)
        Me.P_Product_Totals.Controls.Add(Me.Button2)
        Me.P_Product_Totals.Controls.Add(Me.DG_DROP)
        Me.P_Product_Totals.Controls.Add(Me.DG_Temp)
        Me.P_Product_Totals.Controls.Add(Me.T_Total_Selling_Price)
        Me.P_Product_Totals.Controls.Add(Me.Label6)
        Me.P_Product_Totals.Controls.Add(Me.T_Total_Cost_Price)
        Me.P_Product_Totals.Controls.Add(Me.Label1)
        Me.P_Product_Totals.Controls.Add(Me.CB_Send_SMS)
        Me.P_Product_Totals.Controls.Add(Me.T_Additional_Cost)
        Me.P_Product_Totals.Controls.Add(Me.Label30)
        Me.P_Product_Totals.Controls.Add(Me.T_Weight_Gold)
        Me.P_Product_Totals.Controls.Add(Me.Label14)
        Me.P_Product_Totals.Controls.Add(Me.T_Weight_Diamonds)
        Me.P_Product_Totals.Controls.Add(Me.Label15)
        Me.P_Product_Totals.Controls.Add(Me.T_Cost_Price_Stones)
        Me.P_Product_Totals.Controls.Add(Me.Label16)
        Me.P_Product_Totals.Controls.Add(Me.T_Cost_Price_Diamonds)
        Me.P_Product_Totals.Controls.Add(Me.Label11)
        Me.P_Product_Totals.Controls.Add(Me.T_Cost_Price_Labor)
        Me.P_Product_Totals.Controls.Add(Me.Label5)
        Me.P_Product_Totals.Controls.Add(Me.B_Sell_Product)
        Me.P_Product_Totals.Controls.Add(Me.Label33)
        Me.P_Product_Totals.Controls.Add(Me.CB_Product_Status)
        Me.P_Product_Totals.Controls.Add(Me.Panel2)
        Me.P_Product_Totals.Location = New System.Drawing.Point(4, 404)
        Me.P_Product_Totals.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Product_Totals.Name = "P_Product_Totals"
        Me.P_Product_Totals.Size = New System.Drawing.Size(1740, 201)
        Me.P_Product_Totals.TabIndex = 1886
        Me.P_Product_Totals.Visible = False
        'CB_Print
        Me.CB_Print.AutoSize = True
        Me.CB_Print.Checked = True
        Me.CB_Print.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.CB_Print.ForeColor = System.Drawing.Color.Black
        Me.CB_Print.Location = New System.Drawing.Point(1505, 1)
        Me.CB_Print.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Print.Name = "CB_Print"
        Me.CB_Print.Size = New System.Drawing.Size(137, 33)
        Me.CB_Print.TabIndex = 1927
        Me.CB_Print.Text = "Print MO"
        Me.CB_Print.UseVisualStyleBackColor = True
        'Button2
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1505, 34)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(175, 42)
        Me.Button2.TabIndex = 1926
        Me.Button2.Text = "Print MO"
        Me.Button2.UseVisualStyleBackColor = True
        'DG_DROP
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(983, 20)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(63, 37)
        Me.DG_DROP.TabIndex = 1911
        Me.DG_DROP.Visible = False
        'DG_Temp
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(900, 25)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(35, 32)
        Me.DG_Temp.TabIndex = 579
        Me.DG_Temp.Visible = False
        'T_Total_Selling_Price
        Me.T_Total_Selling_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Selling_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Selling_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Selling_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Selling_Price.Location = New System.Drawing.Point(983, 113)
        Me.T_Total_Selling_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Selling_Price.Name = "T_Total_Selling_Price"
        Me.T_Total_Selling_Price.Size = New System.Drawing.Size(173, 26)
        Me.T_Total_Selling_Price.TabIndex = 1916
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(988, 90)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 20)
        Me.Label6.TabIndex = 1917
        Me.Label6.Text = "Total Selling Price"
        'T_Total_Cost_Price
        Me.T_Total_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost_Price.Location = New System.Drawing.Point(752, 113)
        Me.T_Total_Cost_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Cost_Price.Name = "T_Total_Cost_Price"
        Me.T_Total_Cost_Price.ReadOnly = True
        Me.T_Total_Cost_Price.Size = New System.Drawing.Size(173, 26)
        Me.T_Total_Cost_Price.TabIndex = 1913
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(751, 90)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 20)
        Me.Label1.TabIndex = 1914
        Me.Label1.Text = "Total Cost Price"
        'CB_Send_SMS
        Me.CB_Send_SMS.AutoSize = True
        Me.CB_Send_SMS.Checked = True
        Me.CB_Send_SMS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Send_SMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Send_SMS.ForeColor = System.Drawing.Color.Black
        Me.CB_Send_SMS.Location = New System.Drawing.Point(1511, 83)
        Me.CB_Send_SMS.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Send_SMS.Name = "CB_Send_SMS"
        Me.CB_Send_SMS.Size = New System.Drawing.Size(158, 33)
        Me.CB_Send_SMS.TabIndex = 1912
        Me.CB_Send_SMS.Text = "Send SMS"
        Me.CB_Send_SMS.UseVisualStyleBackColor = True
        'T_Additional_Cost
        Me.T_Additional_Cost.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Additional_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Additional_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Additional_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Additional_Cost.Location = New System.Drawing.Point(504, 145)
        Me.T_Additional_Cost.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Additional_Cost.Name = "T_Additional_Cost"
        Me.T_Additional_Cost.Size = New System.Drawing.Size(173, 26)
        Me.T_Additional_Cost.TabIndex = 1910
        'Label30
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(501, 121)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(135, 20)
        Me.Label30.TabIndex = 1911
        Me.Label30.Text = "Other Cost Price"
        'T_Weight_Gold
        Me.T_Weight_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold.Location = New System.Drawing.Point(64, 73)
        Me.T_Weight_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Gold.Name = "T_Weight_Gold"
        Me.T_Weight_Gold.Size = New System.Drawing.Size(173, 26)
        Me.T_Weight_Gold.TabIndex = 1885
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(67, 49)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 20)
        Me.Label14.TabIndex = 1887
        Me.Label14.Text = "Weight of Gold"
        'T_Weight_Diamonds
        Me.T_Weight_Diamonds.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Diamonds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Diamonds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Diamonds.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Diamonds.Location = New System.Drawing.Point(64, 145)
        Me.T_Weight_Diamonds.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Diamonds.Name = "T_Weight_Diamonds"
        Me.T_Weight_Diamonds.Size = New System.Drawing.Size(173, 26)
        Me.T_Weight_Diamonds.TabIndex = 1886
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(67, 122)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(161, 20)
        Me.Label15.TabIndex = 1888
        Me.Label15.Text = "Weight of Diamonds"
        'T_Cost_Price_Stones
        Me.T_Cost_Price_Stones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_Stones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_Stones.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Stones.Location = New System.Drawing.Point(283, 144)
        Me.T_Cost_Price_Stones.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_Stones.Name = "T_Cost_Price_Stones"
        Me.T_Cost_Price_Stones.Size = New System.Drawing.Size(173, 26)
        Me.T_Cost_Price_Stones.TabIndex = 1881
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(279, 122)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(145, 20)
        Me.Label16.TabIndex = 1884
        Me.Label16.Text = "Stones Cost Price"
        'T_Cost_Price_Diamonds
        Me.T_Cost_Price_Diamonds.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_Diamonds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_Diamonds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_Diamonds.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Diamonds.Location = New System.Drawing.Point(283, 75)
        Me.T_Cost_Price_Diamonds.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_Diamonds.Name = "T_Cost_Price_Diamonds"
        Me.T_Cost_Price_Diamonds.Size = New System.Drawing.Size(173, 26)
        Me.T_Cost_Price_Diamonds.TabIndex = 1880
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(279, 51)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 20)
        Me.Label11.TabIndex = 1883
        Me.Label11.Text = "Diamond Cost Price"
        'T_Cost_Price_Labor
        Me.T_Cost_Price_Labor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_Labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_Labor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_Labor.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Labor.Location = New System.Drawing.Point(504, 78)
        Me.T_Cost_Price_Labor.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_Labor.Name = "T_Cost_Price_Labor"
        Me.T_Cost_Price_Labor.Size = New System.Drawing.Size(173, 26)
        Me.T_Cost_Price_Labor.TabIndex = 1879
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(500, 54)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 20)
        Me.Label5.TabIndex = 1882
        Me.Label5.Text = "Labor Cost Price"
        'B_Sell_Product
        Me.B_Sell_Product.BackgroundImage = CType(resources.GetObject("B_Sell_Product.BackgroundImage"), System.Drawing.Image)
        Me.B_Sell_Product.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Sell_Product.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Sell_Product.FlatAppearance.BorderSize = 0
        Me.B_Sell_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Sell_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Sell_Product.ForeColor = System.Drawing.Color.White
        Me.B_Sell_Product.Location = New System.Drawing.Point(1505, 122)
        Me.B_Sell_Product.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Sell_Product.Name = "B_Sell_Product"
        Me.B_Sell_Product.Size = New System.Drawing.Size(175, 53)
        Me.B_Sell_Product.TabIndex = 1877
        Me.B_Sell_Product.Text = "Update Product"
        Me.B_Sell_Product.UseVisualStyleBackColor = True
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(1251, 83)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(57, 20)
        Me.Label33.TabIndex = 1858
        Me.Label33.Text = "Status"
        'CB_Product_Status
        Me.CB_Product_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Product_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Product_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Product_Status.FormattingEnabled = True
        Me.CB_Product_Status.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Product_Status.Location = New System.Drawing.Point(1255, 111)
        Me.CB_Product_Status.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Product_Status.Name = "CB_Product_Status"
        Me.CB_Product_Status.Size = New System.Drawing.Size(173, 28)
        Me.CB_Product_Status.TabIndex = 1856
        'Panel2
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Location = New System.Drawing.Point(627, 44)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(177, 159)
        Me.Panel2.TabIndex = 1915
        'P_Product_Details
        Me.P_Product_Details.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Product_Details.Controls.Add(Me.Label10)
        Me.P_Product_Details.Controls.Add(Me.T_Equivalent_Selling_Price_LBP)
        Me.P_Product_Details.Controls.Add(Me.Label9)
        Me.P_Product_Details.Controls.Add(Me.T_Item_Selling_Price_USD)
        Me.P_Product_Details.Controls.Add(Me.Label31)
        Me.P_Product_Details.Controls.Add(Me.T_Supplier_Gold_18)
        Me.P_Product_Details.Controls.Add(Me.Label4)
        Me.P_Product_Details.Controls.Add(Me.CB_Return)
        Me.P_Product_Details.Controls.Add(Me.T_Item_Cost_Price)
        Me.P_Product_Details.Controls.Add(Me.B_Delete)
        Me.P_Product_Details.Controls.Add(Me.B_Update)
        Me.P_Product_Details.Controls.Add(Me.T_Supplier_Gold_24)
        Me.P_Product_Details.Controls.Add(Me.Label27)
        Me.P_Product_Details.Controls.Add(Me.T_Supplier_Name)
        Me.P_Product_Details.Controls.Add(Me.Button3)
        Me.P_Product_Details.Controls.Add(Me.T_Supplier_USD)
        Me.P_Product_Details.Controls.Add(Me.Label26)
        Me.P_Product_Details.Controls.Add(Me.T_Weight_After)
        Me.P_Product_Details.Controls.Add(Me.Label24)
        Me.P_Product_Details.Controls.Add(Me.Label25)
        Me.P_Product_Details.Controls.Add(Me.CB_Status)
        Me.P_Product_Details.Location = New System.Drawing.Point(1231, 4)
        Me.P_Product_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Product_Details.Name = "P_Product_Details"
        Me.P_Product_Details.Size = New System.Drawing.Size(509, 392)
        Me.P_Product_Details.TabIndex = 1876
        Me.P_Product_Details.Visible = False
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(132, 265)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(159, 20)
        Me.Label10.TabIndex = 1925
        Me.Label10.Text = "Equiv Charge (LBP)"
        'T_Equivalent_Selling_Price_LBP
        Me.T_Equivalent_Selling_Price_LBP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Equivalent_Selling_Price_LBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Equivalent_Selling_Price_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Equivalent_Selling_Price_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_Equivalent_Selling_Price_LBP.Location = New System.Drawing.Point(312, 262)
        Me.T_Equivalent_Selling_Price_LBP.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Equivalent_Selling_Price_LBP.Name = "T_Equivalent_Selling_Price_LBP"
        Me.T_Equivalent_Selling_Price_LBP.ReadOnly = True
        Me.T_Equivalent_Selling_Price_LBP.Size = New System.Drawing.Size(147, 26)
        Me.T_Equivalent_Selling_Price_LBP.TabIndex = 1924
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(132, 217)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 20)
        Me.Label9.TabIndex = 1923
        Me.Label9.Text = "Charge (USD)"
        'T_Item_Selling_Price_USD
        Me.T_Item_Selling_Price_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Selling_Price_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Selling_Price_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Item_Selling_Price_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Selling_Price_USD.Location = New System.Drawing.Point(312, 214)
        Me.T_Item_Selling_Price_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Item_Selling_Price_USD.Name = "T_Item_Selling_Price_USD"
        Me.T_Item_Selling_Price_USD.Size = New System.Drawing.Size(147, 26)
        Me.T_Item_Selling_Price_USD.TabIndex = 1922
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(132, 168)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(125, 20)
        Me.Label31.TabIndex = 1913
        Me.Label31.Text = "Item Cost Price"
        'T_Supplier_Gold_18
        Me.T_Supplier_Gold_18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Gold_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Gold_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Supplier_Gold_18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(6, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Supplier_Gold_18.Location = New System.Drawing.Point(8, 229)
        Me.T_Supplier_Gold_18.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Supplier_Gold_18.Name = "T_Supplier_Gold_18"
        Me.T_Supplier_Gold_18.Size = New System.Drawing.Size(104, 26)
        Me.T_Supplier_Gold_18.TabIndex = 1920
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(6, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(4, 205)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 20)
        Me.Label4.TabIndex = 1921
        Me.Label4.Text = "Supp (18K)"
        'CB_Return
        Me.CB_Return.AutoSize = True
        Me.CB_Return.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Return.ForeColor = System.Drawing.Color.Black
        Me.CB_Return.Location = New System.Drawing.Point(11, 338)
        Me.CB_Return.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Return.Name = "CB_Return"
        Me.CB_Return.Size = New System.Drawing.Size(112, 33)
        Me.CB_Return.TabIndex = 1919
        Me.CB_Return.Text = "Return"
        Me.CB_Return.UseVisualStyleBackColor = True
        'T_Item_Cost_Price
        Me.T_Item_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Item_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Cost_Price.Location = New System.Drawing.Point(312, 162)
        Me.T_Item_Cost_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Item_Cost_Price.Name = "T_Item_Cost_Price"
        Me.T_Item_Cost_Price.Size = New System.Drawing.Size(147, 26)
        Me.T_Item_Cost_Price.TabIndex = 1912
        'B_Delete
        Me.B_Delete.BackgroundImage = CType(resources.GetObject("B_Delete.BackgroundImage"), System.Drawing.Image)
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(333, 322)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(120, 50)
        Me.B_Delete.TabIndex = 1885
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = True
        'B_Update
        Me.B_Update.BackgroundImage = CType(resources.GetObject("B_Update.BackgroundImage"), System.Drawing.Image)
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(159, 322)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(120, 50)
        Me.B_Update.TabIndex = 1877
        Me.B_Update.Text = "Update"
        Me.B_Update.UseVisualStyleBackColor = True
        'T_Supplier_Gold_24
        Me.T_Supplier_Gold_24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Gold_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Gold_24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Supplier_Gold_24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(6, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Supplier_Gold_24.Location = New System.Drawing.Point(8, 294)
        Me.T_Supplier_Gold_24.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Supplier_Gold_24.Name = "T_Supplier_Gold_24"
        Me.T_Supplier_Gold_24.ReadOnly = True
        Me.T_Supplier_Gold_24.Size = New System.Drawing.Size(104, 26)
        Me.T_Supplier_Gold_24.TabIndex = 1881
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(6, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(4, 268)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(101, 20)
        Me.Label27.TabIndex = 1882
        Me.Label27.Text = "Equiv(24K)"
        'T_Supplier_Name
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(8, 27)
        Me.T_Supplier_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.ReadOnly = True
        Me.T_Supplier_Name.Size = New System.Drawing.Size(339, 26)
        Me.T_Supplier_Name.TabIndex = 103
        Me.T_Supplier_Name.Text = "Select Supplier"
        Me.T_Supplier_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Button3
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.BorderSize = 4
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(355, 4)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(77, 58)
        Me.Button3.TabIndex = 102
        Me.Button3.UseVisualStyleBackColor = True
        'T_Supplier_USD
        Me.T_Supplier_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Supplier_USD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(6, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Supplier_USD.Location = New System.Drawing.Point(8, 162)
        Me.T_Supplier_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Supplier_USD.Name = "T_Supplier_USD"
        Me.T_Supplier_USD.Size = New System.Drawing.Size(97, 26)
        Me.T_Supplier_USD.TabIndex = 1879
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(6, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(6, 139)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 20)
        Me.Label26.TabIndex = 1880
        Me.Label26.Text = "Supp (USD)"
        'T_Weight_After
        Me.T_Weight_After.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_After.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_After.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_After.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_After.Location = New System.Drawing.Point(312, 99)
        Me.T_Weight_After.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_After.Name = "T_Weight_After"
        Me.T_Weight_After.Size = New System.Drawing.Size(143, 26)
        Me.T_Weight_After.TabIndex = 1877
        'Label24
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(308, 73)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(102, 20)
        Me.Label24.TabIndex = 1878
        Me.Label24.Text = "Weight After"
        'Label25
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(4, 66)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 20)
        Me.Label25.TabIndex = 1858
        Me.Label25.Text = "Status"
        'CB_Status
        Me.CB_Status.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Status.ForeColor = System.Drawing.Color.Black
        Me.CB_Status.FormattingEnabled = True
        Me.CB_Status.Items.AddRange(New Object() {"Pending", "Finished"})
        Me.CB_Status.Location = New System.Drawing.Point(8, 90)
        Me.CB_Status.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Status.Name = "CB_Status"
        Me.CB_Status.Size = New System.Drawing.Size(173, 28)
        Me.CB_Status.TabIndex = 1856
        'B_Add
        Me.B_Add.BackgroundImage = CType(resources.GetObject("B_Add.BackgroundImage"), System.Drawing.Image)
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(929, 41)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(149, 60)
        Me.B_Add.TabIndex = 107
        Me.B_Add.Text = "Add"
        Me.B_Add.UseVisualStyleBackColor = True
        'CB_Product
        Me.CB_Product.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Product.ForeColor = System.Drawing.Color.Black
        Me.CB_Product.FormattingEnabled = True
        Me.CB_Product.Location = New System.Drawing.Point(17, 132)
        Me.CB_Product.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Product.Name = "CB_Product"
        Me.CB_Product.Size = New System.Drawing.Size(356, 28)
        Me.CB_Product.TabIndex = 105
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(17, 108)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 20)
        Me.Label2.TabIndex = 599
        Me.Label2.Text = "Product"
        'T_Weight_Before
        Me.T_Weight_Before.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Before.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Before.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Before.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Before.Location = New System.Drawing.Point(721, 58)
        Me.T_Weight_Before.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Before.Name = "T_Weight_Before"
        Me.T_Weight_Before.Size = New System.Drawing.Size(159, 26)
        Me.T_Weight_Before.TabIndex = 104
        'Label23
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(717, 34)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(116, 20)
        Me.Label23.TabIndex = 1868
        Me.Label23.Text = "Weight Before"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(406, 31)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 21)
        Me.Label22.TabIndex = 1875
        Me.Label22.Text = "Start Date"
        'T_Description
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(404, 132)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(476, 26)
        Me.T_Description.TabIndex = 106
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(400, 108)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 20)
        Me.Label13.TabIndex = 598
        Me.Label13.Text = "Description"
        'DTP_Start_Date
        Me.DTP_Start_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Start_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_Start_Date.Location = New System.Drawing.Point(406, 54)
        Me.DTP_Start_Date.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Start_Date.Name = "DTP_Start_Date"
        Me.DTP_Start_Date.Size = New System.Drawing.Size(175, 27)
        Me.DTP_Start_Date.TabIndex = 1874
        'CB_Type_Of_Service
        Me.CB_Type_Of_Service.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type_Of_Service.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type_Of_Service.ForeColor = System.Drawing.Color.Black
        Me.CB_Type_Of_Service.FormattingEnabled = True
        Me.CB_Type_Of_Service.Location = New System.Drawing.Point(17, 58)
        Me.CB_Type_Of_Service.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Type_Of_Service.Name = "CB_Type_Of_Service"
        Me.CB_Type_Of_Service.Size = New System.Drawing.Size(356, 28)
        Me.CB_Type_Of_Service.TabIndex = 101
        'DG_Product_Details
        Me.DG_Product_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_Product_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Product_Details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Product_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Product_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Product_Details.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Product_Details.Location = New System.Drawing.Point(17, 172)
        Me.DG_Product_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Product_Details.Name = "DG_Product_Details"
        Me.DG_Product_Details.RowHeadersVisible = False
        Me.DG_Product_Details.RowHeadersWidth = 51
        Me.DG_Product_Details.RowTemplate.Height = 40
        Me.DG_Product_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Product_Details.Size = New System.Drawing.Size(1205, 223)
        Me.DG_Product_Details.TabIndex = 1863
        'DataGridViewButtonColumn1
        Me.DataGridViewButtonColumn1.HeaderText = "Select Case"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Select Case"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 89
        'P_Details
        Me.P_Details.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Details.Controls.Add(Me.T_Client_Name)
        Me.P_Details.Controls.Add(Me.Button4)
        Me.P_Details.Controls.Add(Me.B_Create_Product)
        Me.P_Details.Controls.Add(Me.B_Upload_Image)
        Me.P_Details.Controls.Add(Me.PB_Gallery1)
        Me.P_Details.Controls.Add(Me.T_Ref_Number)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.T_QTY)
        Me.P_Details.Controls.Add(Me.Label12)
        Me.P_Details.Enabled = False
        Me.P_Details.Location = New System.Drawing.Point(19, 28)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1328, 184)
        Me.P_Details.TabIndex = 602
        'T_Client_Name
        Me.T_Client_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(28, 89)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(420, 26)
        Me.T_Client_Name.TabIndex = 1887
        Me.T_Client_Name.Text = "Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'Button4
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button4.FlatAppearance.BorderSize = 4
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(456, 77)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(107, 50)
        Me.Button4.TabIndex = 1888
        Me.Button4.UseVisualStyleBackColor = True
        'B_Create_Product
        Me.B_Create_Product.BackgroundImage = CType(resources.GetObject("B_Create_Product.BackgroundImage"), System.Drawing.Image)
        Me.B_Create_Product.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Create_Product.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Create_Product.FlatAppearance.BorderSize = 0
        Me.B_Create_Product.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_Product.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.B_Create_Product.ForeColor = System.Drawing.Color.White
        Me.B_Create_Product.Location = New System.Drawing.Point(922, 110)
        Me.B_Create_Product.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Create_Product.Name = "B_Create_Product"
        Me.B_Create_Product.Size = New System.Drawing.Size(149, 60)
        Me.B_Create_Product.TabIndex = 1866
        Me.B_Create_Product.Text = "Create Order"
        Me.B_Create_Product.UseVisualStyleBackColor = True
        'B_Upload_Image
        Me.B_Upload_Image.BackgroundImage = CType(resources.GetObject("B_Upload_Image.BackgroundImage"), System.Drawing.Image)
        Me.B_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Upload_Image.FlatAppearance.BorderSize = 0
        Me.B_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Upload_Image.ForeColor = System.Drawing.Color.White
        Me.B_Upload_Image.Location = New System.Drawing.Point(922, 16)
        Me.B_Upload_Image.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Upload_Image.Name = "B_Upload_Image"
        Me.B_Upload_Image.Size = New System.Drawing.Size(149, 60)
        Me.B_Upload_Image.TabIndex = 1862
        Me.B_Upload_Image.Text = "Upload Image"
        Me.B_Upload_Image.UseVisualStyleBackColor = True
        Me.B_Upload_Image.Visible = False
        'PB_Gallery1
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(595, 12)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(285, 158)
        Me.PB_Gallery1.TabIndex = 1861
        Me.PB_Gallery1.TabStop = False
        'T_Ref_Number
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Enabled = False
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(80, 12)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(136, 26)
        Me.T_Ref_Number.TabIndex = 2
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(24, 16)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 20)
        Me.Label3.TabIndex = 536
        Me.Label3.Text = "MO#"
        'T_QTY
        Me.T_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(399, 12)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(4)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(49, 26)
        Me.T_QTY.TabIndex = 4
        Me.T_QTY.Text = "1"
        Me.T_QTY.Visible = False
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(353, 16)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 20)
        Me.Label12.TabIndex = 590
        Me.Label12.Text = "Qty"
        Me.Label12.Visible = False
        'TC_Production
        Me.TC_Production.Controls.Add(Me.TP_Summary)
        Me.TC_Production.Controls.Add(Me.TP_Details)
        Me.TC_Production.Location = New System.Drawing.Point(4, 48)
        Me.TC_Production.Margin = New System.Windows.Forms.Padding(4)
        Me.TC_Production.Name = "TC_Production"
        Me.TC_Production.SelectedIndex = 0
        Me.TC_Production.Size = New System.Drawing.Size(1777, 950)
        Me.TC_Production.TabIndex = 1867
        'TP_Summary
        Me.TP_Summary.Controls.Add(Me.Label19)
        Me.TP_Summary.Controls.Add(Me.T_MO_Reference)
        Me.TP_Summary.Controls.Add(Me.Label18)
        Me.TP_Summary.Controls.Add(Me.B_Search)
        Me.TP_Summary.Controls.Add(Me.T_Name_Mobile)
        Me.TP_Summary.Controls.Add(Me.Button1)
        Me.TP_Summary.Controls.Add(Me.B_New)
        Me.TP_Summary.Controls.Add(Me.Label7)
        Me.TP_Summary.Controls.Add(Me.DG_Products)
        Me.TP_Summary.Location = New System.Drawing.Point(4, 25)
        Me.TP_Summary.Margin = New System.Windows.Forms.Padding(4)
        Me.TP_Summary.Name = "TP_Summary"
        Me.TP_Summary.Padding = New System.Windows.Forms.Padding(4)
        Me.TP_Summary.Size = New System.Drawing.Size(1769, 921)
        Me.TP_Summary.TabIndex = 0
        Me.TP_Summary.Text = "Main"
        Me.TP_Summary.UseVisualStyleBackColor = True
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(827, 20)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(126, 20)
        Me.Label19.TabIndex = 1875
        Me.Label19.Text = "Filter By MO#"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'T_MO_Reference
        Me.T_MO_Reference.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_MO_Reference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_MO_Reference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_MO_Reference.ForeColor = System.Drawing.Color.Black
        Me.T_MO_Reference.Location = New System.Drawing.Point(831, 52)
        Me.T_MO_Reference.Margin = New System.Windows.Forms.Padding(4)
        Me.T_MO_Reference.Name = "T_MO_Reference"
        Me.T_MO_Reference.Size = New System.Drawing.Size(144, 26)
        Me.T_MO_Reference.TabIndex = 2
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(527, 20)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(196, 20)
        Me.Label18.TabIndex = 1873
        Me.Label18.Text = "Filter By Name/Mobile"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'B_Search
        Me.B_Search.BackColor = System.Drawing.Color.White
        Me.B_Search.BackgroundImage = CType(resources.GetObject("B_Search.BackgroundImage"), System.Drawing.Image)
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1074, 20)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(171, 69)
        Me.B_Search.TabIndex = 3
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = False
        'T_Name_Mobile
        Me.T_Name_Mobile.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name_Mobile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Mobile.Location = New System.Drawing.Point(531, 52)
        Me.T_Name_Mobile.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Name_Mobile.Name = "T_Name_Mobile"
        Me.T_Name_Mobile.Size = New System.Drawing.Size(244, 26)
        Me.T_Name_Mobile.TabIndex = 1
        'Button1
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1435, 674)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(171, 69)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Close"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        'B_New
        Me.B_New.BackgroundImage = CType(resources.GetObject("B_New.BackgroundImage"), System.Drawing.Image)
        Me.B_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_New.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_New.ForeColor = System.Drawing.Color.White
        Me.B_New.Location = New System.Drawing.Point(1435, 20)
        Me.B_New.Margin = New System.Windows.Forms.Padding(4)
        Me.B_New.Name = "B_New"
        Me.B_New.Size = New System.Drawing.Size(171, 69)
        Me.B_New.TabIndex = 4
        Me.B_New.Text = "New"
        Me.B_New.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_New.UseCompatibleTextRendering = True
        Me.B_New.UseVisualStyleBackColor = True
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(8, 16)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(428, 36)
        Me.Label7.TabIndex = 1863
        Me.Label7.Text = "Pending Maintenance Orders"
        'DG_Products
        Me.DG_Products.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_Products.BackgroundColor = System.Drawing.Color.White
        Me.DG_Products.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Products.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Products.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Products.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Products.Location = New System.Drawing.Point(8, 153)
        Me.DG_Products.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Products.Name = "DG_Products"
        Me.DG_Products.RowHeadersVisible = False
        Me.DG_Products.RowHeadersWidth = 51
        Me.DG_Products.RowTemplate.Height = 40
        Me.DG_Products.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Products.Size = New System.Drawing.Size(1473, 490)
        Me.DG_Products.TabIndex = 1862
        'Column1
        Me.Column1.HeaderText = "Select Case"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select Case"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 89
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(636, 9)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(285, 36)
        Me.Label8.TabIndex = 1868
        Me.Label8.Text = "Maintenance Order"
        'Frm_Operations_Maintenance_Order
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1821, 1130)
        Me.Controls.Add(Me.TC_Production)
        Me.Controls.Add(Me.Label8)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Operations_Maintenance_Order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Maintenance Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TP_Details.ResumeLayout(False)
        Me.P_Product.ResumeLayout(False)
        Me.P_Product.PerformLayout()
        Me.P_Product_Totals.ResumeLayout(False)
        Me.P_Product_Totals.PerformLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Product_Details.ResumeLayout(False)
        Me.P_Product_Details.PerformLayout()
        CType(Me.DG_Product_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC_Production.ResumeLayout(False)
        Me.TP_Summary.ResumeLayout(False)
        Me.TP_Summary.PerformLayout()
        CType(Me.DG_Products, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
