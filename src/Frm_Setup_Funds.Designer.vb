<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Setup_Funds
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Funds))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TC_Funds = New System.Windows.Forms.TabControl()
        Me.TP_Summary = New System.Windows.Forms.TabPage()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Cashier_Cheque_Balance = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Cashier_Balance_USD = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_995 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Safe_Cheque_Balance = New System.Windows.Forms.TextBox()
        Me.T_Safe_Gold_Balance_24K = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_14K = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_21K = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Safe_Gold_Balance_18K = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Safe_Usd_Balance = New System.Windows.Forms.TextBox()
        Me.TP_Transfers = New System.Windows.Forms.TabPage()
        Me.RB_Cashier_Safe_Cheque = New System.Windows.Forms.RadioButton()
        Me.RB_Safe_Cashier_Cheque = New System.Windows.Forms.RadioButton()
        Me.T_Notes_Transfer = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.B_Back = New System.Windows.Forms.Button()
        Me.RB_Cashier_Safe_USD = New System.Windows.Forms.RadioButton()
        Me.RB_Safe_Cashier_USD = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Transfer_Amount = New System.Windows.Forms.TextBox()
        Me.B_Transfer = New System.Windows.Forms.Button()
        Me.TP_Adjustment = New System.Windows.Forms.TabPage()
        Me.RB_CR_Cheque = New System.Windows.Forms.RadioButton()
        Me.RB_DR_Cheque = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CB_Stock_Type = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RB_CR_Gold = New System.Windows.Forms.RadioButton()
        Me.RB_DR_Gold = New System.Windows.Forms.RadioButton()
        Me.T_Notes_Adjustment = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RB_CR_USD = New System.Windows.Forms.RadioButton()
        Me.RB_DR_USD = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Adjustment_Amount = New System.Windows.Forms.TextBox()
        Me.B_Submit_Adjustment = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TP_Cheques_Bank = New System.Windows.Forms.TabPage()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_CA_Transfer_Notes = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_CA_Transfer_Amount = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.RB_CA_Cashier = New System.Windows.Forms.RadioButton()
        Me.RB_CA_Safe = New System.Windows.Forms.RadioButton()
        Me.T_CA_Cashier_Balance = New System.Windows.Forms.TextBox()
        Me.T_CA_Safe_Balance = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CB_Account = New System.Windows.Forms.ComboBox()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.TC_Funds.SuspendLayout()
        Me.TP_Summary.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TP_Transfers.SuspendLayout()
        Me.TP_Adjustment.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TP_Cheques_Bank.SuspendLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TC_Funds
        '
        Me.TC_Funds.Controls.Add(Me.TP_Summary)
        Me.TC_Funds.Controls.Add(Me.TP_Transfers)
        Me.TC_Funds.Controls.Add(Me.TP_Adjustment)
        Me.TC_Funds.Controls.Add(Me.TP_Cheques_Bank)
        Me.TC_Funds.Location = New System.Drawing.Point(8, 6)
        Me.TC_Funds.Name = "TC_Funds"
        Me.TC_Funds.SelectedIndex = 0
        Me.TC_Funds.Size = New System.Drawing.Size(1145, 702)
        Me.TC_Funds.TabIndex = 1
        '
        'TP_Summary
        '
        Me.TP_Summary.Controls.Add(Me.Label24)
        Me.TP_Summary.Controls.Add(Me.Button8)
        Me.TP_Summary.Controls.Add(Me.Label19)
        Me.TP_Summary.Controls.Add(Me.Button6)
        Me.TP_Summary.Controls.Add(Me.Label4)
        Me.TP_Summary.Controls.Add(Me.Button3)
        Me.TP_Summary.Controls.Add(Me.Label3)
        Me.TP_Summary.Controls.Add(Me.Button2)
        Me.TP_Summary.Controls.Add(Me.Button1)
        Me.TP_Summary.Controls.Add(Me.GroupBox2)
        Me.TP_Summary.Controls.Add(Me.GroupBox1)
        Me.TP_Summary.Location = New System.Drawing.Point(4, 22)
        Me.TP_Summary.Name = "TP_Summary"
        Me.TP_Summary.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Summary.Size = New System.Drawing.Size(1137, 676)
        Me.TP_Summary.TabIndex = 0
        Me.TP_Summary.Text = "Funds Summary"
        Me.TP_Summary.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(841, 522)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(146, 16)
        Me.Label24.TabIndex = 1897
        Me.Label24.Text = "Transfer Cash To Bank"
        '
        'Button8
        '
        Me.Button8.BackgroundImage = CType(resources.GetObject("Button8.BackgroundImage"), System.Drawing.Image)
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.Black
        Me.Button8.Location = New System.Drawing.Point(993, 498)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(99, 58)
        Me.Button8.TabIndex = 1898
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button8.UseCompatibleTextRendering = True
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(828, 412)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(169, 16)
        Me.Label19.TabIndex = 1895
        Me.Label19.Text = "Transfer Cheques To Bank"
        '
        'Button6
        '
        Me.Button6.BackgroundImage = CType(resources.GetObject("Button6.BackgroundImage"), System.Drawing.Image)
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(993, 390)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(99, 58)
        Me.Button6.TabIndex = 1896
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button6.UseCompatibleTextRendering = True
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(835, 308)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(165, 16)
        Me.Label4.TabIndex = 1893
        Me.Label4.Text = "Safe Balance Adjustments"
        '
        'Button3
        '
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(993, 287)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(99, 58)
        Me.Button3.TabIndex = 1894
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseCompatibleTextRendering = True
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(828, 205)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 16)
        Me.Label3.TabIndex = 1842
        Me.Label3.Text = "Transfer Between Accounts"
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"), System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(993, 183)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(99, 58)
        Me.Button2.TabIndex = 1892
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(923, 575)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(169, 68)
        Me.Button1.TabIndex = 1891
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.T_Cashier_Cheque_Balance)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.T_Cashier_Balance_USD)
        Me.GroupBox2.Location = New System.Drawing.Point(28, 247)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(624, 190)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cashier"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Enabled = False
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(70, 112)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(108, 16)
        Me.Label14.TabIndex = 1845
        Me.Label14.Text = "Cheque Balance"
        '
        'T_Cashier_Cheque_Balance
        '
        Me.T_Cashier_Cheque_Balance.Enabled = False
        Me.T_Cashier_Cheque_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Cashier_Cheque_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Cashier_Cheque_Balance.Location = New System.Drawing.Point(73, 131)
        Me.T_Cashier_Cheque_Balance.Name = "T_Cashier_Cheque_Balance"
        Me.T_Cashier_Cheque_Balance.Size = New System.Drawing.Size(153, 22)
        Me.T_Cashier_Cheque_Balance.TabIndex = 1844
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Enabled = False
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(70, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 16)
        Me.Label2.TabIndex = 1843
        Me.Label2.Text = "USD Balance"
        '
        'T_Cashier_Balance_USD
        '
        Me.T_Cashier_Balance_USD.Enabled = False
        Me.T_Cashier_Balance_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Cashier_Balance_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Cashier_Balance_USD.Location = New System.Drawing.Point(73, 61)
        Me.T_Cashier_Balance_USD.Name = "T_Cashier_Balance_USD"
        Me.T_Cashier_Balance_USD.Size = New System.Drawing.Size(153, 22)
        Me.T_Cashier_Balance_USD.TabIndex = 1842
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Gold_Balance_995)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Cheque_Balance)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Gold_Balance_24K)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Gold_Balance_14K)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Gold_Balance_21K)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Gold_Balance_18K)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.T_Safe_Usd_Balance)
        Me.GroupBox1.Location = New System.Drawing.Point(28, 34)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1087, 143)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Safe"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Enabled = False
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(870, 43)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(117, 16)
        Me.Label26.TabIndex = 1853
        Me.Label26.Text = "Gold 995 Balance "
        '
        'T_Safe_Gold_Balance_995
        '
        Me.T_Safe_Gold_Balance_995.Enabled = False
        Me.T_Safe_Gold_Balance_995.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_995.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_995.Location = New System.Drawing.Point(859, 63)
        Me.T_Safe_Gold_Balance_995.Name = "T_Safe_Gold_Balance_995"
        Me.T_Safe_Gold_Balance_995.Size = New System.Drawing.Size(153, 22)
        Me.T_Safe_Gold_Balance_995.TabIndex = 1852
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Enabled = False
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(70, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 16)
        Me.Label15.TabIndex = 1847
        Me.Label15.Text = "Cheque Balance"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Enabled = False
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(542, 78)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(134, 16)
        Me.Label13.TabIndex = 1847
        Me.Label13.Text = "Gold Balance 24K (g)"
        '
        'T_Safe_Cheque_Balance
        '
        Me.T_Safe_Cheque_Balance.Enabled = False
        Me.T_Safe_Cheque_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Cheque_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Cheque_Balance.Location = New System.Drawing.Point(73, 97)
        Me.T_Safe_Cheque_Balance.Name = "T_Safe_Cheque_Balance"
        Me.T_Safe_Cheque_Balance.Size = New System.Drawing.Size(153, 22)
        Me.T_Safe_Cheque_Balance.TabIndex = 1846
        '
        'T_Safe_Gold_Balance_24K
        '
        Me.T_Safe_Gold_Balance_24K.Enabled = False
        Me.T_Safe_Gold_Balance_24K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_24K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_24K.Location = New System.Drawing.Point(545, 97)
        Me.T_Safe_Gold_Balance_24K.Name = "T_Safe_Gold_Balance_24K"
        Me.T_Safe_Gold_Balance_24K.Size = New System.Drawing.Size(153, 22)
        Me.T_Safe_Gold_Balance_24K.TabIndex = 1846
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Enabled = False
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(542, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(134, 16)
        Me.Label11.TabIndex = 1845
        Me.Label11.Text = "Gold Balance 14K (g)"
        '
        'T_Safe_Gold_Balance_14K
        '
        Me.T_Safe_Gold_Balance_14K.Enabled = False
        Me.T_Safe_Gold_Balance_14K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_14K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_14K.Location = New System.Drawing.Point(545, 40)
        Me.T_Safe_Gold_Balance_14K.Name = "T_Safe_Gold_Balance_14K"
        Me.T_Safe_Gold_Balance_14K.Size = New System.Drawing.Size(153, 22)
        Me.T_Safe_Gold_Balance_14K.TabIndex = 1844
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(345, 78)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(134, 16)
        Me.Label10.TabIndex = 1843
        Me.Label10.Text = "Gold Balance 21K (g)"
        '
        'T_Safe_Gold_Balance_21K
        '
        Me.T_Safe_Gold_Balance_21K.Enabled = False
        Me.T_Safe_Gold_Balance_21K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_21K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_21K.Location = New System.Drawing.Point(348, 97)
        Me.T_Safe_Gold_Balance_21K.Name = "T_Safe_Gold_Balance_21K"
        Me.T_Safe_Gold_Balance_21K.Size = New System.Drawing.Size(153, 22)
        Me.T_Safe_Gold_Balance_21K.TabIndex = 1842
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Enabled = False
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(345, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 16)
        Me.Label1.TabIndex = 1841
        Me.Label1.Text = "Gold Balance 18K (g)"
        '
        'T_Safe_Gold_Balance_18K
        '
        Me.T_Safe_Gold_Balance_18K.Enabled = False
        Me.T_Safe_Gold_Balance_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Gold_Balance_18K.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Gold_Balance_18K.Location = New System.Drawing.Point(348, 40)
        Me.T_Safe_Gold_Balance_18K.Name = "T_Safe_Gold_Balance_18K"
        Me.T_Safe_Gold_Balance_18K.Size = New System.Drawing.Size(153, 22)
        Me.T_Safe_Gold_Balance_18K.TabIndex = 1840
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(70, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 16)
        Me.Label6.TabIndex = 1839
        Me.Label6.Text = "USD Balance"
        '
        'T_Safe_Usd_Balance
        '
        Me.T_Safe_Usd_Balance.Enabled = False
        Me.T_Safe_Usd_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Safe_Usd_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_Safe_Usd_Balance.Location = New System.Drawing.Point(73, 40)
        Me.T_Safe_Usd_Balance.Name = "T_Safe_Usd_Balance"
        Me.T_Safe_Usd_Balance.Size = New System.Drawing.Size(153, 22)
        Me.T_Safe_Usd_Balance.TabIndex = 1838
        '
        'TP_Transfers
        '
        Me.TP_Transfers.Controls.Add(Me.RB_Cashier_Safe_Cheque)
        Me.TP_Transfers.Controls.Add(Me.RB_Safe_Cashier_Cheque)
        Me.TP_Transfers.Controls.Add(Me.T_Notes_Transfer)
        Me.TP_Transfers.Controls.Add(Me.Label8)
        Me.TP_Transfers.Controls.Add(Me.B_Back)
        Me.TP_Transfers.Controls.Add(Me.RB_Cashier_Safe_USD)
        Me.TP_Transfers.Controls.Add(Me.RB_Safe_Cashier_USD)
        Me.TP_Transfers.Controls.Add(Me.Label5)
        Me.TP_Transfers.Controls.Add(Me.T_Transfer_Amount)
        Me.TP_Transfers.Controls.Add(Me.B_Transfer)
        Me.TP_Transfers.Location = New System.Drawing.Point(4, 22)
        Me.TP_Transfers.Name = "TP_Transfers"
        Me.TP_Transfers.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Transfers.Size = New System.Drawing.Size(1137, 676)
        Me.TP_Transfers.TabIndex = 1
        Me.TP_Transfers.Text = "Transfer Money"
        Me.TP_Transfers.UseVisualStyleBackColor = True
        '
        'RB_Cashier_Safe_Cheque
        '
        Me.RB_Cashier_Safe_Cheque.AutoSize = True
        Me.RB_Cashier_Safe_Cheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RB_Cashier_Safe_Cheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Cashier_Safe_Cheque.Location = New System.Drawing.Point(50, 192)
        Me.RB_Cashier_Safe_Cheque.Name = "RB_Cashier_Safe_Cheque"
        Me.RB_Cashier_Safe_Cheque.Size = New System.Drawing.Size(374, 20)
        Me.RB_Cashier_Safe_Cheque.TabIndex = 1901
        Me.RB_Cashier_Safe_Cheque.TabStop = True
        Me.RB_Cashier_Safe_Cheque.Text = "Transfer Cheque Money from Cashier Back to Safe"
        Me.RB_Cashier_Safe_Cheque.UseVisualStyleBackColor = True
        '
        'RB_Safe_Cashier_Cheque
        '
        Me.RB_Safe_Cashier_Cheque.AutoSize = True
        Me.RB_Safe_Cashier_Cheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RB_Safe_Cashier_Cheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Safe_Cashier_Cheque.Location = New System.Drawing.Point(50, 146)
        Me.RB_Safe_Cashier_Cheque.Name = "RB_Safe_Cashier_Cheque"
        Me.RB_Safe_Cashier_Cheque.Size = New System.Drawing.Size(340, 20)
        Me.RB_Safe_Cashier_Cheque.TabIndex = 1900
        Me.RB_Safe_Cashier_Cheque.TabStop = True
        Me.RB_Safe_Cashier_Cheque.Text = "Transfer Cheque Money From Safe to Cashier"
        Me.RB_Safe_Cashier_Cheque.UseVisualStyleBackColor = True
        '
        'T_Notes_Transfer
        '
        Me.T_Notes_Transfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Notes_Transfer.ForeColor = System.Drawing.Color.Black
        Me.T_Notes_Transfer.Location = New System.Drawing.Point(50, 366)
        Me.T_Notes_Transfer.Multiline = True
        Me.T_Notes_Transfer.Name = "T_Notes_Transfer"
        Me.T_Notes_Transfer.Size = New System.Drawing.Size(560, 90)
        Me.T_Notes_Transfer.TabIndex = 1899
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(47, 337)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 16)
        Me.Label8.TabIndex = 1898
        Me.Label8.Text = "Transfer Notes"
        '
        'B_Back
        '
        Me.B_Back.BackgroundImage = CType(resources.GetObject("B_Back.BackgroundImage"), System.Drawing.Image)
        Me.B_Back.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Back.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Back.ForeColor = System.Drawing.Color.Black
        Me.B_Back.Location = New System.Drawing.Point(964, 554)
        Me.B_Back.Name = "B_Back"
        Me.B_Back.Size = New System.Drawing.Size(99, 58)
        Me.B_Back.TabIndex = 1897
        Me.B_Back.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Back.UseCompatibleTextRendering = True
        Me.B_Back.UseVisualStyleBackColor = True
        '
        'RB_Cashier_Safe_USD
        '
        Me.RB_Cashier_Safe_USD.AutoSize = True
        Me.RB_Cashier_Safe_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RB_Cashier_Safe_USD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Cashier_Safe_USD.Location = New System.Drawing.Point(50, 95)
        Me.RB_Cashier_Safe_USD.Name = "RB_Cashier_Safe_USD"
        Me.RB_Cashier_Safe_USD.Size = New System.Drawing.Size(353, 20)
        Me.RB_Cashier_Safe_USD.TabIndex = 1896
        Me.RB_Cashier_Safe_USD.TabStop = True
        Me.RB_Cashier_Safe_USD.Text = "Transfer USD Money from Cashier Back to Safe"
        Me.RB_Cashier_Safe_USD.UseVisualStyleBackColor = True
        '
        'RB_Safe_Cashier_USD
        '
        Me.RB_Safe_Cashier_USD.AutoSize = True
        Me.RB_Safe_Cashier_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RB_Safe_Cashier_USD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_Safe_Cashier_USD.Location = New System.Drawing.Point(50, 49)
        Me.RB_Safe_Cashier_USD.Name = "RB_Safe_Cashier_USD"
        Me.RB_Safe_Cashier_USD.Size = New System.Drawing.Size(319, 20)
        Me.RB_Safe_Cashier_USD.TabIndex = 1895
        Me.RB_Safe_Cashier_USD.TabStop = True
        Me.RB_Safe_Cashier_USD.Text = "Transfer USD Money From Safe to Cashier"
        Me.RB_Safe_Cashier_USD.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(47, 247)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 16)
        Me.Label5.TabIndex = 1894
        Me.Label5.Text = "Transfer Amounts ( USD)"
        '
        'T_Transfer_Amount
        '
        Me.T_Transfer_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Transfer_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_Transfer_Amount.Location = New System.Drawing.Point(50, 275)
        Me.T_Transfer_Amount.Name = "T_Transfer_Amount"
        Me.T_Transfer_Amount.Size = New System.Drawing.Size(190, 22)
        Me.T_Transfer_Amount.TabIndex = 1893
        '
        'B_Transfer
        '
        Me.B_Transfer.BackColor = System.Drawing.Color.Transparent
        Me.B_Transfer.BackgroundImage = My.Resources.Resources.RecBtns_Brick
        Me.B_Transfer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Transfer.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Transfer.FlatAppearance.BorderSize = 0
        Me.B_Transfer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Transfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Transfer.ForeColor = System.Drawing.Color.White
        Me.B_Transfer.Location = New System.Drawing.Point(50, 506)
        Me.B_Transfer.Name = "B_Transfer"
        Me.B_Transfer.Size = New System.Drawing.Size(169, 50)
        Me.B_Transfer.TabIndex = 1891
        Me.B_Transfer.Text = "Submit Transfer"
        Me.B_Transfer.UseVisualStyleBackColor = False
        '
        'TP_Adjustment
        '
        Me.TP_Adjustment.Controls.Add(Me.RB_CR_Cheque)
        Me.TP_Adjustment.Controls.Add(Me.RB_DR_Cheque)
        Me.TP_Adjustment.Controls.Add(Me.Panel1)
        Me.TP_Adjustment.Controls.Add(Me.T_Notes_Adjustment)
        Me.TP_Adjustment.Controls.Add(Me.Label9)
        Me.TP_Adjustment.Controls.Add(Me.RB_CR_USD)
        Me.TP_Adjustment.Controls.Add(Me.RB_DR_USD)
        Me.TP_Adjustment.Controls.Add(Me.Label7)
        Me.TP_Adjustment.Controls.Add(Me.T_Adjustment_Amount)
        Me.TP_Adjustment.Controls.Add(Me.B_Submit_Adjustment)
        Me.TP_Adjustment.Controls.Add(Me.Button4)
        Me.TP_Adjustment.Location = New System.Drawing.Point(4, 22)
        Me.TP_Adjustment.Name = "TP_Adjustment"
        Me.TP_Adjustment.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Adjustment.Size = New System.Drawing.Size(1137, 676)
        Me.TP_Adjustment.TabIndex = 2
        Me.TP_Adjustment.Text = "Safe Balance Adjustments"
        Me.TP_Adjustment.UseVisualStyleBackColor = True
        '
        'RB_CR_Cheque
        '
        Me.RB_CR_Cheque.AutoSize = True
        Me.RB_CR_Cheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_CR_Cheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_CR_Cheque.Location = New System.Drawing.Point(22, 178)
        Me.RB_CR_Cheque.Name = "RB_CR_Cheque"
        Me.RB_CR_Cheque.Size = New System.Drawing.Size(275, 20)
        Me.RB_CR_Cheque.TabIndex = 1910
        Me.RB_CR_Cheque.TabStop = True
        Me.RB_CR_Cheque.Text = "Credit Cheque ( Remove From Safe)"
        Me.RB_CR_Cheque.UseVisualStyleBackColor = True
        '
        'RB_DR_Cheque
        '
        Me.RB_DR_Cheque.AutoSize = True
        Me.RB_DR_Cheque.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_DR_Cheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_DR_Cheque.Location = New System.Drawing.Point(22, 142)
        Me.RB_DR_Cheque.Name = "RB_DR_Cheque"
        Me.RB_DR_Cheque.Size = New System.Drawing.Size(225, 20)
        Me.RB_DR_Cheque.TabIndex = 1909
        Me.RB_DR_Cheque.TabStop = True
        Me.RB_DR_Cheque.Text = "Debit Cheque ( Add To Safe)"
        Me.RB_DR_Cheque.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.CB_Stock_Type)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.RB_CR_Gold)
        Me.Panel1.Controls.Add(Me.RB_DR_Gold)
        Me.Panel1.Location = New System.Drawing.Point(408, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(541, 106)
        Me.Panel1.TabIndex = 1908
        '
        'CB_Stock_Type
        '
        Me.CB_Stock_Type.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CB_Stock_Type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CB_Stock_Type.FormattingEnabled = True
        Me.CB_Stock_Type.Items.AddRange(New Object() {"18K", "21K", "14K", "24K", "995"})
        Me.CB_Stock_Type.Location = New System.Drawing.Point(407, 32)
        Me.CB_Stock_Type.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Stock_Type.Name = "CB_Stock_Type"
        Me.CB_Stock_Type.Size = New System.Drawing.Size(93, 24)
        Me.CB_Stock_Type.TabIndex = 1906
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(312, 35)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 16)
        Me.Label12.TabIndex = 1907
        Me.Label12.Text = "Stock Type"
        '
        'RB_CR_Gold
        '
        Me.RB_CR_Gold.AutoSize = True
        Me.RB_CR_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RB_CR_Gold.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_CR_Gold.Location = New System.Drawing.Point(18, 59)
        Me.RB_CR_Gold.Name = "RB_CR_Gold"
        Me.RB_CR_Gold.Size = New System.Drawing.Size(255, 20)
        Me.RB_CR_Gold.TabIndex = 1905
        Me.RB_CR_Gold.TabStop = True
        Me.RB_CR_Gold.Text = "Credit Gold ( Remove From Safe)"
        Me.RB_CR_Gold.UseVisualStyleBackColor = True
        '
        'RB_DR_Gold
        '
        Me.RB_DR_Gold.AutoSize = True
        Me.RB_DR_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RB_DR_Gold.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_DR_Gold.Location = New System.Drawing.Point(18, 13)
        Me.RB_DR_Gold.Name = "RB_DR_Gold"
        Me.RB_DR_Gold.Size = New System.Drawing.Size(205, 20)
        Me.RB_DR_Gold.TabIndex = 1904
        Me.RB_DR_Gold.TabStop = True
        Me.RB_DR_Gold.Text = "Debit Gold ( Add To Safe)"
        Me.RB_DR_Gold.UseVisualStyleBackColor = True
        '
        'T_Notes_Adjustment
        '
        Me.T_Notes_Adjustment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Notes_Adjustment.ForeColor = System.Drawing.Color.Black
        Me.T_Notes_Adjustment.Location = New System.Drawing.Point(100, 362)
        Me.T_Notes_Adjustment.Multiline = True
        Me.T_Notes_Adjustment.Name = "T_Notes_Adjustment"
        Me.T_Notes_Adjustment.Size = New System.Drawing.Size(560, 90)
        Me.T_Notes_Adjustment.TabIndex = 1907
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(97, 333)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 16)
        Me.Label9.TabIndex = 1906
        Me.Label9.Text = "Adjustment Notes"
        '
        'RB_CR_USD
        '
        Me.RB_CR_USD.AutoSize = True
        Me.RB_CR_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_CR_USD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_CR_USD.Location = New System.Drawing.Point(22, 81)
        Me.RB_CR_USD.Name = "RB_CR_USD"
        Me.RB_CR_USD.Size = New System.Drawing.Size(268, 20)
        Me.RB_CR_USD.TabIndex = 1903
        Me.RB_CR_USD.TabStop = True
        Me.RB_CR_USD.Text = "Credit Money ( Remove From Safe)"
        Me.RB_CR_USD.UseVisualStyleBackColor = True
        '
        'RB_DR_USD
        '
        Me.RB_DR_USD.AutoSize = True
        Me.RB_DR_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RB_DR_USD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_DR_USD.Location = New System.Drawing.Point(22, 45)
        Me.RB_DR_USD.Name = "RB_DR_USD"
        Me.RB_DR_USD.Size = New System.Drawing.Size(218, 20)
        Me.RB_DR_USD.TabIndex = 1902
        Me.RB_DR_USD.TabStop = True
        Me.RB_DR_USD.Text = "Debit Money ( Add To Safe)"
        Me.RB_DR_USD.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(97, 258)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 16)
        Me.Label7.TabIndex = 1901
        Me.Label7.Text = "Adjustment Amount"
        '
        'T_Adjustment_Amount
        '
        Me.T_Adjustment_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Adjustment_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_Adjustment_Amount.Location = New System.Drawing.Point(100, 286)
        Me.T_Adjustment_Amount.Name = "T_Adjustment_Amount"
        Me.T_Adjustment_Amount.Size = New System.Drawing.Size(190, 22)
        Me.T_Adjustment_Amount.TabIndex = 1900
        '
        'B_Submit_Adjustment
        '
        Me.B_Submit_Adjustment.BackColor = System.Drawing.Color.White
        Me.B_Submit_Adjustment.BackgroundImage = My.Resources.Resources.RecBtns_Brick
        Me.B_Submit_Adjustment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Submit_Adjustment.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Submit_Adjustment.FlatAppearance.BorderSize = 0
        Me.B_Submit_Adjustment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Submit_Adjustment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Submit_Adjustment.ForeColor = System.Drawing.Color.White
        Me.B_Submit_Adjustment.Location = New System.Drawing.Point(249, 494)
        Me.B_Submit_Adjustment.Name = "B_Submit_Adjustment"
        Me.B_Submit_Adjustment.Size = New System.Drawing.Size(169, 50)
        Me.B_Submit_Adjustment.TabIndex = 1899
        Me.B_Submit_Adjustment.Text = "Submit Adjustment"
        Me.B_Submit_Adjustment.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackgroundImage = CType(resources.GetObject("Button4.BackgroundImage"), System.Drawing.Image)
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(951, 559)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(99, 58)
        Me.Button4.TabIndex = 1898
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseCompatibleTextRendering = True
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TP_Cheques_Bank
        '
        Me.TP_Cheques_Bank.Controls.Add(Me.Button7)
        Me.TP_Cheques_Bank.Controls.Add(Me.Label22)
        Me.TP_Cheques_Bank.Controls.Add(Me.Label23)
        Me.TP_Cheques_Bank.Controls.Add(Me.Label21)
        Me.TP_Cheques_Bank.Controls.Add(Me.Label20)
        Me.TP_Cheques_Bank.Controls.Add(Me.T_CA_Transfer_Notes)
        Me.TP_Cheques_Bank.Controls.Add(Me.Label17)
        Me.TP_Cheques_Bank.Controls.Add(Me.Label18)
        Me.TP_Cheques_Bank.Controls.Add(Me.T_CA_Transfer_Amount)
        Me.TP_Cheques_Bank.Controls.Add(Me.Button5)
        Me.TP_Cheques_Bank.Controls.Add(Me.RB_CA_Cashier)
        Me.TP_Cheques_Bank.Controls.Add(Me.RB_CA_Safe)
        Me.TP_Cheques_Bank.Controls.Add(Me.T_CA_Cashier_Balance)
        Me.TP_Cheques_Bank.Controls.Add(Me.T_CA_Safe_Balance)
        Me.TP_Cheques_Bank.Controls.Add(Me.Label16)
        Me.TP_Cheques_Bank.Controls.Add(Me.CB_Account)
        Me.TP_Cheques_Bank.Location = New System.Drawing.Point(4, 22)
        Me.TP_Cheques_Bank.Name = "TP_Cheques_Bank"
        Me.TP_Cheques_Bank.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Cheques_Bank.Size = New System.Drawing.Size(1137, 676)
        Me.TP_Cheques_Bank.TabIndex = 3
        Me.TP_Cheques_Bank.Text = "Cheques To Account"
        Me.TP_Cheques_Bank.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.BackgroundImage = CType(resources.GetObject("Button7.BackgroundImage"), System.Drawing.Image)
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(965, 571)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(99, 58)
        Me.Button7.TabIndex = 1957
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button7.UseCompatibleTextRendering = True
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(35, 207)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(131, 25)
        Me.Label22.TabIndex = 1956
        Me.Label22.Text = "Destination"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(48, 86)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(86, 25)
        Me.Label23.TabIndex = 1955
        Me.Label23.Text = "Source"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(169, 177)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 73)
        Me.Label21.TabIndex = 1953
        Me.Label21.Text = "{"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(172, 57)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(54, 73)
        Me.Label20.TabIndex = 1952
        Me.Label20.Text = "{"
        '
        'T_CA_Transfer_Notes
        '
        Me.T_CA_Transfer_Notes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CA_Transfer_Notes.ForeColor = System.Drawing.Color.Black
        Me.T_CA_Transfer_Notes.Location = New System.Drawing.Point(232, 391)
        Me.T_CA_Transfer_Notes.Multiline = True
        Me.T_CA_Transfer_Notes.Name = "T_CA_Transfer_Notes"
        Me.T_CA_Transfer_Notes.Size = New System.Drawing.Size(466, 90)
        Me.T_CA_Transfer_Notes.TabIndex = 1951
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(229, 362)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 16)
        Me.Label17.TabIndex = 1950
        Me.Label17.Text = "Transfer Notes"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(229, 283)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(122, 16)
        Me.Label18.TabIndex = 1949
        Me.Label18.Text = "Transfered Amount"
        '
        'T_CA_Transfer_Amount
        '
        Me.T_CA_Transfer_Amount.AcceptsReturn = True
        Me.T_CA_Transfer_Amount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CA_Transfer_Amount.ForeColor = System.Drawing.Color.Black
        Me.T_CA_Transfer_Amount.Location = New System.Drawing.Point(232, 311)
        Me.T_CA_Transfer_Amount.Name = "T_CA_Transfer_Amount"
        Me.T_CA_Transfer_Amount.Size = New System.Drawing.Size(190, 22)
        Me.T_CA_Transfer_Amount.TabIndex = 1948
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.BackgroundImage = My.Resources.Resources.RecBtns_Brick
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(225, 526)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(169, 50)
        Me.Button5.TabIndex = 1947
        Me.Button5.Text = "Submit Transfer"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'RB_CA_Cashier
        '
        Me.RB_CA_Cashier.AutoSize = True
        Me.RB_CA_Cashier.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RB_CA_Cashier.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_CA_Cashier.Location = New System.Drawing.Point(232, 122)
        Me.RB_CA_Cashier.Name = "RB_CA_Cashier"
        Me.RB_CA_Cashier.Size = New System.Drawing.Size(197, 20)
        Me.RB_CA_Cashier.TabIndex = 1946
        Me.RB_CA_Cashier.TabStop = True
        Me.RB_CA_Cashier.Text = "Cashier Cheque Balance"
        Me.RB_CA_Cashier.UseVisualStyleBackColor = True
        '
        'RB_CA_Safe
        '
        Me.RB_CA_Safe.AutoSize = True
        Me.RB_CA_Safe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.RB_CA_Safe.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.RB_CA_Safe.Location = New System.Drawing.Point(232, 56)
        Me.RB_CA_Safe.Name = "RB_CA_Safe"
        Me.RB_CA_Safe.Size = New System.Drawing.Size(176, 20)
        Me.RB_CA_Safe.TabIndex = 1945
        Me.RB_CA_Safe.TabStop = True
        Me.RB_CA_Safe.Text = "Safe Cheque Balance"
        Me.RB_CA_Safe.UseVisualStyleBackColor = True
        '
        'T_CA_Cashier_Balance
        '
        Me.T_CA_Cashier_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CA_Cashier_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_CA_Cashier_Balance.Location = New System.Drawing.Point(444, 122)
        Me.T_CA_Cashier_Balance.Name = "T_CA_Cashier_Balance"
        Me.T_CA_Cashier_Balance.Size = New System.Drawing.Size(153, 22)
        Me.T_CA_Cashier_Balance.TabIndex = 1943
        '
        'T_CA_Safe_Balance
        '
        Me.T_CA_Safe_Balance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CA_Safe_Balance.ForeColor = System.Drawing.Color.Black
        Me.T_CA_Safe_Balance.Location = New System.Drawing.Point(444, 57)
        Me.T_CA_Safe_Balance.Name = "T_CA_Safe_Balance"
        Me.T_CA_Safe_Balance.Size = New System.Drawing.Size(153, 22)
        Me.T_CA_Safe_Balance.TabIndex = 1944
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(229, 192)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 16)
        Me.Label16.TabIndex = 1940
        Me.Label16.Text = "Bank Account"
        '
        'CB_Account
        '
        Me.CB_Account.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Account.ForeColor = System.Drawing.Color.Black
        Me.CB_Account.FormattingEnabled = True
        Me.CB_Account.Location = New System.Drawing.Point(232, 211)
        Me.CB_Account.Name = "CB_Account"
        Me.CB_Account.Size = New System.Drawing.Size(377, 24)
        Me.CB_Account.TabIndex = 1939
        '
        'DG_Temp
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Temp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Temp.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Temp.Location = New System.Drawing.Point(388, 710)
        Me.DG_Temp.Name = "DG_Temp"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Temp.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Temp.Size = New System.Drawing.Size(162, 24)
        Me.DG_Temp.TabIndex = 59
        Me.DG_Temp.Visible = False
        '
        'Frm_Setup_Funds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1211, 742)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.TC_Funds)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Setup_Funds"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Funds Management"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TC_Funds.ResumeLayout(False)
        Me.TP_Summary.ResumeLayout(False)
        Me.TP_Summary.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TP_Transfers.ResumeLayout(False)
        Me.TP_Transfers.PerformLayout()
        Me.TP_Adjustment.ResumeLayout(False)
        Me.TP_Adjustment.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TP_Cheques_Bank.ResumeLayout(False)
        Me.TP_Cheques_Bank.PerformLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TC_Funds As TabControl
    Friend WithEvents TP_Summary As TabPage
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TP_Transfers As TabPage
    Friend WithEvents Button1 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Cashier_Balance_USD As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Safe_Gold_Balance_18K As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Safe_Usd_Balance As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Transfer_Amount As TextBox
    Friend WithEvents B_Transfer As Button
    Friend WithEvents TP_Adjustment As TabPage
    Friend WithEvents RB_Cashier_Safe_USD As RadioButton
    Friend WithEvents RB_Safe_Cashier_USD As RadioButton
    Friend WithEvents B_Back As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents RB_CR_Gold As RadioButton
    Friend WithEvents RB_DR_Gold As RadioButton
    Friend WithEvents RB_CR_USD As RadioButton
    Friend WithEvents RB_DR_USD As RadioButton
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Adjustment_Amount As TextBox
    Friend WithEvents B_Submit_Adjustment As Button
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents T_Notes_Transfer As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Notes_Adjustment As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents T_Safe_Gold_Balance_14K As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Safe_Gold_Balance_21K As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents CB_Stock_Type As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents T_Safe_Gold_Balance_24K As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Cashier_Cheque_Balance As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents T_Safe_Cheque_Balance As TextBox
    Friend WithEvents RB_Cashier_Safe_Cheque As RadioButton
    Friend WithEvents RB_Safe_Cashier_Cheque As RadioButton
    Friend WithEvents RB_CR_Cheque As RadioButton
    Friend WithEvents RB_DR_Cheque As RadioButton
    Friend WithEvents TP_Cheques_Bank As TabPage
    Friend WithEvents Label16 As Label
    Friend WithEvents CB_Account As ComboBox
    Friend WithEvents RB_CA_Cashier As RadioButton
    Friend WithEvents RB_CA_Safe As RadioButton
    Friend WithEvents T_CA_Cashier_Balance As TextBox
    Friend WithEvents T_CA_Safe_Balance As TextBox
    Friend WithEvents T_CA_Transfer_Notes As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents T_CA_Transfer_Amount As TextBox
    Friend WithEvents Button5 As Button
    Friend WithEvents Label19 As Label
    Friend WithEvents Button6 As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Button7 As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents Button8 As Button
    Friend WithEvents Label26 As Label
    Friend WithEvents T_Safe_Gold_Balance_995 As TextBox
End Class
