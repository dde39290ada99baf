<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Stock_Diamond_Other_New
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB_SubCategory = New System.Windows.Forms.ComboBox()
        Me.B_Proceed = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Company_Name = New System.Windows.Forms.TextBox()
        Me.B_Load_Client_2 = New System.Windows.Forms.Button()
        Me.T_S_ID = New System.Windows.Forms.TextBox()
        Me.P_Details = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB_Type_Stone = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB_Quality_Diamond = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CB_COLOR = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CB_SIZE = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Weight_Gold = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Weight_Show_Room = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.T_Weight_Diamonds = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.L_Qty_SR = New System.Windows.Forms.Label()
        Me.T_Qty_Show_Room = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.T_Cost_Price_Usd = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.T_Selling_Price_USD = New System.Windows.Forms.TextBox()
        Me.B_Save_New = New System.Windows.Forms.Button()
        Me.P_Barcode = New System.Windows.Forms.Panel()
        Me.L_Barcode = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Qty_Print = New System.Windows.Forms.TextBox()
        Me.B_Print_Barcode = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.P_Details.SuspendLayout()
        Me.P_Barcode.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(20, 20)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Category"
        '
        'CB_Category
        '
        Me.CB_Category.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Category.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Category.ForeColor = System.Drawing.Color.Black
        Me.CB_Category.FormattingEnabled = True
        Me.CB_Category.Location = New System.Drawing.Point(20, 44)
        Me.CB_Category.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(330, 28)
        Me.CB_Category.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(370, 20)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Sub Category"
        '
        'CB_SubCategory
        '
        Me.CB_SubCategory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_SubCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_SubCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_SubCategory.ForeColor = System.Drawing.Color.Black
        Me.CB_SubCategory.FormattingEnabled = True
        Me.CB_SubCategory.Location = New System.Drawing.Point(370, 44)
        Me.CB_SubCategory.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_SubCategory.Name = "CB_SubCategory"
        Me.CB_SubCategory.Size = New System.Drawing.Size(300, 28)
        Me.CB_SubCategory.TabIndex = 4
        '
        'B_Proceed
        '
        Me.B_Proceed.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Proceed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Proceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Proceed.ForeColor = System.Drawing.Color.White
        Me.B_Proceed.Location = New System.Drawing.Point(690, 36)
        Me.B_Proceed.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Proceed.Name = "B_Proceed"
        Me.B_Proceed.Size = New System.Drawing.Size(190, 45)
        Me.B_Proceed.TabIndex = 5
        Me.B_Proceed.Text = "Proceed"
        Me.B_Proceed.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(20, 95)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Supplier"
        '
        'T_Company_Name
        '
        Me.T_Company_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Company_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Company_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Company_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Company_Name.Location = New System.Drawing.Point(20, 119)
        Me.T_Company_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Company_Name.Name = "T_Company_Name"
        Me.T_Company_Name.Size = New System.Drawing.Size(560, 26)
        Me.T_Company_Name.TabIndex = 7
        Me.T_Company_Name.Text = "Select Supplier"
        Me.T_Company_Name.ReadOnly = True
        '
        'B_Load_Client_2
        '
        Me.B_Load_Client_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Load_Client_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Load_Client_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load_Client_2.ForeColor = System.Drawing.Color.White
        Me.B_Load_Client_2.Location = New System.Drawing.Point(590, 110)
        Me.B_Load_Client_2.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Load_Client_2.Name = "B_Load_Client_2"
        Me.B_Load_Client_2.Size = New System.Drawing.Size(120, 45)
        Me.B_Load_Client_2.TabIndex = 8
        Me.B_Load_Client_2.Text = "Supplier"
        Me.B_Load_Client_2.UseVisualStyleBackColor = False
        '
        'T_S_ID
        '
        Me.T_S_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_S_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_S_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_S_ID.ForeColor = System.Drawing.Color.Black
        Me.T_S_ID.Location = New System.Drawing.Point(730, 119)
        Me.T_S_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_S_ID.Name = "T_S_ID"
        Me.T_S_ID.Size = New System.Drawing.Size(60, 26)
        Me.T_S_ID.TabIndex = 9
        Me.T_S_ID.Visible = False
        '
        'P_Details
        '
        Me.P_Details.Controls.Add(Me.Label3)
        Me.P_Details.Controls.Add(Me.T_Ref_Number)
        Me.P_Details.Controls.Add(Me.Label13)
        Me.P_Details.Controls.Add(Me.T_Description)
        Me.P_Details.Controls.Add(Me.Label4)
        Me.P_Details.Controls.Add(Me.CB_Type_Stone)
        Me.P_Details.Controls.Add(Me.Label5)
        Me.P_Details.Controls.Add(Me.CB_Quality_Diamond)
        Me.P_Details.Controls.Add(Me.Label6)
        Me.P_Details.Controls.Add(Me.CB_COLOR)
        Me.P_Details.Controls.Add(Me.Label7)
        Me.P_Details.Controls.Add(Me.CB_SIZE)
        Me.P_Details.Controls.Add(Me.Label11)
        Me.P_Details.Controls.Add(Me.T_Weight_Gold)
        Me.P_Details.Controls.Add(Me.Label12)
        Me.P_Details.Controls.Add(Me.T_Weight_Show_Room)
        Me.P_Details.Controls.Add(Me.Label14)
        Me.P_Details.Controls.Add(Me.T_Weight_Diamonds)
        Me.P_Details.Controls.Add(Me.Label19)
        Me.P_Details.Controls.Add(Me.T_QTY)
        Me.P_Details.Controls.Add(Me.L_Qty_SR)
        Me.P_Details.Controls.Add(Me.T_Qty_Show_Room)
        Me.P_Details.Controls.Add(Me.Label15)
        Me.P_Details.Controls.Add(Me.T_Cost_Price_Usd)
        Me.P_Details.Controls.Add(Me.Label16)
        Me.P_Details.Controls.Add(Me.T_Selling_Price_USD)
        Me.P_Details.Controls.Add(Me.B_Save_New)
        Me.P_Details.Location = New System.Drawing.Point(20, 165)
        Me.P_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Details.Name = "P_Details"
        Me.P_Details.Size = New System.Drawing.Size(1060, 330)
        Me.P_Details.TabIndex = 10
        Me.P_Details.Enabled = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(10, 10)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Ref Number"
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(10, 34)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(190, 26)
        Me.T_Ref_Number.TabIndex = 12
        Me.T_Ref_Number.ReadOnly = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(230, 10)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Description"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(230, 34)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(610, 26)
        Me.T_Description.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(10, 75)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Stone Type"
        '
        'CB_Type_Stone
        '
        Me.CB_Type_Stone.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Type_Stone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Type_Stone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Type_Stone.ForeColor = System.Drawing.Color.Black
        Me.CB_Type_Stone.FormattingEnabled = True
        Me.CB_Type_Stone.Location = New System.Drawing.Point(10, 99)
        Me.CB_Type_Stone.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Type_Stone.Name = "CB_Type_Stone"
        Me.CB_Type_Stone.Size = New System.Drawing.Size(190, 28)
        Me.CB_Type_Stone.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(230, 75)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Diamond Quality"
        '
        'CB_Quality_Diamond
        '
        Me.CB_Quality_Diamond.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_Quality_Diamond.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Quality_Diamond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Quality_Diamond.ForeColor = System.Drawing.Color.Black
        Me.CB_Quality_Diamond.FormattingEnabled = True
        Me.CB_Quality_Diamond.Location = New System.Drawing.Point(230, 99)
        Me.CB_Quality_Diamond.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Quality_Diamond.Name = "CB_Quality_Diamond"
        Me.CB_Quality_Diamond.Size = New System.Drawing.Size(190, 28)
        Me.CB_Quality_Diamond.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(450, 75)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "Color"
        '
        'CB_COLOR
        '
        Me.CB_COLOR.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_COLOR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_COLOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_COLOR.ForeColor = System.Drawing.Color.Black
        Me.CB_COLOR.FormattingEnabled = True
        Me.CB_COLOR.Location = New System.Drawing.Point(450, 99)
        Me.CB_COLOR.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_COLOR.Name = "CB_COLOR"
        Me.CB_COLOR.Size = New System.Drawing.Size(190, 28)
        Me.CB_COLOR.TabIndex = 20
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(650, 75)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Size"
        '
        'CB_SIZE
        '
        Me.CB_SIZE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CB_SIZE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_SIZE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_SIZE.ForeColor = System.Drawing.Color.Black
        Me.CB_SIZE.FormattingEnabled = True
        Me.CB_SIZE.Location = New System.Drawing.Point(650, 99)
        Me.CB_SIZE.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_SIZE.Name = "CB_SIZE"
        Me.CB_SIZE.Size = New System.Drawing.Size(190, 28)
        Me.CB_SIZE.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(10, 140)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Weight of Gold"
        '
        'T_Weight_Gold
        '
        Me.T_Weight_Gold.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Gold.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Gold.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Gold.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Gold.Location = New System.Drawing.Point(10, 164)
        Me.T_Weight_Gold.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Gold.Name = "T_Weight_Gold"
        Me.T_Weight_Gold.Size = New System.Drawing.Size(190, 26)
        Me.T_Weight_Gold.TabIndex = 24
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(230, 140)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Weight of Gold - Show Room"
        '
        'T_Weight_Show_Room
        '
        Me.T_Weight_Show_Room.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Show_Room.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Show_Room.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Show_Room.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Show_Room.Location = New System.Drawing.Point(230, 164)
        Me.T_Weight_Show_Room.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Show_Room.Name = "T_Weight_Show_Room"
        Me.T_Weight_Show_Room.Size = New System.Drawing.Size(190, 26)
        Me.T_Weight_Show_Room.TabIndex = 26
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(450, 140)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Weight of Diamonds (ct)"
        '
        'T_Weight_Diamonds
        '
        Me.T_Weight_Diamonds.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Weight_Diamonds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Weight_Diamonds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Weight_Diamonds.ForeColor = System.Drawing.Color.Black
        Me.T_Weight_Diamonds.Location = New System.Drawing.Point(450, 164)
        Me.T_Weight_Diamonds.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Weight_Diamonds.Name = "T_Weight_Diamonds"
        Me.T_Weight_Diamonds.Size = New System.Drawing.Size(190, 26)
        Me.T_Weight_Diamonds.TabIndex = 28
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(10, 205)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "Qty"
        '
        'T_QTY
        '
        Me.T_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(10, 229)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(4)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(190, 26)
        Me.T_QTY.TabIndex = 30
        '
        'L_Qty_SR
        '
        Me.L_Qty_SR.AutoSize = True
        Me.L_Qty_SR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_Qty_SR.ForeColor = System.Drawing.Color.Black
        Me.L_Qty_SR.Location = New System.Drawing.Point(230, 205)
        Me.L_Qty_SR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Qty_SR.Name = "L_Qty_SR"
        Me.L_Qty_SR.TabIndex = 31
        Me.L_Qty_SR.Text = "Qty Show Room"
        '
        'T_Qty_Show_Room
        '
        Me.T_Qty_Show_Room.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty_Show_Room.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Show_Room.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Show_Room.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Show_Room.Location = New System.Drawing.Point(230, 229)
        Me.T_Qty_Show_Room.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Qty_Show_Room.Name = "T_Qty_Show_Room"
        Me.T_Qty_Show_Room.Size = New System.Drawing.Size(190, 26)
        Me.T_Qty_Show_Room.TabIndex = 32
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(450, 205)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "Cost Price USD"
        '
        'T_Cost_Price_Usd
        '
        Me.T_Cost_Price_Usd.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Cost_Price_Usd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Cost_Price_Usd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Cost_Price_Usd.ForeColor = System.Drawing.Color.Black
        Me.T_Cost_Price_Usd.Location = New System.Drawing.Point(450, 229)
        Me.T_Cost_Price_Usd.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Cost_Price_Usd.Name = "T_Cost_Price_Usd"
        Me.T_Cost_Price_Usd.Size = New System.Drawing.Size(190, 26)
        Me.T_Cost_Price_Usd.TabIndex = 34
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(650, 205)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "Selling Price USD"
        '
        'T_Selling_Price_USD
        '
        Me.T_Selling_Price_USD.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Selling_Price_USD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_Price_USD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Selling_Price_USD.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_Price_USD.Location = New System.Drawing.Point(650, 229)
        Me.T_Selling_Price_USD.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Selling_Price_USD.Name = "T_Selling_Price_USD"
        Me.T_Selling_Price_USD.Size = New System.Drawing.Size(190, 26)
        Me.T_Selling_Price_USD.TabIndex = 36
        '
        'B_Save_New
        '
        Me.B_Save_New.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_New.ForeColor = System.Drawing.Color.White
        Me.B_Save_New.Location = New System.Drawing.Point(850, 270)
        Me.B_Save_New.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Save_New.Name = "B_Save_New"
        Me.B_Save_New.Size = New System.Drawing.Size(190, 45)
        Me.B_Save_New.TabIndex = 37
        Me.B_Save_New.Text = "Save && New"
        Me.B_Save_New.UseVisualStyleBackColor = False
        '
        'P_Barcode
        '
        Me.P_Barcode.Controls.Add(Me.L_Barcode)
        Me.P_Barcode.Controls.Add(Me.Label8)
        Me.P_Barcode.Controls.Add(Me.T_Qty_Print)
        Me.P_Barcode.Controls.Add(Me.B_Print_Barcode)
        Me.P_Barcode.Location = New System.Drawing.Point(20, 505)
        Me.P_Barcode.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Barcode.Name = "P_Barcode"
        Me.P_Barcode.Size = New System.Drawing.Size(700, 110)
        Me.P_Barcode.TabIndex = 38
        Me.P_Barcode.Visible = False
        '
        'L_Barcode
        '
        Me.L_Barcode.AutoSize = True
        Me.L_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Barcode.ForeColor = System.Drawing.Color.Black
        Me.L_Barcode.Location = New System.Drawing.Point(10, 10)
        Me.L_Barcode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Barcode.Name = "L_Barcode"
        Me.L_Barcode.TabIndex = 39
        Me.L_Barcode.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(10, 64)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "Qty To Print"
        '
        'T_Qty_Print
        '
        Me.T_Qty_Print.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty_Print.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Print.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Print.Location = New System.Drawing.Point(130, 62)
        Me.T_Qty_Print.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Qty_Print.Name = "T_Qty_Print"
        Me.T_Qty_Print.Size = New System.Drawing.Size(120, 26)
        Me.T_Qty_Print.TabIndex = 41
        '
        'B_Print_Barcode
        '
        Me.B_Print_Barcode.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Print_Barcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Print_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Barcode.ForeColor = System.Drawing.Color.White
        Me.B_Print_Barcode.Location = New System.Drawing.Point(280, 52)
        Me.B_Print_Barcode.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Print_Barcode.Name = "B_Print_Barcode"
        Me.B_Print_Barcode.Size = New System.Drawing.Size(190, 45)
        Me.B_Print_Barcode.TabIndex = 42
        Me.B_Print_Barcode.Text = "Print Barcode"
        Me.B_Print_Barcode.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(890, 560)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(190, 45)
        Me.Button1.TabIndex = 43
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Frm_Operations_Stock_Diamond_Other_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1100, 625)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.P_Barcode)
        Me.Controls.Add(Me.P_Details)
        Me.Controls.Add(Me.T_S_ID)
        Me.Controls.Add(Me.B_Load_Client_2)
        Me.Controls.Add(Me.T_Company_Name)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.B_Proceed)
        Me.Controls.Add(Me.CB_SubCategory)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB_Category)
        Me.Controls.Add(Me.Label2)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Operations_Stock_Diamond_Other_New"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Stock Diamond & Other New"
        Me.P_Details.ResumeLayout(False)
        Me.P_Details.PerformLayout()
        Me.P_Barcode.ResumeLayout(False)
        Me.P_Barcode.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents CB_Category As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CB_SubCategory As ComboBox
    Friend WithEvents B_Proceed As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Company_Name As TextBox
    Friend WithEvents B_Load_Client_2 As Button
    Friend WithEvents T_S_ID As TextBox
    Friend WithEvents P_Details As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Ref_Number As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CB_Type_Stone As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents CB_Quality_Diamond As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents CB_COLOR As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents CB_SIZE As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents T_Weight_Gold As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents T_Weight_Show_Room As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents T_Weight_Diamonds As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_QTY As TextBox
    Friend WithEvents L_Qty_SR As Label
    Friend WithEvents T_Qty_Show_Room As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents T_Cost_Price_Usd As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents T_Selling_Price_USD As TextBox
    Friend WithEvents B_Save_New As Button
    Friend WithEvents P_Barcode As Panel
    Friend WithEvents L_Barcode As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Qty_Print As TextBox
    Friend WithEvents B_Print_Barcode As Button
    Friend WithEvents Button1 As Button
End Class
