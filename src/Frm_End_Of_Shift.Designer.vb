<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_End_Of_Shift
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_End_Of_Shift))
        Me.B_END_DAY = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'B_END_DAY
        '
        Me.B_END_DAY.BackgroundImage = CType(resources.GetObject("B_END_DAY.BackgroundImage"), System.Drawing.Image)
        Me.B_END_DAY.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_END_DAY.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_END_DAY.FlatAppearance.BorderSize = 0
        Me.B_END_DAY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_END_DAY.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_END_DAY.ForeColor = System.Drawing.Color.White
        Me.B_END_DAY.Location = New System.Drawing.Point(53, 61)
        Me.B_END_DAY.Name = "B_END_DAY"
        Me.B_END_DAY.Size = New System.Drawing.Size(305, 72)
        Me.B_END_DAY.TabIndex = 27
        Me.B_END_DAY.Text = "END SHIFT"
        Me.B_END_DAY.UseVisualStyleBackColor = True
        '
        'B_Close
        '
        Me.B_Close.BackgroundImage = CType(resources.GetObject("B_Close.BackgroundImage"), System.Drawing.Image)
        Me.B_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B_Close.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.B_Close.FlatAppearance.BorderSize = 0
        Me.B_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.ForeColor = System.Drawing.Color.White
        Me.B_Close.Location = New System.Drawing.Point(53, 272)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(305, 72)
        Me.B_Close.TabIndex = 26
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'Frm_End_Of_Shift
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(420, 378)
        Me.Controls.Add(Me.B_END_DAY)
        Me.Controls.Add(Me.B_Close)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_End_Of_Shift"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " End Of Shift"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents B_END_DAY As Button
    Friend WithEvents B_Close As Button
End Class
