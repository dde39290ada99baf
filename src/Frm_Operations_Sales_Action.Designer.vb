<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Sales_Action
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Sales_Action))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.B_CLOSE = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Load_Details = New System.Windows.Forms.Button()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.T_Transfer_Gold_Weight = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Transfer_Qty_Gold = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.B_Transfer = New System.Windows.Forms.Button()
        Me.P_Transfer = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_SH_Qty = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Safe_Qty = New System.Windows.Forms.TextBox()
        Me.T_SH_Weight = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.T_Safe_Weight = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.RB_Gold = New System.Windows.Forms.RadioButton()
        Me.RB_Diamonds = New System.Windows.Forms.RadioButton()
        Me.P_Weight = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.DG_TEMP2 = New System.Windows.Forms.DataGridView()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Transfer.SuspendLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Weight.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DG_TEMP2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.B_CLOSE.Location = New System.Drawing.Point(1105, 615)
        Me.B_CLOSE.Name = "B_CLOSE"
        Me.B_CLOSE.Size = New System.Drawing.Size(59, 67)
        Me.B_CLOSE.TabIndex = 624
        Me.B_CLOSE.UseVisualStyleBackColor = True
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG.Location = New System.Drawing.Point(2, 70)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1162, 425)
        Me.DG.TabIndex = 623
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select Item"
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Select Item"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 67
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(324, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 16)
        Me.Label15.TabIndex = 620
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(378, 1)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(137, 22)
        Me.DTP_From.TabIndex = 619
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(324, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 16)
        Me.Label3.TabIndex = 622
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
        Me.B_Load_Details.Location = New System.Drawing.Point(579, 12)
        Me.B_Load_Details.Name = "B_Load_Details"
        Me.B_Load_Details.Size = New System.Drawing.Size(147, 45)
        Me.B_Load_Details.TabIndex = 618
        Me.B_Load_Details.Text = "Load Sales "
        Me.B_Load_Details.UseVisualStyleBackColor = True
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(378, 41)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(137, 22)
        Me.DTP_TO.TabIndex = 621
        '
        'T_Transfer_Gold_Weight
        '
        Me.T_Transfer_Gold_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Transfer_Gold_Weight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Transfer_Gold_Weight.Location = New System.Drawing.Point(40, 178)
        Me.T_Transfer_Gold_Weight.Name = "T_Transfer_Gold_Weight"
        Me.T_Transfer_Gold_Weight.Size = New System.Drawing.Size(110, 26)
        Me.T_Transfer_Gold_Weight.TabIndex = 1899
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(31, 155)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 20)
        Me.Label1.TabIndex = 1900
        Me.Label1.Text = "Weight of Gold"
        '
        'T_Transfer_Qty_Gold
        '
        Me.T_Transfer_Qty_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Transfer_Qty_Gold.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Transfer_Qty_Gold.Location = New System.Drawing.Point(11, 167)
        Me.T_Transfer_Qty_Gold.Name = "T_Transfer_Qty_Gold"
        Me.T_Transfer_Qty_Gold.Size = New System.Drawing.Size(66, 26)
        Me.T_Transfer_Qty_Gold.TabIndex = 1897
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(21, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 20)
        Me.Label6.TabIndex = 1898
        Me.Label6.Text = "Qty"
        '
        'B_Transfer
        '
        Me.B_Transfer.BackColor = System.Drawing.Color.White
        Me.B_Transfer.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Transfer.FlatAppearance.BorderSize = 4
        Me.B_Transfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer.ForeColor = System.Drawing.Color.Black
        Me.B_Transfer.Location = New System.Drawing.Point(24, 131)
        Me.B_Transfer.Name = "B_Transfer"
        Me.B_Transfer.Size = New System.Drawing.Size(169, 50)
        Me.B_Transfer.TabIndex = 1896
        Me.B_Transfer.Text = "Submit Transfer"
        Me.B_Transfer.UseVisualStyleBackColor = False
        '
        'P_Transfer
        '
        Me.P_Transfer.Controls.Add(Me.Label5)
        Me.P_Transfer.Controls.Add(Me.T_SH_Qty)
        Me.P_Transfer.Controls.Add(Me.Label2)
        Me.P_Transfer.Controls.Add(Me.T_Safe_Qty)
        Me.P_Transfer.Controls.Add(Me.Label6)
        Me.P_Transfer.Controls.Add(Me.T_Transfer_Qty_Gold)
        Me.P_Transfer.Location = New System.Drawing.Point(12, 501)
        Me.P_Transfer.Name = "P_Transfer"
        Me.P_Transfer.Size = New System.Drawing.Size(146, 218)
        Me.P_Transfer.TabIndex = 1901
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(12, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 20)
        Me.Label5.TabIndex = 1907
        Me.Label5.Text = "Qty Showroom"
        '
        'T_SH_Qty
        '
        Me.T_SH_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SH_Qty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_SH_Qty.Location = New System.Drawing.Point(16, 91)
        Me.T_SH_Qty.Name = "T_SH_Qty"
        Me.T_SH_Qty.ReadOnly = True
        Me.T_SH_Qty.Size = New System.Drawing.Size(66, 26)
        Me.T_SH_Qty.TabIndex = 1906
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(12, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 20)
        Me.Label2.TabIndex = 1902
        Me.Label2.Text = "Qty Safe"
        '
        'T_Safe_Qty
        '
        Me.T_Safe_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Qty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Safe_Qty.Location = New System.Drawing.Point(16, 38)
        Me.T_Safe_Qty.Name = "T_Safe_Qty"
        Me.T_Safe_Qty.ReadOnly = True
        Me.T_Safe_Qty.Size = New System.Drawing.Size(66, 26)
        Me.T_Safe_Qty.TabIndex = 1901
        '
        'T_SH_Weight
        '
        Me.T_SH_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SH_Weight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_SH_Weight.Location = New System.Drawing.Point(40, 102)
        Me.T_SH_Weight.Name = "T_SH_Weight"
        Me.T_SH_Weight.ReadOnly = True
        Me.T_SH_Weight.Size = New System.Drawing.Size(110, 26)
        Me.T_SH_Weight.TabIndex = 1908
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(12, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(154, 20)
        Me.Label7.TabIndex = 1909
        Me.Label7.Text = "Weight Showroom"
        '
        'B_Cancel
        '
        Me.B_Cancel.BackColor = System.Drawing.Color.White
        Me.B_Cancel.BackgroundImage = CType(resources.GetObject("B_Cancel.BackgroundImage"), System.Drawing.Image)
        Me.B_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Cancel.FlatAppearance.BorderSize = 0
        Me.B_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cancel.ForeColor = System.Drawing.Color.White
        Me.B_Cancel.Location = New System.Drawing.Point(24, 27)
        Me.B_Cancel.Name = "B_Cancel"
        Me.B_Cancel.Size = New System.Drawing.Size(169, 50)
        Me.B_Cancel.TabIndex = 1905
        Me.B_Cancel.Text = "Cancel"
        Me.B_Cancel.UseVisualStyleBackColor = False
        '
        'T_Safe_Weight
        '
        Me.T_Safe_Weight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Weight.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Safe_Weight.Location = New System.Drawing.Point(40, 49)
        Me.T_Safe_Weight.Name = "T_Safe_Weight"
        Me.T_Safe_Weight.ReadOnly = True
        Me.T_Safe_Weight.Size = New System.Drawing.Size(110, 26)
        Me.T_Safe_Weight.TabIndex = 1903
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(191, 20)
        Me.Label4.TabIndex = 1904
        Me.Label4.Text = "Weight of Gold in Safe"
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(801, 18)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.Size = New System.Drawing.Size(39, 26)
        Me.DG_TEMP.TabIndex = 1937
        Me.DG_TEMP.Visible = False
        '
        'RB_Gold
        '
        Me.RB_Gold.AutoSize = True
        Me.RB_Gold.Checked = True
        Me.RB_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Gold.Location = New System.Drawing.Point(78, 24)
        Me.RB_Gold.Name = "RB_Gold"
        Me.RB_Gold.Size = New System.Drawing.Size(59, 20)
        Me.RB_Gold.TabIndex = 1938
        Me.RB_Gold.TabStop = True
        Me.RB_Gold.Text = "Gold"
        Me.RB_Gold.UseVisualStyleBackColor = True
        '
        'RB_Diamonds
        '
        Me.RB_Diamonds.AutoSize = True
        Me.RB_Diamonds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Diamonds.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Diamonds.Location = New System.Drawing.Point(183, 24)
        Me.RB_Diamonds.Name = "RB_Diamonds"
        Me.RB_Diamonds.Size = New System.Drawing.Size(96, 20)
        Me.RB_Diamonds.TabIndex = 1939
        Me.RB_Diamonds.Text = "Diamonds"
        Me.RB_Diamonds.UseVisualStyleBackColor = True
        '
        'P_Weight
        '
        Me.P_Weight.Controls.Add(Me.T_SH_Weight)
        Me.P_Weight.Controls.Add(Me.T_Transfer_Gold_Weight)
        Me.P_Weight.Controls.Add(Me.Label1)
        Me.P_Weight.Controls.Add(Me.Label7)
        Me.P_Weight.Controls.Add(Me.Label4)
        Me.P_Weight.Controls.Add(Me.T_Safe_Weight)
        Me.P_Weight.Location = New System.Drawing.Point(164, 501)
        Me.P_Weight.Name = "P_Weight"
        Me.P_Weight.Size = New System.Drawing.Size(201, 218)
        Me.P_Weight.TabIndex = 1940
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.B_Cancel)
        Me.Panel2.Controls.Add(Me.B_Transfer)
        Me.Panel2.Location = New System.Drawing.Point(371, 501)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(201, 218)
        Me.Panel2.TabIndex = 1941
        '
        'DG_TEMP2
        '
        Me.DG_TEMP2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP2.Location = New System.Drawing.Point(846, 18)
        Me.DG_TEMP2.Name = "DG_TEMP2"
        Me.DG_TEMP2.Size = New System.Drawing.Size(39, 26)
        Me.DG_TEMP2.TabIndex = 1942
        Me.DG_TEMP2.Visible = False
        '
        'Frm_Operations_Sales_Action
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1271, 746)
        Me.Controls.Add(Me.DG_TEMP2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.P_Weight)
        Me.Controls.Add(Me.RB_Diamonds)
        Me.Controls.Add(Me.RB_Gold)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.P_Transfer)
        Me.Controls.Add(Me.B_CLOSE)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.B_Load_Details)
        Me.Controls.Add(Me.DTP_TO)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Operations_Sales_Action"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Sales Action"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Transfer.ResumeLayout(False)
        Me.P_Transfer.PerformLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Weight.ResumeLayout(False)
        Me.P_Weight.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.DG_TEMP2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents B_CLOSE As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents B_Load_Details As Button
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents T_Transfer_Gold_Weight As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Transfer_Qty_Gold As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents B_Transfer As Button
    Friend WithEvents P_Transfer As Panel
    Friend WithEvents T_Safe_Weight As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Safe_Qty As TextBox
    Friend WithEvents T_SH_Weight As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents T_SH_Qty As TextBox
    Friend WithEvents B_Cancel As Button
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents RB_Gold As RadioButton
    Friend WithEvents RB_Diamonds As RadioButton
    Friend WithEvents P_Weight As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents DG_TEMP2 As DataGridView
End Class
