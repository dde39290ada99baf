<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_LookUp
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_LookUp))
        Me.T_LookUp = New System.Windows.Forms.TextBox()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.B_Unknow = New System.Windows.Forms.Button()
        Me.L_Code = New System.Windows.Forms.Label()
        Me.T_Code = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.B_Create_New = New System.Windows.Forms.Button()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_LookUp
        '
        Me.T_LookUp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_LookUp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_LookUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_LookUp.ForeColor = System.Drawing.Color.Black
        Me.T_LookUp.Location = New System.Drawing.Point(217, 54)
        Me.T_LookUp.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_LookUp.Name = "T_LookUp"
        Me.T_LookUp.Size = New System.Drawing.Size(311, 26)
        Me.T_LookUp.TabIndex = 1
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DG.DefaultCellStyle = DataGridViewCellStyle5
        Me.DG.Location = New System.Drawing.Point(4, 118)
        Me.DG.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DG.Name = "DG"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DG.RowHeadersVisible = False
        Me.DG.RowHeadersWidth = 51
        Me.DG.RowTemplate.Height = 45
        Me.DG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG.Size = New System.Drawing.Size(844, 404)
        Me.DG.TabIndex = 11
        Me.DG.Visible = False
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Text = "SELECT"
        Me.Column1.UseColumnTextForButtonValue = True
        Me.Column1.Width = 22
        '
        'B_Search
        '
        Me.B_Search.BackColor = System.Drawing.Color.White
        Me.B_Search.BackgroundImage = CType(resources.GetObject("B_Search.BackgroundImage"), System.Drawing.Image)
        Me.B_Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Search.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Search.FlatAppearance.BorderSize = 0
        Me.B_Search.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.75!, System.Drawing.FontStyle.Bold)
        Me.B_Search.ForeColor = System.Drawing.Color.White
        Me.B_Search.Location = New System.Drawing.Point(609, 13)
        Me.B_Search.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(193, 80)
        Me.B_Search.TabIndex = 3
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(41, 60)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(107, 20)
        Me.Label15.TabIndex = 252
        Me.Label15.Text = "Name/Mobile"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_Unknow
        '
        Me.B_Unknow.BackColor = System.Drawing.Color.White
        Me.B_Unknow.BackgroundImage = CType(resources.GetObject("B_Unknow.BackgroundImage"), System.Drawing.Image)
        Me.B_Unknow.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Unknow.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.B_Unknow.FlatAppearance.BorderSize = 0
        Me.B_Unknow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Unknow.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.75!, System.Drawing.FontStyle.Bold)
        Me.B_Unknow.ForeColor = System.Drawing.Color.White
        Me.B_Unknow.Location = New System.Drawing.Point(335, 535)
        Me.B_Unknow.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Unknow.Name = "B_Unknow"
        Me.B_Unknow.Size = New System.Drawing.Size(193, 80)
        Me.B_Unknow.TabIndex = 253
        Me.B_Unknow.Text = "Unknown Client"
        Me.B_Unknow.UseVisualStyleBackColor = False
        '
        'L_Code
        '
        Me.L_Code.AutoSize = True
        Me.L_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Code.ForeColor = System.Drawing.Color.Black
        Me.L_Code.Location = New System.Drawing.Point(41, 22)
        Me.L_Code.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Code.Name = "L_Code"
        Me.L_Code.Size = New System.Drawing.Size(48, 20)
        Me.L_Code.TabIndex = 255
        Me.L_Code.Text = "Code"
        Me.L_Code.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T_Code
        '
        Me.T_Code.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Code.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Code.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Code.ForeColor = System.Drawing.Color.Black
        Me.T_Code.Location = New System.Drawing.Point(217, 15)
        Me.T_Code.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.T_Code.Name = "T_Code"
        Me.T_Code.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Code.Size = New System.Drawing.Size(311, 26)
        Me.T_Code.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(609, 537)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(193, 80)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Close"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'B_Create_New
        '
        Me.B_Create_New.BackColor = System.Drawing.Color.White
        Me.B_Create_New.BackgroundImage = CType(resources.GetObject("B_Create_New.BackgroundImage"), System.Drawing.Image)
        Me.B_Create_New.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Create_New.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.B_Create_New.FlatAppearance.BorderSize = 0
        Me.B_Create_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.75!, System.Drawing.FontStyle.Bold)
        Me.B_Create_New.ForeColor = System.Drawing.Color.White
        Me.B_Create_New.Location = New System.Drawing.Point(45, 535)
        Me.B_Create_New.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.B_Create_New.Name = "B_Create_New"
        Me.B_Create_New.Size = New System.Drawing.Size(193, 80)
        Me.B_Create_New.TabIndex = 5
        Me.B_Create_New.Text = "Create New"
        Me.B_Create_New.UseVisualStyleBackColor = False
        '
        'Frm_LookUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(857, 639)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Create_New)
        Me.Controls.Add(Me.L_Code)
        Me.Controls.Add(Me.T_Code)
        Me.Controls.Add(Me.B_Unknow)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.T_LookUp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Frm_LookUp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Look Up"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_LookUp As TextBox
    Friend WithEvents DG As DataGridView
    Friend WithEvents B_Search As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents B_Unknow As Button
    Friend WithEvents L_Code As Label
    Friend WithEvents T_Code As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents B_Create_New As Button
End Class
