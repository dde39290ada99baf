<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Accounts_Supplier_Payment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Accounts_Supplier_Payment))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.P_Cheque = New System.Windows.Forms.Panel()
        Me.DTP_Cash_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Bank = New System.Windows.Forms.ComboBox()
        Me.L_Cheque = New System.Windows.Forms.Label()
        Me.T_ChequeNum = New System.Windows.Forms.TextBox()
        Me.L_Bank = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.T_Total_USD = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.T_Account_USD = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_S_ID = New System.Windows.Forms.TextBox()
        Me.DG_PMT = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Amount_LBP = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_AMOUNT_usd = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RB_Cheque = New System.Windows.Forms.RadioButton()
        Me.RB_Cash = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_NAME = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Receipt_Number = New System.Windows.Forms.TextBox()
        Me.L_Balance_USD = New System.Windows.Forms.Label()
        Me.B_Save_Close = New System.Windows.Forms.Button()
        Me.T_Account_Gold = New System.Windows.Forms.TextBox()
        Me.L_Balance_Gold = New System.Windows.Forms.Label()
        Me.P_Gold = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Amount_Gold = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.RB_Gold = New System.Windows.Forms.RadioButton()
        Me.T_Total_Gold = New System.Windows.Forms.TextBox()
        Me.L_T_Gold = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RB_Cashier = New System.Windows.Forms.RadioButton()
        Me.RB_Safe = New System.Windows.Forms.RadioButton()
        Me.GB_Payment_Source = New System.Windows.Forms.GroupBox()
        Me.RB_Bank_Account = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RB_Gold_Cheque = New System.Windows.Forms.RadioButton()
        Me.RB_Gold_Cash = New System.Windows.Forms.RadioButton()
        Me.P_Barcode = New System.Windows.Forms.Panel()
        Me.L_Amount = New System.Windows.Forms.Label()
        Me.L_Source = New System.Windows.Forms.Label()
        Me.L_Reference = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Total_Cheque = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.P_Bank_Account = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CB_Account = New System.Windows.Forms.ComboBox()
        Me.P_Cheque.SuspendLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_PMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P1.SuspendLayout()
        Me.P_Gold.SuspendLayout()
        Me.GB_Payment_Source.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.P_Barcode.SuspendLayout()
        Me.P_Bank_Account.SuspendLayout()
        Me.SuspendLayout()
        '
        'P_Cheque
        '
        Me.P_Cheque.Controls.Add(Me.DTP_Cash_Date)
        Me.P_Cheque.Controls.Add(Me.Label4)
        Me.P_Cheque.Controls.Add(Me.CB_Bank)
        Me.P_Cheque.Controls.Add(Me.L_Cheque)
        Me.P_Cheque.Controls.Add(Me.T_ChequeNum)
        Me.P_Cheque.Controls.Add(Me.L_Bank)
        Me.P_Cheque.Location = New System.Drawing.Point(17, 402)
        Me.P_Cheque.Name = "P_Cheque"
        Me.P_Cheque.Size = New System.Drawing.Size(610, 73)
        Me.P_Cheque.TabIndex = 560
        Me.P_Cheque.Visible = False
        '
        'DTP_Cash_Date
        '
        Me.DTP_Cash_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Cash_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_Cash_Date.Location = New System.Drawing.Point(409, 31)
        Me.DTP_Cash_Date.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_Cash_Date.Name = "DTP_Cash_Date"
        Me.DTP_Cash_Date.Size = New System.Drawing.Size(181, 22)
        Me.DTP_Cash_Date.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(405, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 16)
        Me.Label4.TabIndex = 221
        Me.Label4.Text = "Cash Date"
        '
        'CB_Bank
        '
        Me.CB_Bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Bank.ForeColor = System.Drawing.Color.Black
        Me.CB_Bank.FormattingEnabled = True
        Me.CB_Bank.Location = New System.Drawing.Point(218, 29)
        Me.CB_Bank.Name = "CB_Bank"
        Me.CB_Bank.Size = New System.Drawing.Size(174, 24)
        Me.CB_Bank.TabIndex = 10
        '
        'L_Cheque
        '
        Me.L_Cheque.AutoSize = True
        Me.L_Cheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Cheque.ForeColor = System.Drawing.Color.Black
        Me.L_Cheque.Location = New System.Drawing.Point(17, 4)
        Me.L_Cheque.Name = "L_Cheque"
        Me.L_Cheque.Size = New System.Drawing.Size(106, 16)
        Me.L_Cheque.TabIndex = 219
        Me.L_Cheque.Text = "Cheque Number"
        '
        'T_ChequeNum
        '
        Me.T_ChequeNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ChequeNum.ForeColor = System.Drawing.Color.Black
        Me.T_ChequeNum.Location = New System.Drawing.Point(21, 31)
        Me.T_ChequeNum.Name = "T_ChequeNum"
        Me.T_ChequeNum.Size = New System.Drawing.Size(171, 22)
        Me.T_ChequeNum.TabIndex = 9
        '
        'L_Bank
        '
        Me.L_Bank.AutoSize = True
        Me.L_Bank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Bank.ForeColor = System.Drawing.Color.Black
        Me.L_Bank.Location = New System.Drawing.Point(214, 2)
        Me.L_Bank.Name = "L_Bank"
        Me.L_Bank.Size = New System.Drawing.Size(39, 16)
        Me.L_Bank.TabIndex = 220
        Me.L_Bank.Text = "Bank"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(19, 82)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 16)
        Me.Label2.TabIndex = 557
        Me.Label2.Text = "Entry Date"
        '
        'DTP_Entry_Date
        '
        Me.DTP_Entry_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(110, 80)
        Me.DTP_Entry_Date.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(132, 22)
        Me.DTP_Entry_Date.TabIndex = 556
        '
        'T_Total_USD
        '
        Me.T_Total_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Total_USD.Location = New System.Drawing.Point(37, 682)
        Me.T_Total_USD.Name = "T_Total_USD"
        Me.T_Total_USD.Size = New System.Drawing.Size(138, 22)
        Me.T_Total_USD.TabIndex = 554
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(67, 663)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 16)
        Me.Label17.TabIndex = 553
        Me.Label17.Text = "Total USD"
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(1009, 379)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.Size = New System.Drawing.Size(39, 24)
        Me.DG_TEMP.TabIndex = 549
        Me.DG_TEMP.Visible = False
        '
        'B_Add
        '
        Me.B_Add.BackgroundImage = CType(resources.GetObject("B_Add.BackgroundImage"), System.Drawing.Image)
        Me.B_Add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Add.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Add.FlatAppearance.BorderSize = 0
        Me.B_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Add.ForeColor = System.Drawing.Color.White
        Me.B_Add.Location = New System.Drawing.Point(743, 330)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(120, 43)
        Me.B_Add.TabIndex = 12
        Me.B_Add.Text = "Add"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'T_Account_USD
        '
        Me.T_Account_USD.BackColor = System.Drawing.Color.White
        Me.T_Account_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Account_USD.Location = New System.Drawing.Point(7, 34)
        Me.T_Account_USD.Name = "T_Account_USD"
        Me.T_Account_USD.Size = New System.Drawing.Size(143, 22)
        Me.T_Account_USD.TabIndex = 543
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(731, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 16)
        Me.Label10.TabIndex = 542
        Me.Label10.Text = "Supplier ID"
        '
        'T_S_ID
        '
        Me.T_S_ID.BackColor = System.Drawing.Color.White
        Me.T_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_ID.ForeColor = System.Drawing.Color.Black
        Me.T_S_ID.Location = New System.Drawing.Point(825, 49)
        Me.T_S_ID.Name = "T_S_ID"
        Me.T_S_ID.Size = New System.Drawing.Size(115, 22)
        Me.T_S_ID.TabIndex = 541
        '
        'DG_PMT
        '
        Me.DG_PMT.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_PMT.BackgroundColor = System.Drawing.Color.White
        Me.DG_PMT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_PMT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_PMT.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_PMT.Location = New System.Drawing.Point(12, 481)
        Me.DG_PMT.Name = "DG_PMT"
        Me.DG_PMT.RowHeadersVisible = False
        Me.DG_PMT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_PMT.Size = New System.Drawing.Size(873, 169)
        Me.DG_PMT.TabIndex = 530
        '
        'Column1
        '
        Me.Column1.HeaderText = "DELETE"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 49
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(1009, 349)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.Size = New System.Drawing.Size(39, 24)
        Me.DG_Drop.TabIndex = 540
        Me.DG_Drop.Visible = False
        '
        'P1
        '
        Me.P1.Controls.Add(Me.Label8)
        Me.P1.Controls.Add(Me.T_Amount_LBP)
        Me.P1.Controls.Add(Me.Label5)
        Me.P1.Controls.Add(Me.Label12)
        Me.P1.Controls.Add(Me.T_AMOUNT_usd)
        Me.P1.Controls.Add(Me.Label3)
        Me.P1.Location = New System.Drawing.Point(21, 313)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(411, 72)
        Me.P1.TabIndex = 539
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(305, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 16)
        Me.Label8.TabIndex = 350
        Me.Label8.Text = "LBP"
        '
        'T_Amount_LBP
        '
        Me.T_Amount_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Amount_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_Amount_LBP.Location = New System.Drawing.Point(253, 27)
        Me.T_Amount_LBP.Name = "T_Amount_LBP"
        Me.T_Amount_LBP.Size = New System.Drawing.Size(124, 22)
        Me.T_Amount_LBP.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(128, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 16)
        Me.Label5.TabIndex = 346
        Me.Label5.Text = "USD"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(363, -42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 24)
        Me.Label12.TabIndex = 345
        Me.Label12.Text = "Account"
        Me.Label12.Visible = False
        '
        'T_AMOUNT_usd
        '
        Me.T_AMOUNT_usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_AMOUNT_usd.ForeColor = System.Drawing.Color.Black
        Me.T_AMOUNT_usd.Location = New System.Drawing.Point(92, 28)
        Me.T_AMOUNT_usd.Name = "T_AMOUNT_usd"
        Me.T_AMOUNT_usd.Size = New System.Drawing.Size(124, 22)
        Me.T_AMOUNT_usd.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(9, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 16)
        Me.Label3.TabIndex = 214
        Me.Label3.Text = "Amount"
        '
        'RB_Cheque
        '
        Me.RB_Cheque.AutoSize = True
        Me.RB_Cheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Cheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Cheque.Location = New System.Drawing.Point(101, 60)
        Me.RB_Cheque.Name = "RB_Cheque"
        Me.RB_Cheque.Size = New System.Drawing.Size(79, 20)
        Me.RB_Cheque.TabIndex = 538
        Me.RB_Cheque.TabStop = True
        Me.RB_Cheque.Text = "Cheque"
        Me.RB_Cheque.UseVisualStyleBackColor = True
        '
        'RB_Cash
        '
        Me.RB_Cash.AutoSize = True
        Me.RB_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Cash.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Cash.Location = New System.Drawing.Point(101, 19)
        Me.RB_Cash.Name = "RB_Cash"
        Me.RB_Cash.Size = New System.Drawing.Size(61, 20)
        Me.RB_Cash.TabIndex = 537
        Me.RB_Cash.TabStop = True
        Me.RB_Cash.Text = "Cash"
        Me.RB_Cash.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(731, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 16)
        Me.Label7.TabIndex = 536
        Me.Label7.Text = "Name :"
        '
        'T_NAME
        '
        Me.T_NAME.BackColor = System.Drawing.Color.White
        Me.T_NAME.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_NAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_NAME.ForeColor = System.Drawing.Color.Black
        Me.T_NAME.Location = New System.Drawing.Point(825, 85)
        Me.T_NAME.Margin = New System.Windows.Forms.Padding(4)
        Me.T_NAME.Name = "T_NAME"
        Me.T_NAME.Size = New System.Drawing.Size(270, 22)
        Me.T_NAME.TabIndex = 535
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(731, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 16)
        Me.Label6.TabIndex = 534
        Me.Label6.Text = "Payment #"
        '
        'T_Receipt_Number
        '
        Me.T_Receipt_Number.BackColor = System.Drawing.Color.White
        Me.T_Receipt_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Receipt_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Receipt_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Receipt_Number.Location = New System.Drawing.Point(825, 13)
        Me.T_Receipt_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Receipt_Number.Name = "T_Receipt_Number"
        Me.T_Receipt_Number.Size = New System.Drawing.Size(115, 22)
        Me.T_Receipt_Number.TabIndex = 533
        '
        'L_Balance_USD
        '
        Me.L_Balance_USD.AutoSize = True
        Me.L_Balance_USD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Balance_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance_USD.ForeColor = System.Drawing.Color.Black
        Me.L_Balance_USD.Location = New System.Drawing.Point(9, 10)
        Me.L_Balance_USD.Name = "L_Balance_USD"
        Me.L_Balance_USD.Size = New System.Drawing.Size(141, 18)
        Me.L_Balance_USD.TabIndex = 532
        Me.L_Balance_USD.Text = "ACCOUNT BALANCE"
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
        Me.B_Save_Close.Location = New System.Drawing.Point(638, 672)
        Me.B_Save_Close.Name = "B_Save_Close"
        Me.B_Save_Close.Size = New System.Drawing.Size(150, 43)
        Me.B_Save_Close.TabIndex = 13
        Me.B_Save_Close.Text = "Save && Print"
        Me.B_Save_Close.UseVisualStyleBackColor = True
        '
        'T_Account_Gold
        '
        Me.T_Account_Gold.BackColor = System.Drawing.Color.White
        Me.T_Account_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Account_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Account_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Account_Gold.Location = New System.Drawing.Point(181, 34)
        Me.T_Account_Gold.Name = "T_Account_Gold"
        Me.T_Account_Gold.Size = New System.Drawing.Size(160, 22)
        Me.T_Account_Gold.TabIndex = 564
        '
        'L_Balance_Gold
        '
        Me.L_Balance_Gold.AutoSize = True
        Me.L_Balance_Gold.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Balance_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Balance_Gold.ForeColor = System.Drawing.Color.Black
        Me.L_Balance_Gold.Location = New System.Drawing.Point(172, 10)
        Me.L_Balance_Gold.Name = "L_Balance_Gold"
        Me.L_Balance_Gold.Size = New System.Drawing.Size(173, 18)
        Me.L_Balance_Gold.TabIndex = 563
        Me.L_Balance_Gold.Text = "ACCOUNT BALANCE Gold"
        '
        'P_Gold
        '
        Me.P_Gold.Controls.Add(Me.Label13)
        Me.P_Gold.Controls.Add(Me.Label14)
        Me.P_Gold.Controls.Add(Me.T_Amount_Gold)
        Me.P_Gold.Controls.Add(Me.Label15)
        Me.P_Gold.Location = New System.Drawing.Point(458, 313)
        Me.P_Gold.Name = "P_Gold"
        Me.P_Gold.Size = New System.Drawing.Size(255, 72)
        Me.P_Gold.TabIndex = 534
        Me.P_Gold.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(128, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 16)
        Me.Label13.TabIndex = 346
        Me.Label13.Text = "GOLD"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(363, -42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(87, 24)
        Me.Label14.TabIndex = 345
        Me.Label14.Text = "Account"
        Me.Label14.Visible = False
        '
        'T_Amount_Gold
        '
        Me.T_Amount_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Amount_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Amount_Gold.Location = New System.Drawing.Point(92, 28)
        Me.T_Amount_Gold.Name = "T_Amount_Gold"
        Me.T_Amount_Gold.Size = New System.Drawing.Size(124, 22)
        Me.T_Amount_Gold.TabIndex = 8
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(14, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 214
        Me.Label15.Text = "Amount (g)"
        '
        'RB_Gold
        '
        Me.RB_Gold.AutoSize = True
        Me.RB_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Gold.Location = New System.Drawing.Point(231, 38)
        Me.RB_Gold.Name = "RB_Gold"
        Me.RB_Gold.Size = New System.Drawing.Size(164, 20)
        Me.RB_Gold.TabIndex = 535
        Me.RB_Gold.TabStop = True
        Me.RB_Gold.Text = "Gold Account - Gold"
        Me.RB_Gold.UseVisualStyleBackColor = True
        '
        'T_Total_Gold
        '
        Me.T_Total_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Gold.Location = New System.Drawing.Point(400, 682)
        Me.T_Total_Gold.Name = "T_Total_Gold"
        Me.T_Total_Gold.Size = New System.Drawing.Size(138, 22)
        Me.T_Total_Gold.TabIndex = 566
        '
        'L_T_Gold
        '
        Me.L_T_Gold.AutoSize = True
        Me.L_T_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_T_Gold.ForeColor = System.Drawing.Color.Black
        Me.L_T_Gold.Location = New System.Drawing.Point(429, 663)
        Me.L_T_Gold.Name = "L_T_Gold"
        Me.L_T_Gold.Size = New System.Drawing.Size(71, 16)
        Me.L_T_Gold.TabIndex = 565
        Me.L_T_Gold.Text = "Total Gold"
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(853, 656)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(169, 68)
        Me.Button1.TabIndex = 14
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RB_Cashier
        '
        Me.RB_Cashier.AutoSize = True
        Me.RB_Cashier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RB_Cashier.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Cashier.Location = New System.Drawing.Point(75, 48)
        Me.RB_Cashier.Name = "RB_Cashier"
        Me.RB_Cashier.Size = New System.Drawing.Size(149, 20)
        Me.RB_Cashier.TabIndex = 347
        Me.RB_Cashier.TabStop = True
        Me.RB_Cashier.Text = "Pay From Cashier"
        Me.RB_Cashier.UseVisualStyleBackColor = True
        '
        'RB_Safe
        '
        Me.RB_Safe.AutoSize = True
        Me.RB_Safe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RB_Safe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Safe.Location = New System.Drawing.Point(75, 19)
        Me.RB_Safe.Name = "RB_Safe"
        Me.RB_Safe.Size = New System.Drawing.Size(128, 20)
        Me.RB_Safe.TabIndex = 346
        Me.RB_Safe.TabStop = True
        Me.RB_Safe.Text = "Pay From Safe"
        Me.RB_Safe.UseVisualStyleBackColor = True
        '
        'GB_Payment_Source
        '
        Me.GB_Payment_Source.Controls.Add(Me.RB_Bank_Account)
        Me.GB_Payment_Source.Controls.Add(Me.RB_Cashier)
        Me.GB_Payment_Source.Controls.Add(Me.RB_Safe)
        Me.GB_Payment_Source.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GB_Payment_Source.Location = New System.Drawing.Point(17, 109)
        Me.GB_Payment_Source.Name = "GB_Payment_Source"
        Me.GB_Payment_Source.Size = New System.Drawing.Size(272, 106)
        Me.GB_Payment_Source.TabIndex = 1891
        Me.GB_Payment_Source.TabStop = False
        Me.GB_Payment_Source.Text = "Payment Source"
        '
        'RB_Bank_Account
        '
        Me.RB_Bank_Account.AutoSize = True
        Me.RB_Bank_Account.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RB_Bank_Account.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Bank_Account.Location = New System.Drawing.Point(75, 78)
        Me.RB_Bank_Account.Name = "RB_Bank_Account"
        Me.RB_Bank_Account.Size = New System.Drawing.Size(190, 20)
        Me.RB_Bank_Account.TabIndex = 349
        Me.RB_Bank_Account.TabStop = True
        Me.RB_Bank_Account.Text = "Pay From Bank Account"
        Me.RB_Bank_Account.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB_Gold_Cheque)
        Me.GroupBox1.Controls.Add(Me.RB_Gold_Cash)
        Me.GroupBox1.Controls.Add(Me.RB_Gold)
        Me.GroupBox1.Controls.Add(Me.RB_Cash)
        Me.GroupBox1.Controls.Add(Me.RB_Cheque)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.Location = New System.Drawing.Point(17, 221)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(659, 86)
        Me.GroupBox1.TabIndex = 1892
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Payment Method"
        '
        'RB_Gold_Cheque
        '
        Me.RB_Gold_Cheque.AutoSize = True
        Me.RB_Gold_Cheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold_Cheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Gold_Cheque.Location = New System.Drawing.Point(410, 60)
        Me.RB_Gold_Cheque.Name = "RB_Gold_Cheque"
        Me.RB_Gold_Cheque.Size = New System.Drawing.Size(184, 20)
        Me.RB_Gold_Cheque.TabIndex = 540
        Me.RB_Gold_Cheque.TabStop = True
        Me.RB_Gold_Cheque.Text = "Gold Account - Cheque"
        Me.RB_Gold_Cheque.UseVisualStyleBackColor = True
        '
        'RB_Gold_Cash
        '
        Me.RB_Gold_Cash.AutoSize = True
        Me.RB_Gold_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_Gold_Cash.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Gold_Cash.Location = New System.Drawing.Point(410, 19)
        Me.RB_Gold_Cash.Name = "RB_Gold_Cash"
        Me.RB_Gold_Cash.Size = New System.Drawing.Size(166, 20)
        Me.RB_Gold_Cash.TabIndex = 539
        Me.RB_Gold_Cash.TabStop = True
        Me.RB_Gold_Cash.Text = "Gold Account - Cash"
        Me.RB_Gold_Cash.UseVisualStyleBackColor = True
        '
        'P_Barcode
        '
        Me.P_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Barcode.Controls.Add(Me.L_Amount)
        Me.P_Barcode.Controls.Add(Me.L_Source)
        Me.P_Barcode.Controls.Add(Me.L_Reference)
        Me.P_Barcode.Controls.Add(Me.Label1)
        Me.P_Barcode.Location = New System.Drawing.Point(365, 8)
        Me.P_Barcode.Name = "P_Barcode"
        Me.P_Barcode.Size = New System.Drawing.Size(360, 101)
        Me.P_Barcode.TabIndex = 1921
        Me.P_Barcode.Visible = False
        '
        'L_Amount
        '
        Me.L_Amount.AutoSize = True
        Me.L_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Amount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_Amount.Location = New System.Drawing.Point(13, 68)
        Me.L_Amount.Name = "L_Amount"
        Me.L_Amount.Size = New System.Drawing.Size(91, 25)
        Me.L_Amount.TabIndex = 350
        Me.L_Amount.Text = "Amount"
        '
        'L_Source
        '
        Me.L_Source.AutoSize = True
        Me.L_Source.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Source.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_Source.Location = New System.Drawing.Point(13, 5)
        Me.L_Source.Name = "L_Source"
        Me.L_Source.Size = New System.Drawing.Size(86, 25)
        Me.L_Source.TabIndex = 349
        Me.L_Source.Text = "Source"
        '
        'L_Reference
        '
        Me.L_Reference.AutoSize = True
        Me.L_Reference.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Reference.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.L_Reference.Location = New System.Drawing.Point(13, 36)
        Me.L_Reference.Name = "L_Reference"
        Me.L_Reference.Size = New System.Drawing.Size(214, 25)
        Me.L_Reference.TabIndex = 348
        Me.L_Reference.Text = "Reference_Number"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(363, -42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 24)
        Me.Label1.TabIndex = 345
        Me.Label1.Text = "Account"
        Me.Label1.Visible = False
        '
        'T_Total_Cheque
        '
        Me.T_Total_Cheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Total_Cheque.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cheque.Location = New System.Drawing.Point(215, 682)
        Me.T_Total_Cheque.Name = "T_Total_Cheque"
        Me.T_Total_Cheque.Size = New System.Drawing.Size(138, 22)
        Me.T_Total_Cheque.TabIndex = 1923
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(230, 663)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.TabIndex = 1922
        Me.Label9.Text = "Total Cheques"
        '
        'P_Bank_Account
        '
        Me.P_Bank_Account.Controls.Add(Me.Label11)
        Me.P_Bank_Account.Controls.Add(Me.Label16)
        Me.P_Bank_Account.Controls.Add(Me.CB_Account)
        Me.P_Bank_Account.Location = New System.Drawing.Point(295, 139)
        Me.P_Bank_Account.Name = "P_Bank_Account"
        Me.P_Bank_Account.Size = New System.Drawing.Size(319, 76)
        Me.P_Bank_Account.TabIndex = 1924
        Me.P_Bank_Account.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(363, -42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(87, 24)
        Me.Label11.TabIndex = 345
        Me.Label11.Text = "Account"
        Me.Label11.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(38, 7)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 16)
        Me.Label16.TabIndex = 1942
        Me.Label16.Text = "Bank Account"
        '
        'CB_Account
        '
        Me.CB_Account.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Account.ForeColor = System.Drawing.Color.Black
        Me.CB_Account.FormattingEnabled = True
        Me.CB_Account.Location = New System.Drawing.Point(41, 26)
        Me.CB_Account.Name = "CB_Account"
        Me.CB_Account.Size = New System.Drawing.Size(249, 24)
        Me.CB_Account.TabIndex = 5
        '
        'Frm_Accounts_Supplier_Payment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1195, 742)
        Me.Controls.Add(Me.P_Bank_Account)
        Me.Controls.Add(Me.T_Total_Cheque)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.P_Barcode)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GB_Payment_Source)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T_Total_Gold)
        Me.Controls.Add(Me.L_T_Gold)
        Me.Controls.Add(Me.P_Gold)
        Me.Controls.Add(Me.T_Account_Gold)
        Me.Controls.Add(Me.L_Balance_Gold)
        Me.Controls.Add(Me.P_Cheque)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Controls.Add(Me.T_Total_USD)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.T_Account_USD)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_S_ID)
        Me.Controls.Add(Me.DG_PMT)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_NAME)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Receipt_Number)
        Me.Controls.Add(Me.L_Balance_USD)
        Me.Controls.Add(Me.B_Save_Close)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Accounts_Supplier_Payment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounts Supplier Payment"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Cheque.ResumeLayout(False)
        Me.P_Cheque.PerformLayout()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_PMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P1.ResumeLayout(False)
        Me.P1.PerformLayout()
        Me.P_Gold.ResumeLayout(False)
        Me.P_Gold.PerformLayout()
        Me.GB_Payment_Source.ResumeLayout(False)
        Me.GB_Payment_Source.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.P_Barcode.ResumeLayout(False)
        Me.P_Barcode.PerformLayout()
        Me.P_Bank_Account.ResumeLayout(False)
        Me.P_Bank_Account.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents P_Cheque As System.Windows.Forms.Panel
    Friend WithEvents DTP_Cash_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CB_Bank As System.Windows.Forms.ComboBox
    Friend WithEvents L_Cheque As System.Windows.Forms.Label
    Friend WithEvents T_ChequeNum As System.Windows.Forms.TextBox
    Friend WithEvents L_Bank As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DTP_Entry_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents T_Total_USD As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents DG_TEMP As System.Windows.Forms.DataGridView
    Friend WithEvents B_Add As System.Windows.Forms.Button
    Friend WithEvents T_Account_USD As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents T_S_ID As System.Windows.Forms.TextBox
    Friend WithEvents DG_PMT As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents DG_Drop As System.Windows.Forms.DataGridView
    Friend WithEvents P1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents T_AMOUNT_usd As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RB_Cheque As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Cash As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents T_NAME As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents T_Receipt_Number As System.Windows.Forms.TextBox
    Friend WithEvents L_Balance_USD As System.Windows.Forms.Label
    Friend WithEvents B_Save_Close As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents T_Amount_LBP As System.Windows.Forms.TextBox
    Friend WithEvents T_Account_Gold As System.Windows.Forms.TextBox
    Friend WithEvents L_Balance_Gold As System.Windows.Forms.Label
    Friend WithEvents RB_Gold As System.Windows.Forms.RadioButton
    Friend WithEvents P_Gold As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents T_Amount_Gold As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Gold As System.Windows.Forms.TextBox
    Friend WithEvents L_T_Gold As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents RB_Cashier As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Safe As System.Windows.Forms.RadioButton
    Friend WithEvents GB_Payment_Source As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RB_Gold_Cheque As System.Windows.Forms.RadioButton
    Friend WithEvents RB_Gold_Cash As System.Windows.Forms.RadioButton
    Friend WithEvents P_Barcode As System.Windows.Forms.Panel
    Friend WithEvents L_Amount As System.Windows.Forms.Label
    Friend WithEvents L_Source As System.Windows.Forms.Label
    Friend WithEvents L_Reference As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_Total_Cheque As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RB_Bank_Account As System.Windows.Forms.RadioButton
    Friend WithEvents P_Bank_Account As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CB_Account As System.Windows.Forms.ComboBox
End Class
