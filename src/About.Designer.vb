<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Me.L_Title = New System.Windows.Forms.Label()
        Me.L_Version = New System.Windows.Forms.Label()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'L_Title
        '
        Me.L_Title.AutoSize = True
        Me.L_Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Title.ForeColor = System.Drawing.Color.Black
        Me.L_Title.Location = New System.Drawing.Point(30, 30)
        Me.L_Title.Name = "L_Title"
        Me.L_Title.Size = New System.Drawing.Size(0, 25)
        Me.L_Title.TabIndex = 0
        '
        'L_Version
        '
        Me.L_Version.AutoSize = True
        Me.L_Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Version.ForeColor = System.Drawing.Color.Black
        Me.L_Version.Location = New System.Drawing.Point(32, 75)
        Me.L_Version.Name = "L_Version"
        Me.L_Version.Size = New System.Drawing.Size(0, 16)
        Me.L_Version.TabIndex = 1
        '
        'B_Close
        '
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.Location = New System.Drawing.Point(251, 120)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(119, 45)
        Me.B_Close.TabIndex = 2
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'About
        '
        Me.AcceptButton = Me.B_Close
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(400, 190)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.L_Version)
        Me.Controls.Add(Me.L_Title)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_Title As Label
    Friend WithEvents L_Version As Label
    Friend WithEvents B_Close As Button
End Class
