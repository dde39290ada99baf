<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Clients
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Clients))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RB_Qty_All = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Less_Zero = New System.Windows.Forms.RadioButton()
        Me.RB_QTY_Greater_Zero = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_LookUp = New System.Windows.Forms.TextBox()
        Me.B_Print_Report = New System.Windows.Forms.Button()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Total_Clients = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DTP_Last_Transaction = New System.Windows.Forms.DateTimePicker()
        Me.CB_Last_Transaction_All = New System.Windows.Forms.CheckBox()
        Me.CB_Last_Transaction_Less = New System.Windows.Forms.CheckBox()
        Me.CB_Balance = New System.Windows.Forms.CheckBox()
        Me.CB_SMS_Client_Name = New System.Windows.Forms.CheckBox()
        Me.RB_SMS1 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_SMS_Body = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Count = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_Sender_ID = New System.Windows.Forms.ComboBox()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'B_Search
        '
        Me.B_Search.BackgroundImage = CType(resources.GetObject("B_Search.BackgroundImage"), System.Drawing.Image)
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(809, 42)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(132, 60)
        Me.B_Search.TabIndex = 255
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RB_Qty_All)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Less_Zero)
        Me.GroupBox2.Controls.Add(Me.RB_QTY_Greater_Zero)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(187, 92)
        Me.GroupBox2.TabIndex = 269
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Account Balance"
        '
        'RB_Qty_All
        '
        Me.RB_Qty_All.AutoSize = True
        Me.RB_Qty_All.Checked = True
        Me.RB_Qty_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Qty_All.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Qty_All.Location = New System.Drawing.Point(128, 66)
        Me.RB_Qty_All.Name = "RB_Qty_All"
        Me.RB_Qty_All.Size = New System.Drawing.Size(44, 20)
        Me.RB_Qty_All.TabIndex = 262
        Me.RB_Qty_All.TabStop = True
        Me.RB_Qty_All.Text = "All"
        Me.RB_Qty_All.UseVisualStyleBackColor = True
        '
        'RB_QTY_Less_Zero
        '
        Me.RB_QTY_Less_Zero.AutoSize = True
        Me.RB_QTY_Less_Zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Less_Zero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_QTY_Less_Zero.Location = New System.Drawing.Point(128, 40)
        Me.RB_QTY_Less_Zero.Name = "RB_QTY_Less_Zero"
        Me.RB_QTY_Less_Zero.Size = New System.Drawing.Size(46, 20)
        Me.RB_QTY_Less_Zero.TabIndex = 261
        Me.RB_QTY_Less_Zero.Text = "< 0"
        Me.RB_QTY_Less_Zero.UseVisualStyleBackColor = True
        '
        'RB_QTY_Greater_Zero
        '
        Me.RB_QTY_Greater_Zero.AutoSize = True
        Me.RB_QTY_Greater_Zero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_QTY_Greater_Zero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_QTY_Greater_Zero.Location = New System.Drawing.Point(128, 14)
        Me.RB_QTY_Greater_Zero.Name = "RB_QTY_Greater_Zero"
        Me.RB_QTY_Greater_Zero.Size = New System.Drawing.Size(46, 20)
        Me.RB_QTY_Greater_Zero.TabIndex = 260
        Me.RB_QTY_Greater_Zero.Text = "> 0"
        Me.RB_QTY_Greater_Zero.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(331, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(77, 16)
        Me.Label15.TabIndex = 271
        Me.Label15.Text = "Search Box"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_LookUp
        '
        Me.T_LookUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_LookUp.ForeColor = System.Drawing.Color.Black
        Me.T_LookUp.Location = New System.Drawing.Point(236, 52)
        Me.T_LookUp.Name = "T_LookUp"
        Me.T_LookUp.Size = New System.Drawing.Size(296, 22)
        Me.T_LookUp.TabIndex = 270
        '
        'B_Print_Report
        '
        Me.B_Print_Report.BackgroundImage = CType(resources.GetObject("B_Print_Report.BackgroundImage"), System.Drawing.Image)
        Me.B_Print_Report.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print_Report.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Print_Report.FlatAppearance.BorderSize = 0
        Me.B_Print_Report.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Report.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.B_Print_Report.ForeColor = System.Drawing.Color.White
        Me.B_Print_Report.Location = New System.Drawing.Point(22, 571)
        Me.B_Print_Report.Name = "B_Print_Report"
        Me.B_Print_Report.Size = New System.Drawing.Size(142, 53)
        Me.B_Print_Report.TabIndex = 272
        Me.B_Print_Report.Text = "Print Report"
        Me.B_Print_Report.UseVisualStyleBackColor = True
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(329, 583)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(58, 16)
        Me.L_CASH.TabIndex = 388
        Me.L_CASH.Text = "TOTAL  "
        '
        'T_Total
        '
        Me.T_Total.BackColor = System.Drawing.Color.White
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.HideSelection = False
        Me.T_Total.Location = New System.Drawing.Point(405, 583)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(216, 15)
        Me.T_Total.TabIndex = 387
        Me.T_Total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.DG.Location = New System.Drawing.Point(12, 157)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = False
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(929, 371)
        Me.DG.TabIndex = 599
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(329, 617)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 601
        Me.Label1.Text = "Total Clients"
        '
        'T_Total_Clients
        '
        Me.T_Total_Clients.BackColor = System.Drawing.Color.White
        Me.T_Total_Clients.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Total_Clients.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Clients.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Clients.HideSelection = False
        Me.T_Total_Clients.Location = New System.Drawing.Point(417, 618)
        Me.T_Total_Clients.Name = "T_Total_Clients"
        Me.T_Total_Clients.Size = New System.Drawing.Size(216, 15)
        Me.T_Total_Clients.TabIndex = 602
        Me.T_Total_Clients.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(861, 583)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(169, 68)
        Me.Button1.TabIndex = 1891
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DTP_Last_Transaction)
        Me.GroupBox1.Controls.Add(Me.CB_Last_Transaction_All)
        Me.GroupBox1.Controls.Add(Me.CB_Last_Transaction_Less)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(554, 12)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(218, 113)
        Me.GroupBox1.TabIndex = 1892
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Last Transaction"
        '
        'DTP_Last_Transaction
        '
        Me.DTP_Last_Transaction.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_Last_Transaction.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_Last_Transaction.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Last_Transaction.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Last_Transaction.Location = New System.Drawing.Point(64, 56)
        Me.DTP_Last_Transaction.Margin = New System.Windows.Forms.Padding(5)
        Me.DTP_Last_Transaction.Name = "DTP_Last_Transaction"
        Me.DTP_Last_Transaction.Size = New System.Drawing.Size(135, 22)
        Me.DTP_Last_Transaction.TabIndex = 1826
        '
        'CB_Last_Transaction_All
        '
        Me.CB_Last_Transaction_All.AutoSize = True
        Me.CB_Last_Transaction_All.Checked = True
        Me.CB_Last_Transaction_All.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CB_Last_Transaction_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Last_Transaction_All.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CB_Last_Transaction_All.Location = New System.Drawing.Point(7, 25)
        Me.CB_Last_Transaction_All.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Last_Transaction_All.Name = "CB_Last_Transaction_All"
        Me.CB_Last_Transaction_All.Size = New System.Drawing.Size(90, 20)
        Me.CB_Last_Transaction_All.TabIndex = 255
        Me.CB_Last_Transaction_All.Text = "All Dates"
        Me.CB_Last_Transaction_All.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Last_Transaction_All.UseVisualStyleBackColor = True
        '
        'CB_Last_Transaction_Less
        '
        Me.CB_Last_Transaction_Less.AutoSize = True
        Me.CB_Last_Transaction_Less.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Last_Transaction_Less.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CB_Last_Transaction_Less.Location = New System.Drawing.Point(7, 60)
        Me.CB_Last_Transaction_Less.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Last_Transaction_Less.Name = "CB_Last_Transaction_Less"
        Me.CB_Last_Transaction_Less.Size = New System.Drawing.Size(35, 20)
        Me.CB_Last_Transaction_Less.TabIndex = 254
        Me.CB_Last_Transaction_Less.Text = "<"
        Me.CB_Last_Transaction_Less.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CB_Last_Transaction_Less.UseVisualStyleBackColor = True
        '
        'CB_Balance
        '
        Me.CB_Balance.AutoSize = True
        Me.CB_Balance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Balance.ForeColor = System.Drawing.Color.Firebrick
        Me.CB_Balance.Location = New System.Drawing.Point(1188, 123)
        Me.CB_Balance.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_Balance.Name = "CB_Balance"
        Me.CB_Balance.Size = New System.Drawing.Size(92, 23)
        Me.CB_Balance.TabIndex = 1895
        Me.CB_Balance.Text = "Balance"
        Me.CB_Balance.UseVisualStyleBackColor = True
        '
        'CB_SMS_Client_Name
        '
        Me.CB_SMS_Client_Name.AutoSize = True
        Me.CB_SMS_Client_Name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_SMS_Client_Name.ForeColor = System.Drawing.Color.Firebrick
        Me.CB_SMS_Client_Name.Location = New System.Drawing.Point(1036, 123)
        Me.CB_SMS_Client_Name.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CB_SMS_Client_Name.Name = "CB_SMS_Client_Name"
        Me.CB_SMS_Client_Name.Size = New System.Drawing.Size(128, 23)
        Me.CB_SMS_Client_Name.TabIndex = 1894
        Me.CB_SMS_Client_Name.Text = "Client Name"
        Me.CB_SMS_Client_Name.UseVisualStyleBackColor = True
        '
        'RB_SMS1
        '
        Me.RB_SMS1.AutoSize = True
        Me.RB_SMS1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_SMS1.ForeColor = System.Drawing.Color.Firebrick
        Me.RB_SMS1.Location = New System.Drawing.Point(1036, 72)
        Me.RB_SMS1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RB_SMS1.Name = "RB_SMS1"
        Me.RB_SMS1.Size = New System.Drawing.Size(144, 23)
        Me.RB_SMS1.TabIndex = 1893
        Me.RB_SMS1.TabStop = True
        Me.RB_SMS1.Text = "SMS Template"
        Me.RB_SMS1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(970, 239)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 1897
        Me.Label3.Text = "SMS Body"
        '
        'T_SMS_Body
        '
        Me.T_SMS_Body.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SMS_Body.ForeColor = System.Drawing.Color.Black
        Me.T_SMS_Body.Location = New System.Drawing.Point(974, 264)
        Me.T_SMS_Body.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_SMS_Body.Multiline = True
        Me.T_SMS_Body.Name = "T_SMS_Body"
        Me.T_SMS_Body.Size = New System.Drawing.Size(306, 120)
        Me.T_SMS_Body.TabIndex = 1896
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(990, 409)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 20)
        Me.Label4.TabIndex = 1899
        Me.Label4.Text = "Word Count"
        '
        'T_Count
        '
        Me.T_Count.Location = New System.Drawing.Point(1114, 410)
        Me.T_Count.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.T_Count.Name = "T_Count"
        Me.T_Count.Size = New System.Drawing.Size(116, 20)
        Me.T_Count.TabIndex = 1898
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(1055, 478)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(164, 59)
        Me.Button3.TabIndex = 1900
        Me.Button3.Text = "Send SMS"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(971, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 16)
        Me.Label5.TabIndex = 1901
        Me.Label5.Text = "Sender ID"
        '
        'CB_Sender_ID
        '
        Me.CB_Sender_ID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Sender_ID.ForeColor = System.Drawing.Color.Black
        Me.CB_Sender_ID.FormattingEnabled = True
        Me.CB_Sender_ID.Location = New System.Drawing.Point(974, 196)
        Me.CB_Sender_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Sender_ID.Name = "CB_Sender_ID"
        Me.CB_Sender_ID.Size = New System.Drawing.Size(255, 24)
        Me.CB_Sender_ID.TabIndex = 1902
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(983, 468)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.Size = New System.Drawing.Size(47, 30)
        Me.DG_TEMP.TabIndex = 1947
        Me.DG_TEMP.Visible = False
        '
        'Frm_Reports_Clients
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1317, 732)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.CB_Sender_ID)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Count)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_SMS_Body)
        Me.Controls.Add(Me.CB_Balance)
        Me.Controls.Add(Me.CB_SMS_Client_Name)
        Me.Controls.Add(Me.RB_SMS1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T_Total_Clients)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.L_CASH)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.B_Print_Report)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.T_LookUp)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.B_Search)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Reports_Clients"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report -> Clients"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents B_Search As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents T_LookUp As System.Windows.Forms.TextBox
    Friend WithEvents B_Print_Report As System.Windows.Forms.Button
    Friend WithEvents L_CASH As System.Windows.Forms.Label
    Friend WithEvents T_Total As System.Windows.Forms.TextBox
    Friend WithEvents DG As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Clients As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RB_Qty_All As System.Windows.Forms.RadioButton
    Friend WithEvents RB_QTY_Less_Zero As System.Windows.Forms.RadioButton
    Friend WithEvents RB_QTY_Greater_Zero As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DTP_Last_Transaction As System.Windows.Forms.DateTimePicker
    Friend WithEvents CB_Last_Transaction_All As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Last_Transaction_Less As System.Windows.Forms.CheckBox
    Friend WithEvents CB_Balance As System.Windows.Forms.CheckBox
    Friend WithEvents CB_SMS_Client_Name As System.Windows.Forms.CheckBox
    Friend WithEvents RB_SMS1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_SMS_Body As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents T_Count As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CB_Sender_ID As System.Windows.Forms.ComboBox
    Friend WithEvents DG_TEMP As System.Windows.Forms.DataGridView
End Class
