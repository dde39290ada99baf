<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Create_Barcode_Label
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Ref_Number_Search = New System.Windows.Forms.TextBox()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.L_Description = New System.Windows.Forms.Label()
        Me.L_Price = New System.Windows.Forms.Label()
        Me.T_Labor_Selling = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_Qty_Print = New System.Windows.Forms.TextBox()
        Me.L_Barcode = New System.Windows.Forms.Label()
        Me.B_Print_Barcode = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ref Number"
        '
        'T_Ref_Number_Search
        '
        Me.T_Ref_Number_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Ref_Number_Search.Location = New System.Drawing.Point(140, 17)
        Me.T_Ref_Number_Search.Name = "T_Ref_Number_Search"
        Me.T_Ref_Number_Search.Size = New System.Drawing.Size(200, 26)
        Me.T_Ref_Number_Search.TabIndex = 1
        '
        'B_Search
        '
        Me.B_Search.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Search.Location = New System.Drawing.Point(355, 12)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(120, 34)
        Me.B_Search.TabIndex = 2
        Me.B_Search.Text = "Search"
        Me.B_Search.UseVisualStyleBackColor = True
        '
        'L_Description
        '
        Me.L_Description.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Description.Location = New System.Drawing.Point(20, 60)
        Me.L_Description.Name = "L_Description"
        Me.L_Description.Size = New System.Drawing.Size(520, 24)
        Me.L_Description.TabIndex = 3
        '
        'L_Price
        '
        Me.L_Price.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Price.Location = New System.Drawing.Point(20, 100)
        Me.L_Price.Name = "L_Price"
        Me.L_Price.Size = New System.Drawing.Size(212, 20)
        Me.L_Price.TabIndex = 4
        Me.L_Price.Text = "Labor  Price USD /gram"
        '
        'T_Labor_Selling
        '
        Me.T_Labor_Selling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Labor_Selling.Location = New System.Drawing.Point(20, 124)
        Me.T_Labor_Selling.Name = "T_Labor_Selling"
        Me.T_Labor_Selling.Size = New System.Drawing.Size(173, 26)
        Me.T_Labor_Selling.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 166)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(111, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Qty To Print"
        '
        'T_Qty_Print
        '
        Me.T_Qty_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Qty_Print.Location = New System.Drawing.Point(20, 190)
        Me.T_Qty_Print.Name = "T_Qty_Print"
        Me.T_Qty_Print.Size = New System.Drawing.Size(173, 26)
        Me.T_Qty_Print.TabIndex = 7
        '
        'L_Barcode
        '
        Me.L_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!)
        Me.L_Barcode.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.L_Barcode.Location = New System.Drawing.Point(240, 120)
        Me.L_Barcode.Name = "L_Barcode"
        Me.L_Barcode.Size = New System.Drawing.Size(300, 42)
        Me.L_Barcode.TabIndex = 8
        '
        'B_Print_Barcode
        '
        Me.B_Print_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print_Barcode.Location = New System.Drawing.Point(347, 180)
        Me.B_Print_Barcode.Name = "B_Print_Barcode"
        Me.B_Print_Barcode.Size = New System.Drawing.Size(193, 50)
        Me.B_Print_Barcode.TabIndex = 9
        Me.B_Print_Barcode.Text = "Print Barcode"
        Me.B_Print_Barcode.UseVisualStyleBackColor = True
        '
        'B_Close
        '
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.Location = New System.Drawing.Point(420, 270)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(120, 40)
        Me.B_Close.TabIndex = 10
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Create_Barcode_Label
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 330)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.B_Print_Barcode)
        Me.Controls.Add(Me.L_Barcode)
        Me.Controls.Add(Me.T_Qty_Print)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Labor_Selling)
        Me.Controls.Add(Me.L_Price)
        Me.Controls.Add(Me.L_Description)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.T_Ref_Number_Search)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Frm_Operations_Create_Barcode_Label"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Gold / Diamond Barcode Label"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Ref_Number_Search As TextBox
    Friend WithEvents B_Search As Button
    Friend WithEvents L_Description As Label
    Friend WithEvents L_Price As Label
    Friend WithEvents T_Labor_Selling As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_Qty_Print As TextBox
    Friend WithEvents L_Barcode As Label
    Friend WithEvents B_Print_Barcode As Button
    Friend WithEvents B_Close As Button
End Class
