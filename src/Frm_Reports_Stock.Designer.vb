<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Stock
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Stock))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.T_S_REF_NUMBER = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.T_S_Description = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CB_S_Category = New System.Windows.Forms.ComboBox()
        Me.B_Load_Report = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_S_SubCategory = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RB_Diamond_Others = New System.Windows.Forms.RadioButton()
        Me.RB_Gold_Items = New System.Windows.Forms.RadioButton()
        Me.RB_All_Stock = New System.Windows.Forms.RadioButton()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.T_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.T_Weight_Gold_B = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Qty_B = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DG_DROP = New System.Windows.Forms.DataGridView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.T_Weight_Gold_Total = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Qty_Total = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CB_QTY = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_S_REF_NUMBER
        '
        Me.T_S_REF_NUMBER.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_REF_NUMBER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_REF_NUMBER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_REF_NUMBER.ForeColor = System.Drawing.Color.Black
        Me.T_S_REF_NUMBER.Location = New System.Drawing.Point(297, 106)
        Me.T_S_REF_NUMBER.Margin = New System.Windows.Forms.Padding(4)
        Me.T_S_REF_NUMBER.Name = "T_S_REF_NUMBER"
        Me.T_S_REF_NUMBER.Size = New System.Drawing.Size(159, 26)
        Me.T_S_REF_NUMBER.TabIndex = 1925
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(293, 83)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(99, 20)
        Me.Label23.TabIndex = 1926
        Me.Label23.Text = "Ref Number"
        '
        'T_S_Description
        '
        Me.T_S_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_Description.ForeColor = System.Drawing.Color.Black
        Me.T_S_Description.Location = New System.Drawing.Point(492, 104)
        Me.T_S_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.T_S_Description.Name = "T_S_Description"
        Me.T_S_Description.Size = New System.Drawing.Size(385, 26)
        Me.T_S_Description.TabIndex = 1923
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(488, 81)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 20)
        Me.Label21.TabIndex = 1928
        Me.Label21.Text = "Description"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(297, 3)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(76, 20)
        Me.Label29.TabIndex = 1927
        Me.Label29.Text = "Category"
        '
        'CB_S_Category
        '
        Me.CB_S_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_S_Category.FormattingEnabled = True
        Me.CB_S_Category.Location = New System.Drawing.Point(297, 26)
        Me.CB_S_Category.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_S_Category.Name = "CB_S_Category"
        Me.CB_S_Category.Size = New System.Drawing.Size(580, 28)
        Me.CB_S_Category.TabIndex = 1924
        '
        'B_Load_Report
        '
        Me.B_Load_Report.BackColor = System.Drawing.Color.White
        Me.B_Load_Report.BackgroundImage = CType(resources.GetObject("B_Load_Report.BackgroundImage"), System.Drawing.Image)
        Me.B_Load_Report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Report.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Load_Report.FlatAppearance.BorderSize = 0
        Me.B_Load_Report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Report.ForeColor = System.Drawing.Color.White
        Me.B_Load_Report.Location = New System.Drawing.Point(1178, 3)
        Me.B_Load_Report.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Load_Report.Name = "B_Load_Report"
        Me.B_Load_Report.Size = New System.Drawing.Size(198, 59)
        Me.B_Load_Report.TabIndex = 1922
        Me.B_Load_Report.Text = "Load Report"
        Me.B_Load_Report.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(908, 3)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 20)
        Me.Label9.TabIndex = 1930
        Me.Label9.Text = "Sub Category"
        '
        'CB_S_SubCategory
        '
        Me.CB_S_SubCategory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_S_SubCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_S_SubCategory.ForeColor = System.Drawing.Color.Black
        Me.CB_S_SubCategory.FormattingEnabled = True
        Me.CB_S_SubCategory.Location = New System.Drawing.Point(908, 25)
        Me.CB_S_SubCategory.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_S_SubCategory.Name = "CB_S_SubCategory"
        Me.CB_S_SubCategory.Size = New System.Drawing.Size(220, 28)
        Me.CB_S_SubCategory.TabIndex = 1929
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB_Diamond_Others)
        Me.GroupBox1.Controls.Add(Me.RB_Gold_Items)
        Me.GroupBox1.Controls.Add(Me.RB_All_Stock)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 1)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(246, 138)
        Me.GroupBox1.TabIndex = 1931
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter Option"
        '
        'RB_Diamond_Others
        '
        Me.RB_Diamond_Others.BackgroundImage = CType(resources.GetObject("RB_Diamond_Others.BackgroundImage"), System.Drawing.Image)
        Me.RB_Diamond_Others.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Diamond_Others.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Diamond_Others.ForeColor = System.Drawing.Color.White
        Me.RB_Diamond_Others.Location = New System.Drawing.Point(8, 100)
        Me.RB_Diamond_Others.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_Diamond_Others.Name = "RB_Diamond_Others"
        Me.RB_Diamond_Others.Size = New System.Drawing.Size(225, 30)
        Me.RB_Diamond_Others.TabIndex = 2
        Me.RB_Diamond_Others.Text = "Diamond / Other"
        Me.RB_Diamond_Others.UseVisualStyleBackColor = True
        '
        'RB_Gold_Items
        '
        Me.RB_Gold_Items.BackgroundImage = CType(resources.GetObject("RB_Gold_Items.BackgroundImage"), System.Drawing.Image)
        Me.RB_Gold_Items.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_Gold_Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold_Items.ForeColor = System.Drawing.Color.White
        Me.RB_Gold_Items.Location = New System.Drawing.Point(8, 61)
        Me.RB_Gold_Items.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_Gold_Items.Name = "RB_Gold_Items"
        Me.RB_Gold_Items.Size = New System.Drawing.Size(225, 30)
        Me.RB_Gold_Items.TabIndex = 1
        Me.RB_Gold_Items.Text = "Gold Items"
        Me.RB_Gold_Items.UseVisualStyleBackColor = True
        '
        'RB_All_Stock
        '
        Me.RB_All_Stock.BackgroundImage = CType(resources.GetObject("RB_All_Stock.BackgroundImage"), System.Drawing.Image)
        Me.RB_All_Stock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RB_All_Stock.Checked = True
        Me.RB_All_Stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_All_Stock.ForeColor = System.Drawing.Color.White
        Me.RB_All_Stock.Location = New System.Drawing.Point(8, 24)
        Me.RB_All_Stock.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_All_Stock.Name = "RB_All_Stock"
        Me.RB_All_Stock.Size = New System.Drawing.Size(225, 30)
        Me.RB_All_Stock.TabIndex = 0
        Me.RB_All_Stock.TabStop = True
        Me.RB_All_Stock.Text = "All Stock Types"
        Me.RB_All_Stock.UseVisualStyleBackColor = True
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG.Location = New System.Drawing.Point(4, 146)
        Me.DG.Margin = New System.Windows.Forms.Padding(4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1723, 567)
        Me.DG.TabIndex = 1932
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.T_Weight_Gold)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.T_QTY)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.GroupBox2.Location = New System.Drawing.Point(4, 721)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(735, 80)
        Me.GroupBox2.TabIndex = 1933
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Main Stock"
        '
        'T_Weight_Gold
        '
        Me.T_Weight_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold.Location = New System.Drawing.Point(565, 27)
        Me.T_Weight_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Gold.Name = "T_Weight_Gold"
        Me.T_Weight_Gold.Size = New System.Drawing.Size(135, 26)
        Me.T_Weight_Gold.TabIndex = 1850
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(384, 31)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(162, 20)
        Me.Label14.TabIndex = 1852
        Me.Label14.Text = "Total Weight of Gold"
        '
        'T_QTY
        '
        Me.T_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(227, 23)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(4)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(105, 26)
        Me.T_QTY.TabIndex = 1849
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(136, 27)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 20)
        Me.Label19.TabIndex = 1851
        Me.Label19.Text = "Total Qty"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.T_Weight_Gold_B)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.T_Qty_B)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.GroupBox3.Location = New System.Drawing.Point(4, 809)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(735, 80)
        Me.GroupBox3.TabIndex = 1934
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Showroom Stock"
        '
        'T_Weight_Gold_B
        '
        Me.T_Weight_Gold_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold_B.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold_B.Location = New System.Drawing.Point(565, 27)
        Me.T_Weight_Gold_B.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Gold_B.Name = "T_Weight_Gold_B"
        Me.T_Weight_Gold_B.Size = New System.Drawing.Size(135, 26)
        Me.T_Weight_Gold_B.TabIndex = 1856
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(136, 34)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 20)
        Me.Label4.TabIndex = 1857
        Me.Label4.Text = "Total Qty"
        '
        'T_Qty_B
        '
        Me.T_Qty_B.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_B.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_B.Location = New System.Drawing.Point(227, 31)
        Me.T_Qty_B.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Qty_B.Name = "T_Qty_B"
        Me.T_Qty_B.Size = New System.Drawing.Size(105, 26)
        Me.T_Qty_B.TabIndex = 1855
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(384, 31)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(162, 20)
        Me.Label3.TabIndex = 1858
        Me.Label3.Text = "Total Weight of Gold"
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(1469, 836)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(209, 61)
        Me.Button2.TabIndex = 1935
        Me.Button2.Text = "CLOSE"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'DG_DROP
        '
        Me.DG_DROP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DROP.Location = New System.Drawing.Point(876, 63)
        Me.DG_DROP.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_DROP.Name = "DG_DROP"
        Me.DG_DROP.RowHeadersWidth = 51
        Me.DG_DROP.Size = New System.Drawing.Size(52, 32)
        Me.DG_DROP.TabIndex = 1936
        Me.DG_DROP.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.T_Weight_Gold_Total)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.T_Qty_Total)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.GroupBox4.Location = New System.Drawing.Point(747, 728)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(667, 80)
        Me.GroupBox4.TabIndex = 1934
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Total Stock"
        '
        'T_Weight_Gold_Total
        '
        Me.T_Weight_Gold_Total.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold_Total.Location = New System.Drawing.Point(475, 33)
        Me.T_Weight_Gold_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Gold_Total.Name = "T_Weight_Gold_Total"
        Me.T_Weight_Gold_Total.Size = New System.Drawing.Size(135, 26)
        Me.T_Weight_Gold_Total.TabIndex = 1850
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(294, 37)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(162, 20)
        Me.Label1.TabIndex = 1852
        Me.Label1.Text = "Total Weight of Gold"
        '
        'T_Qty_Total
        '
        Me.T_Qty_Total.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Total.Location = New System.Drawing.Point(161, 33)
        Me.T_Qty_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Qty_Total.Name = "T_Qty_Total"
        Me.T_Qty_Total.Size = New System.Drawing.Size(105, 26)
        Me.T_Qty_Total.TabIndex = 1849
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(70, 37)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 20)
        Me.Label2.TabIndex = 1851
        Me.Label2.Text = "Total Qty"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1469, 3)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(198, 59)
        Me.Button3.TabIndex = 1938
        Me.Button3.Text = "Load Report By Category"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'CB_QTY
        '
        Me.CB_QTY.BackgroundImage = CType(resources.GetObject("CB_QTY.BackgroundImage"), System.Drawing.Image)
        Me.CB_QTY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CB_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_QTY.ForeColor = System.Drawing.Color.White
        Me.CB_QTY.Location = New System.Drawing.Point(908, 101)
        Me.CB_QTY.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_QTY.Name = "CB_QTY"
        Me.CB_QTY.Size = New System.Drawing.Size(220, 28)
        Me.CB_QTY.TabIndex = 1940
        Me.CB_QTY.Text = "QTY > 0"
        Me.CB_QTY.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1178, 80)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(198, 59)
        Me.Button1.TabIndex = 1941
        Me.Button1.Text = "Load Gold Validation Report"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1469, 742)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(198, 59)
        Me.Button4.TabIndex = 1942
        Me.Button4.Text = "Print Validation Report"
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseCompatibleTextRendering = True
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Frm_Reports_Stock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1743, 913)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CB_QTY)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.DG_DROP)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CB_S_SubCategory)
        Me.Controls.Add(Me.T_S_REF_NUMBER)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.T_S_Description)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CB_S_Category)
        Me.Controls.Add(Me.B_Load_Report)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Reports_Stock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports Stock"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DG_DROP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_S_REF_NUMBER As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents T_S_Description As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents CB_S_Category As ComboBox
    Friend WithEvents B_Load_Report As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents CB_S_SubCategory As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RB_Diamond_Others As RadioButton
    Friend WithEvents RB_Gold_Items As RadioButton
    Friend WithEvents RB_All_Stock As RadioButton
    Friend WithEvents DG As DataGridView
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Button2 As Button
    Friend WithEvents DG_DROP As DataGridView
    Friend WithEvents T_Weight_Gold As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_QTY As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_Weight_Gold_B As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Qty_B As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents T_Weight_Gold_Total As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Qty_Total As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents CB_QTY As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button4 As Button
End Class
