<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Accounts_Client_New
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Accounts_Client_New))
        Me.T_ID = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Address = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_EMAIL = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Mobile = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.L_Client_ID = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.DTP_Active_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DTP_DOB = New System.Windows.Forms.DateTimePicker()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CB_Fidelity = New System.Windows.Forms.CheckBox()
        Me.T_Discount = New System.Windows.Forms.TextBox()
        Me.L_Discount = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Code = New System.Windows.Forms.TextBox()
        Me.CB_Group = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.T_Mobile_2 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.B_Update = New System.Windows.Forms.Button()
        Me.B_Delete = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB_Title = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CB_Block_Client = New System.Windows.Forms.CheckBox()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_ID
        '
        Me.T_ID.BackColor = System.Drawing.Color.White
        Me.T_ID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ID.ForeColor = System.Drawing.Color.Black
        Me.T_ID.Location = New System.Drawing.Point(153, 13)
        Me.T_ID.Margin = New System.Windows.Forms.Padding(4)
        Me.T_ID.Name = "T_ID"
        Me.T_ID.Size = New System.Drawing.Size(146, 15)
        Me.T_ID.TabIndex = 1801
        '
        'DG
        '
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(10, 212)
        Me.DG.Name = "DG"
        Me.DG.Size = New System.Drawing.Size(39, 53)
        Me.DG.TabIndex = 179
        Me.DG.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(515, 291)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 16)
        Me.Label8.TabIndex = 178
        Me.Label8.Text = "Address"
        '
        'T_Address
        '
        Me.T_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Address.ForeColor = System.Drawing.Color.Black
        Me.T_Address.Location = New System.Drawing.Point(599, 288)
        Me.T_Address.Multiline = True
        Me.T_Address.Name = "T_Address"
        Me.T_Address.Size = New System.Drawing.Size(253, 52)
        Me.T_Address.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(63, 243)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 16)
        Me.Label6.TabIndex = 175
        Me.Label6.Text = "Email"
        '
        'T_EMAIL
        '
        Me.T_EMAIL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EMAIL.ForeColor = System.Drawing.Color.Black
        Me.T_EMAIL.Location = New System.Drawing.Point(136, 243)
        Me.T_EMAIL.Name = "T_EMAIL"
        Me.T_EMAIL.Size = New System.Drawing.Size(259, 22)
        Me.T_EMAIL.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(525, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 16)
        Me.Label5.TabIndex = 173
        Me.Label5.Text = "Mobile"
        '
        'T_Mobile
        '
        Me.T_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Mobile.Location = New System.Drawing.Point(599, 132)
        Me.T_Mobile.Name = "T_Mobile"
        Me.T_Mobile.Size = New System.Drawing.Size(235, 22)
        Me.T_Mobile.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(60, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 16)
        Me.Label1.TabIndex = 170
        Me.Label1.Text = "Full Name"
        '
        'T_Name
        '
        Me.T_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Name.ForeColor = System.Drawing.Color.Black
        Me.T_Name.Location = New System.Drawing.Point(139, 129)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.Size = New System.Drawing.Size(256, 22)
        Me.T_Name.TabIndex = 2
        '
        'L_Client_ID
        '
        Me.L_Client_ID.AutoSize = True
        Me.L_Client_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Client_ID.ForeColor = System.Drawing.Color.Black
        Me.L_Client_ID.Location = New System.Drawing.Point(71, 19)
        Me.L_Client_ID.Name = "L_Client_ID"
        Me.L_Client_ID.Size = New System.Drawing.Size(57, 16)
        Me.L_Client_ID.TabIndex = 270
        Me.L_Client_ID.Text = "Client ID"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(507, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 16)
        Me.Label17.TabIndex = 271
        Me.Label17.Text = "Active Date"
        '
        'DTP_Active_Date
        '
        Me.DTP_Active_Date.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_Active_Date.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_Active_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP_Active_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Active_Date.Location = New System.Drawing.Point(588, 13)
        Me.DTP_Active_Date.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_Active_Date.Name = "DTP_Active_Date"
        Me.DTP_Active_Date.Size = New System.Drawing.Size(146, 22)
        Me.DTP_Active_Date.TabIndex = 272
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(55, 293)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 16)
        Me.Label10.TabIndex = 1815
        Me.Label10.Text = "Remarks"
        '
        'T_Remarks
        '
        Me.T_Remarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Remarks.ForeColor = System.Drawing.Color.Black
        Me.T_Remarks.Location = New System.Drawing.Point(139, 291)
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(256, 71)
        Me.T_Remarks.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(408, 129)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 16)
        Me.Label4.TabIndex = 1818
        Me.Label4.Text = "*"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(840, 132)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(14, 16)
        Me.Label11.TabIndex = 1820
        Me.Label11.Text = "*"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(771, 559)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 16)
        Me.Label13.TabIndex = 1822
        Me.Label13.Text = "* Mandatory Fields"
        '
        'DTP_DOB
        '
        Me.DTP_DOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.DTP_DOB.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_DOB.Location = New System.Drawing.Point(599, 238)
        Me.DTP_DOB.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_DOB.Name = "DTP_DOB"
        Me.DTP_DOB.Size = New System.Drawing.Size(135, 22)
        Me.DTP_DOB.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(522, 243)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 16)
        Me.Label15.TabIndex = 1831
        Me.Label15.Text = "DOB"
        '
        'CB_Fidelity
        '
        Me.CB_Fidelity.AutoSize = True
        Me.CB_Fidelity.Location = New System.Drawing.Point(525, 398)
        Me.CB_Fidelity.Name = "CB_Fidelity"
        Me.CB_Fidelity.Size = New System.Drawing.Size(90, 17)
        Me.CB_Fidelity.TabIndex = 11
        Me.CB_Fidelity.Text = "Fidelity Client"
        Me.CB_Fidelity.UseVisualStyleBackColor = True
        '
        'T_Discount
        '
        Me.T_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Discount.ForeColor = System.Drawing.Color.Black
        Me.T_Discount.Location = New System.Drawing.Point(752, 398)
        Me.T_Discount.Name = "T_Discount"
        Me.T_Discount.Size = New System.Drawing.Size(100, 22)
        Me.T_Discount.TabIndex = 12
        '
        'L_Discount
        '
        Me.L_Discount.AutoSize = True
        Me.L_Discount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Discount.ForeColor = System.Drawing.Color.Black
        Me.L_Discount.Location = New System.Drawing.Point(687, 401)
        Me.L_Discount.Name = "L_Discount"
        Me.L_Discount.Size = New System.Drawing.Size(60, 16)
        Me.L_Discount.TabIndex = 1834
        Me.L_Discount.Text = "Discount"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(60, 189)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 16)
        Me.Label2.TabIndex = 1836
        Me.Label2.Text = "Code"
        '
        'T_Code
        '
        Me.T_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Code.ForeColor = System.Drawing.Color.Black
        Me.T_Code.Location = New System.Drawing.Point(139, 186)
        Me.T_Code.Name = "T_Code"
        Me.T_Code.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Code.Size = New System.Drawing.Size(259, 22)
        Me.T_Code.TabIndex = 4
        '
        'CB_Group
        '
        Me.CB_Group.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Group.ForeColor = System.Drawing.Color.Black
        Me.CB_Group.FormattingEnabled = True
        Me.CB_Group.Location = New System.Drawing.Point(143, 398)
        Me.CB_Group.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Group.Name = "CB_Group"
        Me.CB_Group.Size = New System.Drawing.Size(255, 24)
        Me.CB_Group.TabIndex = 10
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(69, 401)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 16)
        Me.Label3.TabIndex = 1838
        Me.Label3.Text = "Group"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(525, 192)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 16)
        Me.Label12.TabIndex = 1841
        Me.Label12.Text = "Mobile 2"
        '
        'T_Mobile_2
        '
        Me.T_Mobile_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Mobile_2.ForeColor = System.Drawing.Color.Black
        Me.T_Mobile_2.Location = New System.Drawing.Point(599, 186)
        Me.T_Mobile_2.Name = "T_Mobile_2"
        Me.T_Mobile_2.Size = New System.Drawing.Size(235, 22)
        Me.T_Mobile_2.TabIndex = 5
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(702, 488)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(169, 68)
        Me.Button1.TabIndex = 16
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'B_Save
        '
        Me.B_Save.BackColor = System.Drawing.Color.White
        Me.B_Save.BackgroundImage = CType(resources.GetObject("B_Save.BackgroundImage"), System.Drawing.Image)
        Me.B_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Save.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Save.FlatAppearance.BorderSize = 0
        Me.B_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.ForeColor = System.Drawing.Color.White
        Me.B_Save.Location = New System.Drawing.Point(44, 506)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(152, 37)
        Me.B_Save.TabIndex = 13
        Me.B_Save.Text = "Save"
        Me.B_Save.UseVisualStyleBackColor = False
        '
        'B_Update
        '
        Me.B_Update.BackColor = System.Drawing.Color.White
        Me.B_Update.BackgroundImage = CType(resources.GetObject("B_Update.BackgroundImage"), System.Drawing.Image)
        Me.B_Update.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Update.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Update.FlatAppearance.BorderSize = 0
        Me.B_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Update.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Update.ForeColor = System.Drawing.Color.White
        Me.B_Update.Location = New System.Drawing.Point(300, 506)
        Me.B_Update.Name = "B_Update"
        Me.B_Update.Size = New System.Drawing.Size(152, 37)
        Me.B_Update.TabIndex = 14
        Me.B_Update.Text = "Update"
        Me.B_Update.UseVisualStyleBackColor = False
        '
        'B_Delete
        '
        Me.B_Delete.BackColor = System.Drawing.Color.White
        Me.B_Delete.BackgroundImage = CType(resources.GetObject("B_Delete.BackgroundImage"), System.Drawing.Image)
        Me.B_Delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Delete.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Delete.FlatAppearance.BorderSize = 0
        Me.B_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Delete.ForeColor = System.Drawing.Color.White
        Me.B_Delete.Location = New System.Drawing.Point(468, 506)
        Me.B_Delete.Name = "B_Delete"
        Me.B_Delete.Size = New System.Drawing.Size(152, 37)
        Me.B_Delete.TabIndex = 15
        Me.B_Delete.Text = "Delete"
        Me.B_Delete.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(408, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(14, 16)
        Me.Label9.TabIndex = 1891
        Me.Label9.Text = "*"
        '
        'CB_Title
        '
        Me.CB_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.CB_Title.ForeColor = System.Drawing.Color.Black
        Me.CB_Title.FormattingEnabled = True
        Me.CB_Title.Location = New System.Drawing.Point(136, 71)
        Me.CB_Title.Margin = New System.Windows.Forms.Padding(4)
        Me.CB_Title.Name = "CB_Title"
        Me.CB_Title.Size = New System.Drawing.Size(118, 24)
        Me.CB_Title.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(64, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(34, 16)
        Me.Label14.TabIndex = 1893
        Me.Label14.Text = "Title"
        '
        'CB_Block_Client
        '
        Me.CB_Block_Client.AutoSize = True
        Me.CB_Block_Client.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CB_Block_Client.ForeColor = System.Drawing.Color.Red
        Me.CB_Block_Client.Location = New System.Drawing.Point(528, 71)
        Me.CB_Block_Client.Name = "CB_Block_Client"
        Me.CB_Block_Client.Size = New System.Drawing.Size(109, 20)
        Me.CB_Block_Client.TabIndex = 1894
        Me.CB_Block_Client.Text = "Block Client"
        Me.CB_Block_Client.UseVisualStyleBackColor = True
        '
        'Frm_Accounts_Client_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(921, 584)
        Me.Controls.Add(Me.CB_Block_Client)
        Me.Controls.Add(Me.CB_Title)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.B_Delete)
        Me.Controls.Add(Me.B_Update)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.T_Mobile_2)
        Me.Controls.Add(Me.CB_Group)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Code)
        Me.Controls.Add(Me.L_Discount)
        Me.Controls.Add(Me.T_Discount)
        Me.Controls.Add(Me.CB_Fidelity)
        Me.Controls.Add(Me.DTP_DOB)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.DTP_Active_Date)
        Me.Controls.Add(Me.L_Client_ID)
        Me.Controls.Add(Me.T_ID)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Address)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_EMAIL)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Mobile)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Name)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Accounts_Client_New"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounts -> Client -> New"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents T_ID As TextBox
    Friend WithEvents DG As DataGridView
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Address As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_EMAIL As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Mobile As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Name As TextBox
    Friend WithEvents L_Client_ID As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents DTP_Active_Date As DateTimePicker
    Friend WithEvents Label10 As Label
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents DTP_DOB As DateTimePicker
    Friend WithEvents Label15 As Label
    Friend WithEvents CB_Fidelity As CheckBox
    Friend WithEvents T_Discount As TextBox
    Friend WithEvents L_Discount As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Code As TextBox
    Friend WithEvents CB_Group As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents T_Mobile_2 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents B_Save As Button
    Friend WithEvents B_Update As Button
    Friend WithEvents B_Delete As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents CB_Title As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents CB_Block_Client As CheckBox
End Class
