<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Create_Return_Barcode_Label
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
        Me.T_Invoice_Number = New System.Windows.Forms.TextBox()
        Me.B_Load = New System.Windows.Forms.Button()
        Me.DG_Items = New System.Windows.Forms.DataGridView()
        Me.B_Print = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        CType(Me.DG_Items, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Invoice Number"
        '
        'T_Invoice_Number
        '
        Me.T_Invoice_Number.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Invoice_Number.Location = New System.Drawing.Point(160, 17)
        Me.T_Invoice_Number.Name = "T_Invoice_Number"
        Me.T_Invoice_Number.Size = New System.Drawing.Size(200, 26)
        Me.T_Invoice_Number.TabIndex = 1
        '
        'B_Load
        '
        Me.B_Load.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Load.Location = New System.Drawing.Point(375, 12)
        Me.B_Load.Name = "B_Load"
        Me.B_Load.Size = New System.Drawing.Size(120, 34)
        Me.B_Load.TabIndex = 2
        Me.B_Load.Text = "Load"
        Me.B_Load.UseVisualStyleBackColor = True
        '
        'DG_Items
        '
        Me.DG_Items.AllowUserToAddRows = False
        Me.DG_Items.AllowUserToDeleteRows = False
        Me.DG_Items.ReadOnly = True
        Me.DG_Items.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Items.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DG_Items.Location = New System.Drawing.Point(20, 60)
        Me.DG_Items.Name = "DG_Items"
        Me.DG_Items.Size = New System.Drawing.Size(600, 250)
        Me.DG_Items.TabIndex = 3
        '
        'B_Print
        '
        Me.B_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Print.Location = New System.Drawing.Point(20, 325)
        Me.B_Print.Name = "B_Print"
        Me.B_Print.Size = New System.Drawing.Size(193, 50)
        Me.B_Print.TabIndex = 4
        Me.B_Print.Text = "Print Exchange Barcode"
        Me.B_Print.UseVisualStyleBackColor = True
        '
        'B_Close
        '
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.Location = New System.Drawing.Point(500, 380)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(120, 40)
        Me.B_Close.TabIndex = 5
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Create_Return_Barcode_Label
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 440)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.B_Print)
        Me.Controls.Add(Me.DG_Items)
        Me.Controls.Add(Me.B_Load)
        Me.Controls.Add(Me.T_Invoice_Number)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Frm_Operations_Create_Return_Barcode_Label"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Return Barcode Label"
        CType(Me.DG_Items, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Invoice_Number As TextBox
    Friend WithEvents B_Load As Button
    Friend WithEvents DG_Items As DataGridView
    Friend WithEvents B_Print As Button
    Friend WithEvents B_Close As Button
End Class
