<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Report_Client_Details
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Report_Client_Details))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.RB_All_Stock = New System.Windows.Forms.RadioButton()
        Me.RB_Gold_Items = New System.Windows.Forms.RadioButton()
        Me.RB_Diamond_Others = New System.Windows.Forms.RadioButton()
        Me.P_Include = New System.Windows.Forms.Panel()
        Me.T_Exclude = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Include = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.B_Load_Details = New System.Windows.Forms.Button()
        Me.CB_Employee = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.L_Gold = New System.Windows.Forms.Label()
        Me.T_TOTAL_GOLD = New System.Windows.Forms.TextBox()
        Me.L_Revenue = New System.Windows.Forms.Label()
        Me.T_Total_Revenue = New System.Windows.Forms.TextBox()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.L_Cost = New System.Windows.Forms.Label()
        Me.T_Total_Costs = New System.Windows.Forms.TextBox()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total_Sales = New System.Windows.Forms.TextBox()
        Me.B_CLOSE = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.P_Include.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RB_All_Stock
        '
        Me.RB_All_Stock.AutoSize = True
        Me.RB_All_Stock.Checked = True
        Me.RB_All_Stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.RB_All_Stock.Location = New System.Drawing.Point(8, 38)
        Me.RB_All_Stock.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RB_All_Stock.Name = "RB_All_Stock"
        Me.RB_All_Stock.Size = New System.Drawing.Size(146, 24)
        Me.RB_All_Stock.TabIndex = 0
        Me.RB_All_Stock.TabStop = True
        Me.RB_All_Stock.Text = "All Stock Types"
        Me.RB_All_Stock.UseVisualStyleBackColor = True
        '
        'RB_Gold_Items
        '
        Me.RB_Gold_Items.AutoSize = True
        Me.RB_Gold_Items.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.RB_Gold_Items.Location = New System.Drawing.Point(176, 17)
        Me.RB_Gold_Items.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RB_Gold_Items.Name = "RB_Gold_Items"
        Me.RB_Gold_Items.Size = New System.Drawing.Size(111, 24)
        Me.RB_Gold_Items.TabIndex = 1
        Me.RB_Gold_Items.Text = "Gold Items"
        Me.RB_Gold_Items.UseVisualStyleBackColor = True
        '
        'RB_Diamond_Others
        '
        Me.RB_Diamond_Others.AutoSize = True
        Me.RB_Diamond_Others.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.RB_Diamond_Others.Location = New System.Drawing.Point(168, 63)
        Me.RB_Diamond_Others.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RB_Diamond_Others.Name = "RB_Diamond_Others"
        Me.RB_Diamond_Others.Size = New System.Drawing.Size(154, 24)
        Me.RB_Diamond_Others.TabIndex = 2
        Me.RB_Diamond_Others.Text = "Diamond / Other"
        Me.RB_Diamond_Others.UseVisualStyleBackColor = True
        '
        'P_Include
        '
        Me.P_Include.Controls.Add(Me.T_Exclude)
        Me.P_Include.Controls.Add(Me.Label4)
        Me.P_Include.Controls.Add(Me.T_Include)
        Me.P_Include.Controls.Add(Me.Label2)
        Me.P_Include.Location = New System.Drawing.Point(17, 108)
        Me.P_Include.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.P_Include.Name = "P_Include"
        Me.P_Include.Size = New System.Drawing.Size(628, 75)
        Me.P_Include.TabIndex = 1962
        '
        'T_Exclude
        '
        Me.T_Exclude.BackColor = System.Drawing.Color.White
        Me.T_Exclude.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Exclude.ForeColor = System.Drawing.Color.Red
        Me.T_Exclude.Location = New System.Drawing.Point(196, 42)
        Me.T_Exclude.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Exclude.Name = "T_Exclude"
        Me.T_Exclude.Size = New System.Drawing.Size(335, 26)
        Me.T_Exclude.TabIndex = 1938
        Me.T_Exclude.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(44, 46)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 20)
        Me.Label4.TabIndex = 1937
        Me.Label4.Text = "Exclude"
        '
        'T_Include
        '
        Me.T_Include.BackColor = System.Drawing.Color.White
        Me.T_Include.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Include.ForeColor = System.Drawing.Color.Red
        Me.T_Include.Location = New System.Drawing.Point(196, 7)
        Me.T_Include.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Include.Name = "T_Include"
        Me.T_Include.Size = New System.Drawing.Size(335, 26)
        Me.T_Include.TabIndex = 1936
        Me.T_Include.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(44, 11)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 20)
        Me.Label2.TabIndex = 1936
        Me.Label2.Text = "Include"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB_Diamond_Others)
        Me.GroupBox1.Controls.Add(Me.RB_Gold_Items)
        Me.GroupBox1.Controls.Add(Me.RB_All_Stock)
        Me.GroupBox1.Controls.Add(Me.B_Load_Details)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(933, 33)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(515, 106)
        Me.GroupBox1.TabIndex = 1959
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter Option"
        '
        'B_Load_Details
        '
        Me.B_Load_Details.BackgroundImage = My.Resources.Resources.RecBtns_Brick
        Me.B_Load_Details.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Load_Details.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Load_Details.FlatAppearance.BorderSize = 0
        Me.B_Load_Details.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Details.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Details.ForeColor = System.Drawing.Color.White
        Me.B_Load_Details.Location = New System.Drawing.Point(353, 25)
        Me.B_Load_Details.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Load_Details.Name = "B_Load_Details"
        Me.B_Load_Details.Size = New System.Drawing.Size(148, 63)
        Me.B_Load_Details.TabIndex = 421
        Me.B_Load_Details.Text = "Load Sales Details"
        Me.B_Load_Details.UseVisualStyleBackColor = True
        '
        'CB_Employee
        '
        Me.CB_Employee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Employee.ForeColor = System.Drawing.Color.Black
        Me.CB_Employee.FormattingEnabled = True
        Me.CB_Employee.Location = New System.Drawing.Point(383, 71)
        Me.CB_Employee.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.CB_Employee.Name = "CB_Employee"
        Me.CB_Employee.Size = New System.Drawing.Size(261, 28)
        Me.CB_Employee.TabIndex = 1958
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(424, 43)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(125, 20)
        Me.Label1.TabIndex = 1957
        Me.Label1.Text = "Employee Filter"
        '
        'L_Gold
        '
        Me.L_Gold.AutoSize = True
        Me.L_Gold.BackColor = System.Drawing.Color.White
        Me.L_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Gold.ForeColor = System.Drawing.Color.Black
        Me.L_Gold.Location = New System.Drawing.Point(1073, 790)
        Me.L_Gold.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Gold.Name = "L_Gold"
        Me.L_Gold.Size = New System.Drawing.Size(119, 22)
        Me.L_Gold.TabIndex = 1961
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
        Me.T_TOTAL_GOLD.Location = New System.Drawing.Point(1055, 823)
        Me.T_TOTAL_GOLD.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_TOTAL_GOLD.Name = "T_TOTAL_GOLD"
        Me.T_TOTAL_GOLD.Size = New System.Drawing.Size(261, 26)
        Me.T_TOTAL_GOLD.TabIndex = 1960
        Me.T_TOTAL_GOLD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_TOTAL_GOLD.Visible = False
        '
        'L_Revenue
        '
        Me.L_Revenue.AutoSize = True
        Me.L_Revenue.BackColor = System.Drawing.Color.White
        Me.L_Revenue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_Revenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Revenue.ForeColor = System.Drawing.Color.Black
        Me.L_Revenue.Location = New System.Drawing.Point(753, 791)
        Me.L_Revenue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Revenue.Name = "L_Revenue"
        Me.L_Revenue.Size = New System.Drawing.Size(150, 22)
        Me.L_Revenue.TabIndex = 1956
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
        Me.T_Total_Revenue.Location = New System.Drawing.Point(735, 825)
        Me.T_Total_Revenue.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Total_Revenue.Name = "T_Total_Revenue"
        Me.T_Total_Revenue.Size = New System.Drawing.Size(261, 26)
        Me.T_Total_Revenue.TabIndex = 1955
        Me.T_Total_Revenue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Total_Revenue.Visible = False
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.White
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Red
        Me.T_Description.Location = New System.Drawing.Point(17, 74)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(335, 26)
        Me.T_Description.TabIndex = 1952
        Me.T_Description.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_Cost
        '
        Me.L_Cost.AutoSize = True
        Me.L_Cost.BackColor = System.Drawing.Color.White
        Me.L_Cost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Cost.ForeColor = System.Drawing.Color.Black
        Me.L_Cost.Location = New System.Drawing.Point(383, 790)
        Me.L_Cost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Cost.Name = "L_Cost"
        Me.L_Cost.Size = New System.Drawing.Size(121, 22)
        Me.L_Cost.TabIndex = 1951
        Me.L_Cost.Text = "TOTAL  COST"
        Me.L_Cost.Visible = False
        '
        'T_Total_Costs
        '
        Me.T_Total_Costs.BackColor = System.Drawing.Color.White
        Me.T_Total_Costs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Costs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Costs.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Costs.HideSelection = False
        Me.T_Total_Costs.Location = New System.Drawing.Point(364, 823)
        Me.T_Total_Costs.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Total_Costs.Name = "T_Total_Costs"
        Me.T_Total_Costs.Size = New System.Drawing.Size(261, 26)
        Me.T_Total_Costs.TabIndex = 1950
        Me.T_Total_Costs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Total_Costs.Visible = False
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L_CASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(35, 799)
        Me.L_CASH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(129, 22)
        Me.L_CASH.TabIndex = 1949
        Me.L_CASH.Text = "TOTAL  SALES"
        '
        'T_Total_Sales
        '
        Me.T_Total_Sales.BackColor = System.Drawing.Color.White
        Me.T_Total_Sales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Sales.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Sales.HideSelection = False
        Me.T_Total_Sales.Location = New System.Drawing.Point(35, 825)
        Me.T_Total_Sales.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Total_Sales.Name = "T_Total_Sales"
        Me.T_Total_Sales.Size = New System.Drawing.Size(242, 26)
        Me.T_Total_Sales.TabIndex = 1948
        Me.T_Total_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_CLOSE
        '
        Me.B_CLOSE.BackgroundImage = CType(resources.GetObject("B_CLOSE.BackgroundImage"), System.Drawing.Image)
        Me.B_CLOSE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_CLOSE.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.B_CLOSE.FlatAppearance.BorderSize = 0
        Me.B_CLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLOSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_CLOSE.ForeColor = System.Drawing.Color.White
        Me.B_CLOSE.Location = New System.Drawing.Point(1604, 790)
        Me.B_CLOSE.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_CLOSE.Name = "B_CLOSE"
        Me.B_CLOSE.Size = New System.Drawing.Size(79, 82)
        Me.B_CLOSE.TabIndex = 1946
        Me.B_CLOSE.UseVisualStyleBackColor = True
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(4, 191)
        Me.DG.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1565, 574)
        Me.DG.TabIndex = 1945
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(1715, 50)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 51
        Me.DG_Drop.Size = New System.Drawing.Size(52, 32)
        Me.DG_Drop.TabIndex = 1944
        Me.DG_Drop.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(13, 46)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(138, 20)
        Me.Label5.TabIndex = 1943
        Me.Label5.Text = "Description Filter"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(669, 50)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 20)
        Me.Label15.TabIndex = 1940
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(741, 44)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(181, 26)
        Me.DTP_From.TabIndex = 1937
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(669, 94)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 20)
        Me.Label3.TabIndex = 1942
        Me.Label3.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(741, 94)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(181, 26)
        Me.DTP_TO.TabIndex = 1941
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.Gray
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client_Name.ForeColor = System.Drawing.Color.White
        Me.T_Client_Name.Location = New System.Drawing.Point(17, 15)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.Size = New System.Drawing.Size(451, 26)
        Me.T_Client_Name.TabIndex = 1964
        Me.T_Client_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Frm_Report_Client_Details
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1827, 922)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.P_Include)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.CB_Employee)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.L_Gold)
        Me.Controls.Add(Me.T_TOTAL_GOLD)
        Me.Controls.Add(Me.L_Revenue)
        Me.Controls.Add(Me.T_Total_Revenue)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.L_Cost)
        Me.Controls.Add(Me.T_Total_Costs)
        Me.Controls.Add(Me.L_CASH)
        Me.Controls.Add(Me.T_Total_Sales)
        Me.Controls.Add(Me.B_CLOSE)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DTP_TO)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Frm_Report_Client_Details"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Client Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Include.ResumeLayout(False)
        Me.P_Include.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RB_All_Stock As RadioButton
    Friend WithEvents RB_Gold_Items As RadioButton
    Friend WithEvents RB_Diamond_Others As RadioButton
    Friend WithEvents P_Include As Panel
    Friend WithEvents T_Exclude As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Include As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents B_Load_Details As Button
    Friend WithEvents CB_Employee As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents L_Gold As Label
    Friend WithEvents T_TOTAL_GOLD As TextBox
    Friend WithEvents L_Revenue As Label
    Friend WithEvents T_Total_Revenue As TextBox
    Friend WithEvents T_Description As TextBox
    Friend WithEvents L_Cost As Label
    Friend WithEvents T_Total_Costs As TextBox
    Friend WithEvents L_CASH As Label
    Friend WithEvents T_Total_Sales As TextBox
    Friend WithEvents B_CLOSE As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents DG_Drop As DataGridView
    Friend WithEvents Label5 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents T_Client_Name As TextBox
End Class
