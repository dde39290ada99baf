<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Password_Change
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
        Me.T_Old_Password = New System.Windows.Forms.TextBox()
        Me.T_New_Password = New System.Windows.Forms.TextBox()
        Me.T_Confirm_Password = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.B_Save = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'T_Old_Password
        '
        Me.T_Old_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Old_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Old_Password.Location = New System.Drawing.Point(190, 30)
        Me.T_Old_Password.Name = "T_Old_Password"
        Me.T_Old_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Old_Password.Size = New System.Drawing.Size(260, 22)
        Me.T_Old_Password.TabIndex = 1
        '
        'T_New_Password
        '
        Me.T_New_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_New_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_New_Password.Location = New System.Drawing.Point(190, 70)
        Me.T_New_Password.Name = "T_New_Password"
        Me.T_New_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_New_Password.Size = New System.Drawing.Size(260, 22)
        Me.T_New_Password.TabIndex = 2
        '
        'T_Confirm_Password
        '
        Me.T_Confirm_Password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_Confirm_Password.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Confirm_Password.Location = New System.Drawing.Point(190, 110)
        Me.T_Confirm_Password.Name = "T_Confirm_Password"
        Me.T_Confirm_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.T_Confirm_Password.Size = New System.Drawing.Size(260, 22)
        Me.T_Confirm_Password.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(30, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Old Password"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(30, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "New Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(30, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Confirm Password"
        '
        'B_Save
        '
        Me.B_Save.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Save.Location = New System.Drawing.Point(190, 155)
        Me.B_Save.Name = "B_Save"
        Me.B_Save.Size = New System.Drawing.Size(119, 45)
        Me.B_Save.TabIndex = 4
        Me.B_Save.Text = "Save"
        Me.B_Save.UseVisualStyleBackColor = True
        '
        'B_Close
        '
        Me.B_Close.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Close.Location = New System.Drawing.Point(331, 155)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(119, 45)
        Me.B_Close.TabIndex = 5
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'Frm_Password_Change
        '
        Me.AcceptButton = Me.B_Save
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(490, 225)
        Me.Controls.Add(Me.B_Close)
        Me.Controls.Add(Me.B_Save)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Confirm_Password)
        Me.Controls.Add(Me.T_New_Password)
        Me.Controls.Add(Me.T_Old_Password)
        Me.Name = "Frm_Password_Change"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Change Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_Old_Password As TextBox
    Friend WithEvents T_New_Password As TextBox
    Friend WithEvents T_Confirm_Password As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents B_Save As Button
    Friend WithEvents B_Close As Button
End Class
