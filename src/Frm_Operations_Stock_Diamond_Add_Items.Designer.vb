<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Stock_Diamond_Add_Items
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
        Me.Label20 = New System.Windows.Forms.Label()
        Me.T_Ref_Number_Search = New System.Windows.Forms.TextBox()
        Me.B_Check_By_Ref = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.T_Description = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.T_QTY = New System.Windows.Forms.TextBox()
        Me.L_Qty_SR = New System.Windows.Forms.Label()
        Me.T_Qty_Show_Room = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Add_Qty = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Add_Qty_Showroom = New System.Windows.Forms.TextBox()
        Me.L_Reason = New System.Windows.Forms.Label()
        Me.T_Reason = New System.Windows.Forms.TextBox()
        Me.B_Save_New = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(20, 20)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Ref Number"
        '
        'T_Ref_Number_Search
        '
        Me.T_Ref_Number_Search.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number_Search.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number_Search.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number_Search.Location = New System.Drawing.Point(20, 44)
        Me.T_Ref_Number_Search.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ref_Number_Search.Name = "T_Ref_Number_Search"
        Me.T_Ref_Number_Search.Size = New System.Drawing.Size(190, 26)
        Me.T_Ref_Number_Search.TabIndex = 2
        '
        'B_Check_By_Ref
        '
        Me.B_Check_By_Ref.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Check_By_Ref.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Check_By_Ref.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Check_By_Ref.ForeColor = System.Drawing.Color.White
        Me.B_Check_By_Ref.Location = New System.Drawing.Point(230, 35)
        Me.B_Check_By_Ref.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Check_By_Ref.Name = "B_Check_By_Ref"
        Me.B_Check_By_Ref.Size = New System.Drawing.Size(190, 45)
        Me.B_Check_By_Ref.TabIndex = 3
        Me.B_Check_By_Ref.Text = "Search"
        Me.B_Check_By_Ref.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(20, 100)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Ref Number"
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Ref_Number.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Ref_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Ref_Number.ForeColor = System.Drawing.Color.Black
        Me.T_Ref_Number.Location = New System.Drawing.Point(20, 124)
        Me.T_Ref_Number.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(190, 26)
        Me.T_Ref_Number.TabIndex = 5
        Me.T_Ref_Number.ReadOnly = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(230, 100)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Description"
        '
        'T_Description
        '
        Me.T_Description.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Description.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Description.ForeColor = System.Drawing.Color.Black
        Me.T_Description.Location = New System.Drawing.Point(230, 124)
        Me.T_Description.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Description.Name = "T_Description"
        Me.T_Description.Size = New System.Drawing.Size(500, 26)
        Me.T_Description.TabIndex = 7
        Me.T_Description.ReadOnly = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(20, 165)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Qty"
        '
        'T_QTY
        '
        Me.T_QTY.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_QTY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_QTY.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_QTY.ForeColor = System.Drawing.Color.Black
        Me.T_QTY.Location = New System.Drawing.Point(20, 189)
        Me.T_QTY.Margin = New System.Windows.Forms.Padding(4)
        Me.T_QTY.Name = "T_QTY"
        Me.T_QTY.Size = New System.Drawing.Size(190, 26)
        Me.T_QTY.TabIndex = 9
        Me.T_QTY.ReadOnly = True
        '
        'L_Qty_SR
        '
        Me.L_Qty_SR.AutoSize = True
        Me.L_Qty_SR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_Qty_SR.ForeColor = System.Drawing.Color.Black
        Me.L_Qty_SR.Location = New System.Drawing.Point(230, 165)
        Me.L_Qty_SR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Qty_SR.Name = "L_Qty_SR"
        Me.L_Qty_SR.TabIndex = 10
        Me.L_Qty_SR.Text = "Qty Show Room"
        '
        'T_Qty_Show_Room
        '
        Me.T_Qty_Show_Room.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Qty_Show_Room.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Qty_Show_Room.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Qty_Show_Room.ForeColor = System.Drawing.Color.Black
        Me.T_Qty_Show_Room.Location = New System.Drawing.Point(230, 189)
        Me.T_Qty_Show_Room.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Qty_Show_Room.Name = "T_Qty_Show_Room"
        Me.T_Qty_Show_Room.Size = New System.Drawing.Size(190, 26)
        Me.T_Qty_Show_Room.TabIndex = 11
        Me.T_Qty_Show_Room.ReadOnly = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(20, 230)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Qty To Add"
        '
        'T_Add_Qty
        '
        Me.T_Add_Qty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Add_Qty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Add_Qty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Add_Qty.ForeColor = System.Drawing.Color.Black
        Me.T_Add_Qty.Location = New System.Drawing.Point(20, 254)
        Me.T_Add_Qty.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Add_Qty.Name = "T_Add_Qty"
        Me.T_Add_Qty.Size = New System.Drawing.Size(190, 26)
        Me.T_Add_Qty.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(230, 230)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Qty To Add - Show Room"
        '
        'T_Add_Qty_Showroom
        '
        Me.T_Add_Qty_Showroom.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Add_Qty_Showroom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Add_Qty_Showroom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Add_Qty_Showroom.ForeColor = System.Drawing.Color.Black
        Me.T_Add_Qty_Showroom.Location = New System.Drawing.Point(230, 254)
        Me.T_Add_Qty_Showroom.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Add_Qty_Showroom.Name = "T_Add_Qty_Showroom"
        Me.T_Add_Qty_Showroom.Size = New System.Drawing.Size(190, 26)
        Me.T_Add_Qty_Showroom.TabIndex = 15
        '
        'L_Reason
        '
        Me.L_Reason.AutoSize = True
        Me.L_Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.L_Reason.ForeColor = System.Drawing.Color.Black
        Me.L_Reason.Location = New System.Drawing.Point(20, 295)
        Me.L_Reason.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.L_Reason.Name = "L_Reason"
        Me.L_Reason.TabIndex = 16
        Me.L_Reason.Text = "Reason"
        '
        'T_Reason
        '
        Me.T_Reason.BackColor = System.Drawing.Color.WhiteSmoke
        Me.T_Reason.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Reason.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.T_Reason.ForeColor = System.Drawing.Color.Black
        Me.T_Reason.Location = New System.Drawing.Point(20, 319)
        Me.T_Reason.Margin = New System.Windows.Forms.Padding(4)
        Me.T_Reason.Name = "T_Reason"
        Me.T_Reason.Size = New System.Drawing.Size(710, 60)
        Me.T_Reason.TabIndex = 17
        Me.T_Reason.Multiline = True
        '
        'B_Save_New
        '
        Me.B_Save_New.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.B_Save_New.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Save_New.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save_New.ForeColor = System.Drawing.Color.White
        Me.B_Save_New.Location = New System.Drawing.Point(330, 395)
        Me.B_Save_New.Margin = New System.Windows.Forms.Padding(4)
        Me.B_Save_New.Name = "B_Save_New"
        Me.B_Save_New.Size = New System.Drawing.Size(190, 45)
        Me.B_Save_New.TabIndex = 18
        Me.B_Save_New.Text = "Save"
        Me.B_Save_New.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(540, 395)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(190, 45)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Frm_Operations_Stock_Diamond_Add_Items
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(760, 460)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.B_Save_New)
        Me.Controls.Add(Me.T_Reason)
        Me.Controls.Add(Me.L_Reason)
        Me.Controls.Add(Me.T_Add_Qty_Showroom)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Add_Qty)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Qty_Show_Room)
        Me.Controls.Add(Me.L_Qty_SR)
        Me.Controls.Add(Me.T_QTY)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.T_Description)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.T_Ref_Number)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.B_Check_By_Ref)
        Me.Controls.Add(Me.T_Ref_Number_Search)
        Me.Controls.Add(Me.Label20)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Frm_Operations_Stock_Diamond_Add_Items"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operations Stock Diamond & Other Add Items"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label20 As Label
    Friend WithEvents T_Ref_Number_Search As TextBox
    Friend WithEvents B_Check_By_Ref As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Ref_Number As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents T_Description As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents T_QTY As TextBox
    Friend WithEvents L_Qty_SR As Label
    Friend WithEvents T_Qty_Show_Room As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Add_Qty As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Add_Qty_Showroom As TextBox
    Friend WithEvents L_Reason As Label
    Friend WithEvents T_Reason As TextBox
    Friend WithEvents B_Save_New As Button
    Friend WithEvents Button1 As Button
End Class
