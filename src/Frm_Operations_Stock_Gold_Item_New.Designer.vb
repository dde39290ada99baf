<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Stock_Gold_Item_New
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Stock_Gold_Item_New))
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.T_Company_Name = New System.Windows.Forms.TextBox()
        Me.B_Load_Client_2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_SubCategory = New System.Windows.Forms.ComboBox()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.P_Image = New System.Windows.Forms.Panel()
        Me.B_Capture_Image = New System.Windows.Forms.Button()
        Me.B_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.T_Reason = New System.Windows.Forms.TextBox()
        Me.L_Reason = New System.Windows.Forms.Label()
        Me.P_Barcode = New System.Windows.Forms.Panel()
        Me.L_Barcode = New System.Windows.Forms.Label()
        Me.B_Print_Barcode = New System.Windows.Forms.Button()
        Me.T_Qty_Print = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Labor_Selling = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Weight_Show_Room = New System.Windows.Forms.TextBox()
        Me.L_Weight_SR = New System.Windows.Forms.Label()
        Me.T_Qty_Show_Room = New System.Windows.Forms.TextBox()
        Me.L_Qty_SR = New System.Windows.Forms.Label()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.B_Save_Close = New System.Windows.Forms.Button()
        Me.B_Save_New = New System.Windows.Forms.Button()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_EUR = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_EUR = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_LBP = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_LBP = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Percentage_Inc = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_USD = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_Usd = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.B_Proceed = New System.Windows.Forms.Button()
        Me.T_S_ID = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.T_Ref_Number_Search = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Details.SuspendLayout()
        Me.P_Image.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Barcode.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(504, 63)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(52, 32)
        Me.DG_Temp.TabIndex = 581
        Me.DG_Temp.Visible = False
        '
        'T_Company_Name
        '
        Me.T_Company_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Company_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Company_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Company_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Company_Name.Location = New System.Drawing.Point(384, 28)
        Me.T_Company_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Company_Name.Name = "T_Company_Name"
        Me.T_Company_Name.Size = New System.Drawing.Size(412, 26)
        Me.T_Company_Name.TabIndex = 579
        Me.T_Company_Name.Text = "Select Supplier"
        Me.T_Company_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Company_Name.Visible = False
        '
        'B_Load_Client_2
        '
        Me.B_Load_Client_2.BackColor = System.Drawing.Color.White
        Me.B_Load_Client_2.BackgroundImage = CType(resources.GetObject("B_Load_Client_2.BackgroundImage"), System.Drawing.Image)
        Me.B_Load_Client_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Client_2.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.B_Load_Client_2.FlatAppearance.BorderSize = 0
        Me.B_Load_Client_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Client_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Client_2.ForeColor = System.Drawing.Color.White
        Me.B_Load_Client_2.Location = New System.Drawing.Point(819, 11)
        Me.B_Load_Client_2.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Load_Client_2.Name = "B_Load_Client_2"
        Me.B_Load_Client_2.Size = New System.Drawing.Size(64, 55)
        Me.B_Load_Client_2.TabIndex = 580
        Me.B_Load_Client_2.UseVisualStyleBackColor = False
        Me.B_Load_Client_2.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(29, 103)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 20)
        Me.Label2.TabIndex = 593
        Me.Label2.Text = "Category"
        '
        'CB_Category
        '
        Me.CB_Category.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(29, 127)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(475, 28)
        Me.CB_Category.TabIndex = 592
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(548, 103)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.TabIndex = 595
        Me.Label1.Text = "Sub Category"
        '
        'CB_SubCategory
        '
        Me.CB_SubCategory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_SubCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_SubCategory.ForeColor = System.Drawing.Color.Black
        Me.CB_SubCategory.FormattingEnabled = True
        Me.CB_SubCategory.Location = New System.Drawing.Point(548, 127)
        Me.CB_SubCategory.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_SubCategory.Name = "CB_SubCategory"
        Me.CB_SubCategory.Size = New System.Drawing.Size(307, 28)
        Me.CB_SubCategory.TabIndex = 594
        '
        'P_Details
        '
        Me.P_Details.Controls.Add(Me.P_Image)
        Me.P_Details.Controls.Add(Me.T_Reason)
        Me.P_Details.Controls.Add(Me.L_Reason)
        Me.P_Details.Controls.Add(Me.P_Barcode)
        Me.P_Details.Controls.Add(Me.T_Weight_Show_Room)
        Me.P_Details.Controls.Add(Me.L_Weight_SR)
        Me.P_Details.Controls.Add(Me.T_Qty_Show_Room)
        Me.P_Details.Controls.Add(Me.L_Qty_SR)
        Me.P_Details.Controls.Add(Me.B_Delete)
        Me.P_Details.Controls.Add(Me.B_Update)
        Me.P_Details.Controls.Add(Me.B_Save_Close)
        Me.P_Details.Controls.Add(Me.B_Save_New)
        Me.P_Details.Controls.Add(Me.T_Ref_Number)
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.T_Weight_Gold)
        Me.P_Details.Controls.Add(Me.Label14)
        Me.P_Details.Controls.Add(Me.T_Selling_Price_EUR)
        Me.P_Details.Controls.Add(Me.Label17)
        Me.P_Details.Controls.Add(Me.T_Cost_Price_EUR)
        Me.P_Details.Controls.Add(Me.Label16)
        Me.P_Details.Controls.Add(Me.T_Description)
        Me.P_Details.Controls.Add(Me.Label13)
        Me.P_Details.Controls.Add(Me.T_Selling_Price_LBP)
        Me.P_Details.Controls.Add(Me.Label12)
        Me.P_Details.Controls.Add(Me.T_Cost_Price_LBP)
        Me.P_Details.Controls.Add(Me.Label11)
        Me.P_Details.Controls.Add(Me.T_Percentage_Inc)
        Me.P_Details.Controls.Add(Me.Label4)
        Me.P_Details.Controls.Add(Me.T_Selling_Price_USD)
        Me.P_Details.Controls.Add(Me.Label7)
        Me.P_Details.Controls.Add(Me.T_Cost_Price_Usd)
        Me.P_Details.Controls.Add(Me.Label5)
        Me.P_Details.Controls.Add(Me.T_QTY)
        Me.P_Details.Controls.Add(Me.Label19)
        Me.P_Details.Enabled = False
        Me.P_Details.Location = New System.Drawing.Point(16, 194)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1319, 678)
        Me.P_Details.TabIndex = 596
        '
        'P_Image
        '
        Me.P_Image.Controls.Add(Me.B_Capture_Image)
        Me.P_Image.Controls.Add(Me.B_Upload_Image)
        Me.P_Image.Controls.Add(Me.PB_Gallery1)
        Me.P_Image.Location = New System.Drawing.Point(665, 414)
        Me.P_Image.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.P_Image.Name = "P_Image"
        Me.P_Image.Size = New System.Drawing.Size(552, 197)
        Me.P_Image.TabIndex = 1975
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
        Me.B_Capture_Image.Location = New System.Drawing.Point(443, 42)
        Me.B_Capture_Image.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.B_Capture_Image.Name = "B_Capture_Image"
        Me.B_Capture_Image.Size = New System.Drawing.Size(101, 87)
        Me.B_Capture_Image.TabIndex = 18638
        Me.B_Capture_Image.UseVisualStyleBackColor = True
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
        Me.B_Upload_Image.Location = New System.Drawing.Point(305, 42)
        Me.B_Upload_Image.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.B_Upload_Image.Name = "B_Upload_Image"
        Me.B_Upload_Image.Size = New System.Drawing.Size(111, 97)
        Me.B_Upload_Image.TabIndex = 18637
        Me.B_Upload_Image.UseVisualStyleBackColor = True
        '
        'PB_Gallery1
        '
        Me.PB_Gallery1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PB_Gallery1.Location = New System.Drawing.Point(4, 5)
        Me.PB_Gallery1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PB_Gallery1.Name = "PB_Gallery1"
        Me.PB_Gallery1.Size = New System.Drawing.Size(289, 188)
        Me.PB_Gallery1.TabIndex = 1873
        Me.PB_Gallery1.TabStop = False
        '
        'T_Reason
        '
        Me.T_Reason.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Reason.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Reason.ForeColor = System.Drawing.Color.Black
        Me.T_Reason.Location = New System.Drawing.Point(680, 313)
        Me.T_Reason.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Reason.Multiline = True
        Me.T_Reason.Name = "T_Reason"
        Me.T_Reason.Size = New System.Drawing.Size(465, 94)
        Me.T_Reason.TabIndex = 1858
        '
        'L_Reason
        '
        Me.L_Reason.AutoSize = True
        Me.L_Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_Reason.ForeColor = System.Drawing.Color.Black
        Me.L_Reason.Location = New System.Drawing.Point(676, 289)
        Me.L_Reason.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Reason.Name = "L_Reason"
        Me.L_Reason.Size = New System.Drawing.Size(124, 20)
        Me.L_Reason.TabIndex = 1859
        Me.L_Reason.Text = "Update Reason"
        '
        'P_Barcode
        '
        Me.P_Barcode.Controls.Add(Me.L_Barcode)
        Me.P_Barcode.Controls.Add(Me.B_Print_Barcode)
        Me.P_Barcode.Controls.Add(Me.T_Qty_Print)
        Me.P_Barcode.Controls.Add(Me.Label8)
        Me.P_Barcode.Controls.Add(Me.T_Labor_Selling)
        Me.P_Barcode.Controls.Add(Me.Label6)
        Me.P_Barcode.Location = New System.Drawing.Point(61, 261)
        Me.P_Barcode.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Barcode.Name = "P_Barcode"
        Me.P_Barcode.Size = New System.Drawing.Size(611, 164)
        Me.P_Barcode.TabIndex = 1857
        '
        'L_Barcode
        '
        Me.L_Barcode.AutoSize = True
        Me.L_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Barcode.Location = New System.Drawing.Point(325, 28)
        Me.L_Barcode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Barcode.Name = "L_Barcode"
        Me.L_Barcode.Size = New System.Drawing.Size(283, 42)
        Me.L_Barcode.TabIndex = 1901
        Me.L_Barcode.Text = "BR1100001-15-"
        Me.L_Barcode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'B_Print_Barcode
        '
        Me.B_Print_Barcode.BackgroundImage = CType(resources.GetObject("B_Print_Barcode.BackgroundImage"), System.Drawing.Image)
        Me.B_Print_Barcode.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Barcode.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Print_Barcode.FlatAppearance.BorderSize = 0
        Me.B_Print_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Barcode.ForeColor = System.Drawing.Color.White
        Me.B_Print_Barcode.Location = New System.Drawing.Point(336, 89)
        Me.B_Print_Barcode.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Print_Barcode.Name = "B_Print_Barcode"
        Me.B_Print_Barcode.Size = New System.Drawing.Size(193, 50)
        Me.B_Print_Barcode.TabIndex = 1858
        Me.B_Print_Barcode.Text = "Print Barcode"
        Me.B_Print_Barcode.UseVisualStyleBackColor = True
        '
        'T_Qty_Print
        '
        Me.T_Qty_Print.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty_Print.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Qty_Print.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Qty_Print.Location = New System.Drawing.Point(41, 119)
        Me.T_Qty_Print.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Qty_Print.Name = "T_Qty_Print"
        Me.T_Qty_Print.Size = New System.Drawing.Size(173, 26)
        Me.T_Qty_Print.TabIndex = 1860
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(64, 96)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 20)
        Me.Label8.TabIndex = 1861
        Me.Label8.Text = "Qty To Print"
        '
        'T_Labor_Selling
        '
        Me.T_Labor_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Labor_Selling.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Labor_Selling.Location = New System.Drawing.Point(41, 52)
        Me.T_Labor_Selling.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Labor_Selling.Name = "T_Labor_Selling"
        Me.T_Labor_Selling.Size = New System.Drawing.Size(173, 26)
        Me.T_Labor_Selling.TabIndex = 1858
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(11, 28)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(212, 20)
        Me.Label6.TabIndex = 1859
        Me.Label6.Text = "Labor  Price USD /gram"
        '
        'T_Weight_Show_Room
        '
        Me.T_Weight_Show_Room.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Show_Room.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Show_Room.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Show_Room.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Show_Room.Location = New System.Drawing.Point(895, 116)
        Me.T_Weight_Show_Room.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Show_Room.Name = "T_Weight_Show_Room"
        Me.T_Weight_Show_Room.Size = New System.Drawing.Size(173, 26)
        Me.T_Weight_Show_Room.TabIndex = 5
        '
        'L_Weight_SR
        '
        Me.L_Weight_SR.AutoSize = True
        Me.L_Weight_SR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_Weight_SR.ForeColor = System.Drawing.Color.Black
        Me.L_Weight_SR.Location = New System.Drawing.Point(876, 92)
        Me.L_Weight_SR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Weight_SR.Name = "L_Weight_SR"
        Me.L_Weight_SR.Size = New System.Drawing.Size(226, 20)
        Me.L_Weight_SR.TabIndex = 1856
        Me.L_Weight_SR.Text = "Weight of Gold - Show Room"
        '
        'T_Qty_Show_Room
        '
        Me.T_Qty_Show_Room.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty_Show_Room.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Show_Room.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Show_Room.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Show_Room.Location = New System.Drawing.Point(733, 116)
        Me.T_Qty_Show_Room.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Qty_Show_Room.Name = "T_Qty_Show_Room"
        Me.T_Qty_Show_Room.Size = New System.Drawing.Size(105, 26)
        Me.T_Qty_Show_Room.TabIndex = 4
        '
        'L_Qty_SR
        '
        Me.L_Qty_SR.AutoSize = True
        Me.L_Qty_SR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_Qty_SR.ForeColor = System.Drawing.Color.Black
        Me.L_Qty_SR.Location = New System.Drawing.Point(712, 92)
        Me.L_Qty_SR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Qty_SR.Name = "L_Qty_SR"
        Me.L_Qty_SR.Size = New System.Drawing.Size(141, 20)
        Me.L_Qty_SR.TabIndex = 1854
        Me.L_Qty_SR.Text = "Qty - Show Room"
        '
        'B_Delete
        '
        Me.B_Delete.BackgroundImage = CType(resources.GetObject("B_Delete.BackgroundImage"), System.Drawing.Image)
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(900, 610)
        Me.B_Delete.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(179, 50)
        Me.B_Delete.TabIndex = 1852
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = True
        '
        'B_Update
        '
        Me.B_Update.BackgroundImage = CType(resources.GetObject("B_Update.BackgroundImage"), System.Drawing.Image)
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(663, 610)
        Me.B_Update.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(193, 50)
        Me.B_Update.TabIndex = 7
        Me.B_Update.Text = "Update"
        Me.B_Update.UseVisualStyleBackColor = True
        '
        'B_Save_Close
        '
        Me.B_Save_Close.BackgroundImage = CType(resources.GetObject("B_Save_Close.BackgroundImage"), System.Drawing.Image)
        Me.B_Save_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Close.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Save_Close.FlatAppearance.BorderSize = 0
        Me.B_Save_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_Close.ForeColor = System.Drawing.Color.White
        Me.B_Save_Close.Location = New System.Drawing.Point(367, 610)
        Me.B_Save_Close.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Save_Close.Name = "B_Save_Close"
        Me.B_Save_Close.Size = New System.Drawing.Size(179, 50)
        Me.B_Save_Close.TabIndex = 7
        Me.B_Save_Close.Text = "Save && Close"
        Me.B_Save_Close.UseVisualStyleBackColor = True
        '
        'B_Save_New
        '
        Me.B_Save_New.BackgroundImage = CType(resources.GetObject("B_Save_New.BackgroundImage"), System.Drawing.Image)
        Me.B_Save_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_New.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Save_New.FlatAppearance.BorderSize = 0
        Me.B_Save_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_New.ForeColor = System.Drawing.Color.White
        Me.B_Save_New.Location = New System.Drawing.Point(148, 610)
        Me.B_Save_New.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Save_New.Name = "B_Save_New"
        Me.B_Save_New.Size = New System.Drawing.Size(193, 50)
        Me.B_Save_New.TabIndex = 598
        Me.B_Save_New.Text = "Save && New"
        Me.B_Save_New.UseVisualStyleBackColor = True
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(28, 47)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(159, 26)
        Me.T_Ref_Number.TabIndex = 112
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(24, 23)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 20)
        Me.Label3.TabIndex = 1850
        Me.Label3.Text = "Ref Number"
        '
        'T_Weight_Gold
        '
        Me.T_Weight_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold.Location = New System.Drawing.Point(895, 43)
        Me.T_Weight_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Gold.Name = "T_Weight_Gold"
        Me.T_Weight_Gold.Size = New System.Drawing.Size(173, 26)
        Me.T_Weight_Gold.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(895, 20)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(159, 20)
        Me.Label14.TabIndex = 1848
        Me.Label14.Text = "Weight of Gold Safe"
        '
        'T_Selling_Price_EUR
        '
        Me.T_Selling_Price_EUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_EUR.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_EUR.Location = New System.Drawing.Point(953, 313)
        Me.T_Selling_Price_EUR.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Selling_Price_EUR.Name = "T_Selling_Price_EUR"
        Me.T_Selling_Price_EUR.Size = New System.Drawing.Size(173, 26)
        Me.T_Selling_Price_EUR.TabIndex = 17
        Me.T_Selling_Price_EUR.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(911, 289)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(234, 20)
        Me.Label17.TabIndex = 1844
        Me.Label17.Text = "Labor Selling Price EUR/gram"
        Me.Label17.Visible = False
        '
        'T_Cost_Price_EUR
        '
        Me.T_Cost_Price_EUR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_EUR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_EUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_EUR.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_EUR.Location = New System.Drawing.Point(519, 196)
        Me.T_Cost_Price_EUR.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_EUR.Name = "T_Cost_Price_EUR"
        Me.T_Cost_Price_EUR.Size = New System.Drawing.Size(173, 26)
        Me.T_Cost_Price_EUR.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(485, 173)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(219, 20)
        Me.Label16.TabIndex = 1842
        Me.Label16.Text = "Labor Cost Price EUR/gram"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(205, 47)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(461, 26)
        Me.T_Description.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(205, 23)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 20)
        Me.Label13.TabIndex = 598
        Me.Label13.Text = "Description"
        '
        'T_Selling_Price_LBP
        '
        Me.T_Selling_Price_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_LBP.Location = New System.Drawing.Point(940, 261)
        Me.T_Selling_Price_LBP.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Selling_Price_LBP.Name = "T_Selling_Price_LBP"
        Me.T_Selling_Price_LBP.Size = New System.Drawing.Size(173, 26)
        Me.T_Selling_Price_LBP.TabIndex = 16
        Me.T_Selling_Price_LBP.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(911, 238)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(232, 20)
        Me.Label12.TabIndex = 597
        Me.Label12.Text = "Labor Selling Price LBP/gram"
        Me.Label12.Visible = False
        '
        'T_Cost_Price_LBP
        '
        Me.T_Cost_Price_LBP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_LBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_LBP.Location = New System.Drawing.Point(261, 196)
        Me.T_Cost_Price_LBP.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_LBP.Name = "T_Cost_Price_LBP"
        Me.T_Cost_Price_LBP.Size = New System.Drawing.Size(173, 26)
        Me.T_Cost_Price_LBP.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(257, 163)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(217, 20)
        Me.Label11.TabIndex = 596
        Me.Label11.Text = "Labor Cost Price LBP/gram"
        '
        'T_Percentage_Inc
        '
        Me.T_Percentage_Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Percentage_Inc.ForeColor = System.Drawing.Color.Black
        Me.T_Percentage_Inc.Location = New System.Drawing.Point(1028, 361)
        Me.T_Percentage_Inc.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Percentage_Inc.Name = "T_Percentage_Inc"
        Me.T_Percentage_Inc.Size = New System.Drawing.Size(85, 26)
        Me.T_Percentage_Inc.TabIndex = 13
        Me.T_Percentage_Inc.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(1039, 337)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 20)
        Me.Label4.TabIndex = 595
        Me.Label4.Text = "% Inc"
        Me.Label4.Visible = False
        '
        'T_Selling_Price_USD
        '
        Me.T_Selling_Price_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_USD.Location = New System.Drawing.Point(940, 219)
        Me.T_Selling_Price_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Selling_Price_USD.Name = "T_Selling_Price_USD"
        Me.T_Selling_Price_USD.Size = New System.Drawing.Size(173, 26)
        Me.T_Selling_Price_USD.TabIndex = 15
        Me.T_Selling_Price_USD.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(896, 196)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(235, 20)
        Me.Label7.TabIndex = 593
        Me.Label7.Text = "Labor Selling Price USD/gram"
        Me.Label7.Visible = False
        '
        'T_Cost_Price_Usd
        '
        Me.T_Cost_Price_Usd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_Usd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_Usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_Usd.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Usd.Location = New System.Drawing.Point(28, 196)
        Me.T_Cost_Price_Usd.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_Usd.Name = "T_Cost_Price_Usd"
        Me.T_Cost_Price_Usd.Size = New System.Drawing.Size(159, 26)
        Me.T_Cost_Price_Usd.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(24, 163)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(225, 20)
        Me.Label5.TabIndex = 592
        Me.Label5.Text = "Labor Cost Price USD /gram"
        '
        'T_QTY
        '
        Me.T_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(733, 43)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(4)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(105, 26)
        Me.T_QTY.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(745, 20)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 20)
        Me.Label19.TabIndex = 590
        Me.Label19.Text = "Qty Safe"
        '
        'B_Proceed
        '
        Me.B_Proceed.BackgroundImage = CType(resources.GetObject("B_Proceed.BackgroundImage"), System.Drawing.Image)
        Me.B_Proceed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Proceed.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Proceed.FlatAppearance.BorderSize = 0
        Me.B_Proceed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Proceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Proceed.ForeColor = System.Drawing.Color.White
        Me.B_Proceed.Location = New System.Drawing.Point(917, 116)
        Me.B_Proceed.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Proceed.Name = "B_Proceed"
        Me.B_Proceed.Size = New System.Drawing.Size(256, 50)
        Me.B_Proceed.TabIndex = 597
        Me.B_Proceed.Text = "Check if it exists"
        Me.B_Proceed.UseVisualStyleBackColor = True
        '
        'T_S_ID
        '
        Me.T_S_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_ID.Location = New System.Drawing.Point(1265, 59)
        Me.T_S_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_S_ID.Name = "T_S_ID"
        Me.T_S_ID.Size = New System.Drawing.Size(152, 34)
        Me.T_S_ID.TabIndex = 601
        Me.T_S_ID.Text = "0"
        Me.T_S_ID.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImage = My.Resources.Resources.add_to_existing_button
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1343, 804)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(179, 50)
        Me.Button1.TabIndex = 1892
        Me.Button1.Text = "Close"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'T_Ref_Number_Search
        '
        Me.T_Ref_Number_Search.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number_Search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number_Search.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number_Search.Location = New System.Drawing.Point(29, 39)
        Me.T_Ref_Number_Search.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ref_Number_Search.Name = "T_Ref_Number_Search"
        Me.T_Ref_Number_Search.Size = New System.Drawing.Size(181, 26)
        Me.T_Ref_Number_Search.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(25, 16)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(157, 20)
        Me.Label20.TabIndex = 1894
        Me.Label20.Text = "Ref Number Search"
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(917, 28)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(256, 50)
        Me.Button2.TabIndex = 1895
        Me.Button2.Text = "Check By Ref Number"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Stock_Gold_Item_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1570, 946)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.T_Ref_Number_Search)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T_S_ID)
        Me.Controls.Add(Me.B_Proceed)
        Me.Controls.Add(Me.P_Details)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_SubCategory)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CB_Category)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.T_Company_Name)
        Me.Controls.Add(Me.B_Load_Client_2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Operations_Stock_Gold_Item_New"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Stock Gold Item New"
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        Me.P_Image.ResumeLayout(False)
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Barcode.ResumeLayout(False)
        Me.P_Barcode.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents T_Company_Name As TextBox
    Friend WithEvents B_Load_Client_2 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents CB_Category As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_SubCategory As ComboBox
    Friend WithEvents P_Details As Panel
    Friend WithEvents T_Weight_Gold As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Selling_Price_EUR As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents T_Cost_Price_EUR As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents T_Selling_Price_LBP As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents T_Cost_Price_LBP As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents T_Percentage_Inc As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Selling_Price_USD As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Cost_Price_Usd As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_QTY As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents B_Proceed As Button
    Friend WithEvents T_Ref_Number As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents B_Save_Close As Button
    Friend WithEvents B_Save_New As Button
    Friend WithEvents B_Delete As Button
    Friend WithEvents B_Update As Button
    Friend WithEvents T_S_ID As TextBox
    Friend WithEvents T_Weight_Show_Room As TextBox
    Friend WithEvents L_Weight_SR As Label
    Friend WithEvents T_Qty_Show_Room As TextBox
    Friend WithEvents L_Qty_SR As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents P_Barcode As Panel
    Friend WithEvents T_Qty_Print As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Labor_Selling As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents B_Print_Barcode As Button
    Friend WithEvents L_Barcode As Label
    Friend WithEvents T_Ref_Number_Search As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents T_Reason As TextBox
    Friend WithEvents L_Reason As Label
    Friend WithEvents P_Image As Panel
    Friend WithEvents B_Capture_Image As Button
    Friend WithEvents B_Upload_Image As Button
    Friend WithEvents PB_Gallery1 As PictureBox
End Class
