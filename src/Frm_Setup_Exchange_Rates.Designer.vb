<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Setup_Exchange_Rates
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Setup_Exchange_Rates))
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_LBP_Selling = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_LBP_Buying = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_EUR_Buying = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_EUR_Selling = New System.Windows.Forms.TextBox()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.T_Diamond_Selling = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Diamond_Buying = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Buying_14K = New System.Windows.Forms.TextBox()
        Me.T_Buying_21K = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_Buying_18K = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Buying_14K_Real = New System.Windows.Forms.TextBox()
        Me.T_Buying_21K_Real = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Buying_18K_Real = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Selling_14K = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Selling_21K = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Selling_18K = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.T_Gold_Ounce_Price = New System.Windows.Forms.TextBox()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'DG1
        '
        Me.DG1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG1.Location = New System.Drawing.Point(1037, 15)
        Me.DG1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG1.Name = "DG1"
        Me.DG1.RowHeadersWidth = 51
        Me.DG1.Size = New System.Drawing.Size(52, 32)
        Me.DG1.TabIndex = 19
        Me.DG1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(52, 62)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 20)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "LBP => USD Selling"
        '
        'T_LBP_Selling
        '
        Me.T_LBP_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_LBP_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_LBP_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_LBP_Selling.Location = New System.Drawing.Point(41, 85)
        Me.T_LBP_Selling.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_LBP_Selling.Name = "T_LBP_Selling"
        Me.T_LBP_Selling.Size = New System.Drawing.Size(216, 26)
        Me.T_LBP_Selling.TabIndex = 17
        Me.T_LBP_Selling.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(404, 62)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 20)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "LBP => USD Buying"
        '
        'T_LBP_Buying
        '
        Me.T_LBP_Buying.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_LBP_Buying.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_LBP_Buying.ForeColor = System.Drawing.Color.Black
        Me.T_LBP_Buying.Location = New System.Drawing.Point(385, 85)
        Me.T_LBP_Buying.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_LBP_Buying.Name = "T_LBP_Buying"
        Me.T_LBP_Buying.Size = New System.Drawing.Size(216, 26)
        Me.T_LBP_Buying.TabIndex = 20
        Me.T_LBP_Buying.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImage = My.Resources.Resources.RecBtns_Brick
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(384, 682)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(203, 46)
        Me.Button1.TabIndex = 156
        Me.Button1.Text = "Update"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(404, 142)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(166, 20)
        Me.Label3.TabIndex = 160
        Me.Label3.Text = "USD => EUR Buying"
        '
        'T_EUR_Buying
        '
        Me.T_EUR_Buying.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EUR_Buying.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EUR_Buying.ForeColor = System.Drawing.Color.Black
        Me.T_EUR_Buying.Location = New System.Drawing.Point(385, 165)
        Me.T_EUR_Buying.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_EUR_Buying.Name = "T_EUR_Buying"
        Me.T_EUR_Buying.Size = New System.Drawing.Size(216, 26)
        Me.T_EUR_Buying.TabIndex = 159
        Me.T_EUR_Buying.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(52, 142)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(165, 20)
        Me.Label4.TabIndex = 158
        Me.Label4.Text = "USD => EUR Selling"
        '
        'T_EUR_Selling
        '
        Me.T_EUR_Selling.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_EUR_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EUR_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_EUR_Selling.Location = New System.Drawing.Point(41, 165)
        Me.T_EUR_Selling.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_EUR_Selling.Name = "T_EUR_Selling"
        Me.T_EUR_Selling.Size = New System.Drawing.Size(216, 26)
        Me.T_EUR_Selling.TabIndex = 157
        Me.T_EUR_Selling.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'B_Close
        '
        Me.B_Close.BackgroundImage = CType(resources.GetObject("B_Close.BackgroundImage"), System.Drawing.Image)
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.Black
        Me.B_Close.Location = New System.Drawing.Point(888, 660)
        Me.B_Close.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(225, 84)
        Me.B_Close.TabIndex = 1884
        Me.B_Close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.B_Close.UseCompatibleTextRendering = True
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.T_LBP_Selling)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.T_LBP_Buying)
        Me.GroupBox1.Controls.Add(Me.T_EUR_Buying)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.T_EUR_Selling)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 31)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(628, 234)
        Me.GroupBox1.TabIndex = 1885
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Currencies Exchange Rates"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.T_Diamond_Selling)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.T_Diamond_Buying)
        Me.GroupBox2.Location = New System.Drawing.Point(721, 31)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(628, 234)
        Me.GroupBox2.TabIndex = 1886
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Diamond Rates"
        Me.GroupBox2.Visible = False
        '
        'T_Diamond_Selling
        '
        Me.T_Diamond_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Diamond_Selling.ForeColor = System.Drawing.Color.Black
        Me.T_Diamond_Selling.Location = New System.Drawing.Point(49, 114)
        Me.T_Diamond_Selling.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Diamond_Selling.Name = "T_Diamond_Selling"
        Me.T_Diamond_Selling.Size = New System.Drawing.Size(216, 26)
        Me.T_Diamond_Selling.TabIndex = 17
        Me.T_Diamond_Selling.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(77, 91)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(131, 20)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Diamond Selling"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(384, 91)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 20)
        Me.Label7.TabIndex = 158
        Me.Label7.Text = "Diamond Buying"
        '
        'T_Diamond_Buying
        '
        Me.T_Diamond_Buying.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Diamond_Buying.ForeColor = System.Drawing.Color.Black
        Me.T_Diamond_Buying.Location = New System.Drawing.Point(373, 114)
        Me.T_Diamond_Buying.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Diamond_Buying.Name = "T_Diamond_Buying"
        Me.T_Diamond_Buying.Size = New System.Drawing.Size(216, 26)
        Me.T_Diamond_Buying.TabIndex = 157
        Me.T_Diamond_Buying.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.T_Buying_14K)
        Me.GroupBox3.Controls.Add(Me.T_Buying_21K)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.T_Buying_18K)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.T_Buying_14K_Real)
        Me.GroupBox3.Controls.Add(Me.T_Buying_21K_Real)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.T_Buying_18K_Real)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.T_Selling_14K)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.T_Selling_21K)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.T_Selling_18K)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 361)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(1175, 292)
        Me.GroupBox3.TabIndex = 1887
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Gold Rates"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(944, 193)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 20)
        Me.Label12.TabIndex = 179
        Me.Label12.Text = "14K"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(672, 193)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 20)
        Me.Label14.TabIndex = 178
        Me.Label14.Text = "21K"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(408, 193)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(38, 20)
        Me.Label18.TabIndex = 177
        Me.Label18.Text = "18K"
        '
        'T_Buying_14K
        '
        Me.T_Buying_14K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_14K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_14K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_14K.Location = New System.Drawing.Point(933, 217)
        Me.T_Buying_14K.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Buying_14K.Name = "T_Buying_14K"
        Me.T_Buying_14K.Size = New System.Drawing.Size(216, 26)
        Me.T_Buying_14K.TabIndex = 176
        Me.T_Buying_14K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Buying_21K
        '
        Me.T_Buying_21K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_21K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_21K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_21K.Location = New System.Drawing.Point(661, 217)
        Me.T_Buying_21K.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Buying_21K.Name = "T_Buying_21K"
        Me.T_Buying_21K.Size = New System.Drawing.Size(216, 26)
        Me.T_Buying_21K.TabIndex = 175
        Me.T_Buying_21K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(117, 217)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(210, 20)
        Me.Label19.TabIndex = 173
        Me.Label19.Text = "Gold Buying Prices / Gram"
        '
        'T_Buying_18K
        '
        Me.T_Buying_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_18K.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_18K.Location = New System.Drawing.Point(397, 217)
        Me.T_Buying_18K.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Buying_18K.Name = "T_Buying_18K"
        Me.T_Buying_18K.Size = New System.Drawing.Size(216, 26)
        Me.T_Buying_18K.TabIndex = 174
        Me.T_Buying_18K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(944, 105)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 20)
        Me.Label15.TabIndex = 172
        Me.Label15.Text = "14K"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(672, 105)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(38, 20)
        Me.Label16.TabIndex = 171
        Me.Label16.Text = "21K"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(408, 105)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 20)
        Me.Label17.TabIndex = 170
        Me.Label17.Text = "18K"
        '
        'T_Buying_14K_Real
        '
        Me.T_Buying_14K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_14K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_14K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_14K_Real.Location = New System.Drawing.Point(933, 128)
        Me.T_Buying_14K_Real.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Buying_14K_Real.Name = "T_Buying_14K_Real"
        Me.T_Buying_14K_Real.Size = New System.Drawing.Size(216, 26)
        Me.T_Buying_14K_Real.TabIndex = 168
        Me.T_Buying_14K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Buying_21K_Real
        '
        Me.T_Buying_21K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_21K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_21K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_21K_Real.Location = New System.Drawing.Point(661, 128)
        Me.T_Buying_21K_Real.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Buying_21K_Real.Name = "T_Buying_21K_Real"
        Me.T_Buying_21K_Real.Size = New System.Drawing.Size(216, 26)
        Me.T_Buying_21K_Real.TabIndex = 166
        Me.T_Buying_21K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(117, 132)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(249, 20)
        Me.Label13.TabIndex = 163
        Me.Label13.Text = "Gold Buying Prices Real / Gram"
        '
        'T_Buying_18K_Real
        '
        Me.T_Buying_18K_Real.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Buying_18K_Real.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Buying_18K_Real.ForeColor = System.Drawing.Color.Black
        Me.T_Buying_18K_Real.Location = New System.Drawing.Point(385, 124)
        Me.T_Buying_18K_Real.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Buying_18K_Real.Name = "T_Buying_18K_Real"
        Me.T_Buying_18K_Real.Size = New System.Drawing.Size(216, 26)
        Me.T_Buying_18K_Real.TabIndex = 164
        Me.T_Buying_18K_Real.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(944, 22)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 20)
        Me.Label10.TabIndex = 162
        Me.Label10.Text = "14K"
        '
        'T_Selling_14K
        '
        Me.T_Selling_14K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_14K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_14K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_14K.Location = New System.Drawing.Point(933, 46)
        Me.T_Selling_14K.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Selling_14K.Name = "T_Selling_14K"
        Me.T_Selling_14K.Size = New System.Drawing.Size(216, 26)
        Me.T_Selling_14K.TabIndex = 161
        Me.T_Selling_14K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(672, 22)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 20)
        Me.Label9.TabIndex = 160
        Me.Label9.Text = "21K"
        '
        'T_Selling_21K
        '
        Me.T_Selling_21K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_21K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_21K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_21K.Location = New System.Drawing.Point(661, 46)
        Me.T_Selling_21K.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Selling_21K.Name = "T_Selling_21K"
        Me.T_Selling_21K.Size = New System.Drawing.Size(216, 26)
        Me.T_Selling_21K.TabIndex = 159
        Me.T_Selling_21K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(117, 49)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(209, 20)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Gold Selling Prices / Gram"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(408, 22)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 20)
        Me.Label8.TabIndex = 158
        Me.Label8.Text = "18K"
        '
        'T_Selling_18K
        '
        Me.T_Selling_18K.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Selling_18K.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Selling_18K.ForeColor = System.Drawing.Color.Black
        Me.T_Selling_18K.Location = New System.Drawing.Point(397, 46)
        Me.T_Selling_18K.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Selling_18K.Name = "T_Selling_18K"
        Me.T_Selling_18K.Size = New System.Drawing.Size(216, 26)
        Me.T_Selling_18K.TabIndex = 157
        Me.T_Selling_18K.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(87, 271)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(266, 36)
        Me.Label11.TabIndex = 162
        Me.Label11.Text = "Gold Ounce Price"
        '
        'T_Gold_Ounce_Price
        '
        Me.T_Gold_Ounce_Price.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Gold_Ounce_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Gold_Ounce_Price.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.T_Gold_Ounce_Price.Location = New System.Drawing.Point(125, 310)
        Me.T_Gold_Ounce_Price.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Gold_Ounce_Price.Name = "T_Gold_Ounce_Price"
        Me.T_Gold_Ounce_Price.Size = New System.Drawing.Size(216, 41)
        Me.T_Gold_Ounce_Price.TabIndex = 161
        Me.T_Gold_Ounce_Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Frm_Setup_Exchange_Rates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1649, 758)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.T_Gold_Ounce_Price)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DG1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Frm_Setup_Exchange_Rates"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Setup -> Exchange Rate"
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DG1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T_LBP_Selling As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T_LBP_Buying As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T_EUR_Buying As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents T_EUR_Selling As System.Windows.Forms.TextBox
    Friend WithEvents B_Close As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents T_Diamond_Selling As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents T_Diamond_Buying As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents T_Buying_14K_Real As System.Windows.Forms.TextBox
    Friend WithEvents T_Buying_21K_Real As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents T_Buying_18K_Real As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents T_Selling_14K As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents T_Selling_21K As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents T_Selling_18K As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents T_Gold_Ounce_Price As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Buying_14K As TextBox
    Friend WithEvents T_Buying_21K As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_Buying_18K As TextBox
End Class
