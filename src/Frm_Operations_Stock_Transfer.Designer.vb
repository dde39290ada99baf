<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Stock_Transfer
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Ref_Number = New System.Windows.Forms.TextBox()
        Me.B_Search = New System.Windows.Forms.Button()
        Me.L_Description = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Safe_Qty = New System.Windows.Forms.TextBox()
        Me.T_Safe_Weight = New System.Windows.Forms.TextBox()
        Me.T_SH_Qty = New System.Windows.Forms.TextBox()
        Me.T_SH_Weight = New System.Windows.Forms.TextBox()
        Me.RB_To_Showroom = New System.Windows.Forms.RadioButton()
        Me.RB_To_Safe = New System.Windows.Forms.RadioButton()
        Me.T_Transfer_Qty = New System.Windows.Forms.TextBox()
        Me.T_Transfer_Weight = New System.Windows.Forms.TextBox()
        Me.B_Transfer = New System.Windows.Forms.Button()
        Me.B_CLOSE = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Barcode"
        '
        'T_Ref_Number
        '
        Me.T_Ref_Number.Location = New System.Drawing.Point(120, 20)
        Me.T_Ref_Number.Name = "T_Ref_Number"
        Me.T_Ref_Number.Size = New System.Drawing.Size(200, 20)
        Me.T_Ref_Number.TabIndex = 0
        '
        'B_Search
        '
        Me.B_Search.Location = New System.Drawing.Point(330, 18)
        Me.B_Search.Name = "B_Search"
        Me.B_Search.Size = New System.Drawing.Size(90, 24)
        Me.B_Search.TabIndex = 1
        Me.B_Search.Text = "Search"
        '
        'L_Description
        '
        Me.L_Description.AutoSize = True
        Me.L_Description.Location = New System.Drawing.Point(20, 55)
        Me.L_Description.Name = "L_Description"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(120, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Qty"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(230, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Gold Weight"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Safe"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Showroom"
        '
        'T_Safe_Qty
        '
        Me.T_Safe_Qty.Location = New System.Drawing.Point(120, 105)
        Me.T_Safe_Qty.Name = "T_Safe_Qty"
        Me.T_Safe_Qty.ReadOnly = True
        '
        'T_Safe_Weight
        '
        Me.T_Safe_Weight.Location = New System.Drawing.Point(230, 105)
        Me.T_Safe_Weight.Name = "T_Safe_Weight"
        Me.T_Safe_Weight.ReadOnly = True
        '
        'T_SH_Qty
        '
        Me.T_SH_Qty.Location = New System.Drawing.Point(120, 135)
        Me.T_SH_Qty.Name = "T_SH_Qty"
        Me.T_SH_Qty.ReadOnly = True
        '
        'T_SH_Weight
        '
        Me.T_SH_Weight.Location = New System.Drawing.Point(230, 135)
        Me.T_SH_Weight.Name = "T_SH_Weight"
        Me.T_SH_Weight.ReadOnly = True
        '
        'RB_To_Showroom
        '
        Me.RB_To_Showroom.AutoSize = True
        Me.RB_To_Showroom.Checked = True
        Me.RB_To_Showroom.Location = New System.Drawing.Point(20, 175)
        Me.RB_To_Showroom.Name = "RB_To_Showroom"
        Me.RB_To_Showroom.TabStop = True
        Me.RB_To_Showroom.Text = "Safe To Showroom"
        '
        'RB_To_Safe
        '
        Me.RB_To_Safe.AutoSize = True
        Me.RB_To_Safe.Location = New System.Drawing.Point(200, 175)
        Me.RB_To_Safe.Name = "RB_To_Safe"
        Me.RB_To_Safe.Text = "Showroom To Safe"
        '
        'T_Transfer_Qty
        '
        Me.T_Transfer_Qty.Location = New System.Drawing.Point(120, 205)
        Me.T_Transfer_Qty.Name = "T_Transfer_Qty"
        Me.T_Transfer_Qty.TabIndex = 2
        '
        'T_Transfer_Weight
        '
        Me.T_Transfer_Weight.Location = New System.Drawing.Point(230, 205)
        Me.T_Transfer_Weight.Name = "T_Transfer_Weight"
        Me.T_Transfer_Weight.TabIndex = 3
        '
        'B_Transfer
        '
        Me.B_Transfer.Location = New System.Drawing.Point(120, 245)
        Me.B_Transfer.Name = "B_Transfer"
        Me.B_Transfer.Size = New System.Drawing.Size(100, 30)
        Me.B_Transfer.TabIndex = 4
        Me.B_Transfer.Text = "Transfer"
        '
        'B_CLOSE
        '
        Me.B_CLOSE.Location = New System.Drawing.Point(230, 245)
        Me.B_CLOSE.Name = "B_CLOSE"
        Me.B_CLOSE.Size = New System.Drawing.Size(100, 30)
        Me.B_CLOSE.TabIndex = 5
        Me.B_CLOSE.Text = "Close"
        '
        'Frm_Operations_Stock_Transfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 295)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Ref_Number)
        Me.Controls.Add(Me.B_Search)
        Me.Controls.Add(Me.L_Description)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Safe_Qty)
        Me.Controls.Add(Me.T_Safe_Weight)
        Me.Controls.Add(Me.T_SH_Qty)
        Me.Controls.Add(Me.T_SH_Weight)
        Me.Controls.Add(Me.RB_To_Showroom)
        Me.Controls.Add(Me.RB_To_Safe)
        Me.Controls.Add(Me.T_Transfer_Qty)
        Me.Controls.Add(Me.T_Transfer_Weight)
        Me.Controls.Add(Me.B_Transfer)
        Me.Controls.Add(Me.B_CLOSE)
        Me.Name = "Frm_Operations_Stock_Transfer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transfer Stock"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents T_Ref_Number As TextBox
    Friend WithEvents B_Search As Button
    Friend WithEvents L_Description As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Safe_Qty As TextBox
    Friend WithEvents T_Safe_Weight As TextBox
    Friend WithEvents T_SH_Qty As TextBox
    Friend WithEvents T_SH_Weight As TextBox
    Friend WithEvents RB_To_Showroom As RadioButton
    Friend WithEvents RB_To_Safe As RadioButton
    Friend WithEvents T_Transfer_Qty As TextBox
    Friend WithEvents T_Transfer_Weight As TextBox
    Friend WithEvents B_Transfer As Button
    Friend WithEvents B_CLOSE As Button
End Class
