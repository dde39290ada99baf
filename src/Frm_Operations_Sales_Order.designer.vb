Partial Class Frm_Operations_Sales_Order
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Sales_Order))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.P_Stock_Filter = New System.Windows.Forms.Panel()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.T_Old_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_S_Set_Number = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_S_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_S_Description = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.DG_FAST_HEADER = New System.Windows.Forms.DataGridView()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.B_Load_Client = New System.Windows.Forms.Button()
        Me.T_Item_Qty = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.B_CLR = New System.Windows.Forms.Button()
        Me.B_0 = New System.Windows.Forms.Button()
        Me.B_9 = New System.Windows.Forms.Button()
        Me.B_8 = New System.Windows.Forms.Button()
        Me.B_7 = New System.Windows.Forms.Button()
        Me.B_6 = New System.Windows.Forms.Button()
        Me.B_5 = New System.Windows.Forms.Button()
        Me.B_4 = New System.Windows.Forms.Button()
        Me.B_3 = New System.Windows.Forms.Button()
        Me.B_2 = New System.Windows.Forms.Button()
        Me.B_1 = New System.Windows.Forms.Button()
        Me.DG_Main = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.P_Gold_Sales = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.T_Price_Gram = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Selling_labor = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Gold_Price = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Gold_Weight = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Gold_Qty = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DG_Details = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.P_Discount = New System.Windows.Forms.Panel()
        Me.B_Print_Certificate = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_New_Price = New System.Windows.Forms.TextBox()
        Me.B_Set_Price = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.B_Delete_Item = New System.Windows.Forms.Button()
        Me.T_Item_Discount = New System.Windows.Forms.TextBox()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.L_Order_Number = New System.Windows.Forms.Label()
        Me.P_Gold_Purchase = New System.Windows.Forms.Panel()
        Me.T_Remaining_Amount = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Gold_Purchase = New System.Windows.Forms.TextBox()
        Me.L_Gold_Purchase = New System.Windows.Forms.Label()
        Me.P_Manager = New System.Windows.Forms.Panel()
        Me.T_Access_Card = New System.Windows.Forms.TextBox()
        Me.L_Access_Card = New System.Windows.Forms.Label()
        Me.CB_Manager_Clearance = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.P_Certificate = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_Mobile_Certificate = New System.Windows.Forms.TextBox()
        Me.T_Name_Certificate = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.P_Stock_Filter.SuspendLayout()
        CType(Me.DG_FAST_HEADER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Gold_Sales.SuspendLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Discount.SuspendLayout()
        Me.P_Gold_Purchase.SuspendLayout()
        Me.P_Manager.SuspendLayout()
        Me.P_Certificate.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_Stock_Filter
        '
        Me.P_Stock_Filter.Controls.Add(Me.B_Search)
        Me.P_Stock_Filter.Controls.Add(Me.T_Old_Ref_Number)
        Me.P_Stock_Filter.Controls.Add(Me.Label9)
        Me.P_Stock_Filter.Controls.Add(Me.T_S_Set_Number)
        Me.P_Stock_Filter.Controls.Add(Me.Label2)
        Me.P_Stock_Filter.Controls.Add(Me.T_S_REF_NUMBER)
        Me.P_Stock_Filter.Controls.Add(Me.Label23)
        Me.P_Stock_Filter.Controls.Add(Me.T_S_Description)
        Me.P_Stock_Filter.Controls.Add(Me.Label21)
        Me.P_Stock_Filter.Controls.Add(Me.Label29)
        Me.P_Stock_Filter.Controls.Add(Me.CB_S_Category)
        Me.P_Stock_Filter.Location = New System.Drawing.Point(340, 5)
        Me.P_Stock_Filter.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.P_Stock_Filter.Name = "P_Stock_Filter"
        Me.P_Stock_Filter.Size = New System.Drawing.Size(1211, 150)
        Me.P_Stock_Filter.TabIndex = 1878
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.White
        Me.B_Search.BackgroundImage = CType(resources.GetObject("B_Search.BackgroundImage"), System.Drawing.Image)
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(725, 66)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(176, 69)
        Me.B_Search.TabIndex = 2034
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'T_Old_Ref_Number
        '
        Me.T_Old_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Old_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Old_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Old_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Old_Ref_Number.Location = New System.Drawing.Point(533, 33)
        Me.T_Old_Ref_Number.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Old_Ref_Number.Name = "T_Old_Ref_Number"
        Me.T_Old_Ref_Number.Size = New System.Drawing.Size(159, 26)
        Me.T_Old_Ref_Number.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(529, 7)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 20)
        Me.Label9.TabIndex = 1940
        Me.Label9.Text = "Old Ref Number"
        '
        'T_S_Set_Number
        '
        Me.T_S_Set_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Set_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Set_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Set_Number.ForeColor = System.Drawing.Color.Black
        Me.T_S_Set_Number.Location = New System.Drawing.Point(533, 105)
        Me.T_S_Set_Number.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_S_Set_Number.Name = "T_S_Set_Number"
        Me.T_S_Set_Number.Size = New System.Drawing.Size(159, 26)
        Me.T_S_Set_Number.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(529, 81)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 20)
        Me.Label2.TabIndex = 1938
        Me.Label2.Text = "Set Ref Number"
        '
        'T_S_REF_NUMBER
        '
        Me.T_S_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_S_REF_NUMBER.Location = New System.Drawing.Point(20, 33)
        Me.T_S_REF_NUMBER.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_S_REF_NUMBER.Name = "T_S_REF_NUMBER"
        Me.T_S_REF_NUMBER.Size = New System.Drawing.Size(159, 26)
        Me.T_S_REF_NUMBER.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(16, 10)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(99, 20)
        Me.Label23.TabIndex = 1934
        Me.Label23.Text = "Ref Number"
        '
        'T_S_Description
        '
        Me.T_S_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_Description.ForeColor = System.Drawing.Color.Black
        Me.T_S_Description.Location = New System.Drawing.Point(20, 105)
        Me.T_S_Description.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_S_Description.Name = "T_S_Description"
        Me.T_S_Description.Size = New System.Drawing.Size(481, 26)
        Me.T_S_Description.TabIndex = 5
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(20, 81)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 20)
        Me.Label21.TabIndex = 1936
        Me.Label21.Text = "Description"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(193, 9)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(76, 20)
        Me.Label29.TabIndex = 1935
        Me.Label29.Text = "Category"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(193, 33)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(308, 28)
        Me.CB_S_Category.TabIndex = 3
        '
        'DG_FAST_HEADER
        '
        Me.DG_FAST_HEADER.BackgroundColor = System.Drawing.Color.White
        Me.DG_FAST_HEADER.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_FAST_HEADER.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_FAST_HEADER.ColumnHeadersVisible = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(144, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_FAST_HEADER.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_FAST_HEADER.Location = New System.Drawing.Point(340, 7)
        Me.DG_FAST_HEADER.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG_FAST_HEADER.Name = "DG_FAST_HEADER"
        Me.DG_FAST_HEADER.RowHeadersVisible = False
        Me.DG_FAST_HEADER.RowHeadersWidth = 51
        Me.DG_FAST_HEADER.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DG_FAST_HEADER.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DG_FAST_HEADER.Size = New System.Drawing.Size(1128, 139)
        Me.DG_FAST_HEADER.TabIndex = 1879
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(3, 95)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(265, 26)
        Me.T_Client_Name.TabIndex = 1883
        Me.T_Client_Name.Text = "Select Client"
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Load_Client
        '
        Me.B_Load_Client.BackgroundImage = CType(resources.GetObject("B_Load_Client.BackgroundImage"), System.Drawing.Image)
        Me.B_Load_Client.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Client.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Load_Client.FlatAppearance.BorderSize = 4
        Me.B_Load_Client.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Client.ForeColor = System.Drawing.Color.Black
        Me.B_Load_Client.Location = New System.Drawing.Point(267, 76)
        Me.B_Load_Client.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Load_Client.Name = "B_Load_Client"
        Me.B_Load_Client.Size = New System.Drawing.Size(65, 46)
        Me.B_Load_Client.TabIndex = 1884
        Me.B_Load_Client.UseVisualStyleBackColor = True
        '
        'T_Item_Qty
        '
        Me.T_Item_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Item_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Qty.Location = New System.Drawing.Point(11, 182)
        Me.T_Item_Qty.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Item_Qty.Name = "T_Item_Qty"
        Me.T_Item_Qty.Size = New System.Drawing.Size(77, 34)
        Me.T_Item_Qty.TabIndex = 1881
        Me.T_Item_Qty.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(20, 149)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 29)
        Me.Label8.TabIndex = 1880
        Me.Label8.Text = "QTY"
        Me.Label8.Visible = False
        '
        'B_CLR
        '
        Me.B_CLR.BackColor = System.Drawing.Color.White
        Me.B_CLR.BackgroundImage = CType(resources.GetObject("B_CLR.BackgroundImage"), System.Drawing.Image)
        Me.B_CLR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLR.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_CLR.FlatAppearance.BorderSize = 0
        Me.B_CLR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLR.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CLR.ForeColor = System.Drawing.Color.White
        Me.B_CLR.Location = New System.Drawing.Point(1065, 162)
        Me.B_CLR.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_CLR.Name = "B_CLR"
        Me.B_CLR.Size = New System.Drawing.Size(100, 60)
        Me.B_CLR.TabIndex = 1895
        Me.B_CLR.Text = "CLR"
        Me.B_CLR.UseVisualStyleBackColor = False
        Me.B_CLR.Visible = False
        '
        'B_0
        '
        Me.B_0.BackColor = System.Drawing.Color.White
        Me.B_0.BackgroundImage = CType(resources.GetObject("B_0.BackgroundImage"), System.Drawing.Image)
        Me.B_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_0.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_0.FlatAppearance.BorderSize = 0
        Me.B_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_0.ForeColor = System.Drawing.Color.White
        Me.B_0.Location = New System.Drawing.Point(969, 162)
        Me.B_0.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_0.Name = "B_0"
        Me.B_0.Size = New System.Drawing.Size(88, 60)
        Me.B_0.TabIndex = 1894
        Me.B_0.Text = "0"
        Me.B_0.UseVisualStyleBackColor = False
        Me.B_0.Visible = False
        '
        'B_9
        '
        Me.B_9.BackColor = System.Drawing.Color.White
        Me.B_9.BackgroundImage = CType(resources.GetObject("B_9.BackgroundImage"), System.Drawing.Image)
        Me.B_9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_9.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_9.FlatAppearance.BorderSize = 0
        Me.B_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_9.ForeColor = System.Drawing.Color.White
        Me.B_9.Location = New System.Drawing.Point(873, 162)
        Me.B_9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_9.Name = "B_9"
        Me.B_9.Size = New System.Drawing.Size(88, 60)
        Me.B_9.TabIndex = 1893
        Me.B_9.Text = "9"
        Me.B_9.UseVisualStyleBackColor = False
        Me.B_9.Visible = False
        '
        'B_8
        '
        Me.B_8.BackColor = System.Drawing.Color.White
        Me.B_8.BackgroundImage = CType(resources.GetObject("B_8.BackgroundImage"), System.Drawing.Image)
        Me.B_8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_8.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_8.FlatAppearance.BorderSize = 0
        Me.B_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_8.ForeColor = System.Drawing.Color.White
        Me.B_8.Location = New System.Drawing.Point(777, 162)
        Me.B_8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_8.Name = "B_8"
        Me.B_8.Size = New System.Drawing.Size(88, 60)
        Me.B_8.TabIndex = 1892
        Me.B_8.Text = "8"
        Me.B_8.UseVisualStyleBackColor = False
        Me.B_8.Visible = False
        '
        'B_7
        '
        Me.B_7.BackColor = System.Drawing.Color.White
        Me.B_7.BackgroundImage = CType(resources.GetObject("B_7.BackgroundImage"), System.Drawing.Image)
        Me.B_7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_7.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_7.FlatAppearance.BorderSize = 0
        Me.B_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_7.ForeColor = System.Drawing.Color.White
        Me.B_7.Location = New System.Drawing.Point(681, 162)
        Me.B_7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_7.Name = "B_7"
        Me.B_7.Size = New System.Drawing.Size(88, 60)
        Me.B_7.TabIndex = 1891
        Me.B_7.Text = "7"
        Me.B_7.UseVisualStyleBackColor = False
        Me.B_7.Visible = False
        '
        'B_6
        '
        Me.B_6.BackColor = System.Drawing.Color.White
        Me.B_6.BackgroundImage = CType(resources.GetObject("B_6.BackgroundImage"), System.Drawing.Image)
        Me.B_6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_6.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_6.FlatAppearance.BorderSize = 0
        Me.B_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_6.ForeColor = System.Drawing.Color.White
        Me.B_6.Location = New System.Drawing.Point(585, 162)
        Me.B_6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_6.Name = "B_6"
        Me.B_6.Size = New System.Drawing.Size(88, 60)
        Me.B_6.TabIndex = 1890
        Me.B_6.Text = "6"
        Me.B_6.UseVisualStyleBackColor = False
        Me.B_6.Visible = False
        '
        'B_5
        '
        Me.B_5.BackColor = System.Drawing.Color.White
        Me.B_5.BackgroundImage = CType(resources.GetObject("B_5.BackgroundImage"), System.Drawing.Image)
        Me.B_5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_5.FlatAppearance.BorderSize = 0
        Me.B_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_5.ForeColor = System.Drawing.Color.White
        Me.B_5.Location = New System.Drawing.Point(489, 162)
        Me.B_5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_5.Name = "B_5"
        Me.B_5.Size = New System.Drawing.Size(88, 60)
        Me.B_5.TabIndex = 1889
        Me.B_5.Text = "5"
        Me.B_5.UseVisualStyleBackColor = False
        Me.B_5.Visible = False
        '
        'B_4
        '
        Me.B_4.BackColor = System.Drawing.Color.White
        Me.B_4.BackgroundImage = CType(resources.GetObject("B_4.BackgroundImage"), System.Drawing.Image)
        Me.B_4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_4.FlatAppearance.BorderSize = 0
        Me.B_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_4.ForeColor = System.Drawing.Color.White
        Me.B_4.Location = New System.Drawing.Point(393, 162)
        Me.B_4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_4.Name = "B_4"
        Me.B_4.Size = New System.Drawing.Size(88, 60)
        Me.B_4.TabIndex = 1888
        Me.B_4.Text = "4"
        Me.B_4.UseVisualStyleBackColor = False
        Me.B_4.Visible = False
        '
        'B_3
        '
        Me.B_3.BackColor = System.Drawing.Color.White
        Me.B_3.BackgroundImage = CType(resources.GetObject("B_3.BackgroundImage"), System.Drawing.Image)
        Me.B_3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_3.FlatAppearance.BorderSize = 0
        Me.B_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_3.ForeColor = System.Drawing.Color.White
        Me.B_3.Location = New System.Drawing.Point(297, 162)
        Me.B_3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_3.Name = "B_3"
        Me.B_3.Size = New System.Drawing.Size(88, 60)
        Me.B_3.TabIndex = 1887
        Me.B_3.Text = "3"
        Me.B_3.UseVisualStyleBackColor = False
        Me.B_3.Visible = False
        '
        'B_2
        '
        Me.B_2.BackColor = System.Drawing.Color.White
        Me.B_2.BackgroundImage = CType(resources.GetObject("B_2.BackgroundImage"), System.Drawing.Image)
        Me.B_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_2.FlatAppearance.BorderSize = 0
        Me.B_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_2.ForeColor = System.Drawing.Color.White
        Me.B_2.Location = New System.Drawing.Point(201, 162)
        Me.B_2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_2.Name = "B_2"
        Me.B_2.Size = New System.Drawing.Size(88, 60)
        Me.B_2.TabIndex = 1886
        Me.B_2.Text = "2"
        Me.B_2.UseVisualStyleBackColor = False
        Me.B_2.Visible = False
        '
        'B_1
        '
        Me.B_1.BackColor = System.Drawing.Color.White
        Me.B_1.BackgroundImage = CType(resources.GetObject("B_1.BackgroundImage"), System.Drawing.Image)
        Me.B_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_1.FlatAppearance.BorderSize = 0
        Me.B_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_1.ForeColor = System.Drawing.Color.White
        Me.B_1.Location = New System.Drawing.Point(105, 162)
        Me.B_1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_1.Name = "B_1"
        Me.B_1.Size = New System.Drawing.Size(88, 60)
        Me.B_1.TabIndex = 1885
        Me.B_1.Text = "1"
        Me.B_1.UseVisualStyleBackColor = False
        Me.B_1.Visible = False
        '
        'DG_Main
        '
        Me.DG_Main.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_Main.BackgroundColor = System.Drawing.Color.White
        Me.DG_Main.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Main.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Main.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Main.Location = New System.Drawing.Point(7, 249)
        Me.DG_Main.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG_Main.Name = "DG_Main"
        Me.DG_Main.RowHeadersVisible = False
        Me.DG_Main.RowHeadersWidth = 51
        Me.DG_Main.RowTemplate.Height = 75
        Me.DG_Main.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Main.Size = New System.Drawing.Size(1447, 293)
        Me.DG_Main.TabIndex = 1826
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "ADD"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 25
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(1616, 95)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(52, 32)
        Me.DG_DROP.TabIndex = 1937
        Me.DG_DROP.Visible = False
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1616, 53)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(52, 32)
        Me.DG_Temp.TabIndex = 1938
        Me.DG_Temp.Visible = False
        '
        'P_Gold_Sales
        '
        Me.P_Gold_Sales.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Gold_Sales.Controls.Add(Me.Button3)
        Me.P_Gold_Sales.Controls.Add(Me.Button1)
        Me.P_Gold_Sales.Controls.Add(Me.T_Price_Gram)
        Me.P_Gold_Sales.Controls.Add(Me.Label10)
        Me.P_Gold_Sales.Controls.Add(Me.T_Selling_labor)
        Me.P_Gold_Sales.Controls.Add(Me.Label4)
        Me.P_Gold_Sales.Controls.Add(Me.T_Gold_Price)
        Me.P_Gold_Sales.Controls.Add(Me.Label1)
        Me.P_Gold_Sales.Controls.Add(Me.T_Gold_Weight)
        Me.P_Gold_Sales.Controls.Add(Me.Label15)
        Me.P_Gold_Sales.Controls.Add(Me.T_Gold_Qty)
        Me.P_Gold_Sales.Controls.Add(Me.Label6)
        Me.P_Gold_Sales.Controls.Add(Me.CB_Stock_Type)
        Me.P_Gold_Sales.Controls.Add(Me.Label12)
        Me.P_Gold_Sales.Location = New System.Drawing.Point(5, 549)
        Me.P_Gold_Sales.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.P_Gold_Sales.Name = "P_Gold_Sales"
        Me.P_Gold_Sales.Size = New System.Drawing.Size(1175, 84)
        Me.P_Gold_Sales.TabIndex = 1939
        Me.P_Gold_Sales.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1029, 14)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(128, 63)
        Me.Button3.TabIndex = 2036
        Me.Button3.Text = "Proceed"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(8, 12)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 63)
        Me.Button1.TabIndex = 2035
        Me.Button1.Text = "Cancel"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'T_Price_Gram
        '
        Me.T_Price_Gram.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Price_Gram.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Price_Gram.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Price_Gram.ForeColor = System.Drawing.Color.Black
        Me.T_Price_Gram.Location = New System.Drawing.Point(865, 36)
        Me.T_Price_Gram.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Price_Gram.Name = "T_Price_Gram"
        Me.T_Price_Gram.ReadOnly = True
        Me.T_Price_Gram.Size = New System.Drawing.Size(145, 30)
        Me.T_Price_Gram.TabIndex = 1920
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(873, 6)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 25)
        Me.Label10.TabIndex = 1921
        Me.Label10.Text = "Price /g"
        '
        'T_Selling_labor
        '
        Me.T_Selling_labor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_labor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_labor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_labor.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_labor.Location = New System.Drawing.Point(508, 38)
        Me.T_Selling_labor.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Selling_labor.Name = "T_Selling_labor"
        Me.T_Selling_labor.Size = New System.Drawing.Size(145, 30)
        Me.T_Selling_labor.TabIndex = 1004
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(503, 10)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 25)
        Me.Label4.TabIndex = 1918
        Me.Label4.Text = "Labor Price /g"
        '
        'T_Gold_Price
        '
        Me.T_Gold_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Gold_Price.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Price.Location = New System.Drawing.Point(689, 36)
        Me.T_Gold_Price.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Gold_Price.Name = "T_Gold_Price"
        Me.T_Gold_Price.Size = New System.Drawing.Size(145, 30)
        Me.T_Gold_Price.TabIndex = 1005
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(697, 6)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 25)
        Me.Label1.TabIndex = 1916
        Me.Label1.Text = "Total Price"
        '
        'T_Gold_Weight
        '
        Me.T_Gold_Weight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Weight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Gold_Weight.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Weight.Location = New System.Drawing.Point(387, 39)
        Me.T_Gold_Weight.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Gold_Weight.Name = "T_Gold_Weight"
        Me.T_Gold_Weight.Size = New System.Drawing.Size(89, 30)
        Me.T_Gold_Weight.TabIndex = 1003
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(385, 10)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 25)
        Me.Label15.TabIndex = 1913
        Me.Label15.Text = "Gold(g)"
        '
        'T_Gold_Qty
        '
        Me.T_Gold_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Qty.Enabled = False
        Me.T_Gold_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Gold_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Qty.Location = New System.Drawing.Point(304, 39)
        Me.T_Gold_Qty.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Gold_Qty.Name = "T_Gold_Qty"
        Me.T_Gold_Qty.Size = New System.Drawing.Size(51, 30)
        Me.T_Gold_Qty.TabIndex = 1002
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(308, 11)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 25)
        Me.Label6.TabIndex = 1911
        Me.Label6.Text = "Qty"
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.Black
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"18K", "21K", "14K"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(157, 41)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(123, 33)
        Me.CB_Stock_Type.TabIndex = 1001
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(151, 11)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 25)
        Me.Label12.TabIndex = 1909
        Me.Label12.Text = "Stock Type"
        '
        'DG_Details
        '
        Me.DG_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Details.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Details.Location = New System.Drawing.Point(5, 641)
        Me.DG_Details.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG_Details.Name = "DG_Details"
        Me.DG_Details.RowHeadersVisible = False
        Me.DG_Details.RowHeadersWidth = 51
        Me.DG_Details.RowTemplate.Height = 40
        Me.DG_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Details.Size = New System.Drawing.Size(1176, 231)
        Me.DG_Details.TabIndex = 1940
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Select Item"
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Select Item"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 83
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1577, 812)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(208, 58)
        Me.Button2.TabIndex = 1941
        Me.Button2.Text = "CLOSE"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'P_Discount
        '
        Me.P_Discount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Discount.Controls.Add(Me.B_Print_Certificate)
        Me.P_Discount.Controls.Add(Me.Label28)
        Me.P_Discount.Controls.Add(Me.T_New_Price)
        Me.P_Discount.Controls.Add(Me.B_Set_Price)
        Me.P_Discount.Controls.Add(Me.Label26)
        Me.P_Discount.Controls.Add(Me.B_Delete_Item)
        Me.P_Discount.Controls.Add(Me.T_Item_Discount)
        Me.P_Discount.Location = New System.Drawing.Point(1189, 581)
        Me.P_Discount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.P_Discount.Name = "P_Discount"
        Me.P_Discount.Size = New System.Drawing.Size(165, 304)
        Me.P_Discount.TabIndex = 1942
        Me.P_Discount.Visible = False
        '
        'B_Print_Certificate
        '
        Me.B_Print_Certificate.BackgroundImage = CType(resources.GetObject("B_Print_Certificate.BackgroundImage"), System.Drawing.Image)
        Me.B_Print_Certificate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Certificate.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Print_Certificate.FlatAppearance.BorderSize = 0
        Me.B_Print_Certificate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Certificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.B_Print_Certificate.ForeColor = System.Drawing.Color.White
        Me.B_Print_Certificate.Location = New System.Drawing.Point(7, 230)
        Me.B_Print_Certificate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Print_Certificate.Name = "B_Print_Certificate"
        Me.B_Print_Certificate.Size = New System.Drawing.Size(149, 60)
        Me.B_Print_Certificate.TabIndex = 1917
        Me.B_Print_Certificate.Text = "Print Certificate"
        Me.B_Print_Certificate.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(28, 4)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(86, 20)
        Me.Label28.TabIndex = 1916
        Me.Label28.Text = "New Price"
        '
        'T_New_Price
        '
        Me.T_New_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Price.ForeColor = System.Drawing.Color.Black
        Me.T_New_Price.Location = New System.Drawing.Point(16, 27)
        Me.T_New_Price.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_New_Price.Name = "T_New_Price"
        Me.T_New_Price.Size = New System.Drawing.Size(128, 26)
        Me.T_New_Price.TabIndex = 1915
        Me.T_New_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Set_Price
        '
        Me.B_Set_Price.BackgroundImage = CType(resources.GetObject("B_Set_Price.BackgroundImage"), System.Drawing.Image)
        Me.B_Set_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Set_Price.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Set_Price.FlatAppearance.BorderSize = 0
        Me.B_Set_Price.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Set_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.B_Set_Price.ForeColor = System.Drawing.Color.White
        Me.B_Set_Price.Location = New System.Drawing.Point(7, 117)
        Me.B_Set_Price.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Set_Price.Name = "B_Set_Price"
        Me.B_Set_Price.Size = New System.Drawing.Size(149, 54)
        Me.B_Set_Price.TabIndex = 304
        Me.B_Set_Price.Text = "Set Discount"
        Me.B_Set_Price.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(19, 60)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(113, 20)
        Me.Label26.TabIndex = 1914
        Me.Label26.Text = "Item Discount"
        '
        'B_Delete_Item
        '
        Me.B_Delete_Item.BackgroundImage = CType(resources.GetObject("B_Delete_Item.BackgroundImage"), System.Drawing.Image)
        Me.B_Delete_Item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete_Item.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Delete_Item.FlatAppearance.BorderSize = 0
        Me.B_Delete_Item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete_Item.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.B_Delete_Item.ForeColor = System.Drawing.Color.White
        Me.B_Delete_Item.Location = New System.Drawing.Point(8, 179)
        Me.B_Delete_Item.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Delete_Item.Name = "B_Delete_Item"
        Me.B_Delete_Item.Size = New System.Drawing.Size(149, 43)
        Me.B_Delete_Item.TabIndex = 303
        Me.B_Delete_Item.Text = "Delete"
        Me.B_Delete_Item.UseVisualStyleBackColor = True
        '
        'T_Item_Discount
        '
        Me.T_Item_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Item_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Discount.Location = New System.Drawing.Point(16, 84)
        Me.T_Item_Discount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Item_Discount.Name = "T_Item_Discount"
        Me.T_Item_Discount.Size = New System.Drawing.Size(128, 26)
        Me.T_Item_Discount.TabIndex = 305
        Me.T_Item_Discount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Total
        '
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.Location = New System.Drawing.Point(1320, 545)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(133, 30)
        Me.T_Total.TabIndex = 1943
        Me.T_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(1208, 545)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 31)
        Me.Label3.TabIndex = 1944
        Me.Label3.Text = "Total $"
        '
        'B_Save
        '
        Me.B_Save.BackgroundImage = CType(resources.GetObject("B_Save.BackgroundImage"), System.Drawing.Image)
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(1361, 812)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(208, 58)
        Me.B_Save.TabIndex = 1945
        Me.B_Save.Text = "SAVE && CLOSE"
        Me.B_Save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Save.UseCompatibleTextRendering = True
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'L_Order_Number
        '
        Me.L_Order_Number.AutoSize = True
        Me.L_Order_Number.BackColor = System.Drawing.Color.White
        Me.L_Order_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_Order_Number.ForeColor = System.Drawing.Color.Black
        Me.L_Order_Number.Location = New System.Drawing.Point(4, 21)
        Me.L_Order_Number.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Order_Number.Name = "L_Order_Number"
        Me.L_Order_Number.Size = New System.Drawing.Size(104, 31)
        Me.L_Order_Number.TabIndex = 1946
        Me.L_Order_Number.Text = "Order#"
        '
        'P_Gold_Purchase
        '
        Me.P_Gold_Purchase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Gold_Purchase.Controls.Add(Me.T_Remaining_Amount)
        Me.P_Gold_Purchase.Controls.Add(Me.Label7)
        Me.P_Gold_Purchase.Controls.Add(Me.T_Gold_Purchase)
        Me.P_Gold_Purchase.Controls.Add(Me.L_Gold_Purchase)
        Me.P_Gold_Purchase.Location = New System.Drawing.Point(1453, 404)
        Me.P_Gold_Purchase.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.P_Gold_Purchase.Name = "P_Gold_Purchase"
        Me.P_Gold_Purchase.Size = New System.Drawing.Size(345, 214)
        Me.P_Gold_Purchase.TabIndex = 1947
        Me.P_Gold_Purchase.Visible = False
        '
        'T_Remaining_Amount
        '
        Me.T_Remaining_Amount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Remaining_Amount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Remaining_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remaining_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_Remaining_Amount.Location = New System.Drawing.Point(17, 157)
        Me.T_Remaining_Amount.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Remaining_Amount.Name = "T_Remaining_Amount"
        Me.T_Remaining_Amount.Size = New System.Drawing.Size(251, 37)
        Me.T_Remaining_Amount.TabIndex = 1950
        Me.T_Remaining_Amount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(4, 118)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(283, 31)
        Me.Label7.TabIndex = 1951
        Me.Label7.Text = "Remaining Amount $"
        '
        'T_Gold_Purchase
        '
        Me.T_Gold_Purchase.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Gold_Purchase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Purchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Gold_Purchase.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Purchase.Location = New System.Drawing.Point(20, 52)
        Me.T_Gold_Purchase.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Gold_Purchase.Name = "T_Gold_Purchase"
        Me.T_Gold_Purchase.Size = New System.Drawing.Size(248, 37)
        Me.T_Gold_Purchase.TabIndex = 1948
        Me.T_Gold_Purchase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Gold_Purchase
        '
        Me.L_Gold_Purchase.AutoSize = True
        Me.L_Gold_Purchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Gold_Purchase.ForeColor = System.Drawing.Color.Black
        Me.L_Gold_Purchase.Location = New System.Drawing.Point(24, 17)
        Me.L_Gold_Purchase.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Gold_Purchase.Name = "L_Gold_Purchase"
        Me.L_Gold_Purchase.Size = New System.Drawing.Size(230, 31)
        Me.L_Gold_Purchase.TabIndex = 1949
        Me.L_Gold_Purchase.Text = "Gold Purchase $"
        '
        'P_Manager
        '
        Me.P_Manager.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.P_Manager.Controls.Add(Me.T_Access_Card)
        Me.P_Manager.Controls.Add(Me.L_Access_Card)
        Me.P_Manager.Controls.Add(Me.CB_Manager_Clearance)
        Me.P_Manager.Controls.Add(Me.Label20)
        Me.P_Manager.Location = New System.Drawing.Point(1453, 249)
        Me.P_Manager.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.P_Manager.Name = "P_Manager"
        Me.P_Manager.Size = New System.Drawing.Size(345, 153)
        Me.P_Manager.TabIndex = 1948
        Me.P_Manager.Visible = False
        '
        'T_Access_Card
        '
        Me.T_Access_Card.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Access_Card.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Access_Card.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_Access_Card.ForeColor = System.Drawing.Color.Black
        Me.T_Access_Card.Location = New System.Drawing.Point(20, 92)
        Me.T_Access_Card.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Access_Card.Name = "T_Access_Card"
        Me.T_Access_Card.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Access_Card.Size = New System.Drawing.Size(248, 37)
        Me.T_Access_Card.TabIndex = 1939
        '
        'L_Access_Card
        '
        Me.L_Access_Card.AutoSize = True
        Me.L_Access_Card.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_Access_Card.ForeColor = System.Drawing.Color.Black
        Me.L_Access_Card.Location = New System.Drawing.Point(13, 58)
        Me.L_Access_Card.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Access_Card.Name = "L_Access_Card"
        Me.L_Access_Card.Size = New System.Drawing.Size(180, 31)
        Me.L_Access_Card.TabIndex = 1940
        Me.L_Access_Card.Text = "Access Card"
        '
        'CB_Manager_Clearance
        '
        Me.CB_Manager_Clearance.AutoSize = True
        Me.CB_Manager_Clearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.CB_Manager_Clearance.ForeColor = System.Drawing.Color.Black
        Me.CB_Manager_Clearance.Location = New System.Drawing.Point(17, 4)
        Me.CB_Manager_Clearance.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CB_Manager_Clearance.Name = "CB_Manager_Clearance"
        Me.CB_Manager_Clearance.Size = New System.Drawing.Size(290, 35)
        Me.CB_Manager_Clearance.TabIndex = 1894
        Me.CB_Manager_Clearance.Text = "Manager Clearance"
        Me.CB_Manager_Clearance.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(484, -52)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 29)
        Me.Label20.TabIndex = 345
        Me.Label20.Text = "Account"
        Me.Label20.Visible = False
        '
        'P_Certificate
        '
        Me.P_Certificate.Controls.Add(Me.Label38)
        Me.P_Certificate.Controls.Add(Me.T_Mobile_Certificate)
        Me.P_Certificate.Controls.Add(Me.T_Name_Certificate)
        Me.P_Certificate.Controls.Add(Me.Label37)
        Me.P_Certificate.Location = New System.Drawing.Point(1361, 628)
        Me.P_Certificate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.P_Certificate.Name = "P_Certificate"
        Me.P_Certificate.Size = New System.Drawing.Size(409, 123)
        Me.P_Certificate.TabIndex = 1949
        Me.P_Certificate.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(27, 69)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(58, 20)
        Me.Label38.TabIndex = 77822
        Me.Label38.Text = "Mobile"
        '
        'T_Mobile_Certificate
        '
        Me.T_Mobile_Certificate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Mobile_Certificate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Mobile_Certificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Mobile_Certificate.ForeColor = System.Drawing.Color.Black
        Me.T_Mobile_Certificate.Location = New System.Drawing.Point(19, 92)
        Me.T_Mobile_Certificate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Mobile_Certificate.Name = "T_Mobile_Certificate"
        Me.T_Mobile_Certificate.Size = New System.Drawing.Size(151, 26)
        Me.T_Mobile_Certificate.TabIndex = 77821
        '
        'T_Name_Certificate
        '
        Me.T_Name_Certificate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name_Certificate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name_Certificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name_Certificate.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Certificate.Location = New System.Drawing.Point(19, 30)
        Me.T_Name_Certificate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Name_Certificate.Name = "T_Name_Certificate"
        Me.T_Name_Certificate.Size = New System.Drawing.Size(329, 26)
        Me.T_Name_Certificate.TabIndex = 77818
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(28, 6)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(162, 20)
        Me.Label37.TabIndex = 77819
        Me.Label37.Text = "Name On Certificate"
        '
        'Frm_Operations_Sales_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1816, 913)
        Me.Controls.Add(Me.P_Certificate)
        Me.Controls.Add(Me.P_Manager)
        Me.Controls.Add(Me.P_Gold_Purchase)
        Me.Controls.Add(Me.L_Order_Number)
        Me.Controls.Add(Me.DG_Main)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.P_Discount)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.DG_Details)
        Me.Controls.Add(Me.P_Gold_Sales)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.B_CLR)
        Me.Controls.Add(Me.B_0)
        Me.Controls.Add(Me.B_9)
        Me.Controls.Add(Me.B_8)
        Me.Controls.Add(Me.B_7)
        Me.Controls.Add(Me.B_6)
        Me.Controls.Add(Me.B_5)
        Me.Controls.Add(Me.B_4)
        Me.Controls.Add(Me.B_3)
        Me.Controls.Add(Me.B_2)
        Me.Controls.Add(Me.B_1)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.B_Load_Client)
        Me.Controls.Add(Me.T_Item_Qty)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.P_Stock_Filter)
        Me.Controls.Add(Me.DG_FAST_HEADER)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Frm_Operations_Sales_Order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Sales Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Stock_Filter.ResumeLayout(False)
        Me.P_Stock_Filter.PerformLayout()
        CType(Me.DG_FAST_HEADER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Gold_Sales.ResumeLayout(False)
        Me.P_Gold_Sales.PerformLayout()
        CType(Me.DG_Details, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Discount.ResumeLayout(False)
        Me.P_Discount.PerformLayout()
        Me.P_Gold_Purchase.ResumeLayout(False)
        Me.P_Gold_Purchase.PerformLayout()
        Me.P_Manager.ResumeLayout(False)
        Me.P_Manager.PerformLayout()
        Me.P_Certificate.ResumeLayout(False)
        Me.P_Certificate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
