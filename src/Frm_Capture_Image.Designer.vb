<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Capture_Image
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
        Me.components = New System.ComponentModel.Container()
        Me.PB_Preview = New System.Windows.Forms.PictureBox()
        Me.B_Capture = New System.Windows.Forms.Button()
        Me.T_Preview = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PB_Preview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PB_Preview
        '
        Me.PB_Preview.BackColor = System.Drawing.Color.Black
        Me.PB_Preview.Location = New System.Drawing.Point(12, 12)
        Me.PB_Preview.Name = "PB_Preview"
        Me.PB_Preview.Size = New System.Drawing.Size(480, 360)
        Me.PB_Preview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB_Preview.TabIndex = 0
        Me.PB_Preview.TabStop = False
        '
        'B_Capture
        '
        Me.B_Capture.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Capture.Location = New System.Drawing.Point(192, 384)
        Me.B_Capture.Name = "B_Capture"
        Me.B_Capture.Size = New System.Drawing.Size(120, 36)
        Me.B_Capture.TabIndex = 1
        Me.B_Capture.Text = "Capture"
        Me.B_Capture.UseVisualStyleBackColor = True
        '
        'T_Preview
        '
        Me.T_Preview.Interval = 200
        '
        'Frm_Capture_Image
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 432)
        Me.Controls.Add(Me.B_Capture)
        Me.Controls.Add(Me.PB_Preview)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frm_Capture_Image"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Capture Image"
        CType(Me.PB_Preview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PB_Preview As System.Windows.Forms.PictureBox
    Friend WithEvents B_Capture As System.Windows.Forms.Button
    Friend WithEvents T_Preview As System.Windows.Forms.Timer
End Class
