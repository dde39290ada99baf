<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Stock_Gold_Item_Add_Items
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Stock_Gold_Item_Add_Items))
        Me.T_Weight_Show_Room = New System.Windows.Forms.TextBox()
        Me.L_Weight_SR = New System.Windows.Forms.Label()
        Me.T_Qty_Show_Room = New System.Windows.Forms.TextBox()
        Me.T_S_ID = New System.Windows.Forms.TextBox()
        Me.L_Qty_SR = New System.Windows.Forms.Label()
        Me.B_Proceed = New System.Windows.Forms.Button()
        Me.B_Save_Close = New System.Windows.Forms.Button()
        Me.B_Save_New = New System.Windows.Forms.Button()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_EUR = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.T_Cost_Price_EUR = New System.Windows.Forms.TextBox()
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
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.T_Company_Name = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_SubCategory = New System.Windows.Forms.ComboBox()
        Me.T_Add_Weight_Show_Room = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Add_Qty_Showroom = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Add_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Add_Qty = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.P_Barcode = New System.Windows.Forms.Panel()
        Me.L_Barcode = New System.Windows.Forms.Label()
        Me.B_Print_Barcode = New System.Windows.Forms.Button()
        Me.T_Qty_Print = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Labor_Selling = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Ref_Number_Search = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.B_Check_By_Ref = New System.Windows.Forms.Button()
        Me.T_Reason = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.P_Image = New System.Windows.Forms.Panel()
        Me.B_Capture_Image = New System.Windows.Forms.Button()
        Me.B_Upload_Image = New System.Windows.Forms.Button()
        Me.PB_Gallery1 = New System.Windows.Forms.PictureBox()
        Me.P_Details.SuspendLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Barcode.SuspendLayout()
        Me.P_Image.SuspendLayout()
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.T_Weight_Show_Room.TabIndex = 1855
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
        Me.T_Qty_Show_Room.TabIndex = 1853
        '
        'T_S_ID
        '
        Me.T_S_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_S_ID.Location = New System.Drawing.Point(1337, 8)
        Me.T_S_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_S_ID.Name = "T_S_ID"
        Me.T_S_ID.Size = New System.Drawing.Size(31, 34)
        Me.T_S_ID.TabIndex = 1902
        Me.T_S_ID.Visible = False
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
        'B_Proceed
        '
        Me.B_Proceed.BackgroundImage = CType(resources.GetObject("B_Proceed.BackgroundImage"), System.Drawing.Image)
        Me.B_Proceed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Proceed.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Proceed.FlatAppearance.BorderSize = 0
        Me.B_Proceed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Proceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Proceed.ForeColor = System.Drawing.Color.White
        Me.B_Proceed.Location = New System.Drawing.Point(911, 104)
        Me.B_Proceed.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Proceed.Name = "B_Proceed"
        Me.B_Proceed.Size = New System.Drawing.Size(256, 50)
        Me.B_Proceed.TabIndex = 4
        Me.B_Proceed.Text = "Check if it exists"
        Me.B_Proceed.UseVisualStyleBackColor = True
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
        Me.B_Save_Close.Location = New System.Drawing.Point(1114, 763)
        Me.B_Save_Close.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Save_Close.Name = "B_Save_Close"
        Me.B_Save_Close.Size = New System.Drawing.Size(193, 50)
        Me.B_Save_Close.TabIndex = 10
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
        Me.B_Save_New.Location = New System.Drawing.Point(1114, 689)
        Me.B_Save_New.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Save_New.Name = "B_Save_New"
        Me.B_Save_New.Size = New System.Drawing.Size(193, 50)
        Me.B_Save_New.TabIndex = 9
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
        Me.T_Ref_Number.TabIndex = 1849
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
        Me.T_Weight_Gold.TabIndex = 5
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
        Me.T_Selling_Price_EUR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_EUR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_EUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_EUR.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_EUR.Location = New System.Drawing.Point(499, 268)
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
        Me.Label17.Location = New System.Drawing.Point(517, 232)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(234, 20)
        Me.Label17.TabIndex = 1844
        Me.Label17.Text = "Labor Selling Price EUR/gram"
        Me.Label17.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(507, 168)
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
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1114, 864)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(193, 50)
        Me.Button1.TabIndex = 1903
        Me.Button1.Text = "Close"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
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
        'P_Details
        '
        Me.P_Details.Controls.Add(Me.T_Weight_Show_Room)
        Me.P_Details.Controls.Add(Me.L_Weight_SR)
        Me.P_Details.Controls.Add(Me.T_Qty_Show_Room)
        Me.P_Details.Controls.Add(Me.L_Qty_SR)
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
        Me.P_Details.Location = New System.Drawing.Point(12, 182)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1295, 315)
        Me.P_Details.TabIndex = 1900
        '
        'T_Cost_Price_EUR
        '
        Me.T_Cost_Price_EUR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_EUR.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_EUR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_EUR.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_EUR.Location = New System.Drawing.Point(499, 187)
        Me.T_Cost_Price_EUR.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_EUR.Name = "T_Cost_Price_EUR"
        Me.T_Cost_Price_EUR.Size = New System.Drawing.Size(173, 26)
        Me.T_Cost_Price_EUR.TabIndex = 14
        '
        'T_Selling_Price_LBP
        '
        Me.T_Selling_Price_LBP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_LBP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_LBP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_LBP.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_LBP.Location = New System.Drawing.Point(281, 268)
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
        Me.Label12.Location = New System.Drawing.Point(277, 232)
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
        Me.T_Cost_Price_LBP.Location = New System.Drawing.Point(281, 186)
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
        Me.Label11.Location = New System.Drawing.Point(282, 163)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(217, 20)
        Me.Label11.TabIndex = 596
        Me.Label11.Text = "Labor Cost Price LBP/gram"
        '
        'T_Percentage_Inc
        '
        Me.T_Percentage_Inc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Percentage_Inc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Percentage_Inc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Percentage_Inc.ForeColor = System.Drawing.Color.Black
        Me.T_Percentage_Inc.Location = New System.Drawing.Point(895, 198)
        Me.T_Percentage_Inc.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Percentage_Inc.Name = "T_Percentage_Inc"
        Me.T_Percentage_Inc.Size = New System.Drawing.Size(173, 26)
        Me.T_Percentage_Inc.TabIndex = 13
        Me.T_Percentage_Inc.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(905, 175)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 20)
        Me.Label4.TabIndex = 595
        Me.Label4.Text = "% Inc"
        Me.Label4.Visible = False
        '
        'T_Selling_Price_USD
        '
        Me.T_Selling_Price_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_USD.Location = New System.Drawing.Point(27, 268)
        Me.T_Selling_Price_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Selling_Price_USD.Name = "T_Selling_Price_USD"
        Me.T_Selling_Price_USD.Size = New System.Drawing.Size(160, 26)
        Me.T_Selling_Price_USD.TabIndex = 15
        Me.T_Selling_Price_USD.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(24, 232)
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
        Me.T_Cost_Price_Usd.Location = New System.Drawing.Point(28, 186)
        Me.T_Cost_Price_Usd.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_Usd.Name = "T_Cost_Price_Usd"
        Me.T_Cost_Price_Usd.Size = New System.Drawing.Size(159, 26)
        Me.T_Cost_Price_Usd.TabIndex = 12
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
        Me.T_QTY.TabIndex = 4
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
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(1255, 122)
        Me.DG_Temp.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.RowHeadersWidth = 51
        Me.DG_Temp.Size = New System.Drawing.Size(52, 32)
        Me.DG_Temp.TabIndex = 1895
        Me.DG_Temp.Visible = False
        '
        'T_Company_Name
        '
        Me.T_Company_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Company_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Company_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Company_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Company_Name.Location = New System.Drawing.Point(401, 46)
        Me.T_Company_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Company_Name.Name = "T_Company_Name"
        Me.T_Company_Name.Size = New System.Drawing.Size(412, 26)
        Me.T_Company_Name.TabIndex = 1893
        Me.T_Company_Name.Text = "Select Supplier"
        Me.T_Company_Name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.T_Company_Name.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(401, 92)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.TabIndex = 1899
        Me.Label1.Text = "Sub Category"
        '
        'CB_Category
        '
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(25, 114)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(323, 28)
        Me.CB_Category.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(25, 91)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 20)
        Me.Label2.TabIndex = 1897
        Me.Label2.Text = "Category"
        '
        'CB_SubCategory
        '
        Me.CB_SubCategory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_SubCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_SubCategory.ForeColor = System.Drawing.Color.Black
        Me.CB_SubCategory.FormattingEnabled = True
        Me.CB_SubCategory.Location = New System.Drawing.Point(401, 115)
        Me.CB_SubCategory.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_SubCategory.Name = "CB_SubCategory"
        Me.CB_SubCategory.Size = New System.Drawing.Size(412, 28)
        Me.CB_SubCategory.TabIndex = 3
        '
        'T_Add_Weight_Show_Room
        '
        Me.T_Add_Weight_Show_Room.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Add_Weight_Show_Room.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Add_Weight_Show_Room.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Add_Weight_Show_Room.ForeColor = System.Drawing.Color.Black
        Me.T_Add_Weight_Show_Room.Location = New System.Drawing.Point(972, 628)
        Me.T_Add_Weight_Show_Room.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Add_Weight_Show_Room.Name = "T_Add_Weight_Show_Room"
        Me.T_Add_Weight_Show_Room.Size = New System.Drawing.Size(173, 30)
        Me.T_Add_Weight_Show_Room.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(907, 599)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(290, 25)
        Me.Label6.TabIndex = 1911
        Me.Label6.Text = "Weight of Gold - Show Room"
        '
        'T_Add_Qty_Showroom
        '
        Me.T_Add_Qty_Showroom.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Add_Qty_Showroom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Add_Qty_Showroom.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Add_Qty_Showroom.ForeColor = System.Drawing.Color.Black
        Me.T_Add_Qty_Showroom.Location = New System.Drawing.Point(743, 628)
        Me.T_Add_Qty_Showroom.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Add_Qty_Showroom.Name = "T_Add_Qty_Showroom"
        Me.T_Add_Qty_Showroom.Size = New System.Drawing.Size(105, 30)
        Me.T_Add_Qty_Showroom.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(699, 599)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(181, 25)
        Me.Label8.TabIndex = 1909
        Me.Label8.Text = "Qty - Show Room"
        '
        'T_Add_Weight_Gold
        '
        Me.T_Add_Weight_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Add_Weight_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Add_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Add_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Add_Weight_Gold.Location = New System.Drawing.Point(972, 550)
        Me.T_Add_Weight_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Add_Weight_Gold.Name = "T_Add_Weight_Gold"
        Me.T_Add_Weight_Gold.Size = New System.Drawing.Size(173, 30)
        Me.T_Add_Weight_Gold.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(975, 522)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(155, 25)
        Me.Label9.TabIndex = 1907
        Me.Label9.Text = "Weight of Gold"
        '
        'T_Add_Qty
        '
        Me.T_Add_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Add_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Add_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Add_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Add_Qty.Location = New System.Drawing.Point(736, 550)
        Me.T_Add_Qty.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Add_Qty.Name = "T_Add_Qty"
        Me.T_Add_Qty.Size = New System.Drawing.Size(105, 30)
        Me.T_Add_Qty.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(740, 521)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 25)
        Me.Label10.TabIndex = 1906
        Me.Label10.Text = "Qty"
        '
        'P_Barcode
        '
        Me.P_Barcode.Controls.Add(Me.L_Barcode)
        Me.P_Barcode.Controls.Add(Me.B_Print_Barcode)
        Me.P_Barcode.Controls.Add(Me.T_Qty_Print)
        Me.P_Barcode.Controls.Add(Me.Label15)
        Me.P_Barcode.Controls.Add(Me.T_Labor_Selling)
        Me.P_Barcode.Controls.Add(Me.Label18)
        Me.P_Barcode.Location = New System.Drawing.Point(24, 522)
        Me.P_Barcode.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Barcode.Name = "P_Barcode"
        Me.P_Barcode.Size = New System.Drawing.Size(656, 164)
        Me.P_Barcode.TabIndex = 1912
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
        Me.T_Qty_Print.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Print.Location = New System.Drawing.Point(41, 119)
        Me.T_Qty_Print.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Qty_Print.Name = "T_Qty_Print"
        Me.T_Qty_Print.Size = New System.Drawing.Size(173, 26)
        Me.T_Qty_Print.TabIndex = 1860
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(64, 96)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(111, 20)
        Me.Label15.TabIndex = 1861
        Me.Label15.Text = "Qty To Print"
        '
        'T_Labor_Selling
        '
        Me.T_Labor_Selling.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Labor_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Labor_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Labor_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_Labor_Selling.Location = New System.Drawing.Point(41, 52)
        Me.T_Labor_Selling.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Labor_Selling.Name = "T_Labor_Selling"
        Me.T_Labor_Selling.Size = New System.Drawing.Size(173, 26)
        Me.T_Labor_Selling.TabIndex = 1858
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(11, 28)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(212, 20)
        Me.Label18.TabIndex = 1859
        Me.Label18.Text = "Labor  Price USD /gram"
        '
        'T_Ref_Number_Search
        '
        Me.T_Ref_Number_Search.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number_Search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number_Search.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number_Search.Location = New System.Drawing.Point(24, 46)
        Me.T_Ref_Number_Search.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ref_Number_Search.Name = "T_Ref_Number_Search"
        Me.T_Ref_Number_Search.Size = New System.Drawing.Size(324, 26)
        Me.T_Ref_Number_Search.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(20, 22)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(157, 20)
        Me.Label20.TabIndex = 1858
        Me.Label20.Text = "Ref Number Search"
        '
        'B_Check_By_Ref
        '
        Me.B_Check_By_Ref.BackgroundImage = CType(resources.GetObject("B_Check_By_Ref.BackgroundImage"), System.Drawing.Image)
        Me.B_Check_By_Ref.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Check_By_Ref.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Check_By_Ref.FlatAppearance.BorderSize = 0
        Me.B_Check_By_Ref.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Check_By_Ref.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Check_By_Ref.ForeColor = System.Drawing.Color.White
        Me.B_Check_By_Ref.Location = New System.Drawing.Point(912, 33)
        Me.B_Check_By_Ref.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Check_By_Ref.Name = "B_Check_By_Ref"
        Me.B_Check_By_Ref.Size = New System.Drawing.Size(256, 50)
        Me.B_Check_By_Ref.TabIndex = 1913
        Me.B_Check_By_Ref.Text = "Check By Ref Number"
        Me.B_Check_By_Ref.UseVisualStyleBackColor = True
        '
        'T_Reason
        '
        Me.T_Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Reason.ForeColor = System.Drawing.Color.Black
        Me.T_Reason.Location = New System.Drawing.Point(65, 727)
        Me.T_Reason.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Reason.Multiline = True
        Me.T_Reason.Name = "T_Reason"
        Me.T_Reason.Size = New System.Drawing.Size(401, 190)
        Me.T_Reason.TabIndex = 1857
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(61, 704)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 20)
        Me.Label21.TabIndex = 1858
        Me.Label21.Text = "Remarks"
        '
        'P_Image
        '
        Me.P_Image.Controls.Add(Me.B_Capture_Image)
        Me.P_Image.Controls.Add(Me.B_Upload_Image)
        Me.P_Image.Controls.Add(Me.PB_Gallery1)
        Me.P_Image.Location = New System.Drawing.Point(507, 715)
        Me.P_Image.Margin = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.P_Image.Name = "P_Image"
        Me.P_Image.Size = New System.Drawing.Size(552, 197)
        Me.P_Image.TabIndex = 1976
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
        'Frm_Operations_Stock_Gold_Item_Add_Items
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1335, 922)
        Me.Controls.Add(Me.P_Image)
        Me.Controls.Add(Me.T_Reason)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.B_Check_By_Ref)
        Me.Controls.Add(Me.T_Ref_Number_Search)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.P_Barcode)
        Me.Controls.Add(Me.T_Add_Weight_Show_Room)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Add_Qty_Showroom)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Add_Weight_Gold)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_Add_Qty)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_S_ID)
        Me.Controls.Add(Me.B_Proceed)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.P_Details)
        Me.Controls.Add(Me.B_Save_Close)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.B_Save_New)
        Me.Controls.Add(Me.T_Company_Name)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Category)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CB_SubCategory)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Operations_Stock_Gold_Item_Add_Items"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Stock Gold Item - Add Items"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        CType(Me.DG_Temp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Barcode.ResumeLayout(False)
        Me.P_Barcode.PerformLayout()
        Me.P_Image.ResumeLayout(False)
        CType(Me.PB_Gallery1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_Weight_Show_Room As System.Windows.Forms.TextBox
    Friend WithEvents L_Weight_SR As System.Windows.Forms.Label
    Friend WithEvents T_Qty_Show_Room As System.Windows.Forms.TextBox
    Friend WithEvents T_S_ID As System.Windows.Forms.TextBox
    Friend WithEvents L_Qty_SR As System.Windows.Forms.Label
    Friend WithEvents B_Proceed As System.Windows.Forms.Button
    Friend WithEvents B_Save_Close As System.Windows.Forms.Button
    Friend WithEvents B_Save_New As System.Windows.Forms.Button
    Friend WithEvents T_Ref_Number As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_Weight_Gold As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents T_Selling_Price_EUR As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents T_Description As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents P_Details As System.Windows.Forms.Panel
    Friend WithEvents T_Cost_Price_EUR As System.Windows.Forms.TextBox
    Friend WithEvents T_Selling_Price_LBP As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents T_Cost_Price_LBP As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents T_Percentage_Inc As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents T_Selling_Price_USD As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents T_Cost_Price_Usd As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents T_QTY As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DG_Temp As System.Windows.Forms.DataGridView
    Friend WithEvents T_Company_Name As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB_Category As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CB_SubCategory As System.Windows.Forms.ComboBox
    Friend WithEvents T_Add_Weight_Show_Room As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents T_Add_Qty_Showroom As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents T_Add_Weight_Gold As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents T_Add_Qty As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents P_Barcode As System.Windows.Forms.Panel
    Friend WithEvents L_Barcode As System.Windows.Forms.Label
    Friend WithEvents B_Print_Barcode As System.Windows.Forms.Button
    Friend WithEvents T_Qty_Print As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents T_Labor_Selling As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents T_Ref_Number_Search As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents B_Check_By_Ref As System.Windows.Forms.Button
    Friend WithEvents T_Reason As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents P_Image As Panel
    Friend WithEvents B_Capture_Image As Button
    Friend WithEvents B_Upload_Image As Button
    Friend WithEvents PB_Gallery1 As PictureBox
End Class
