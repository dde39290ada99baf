<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Login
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
        Me.T_USER = New System.Windows.Forms.TextBox()
        Me.t_password = New System.Windows.Forms.TextBox()
        Me.T_Code = New System.Windows.Forms.TextBox()
        Me.T_Access_Right = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.B_Login = New System.Windows.Forms.Button()
        Me.B_Exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'T_USER
        '
        Me.T_USER.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T_USER.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_USER.Location = New System.Drawing.Point(160, 40)
        Me.T_USER.Name = "T_USER"
        Me.T_USER.Size = New System.Drawing.Size(260, 22)
        Me.T_USER.TabIndex = 1
        '
        't_password
        '
        Me.t_password.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_password.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_password.Location = New System.Drawing.Point(160, 85)
        Me.t_password.Name = "t_password"
        Me.t_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.t_password.Size = New System.Drawing.Size(260, 22)
        Me.t_password.TabIndex = 2
        '
        'T_Code
        '
        Me.T_Code.Location = New System.Drawing.Point(12, 190)
        Me.T_Code.Name = "T_Code"
        Me.T_Code.Size = New System.Drawing.Size(40, 20)
        Me.T_Code.TabIndex = 5
        Me.T_Code.Visible = False
        '
        'T_Access_Right
        '
        Me.T_Access_Right.Location = New System.Drawing.Point(58, 190)
        Me.T_Access_Right.Name = "T_Access_Right"
        Me.T_Access_Right.Size = New System.Drawing.Size(40, 20)
        Me.T_Access_Right.TabIndex = 6
        Me.T_Access_Right.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(50, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "User Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(50, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Password"
        '
        'B_Login
        '
        Me.B_Login.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Login.Location = New System.Drawing.Point(160, 135)
        Me.B_Login.Name = "B_Login"
        Me.B_Login.Size = New System.Drawing.Size(119, 45)
        Me.B_Login.TabIndex = 3
        Me.B_Login.Text = "Login"
        Me.B_Login.UseVisualStyleBackColor = True
        '
        'B_Exit
        '
        Me.B_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Exit.Location = New System.Drawing.Point(301, 135)
        Me.B_Exit.Name = "B_Exit"
        Me.B_Exit.Size = New System.Drawing.Size(119, 45)
        Me.B_Exit.TabIndex = 4
        Me.B_Exit.Text = "Exit"
        Me.B_Exit.UseVisualStyleBackColor = True
        '
        'Frm_Login
        '
        Me.AcceptButton = Me.B_Login
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(470, 220)
        Me.ControlBox = False
        Me.Controls.Add(Me.B_Exit)
        Me.Controls.Add(Me.B_Login)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_Access_Right)
        Me.Controls.Add(Me.T_Code)
        Me.Controls.Add(Me.t_password)
        Me.Controls.Add(Me.T_USER)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Frm_Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T_USER As TextBox
    Friend WithEvents t_password As TextBox
    Friend WithEvents T_Code As TextBox
    Friend WithEvents T_Access_Right As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents B_Login As Button
    Friend WithEvents B_Exit As Button
End Class
