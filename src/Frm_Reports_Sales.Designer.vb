<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Sales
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Sales))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Load_Details = New System.Windows.Forms.Button()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Print = New System.Windows.Forms.Button()
        Me.B_CLOSE = New System.Windows.Forms.Button()
        Me.L_Discount = New System.Windows.Forms.Label()
        Me.T_Total_Costs = New System.Windows.Forms.TextBox()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total_Sales = New System.Windows.Forms.TextBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.B_Load_Sales_Summary = New System.Windows.Forms.Button()
        Me.B_Grouped_Items = New System.Windows.Forms.Button()
        Me.L_Revenue = New System.Windows.Forms.Label()
        Me.T_Total_Revenue = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Employee = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RB_Others = New System.Windows.Forms.RadioButton()
        Me.RB_Diamonds = New System.Windows.Forms.RadioButton()
        Me.RB_Gold_Items = New System.Windows.Forms.RadioButton()
        Me.RB_All_Stock = New System.Windows.Forms.RadioButton()
        Me.L_Gold = New System.Windows.Forms.Label()
        Me.T_TOTAL_GOLD = New System.Windows.Forms.TextBox()
        Me.P_Include = New System.Windows.Forms.Panel()
        Me.T_Exclude = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Include = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.P_Option = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.P_Include.SuspendLayout()
        Me.P_Option.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(352, 74)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(138, 20)
        Me.Label5.TabIndex = 427
        Me.Label5.Text = "Description Filter"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(13, 20)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 20)
        Me.Label15.TabIndex = 423
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(85, 14)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 422
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(13, 63)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 20)
        Me.Label3.TabIndex = 425
        Me.Label3.Text = "TO"
        '
        'B_Load_Details
        '
        Me.B_Load_Details.BackgroundImage = CType(resources.GetObject("B_Load_Details.BackgroundImage"), System.Drawing.Image)
        Me.B_Load_Details.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Details.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Load_Details.FlatAppearance.BorderSize = 0
        Me.B_Load_Details.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Details.ForeColor = System.Drawing.Color.White
        Me.B_Load_Details.Location = New System.Drawing.Point(705, 155)
        Me.B_Load_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Load_Details.Name = "B_Load_Details"
        Me.B_Load_Details.Size = New System.Drawing.Size(210, 44)
        Me.B_Load_Details.TabIndex = 421
        Me.B_Load_Details.Text = "Load Sales Details"
        Me.B_Load_Details.UseVisualStyleBackColor = True
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(85, 63)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(181, 26)
        Me.DTP_TO.TabIndex = 424
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(1727, 23)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 57
        Me.DG_Drop.Size = New System.Drawing.Size(52, 32)
        Me.DG_Drop.TabIndex = 614
        Me.DG_Drop.Visible = False
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle6
        Me.DG.Location = New System.Drawing.Point(16, 213)
        Me.DG.Margin = New System.Windows.Forms.Padding(4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 57
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1565, 574)
        Me.DG.TabIndex = 616
        '
        'Column1
        '
        Me.Column1.HeaderText = "Option"
        Me.Column1.MinimumWidth = 7
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 56
        '
        'B_Print
        '
        Me.B_Print.BackgroundImage = CType(resources.GetObject("B_Print.BackgroundImage"), System.Drawing.Image)
        Me.B_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Print.FlatAppearance.BorderSize = 0
        Me.B_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print.ForeColor = System.Drawing.Color.White
        Me.B_Print.Location = New System.Drawing.Point(1425, 814)
        Me.B_Print.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Print.Name = "B_Print"
        Me.B_Print.Size = New System.Drawing.Size(156, 73)
        Me.B_Print.TabIndex = 620
        Me.B_Print.Text = "Print Report"
        Me.B_Print.UseVisualStyleBackColor = True
        '
        'B_CLOSE
        '
        Me.B_CLOSE.BackgroundImage = CType(resources.GetObject("B_CLOSE.BackgroundImage"), System.Drawing.Image)
        Me.B_CLOSE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLOSE.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.B_CLOSE.FlatAppearance.BorderSize = 0
        Me.B_CLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLOSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.75!, System.Drawing.FontStyle.Bold)
        Me.B_CLOSE.ForeColor = System.Drawing.Color.White
        Me.B_CLOSE.Location = New System.Drawing.Point(1616, 812)
        Me.B_CLOSE.Margin = New System.Windows.Forms.Padding(4)
        Me.B_CLOSE.Name = "B_CLOSE"
        Me.B_CLOSE.Size = New System.Drawing.Size(156, 73)
        Me.B_CLOSE.TabIndex = 617
        Me.B_CLOSE.Text = "CLOSE"
        Me.B_CLOSE.UseVisualStyleBackColor = True
        '
        'L_Discount
        '
        Me.L_Discount.AutoSize = True
        Me.L_Discount.BackColor = System.Drawing.Color.White
        Me.L_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Discount.ForeColor = System.Drawing.Color.Black
        Me.L_Discount.Location = New System.Drawing.Point(395, 812)
        Me.L_Discount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Discount.Name = "L_Discount"
        Me.L_Discount.Size = New System.Drawing.Size(121, 22)
        Me.L_Discount.TabIndex = 630
        Me.L_Discount.Text = "TOTAL  COST"
        '
        'T_Total_Costs
        '
        Me.T_Total_Costs.BackColor = System.Drawing.Color.White
        Me.T_Total_Costs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Costs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Costs.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Costs.HideSelection = False
        Me.T_Total_Costs.Location = New System.Drawing.Point(376, 846)
        Me.T_Total_Costs.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Costs.Name = "T_Total_Costs"
        Me.T_Total_Costs.Size = New System.Drawing.Size(261, 26)
        Me.T_Total_Costs.TabIndex = 629
        Me.T_Total_Costs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_CASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(47, 821)
        Me.L_CASH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(129, 22)
        Me.L_CASH.TabIndex = 622
        Me.L_CASH.Text = "TOTAL  SALES"
        '
        'T_Total_Sales
        '
        Me.T_Total_Sales.BackColor = System.Drawing.Color.White
        Me.T_Total_Sales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Sales.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Sales.HideSelection = False
        Me.T_Total_Sales.Location = New System.Drawing.Point(47, 847)
        Me.T_Total_Sales.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Sales.Name = "T_Total_Sales"
        Me.T_Total_Sales.Size = New System.Drawing.Size(242, 26)
        Me.T_Total_Sales.TabIndex = 621
        Me.T_Total_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Red
        Me.T_Description.Location = New System.Drawing.Point(356, 102)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(335, 26)
        Me.T_Description.TabIndex = 1823
        Me.T_Description.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Load_Sales_Summary
        '
        Me.B_Load_Sales_Summary.BackgroundImage = CType(resources.GetObject("B_Load_Sales_Summary.BackgroundImage"), System.Drawing.Image)
        Me.B_Load_Sales_Summary.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Sales_Summary.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Load_Sales_Summary.FlatAppearance.BorderSize = 0
        Me.B_Load_Sales_Summary.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Sales_Summary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Sales_Summary.ForeColor = System.Drawing.Color.White
        Me.B_Load_Sales_Summary.Location = New System.Drawing.Point(1169, 154)
        Me.B_Load_Sales_Summary.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Load_Sales_Summary.Name = "B_Load_Sales_Summary"
        Me.B_Load_Sales_Summary.Size = New System.Drawing.Size(337, 44)
        Me.B_Load_Sales_Summary.TabIndex = 1824
        Me.B_Load_Sales_Summary.Text = "Load Sales Summary"
        Me.B_Load_Sales_Summary.UseVisualStyleBackColor = True
        '
        'B_Grouped_Items
        '
        Me.B_Grouped_Items.BackgroundImage = CType(resources.GetObject("B_Grouped_Items.BackgroundImage"), System.Drawing.Image)
        Me.B_Grouped_Items.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Grouped_Items.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Grouped_Items.FlatAppearance.BorderSize = 0
        Me.B_Grouped_Items.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Grouped_Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Grouped_Items.ForeColor = System.Drawing.Color.White
        Me.B_Grouped_Items.Location = New System.Drawing.Point(1169, 74)
        Me.B_Grouped_Items.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Grouped_Items.Name = "B_Grouped_Items"
        Me.B_Grouped_Items.Size = New System.Drawing.Size(337, 44)
        Me.B_Grouped_Items.TabIndex = 1825
        Me.B_Grouped_Items.Text = "Load Grouped Items"
        Me.B_Grouped_Items.UseVisualStyleBackColor = True
        Me.B_Grouped_Items.Visible = False
        '
        'L_Revenue
        '
        Me.L_Revenue.AutoSize = True
        Me.L_Revenue.BackColor = System.Drawing.Color.White
        Me.L_Revenue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_Revenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Revenue.ForeColor = System.Drawing.Color.Black
        Me.L_Revenue.Location = New System.Drawing.Point(765, 814)
        Me.L_Revenue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Revenue.Name = "L_Revenue"
        Me.L_Revenue.Size = New System.Drawing.Size(150, 22)
        Me.L_Revenue.TabIndex = 1827
        Me.L_Revenue.Text = "TOTAL REVENUE"
        Me.L_Revenue.Visible = False
        '
        'T_Total_Revenue
        '
        Me.T_Total_Revenue.BackColor = System.Drawing.Color.White
        Me.T_Total_Revenue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Revenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Revenue.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Revenue.HideSelection = False
        Me.T_Total_Revenue.Location = New System.Drawing.Point(747, 847)
        Me.T_Total_Revenue.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total_Revenue.Name = "T_Total_Revenue"
        Me.T_Total_Revenue.Size = New System.Drawing.Size(261, 26)
        Me.T_Total_Revenue.TabIndex = 1826
        Me.T_Total_Revenue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Total_Revenue.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(371, 142)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 20)
        Me.Label1.TabIndex = 1828
        Me.Label1.Text = "Employee Filter"
        '
        'CB_Employee
        '
        Me.CB_Employee.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Employee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Employee.ForeColor = System.Drawing.Color.Black
        Me.CB_Employee.FormattingEnabled = True
        Me.CB_Employee.Location = New System.Drawing.Point(356, 170)
        Me.CB_Employee.Margin = New System.Windows.Forms.Padding(5)
        Me.CB_Employee.Name = "CB_Employee"
        Me.CB_Employee.Size = New System.Drawing.Size(335, 28)
        Me.CB_Employee.TabIndex = 1829
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB_Others)
        Me.GroupBox1.Controls.Add(Me.RB_Diamonds)
        Me.GroupBox1.Controls.Add(Me.RB_Gold_Items)
        Me.GroupBox1.Controls.Add(Me.RB_All_Stock)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(9, 96)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(337, 106)
        Me.GroupBox1.TabIndex = 1932
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter Option"
        '
        'RB_Others
        '
        Me.RB_Others.AutoSize = True
        Me.RB_Others.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Others.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Others.Location = New System.Drawing.Point(191, 79)
        Me.RB_Others.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_Others.Name = "RB_Others"
        Me.RB_Others.Size = New System.Drawing.Size(77, 24)
        Me.RB_Others.TabIndex = 422
        Me.RB_Others.Text = "Other"
        Me.RB_Others.UseVisualStyleBackColor = True
        '
        'RB_Diamonds
        '
        Me.RB_Diamonds.AutoSize = True
        Me.RB_Diamonds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Diamonds.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Diamonds.Location = New System.Drawing.Point(191, 43)
        Me.RB_Diamonds.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_Diamonds.Name = "RB_Diamonds"
        Me.RB_Diamonds.Size = New System.Drawing.Size(114, 24)
        Me.RB_Diamonds.TabIndex = 2
        Me.RB_Diamonds.Text = "Diamonds"
        Me.RB_Diamonds.UseVisualStyleBackColor = True
        '
        'RB_Gold_Items
        '
        Me.RB_Gold_Items.AutoSize = True
        Me.RB_Gold_Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold_Items.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Gold_Items.Location = New System.Drawing.Point(191, 11)
        Me.RB_Gold_Items.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_Gold_Items.Name = "RB_Gold_Items"
        Me.RB_Gold_Items.Size = New System.Drawing.Size(121, 24)
        Me.RB_Gold_Items.TabIndex = 1
        Me.RB_Gold_Items.Text = "Gold Items"
        Me.RB_Gold_Items.UseVisualStyleBackColor = True
        '
        'RB_All_Stock
        '
        Me.RB_All_Stock.AutoSize = True
        Me.RB_All_Stock.Checked = True
        Me.RB_All_Stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_All_Stock.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_All_Stock.Location = New System.Drawing.Point(8, 38)
        Me.RB_All_Stock.Margin = New System.Windows.Forms.Padding(4)
        Me.RB_All_Stock.Name = "RB_All_Stock"
        Me.RB_All_Stock.Size = New System.Drawing.Size(161, 24)
        Me.RB_All_Stock.TabIndex = 0
        Me.RB_All_Stock.TabStop = True
        Me.RB_All_Stock.Text = "All Stock Types"
        Me.RB_All_Stock.UseVisualStyleBackColor = True
        '
        'L_Gold
        '
        Me.L_Gold.AutoSize = True
        Me.L_Gold.BackColor = System.Drawing.Color.White
        Me.L_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Gold.ForeColor = System.Drawing.Color.Black
        Me.L_Gold.Location = New System.Drawing.Point(1085, 812)
        Me.L_Gold.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Gold.Name = "L_Gold"
        Me.L_Gold.Size = New System.Drawing.Size(119, 22)
        Me.L_Gold.TabIndex = 1934
        Me.L_Gold.Text = "TOTAL GOLD"
        Me.L_Gold.Visible = False
        '
        'T_TOTAL_GOLD
        '
        Me.T_TOTAL_GOLD.BackColor = System.Drawing.Color.White
        Me.T_TOTAL_GOLD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_TOTAL_GOLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_TOTAL_GOLD.ForeColor = System.Drawing.Color.Black
        Me.T_TOTAL_GOLD.HideSelection = False
        Me.T_TOTAL_GOLD.Location = New System.Drawing.Point(1067, 846)
        Me.T_TOTAL_GOLD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_TOTAL_GOLD.Name = "T_TOTAL_GOLD"
        Me.T_TOTAL_GOLD.Size = New System.Drawing.Size(261, 26)
        Me.T_TOTAL_GOLD.TabIndex = 1933
        Me.T_TOTAL_GOLD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_TOTAL_GOLD.Visible = False
        '
        'P_Include
        '
        Me.P_Include.Controls.Add(Me.T_Exclude)
        Me.P_Include.Controls.Add(Me.Label4)
        Me.P_Include.Controls.Add(Me.T_Include)
        Me.P_Include.Controls.Add(Me.Label2)
        Me.P_Include.Location = New System.Drawing.Point(721, 31)
        Me.P_Include.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Include.Name = "P_Include"
        Me.P_Include.Size = New System.Drawing.Size(413, 75)
        Me.P_Include.TabIndex = 1935
        '
        'T_Exclude
        '
        Me.T_Exclude.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Exclude.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Exclude.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Exclude.ForeColor = System.Drawing.Color.Red
        Me.T_Exclude.Location = New System.Drawing.Point(96, 42)
        Me.T_Exclude.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Exclude.Name = "T_Exclude"
        Me.T_Exclude.Size = New System.Drawing.Size(299, 26)
        Me.T_Exclude.TabIndex = 1938
        Me.T_Exclude.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(13, 43)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 20)
        Me.Label4.TabIndex = 1937
        Me.Label4.Text = "Exclude"
        '
        'T_Include
        '
        Me.T_Include.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Include.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Include.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Include.ForeColor = System.Drawing.Color.Red
        Me.T_Include.Location = New System.Drawing.Point(96, 7)
        Me.T_Include.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Include.Name = "T_Include"
        Me.T_Include.Size = New System.Drawing.Size(299, 26)
        Me.T_Include.TabIndex = 1936
        Me.T_Include.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(13, 9)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 20)
        Me.Label2.TabIndex = 1936
        Me.Label2.Text = "Include"
        '
        'P_Option
        '
        Me.P_Option.Controls.Add(Me.Button1)
        Me.P_Option.Location = New System.Drawing.Point(1589, 214)
        Me.P_Option.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Option.Name = "P_Option"
        Me.P_Option.Size = New System.Drawing.Size(216, 399)
        Me.P_Option.TabIndex = 1936
        Me.P_Option.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(17, 17)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(172, 63)
        Me.Button1.TabIndex = 422
        Me.Button1.Text = "Client Statement"
        Me.Button1.UseVisualStyleBackColor = True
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
        Me.Button2.Location = New System.Drawing.Point(933, 154)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(210, 44)
        Me.Button2.TabIndex = 422
        Me.Button2.Text = "Load Sales Category"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1169, 7)
        Me.Button3.Margin = New System.Windows.Forms.Padding(4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(337, 44)
        Me.Button3.TabIndex = 422
        Me.Button3.Text = "Load Sales ( Paid / Remaining)"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'CB_Category
        '
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(356, 31)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(5)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(335, 28)
        Me.CB_Category.TabIndex = 1938
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(352, 5)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 20)
        Me.Label6.TabIndex = 1937
        Me.Label6.Text = "Category"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(761, 4)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(257, 20)
        Me.Label7.TabIndex = 1939
        Me.Label7.Text = "Diamonds / Other Category Filter"
        '
        'Button4
        '
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(1528, 74)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(337, 44)
        Me.Button4.TabIndex = 1940
        Me.Button4.Text = "Load Sales Per Month"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Frm_Reports_Sales
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1821, 913)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CB_Category)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.B_Load_Details)
        Me.Controls.Add(Me.P_Option)
        Me.Controls.Add(Me.P_Include)
        Me.Controls.Add(Me.L_Gold)
        Me.Controls.Add(Me.T_TOTAL_GOLD)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CB_Employee)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.L_Revenue)
        Me.Controls.Add(Me.T_Total_Revenue)
        Me.Controls.Add(Me.B_Grouped_Items)
        Me.Controls.Add(Me.B_Load_Sales_Summary)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.L_Discount)
        Me.Controls.Add(Me.T_Total_Costs)
        Me.Controls.Add(Me.L_CASH)
        Me.Controls.Add(Me.T_Total_Sales)
        Me.Controls.Add(Me.B_Print)
        Me.Controls.Add(Me.B_CLOSE)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DTP_TO)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Reports_Sales"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Sales"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.P_Include.ResumeLayout(False)
        Me.P_Include.PerformLayout()
        Me.P_Option.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents B_Load_Details As Button
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents DG_Drop As DataGridView
    Friend WithEvents DG As DataGridView
    Friend WithEvents B_Print As Button
    Friend WithEvents B_CLOSE As Button
    Friend WithEvents L_Discount As Label
    Friend WithEvents T_Total_Costs As TextBox
    Friend WithEvents L_CASH As Label
    Friend WithEvents T_Total_Sales As TextBox
    Friend WithEvents T_Description As TextBox
    Friend WithEvents B_Load_Sales_Summary As Button
    Friend WithEvents B_Grouped_Items As Button
    Friend WithEvents L_Revenue As Label
    Friend WithEvents T_Total_Revenue As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_Employee As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RB_Diamonds As RadioButton
    Friend WithEvents RB_Gold_Items As RadioButton
    Friend WithEvents RB_All_Stock As RadioButton
    Friend WithEvents L_Gold As Label
    Friend WithEvents T_TOTAL_GOLD As TextBox
    Friend WithEvents P_Include As Panel
    Friend WithEvents T_Exclude As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Include As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents P_Option As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents CB_Category As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents RB_Others As RadioButton
    Friend WithEvents Label7 As Label
    Friend WithEvents Button4 As Button
End Class
