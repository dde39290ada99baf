<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Return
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Return))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.T_Invoice_Number2 = New System.Windows.Forms.TextBox()
        Me.T_Client = New System.Windows.Forms.TextBox()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.B_Save_Mini_Statement = New System.Windows.Forms.Button()
        Me.B_CLOSE = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DG_Buffer = New System.Windows.Forms.DataGridView()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.P_TOTAL = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.T_Invoice_Number = New System.Windows.Forms.TextBox()
        Me.T_Credit = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_ID = New System.Windows.Forms.TextBox()
        Me.DG_Return_Details = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.T_Item_Qty = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DG_TEMP = New System.Windows.Forms.DataGridView()
        Me.DG_Drop = New System.Windows.Forms.DataGridView()
        Me.T_Client_Name = New System.Windows.Forms.TextBox()
        Me.B_Load_Client = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.B_Save_Sales_Order = New System.Windows.Forms.Button()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.P_Discount = New System.Windows.Forms.Panel()
        Me.P_Manager = New System.Windows.Forms.Panel()
        Me.T_Access_Card = New System.Windows.Forms.TextBox()
        Me.L_Access_Card = New System.Windows.Forms.Label()
        Me.CB_Manager_Clearance = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.B_Cancel = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.T_New_Price = New System.Windows.Forms.TextBox()
        Me.B_Set_Price = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.T_Item_Discount = New System.Windows.Forms.TextBox()
        CType(Me.DG_Buffer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_TOTAL.SuspendLayout()
        CType(Me.DG_Return_Details, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P_Discount.SuspendLayout()
        Me.P_Manager.SuspendLayout()
        Me.SuspendLayout()
        '
        'T_Invoice_Number2
        '
        Me.T_Invoice_Number2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Invoice_Number2.Location = New System.Drawing.Point(1132, 0)
        Me.T_Invoice_Number2.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Invoice_Number2.Name = "T_Invoice_Number2"
        Me.T_Invoice_Number2.Size = New System.Drawing.Size(51, 34)
        Me.T_Invoice_Number2.TabIndex = 378
        Me.T_Invoice_Number2.Visible = False
        '
        'T_Client
        '
        Me.T_Client.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Client.ForeColor = System.Drawing.Color.Red
        Me.T_Client.Location = New System.Drawing.Point(369, 778)
        Me.T_Client.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Client.Name = "T_Client"
        Me.T_Client.Size = New System.Drawing.Size(367, 26)
        Me.T_Client.TabIndex = 1890
        Me.T_Client.Text = "Select Client"
        Me.T_Client.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Total
        '
        Me.T_Total.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Total.ForeColor = System.Drawing.Color.Black
        Me.T_Total.Location = New System.Drawing.Point(51, 44)
        Me.T_Total.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(175, 26)
        Me.T_Total.TabIndex = 294
        '
        'B_Save_Mini_Statement
        '
        Me.B_Save_Mini_Statement.BackgroundImage = CType(resources.GetObject("B_Save_Mini_Statement.BackgroundImage"), System.Drawing.Image)
        Me.B_Save_Mini_Statement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Mini_Statement.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Save_Mini_Statement.FlatAppearance.BorderSize = 0
        Me.B_Save_Mini_Statement.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Mini_Statement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.B_Save_Mini_Statement.ForeColor = System.Drawing.Color.White
        Me.B_Save_Mini_Statement.Location = New System.Drawing.Point(817, 746)
        Me.B_Save_Mini_Statement.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Save_Mini_Statement.Name = "B_Save_Mini_Statement"
        Me.B_Save_Mini_Statement.Size = New System.Drawing.Size(165, 87)
        Me.B_Save_Mini_Statement.TabIndex = 1860
        Me.B_Save_Mini_Statement.Text = "Save && Print Mini Statement"
        Me.B_Save_Mini_Statement.UseVisualStyleBackColor = True
        '
        'B_CLOSE
        '
        Me.B_CLOSE.BackgroundImage = CType(resources.GetObject("B_CLOSE.BackgroundImage"), System.Drawing.Image)
        Me.B_CLOSE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_CLOSE.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.B_CLOSE.FlatAppearance.BorderSize = 0
        Me.B_CLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_CLOSE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.B_CLOSE.ForeColor = System.Drawing.Color.White
        Me.B_CLOSE.Location = New System.Drawing.Point(1399, 740)
        Me.B_CLOSE.Margin = New System.Windows.Forms.Padding(4)
        Me.B_CLOSE.Name = "B_CLOSE"
        Me.B_CLOSE.Size = New System.Drawing.Size(151, 82)
        Me.B_CLOSE.TabIndex = 1858
        Me.B_CLOSE.Text = "Close"
        Me.B_CLOSE.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(28, 50)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 20)
        Me.Label11.TabIndex = 295
        Me.Label11.Text = "$"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(103, 18)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 20)
        Me.Label10.TabIndex = 293
        Me.Label10.Text = "TOTAL"
        '
        'DG_Buffer
        '
        Me.DG_Buffer.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_Buffer.BackgroundColor = System.Drawing.Color.White
        Me.DG_Buffer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Buffer.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewButtonColumn1})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Buffer.DefaultCellStyle = DataGridViewCellStyle1
        Me.DG_Buffer.Location = New System.Drawing.Point(7, 79)
        Me.DG_Buffer.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Buffer.Name = "DG_Buffer"
        Me.DG_Buffer.RowHeadersVisible = False
        Me.DG_Buffer.RowHeadersWidth = 51
        Me.DG_Buffer.RowTemplate.Height = 40
        Me.DG_Buffer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Buffer.Size = New System.Drawing.Size(1543, 384)
        Me.DG_Buffer.TabIndex = 1855
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = ""
        Me.DataGridViewButtonColumn1.MinimumWidth = 6
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "RETURN ITEM"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 25
        '
        'P_TOTAL
        '
        Me.P_TOTAL.Controls.Add(Me.T_Invoice_Number2)
        Me.P_TOTAL.Controls.Add(Me.Label11)
        Me.P_TOTAL.Controls.Add(Me.T_Total)
        Me.P_TOTAL.Controls.Add(Me.Label10)
        Me.P_TOTAL.Controls.Add(Me.Label23)
        Me.P_TOTAL.Controls.Add(Me.Label22)
        Me.P_TOTAL.Controls.Add(Me.T_Invoice_Number)
        Me.P_TOTAL.Controls.Add(Me.T_Credit)
        Me.P_TOTAL.Location = New System.Drawing.Point(7, 731)
        Me.P_TOTAL.Margin = New System.Windows.Forms.Padding(4)
        Me.P_TOTAL.Name = "P_TOTAL"
        Me.P_TOTAL.Size = New System.Drawing.Size(245, 91)
        Me.P_TOTAL.TabIndex = 1857
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(933, 11)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 29)
        Me.Label23.TabIndex = 351
        Me.Label23.Text = "Credit"
        Me.Label23.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(933, 41)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(117, 29)
        Me.Label22.TabIndex = 349
        Me.Label22.Text = "Invoice #"
        Me.Label22.Visible = False
        '
        'T_Invoice_Number
        '
        Me.T_Invoice_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Invoice_Number.Location = New System.Drawing.Point(939, -12)
        Me.T_Invoice_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Invoice_Number.Name = "T_Invoice_Number"
        Me.T_Invoice_Number.Size = New System.Drawing.Size(51, 34)
        Me.T_Invoice_Number.TabIndex = 348
        Me.T_Invoice_Number.Visible = False
        '
        'T_Credit
        '
        Me.T_Credit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Credit.Location = New System.Drawing.Point(1007, -12)
        Me.T_Credit.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Credit.Name = "T_Credit"
        Me.T_Credit.Size = New System.Drawing.Size(51, 34)
        Me.T_Credit.TabIndex = 350
        Me.T_Credit.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(408, 96)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 29)
        Me.Label5.TabIndex = 1852
        Me.Label5.Text = "ID"
        Me.Label5.Visible = False
        '
        'T_ID
        '
        Me.T_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ID.Location = New System.Drawing.Point(455, 96)
        Me.T_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_ID.Name = "T_ID"
        Me.T_ID.Size = New System.Drawing.Size(51, 34)
        Me.T_ID.TabIndex = 1851
        Me.T_ID.Visible = False
        '
        'DG_Return_Details
        '
        Me.DG_Return_Details.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG_Return_Details.BackgroundColor = System.Drawing.Color.White
        Me.DG_Return_Details.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Return_Details.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG_Return_Details.DefaultCellStyle = DataGridViewCellStyle2
        Me.DG_Return_Details.Location = New System.Drawing.Point(7, 465)
        Me.DG_Return_Details.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Return_Details.Name = "DG_Return_Details"
        Me.DG_Return_Details.RowHeadersVisible = False
        Me.DG_Return_Details.RowHeadersWidth = 51
        Me.DG_Return_Details.RowTemplate.Height = 40
        Me.DG_Return_Details.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Return_Details.Size = New System.Drawing.Size(1133, 258)
        Me.DG_Return_Details.TabIndex = 1895
        '
        'Column1
        '
        Me.Column1.HeaderText = "Select"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 53
        '
        'T_Item_Qty
        '
        Me.T_Item_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Item_Qty.Location = New System.Drawing.Point(28, 33)
        Me.T_Item_Qty.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Item_Qty.Name = "T_Item_Qty"
        Me.T_Item_Qty.Size = New System.Drawing.Size(77, 26)
        Me.T_Item_Qty.TabIndex = 1899
        Me.T_Item_Qty.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(36, 10)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 20)
        Me.Label8.TabIndex = 1898
        Me.Label8.Text = "QTY"
        Me.Label8.Visible = False
        '
        'DG_TEMP
        '
        Me.DG_TEMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_TEMP.Location = New System.Drawing.Point(133, 27)
        Me.DG_TEMP.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_TEMP.Name = "DG_TEMP"
        Me.DG_TEMP.RowHeadersWidth = 51
        Me.DG_TEMP.Size = New System.Drawing.Size(63, 37)
        Me.DG_TEMP.TabIndex = 1900
        Me.DG_TEMP.Visible = False
        '
        'DG_Drop
        '
        Me.DG_Drop.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Drop.Location = New System.Drawing.Point(216, 27)
        Me.DG_Drop.Margin = New System.Windows.Forms.Padding(4)
        Me.DG_Drop.Name = "DG_Drop"
        Me.DG_Drop.RowHeadersWidth = 51
        Me.DG_Drop.Size = New System.Drawing.Size(63, 37)
        Me.DG_Drop.TabIndex = 1901
        Me.DG_Drop.Visible = False
        '
        'T_Client_Name
        '
        Me.T_Client_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Client_Name.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Client_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Client_Name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(6, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.T_Client_Name.Location = New System.Drawing.Point(388, 33)
        Me.T_Client_Name.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Client_Name.Name = "T_Client_Name"
        Me.T_Client_Name.ReadOnly = True
        Me.T_Client_Name.Size = New System.Drawing.Size(365, 26)
        Me.T_Client_Name.TabIndex = 1902
        Me.T_Client_Name.Text = "Return To Different Client"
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
        Me.B_Load_Client.Location = New System.Drawing.Point(761, 11)
        Me.B_Load_Client.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Load_Client.Name = "B_Load_Client"
        Me.B_Load_Client.Size = New System.Drawing.Size(101, 48)
        Me.B_Load_Client.TabIndex = 1903
        Me.B_Load_Client.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(527, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 20)
        Me.Label1.TabIndex = 1904
        Me.Label1.Text = "Return To"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(494, 754)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 20)
        Me.Label2.TabIndex = 1905
        Me.Label2.Text = "Original Buyer"
        '
        'B_Save_Sales_Order
        '
        Me.B_Save_Sales_Order.BackgroundImage = CType(resources.GetObject("B_Save_Sales_Order.BackgroundImage"), System.Drawing.Image)
        Me.B_Save_Sales_Order.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save_Sales_Order.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Save_Sales_Order.FlatAppearance.BorderSize = 0
        Me.B_Save_Sales_Order.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_Sales_Order.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.B_Save_Sales_Order.ForeColor = System.Drawing.Color.White
        Me.B_Save_Sales_Order.Location = New System.Drawing.Point(1005, 743)
        Me.B_Save_Sales_Order.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Save_Sales_Order.Name = "B_Save_Sales_Order"
        Me.B_Save_Sales_Order.Size = New System.Drawing.Size(165, 87)
        Me.B_Save_Sales_Order.TabIndex = 1906
        Me.B_Save_Sales_Order.Text = "Save && Go To Sales Order"
        Me.B_Save_Sales_Order.UseVisualStyleBackColor = True
        '
        'B_Save
        '
        Me.B_Save.BackgroundImage = CType(resources.GetObject("B_Save.BackgroundImage"), System.Drawing.Image)
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(1195, 743)
        Me.B_Save.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(165, 87)
        Me.B_Save.TabIndex = 1907
        Me.B_Save.Text = "Save && Return Another Item"
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'P_Discount
        '
        Me.P_Discount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Discount.Controls.Add(Me.P_Manager)
        Me.P_Discount.Controls.Add(Me.B_Cancel)
        Me.P_Discount.Controls.Add(Me.Label28)
        Me.P_Discount.Controls.Add(Me.T_New_Price)
        Me.P_Discount.Controls.Add(Me.B_Set_Price)
        Me.P_Discount.Controls.Add(Me.Label26)
        Me.P_Discount.Controls.Add(Me.T_Item_Discount)
        Me.P_Discount.Location = New System.Drawing.Point(1148, 470)
        Me.P_Discount.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Discount.Name = "P_Discount"
        Me.P_Discount.Size = New System.Drawing.Size(400, 261)
        Me.P_Discount.TabIndex = 1943
        Me.P_Discount.Visible = False
        '
        'P_Manager
        '
        Me.P_Manager.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Manager.Controls.Add(Me.T_Access_Card)
        Me.P_Manager.Controls.Add(Me.L_Access_Card)
        Me.P_Manager.Controls.Add(Me.CB_Manager_Clearance)
        Me.P_Manager.Controls.Add(Me.Label20)
        Me.P_Manager.Location = New System.Drawing.Point(16, 119)
        Me.P_Manager.Margin = New System.Windows.Forms.Padding(4)
        Me.P_Manager.Name = "P_Manager"
        Me.P_Manager.Size = New System.Drawing.Size(355, 133)
        Me.P_Manager.TabIndex = 1949
        Me.P_Manager.Visible = False
        '
        'T_Access_Card
        '
        Me.T_Access_Card.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Access_Card.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Access_Card.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.T_Access_Card.ForeColor = System.Drawing.Color.Black
        Me.T_Access_Card.Location = New System.Drawing.Point(25, 85)
        Me.T_Access_Card.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Access_Card.Name = "T_Access_Card"
        Me.T_Access_Card.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Access_Card.Size = New System.Drawing.Size(248, 37)
        Me.T_Access_Card.TabIndex = 1939
        '
        'L_Access_Card
        '
        Me.L_Access_Card.AutoSize = True
        Me.L_Access_Card.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.L_Access_Card.ForeColor = System.Drawing.Color.Black
        Me.L_Access_Card.Location = New System.Drawing.Point(19, 51)
        Me.L_Access_Card.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Access_Card.Name = "L_Access_Card"
        Me.L_Access_Card.Size = New System.Drawing.Size(180, 31)
        Me.L_Access_Card.TabIndex = 1940
        Me.L_Access_Card.Text = "Access Card"
        '
        'CB_Manager_Clearance
        '
        Me.CB_Manager_Clearance.AutoSize = True
        Me.CB_Manager_Clearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.CB_Manager_Clearance.ForeColor = System.Drawing.Color.Black
        Me.CB_Manager_Clearance.Location = New System.Drawing.Point(20, 7)
        Me.CB_Manager_Clearance.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Manager_Clearance.Name = "CB_Manager_Clearance"
        Me.CB_Manager_Clearance.Size = New System.Drawing.Size(290, 35)
        Me.CB_Manager_Clearance.TabIndex = 1894
        Me.CB_Manager_Clearance.Text = "Manager Clearance"
        Me.CB_Manager_Clearance.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(484, -52)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 29)
        Me.Label20.TabIndex = 345
        Me.Label20.Text = "Account"
        Me.Label20.Visible = False
        '
        'B_Cancel
        '
        Me.B_Cancel.BackgroundImage = CType(resources.GetObject("B_Cancel.BackgroundImage"), System.Drawing.Image)
        Me.B_Cancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Cancel.FlatAppearance.BorderSize = 0
        Me.B_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Cancel.ForeColor = System.Drawing.Color.White
        Me.B_Cancel.Location = New System.Drawing.Point(207, 62)
        Me.B_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Cancel.Name = "B_Cancel"
        Me.B_Cancel.Size = New System.Drawing.Size(149, 50)
        Me.B_Cancel.TabIndex = 1917
        Me.B_Cancel.Text = "Cancel"
        Me.B_Cancel.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(34, 4)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(86, 20)
        Me.Label28.TabIndex = 1916
        Me.Label28.Text = "New Price"
        '
        'T_New_Price
        '
        Me.T_New_Price.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_New_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Price.ForeColor = System.Drawing.Color.Black
        Me.T_New_Price.Location = New System.Drawing.Point(32, 28)
        Me.T_New_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.T_New_Price.Name = "T_New_Price"
        Me.T_New_Price.Size = New System.Drawing.Size(149, 26)
        Me.T_New_Price.TabIndex = 1915
        Me.T_New_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Set_Price
        '
        Me.B_Set_Price.BackgroundImage = CType(resources.GetObject("B_Set_Price.BackgroundImage"), System.Drawing.Image)
        Me.B_Set_Price.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Set_Price.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Set_Price.FlatAppearance.BorderSize = 0
        Me.B_Set_Price.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Set_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Set_Price.ForeColor = System.Drawing.Color.White
        Me.B_Set_Price.Location = New System.Drawing.Point(32, 62)
        Me.B_Set_Price.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Set_Price.Name = "B_Set_Price"
        Me.B_Set_Price.Size = New System.Drawing.Size(149, 50)
        Me.B_Set_Price.TabIndex = 304
        Me.B_Set_Price.Text = "Set Discount"
        Me.B_Set_Price.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(209, 5)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(113, 20)
        Me.Label26.TabIndex = 1914
        Me.Label26.Text = "Item Discount"
        '
        'T_Item_Discount
        '
        Me.T_Item_Discount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Item_Discount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Item_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Item_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Item_Discount.Location = New System.Drawing.Point(207, 28)
        Me.T_Item_Discount.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Item_Discount.Name = "T_Item_Discount"
        Me.T_Item_Discount.Size = New System.Drawing.Size(149, 26)
        Me.T_Item_Discount.TabIndex = 305
        Me.T_Item_Discount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Frm_Operations_Return
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1617, 911)
        Me.Controls.Add(Me.P_Discount)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.B_Save_Sales_Order)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Client_Name)
        Me.Controls.Add(Me.B_Load_Client)
        Me.Controls.Add(Me.DG_Drop)
        Me.Controls.Add(Me.DG_TEMP)
        Me.Controls.Add(Me.T_Item_Qty)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.DG_Return_Details)
        Me.Controls.Add(Me.T_Client)
        Me.Controls.Add(Me.B_Save_Mini_Statement)
        Me.Controls.Add(Me.B_CLOSE)
        Me.Controls.Add(Me.DG_Buffer)
        Me.Controls.Add(Me.P_TOTAL)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_ID)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Operations_Return"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Return"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DG_Buffer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_TOTAL.ResumeLayout(False)
        Me.P_TOTAL.PerformLayout()
        CType(Me.DG_Return_Details, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_TEMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DG_Drop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P_Discount.ResumeLayout(False)
        Me.P_Discount.PerformLayout()
        Me.P_Manager.ResumeLayout(False)
        Me.P_Manager.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents T_Invoice_Number2 As TextBox
    Friend WithEvents T_Client As TextBox
    Friend WithEvents T_Total As TextBox
    Friend WithEvents B_Save_Mini_Statement As Button
    Friend WithEvents B_CLOSE As Button
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents DG_Buffer As DataGridView
    Friend WithEvents P_TOTAL As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents T_Invoice_Number As TextBox
    Friend WithEvents T_Credit As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_ID As TextBox
    Friend WithEvents DG_Return_Details As DataGridView
    Friend WithEvents DataGridViewButtonColumn1 As DataGridViewButtonColumn
    Friend WithEvents T_Item_Qty As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents DG_TEMP As DataGridView
    Friend WithEvents DG_Drop As DataGridView
    Friend WithEvents T_Client_Name As TextBox
    Friend WithEvents B_Load_Client As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents B_Save_Sales_Order As Button
    Friend WithEvents B_Save As Button
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents P_Discount As Panel
    Friend WithEvents Label28 As Label
    Friend WithEvents T_New_Price As TextBox
    Friend WithEvents B_Set_Price As Button
    Friend WithEvents Label26 As Label
    Friend WithEvents T_Item_Discount As TextBox
    Friend WithEvents B_Cancel As Button
    Friend WithEvents P_Manager As Panel
    Friend WithEvents T_Access_Card As TextBox
    Friend WithEvents L_Access_Card As Label
    Friend WithEvents CB_Manager_Clearance As CheckBox
    Friend WithEvents Label20 As Label
End Class
