<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Statistics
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Reports_Statistics))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.T_Supp_Gold = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Supp_USD = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Supp_LBP = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_S_CR_GOLD = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.T_S_DR_Gold = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_S_CR = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_S_DR = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_C_CR = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_C_DR = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.T_Sales_Discounts = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Sales_Gross_Sales = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.T_PMT_GOLD = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_PMT_LBP_Cheques = New System.Windows.Forms.TextBox()
        Me.T_PMT_USD_Cheques = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_PMT_LBP_Cash = New System.Windows.Forms.TextBox()
        Me.L_CASH = New System.Windows.Forms.Label()
        Me.T_PMT_USD_Cash = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Total_LBP_Cheques = New System.Windows.Forms.TextBox()
        Me.T_Total_USD_Cheques = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Total_LBP_Visa = New System.Windows.Forms.TextBox()
        Me.T_Total_USD_Visa = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Total_LBP_Cash = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Total_USD_Cash = New System.Windows.Forms.TextBox()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.T_Gold_Turnover = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_OverAll_Revenue = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.T_Sales_After_Returns = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.T_Total_Returns = New System.Windows.Forms.TextBox()
        Me.T_Total_Cost = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Revenue_Percentage = New System.Windows.Forms.TextBox()
        Me.T_Revenues = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DG_Gold_Purchases = New System.Windows.Forms.DataGridView()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.DG_Maintenance_Special_Orders = New System.Windows.Forms.DataGridView()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.DG_Client_PV = New System.Windows.Forms.DataGridView()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.T_Credit_Card_Comission = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.T_Exp_USD = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.T_Exp_LBP = New System.Windows.Forms.TextBox()
        Me.B_Print = New System.Windows.Forms.Button()
        Me.DG_RV_Credit_Cards = New System.Windows.Forms.DataGridView()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DG_Gold_Purchases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.DG_Maintenance_Special_Orders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.DG_Client_PV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.DG_RV_Credit_Cards, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(340, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 16)
        Me.Label15.TabIndex = 286
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(423, 23)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(137, 22)
        Me.DTP_From.TabIndex = 285
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(340, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 16)
        Me.Label1.TabIndex = 288
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(423, 61)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(137, 22)
        Me.DTP_TO.TabIndex = 287
        '
        'B_Search
        '
        Me.B_Search.BackgroundImage = My.Resources.Resources.RecBtns_Brick
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(579, 31)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(109, 45)
        Me.B_Search.TabIndex = 284
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.T_Supp_Gold)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.T_Supp_USD)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.T_Supp_LBP)
        Me.GroupBox2.Location = New System.Drawing.Point(1, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(317, 125)
        Me.GroupBox2.TabIndex = 1878
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Supplier Purchases"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(13, 93)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(79, 16)
        Me.Label30.TabIndex = 1880
        Me.Label30.Text = "Total GOLD"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Supp_Gold
        '
        Me.T_Supp_Gold.BackColor = System.Drawing.Color.White
        Me.T_Supp_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supp_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Supp_Gold.Location = New System.Drawing.Point(107, 90)
        Me.T_Supp_Gold.Name = "T_Supp_Gold"
        Me.T_Supp_Gold.Size = New System.Drawing.Size(180, 22)
        Me.T_Supp_Gold.TabIndex = 1881
        Me.T_Supp_Gold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 16)
        Me.Label4.TabIndex = 1876
        Me.Label4.Text = "Total USD"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Supp_USD
        '
        Me.T_Supp_USD.BackColor = System.Drawing.Color.White
        Me.T_Supp_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supp_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Supp_USD.Location = New System.Drawing.Point(107, 55)
        Me.T_Supp_USD.Name = "T_Supp_USD"
        Me.T_Supp_USD.Size = New System.Drawing.Size(180, 22)
        Me.T_Supp_USD.TabIndex = 1877
        Me.T_Supp_USD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(13, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 16)
        Me.Label5.TabIndex = 290
        Me.Label5.Text = "Total LBP"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Supp_LBP
        '
        Me.T_Supp_LBP.BackColor = System.Drawing.Color.White
        Me.T_Supp_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Supp_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_Supp_LBP.Location = New System.Drawing.Point(107, 23)
        Me.T_Supp_LBP.Name = "T_Supp_LBP"
        Me.T_Supp_LBP.Size = New System.Drawing.Size(180, 22)
        Me.T_Supp_LBP.TabIndex = 1875
        Me.T_Supp_LBP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.T_S_CR_GOLD)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.T_S_DR_Gold)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.T_S_CR)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.T_S_DR)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.T_C_CR)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.T_C_DR)
        Me.GroupBox3.Location = New System.Drawing.Point(553, 580)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(665, 129)
        Me.GroupBox3.TabIndex = 1879
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Adjustments"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.White
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(516, 19)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(131, 16)
        Me.Label23.TabIndex = 1897
        Me.Label23.Text = "SUPPLIERS (GOLD)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(450, 86)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 16)
        Me.Label28.TabIndex = 1895
        Me.Label28.Text = "Total CR"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_S_CR_GOLD
        '
        Me.T_S_CR_GOLD.BackColor = System.Drawing.Color.White
        Me.T_S_CR_GOLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_CR_GOLD.ForeColor = System.Drawing.Color.Black
        Me.T_S_CR_GOLD.Location = New System.Drawing.Point(517, 80)
        Me.T_S_CR_GOLD.Name = "T_S_CR_GOLD"
        Me.T_S_CR_GOLD.Size = New System.Drawing.Size(130, 22)
        Me.T_S_CR_GOLD.TabIndex = 1896
        Me.T_S_CR_GOLD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(450, 41)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(62, 16)
        Me.Label29.TabIndex = 1893
        Me.Label29.Text = "Total DR"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_S_DR_Gold
        '
        Me.T_S_DR_Gold.BackColor = System.Drawing.Color.White
        Me.T_S_DR_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_DR_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_S_DR_Gold.Location = New System.Drawing.Point(517, 38)
        Me.T_S_DR_Gold.Name = "T_S_DR_Gold"
        Me.T_S_DR_Gold.Size = New System.Drawing.Size(130, 22)
        Me.T_S_DR_Gold.TabIndex = 1894
        Me.T_S_DR_Gold.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(293, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(115, 16)
        Me.Label27.TabIndex = 1882
        Me.Label27.Text = "SUPPLIERS USD"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.White
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(87, 22)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 16)
        Me.Label26.TabIndex = 640
        Me.Label26.Text = "CLIENTS"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(229, 86)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 16)
        Me.Label10.TabIndex = 1880
        Me.Label10.Text = "Total CR"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_S_CR
        '
        Me.T_S_CR.BackColor = System.Drawing.Color.White
        Me.T_S_CR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_CR.ForeColor = System.Drawing.Color.Black
        Me.T_S_CR.Location = New System.Drawing.Point(296, 80)
        Me.T_S_CR.Name = "T_S_CR"
        Me.T_S_CR.Size = New System.Drawing.Size(130, 22)
        Me.T_S_CR.TabIndex = 1881
        Me.T_S_CR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(229, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 16)
        Me.Label11.TabIndex = 1878
        Me.Label11.Text = "Total DR"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_S_DR
        '
        Me.T_S_DR.BackColor = System.Drawing.Color.White
        Me.T_S_DR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_DR.ForeColor = System.Drawing.Color.Black
        Me.T_S_DR.Location = New System.Drawing.Point(296, 38)
        Me.T_S_DR.Name = "T_S_DR"
        Me.T_S_DR.Size = New System.Drawing.Size(130, 22)
        Me.T_S_DR.TabIndex = 1879
        Me.T_S_DR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(6, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 16)
        Me.Label6.TabIndex = 1876
        Me.Label6.Text = "Total CR"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_C_CR
        '
        Me.T_C_CR.BackColor = System.Drawing.Color.White
        Me.T_C_CR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_C_CR.ForeColor = System.Drawing.Color.Black
        Me.T_C_CR.Location = New System.Drawing.Point(73, 83)
        Me.T_C_CR.Name = "T_C_CR"
        Me.T_C_CR.Size = New System.Drawing.Size(130, 22)
        Me.T_C_CR.TabIndex = 1877
        Me.T_C_CR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(6, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 16)
        Me.Label7.TabIndex = 290
        Me.Label7.Text = "Total DR"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_C_DR
        '
        Me.T_C_DR.BackColor = System.Drawing.Color.White
        Me.T_C_DR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_C_DR.ForeColor = System.Drawing.Color.Black
        Me.T_C_DR.Location = New System.Drawing.Point(73, 41)
        Me.T_C_DR.Name = "T_C_DR"
        Me.T_C_DR.Size = New System.Drawing.Size(130, 22)
        Me.T_C_DR.TabIndex = 1875
        Me.T_C_DR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.T_Sales_Discounts)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.T_Sales_Gross_Sales)
        Me.GroupBox4.Location = New System.Drawing.Point(349, 108)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(339, 143)
        Me.GroupBox4.TabIndex = 1879
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sales"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(15, 84)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(101, 16)
        Me.Label24.TabIndex = 1878
        Me.Label24.Text = "Total Discounts"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Sales_Discounts
        '
        Me.T_Sales_Discounts.BackColor = System.Drawing.Color.White
        Me.T_Sales_Discounts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Sales_Discounts.ForeColor = System.Drawing.Color.Black
        Me.T_Sales_Discounts.Location = New System.Drawing.Point(131, 78)
        Me.T_Sales_Discounts.Name = "T_Sales_Discounts"
        Me.T_Sales_Discounts.Size = New System.Drawing.Size(180, 22)
        Me.T_Sales_Discounts.TabIndex = 1879
        Me.T_Sales_Discounts.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(15, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 16)
        Me.Label9.TabIndex = 290
        Me.Label9.Text = "Gross Sales"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Sales_Gross_Sales
        '
        Me.T_Sales_Gross_Sales.BackColor = System.Drawing.Color.White
        Me.T_Sales_Gross_Sales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Sales_Gross_Sales.ForeColor = System.Drawing.Color.Black
        Me.T_Sales_Gross_Sales.Location = New System.Drawing.Point(131, 34)
        Me.T_Sales_Gross_Sales.Name = "T_Sales_Gross_Sales"
        Me.T_Sales_Gross_Sales.Size = New System.Drawing.Size(180, 22)
        Me.T_Sales_Gross_Sales.TabIndex = 1875
        Me.T_Sales_Gross_Sales.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.T_PMT_GOLD)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.T_PMT_LBP_Cheques)
        Me.GroupBox5.Controls.Add(Me.T_PMT_USD_Cheques)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.T_PMT_LBP_Cash)
        Me.GroupBox5.Controls.Add(Me.L_CASH)
        Me.GroupBox5.Controls.Add(Me.T_PMT_USD_Cash)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 257)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(586, 129)
        Me.GroupBox5.TabIndex = 1879
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Suppliers / Expenses Payment Vouhcers"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.White
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(512, 52)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 16)
        Me.Label31.TabIndex = 642
        Me.Label31.Text = "(Grams)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.White
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(426, 52)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(92, 16)
        Me.Label32.TabIndex = 641
        Me.Label32.Text = "TOTAL (Gold)"
        '
        'T_PMT_GOLD
        '
        Me.T_PMT_GOLD.BackColor = System.Drawing.Color.White
        Me.T_PMT_GOLD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PMT_GOLD.ForeColor = System.Drawing.Color.Black
        Me.T_PMT_GOLD.HideSelection = False
        Me.T_PMT_GOLD.Location = New System.Drawing.Point(432, 70)
        Me.T_PMT_GOLD.Name = "T_PMT_GOLD"
        Me.T_PMT_GOLD.Size = New System.Drawing.Size(130, 22)
        Me.T_PMT_GOLD.TabIndex = 640
        Me.T_PMT_GOLD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(295, 32)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 16)
        Me.Label12.TabIndex = 639
        Me.Label12.Text = "CHEQUES"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(143, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 16)
        Me.Label13.TabIndex = 638
        Me.Label13.Text = "CASH"
        '
        'T_PMT_LBP_Cheques
        '
        Me.T_PMT_LBP_Cheques.BackColor = System.Drawing.Color.White
        Me.T_PMT_LBP_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PMT_LBP_Cheques.ForeColor = System.Drawing.Color.Black
        Me.T_PMT_LBP_Cheques.HideSelection = False
        Me.T_PMT_LBP_Cheques.Location = New System.Drawing.Point(272, 82)
        Me.T_PMT_LBP_Cheques.Name = "T_PMT_LBP_Cheques"
        Me.T_PMT_LBP_Cheques.Size = New System.Drawing.Size(130, 22)
        Me.T_PMT_LBP_Cheques.TabIndex = 637
        Me.T_PMT_LBP_Cheques.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_PMT_USD_Cheques
        '
        Me.T_PMT_USD_Cheques.BackColor = System.Drawing.Color.White
        Me.T_PMT_USD_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PMT_USD_Cheques.ForeColor = System.Drawing.Color.Black
        Me.T_PMT_USD_Cheques.HideSelection = False
        Me.T_PMT_USD_Cheques.Location = New System.Drawing.Point(272, 51)
        Me.T_PMT_USD_Cheques.Name = "T_PMT_USD_Cheques"
        Me.T_PMT_USD_Cheques.Size = New System.Drawing.Size(130, 22)
        Me.T_PMT_USD_Cheques.TabIndex = 636
        Me.T_PMT_USD_Cheques.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(5, 82)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 16)
        Me.Label17.TabIndex = 635
        Me.Label17.Text = "TOTAL LBP"
        '
        'T_PMT_LBP_Cash
        '
        Me.T_PMT_LBP_Cash.BackColor = System.Drawing.Color.White
        Me.T_PMT_LBP_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PMT_LBP_Cash.ForeColor = System.Drawing.Color.Black
        Me.T_PMT_LBP_Cash.HideSelection = False
        Me.T_PMT_LBP_Cash.Location = New System.Drawing.Point(111, 82)
        Me.T_PMT_LBP_Cash.Name = "T_PMT_LBP_Cash"
        Me.T_PMT_LBP_Cash.Size = New System.Drawing.Size(130, 22)
        Me.T_PMT_LBP_Cash.TabIndex = 634
        Me.T_PMT_LBP_Cash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'L_CASH
        '
        Me.L_CASH.AutoSize = True
        Me.L_CASH.BackColor = System.Drawing.Color.White
        Me.L_CASH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_CASH.ForeColor = System.Drawing.Color.Black
        Me.L_CASH.Location = New System.Drawing.Point(5, 50)
        Me.L_CASH.Name = "L_CASH"
        Me.L_CASH.Size = New System.Drawing.Size(62, 16)
        Me.L_CASH.TabIndex = 633
        Me.L_CASH.Text = "TOTAL $"
        '
        'T_PMT_USD_Cash
        '
        Me.T_PMT_USD_Cash.BackColor = System.Drawing.Color.White
        Me.T_PMT_USD_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_PMT_USD_Cash.ForeColor = System.Drawing.Color.Black
        Me.T_PMT_USD_Cash.HideSelection = False
        Me.T_PMT_USD_Cash.Location = New System.Drawing.Point(111, 51)
        Me.T_PMT_USD_Cash.Name = "T_PMT_USD_Cash"
        Me.T_PMT_USD_Cash.Size = New System.Drawing.Size(130, 22)
        Me.T_PMT_USD_Cash.TabIndex = 632
        Me.T_PMT_USD_Cash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.T_Total_LBP_Cheques)
        Me.GroupBox6.Controls.Add(Me.T_Total_USD_Cheques)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.Label18)
        Me.GroupBox6.Controls.Add(Me.T_Total_LBP_Visa)
        Me.GroupBox6.Controls.Add(Me.T_Total_USD_Visa)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.T_Total_LBP_Cash)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.T_Total_USD_Cash)
        Me.GroupBox6.Location = New System.Drawing.Point(604, 257)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(622, 129)
        Me.GroupBox6.TabIndex = 1880
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Receipt Vouchers"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(448, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 16)
        Me.Label14.TabIndex = 631
        Me.Label14.Text = "CHEQUES"
        '
        'T_Total_LBP_Cheques
        '
        Me.T_Total_LBP_Cheques.BackColor = System.Drawing.Color.White
        Me.T_Total_LBP_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_LBP_Cheques.ForeColor = System.Drawing.Color.Black
        Me.T_Total_LBP_Cheques.HideSelection = False
        Me.T_Total_LBP_Cheques.Location = New System.Drawing.Point(417, 70)
        Me.T_Total_LBP_Cheques.Name = "T_Total_LBP_Cheques"
        Me.T_Total_LBP_Cheques.Size = New System.Drawing.Size(176, 22)
        Me.T_Total_LBP_Cheques.TabIndex = 630
        Me.T_Total_LBP_Cheques.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Total_USD_Cheques
        '
        Me.T_Total_USD_Cheques.BackColor = System.Drawing.Color.White
        Me.T_Total_USD_Cheques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_USD_Cheques.ForeColor = System.Drawing.Color.Black
        Me.T_Total_USD_Cheques.HideSelection = False
        Me.T_Total_USD_Cheques.Location = New System.Drawing.Point(417, 39)
        Me.T_Total_USD_Cheques.Name = "T_Total_USD_Cheques"
        Me.T_Total_USD_Cheques.Size = New System.Drawing.Size(176, 22)
        Me.T_Total_USD_Cheques.TabIndex = 629
        Me.T_Total_USD_Cheques.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(287, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(99, 16)
        Me.Label16.TabIndex = 625
        Me.Label16.Text = "CREDIT CARD"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.White
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(163, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 16)
        Me.Label18.TabIndex = 624
        Me.Label18.Text = "CASH"
        '
        'T_Total_LBP_Visa
        '
        Me.T_Total_LBP_Visa.BackColor = System.Drawing.Color.White
        Me.T_Total_LBP_Visa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_LBP_Visa.ForeColor = System.Drawing.Color.Black
        Me.T_Total_LBP_Visa.HideSelection = False
        Me.T_Total_LBP_Visa.Location = New System.Drawing.Point(268, 70)
        Me.T_Total_LBP_Visa.Name = "T_Total_LBP_Visa"
        Me.T_Total_LBP_Visa.Size = New System.Drawing.Size(130, 22)
        Me.T_Total_LBP_Visa.TabIndex = 621
        Me.T_Total_LBP_Visa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Total_USD_Visa
        '
        Me.T_Total_USD_Visa.BackColor = System.Drawing.Color.White
        Me.T_Total_USD_Visa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_USD_Visa.ForeColor = System.Drawing.Color.Black
        Me.T_Total_USD_Visa.HideSelection = False
        Me.T_Total_USD_Visa.Location = New System.Drawing.Point(268, 39)
        Me.T_Total_USD_Visa.Name = "T_Total_USD_Visa"
        Me.T_Total_USD_Visa.Size = New System.Drawing.Size(130, 22)
        Me.T_Total_USD_Visa.TabIndex = 620
        Me.T_Total_USD_Visa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(16, 70)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 16)
        Me.Label19.TabIndex = 619
        Me.Label19.Text = "TOTAL LBP"
        '
        'T_Total_LBP_Cash
        '
        Me.T_Total_LBP_Cash.BackColor = System.Drawing.Color.White
        Me.T_Total_LBP_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_LBP_Cash.ForeColor = System.Drawing.Color.Black
        Me.T_Total_LBP_Cash.HideSelection = False
        Me.T_Total_LBP_Cash.Location = New System.Drawing.Point(122, 70)
        Me.T_Total_LBP_Cash.Name = "T_Total_LBP_Cash"
        Me.T_Total_LBP_Cash.Size = New System.Drawing.Size(130, 22)
        Me.T_Total_LBP_Cash.TabIndex = 618
        Me.T_Total_LBP_Cash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(16, 38)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(62, 16)
        Me.Label20.TabIndex = 617
        Me.Label20.Text = "TOTAL $"
        '
        'T_Total_USD_Cash
        '
        Me.T_Total_USD_Cash.BackColor = System.Drawing.Color.White
        Me.T_Total_USD_Cash.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_USD_Cash.ForeColor = System.Drawing.Color.Black
        Me.T_Total_USD_Cash.HideSelection = False
        Me.T_Total_USD_Cash.Location = New System.Drawing.Point(122, 39)
        Me.T_Total_USD_Cash.Name = "T_Total_USD_Cash"
        Me.T_Total_USD_Cash.Size = New System.Drawing.Size(130, 22)
        Me.T_Total_USD_Cash.TabIndex = 616
        Me.T_Total_USD_Cash.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Close
        '
        Me.B_Close.BackgroundImage = CType(resources.GetObject("B_Close.BackgroundImage"), System.Drawing.Image)
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(1258, 624)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(59, 71)
        Me.B_Close.TabIndex = 1881
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(949, 12)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.Size = New System.Drawing.Size(81, 35)
        Me.DG_Temp.TabIndex = 1882
        Me.DG_Temp.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label35)
        Me.GroupBox7.Controls.Add(Me.T_Gold_Turnover)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.T_OverAll_Revenue)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.T_Sales_After_Returns)
        Me.GroupBox7.Controls.Add(Me.Label25)
        Me.GroupBox7.Controls.Add(Me.T_Total_Returns)
        Me.GroupBox7.Controls.Add(Me.T_Total_Cost)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.T_Revenue_Percentage)
        Me.GroupBox7.Controls.Add(Me.T_Revenues)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Location = New System.Drawing.Point(698, 8)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(601, 243)
        Me.GroupBox7.TabIndex = 1880
        Me.GroupBox7.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(16, 114)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(94, 16)
        Me.Label35.TabIndex = 1892
        Me.Label35.Text = "Gold Turnover"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Gold_Turnover
        '
        Me.T_Gold_Turnover.BackColor = System.Drawing.Color.White
        Me.T_Gold_Turnover.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Gold_Turnover.ForeColor = System.Drawing.Color.Black
        Me.T_Gold_Turnover.Location = New System.Drawing.Point(144, 111)
        Me.T_Gold_Turnover.Name = "T_Gold_Turnover"
        Me.T_Gold_Turnover.Size = New System.Drawing.Size(153, 22)
        Me.T_Gold_Turnover.TabIndex = 1893
        Me.T_Gold_Turnover.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(296, 181)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(116, 16)
        Me.Label22.TabIndex = 1891
        Me.Label22.Text = "Over All Revenue "
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_OverAll_Revenue
        '
        Me.T_OverAll_Revenue.BackColor = System.Drawing.Color.White
        Me.T_OverAll_Revenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_OverAll_Revenue.ForeColor = System.Drawing.Color.Black
        Me.T_OverAll_Revenue.Location = New System.Drawing.Point(429, 178)
        Me.T_OverAll_Revenue.Name = "T_OverAll_Revenue"
        Me.T_OverAll_Revenue.Size = New System.Drawing.Size(153, 22)
        Me.T_OverAll_Revenue.TabIndex = 1890
        Me.T_OverAll_Revenue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(16, 72)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(122, 16)
        Me.Label21.TabIndex = 1876
        Me.Label21.Text = "Sales After Returns"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Sales_After_Returns
        '
        Me.T_Sales_After_Returns.BackColor = System.Drawing.Color.White
        Me.T_Sales_After_Returns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Sales_After_Returns.ForeColor = System.Drawing.Color.Black
        Me.T_Sales_After_Returns.Location = New System.Drawing.Point(144, 69)
        Me.T_Sales_After_Returns.Name = "T_Sales_After_Returns"
        Me.T_Sales_After_Returns.Size = New System.Drawing.Size(153, 22)
        Me.T_Sales_After_Returns.TabIndex = 1877
        Me.T_Sales_After_Returns.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(16, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(54, 16)
        Me.Label25.TabIndex = 290
        Me.Label25.Text = "Returns"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Total_Returns
        '
        Me.T_Total_Returns.BackColor = System.Drawing.Color.White
        Me.T_Total_Returns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Returns.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Returns.Location = New System.Drawing.Point(144, 25)
        Me.T_Total_Returns.Name = "T_Total_Returns"
        Me.T_Total_Returns.Size = New System.Drawing.Size(153, 22)
        Me.T_Total_Returns.TabIndex = 1875
        Me.T_Total_Returns.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Total_Cost
        '
        Me.T_Total_Cost.BackColor = System.Drawing.Color.White
        Me.T_Total_Cost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total_Cost.ForeColor = System.Drawing.Color.Black
        Me.T_Total_Cost.Location = New System.Drawing.Point(429, 23)
        Me.T_Total_Cost.Name = "T_Total_Cost"
        Me.T_Total_Cost.Size = New System.Drawing.Size(153, 22)
        Me.T_Total_Cost.TabIndex = 1885
        Me.T_Total_Cost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(334, 109)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 16)
        Me.Label8.TabIndex = 1888
        Me.Label8.Text = "Revenue %"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(332, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 16)
        Me.Label3.TabIndex = 1884
        Me.Label3.Text = "Total Cost"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Revenue_Percentage
        '
        Me.T_Revenue_Percentage.BackColor = System.Drawing.Color.White
        Me.T_Revenue_Percentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Revenue_Percentage.ForeColor = System.Drawing.Color.Black
        Me.T_Revenue_Percentage.Location = New System.Drawing.Point(429, 106)
        Me.T_Revenue_Percentage.Name = "T_Revenue_Percentage"
        Me.T_Revenue_Percentage.Size = New System.Drawing.Size(153, 22)
        Me.T_Revenue_Percentage.TabIndex = 1889
        Me.T_Revenue_Percentage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Revenues
        '
        Me.T_Revenues.BackColor = System.Drawing.Color.White
        Me.T_Revenues.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Revenues.ForeColor = System.Drawing.Color.Black
        Me.T_Revenues.Location = New System.Drawing.Point(429, 67)
        Me.T_Revenues.Name = "T_Revenues"
        Me.T_Revenues.Size = New System.Drawing.Size(153, 22)
        Me.T_Revenues.TabIndex = 1887
        Me.T_Revenues.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(334, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 16)
        Me.Label2.TabIndex = 1886
        Me.Label2.Text = "Revenue"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DG_Gold_Purchases)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 393)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(509, 181)
        Me.GroupBox1.TabIndex = 1890
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Gold Purchases"
        '
        'DG_Gold_Purchases
        '
        Me.DG_Gold_Purchases.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_Gold_Purchases.BackgroundColor = System.Drawing.Color.White
        Me.DG_Gold_Purchases.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Gold_Purchases.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Gold_Purchases.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Gold_Purchases.Location = New System.Drawing.Point(8, 18)
        Me.DG_Gold_Purchases.Name = "DG_Gold_Purchases"
        Me.DG_Gold_Purchases.RowHeadersVisible = False
        Me.DG_Gold_Purchases.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Gold_Purchases.Size = New System.Drawing.Size(495, 149)
        Me.DG_Gold_Purchases.TabIndex = 1970
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.DG_Maintenance_Special_Orders)
        Me.GroupBox8.Location = New System.Drawing.Point(527, 392)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(691, 181)
        Me.GroupBox8.TabIndex = 1891
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Maintenance / Special Orders"
        '
        'DG_Maintenance_Special_Orders
        '
        Me.DG_Maintenance_Special_Orders.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_Maintenance_Special_Orders.BackgroundColor = System.Drawing.Color.White
        Me.DG_Maintenance_Special_Orders.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Maintenance_Special_Orders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Maintenance_Special_Orders.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Maintenance_Special_Orders.Location = New System.Drawing.Point(6, 26)
        Me.DG_Maintenance_Special_Orders.Name = "DG_Maintenance_Special_Orders"
        Me.DG_Maintenance_Special_Orders.RowHeadersVisible = False
        Me.DG_Maintenance_Special_Orders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Maintenance_Special_Orders.Size = New System.Drawing.Size(664, 149)
        Me.DG_Maintenance_Special_Orders.TabIndex = 1969
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.DG_Client_PV)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 575)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(509, 142)
        Me.GroupBox9.TabIndex = 1971
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Client Payment Vouchers - From Gold Pruchases"
        '
        'DG_Client_PV
        '
        Me.DG_Client_PV.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_Client_PV.BackgroundColor = System.Drawing.Color.White
        Me.DG_Client_PV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_Client_PV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Client_PV.DefaultCellStyle = DataGridViewCellStyle3
        Me.DG_Client_PV.Location = New System.Drawing.Point(8, 18)
        Me.DG_Client_PV.Name = "DG_Client_PV"
        Me.DG_Client_PV.RowHeadersVisible = False
        Me.DG_Client_PV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Client_PV.Size = New System.Drawing.Size(495, 111)
        Me.DG_Client_PV.TabIndex = 1970
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Controls.Add(Me.T_Credit_Card_Comission)
        Me.GroupBox10.Controls.Add(Me.Label33)
        Me.GroupBox10.Controls.Add(Me.T_Exp_USD)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.T_Exp_LBP)
        Me.GroupBox10.Location = New System.Drawing.Point(1, 132)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(317, 119)
        Me.GroupBox10.TabIndex = 1882
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Expenses"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(25, 94)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(141, 16)
        Me.Label36.TabIndex = 1878
        Me.Label36.Text = "Credit Card Comission"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Credit_Card_Comission
        '
        Me.T_Credit_Card_Comission.BackColor = System.Drawing.Color.White
        Me.T_Credit_Card_Comission.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Credit_Card_Comission.ForeColor = System.Drawing.Color.Black
        Me.T_Credit_Card_Comission.Location = New System.Drawing.Point(172, 91)
        Me.T_Credit_Card_Comission.Name = "T_Credit_Card_Comission"
        Me.T_Credit_Card_Comission.Size = New System.Drawing.Size(115, 22)
        Me.T_Credit_Card_Comission.TabIndex = 1879
        Me.T_Credit_Card_Comission.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(25, 54)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(71, 16)
        Me.Label33.TabIndex = 1876
        Me.Label33.Text = "Total USD"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Exp_USD
        '
        Me.T_Exp_USD.BackColor = System.Drawing.Color.White
        Me.T_Exp_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Exp_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Exp_USD.Location = New System.Drawing.Point(107, 51)
        Me.T_Exp_USD.Name = "T_Exp_USD"
        Me.T_Exp_USD.Size = New System.Drawing.Size(180, 22)
        Me.T_Exp_USD.TabIndex = 1877
        Me.T_Exp_USD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(20, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(67, 16)
        Me.Label34.TabIndex = 290
        Me.Label34.Text = "Total LBP"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Exp_LBP
        '
        Me.T_Exp_LBP.BackColor = System.Drawing.Color.White
        Me.T_Exp_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Exp_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_Exp_LBP.Location = New System.Drawing.Point(107, 17)
        Me.T_Exp_LBP.Name = "T_Exp_LBP"
        Me.T_Exp_LBP.Size = New System.Drawing.Size(180, 22)
        Me.T_Exp_LBP.TabIndex = 1875
        Me.T_Exp_LBP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Print
        '
        Me.B_Print.BackgroundImage = CType(resources.GetObject("B_Print.BackgroundImage"), System.Drawing.Image)
        Me.B_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Print.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Print.FlatAppearance.BorderSize = 0
        Me.B_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print.ForeColor = System.Drawing.Color.Black
        Me.B_Print.Location = New System.Drawing.Point(1236, 496)
        Me.B_Print.Name = "B_Print"
        Me.B_Print.Size = New System.Drawing.Size(101, 77)
        Me.B_Print.TabIndex = 1972
        Me.B_Print.UseVisualStyleBackColor = True
        '
        'DG_RV_Credit_Cards
        '
        Me.DG_RV_Credit_Cards.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_RV_Credit_Cards.BackgroundColor = System.Drawing.Color.White
        Me.DG_RV_Credit_Cards.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DG_RV_Credit_Cards.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_RV_Credit_Cards.DefaultCellStyle = DataGridViewCellStyle4
        Me.DG_RV_Credit_Cards.Location = New System.Drawing.Point(1236, 257)
        Me.DG_RV_Credit_Cards.Name = "DG_RV_Credit_Cards"
        Me.DG_RV_Credit_Cards.RowHeadersVisible = False
        Me.DG_RV_Credit_Cards.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_RV_Credit_Cards.Size = New System.Drawing.Size(495, 200)
        Me.DG_RV_Credit_Cards.TabIndex = 1973
        '
        'Frm_Reports_Statistics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1532, 746)
        Me.Controls.Add(Me.DG_RV_Credit_Cards)
        Me.Controls.Add(Me.B_Print)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.B_Search)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Reports_Statistics"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Statistics"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DG_Gold_Purchases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        CType(Me.DG_Maintenance_Special_Orders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        CType(Me.DG_Client_PV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.DG_RV_Credit_Cards, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents B_Search As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Supp_USD As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Supp_LBP As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_C_CR As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_C_DR As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Sales_Gross_Sales As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_S_CR As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents T_S_DR As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents T_PMT_LBP_Cheques As TextBox
    Friend WithEvents T_PMT_USD_Cheques As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents T_PMT_LBP_Cash As TextBox
    Friend WithEvents L_CASH As Label
    Friend WithEvents T_PMT_USD_Cash As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Total_LBP_Visa As TextBox
    Friend WithEvents T_Total_USD_Visa As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_Total_LBP_Cash As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents T_Total_USD_Cash As TextBox
    Friend WithEvents B_Close As Button
    Friend WithEvents DG_Temp As DataGridView
    Friend WithEvents Label24 As Label
    Friend WithEvents T_Sales_Discounts As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label25 As Label
    Friend WithEvents T_Total_Returns As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents T_Sales_After_Returns As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Revenue_Percentage As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Revenues As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Total_Cost As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents T_PMT_GOLD As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents T_S_CR_GOLD As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents T_S_DR_Gold As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents T_Supp_Gold As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Total_LBP_Cheques As TextBox
    Friend WithEvents T_Total_USD_Cheques As TextBox
    Friend WithEvents DG_Maintenance_Special_Orders As DataGridView
    Friend WithEvents DG_Gold_Purchases As DataGridView
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents DG_Client_PV As DataGridView
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Label33 As Label
    Friend WithEvents T_Exp_USD As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents T_Exp_LBP As TextBox
    Friend WithEvents B_Print As Button
    Friend WithEvents Label22 As Label
    Friend WithEvents T_OverAll_Revenue As TextBox
    Friend WithEvents DG_RV_Credit_Cards As DataGridView
    Friend WithEvents Label35 As Label
    Friend WithEvents T_Gold_Turnover As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents T_Credit_Card_Comission As TextBox
End Class
