'Designer part of Frm_Operations_Stock_Maintenance: the controls that its code and its callers use,
'laid out as the stock forms beside it. The fields are declared in its other files.
Partial Class Frm_Operations_Stock_Maintenance
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_S_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_S_Description = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.T_Supplier_Name = New System.Windows.Forms.TextBox()
        Me.B_Load_Client_2 = New System.Windows.Forms.Button()
        Me.T_S_ID = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_SIZE = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Qty_B = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Set_Number = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_Allowed_Discount_Percentage = New System.Windows.Forms.TextBox()
        Me.L_USD = New System.Windows.Forms.Label()
        Me.T_Cost_Price_Usd = New System.Windows.Forms.TextBox()
        Me.L_LBP = New System.Windows.Forms.Label()
        Me.T_Cost_Price_LBP = New System.Windows.Forms.TextBox()
        Me.L_EUR = New System.Windows.Forms.Label()
        Me.T_Cost_Price_EUR = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Percentage_Inc = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_USD = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_LBP = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_EUR = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold_Show = New System.Windows.Forms.TextBox()
        Me.B_Get_Net_Cachette_Number = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Weight_Diamonds = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CB_Quality_Diamond = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB_Type_Stone = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CB_Number_Of_Stones = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.T_Weight_Diamonds_A = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CB_Quality_Diamond_A = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.CB_Type_Stone_A = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.CB_Number_Of_Stones_A = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CB_COLOR_A = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_Weight_Diamonds_B = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CB_Quality_Diamond_B = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_Type_Stone_B = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.CB_Number_Of_Stones_B = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CB_COLOR_B = New System.Windows.Forms.ComboBox()
        Me.L_Reason = New System.Windows.Forms.Label()
        Me.T_Reason = New System.Windows.Forms.TextBox()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.L_Barcode = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Qty_Print = New System.Windows.Forms.TextBox()
        Me.B_Print_Barcode = New System.Windows.Forms.Button()
        Me.P_Image = New System.Windows.Forms.Panel()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.B_Upload_Image = New System.Windows.Forms.Button()
        Me.B_Capture_Image = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.T_Name_Certificate = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.T_Mobile_Certificate = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.T_Price_Certificate = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Details.SuspendLayout()
        Me.P_Image.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(20, 20)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Ref Number"
        '
        'T_S_REF_NUMBER
        '
        Me.T_S_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_S_REF_NUMBER.Location = New System.Drawing.Point(20, 44)
        Me.T_S_REF_NUMBER.Margin = New System.Windows.Forms.Padding(4)
        Me.T_S_REF_NUMBER.Name = "T_S_REF_NUMBER"
        Me.T_S_REF_NUMBER.Size = New System.Drawing.Size(160, 26)
        Me.T_S_REF_NUMBER.TabIndex = 2
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(200, 20)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Description"
        '
        'T_S_Description
        '
        Me.T_S_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_Description.ForeColor = System.Drawing.Color.Black
        Me.T_S_Description.Location = New System.Drawing.Point(200, 44)
        Me.T_S_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.T_S_Description.Name = "T_S_Description"
        Me.T_S_Description.Size = New System.Drawing.Size(280, 26)
        Me.T_S_Description.TabIndex = 4
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(500, 20)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Category"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(500, 44)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(240, 28)
        Me.CB_S_Category.TabIndex = 6
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(760, 36)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(150, 45)
        Me.B_Search.TabIndex = 7
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1330, 36)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 45)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'DG
        '
        Me.DG.AllowUserToDeleteRows = False
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DG.Location = New System.Drawing.Point(20, 95)
        Me.DG.Margin = New System.Windows.Forms.Padding(4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1460, 210)
        Me.DG.TabIndex = 9
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 70
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(1200, 40)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(52, 32)
        Me.DG_DROP.TabIndex = 10
        Me.DG_DROP.Visible = False
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(1260, 40)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(52, 32)
        Me.DG_TEMP.TabIndex = 11
        Me.DG_TEMP.Visible = False
        '
        'P_Details
        '
        Me.P_Details.Controls.Add(Me.Label1)
        Me.P_Details.Controls.Add(Me.T_Ref_Number)
        Me.P_Details.Controls.Add(Me.Label13)
        Me.P_Details.Controls.Add(Me.T_Description)
        Me.P_Details.Controls.Add(Me.Label9)
        Me.P_Details.Controls.Add(Me.CB_Category)
        Me.P_Details.Controls.Add(Me.T_Supplier_Name)
        Me.P_Details.Controls.Add(Me.B_Load_Client_2)
        Me.P_Details.Controls.Add(Me.T_S_ID)
        Me.P_Details.Controls.Add(Me.Label6)
        Me.P_Details.Controls.Add(Me.CB_COLOR)
        Me.P_Details.Controls.Add(Me.Label5)
        Me.P_Details.Controls.Add(Me.CB_SIZE)
        Me.P_Details.Controls.Add(Me.Label2)
        Me.P_Details.Controls.Add(Me.T_QTY)
        Me.P_Details.Controls.Add(Me.Label20)
        Me.P_Details.Controls.Add(Me.T_Qty_B)
        Me.P_Details.Controls.Add(Me.Label19)
        Me.P_Details.Controls.Add(Me.T_Set_Number)
        Me.P_Details.Controls.Add(Me.Label25)
        Me.P_Details.Controls.Add(Me.T_Allowed_Discount_Percentage)
        Me.P_Details.Controls.Add(Me.L_USD)
        Me.P_Details.Controls.Add(Me.T_Cost_Price_Usd)
        Me.P_Details.Controls.Add(Me.L_LBP)
        Me.P_Details.Controls.Add(Me.T_Cost_Price_LBP)
        Me.P_Details.Controls.Add(Me.L_EUR)
        Me.P_Details.Controls.Add(Me.T_Cost_Price_EUR)
        Me.P_Details.Controls.Add(Me.Label4)
        Me.P_Details.Controls.Add(Me.T_Percentage_Inc)
        Me.P_Details.Controls.Add(Me.Label7)
        Me.P_Details.Controls.Add(Me.T_Selling_Price_USD)
        Me.P_Details.Controls.Add(Me.Label12)
        Me.P_Details.Controls.Add(Me.T_Selling_Price_LBP)
        Me.P_Details.Controls.Add(Me.Label17)
        Me.P_Details.Controls.Add(Me.T_Selling_Price_EUR)
        Me.P_Details.Controls.Add(Me.Label14)
        Me.P_Details.Controls.Add(Me.T_Weight_Gold)
        Me.P_Details.Controls.Add(Me.Label36)
        Me.P_Details.Controls.Add(Me.T_Weight_Gold_Show)
        Me.P_Details.Controls.Add(Me.B_Get_Net_Cachette_Number)
        Me.P_Details.Controls.Add(Me.Label15)
        Me.P_Details.Controls.Add(Me.T_Weight_Diamonds)
        Me.P_Details.Controls.Add(Me.Label18)
        Me.P_Details.Controls.Add(Me.CB_Quality_Diamond)
        Me.P_Details.Controls.Add(Me.Label8)
        Me.P_Details.Controls.Add(Me.CB_Type_Stone)
        Me.P_Details.Controls.Add(Me.Label10)
        Me.P_Details.Controls.Add(Me.CB_Number_Of_Stones)
        Me.P_Details.Controls.Add(Me.Label34)
        Me.P_Details.Controls.Add(Me.T_Weight_Diamonds_A)
        Me.P_Details.Controls.Add(Me.Label33)
        Me.P_Details.Controls.Add(Me.CB_Quality_Diamond_A)
        Me.P_Details.Controls.Add(Me.Label35)
        Me.P_Details.Controls.Add(Me.CB_Type_Stone_A)
        Me.P_Details.Controls.Add(Me.Label32)
        Me.P_Details.Controls.Add(Me.CB_Number_Of_Stones_A)
        Me.P_Details.Controls.Add(Me.Label30)
        Me.P_Details.Controls.Add(Me.CB_COLOR_A)
        Me.P_Details.Controls.Add(Me.Label28)
        Me.P_Details.Controls.Add(Me.T_Weight_Diamonds_B)
        Me.P_Details.Controls.Add(Me.Label27)
        Me.P_Details.Controls.Add(Me.CB_Quality_Diamond_B)
        Me.P_Details.Controls.Add(Me.Label29)
        Me.P_Details.Controls.Add(Me.CB_Type_Stone_B)
        Me.P_Details.Controls.Add(Me.Label26)
        Me.P_Details.Controls.Add(Me.CB_Number_Of_Stones_B)
        Me.P_Details.Controls.Add(Me.Label31)
        Me.P_Details.Controls.Add(Me.CB_COLOR_B)
        Me.P_Details.Controls.Add(Me.L_Reason)
        Me.P_Details.Controls.Add(Me.T_Reason)
        Me.P_Details.Controls.Add(Me.B_Update)
        Me.P_Details.Controls.Add(Me.B_Delete)
        Me.P_Details.Controls.Add(Me.L_Barcode)
        Me.P_Details.Controls.Add(Me.Label24)
        Me.P_Details.Controls.Add(Me.T_Qty_Print)
        Me.P_Details.Controls.Add(Me.B_Print_Barcode)
        Me.P_Details.Controls.Add(Me.P_Image)
        Me.P_Details.Controls.Add(Me.GroupBox1)
        Me.P_Details.Enabled = False
        Me.P_Details.Location = New System.Drawing.Point(20, 315)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1460, 600)
        Me.P_Details.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Ref Number"
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(10, 34)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(175, 26)
        Me.T_Ref_Number.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(200, 10)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Description"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(200, 34)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(365, 26)
        Me.T_Description.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(580, 10)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Category"
        '
        'CB_Category
        '
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(580, 34)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(175, 28)
        Me.CB_Category.TabIndex = 18
        '
        'T_Supplier_Name
        '
        Me.T_Supplier_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Supplier_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Supplier_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supplier_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Supplier_Name.Location = New System.Drawing.Point(770, 34)
        Me.T_Supplier_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Supplier_Name.Name = "T_Supplier_Name"
        Me.T_Supplier_Name.Size = New System.Drawing.Size(300, 26)
        Me.T_Supplier_Name.TabIndex = 19
        '
        'B_Load_Client_2
        '
        Me.B_Load_Client_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_Client_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Client_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Client_2.ForeColor = System.Drawing.Color.White
        Me.B_Load_Client_2.Location = New System.Drawing.Point(1080, 26)
        Me.B_Load_Client_2.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Load_Client_2.Name = "B_Load_Client_2"
        Me.B_Load_Client_2.Size = New System.Drawing.Size(120, 42)
        Me.B_Load_Client_2.TabIndex = 20
        Me.B_Load_Client_2.Text = "Supplier"
        Me.B_Load_Client_2.UseVisualStyleBackColor = False
        '
        'T_S_ID
        '
        Me.T_S_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_ID.ForeColor = System.Drawing.Color.Black
        Me.T_S_ID.Location = New System.Drawing.Point(1210, 34)
        Me.T_S_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_S_ID.Name = "T_S_ID"
        Me.T_S_ID.Size = New System.Drawing.Size(50, 26)
        Me.T_S_ID.TabIndex = 21
        Me.T_S_ID.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(10, 70)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Color"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR.ForeColor = System.Drawing.Color.Black
        Me.CB_COLOR.FormattingEnabled = True
        Me.CB_COLOR.Location = New System.Drawing.Point(10, 94)
        Me.CB_COLOR.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(175, 28)
        Me.CB_COLOR.TabIndex = 23
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(200, 70)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Size"
        '
        'CB_SIZE
        '
        Me.CB_SIZE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_SIZE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_SIZE.ForeColor = System.Drawing.Color.Black
        Me.CB_SIZE.FormattingEnabled = True
        Me.CB_SIZE.Location = New System.Drawing.Point(200, 94)
        Me.CB_SIZE.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_SIZE.Name = "CB_SIZE"
        Me.CB_SIZE.Size = New System.Drawing.Size(175, 28)
        Me.CB_SIZE.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(390, 70)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Qty"
        '
        'T_QTY
        '
        Me.T_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(390, 94)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(4)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(175, 26)
        Me.T_QTY.TabIndex = 27
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(580, 70)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Qty Showroom"
        '
        'T_Qty_B
        '
        Me.T_Qty_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_B.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_B.Location = New System.Drawing.Point(580, 94)
        Me.T_Qty_B.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Qty_B.Name = "T_Qty_B"
        Me.T_Qty_B.Size = New System.Drawing.Size(175, 26)
        Me.T_Qty_B.TabIndex = 29
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(770, 70)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "Set Number"
        '
        'T_Set_Number
        '
        Me.T_Set_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Set_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Set_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Set_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Set_Number.Location = New System.Drawing.Point(770, 94)
        Me.T_Set_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Set_Number.Name = "T_Set_Number"
        Me.T_Set_Number.Size = New System.Drawing.Size(175, 26)
        Me.T_Set_Number.TabIndex = 31
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(960, 70)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 32
        Me.Label25.Text = "Allowed Discount %"
        '
        'T_Allowed_Discount_Percentage
        '
        Me.T_Allowed_Discount_Percentage.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Allowed_Discount_Percentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Allowed_Discount_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Allowed_Discount_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Allowed_Discount_Percentage.Location = New System.Drawing.Point(960, 94)
        Me.T_Allowed_Discount_Percentage.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Allowed_Discount_Percentage.Name = "T_Allowed_Discount_Percentage"
        Me.T_Allowed_Discount_Percentage.Size = New System.Drawing.Size(175, 26)
        Me.T_Allowed_Discount_Percentage.TabIndex = 33
        '
        'L_USD
        '
        Me.L_USD.AutoSize = True
        Me.L_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_USD.ForeColor = System.Drawing.Color.Black
        Me.L_USD.Location = New System.Drawing.Point(10, 130)
        Me.L_USD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_USD.Name = "L_USD"
        Me.L_USD.TabIndex = 34
        Me.L_USD.Text = "Cost Price USD"
        '
        'T_Cost_Price_Usd
        '
        Me.T_Cost_Price_Usd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_Usd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_Usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_Usd.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Usd.Location = New System.Drawing.Point(10, 154)
        Me.T_Cost_Price_Usd.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_Usd.Name = "T_Cost_Price_Usd"
        Me.T_Cost_Price_Usd.Size = New System.Drawing.Size(175, 26)
        Me.T_Cost_Price_Usd.TabIndex = 35
        '
        'L_LBP
        '
        Me.L_LBP.AutoSize = True
        Me.L_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_LBP.ForeColor = System.Drawing.Color.Black
        Me.L_LBP.Location = New System.Drawing.Point(200, 130)
        Me.L_LBP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_LBP.Name = "L_LBP"
        Me.L_LBP.TabIndex = 36
        Me.L_LBP.Text = "Cost Price LBP"
        '
        'T_Cost_Price_LBP
        '
        Me.T_Cost_Price_LBP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_LBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_LBP.Location = New System.Drawing.Point(200, 154)
        Me.T_Cost_Price_LBP.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_LBP.Name = "T_Cost_Price_LBP"
        Me.T_Cost_Price_LBP.Size = New System.Drawing.Size(175, 26)
        Me.T_Cost_Price_LBP.TabIndex = 37
        '
        'L_EUR
        '
        Me.L_EUR.AutoSize = True
        Me.L_EUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_EUR.ForeColor = System.Drawing.Color.Black
        Me.L_EUR.Location = New System.Drawing.Point(390, 130)
        Me.L_EUR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_EUR.Name = "L_EUR"
        Me.L_EUR.TabIndex = 38
        Me.L_EUR.Text = "Cost Price EUR"
        '
        'T_Cost_Price_EUR
        '
        Me.T_Cost_Price_EUR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_EUR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_EUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_EUR.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_EUR.Location = New System.Drawing.Point(390, 154)
        Me.T_Cost_Price_EUR.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_EUR.Name = "T_Cost_Price_EUR"
        Me.T_Cost_Price_EUR.Size = New System.Drawing.Size(175, 26)
        Me.T_Cost_Price_EUR.TabIndex = 39
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(580, 130)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "% Inc"
        '
        'T_Percentage_Inc
        '
        Me.T_Percentage_Inc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Percentage_Inc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Percentage_Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Percentage_Inc.ForeColor = System.Drawing.Color.Black
        Me.T_Percentage_Inc.Location = New System.Drawing.Point(580, 154)
        Me.T_Percentage_Inc.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Percentage_Inc.Name = "T_Percentage_Inc"
        Me.T_Percentage_Inc.Size = New System.Drawing.Size(85, 26)
        Me.T_Percentage_Inc.TabIndex = 41
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(10, 190)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Selling Price USD"
        '
        'T_Selling_Price_USD
        '
        Me.T_Selling_Price_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_USD.Location = New System.Drawing.Point(10, 214)
        Me.T_Selling_Price_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Selling_Price_USD.Name = "T_Selling_Price_USD"
        Me.T_Selling_Price_USD.Size = New System.Drawing.Size(175, 26)
        Me.T_Selling_Price_USD.TabIndex = 43
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(200, 190)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "Selling Price LBP"
        '
        'T_Selling_Price_LBP
        '
        Me.T_Selling_Price_LBP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_LBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_LBP.Location = New System.Drawing.Point(200, 214)
        Me.T_Selling_Price_LBP.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Selling_Price_LBP.Name = "T_Selling_Price_LBP"
        Me.T_Selling_Price_LBP.Size = New System.Drawing.Size(175, 26)
        Me.T_Selling_Price_LBP.TabIndex = 45
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(390, 190)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 46
        Me.Label17.Text = "Selling Price EUR"
        '
        'T_Selling_Price_EUR
        '
        Me.T_Selling_Price_EUR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_EUR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_EUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_EUR.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_EUR.Location = New System.Drawing.Point(390, 214)
        Me.T_Selling_Price_EUR.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Selling_Price_EUR.Name = "T_Selling_Price_EUR"
        Me.T_Selling_Price_EUR.Size = New System.Drawing.Size(175, 26)
        Me.T_Selling_Price_EUR.TabIndex = 47
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(10, 250)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 48
        Me.Label14.Text = "Weight Gold (g)"
        '
        'T_Weight_Gold
        '
        Me.T_Weight_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold.Location = New System.Drawing.Point(10, 274)
        Me.T_Weight_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Gold.Name = "T_Weight_Gold"
        Me.T_Weight_Gold.Size = New System.Drawing.Size(175, 26)
        Me.T_Weight_Gold.TabIndex = 49
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(200, 250)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 50
        Me.Label36.Text = "Net Weight Gold (g)"
        '
        'T_Weight_Gold_Show
        '
        Me.T_Weight_Gold_Show.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold_Show.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold_Show.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold_Show.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold_Show.Location = New System.Drawing.Point(200, 274)
        Me.T_Weight_Gold_Show.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Gold_Show.Name = "T_Weight_Gold_Show"
        Me.T_Weight_Gold_Show.Size = New System.Drawing.Size(175, 26)
        Me.T_Weight_Gold_Show.TabIndex = 51
        '
        'B_Get_Net_Cachette_Number
        '
        Me.B_Get_Net_Cachette_Number.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Get_Net_Cachette_Number.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Get_Net_Cachette_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Get_Net_Cachette_Number.ForeColor = System.Drawing.Color.White
        Me.B_Get_Net_Cachette_Number.Location = New System.Drawing.Point(390, 266)
        Me.B_Get_Net_Cachette_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Get_Net_Cachette_Number.Name = "B_Get_Net_Cachette_Number"
        Me.B_Get_Net_Cachette_Number.Size = New System.Drawing.Size(175, 40)
        Me.B_Get_Net_Cachette_Number.TabIndex = 52
        Me.B_Get_Net_Cachette_Number.Text = "Get Net Weight"
        Me.B_Get_Net_Cachette_Number.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(10, 310)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 53
        Me.Label15.Text = "Weight Diamonds (ct)"
        '
        'T_Weight_Diamonds
        '
        Me.T_Weight_Diamonds.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Diamonds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Diamonds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Diamonds.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Diamonds.Location = New System.Drawing.Point(10, 334)
        Me.T_Weight_Diamonds.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Diamonds.Name = "T_Weight_Diamonds"
        Me.T_Weight_Diamonds.Size = New System.Drawing.Size(175, 26)
        Me.T_Weight_Diamonds.TabIndex = 54
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(200, 310)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 55
        Me.Label18.Text = "Quality"
        '
        'CB_Quality_Diamond
        '
        Me.CB_Quality_Diamond.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Quality_Diamond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Quality_Diamond.ForeColor = System.Drawing.Color.Black
        Me.CB_Quality_Diamond.FormattingEnabled = True
        Me.CB_Quality_Diamond.Location = New System.Drawing.Point(200, 334)
        Me.CB_Quality_Diamond.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Quality_Diamond.Name = "CB_Quality_Diamond"
        Me.CB_Quality_Diamond.Size = New System.Drawing.Size(175, 28)
        Me.CB_Quality_Diamond.TabIndex = 56
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(390, 310)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "Type Stone"
        '
        'CB_Type_Stone
        '
        Me.CB_Type_Stone.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type_Stone.ForeColor = System.Drawing.Color.Black
        Me.CB_Type_Stone.FormattingEnabled = True
        Me.CB_Type_Stone.Location = New System.Drawing.Point(390, 334)
        Me.CB_Type_Stone.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Type_Stone.Name = "CB_Type_Stone"
        Me.CB_Type_Stone.Size = New System.Drawing.Size(175, 28)
        Me.CB_Type_Stone.TabIndex = 58
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(580, 310)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 59
        Me.Label10.Text = "Number Of Stones"
        '
        'CB_Number_Of_Stones
        '
        Me.CB_Number_Of_Stones.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Number_Of_Stones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Number_Of_Stones.ForeColor = System.Drawing.Color.Black
        Me.CB_Number_Of_Stones.FormattingEnabled = True
        Me.CB_Number_Of_Stones.Location = New System.Drawing.Point(580, 334)
        Me.CB_Number_Of_Stones.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Number_Of_Stones.Name = "CB_Number_Of_Stones"
        Me.CB_Number_Of_Stones.Size = New System.Drawing.Size(175, 28)
        Me.CB_Number_Of_Stones.TabIndex = 60
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(10, 370)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 61
        Me.Label34.Text = "Weight Diamonds A (ct)"
        '
        'T_Weight_Diamonds_A
        '
        Me.T_Weight_Diamonds_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Diamonds_A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Diamonds_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Diamonds_A.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Diamonds_A.Location = New System.Drawing.Point(10, 394)
        Me.T_Weight_Diamonds_A.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Diamonds_A.Name = "T_Weight_Diamonds_A"
        Me.T_Weight_Diamonds_A.Size = New System.Drawing.Size(175, 26)
        Me.T_Weight_Diamonds_A.TabIndex = 62
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(200, 370)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 63
        Me.Label33.Text = "Quality A"
        '
        'CB_Quality_Diamond_A
        '
        Me.CB_Quality_Diamond_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Quality_Diamond_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Quality_Diamond_A.ForeColor = System.Drawing.Color.Black
        Me.CB_Quality_Diamond_A.FormattingEnabled = True
        Me.CB_Quality_Diamond_A.Location = New System.Drawing.Point(200, 394)
        Me.CB_Quality_Diamond_A.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Quality_Diamond_A.Name = "CB_Quality_Diamond_A"
        Me.CB_Quality_Diamond_A.Size = New System.Drawing.Size(175, 28)
        Me.CB_Quality_Diamond_A.TabIndex = 64
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(390, 370)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 65
        Me.Label35.Text = "Type Stone A"
        '
        'CB_Type_Stone_A
        '
        Me.CB_Type_Stone_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type_Stone_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type_Stone_A.ForeColor = System.Drawing.Color.Black
        Me.CB_Type_Stone_A.FormattingEnabled = True
        Me.CB_Type_Stone_A.Location = New System.Drawing.Point(390, 394)
        Me.CB_Type_Stone_A.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Type_Stone_A.Name = "CB_Type_Stone_A"
        Me.CB_Type_Stone_A.Size = New System.Drawing.Size(175, 28)
        Me.CB_Type_Stone_A.TabIndex = 66
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(580, 370)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 67
        Me.Label32.Text = "Number Of Stones A"
        '
        'CB_Number_Of_Stones_A
        '
        Me.CB_Number_Of_Stones_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Number_Of_Stones_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Number_Of_Stones_A.ForeColor = System.Drawing.Color.Black
        Me.CB_Number_Of_Stones_A.FormattingEnabled = True
        Me.CB_Number_Of_Stones_A.Location = New System.Drawing.Point(580, 394)
        Me.CB_Number_Of_Stones_A.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Number_Of_Stones_A.Name = "CB_Number_Of_Stones_A"
        Me.CB_Number_Of_Stones_A.Size = New System.Drawing.Size(175, 28)
        Me.CB_Number_Of_Stones_A.TabIndex = 68
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(770, 370)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 69
        Me.Label30.Text = "Color A"
        '
        'CB_COLOR_A
        '
        Me.CB_COLOR_A.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_COLOR_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR_A.ForeColor = System.Drawing.Color.Black
        Me.CB_COLOR_A.FormattingEnabled = True
        Me.CB_COLOR_A.Location = New System.Drawing.Point(770, 394)
        Me.CB_COLOR_A.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_COLOR_A.Name = "CB_COLOR_A"
        Me.CB_COLOR_A.Size = New System.Drawing.Size(175, 28)
        Me.CB_COLOR_A.TabIndex = 70
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(10, 430)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 71
        Me.Label28.Text = "Weight Diamonds B (ct)"
        '
        'T_Weight_Diamonds_B
        '
        Me.T_Weight_Diamonds_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Diamonds_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Diamonds_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Diamonds_B.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Diamonds_B.Location = New System.Drawing.Point(10, 454)
        Me.T_Weight_Diamonds_B.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Diamonds_B.Name = "T_Weight_Diamonds_B"
        Me.T_Weight_Diamonds_B.Size = New System.Drawing.Size(175, 26)
        Me.T_Weight_Diamonds_B.TabIndex = 72
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(200, 430)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 73
        Me.Label27.Text = "Quality B"
        '
        'CB_Quality_Diamond_B
        '
        Me.CB_Quality_Diamond_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Quality_Diamond_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Quality_Diamond_B.ForeColor = System.Drawing.Color.Black
        Me.CB_Quality_Diamond_B.FormattingEnabled = True
        Me.CB_Quality_Diamond_B.Location = New System.Drawing.Point(200, 454)
        Me.CB_Quality_Diamond_B.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Quality_Diamond_B.Name = "CB_Quality_Diamond_B"
        Me.CB_Quality_Diamond_B.Size = New System.Drawing.Size(175, 28)
        Me.CB_Quality_Diamond_B.TabIndex = 74
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(390, 430)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 75
        Me.Label29.Text = "Type Stone B"
        '
        'CB_Type_Stone_B
        '
        Me.CB_Type_Stone_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type_Stone_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type_Stone_B.ForeColor = System.Drawing.Color.Black
        Me.CB_Type_Stone_B.FormattingEnabled = True
        Me.CB_Type_Stone_B.Location = New System.Drawing.Point(390, 454)
        Me.CB_Type_Stone_B.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Type_Stone_B.Name = "CB_Type_Stone_B"
        Me.CB_Type_Stone_B.Size = New System.Drawing.Size(175, 28)
        Me.CB_Type_Stone_B.TabIndex = 76
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(580, 430)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 77
        Me.Label26.Text = "Number Of Stones B"
        '
        'CB_Number_Of_Stones_B
        '
        Me.CB_Number_Of_Stones_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Number_Of_Stones_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Number_Of_Stones_B.ForeColor = System.Drawing.Color.Black
        Me.CB_Number_Of_Stones_B.FormattingEnabled = True
        Me.CB_Number_Of_Stones_B.Location = New System.Drawing.Point(580, 454)
        Me.CB_Number_Of_Stones_B.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Number_Of_Stones_B.Name = "CB_Number_Of_Stones_B"
        Me.CB_Number_Of_Stones_B.Size = New System.Drawing.Size(175, 28)
        Me.CB_Number_Of_Stones_B.TabIndex = 78
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(770, 430)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 79
        Me.Label31.Text = "Color B"
        '
        'CB_COLOR_B
        '
        Me.CB_COLOR_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_COLOR_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR_B.ForeColor = System.Drawing.Color.Black
        Me.CB_COLOR_B.FormattingEnabled = True
        Me.CB_COLOR_B.Location = New System.Drawing.Point(770, 454)
        Me.CB_COLOR_B.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_COLOR_B.Name = "CB_COLOR_B"
        Me.CB_COLOR_B.Size = New System.Drawing.Size(175, 28)
        Me.CB_COLOR_B.TabIndex = 80
        '
        'L_Reason
        '
        Me.L_Reason.AutoSize = True
        Me.L_Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_Reason.ForeColor = System.Drawing.Color.Black
        Me.L_Reason.Location = New System.Drawing.Point(10, 490)
        Me.L_Reason.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Reason.Name = "L_Reason"
        Me.L_Reason.TabIndex = 81
        Me.L_Reason.Text = "Update Reason"
        '
        'T_Reason
        '
        Me.T_Reason.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Reason.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Reason.ForeColor = System.Drawing.Color.Black
        Me.T_Reason.Location = New System.Drawing.Point(10, 514)
        Me.T_Reason.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Reason.Multiline = True
        Me.T_Reason.Name = "T_Reason"
        Me.T_Reason.Size = New System.Drawing.Size(555, 60)
        Me.T_Reason.TabIndex = 82
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(580, 514)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(150, 45)
        Me.B_Update.TabIndex = 83
        Me.B_Update.Text = "Update"
        Me.B_Update.UseVisualStyleBackColor = False
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(740, 514)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(150, 45)
        Me.B_Delete.TabIndex = 84
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = False
        '
        'L_Barcode
        '
        Me.L_Barcode.AutoSize = True
        Me.L_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Barcode.Location = New System.Drawing.Point(900, 440)
        Me.L_Barcode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Barcode.Name = "L_Barcode"
        Me.L_Barcode.TabIndex = 85
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(900, 490)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 86
        Me.Label24.Text = "Qty To Print"
        '
        'T_Qty_Print
        '
        Me.T_Qty_Print.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty_Print.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Print.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Print.Location = New System.Drawing.Point(900, 514)
        Me.T_Qty_Print.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Qty_Print.Name = "T_Qty_Print"
        Me.T_Qty_Print.Size = New System.Drawing.Size(80, 26)
        Me.T_Qty_Print.TabIndex = 87
        '
        'B_Print_Barcode
        '
        Me.B_Print_Barcode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Barcode.ForeColor = System.Drawing.Color.White
        Me.B_Print_Barcode.Location = New System.Drawing.Point(990, 510)
        Me.B_Print_Barcode.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Print_Barcode.Name = "B_Print_Barcode"
        Me.B_Print_Barcode.Size = New System.Drawing.Size(150, 45)
        Me.B_Print_Barcode.TabIndex = 88
        Me.B_Print_Barcode.Text = "Print Barcode"
        Me.B_Print_Barcode.UseVisualStyleBackColor = False
        '
        'P_Image
        '
        Me.P_Image.Controls.Add(Me.PB_Gallery1)
        Me.P_Image.Controls.Add(Me.B_Upload_Image)
        Me.P_Image.Controls.Add(Me.B_Capture_Image)
        Me.P_Image.Location = New System.Drawing.Point(1150, 70)
        Me.P_Image.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Image.Name = "P_Image"
        Me.P_Image.Size = New System.Drawing.Size(300, 260)
        Me.P_Image.TabIndex = 89
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(0, 0)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(300, 200)
        Me.PB_Gallery1.TabIndex = 90
        Me.PB_Gallery1.TabStop = False
        '
        'B_Upload_Image
        '
        Me.B_Upload_Image.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Upload_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Upload_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Upload_Image.ForeColor = System.Drawing.Color.White
        Me.B_Upload_Image.Location = New System.Drawing.Point(0, 210)
        Me.B_Upload_Image.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Upload_Image.Name = "B_Upload_Image"
        Me.B_Upload_Image.Size = New System.Drawing.Size(145, 40)
        Me.B_Upload_Image.TabIndex = 91
        Me.B_Upload_Image.Text = "Upload Image"
        Me.B_Upload_Image.UseVisualStyleBackColor = False
        '
        'B_Capture_Image
        '
        Me.B_Capture_Image.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Capture_Image.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Capture_Image.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Capture_Image.ForeColor = System.Drawing.Color.White
        Me.B_Capture_Image.Location = New System.Drawing.Point(155, 210)
        Me.B_Capture_Image.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Capture_Image.Name = "B_Capture_Image"
        Me.B_Capture_Image.Size = New System.Drawing.Size(145, 40)
        Me.B_Capture_Image.TabIndex = 92
        Me.B_Capture_Image.Text = "Capture Image"
        Me.B_Capture_Image.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.T_Name_Certificate)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.T_Mobile_Certificate)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.T_Price_Certificate)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(1150, 335)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 255)
        Me.GroupBox1.TabIndex = 93
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Certificate"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(10, 22)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 94
        Me.Label37.Text = "Name"
        '
        'T_Name_Certificate
        '
        Me.T_Name_Certificate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Name_Certificate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Name_Certificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name_Certificate.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Certificate.Location = New System.Drawing.Point(10, 44)
        Me.T_Name_Certificate.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Name_Certificate.Name = "T_Name_Certificate"
        Me.T_Name_Certificate.Size = New System.Drawing.Size(280, 26)
        Me.T_Name_Certificate.TabIndex = 95
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(10, 76)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 96
        Me.Label38.Text = "Mobile"
        '
        'T_Mobile_Certificate
        '
        Me.T_Mobile_Certificate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Mobile_Certificate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Mobile_Certificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Mobile_Certificate.ForeColor = System.Drawing.Color.Black
        Me.T_Mobile_Certificate.Location = New System.Drawing.Point(10, 98)
        Me.T_Mobile_Certificate.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Mobile_Certificate.Name = "T_Mobile_Certificate"
        Me.T_Mobile_Certificate.Size = New System.Drawing.Size(280, 26)
        Me.T_Mobile_Certificate.TabIndex = 97
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(10, 130)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 98
        Me.Label39.Text = "Price"
        '
        'T_Price_Certificate
        '
        Me.T_Price_Certificate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Price_Certificate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Price_Certificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Price_Certificate.ForeColor = System.Drawing.Color.Black
        Me.T_Price_Certificate.Location = New System.Drawing.Point(10, 152)
        Me.T_Price_Certificate.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Price_Certificate.Name = "T_Price_Certificate"
        Me.T_Price_Certificate.Size = New System.Drawing.Size(280, 26)
        Me.T_Price_Certificate.TabIndex = 99
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(10, 195)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(280, 45)
        Me.Button2.TabIndex = 100
        Me.Button2.Text = "Print Certificate"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Frm_Operations_Stock_Maintenance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1500, 935)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.T_S_REF_NUMBER)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.T_S_Description)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.P_Details)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Operations_Stock_Maintenance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Maintenance"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.P_Image.ResumeLayout(False)
        Me.P_Image.PerformLayout()
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
