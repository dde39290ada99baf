<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintJobStatusMonitor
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
        Me.L_Status = New System.Windows.Forms.Label()
        Me.LB_Jobs = New System.Windows.Forms.ListBox()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'L_Status
        '
        Me.L_Status.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L_Status.Location = New System.Drawing.Point(12, 9)
        Me.L_Status.Name = "L_Status"
        Me.L_Status.Size = New System.Drawing.Size(460, 40)
        Me.L_Status.TabIndex = 0
        '
        'LB_Jobs
        '
        Me.LB_Jobs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.LB_Jobs.Location = New System.Drawing.Point(12, 52)
        Me.LB_Jobs.Name = "LB_Jobs"
        Me.LB_Jobs.Size = New System.Drawing.Size(460, 184)
        Me.LB_Jobs.TabIndex = 1
        '
        'B_Close
        '
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.Location = New System.Drawing.Point(352, 246)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(120, 36)
        Me.B_Close.TabIndex = 2
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'PrintJobStatusMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 294)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.LB_Jobs)
        Me.Controls.Add(Me.L_Status)
        Me.Name = "PrintJobStatusMonitor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Job Status Monitor"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents L_Status As Label
    Friend WithEvents LB_Jobs As ListBox
    Friend WithEvents B_Close As Button
End Class
