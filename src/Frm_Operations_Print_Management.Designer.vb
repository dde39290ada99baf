<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Print_Management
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Print_Management))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DG_Orders = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_Gold_Purchase = New System.Windows.Forms.RadioButton()
        Me.RB_Sales_Order = New System.Windows.Forms.RadioButton()
        Me.RB_Maintenance_Others = New System.Windows.Forms.RadioButton()
        Me.RB_Special_Orders = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DG_RV = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RB_RV_SAO = New System.Windows.Forms.RadioButton()
        Me.RB_RV_MO = New System.Windows.Forms.RadioButton()
        Me.RB_RV_SPO = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DTP_From_1 = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DTP_To_1 = New System.Windows.Forms.DateTimePicker()
        Me.B_RV = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.B_Load_Client = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DG_Orders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DG_RV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DG_Orders)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.DTP_From)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.DTP_TO)
        Me.GroupBox1.Controls.Add(Me.B_Search)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 74)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1174, 325)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Orders"
        '
        'DG_Orders
        '
        Me.DG_Orders.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_Orders.BackgroundColor = System.Drawing.Color.White
        Me.DG_Orders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Orders.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Orders.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Orders.Location = New System.Drawing.Point(170, 24)
        Me.DG_Orders.Name = "DG_Orders"
        Me.DG_Orders.RowHeadersVisible = False
        Me.DG_Orders.RowTemplate.Height = 35
        Me.DG_Orders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Orders.Size = New System.Drawing.Size(988, 276)
        Me.DG_Orders.TabIndex = 1978
        '
        'Column1
        '
        Me.Column1.HeaderText = "Print"
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Print"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 52
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(6, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 16)
        Me.Label2.TabIndex = 1976
        Me.Label2.Text = "FROM"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(9, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 16)
        Me.Label3.TabIndex = 1977
        Me.Label3.Text = "TO"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_Gold_Purchase)
        Me.GroupBox2.Controls.Add(Me.RB_Sales_Order)
        Me.GroupBox2.Controls.Add(Me.RB_Maintenance_Others)
        Me.GroupBox2.Controls.Add(Me.RB_Special_Orders)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 130)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(162, 139)
        Me.GroupBox2.TabIndex = 1975
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filter Option"
        '
        'RB_Gold_Purchase
        '
        Me.RB_Gold_Purchase.AutoSize = True
        Me.RB_Gold_Purchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold_Purchase.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Gold_Purchase.Location = New System.Drawing.Point(6, 110)
        Me.RB_Gold_Purchase.Name = "RB_Gold_Purchase"
        Me.RB_Gold_Purchase.Size = New System.Drawing.Size(119, 19)
        Me.RB_Gold_Purchase.TabIndex = 5
        Me.RB_Gold_Purchase.Text = "Gold Purchase"
        Me.RB_Gold_Purchase.UseVisualStyleBackColor = True
        '
        'RB_Sales_Order
        '
        Me.RB_Sales_Order.AutoSize = True
        Me.RB_Sales_Order.Checked = True
        Me.RB_Sales_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Sales_Order.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Sales_Order.Location = New System.Drawing.Point(6, 21)
        Me.RB_Sales_Order.Name = "RB_Sales_Order"
        Me.RB_Sales_Order.Size = New System.Drawing.Size(108, 19)
        Me.RB_Sales_Order.TabIndex = 4
        Me.RB_Sales_Order.TabStop = True
        Me.RB_Sales_Order.Text = "Sales Orders"
        Me.RB_Sales_Order.UseVisualStyleBackColor = True
        '
        'RB_Maintenance_Others
        '
        Me.RB_Maintenance_Others.AutoSize = True
        Me.RB_Maintenance_Others.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Maintenance_Others.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Maintenance_Others.Location = New System.Drawing.Point(6, 51)
        Me.RB_Maintenance_Others.Name = "RB_Maintenance_Others"
        Me.RB_Maintenance_Others.Size = New System.Drawing.Size(155, 19)
        Me.RB_Maintenance_Others.TabIndex = 2
        Me.RB_Maintenance_Others.Text = "Maintenance Orders"
        Me.RB_Maintenance_Others.UseVisualStyleBackColor = True
        '
        'RB_Special_Orders
        '
        Me.RB_Special_Orders.AutoSize = True
        Me.RB_Special_Orders.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Special_Orders.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Special_Orders.Location = New System.Drawing.Point(6, 81)
        Me.RB_Special_Orders.Name = "RB_Special_Orders"
        Me.RB_Special_Orders.Size = New System.Drawing.Size(120, 19)
        Me.RB_Special_Orders.TabIndex = 1
        Me.RB_Special_Orders.Text = "Special Orders"
        Me.RB_Special_Orders.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(-52, 189)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 16)
        Me.Label15.TabIndex = 1972
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(60, 19)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(108, 22)
        Me.DTP_From.TabIndex = 1971
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(-52, 223)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 16)
        Me.Label1.TabIndex = 1974
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(60, 50)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(108, 22)
        Me.DTP_TO.TabIndex = 1973
        '
        'B_Search
        '
        Me.B_Search.BackgroundImage = CType(resources.GetObject("B_Search.BackgroundImage"), System.Drawing.Image)
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(19, 79)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(140, 34)
        Me.B_Search.TabIndex = 1970
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DG_RV)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.DTP_From_1)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.DTP_To_1)
        Me.GroupBox3.Controls.Add(Me.B_RV)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 403)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1174, 318)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Receipt Vouchers"
        '
        'DG_RV
        '
        Me.DG_RV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_RV.BackgroundColor = System.Drawing.Color.White
        Me.DG_RV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_RV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_RV.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_RV.Location = New System.Drawing.Point(174, 25)
        Me.DG_RV.Name = "DG_RV"
        Me.DG_RV.RowHeadersVisible = False
        Me.DG_RV.RowTemplate.Height = 35
        Me.DG_RV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_RV.Size = New System.Drawing.Size(984, 277)
        Me.DG_RV.TabIndex = 1978
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "Print"
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "Print"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 52
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 16)
        Me.Label4.TabIndex = 1976
        Me.Label4.Text = "FROM"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(6, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 16)
        Me.Label5.TabIndex = 1977
        Me.Label5.Text = "TO"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RB_RV_SAO)
        Me.GroupBox4.Controls.Add(Me.RB_RV_MO)
        Me.GroupBox4.Controls.Add(Me.RB_RV_SPO)
        Me.GroupBox4.Location = New System.Drawing.Point(0, 197)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(168, 99)
        Me.GroupBox4.TabIndex = 1975
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filter Option"
        '
        'RB_RV_SAO
        '
        Me.RB_RV_SAO.AutoSize = True
        Me.RB_RV_SAO.Checked = True
        Me.RB_RV_SAO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_RV_SAO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_RV_SAO.Location = New System.Drawing.Point(6, 23)
        Me.RB_RV_SAO.Name = "RB_RV_SAO"
        Me.RB_RV_SAO.Size = New System.Drawing.Size(108, 19)
        Me.RB_RV_SAO.TabIndex = 3
        Me.RB_RV_SAO.TabStop = True
        Me.RB_RV_SAO.Text = "Sales Orders"
        Me.RB_RV_SAO.UseVisualStyleBackColor = True
        '
        'RB_RV_MO
        '
        Me.RB_RV_MO.AutoSize = True
        Me.RB_RV_MO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_RV_MO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_RV_MO.Location = New System.Drawing.Point(6, 47)
        Me.RB_RV_MO.Name = "RB_RV_MO"
        Me.RB_RV_MO.Size = New System.Drawing.Size(155, 19)
        Me.RB_RV_MO.TabIndex = 2
        Me.RB_RV_MO.Text = "Maintenance Orders"
        Me.RB_RV_MO.UseVisualStyleBackColor = True
        '
        'RB_RV_SPO
        '
        Me.RB_RV_SPO.AutoSize = True
        Me.RB_RV_SPO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_RV_SPO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_RV_SPO.Location = New System.Drawing.Point(6, 73)
        Me.RB_RV_SPO.Name = "RB_RV_SPO"
        Me.RB_RV_SPO.Size = New System.Drawing.Size(120, 19)
        Me.RB_RV_SPO.TabIndex = 1
        Me.RB_RV_SPO.Text = "Special Orders"
        Me.RB_RV_SPO.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(-52, 189)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 16)
        Me.Label6.TabIndex = 1972
        Me.Label6.Text = "FROM"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From_1
        '
        Me.DTP_From_1.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From_1.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From_1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From_1.Location = New System.Drawing.Point(9, 44)
        Me.DTP_From_1.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_From_1.Name = "DTP_From_1"
        Me.DTP_From_1.Size = New System.Drawing.Size(137, 22)
        Me.DTP_From_1.TabIndex = 1971
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(-52, 223)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 16)
        Me.Label7.TabIndex = 1974
        Me.Label7.Text = "TO"
        '
        'DTP_To_1
        '
        Me.DTP_To_1.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_To_1.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_To_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_To_1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_To_1.Location = New System.Drawing.Point(9, 101)
        Me.DTP_To_1.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_To_1.Name = "DTP_To_1"
        Me.DTP_To_1.Size = New System.Drawing.Size(137, 22)
        Me.DTP_To_1.TabIndex = 1973
        '
        'B_RV
        '
        Me.B_RV.BackgroundImage = CType(resources.GetObject("B_RV.BackgroundImage"), System.Drawing.Image)
        Me.B_RV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_RV.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_RV.FlatAppearance.BorderSize = 0
        Me.B_RV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_RV.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_RV.ForeColor = System.Drawing.Color.White
        Me.B_RV.Location = New System.Drawing.Point(9, 136)
        Me.B_RV.Name = "B_RV"
        Me.B_RV.Size = New System.Drawing.Size(155, 45)
        Me.B_RV.TabIndex = 1970
        Me.B_RV.Text = "Search"
        Me.B_RV.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(1204, 653)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(169, 68)
        Me.Button1.TabIndex = 1894
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.White
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Client_Name.Location = New System.Drawing.Point(334, 25)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(338, 22)
        Me.T_Client_Name.TabIndex = 1895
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
        Me.B_Load_Client.Location = New System.Drawing.Point(715, 8)
        Me.B_Load_Client.Name = "B_Load_Client"
        Me.B_Load_Client.Size = New System.Drawing.Size(77, 56)
        Me.B_Load_Client.TabIndex = 1896
        Me.B_Load_Client.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Print_Management
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1466, 746)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.B_Load_Client)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Print_Management"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operation Print Management"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DG_Orders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DG_RV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RB_Maintenance_Others As RadioButton
    Friend WithEvents RB_Special_Orders As RadioButton
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents B_Search As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents DG_Orders As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents DG_RV As DataGridView
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents RB_RV_SAO As RadioButton
    Friend WithEvents RB_RV_MO As RadioButton
    Friend WithEvents RB_RV_SPO As RadioButton
    Friend WithEvents Label6 As Label
    Friend WithEvents DTP_From_1 As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents DTP_To_1 As DateTimePicker
    Friend WithEvents B_RV As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents RB_Sales_Order As RadioButton
    Friend WithEvents T_Client_Name As TextBox
    Friend WithEvents B_Load_Client As Button
    Friend WithEvents RB_Gold_Purchase As RadioButton
End Class
