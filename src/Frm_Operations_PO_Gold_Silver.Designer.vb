Partial Class Frm_Operations_PO_Gold_Silver
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_PO_Gold_Silver))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.T_External_URL = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_External_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.B_Capture_Image = New System.Windows.Forms.Button()
        Me.T_Labor_Selling_Price_Fixed = New System.Windows.Forms.TextBox()
        Me.L_Selling_Price = New System.Windows.Forms.Label()
        Me.T_Loss_Percentage = New System.Windows.Forms.TextBox()
        Me.L_Loss = New System.Windows.Forms.Label()
        Me.T_Qty = New System.Windows.Forms.TextBox()
        Me.T_Labor_Cost_Price_Fixed = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.L_Cost = New System.Windows.Forms.Label()
        Me.B_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.L_Stock_Type = New System.Windows.Forms.Label()
        Me.CB_SIZE = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.L_Reference = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Labor_Selling_Price_USD = New System.Windows.Forms.TextBox()
        Me.L_SellingPrice = New System.Windows.Forms.Label()
        Me.T_Labor_Cost_Price_Usd = New System.Windows.Forms.TextBox()
        Me.L_CostPrice = New System.Windows.Forms.Label()
        Me.T_Weight = New System.Windows.Forms.TextBox()
        Me.L_Weight = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_PO_ID = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.T_Equivalent_Cost_Secondary_Currency = New System.Windows.Forms.TextBox()
        Me.L_Equivalent_Cost_Secondary = New System.Windows.Forms.Label()
        Me.T_Total_17K = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Total_16K = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Total_10K = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Total_8K = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.T_Total_Platinum = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Total_9K = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Total_24K = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Total_21K = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.T_Total_22K = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_Total_14K = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_Total_Silver = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Total_Qty = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Total_Weight_Equivalent_995 = New System.Windows.Forms.TextBox()
        Me.L_Equivalent_Gold = New System.Windows.Forms.Label()
        Me.T_Total_Labor_Cost_Price = New System.Windows.Forms.TextBox()
        Me.L_Total_Labor_Cost = New System.Windows.Forms.Label()
        Me.T_Total_18K = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.T_Supplier_Invoice_Number = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.DG_Summary = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.B_Close1 = New System.Windows.Forms.Button()
        Me.B_Load_Client = New System.Windows.Forms.Button()
        Me.B_Refresh = New System.Windows.Forms.Button()
        Me.CB_Add_Cost_To_Supplier = New System.Windows.Forms.CheckBox()
        Me.CB_PRINT = New System.Windows.Forms.CheckBox()
        Me.Timer_Scale = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Details.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Summary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(29, 61)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 20)
        Me.Label2.TabIndex = 606
        Me.Label2.Text = "Category"
        '
        'CB_Category
        '
        Me.CB_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(28, 83)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(372, 28)
        Me.CB_Category.TabIndex = 2
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1553, 21)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(50, 32)
        Me.DG_Temp.TabIndex = 604
        Me.DG_Temp.Visible = False
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(237, 26)
        Me.T_Supplier_Name.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.ReadOnly = True
        Me.T_Supplier_Name.Size = New System.Drawing.Size(372, 26)
        Me.T_Supplier_Name.TabIndex = 602
        Me.T_Supplier_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'P_Details
        '
        Me.P_Details.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Details.Controls.Add(Me.T_External_URL)
        Me.P_Details.Controls.Add(Me.Label5)
        Me.P_Details.Controls.Add(Me.T_External_Ref_Number)
        Me.P_Details.Controls.Add(Me.Label7)
        Me.P_Details.Controls.Add(Me.T_Remarks)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.B_Add)
        Me.P_Details.Controls.Add(Me.B_Capture_Image)
        Me.P_Details.Controls.Add(Me.T_Labor_Selling_Price_Fixed)
        Me.P_Details.Controls.Add(Me.L_Selling_Price)
        Me.P_Details.Controls.Add(Me.T_Loss_Percentage)
        Me.P_Details.Controls.Add(Me.L_Loss)
        Me.P_Details.Controls.Add(Me.T_Qty)
        Me.P_Details.Controls.Add(Me.T_Labor_Cost_Price_Fixed)
        Me.P_Details.Controls.Add(Me.Label20)
        Me.P_Details.Controls.Add(Me.L_Cost)
        Me.P_Details.Controls.Add(Me.B_Upload_Image)
        Me.P_Details.Controls.Add(Me.PB_Gallery1)
        Me.P_Details.Controls.Add(Me.CB_Stock_Type)
        Me.P_Details.Controls.Add(Me.L_Stock_Type)
        Me.P_Details.Controls.Add(Me.CB_SIZE)
        Me.P_Details.Controls.Add(Me.Label1)
        Me.P_Details.Controls.Add(Me.CB_COLOR)
        Me.P_Details.Controls.Add(Me.T_Ref_Number)
        Me.P_Details.Controls.Add(Me.L_Reference)
        Me.P_Details.Controls.Add(Me.Label6)
        Me.P_Details.Controls.Add(Me.T_Labor_Selling_Price_USD)
        Me.P_Details.Controls.Add(Me.L_SellingPrice)
        Me.P_Details.Controls.Add(Me.T_Labor_Cost_Price_Usd)
        Me.P_Details.Controls.Add(Me.L_CostPrice)
        Me.P_Details.Controls.Add(Me.T_Weight)
        Me.P_Details.Controls.Add(Me.L_Weight)
        Me.P_Details.Controls.Add(Me.T_Description)
        Me.P_Details.Controls.Add(Me.Label13)
        Me.P_Details.Location = New System.Drawing.Point(10, 118)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1684, 331)
        Me.P_Details.TabIndex = 608
        '
        'T_External_URL
        '
        Me.T_External_URL.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_URL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_URL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_URL.ForeColor = System.Drawing.Color.Black
        Me.T_External_URL.Location = New System.Drawing.Point(15, 194)
        Me.T_External_URL.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_External_URL.Name = "T_External_URL"
        Me.T_External_URL.Size = New System.Drawing.Size(469, 26)
        Me.T_External_URL.TabIndex = 18645
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(13, 174)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(144, 20)
        Me.Label5.TabIndex = 18646
        Me.Label5.Text = "EXTERNAL URL"
        '
        'T_External_Ref_Number
        '
        Me.T_External_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_External_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_External_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_External_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_External_Ref_Number.Location = New System.Drawing.Point(509, 194)
        Me.T_External_Ref_Number.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_External_Ref_Number.Name = "T_External_Ref_Number"
        Me.T_External_Ref_Number.Size = New System.Drawing.Size(278, 26)
        Me.T_External_Ref_Number.TabIndex = 18643
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(506, 170)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(154, 20)
        Me.Label7.TabIndex = 18644
        Me.Label7.Text = "EXTERNAL REF#"
        '
        'T_Remarks
        '
        Me.T_Remarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(1365, 122)
        Me.T_Remarks.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(278, 98)
        Me.T_Remarks.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(1367, 96)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 20)
        Me.Label3.TabIndex = 18642
        Me.Label3.Text = "REMARKS"
        '
        'B_Add
        '
        Me.B_Add.BackColor = System.Drawing.Color.White
        Me.B_Add.BackgroundImage = CType(resources.GetObject("B_Add.BackgroundImage"), System.Drawing.Image)
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Add.Location = New System.Drawing.Point(1394, 242)
        Me.B_Add.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(198, 77)
        Me.B_Add.TabIndex = 18
        Me.B_Add.UseVisualStyleBackColor = False
        '
        'B_Capture_Image
        '
        Me.B_Capture_Image.BackgroundImage = CType(resources.GetObject("B_Capture_Image.BackgroundImage"), System.Drawing.Image)
        Me.B_Capture_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Capture_Image.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Capture_Image.FlatAppearance.BorderSize = 0
        Me.B_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Capture_Image.ForeColor = System.Drawing.Color.Black
        Me.B_Capture_Image.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.B_Capture_Image.Location = New System.Drawing.Point(1155, 55)
        Me.B_Capture_Image.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.B_Capture_Image.Name = "B_Capture_Image"
        Me.B_Capture_Image.Size = New System.Drawing.Size(68, 52)
        Me.B_Capture_Image.TabIndex = 18636
        Me.B_Capture_Image.UseVisualStyleBackColor = True
        '
        'T_Labor_Selling_Price_Fixed
        '
        Me.T_Labor_Selling_Price_Fixed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Selling_Price_Fixed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Selling_Price_Fixed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Selling_Price_Fixed.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Selling_Price_Fixed.Location = New System.Drawing.Point(819, 255)
        Me.T_Labor_Selling_Price_Fixed.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Labor_Selling_Price_Fixed.Name = "T_Labor_Selling_Price_Fixed"
        Me.T_Labor_Selling_Price_Fixed.Size = New System.Drawing.Size(243, 26)
        Me.T_Labor_Selling_Price_Fixed.TabIndex = 15
        '
        'L_Selling_Price
        '
        Me.L_Selling_Price.AutoSize = True
        Me.L_Selling_Price.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Selling_Price.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Selling_Price.Location = New System.Drawing.Point(819, 234)
        Me.L_Selling_Price.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Selling_Price.Name = "L_Selling_Price"
        Me.L_Selling_Price.Size = New System.Drawing.Size(268, 20)
        Me.L_Selling_Price.TabIndex = 18632
        Me.L_Selling_Price.Text = "FIXED LABOR SELLING PRICE"
        '
        'T_Loss_Percentage
        '
        Me.T_Loss_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Loss_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Loss_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Loss_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Loss_Percentage.Location = New System.Drawing.Point(383, 40)
        Me.T_Loss_Percentage.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Loss_Percentage.Name = "T_Loss_Percentage"
        Me.T_Loss_Percentage.Size = New System.Drawing.Size(101, 26)
        Me.T_Loss_Percentage.TabIndex = 4
        '
        'L_Loss
        '
        Me.L_Loss.AutoSize = True
        Me.L_Loss.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Loss.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Loss.Location = New System.Drawing.Point(387, 17)
        Me.L_Loss.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Loss.Name = "L_Loss"
        Me.L_Loss.Size = New System.Drawing.Size(75, 20)
        Me.L_Loss.TabIndex = 18628
        Me.L_Loss.Text = "LOSS %"
        '
        'T_Qty
        '
        Me.T_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Qty.Location = New System.Drawing.Point(678, 39)
        Me.T_Qty.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Qty.Name = "T_Qty"
        Me.T_Qty.Size = New System.Drawing.Size(107, 26)
        Me.T_Qty.TabIndex = 6
        Me.T_Qty.Text = "1"
        '
        'T_Labor_Cost_Price_Fixed
        '
        Me.T_Labor_Cost_Price_Fixed.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Cost_Price_Fixed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Cost_Price_Fixed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Labor_Cost_Price_Fixed.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Cost_Price_Fixed.Location = New System.Drawing.Point(820, 121)
        Me.T_Labor_Cost_Price_Fixed.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Labor_Cost_Price_Fixed.Name = "T_Labor_Cost_Price_Fixed"
        Me.T_Labor_Cost_Price_Fixed.Size = New System.Drawing.Size(243, 26)
        Me.T_Labor_Cost_Price_Fixed.TabIndex = 14
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(677, 16)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 20)
        Me.Label20.TabIndex = 18626
        Me.Label20.Text = "QTY"
        '
        'L_Cost
        '
        Me.L_Cost.AutoSize = True
        Me.L_Cost.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Cost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Cost.Location = New System.Drawing.Point(820, 97)
        Me.L_Cost.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Cost.Name = "L_Cost"
        Me.L_Cost.Size = New System.Drawing.Size(241, 20)
        Me.L_Cost.TabIndex = 18630
        Me.L_Cost.Text = "FIXED LABOR COST PRICE"
        '
        'B_Upload_Image
        '
        Me.B_Upload_Image.BackgroundImage = CType(resources.GetObject("B_Upload_Image.BackgroundImage"), System.Drawing.Image)
        Me.B_Upload_Image.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Upload_Image.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Upload_Image.FlatAppearance.BorderSize = 0
        Me.B_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Upload_Image.ForeColor = System.Drawing.Color.Black
        Me.B_Upload_Image.Location = New System.Drawing.Point(1260, 59)
        Me.B_Upload_Image.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.B_Upload_Image.Name = "B_Upload_Image"
        Me.B_Upload_Image.Size = New System.Drawing.Size(71, 51)
        Me.B_Upload_Image.TabIndex = 1873
        Me.B_Upload_Image.UseVisualStyleBackColor = True
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(1155, 118)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(174, 123)
        Me.PB_Gallery1.TabIndex = 1872
        Me.PB_Gallery1.TabStop = False
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"8K", "9K", "10K", "14K", "16K", "17K", "18K", "21K", "22K", "24K", "Silver", "Platinum", "Box"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(506, 40)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(113, 28)
        Me.CB_Stock_Type.TabIndex = 5
        Me.CB_Stock_Type.Tag = ""
        Me.CB_Stock_Type.Text = "18K"
        '
        'L_Stock_Type
        '
        Me.L_Stock_Type.AutoSize = True
        Me.L_Stock_Type.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Stock_Type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Stock_Type.Location = New System.Drawing.Point(498, 17)
        Me.L_Stock_Type.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Stock_Type.Name = "L_Stock_Type"
        Me.L_Stock_Type.Size = New System.Drawing.Size(119, 20)
        Me.L_Stock_Type.TabIndex = 1871
        Me.L_Stock_Type.Text = "STOCK TYPE"
        '
        'CB_SIZE
        '
        Me.CB_SIZE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_SIZE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_SIZE.ForeColor = System.Drawing.Color.Black
        Me.CB_SIZE.FormattingEnabled = True
        Me.CB_SIZE.Location = New System.Drawing.Point(675, 119)
        Me.CB_SIZE.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_SIZE.Name = "CB_SIZE"
        Me.CB_SIZE.Size = New System.Drawing.Size(107, 28)
        Me.CB_SIZE.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(499, 95)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 20)
        Me.Label1.TabIndex = 1863
        Me.Label1.Text = "COLOR"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR.ForeColor = System.Drawing.Color.Black
        Me.CB_COLOR.FormattingEnabled = True
        Me.CB_COLOR.Location = New System.Drawing.Point(500, 118)
        Me.CB_COLOR.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(146, 28)
        Me.CB_COLOR.TabIndex = 8
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(17, 41)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.ReadOnly = True
        Me.T_Ref_Number.Size = New System.Drawing.Size(186, 26)
        Me.T_Ref_Number.TabIndex = 1852
        '
        'L_Reference
        '
        Me.L_Reference.AutoSize = True
        Me.L_Reference.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Reference.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Reference.Location = New System.Drawing.Point(14, 18)
        Me.L_Reference.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Reference.Name = "L_Reference"
        Me.L_Reference.Size = New System.Drawing.Size(55, 20)
        Me.L_Reference.TabIndex = 1854
        Me.L_Reference.Text = "REF#"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(671, 96)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 20)
        Me.Label6.TabIndex = 1864
        Me.Label6.Text = "SIZE"
        '
        'T_Labor_Selling_Price_USD
        '
        Me.T_Labor_Selling_Price_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Selling_Price_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Selling_Price_USD.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.T_Labor_Selling_Price_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Selling_Price_USD.Location = New System.Drawing.Point(819, 191)
        Me.T_Labor_Selling_Price_USD.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Labor_Selling_Price_USD.Name = "T_Labor_Selling_Price_USD"
        Me.T_Labor_Selling_Price_USD.Size = New System.Drawing.Size(243, 28)
        Me.T_Labor_Selling_Price_USD.TabIndex = 13
        '
        'L_SellingPrice
        '
        Me.L_SellingPrice.AutoSize = True
        Me.L_SellingPrice.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_SellingPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_SellingPrice.Location = New System.Drawing.Point(819, 168)
        Me.L_SellingPrice.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_SellingPrice.Name = "L_SellingPrice"
        Me.L_SellingPrice.Size = New System.Drawing.Size(249, 20)
        Me.L_SellingPrice.TabIndex = 1860
        Me.L_SellingPrice.Text = "LABOR SELLING PER GRAM"
        '
        'T_Labor_Cost_Price_Usd
        '
        Me.T_Labor_Cost_Price_Usd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Cost_Price_Usd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Cost_Price_Usd.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.T_Labor_Cost_Price_Usd.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Cost_Price_Usd.Location = New System.Drawing.Point(821, 44)
        Me.T_Labor_Cost_Price_Usd.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Labor_Cost_Price_Usd.Name = "T_Labor_Cost_Price_Usd"
        Me.T_Labor_Cost_Price_Usd.Size = New System.Drawing.Size(245, 28)
        Me.T_Labor_Cost_Price_Usd.TabIndex = 12
        '
        'L_CostPrice
        '
        Me.L_CostPrice.AutoSize = True
        Me.L_CostPrice.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_CostPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_CostPrice.Location = New System.Drawing.Point(821, 21)
        Me.L_CostPrice.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_CostPrice.Name = "L_CostPrice"
        Me.L_CostPrice.Size = New System.Drawing.Size(222, 20)
        Me.L_CostPrice.TabIndex = 1858
        Me.L_CostPrice.Text = "LABOR COST PER GRAM"
        '
        'T_Weight
        '
        Me.T_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Weight.Location = New System.Drawing.Point(220, 42)
        Me.T_Weight.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Weight.Name = "T_Weight"
        Me.T_Weight.Size = New System.Drawing.Size(119, 26)
        Me.T_Weight.TabIndex = 3
        '
        'L_Weight
        '
        Me.L_Weight.AutoSize = True
        Me.L_Weight.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Weight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Weight.Location = New System.Drawing.Point(217, 19)
        Me.L_Weight.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Weight.Name = "L_Weight"
        Me.L_Weight.Size = New System.Drawing.Size(82, 20)
        Me.L_Weight.TabIndex = 1856
        Me.L_Weight.Text = "WEIGHT"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(15, 118)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(466, 26)
        Me.T_Description.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(15, 95)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(130, 20)
        Me.Label13.TabIndex = 1853
        Me.Label13.Text = "DESCRIPTION"
        '
        'T_PO_ID
        '
        Me.T_PO_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_PO_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_PO_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PO_ID.ForeColor = System.Drawing.Color.Black
        Me.T_PO_ID.Location = New System.Drawing.Point(26, 27)
        Me.T_PO_ID.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_PO_ID.Name = "T_PO_ID"
        Me.T_PO_ID.ReadOnly = True
        Me.T_PO_ID.Size = New System.Drawing.Size(164, 26)
        Me.T_PO_ID.TabIndex = 1867
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(26, 2)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 20)
        Me.Label8.TabIndex = 1868
        Me.Label8.Text = "PO#"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.T_Equivalent_Cost_Secondary_Currency)
        Me.Panel2.Controls.Add(Me.L_Equivalent_Cost_Secondary)
        Me.Panel2.Controls.Add(Me.T_Total_17K)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.T_Total_16K)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.T_Total_10K)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.T_Total_8K)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.T_Total_Platinum)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.T_Total_9K)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.T_Total_24K)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.T_Total_21K)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.T_Total_22K)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.T_Total_14K)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.T_Total_Silver)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.T_Total_Qty)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.T_Total_Weight_Equivalent_995)
        Me.Panel2.Controls.Add(Me.L_Equivalent_Gold)
        Me.Panel2.Controls.Add(Me.T_Total_Labor_Cost_Price)
        Me.Panel2.Controls.Add(Me.L_Total_Labor_Cost)
        Me.Panel2.Controls.Add(Me.T_Total_18K)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Location = New System.Drawing.Point(26, 724)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1132, 190)
        Me.Panel2.TabIndex = 1918
        '
        'T_Equivalent_Cost_Secondary_Currency
        '
        Me.T_Equivalent_Cost_Secondary_Currency.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Equivalent_Cost_Secondary_Currency.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Equivalent_Cost_Secondary_Currency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Equivalent_Cost_Secondary_Currency.ForeColor = System.Drawing.Color.Black
        Me.T_Equivalent_Cost_Secondary_Currency.Location = New System.Drawing.Point(802, 158)
        Me.T_Equivalent_Cost_Secondary_Currency.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Equivalent_Cost_Secondary_Currency.Name = "T_Equivalent_Cost_Secondary_Currency"
        Me.T_Equivalent_Cost_Secondary_Currency.ReadOnly = True
        Me.T_Equivalent_Cost_Secondary_Currency.Size = New System.Drawing.Size(308, 26)
        Me.T_Equivalent_Cost_Secondary_Currency.TabIndex = 18785
        Me.T_Equivalent_Cost_Secondary_Currency.Visible = False
        '
        'L_Equivalent_Cost_Secondary
        '
        Me.L_Equivalent_Cost_Secondary.AutoSize = True
        Me.L_Equivalent_Cost_Secondary.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Equivalent_Cost_Secondary.ForeColor = System.Drawing.Color.Black
        Me.L_Equivalent_Cost_Secondary.Location = New System.Drawing.Point(799, 135)
        Me.L_Equivalent_Cost_Secondary.Name = "L_Equivalent_Cost_Secondary"
        Me.L_Equivalent_Cost_Secondary.Size = New System.Drawing.Size(273, 20)
        Me.L_Equivalent_Cost_Secondary.TabIndex = 18786
        Me.L_Equivalent_Cost_Secondary.Text = "EQUIV COST PRICE SEC CURR"
        Me.L_Equivalent_Cost_Secondary.Visible = False
        '
        'T_Total_17K
        '
        Me.T_Total_17K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_17K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_17K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_17K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_17K.Location = New System.Drawing.Point(896, 81)
        Me.T_Total_17K.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_17K.Name = "T_Total_17K"
        Me.T_Total_17K.ReadOnly = True
        Me.T_Total_17K.Size = New System.Drawing.Size(137, 26)
        Me.T_Total_17K.TabIndex = 2000
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(896, 61)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(132, 20)
        Me.Label14.TabIndex = 2001
        Me.Label14.Text = "TOTAL 17K (g)"
        '
        'T_Total_16K
        '
        Me.T_Total_16K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_16K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_16K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_16K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_16K.Location = New System.Drawing.Point(896, 25)
        Me.T_Total_16K.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_16K.Name = "T_Total_16K"
        Me.T_Total_16K.ReadOnly = True
        Me.T_Total_16K.Size = New System.Drawing.Size(137, 26)
        Me.T_Total_16K.TabIndex = 1998
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(896, 4)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(132, 20)
        Me.Label17.TabIndex = 1999
        Me.Label17.Text = "TOTAL 16K (g)"
        '
        'T_Total_10K
        '
        Me.T_Total_10K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_10K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_10K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_10K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_10K.Location = New System.Drawing.Point(738, 81)
        Me.T_Total_10K.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_10K.Name = "T_Total_10K"
        Me.T_Total_10K.ReadOnly = True
        Me.T_Total_10K.Size = New System.Drawing.Size(137, 26)
        Me.T_Total_10K.TabIndex = 1996
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(738, 61)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(133, 20)
        Me.Label11.TabIndex = 1997
        Me.Label11.Text = "TOTAL 10K (g)"
        '
        'T_Total_8K
        '
        Me.T_Total_8K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_8K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_8K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_8K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_8K.Location = New System.Drawing.Point(738, 25)
        Me.T_Total_8K.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_8K.Name = "T_Total_8K"
        Me.T_Total_8K.ReadOnly = True
        Me.T_Total_8K.Size = New System.Drawing.Size(137, 26)
        Me.T_Total_8K.TabIndex = 1994
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(738, 4)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(125, 20)
        Me.Label12.TabIndex = 1995
        Me.Label12.Text = "TOTAL 8K (g)"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Location = New System.Drawing.Point(16, 114)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1006, 5)
        Me.Panel1.TabIndex = 1993
        '
        'T_Total_Platinum
        '
        Me.T_Total_Platinum.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Platinum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Platinum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Platinum.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Platinum.Location = New System.Drawing.Point(534, 81)
        Me.T_Total_Platinum.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_Platinum.Name = "T_Total_Platinum"
        Me.T_Total_Platinum.ReadOnly = True
        Me.T_Total_Platinum.Size = New System.Drawing.Size(194, 26)
        Me.T_Total_Platinum.TabIndex = 1991
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(534, 61)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(193, 20)
        Me.Label9.TabIndex = 1992
        Me.Label9.Text = "TOTAL PLATINUM (g)"
        '
        'T_Total_9K
        '
        Me.T_Total_9K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_9K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_9K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_9K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_9K.Location = New System.Drawing.Point(534, 25)
        Me.T_Total_9K.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_9K.Name = "T_Total_9K"
        Me.T_Total_9K.ReadOnly = True
        Me.T_Total_9K.Size = New System.Drawing.Size(194, 26)
        Me.T_Total_9K.TabIndex = 1989
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(534, 4)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 20)
        Me.Label4.TabIndex = 1990
        Me.Label4.Text = "Total 9K (g)"
        '
        'T_Total_24K
        '
        Me.T_Total_24K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_24K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_24K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_24K.Location = New System.Drawing.Point(367, 81)
        Me.T_Total_24K.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_24K.Name = "T_Total_24K"
        Me.T_Total_24K.ReadOnly = True
        Me.T_Total_24K.Size = New System.Drawing.Size(137, 26)
        Me.T_Total_24K.TabIndex = 1925
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(367, 61)
        Me.Label26.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(137, 20)
        Me.Label26.TabIndex = 1926
        Me.Label26.Text = "TOTAL 24K (g)"
        '
        'T_Total_21K
        '
        Me.T_Total_21K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_21K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_21K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_21K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_21K.Location = New System.Drawing.Point(13, 81)
        Me.T_Total_21K.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_21K.Name = "T_Total_21K"
        Me.T_Total_21K.ReadOnly = True
        Me.T_Total_21K.Size = New System.Drawing.Size(174, 26)
        Me.T_Total_21K.TabIndex = 1923
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(13, 58)
        Me.Label27.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(132, 20)
        Me.Label27.TabIndex = 1924
        Me.Label27.Text = "TOTAL 21K (g)"
        '
        'T_Total_22K
        '
        Me.T_Total_22K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_22K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_22K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_22K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_22K.Location = New System.Drawing.Point(215, 81)
        Me.T_Total_22K.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_22K.Name = "T_Total_22K"
        Me.T_Total_22K.ReadOnly = True
        Me.T_Total_22K.Size = New System.Drawing.Size(136, 26)
        Me.T_Total_22K.TabIndex = 1921
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(215, 60)
        Me.Label28.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(136, 20)
        Me.Label28.TabIndex = 1922
        Me.Label28.Text = "TOTAL 22K (g)"
        '
        'T_Total_14K
        '
        Me.T_Total_14K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_14K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_14K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_14K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_14K.Location = New System.Drawing.Point(367, 25)
        Me.T_Total_14K.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_14K.Name = "T_Total_14K"
        Me.T_Total_14K.ReadOnly = True
        Me.T_Total_14K.Size = New System.Drawing.Size(137, 26)
        Me.T_Total_14K.TabIndex = 1919
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(367, 4)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(133, 20)
        Me.Label25.TabIndex = 1920
        Me.Label25.Text = "TOTAL 14K (g)"
        '
        'T_Total_Silver
        '
        Me.T_Total_Silver.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Silver.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Silver.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Silver.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Silver.Location = New System.Drawing.Point(13, 25)
        Me.T_Total_Silver.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_Silver.Name = "T_Total_Silver"
        Me.T_Total_Silver.ReadOnly = True
        Me.T_Total_Silver.Size = New System.Drawing.Size(174, 26)
        Me.T_Total_Silver.TabIndex = 1917
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(13, 4)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(164, 20)
        Me.Label24.TabIndex = 1918
        Me.Label24.Text = "TOTAL SILVER (g)"
        '
        'T_Total_Qty
        '
        Me.T_Total_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Qty.Location = New System.Drawing.Point(574, 158)
        Me.T_Total_Qty.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_Qty.Name = "T_Total_Qty"
        Me.T_Total_Qty.ReadOnly = True
        Me.T_Total_Qty.Size = New System.Drawing.Size(187, 26)
        Me.T_Total_Qty.TabIndex = 1915
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(574, 134)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(106, 20)
        Me.Label18.TabIndex = 1916
        Me.Label18.Text = "TOTAL QTY"
        '
        'T_Total_Weight_Equivalent_995
        '
        Me.T_Total_Weight_Equivalent_995.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Weight_Equivalent_995.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Weight_Equivalent_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Weight_Equivalent_995.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Weight_Equivalent_995.Location = New System.Drawing.Point(13, 158)
        Me.T_Total_Weight_Equivalent_995.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_Weight_Equivalent_995.Name = "T_Total_Weight_Equivalent_995"
        Me.T_Total_Weight_Equivalent_995.ReadOnly = True
        Me.T_Total_Weight_Equivalent_995.Size = New System.Drawing.Size(194, 26)
        Me.T_Total_Weight_Equivalent_995.TabIndex = 1870
        '
        'L_Equivalent_Gold
        '
        Me.L_Equivalent_Gold.AutoSize = True
        Me.L_Equivalent_Gold.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Equivalent_Gold.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Equivalent_Gold.Location = New System.Drawing.Point(13, 134)
        Me.L_Equivalent_Gold.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Equivalent_Gold.Name = "L_Equivalent_Gold"
        Me.L_Equivalent_Gold.Size = New System.Drawing.Size(193, 20)
        Me.L_Equivalent_Gold.TabIndex = 1871
        Me.L_Equivalent_Gold.Text = "EQUIVALENT 995 (g)"
        '
        'T_Total_Labor_Cost_Price
        '
        Me.T_Total_Labor_Cost_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_Labor_Cost_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Labor_Cost_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Labor_Cost_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Labor_Cost_Price.Location = New System.Drawing.Point(291, 158)
        Me.T_Total_Labor_Cost_Price.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_Labor_Cost_Price.Name = "T_Total_Labor_Cost_Price"
        Me.T_Total_Labor_Cost_Price.ReadOnly = True
        Me.T_Total_Labor_Cost_Price.Size = New System.Drawing.Size(199, 26)
        Me.T_Total_Labor_Cost_Price.TabIndex = 1859
        '
        'L_Total_Labor_Cost
        '
        Me.L_Total_Labor_Cost.AutoSize = True
        Me.L_Total_Labor_Cost.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.L_Total_Labor_Cost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.L_Total_Labor_Cost.Location = New System.Drawing.Point(291, 134)
        Me.L_Total_Labor_Cost.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.L_Total_Labor_Cost.Name = "L_Total_Labor_Cost"
        Me.L_Total_Labor_Cost.Size = New System.Drawing.Size(186, 20)
        Me.L_Total_Labor_Cost.TabIndex = 1860
        Me.L_Total_Labor_Cost.Text = "TOTAL LABOR COST"
        '
        'T_Total_18K
        '
        Me.T_Total_18K.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_18K.ForeColor = System.Drawing.Color.Black
        Me.T_Total_18K.Location = New System.Drawing.Point(215, 25)
        Me.T_Total_18K.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Total_18K.Name = "T_Total_18K"
        Me.T_Total_18K.ReadOnly = True
        Me.T_Total_18K.Size = New System.Drawing.Size(136, 26)
        Me.T_Total_18K.TabIndex = 1857
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(215, 4)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(132, 20)
        Me.Label15.TabIndex = 1858
        Me.Label15.Text = "TOTAL 18K (g)"
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.White
        Me.B_Save.BackgroundImage = CType(resources.GetObject("B_Save.BackgroundImage"), System.Drawing.Image)
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(1165, 851)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(170, 58)
        Me.B_Save.TabIndex = 1988
        Me.B_Save.Text = "SAVE"
        Me.B_Save.UseVisualStyleBackColor = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label51.Location = New System.Drawing.Point(680, -2)
        Me.Label51.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(118, 20)
        Me.Label51.TabIndex = 1924
        Me.Label51.Text = "ENTRY DATE"
        '
        'DTP_Entry_Date
        '
        Me.DTP_Entry_Date.CalendarMonthBackground = System.Drawing.Color.WhiteSmoke
        Me.DTP_Entry_Date.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(674, 24)
        Me.DTP_Entry_Date.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(183, 27)
        Me.DTP_Entry_Date.TabIndex = 1923
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.Blue
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(1655, 63)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(28, 45)
        Me.DataGridView1.TabIndex = 1966
        Me.DataGridView1.Visible = False
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(16, 458)
        Me.DG.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 90
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1447, 258)
        Me.DG.TabIndex = 1968
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Delete Item"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 22
        '
        'Column2
        '
        Me.Column2.HeaderText = "Image"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 54
        '
        'T_Supplier_Invoice_Number
        '
        Me.T_Supplier_Invoice_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Invoice_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Invoice_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Invoice_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Invoice_Number.Location = New System.Drawing.Point(890, 26)
        Me.T_Supplier_Invoice_Number.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.T_Supplier_Invoice_Number.Name = "T_Supplier_Invoice_Number"
        Me.T_Supplier_Invoice_Number.Size = New System.Drawing.Size(197, 26)
        Me.T_Supplier_Invoice_Number.TabIndex = 1876
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Gotham Bold", 10.2!)
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(890, 1)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(187, 20)
        Me.Label16.TabIndex = 1877
        Me.Label16.Text = "SUPPLIER INVOICE#"
        '
        'DG_Summary
        '
        Me.DG_Summary.BackgroundColor = System.Drawing.Color.White
        Me.DG_Summary.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Summary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Summary.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Summary.Location = New System.Drawing.Point(1471, 458)
        Me.DG_Summary.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.DG_Summary.Name = "DG_Summary"
        Me.DG_Summary.RowHeadersVisible = False
        Me.DG_Summary.RowHeadersWidth = 51
        Me.DG_Summary.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Summary.Size = New System.Drawing.Size(434, 311)
        Me.DG_Summary.TabIndex = 18634
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Gotham Bold", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(238, 2)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(353, 20)
        Me.Label10.TabIndex = 18686
        Me.Label10.Text = "CLICK ON LOUPE TO SELECT SUPPLIER"
        '
        'B_Close1
        '
        Me.B_Close1.BackColor = System.Drawing.Color.White
        Me.B_Close1.BackgroundImage = CType(resources.GetObject("B_Close1.BackgroundImage"), System.Drawing.Image)
        Me.B_Close1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Close1.FlatAppearance.BorderSize = 0
        Me.B_Close1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close1.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.B_Close1.ForeColor = System.Drawing.Color.White
        Me.B_Close1.Location = New System.Drawing.Point(1376, 851)
        Me.B_Close1.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.B_Close1.Name = "B_Close1"
        Me.B_Close1.Size = New System.Drawing.Size(169, 58)
        Me.B_Close1.TabIndex = 18632
        Me.B_Close1.Text = "CLOSE"
        Me.B_Close1.UseVisualStyleBackColor = False
        '
        'B_Load_Client
        '
        Me.B_Load_Client.BackgroundImage = CType(resources.GetObject("B_Load_Client.BackgroundImage"), System.Drawing.Image)
        Me.B_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.B_Load_Client.FlatAppearance.BorderSize = 0
        Me.B_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.B_Load_Client.Location = New System.Drawing.Point(617, 22)
        Me.B_Load_Client.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.B_Load_Client.Name = "B_Load_Client"
        Me.B_Load_Client.Size = New System.Drawing.Size(50, 38)
        Me.B_Load_Client.TabIndex = 18631
        Me.B_Load_Client.UseVisualStyleBackColor = True
        '
        'B_Refresh
        '
        Me.B_Refresh.BackgroundImage = CType(resources.GetObject("B_Refresh.BackgroundImage"), System.Drawing.Image)
        Me.B_Refresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Refresh.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Refresh.FlatAppearance.BorderSize = 0
        Me.B_Refresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Refresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Refresh.ForeColor = System.Drawing.Color.Black
        Me.B_Refresh.Location = New System.Drawing.Point(1631, 60)
        Me.B_Refresh.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.B_Refresh.Name = "B_Refresh"
        Me.B_Refresh.Size = New System.Drawing.Size(63, 51)
        Me.B_Refresh.TabIndex = 18670
        Me.B_Refresh.UseVisualStyleBackColor = True
        '
        'CB_Add_Cost_To_Supplier
        '
        Me.CB_Add_Cost_To_Supplier.BackgroundImage = My.Resources.Resources.add_to_existing_button
        Me.CB_Add_Cost_To_Supplier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_Add_Cost_To_Supplier.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_Add_Cost_To_Supplier.ForeColor = System.Drawing.Color.White
        Me.CB_Add_Cost_To_Supplier.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CB_Add_Cost_To_Supplier.Location = New System.Drawing.Point(1166, 791)
        Me.CB_Add_Cost_To_Supplier.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_Add_Cost_To_Supplier.Name = "CB_Add_Cost_To_Supplier"
        Me.CB_Add_Cost_To_Supplier.Size = New System.Drawing.Size(169, 41)
        Me.CB_Add_Cost_To_Supplier.TabIndex = 18687
        Me.CB_Add_Cost_To_Supplier.Text = "ADD COST TO SUPPLIER"
        Me.CB_Add_Cost_To_Supplier.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_Add_Cost_To_Supplier.UseVisualStyleBackColor = True
        '
        'CB_PRINT
        '
        Me.CB_PRINT.BackgroundImage = My.Resources.Resources.add_to_existing_button
        Me.CB_PRINT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_PRINT.Font = New System.Drawing.Font("Gotham Bold", 8.2!)
        Me.CB_PRINT.ForeColor = System.Drawing.Color.White
        Me.CB_PRINT.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CB_PRINT.Location = New System.Drawing.Point(1376, 791)
        Me.CB_PRINT.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.CB_PRINT.Name = "CB_PRINT"
        Me.CB_PRINT.Size = New System.Drawing.Size(169, 43)
        Me.CB_PRINT.TabIndex = 18782
        Me.CB_PRINT.Text = "PRINT"
        Me.CB_PRINT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CB_PRINT.UseVisualStyleBackColor = True
        '
        'Frm_Operations_PO_Gold_Silver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(2058, 1020)
        Me.Controls.Add(Me.CB_PRINT)
        Me.Controls.Add(Me.CB_Add_Cost_To_Supplier)
        Me.Controls.Add(Me.B_Refresh)
        Me.Controls.Add(Me.T_Supplier_Name)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.DG_Summary)
        Me.Controls.Add(Me.B_Close1)
        Me.Controls.Add(Me.B_Load_Client)
        Me.Controls.Add(Me.T_Supplier_Invoice_Number)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.T_PO_ID)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.P_Details)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.CB_Category)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 4, 2, 4)
        Me.Name = "Frm_Operations_PO_Gold_Silver"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Purchase Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Summary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
