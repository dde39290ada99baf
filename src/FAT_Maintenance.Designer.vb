<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAT_Maintenance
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
        Me.T_SQL = New System.Windows.Forms.TextBox()
        Me.B_Execute = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T_SQL
        '
        Me.T_SQL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_SQL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_SQL.Location = New System.Drawing.Point(12, 12)
        Me.T_SQL.Multiline = True
        Me.T_SQL.Name = "T_SQL"
        Me.T_SQL.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.T_SQL.Size = New System.Drawing.Size(715, 110)
        Me.T_SQL.TabIndex = 0
        '
        'B_Execute
        '
        Me.B_Execute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Execute.Location = New System.Drawing.Point(745, 12)
        Me.B_Execute.Name = "B_Execute"
        Me.B_Execute.Size = New System.Drawing.Size(119, 45)
        Me.B_Execute.TabIndex = 1
        Me.B_Execute.Text = "Execute"
        Me.B_Execute.UseVisualStyleBackColor = True
        '
        'B_Close
        '
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.Location = New System.Drawing.Point(745, 77)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(119, 45)
        Me.B_Close.TabIndex = 2
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'DG
        '
        Me.DG.AllowUserToAddRows = False
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(12, 140)
        Me.DG.Name = "DG"
        Me.DG.ReadOnly = True
        Me.DG.Size = New System.Drawing.Size(852, 330)
        Me.DG.TabIndex = 3
        '
        'FAT_Maintenance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(876, 483)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.B_Execute)
        Me.Controls.Add(Me.T_SQL)
        Me.Name = "FAT_Maintenance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Maintenance"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_SQL As TextBox
    Friend WithEvents B_Execute As Button
    Friend WithEvents B_Close As Button
    Friend WithEvents DG As DataGridView
End Class
