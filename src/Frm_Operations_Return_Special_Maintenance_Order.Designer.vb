<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Return_Special_Maintenance_Order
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Operations_Return_Special_Maintenance_Order))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_SO_Reference = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.T_Name_Mobile = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RB_Maintenance_Others = New System.Windows.Forms.RadioButton()
        Me.RB_Special_Orders = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.DG_Temp = New System.Windows.Forms.DataGridView()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DG,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DG_Temp,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(821, 39)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(116, 16)
        Me.Label19.TabIndex = 1985
        Me.Label19.Text = "Filter By Order#"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_SO_Reference
        '
        Me.T_SO_Reference.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_SO_Reference.ForeColor = System.Drawing.Color.Black
        Me.T_SO_Reference.Location = New System.Drawing.Point(824, 65)
        Me.T_SO_Reference.Name = "T_SO_Reference"
        Me.T_SO_Reference.Size = New System.Drawing.Size(109, 22)
        Me.T_SO_Reference.TabIndex = 1984
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(610, 39)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(162, 16)
        Me.Label18.TabIndex = 1983
        Me.Label18.Text = "Filter By Name/Mobile"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Name_Mobile
        '
        Me.T_Name_Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Name_Mobile.ForeColor = System.Drawing.Color.Black
        Me.T_Name_Mobile.Location = New System.Drawing.Point(599, 65)
        Me.T_Name_Mobile.Name = "T_Name_Mobile"
        Me.T_Name_Mobile.Size = New System.Drawing.Size(184, 22)
        Me.T_Name_Mobile.TabIndex = 1982
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB_Maintenance_Others)
        Me.GroupBox1.Controls.Add(Me.RB_Special_Orders)
        Me.GroupBox1.Location = New System.Drawing.Point(264, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 86)
        Me.GroupBox1.TabIndex = 1981
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Filter Option"
        '
        'RB_Maintenance_Others
        '
        Me.RB_Maintenance_Others.AutoSize = true
        Me.RB_Maintenance_Others.Checked = true
        Me.RB_Maintenance_Others.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.RB_Maintenance_Others.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(30,Byte),Integer), CType(CType(45,Byte),Integer))
        Me.RB_Maintenance_Others.Location = New System.Drawing.Point(79, 51)
        Me.RB_Maintenance_Others.Name = "RB_Maintenance_Others"
        Me.RB_Maintenance_Others.Size = New System.Drawing.Size(165, 20)
        Me.RB_Maintenance_Others.TabIndex = 2
        Me.RB_Maintenance_Others.TabStop = true
        Me.RB_Maintenance_Others.Text = "Maintenance Orders"
        Me.RB_Maintenance_Others.UseVisualStyleBackColor = true
        '
        'RB_Special_Orders
        '
        Me.RB_Special_Orders.AutoSize = true
        Me.RB_Special_Orders.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.RB_Special_Orders.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(30,Byte),Integer), CType(CType(45,Byte),Integer))
        Me.RB_Special_Orders.Location = New System.Drawing.Point(79, 23)
        Me.RB_Special_Orders.Name = "RB_Special_Orders"
        Me.RB_Special_Orders.Size = New System.Drawing.Size(130, 20)
        Me.RB_Special_Orders.TabIndex = 1
        Me.RB_Special_Orders.Text = "Special Orders"
        Me.RB_Special_Orders.UseVisualStyleBackColor = true
        '
        'Button2
        '
        Me.Button2.BackgroundImage = CType(resources.GetObject("Button2.BackgroundImage"),System.Drawing.Image)
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(968, 625)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(169, 68)
        Me.Button2.TabIndex = 1980
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseCompatibleTextRendering = true
        Me.Button2.UseVisualStyleBackColor = true
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(18, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 16)
        Me.Label15.TabIndex = 1977
        Me.Label15.Text = "FROM"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(101, 25)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(137, 22)
        Me.DTP_From.TabIndex = 1976
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(18, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 16)
        Me.Label1.TabIndex = 1979
        Me.Label1.Text = "TO"
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(101, 63)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(137, 22)
        Me.DTP_TO.TabIndex = 1978
        '
        'B_Search
        '
        Me.B_Search.BackgroundImage = My.Resources.Resources.RecBtns_Brick
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(1010, 50)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(162, 45)
        Me.B_Search.TabIndex = 1974
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = true
        '
        'DG
        '
        Me.DG.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.None
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle5
        Me.DG.Location = New System.Drawing.Point(3, 135)
        Me.DG.Name = "DG"
        Me.DG.RowHeadersVisible = false
        Me.DG.RowTemplate.Height = 35
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(1324, 484)
        Me.DG.TabIndex = 1975
        '
        'Column1
        '
        Me.Column1.HeaderText = "Revoke"
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "Revoke"
        Me.Column1.UseColumnTextForButtonValue = true
        Me.Column1.Width = 49
        '
        'DG_Temp
        '
        Me.DG_Temp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_Temp.Location = New System.Drawing.Point(554, 59)
        Me.DG_Temp.Name = "DG_Temp"
        Me.DG_Temp.Size = New System.Drawing.Size(39, 26)
        Me.DG_Temp.TabIndex = 1986
        Me.DG_Temp.Visible = false
        '
        'Frm_Operations_Return_Special_Maintenance_Order
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1366, 746)
        Me.Controls.Add(Me.DG_Temp)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.T_SO_Reference)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.T_Name_Mobile)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.DG)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "Frm_Operations_Return_Special_Maintenance_Order"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Return Special Maintenance Order"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        CType(Me.DG,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DG_Temp,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Friend WithEvents Label19 As Label
    Friend WithEvents T_SO_Reference As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents T_Name_Mobile As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RB_Maintenance_Others As RadioButton
    Friend WithEvents RB_Special_Orders As RadioButton
    Friend WithEvents Button2 As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents B_Search As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents DG_Temp As DataGridView
End Class
