<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Operations_Expenses_New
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
        Me.T_Name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T_S_ID = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.T_Account = New System.Windows.Forms.TextBox()
        Me.L_Balance_Gold = New System.Windows.Forms.Label()
        Me.T_Account_Gold = New System.Windows.Forms.TextBox()
        Me.L_Expense_Type = New System.Windows.Forms.Label()
        Me.CB_Expense_Type = New System.Windows.Forms.ComboBox()
        Me.L_Category = New System.Windows.Forms.Label()
        Me.CB_Category = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DTP_Value_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_Amount_USD = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Amount_LBP = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Rate = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Total = New System.Windows.Forms.TextBox()
        Me.L_Gold_Amount = New System.Windows.Forms.Label()
        Me.T_Gold_Amount = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Remarks = New System.Windows.Forms.TextBox()
        Me.B_Load = New System.Windows.Forms.Button()
        Me.B_Save_Close = New System.Windows.Forms.Button()
        Me.B_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Account"
        '
        'T_Name
        '
        Me.T_Name.ReadOnly = True
        Me.T_Name.Location = New System.Drawing.Point(150, 22)
        Me.T_Name.Name = "T_Name"
        Me.T_Name.Size = New System.Drawing.Size(280, 22)
        Me.T_Name.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Account ID"
        '
        'T_S_ID
        '
        Me.T_S_ID.ReadOnly = True
        Me.T_S_ID.Location = New System.Drawing.Point(150, 52)
        Me.T_S_ID.Name = "T_S_ID"
        Me.T_S_ID.Size = New System.Drawing.Size(280, 22)
        Me.T_S_ID.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Balance (USD)"
        '
        'T_Account
        '
        Me.T_Account.ReadOnly = True
        Me.T_Account.Location = New System.Drawing.Point(150, 82)
        Me.T_Account.Name = "T_Account"
        Me.T_Account.Size = New System.Drawing.Size(280, 22)
        Me.T_Account.TabIndex = 2
        '
        'L_Balance_Gold
        '
        Me.L_Balance_Gold.AutoSize = True
        Me.L_Balance_Gold.Location = New System.Drawing.Point(20, 115)
        Me.L_Balance_Gold.Name = "L_Balance_Gold"
        Me.L_Balance_Gold.Text = "Balance (GOLD)"
        '
        'T_Account_Gold
        '
        Me.T_Account_Gold.ReadOnly = True
        Me.T_Account_Gold.Location = New System.Drawing.Point(150, 112)
        Me.T_Account_Gold.Name = "T_Account_Gold"
        Me.T_Account_Gold.Size = New System.Drawing.Size(280, 22)
        Me.T_Account_Gold.TabIndex = 3
        '
        'L_Expense_Type
        '
        Me.L_Expense_Type.AutoSize = True
        Me.L_Expense_Type.Location = New System.Drawing.Point(20, 145)
        Me.L_Expense_Type.Name = "L_Expense_Type"
        Me.L_Expense_Type.Text = "Expense Type"
        '
        'CB_Expense_Type
        '
        Me.CB_Expense_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Expense_Type.Location = New System.Drawing.Point(150, 142)
        Me.CB_Expense_Type.Name = "CB_Expense_Type"
        Me.CB_Expense_Type.Size = New System.Drawing.Size(280, 22)
        Me.CB_Expense_Type.TabIndex = 4
        '
        'L_Category
        '
        Me.L_Category.AutoSize = True
        Me.L_Category.Location = New System.Drawing.Point(20, 175)
        Me.L_Category.Name = "L_Category"
        Me.L_Category.Text = "Category"
        '
        'CB_Category
        '
        Me.CB_Category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Category.Items.AddRange(New Object() {"Gold", "Diamonds"})
        Me.CB_Category.Location = New System.Drawing.Point(150, 172)
        Me.CB_Category.Name = "CB_Category"
        Me.CB_Category.Size = New System.Drawing.Size(280, 22)
        Me.CB_Category.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 205)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Value Date"
        '
        'DTP_Value_Date
        '
        Me.DTP_Value_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Value_Date.Location = New System.Drawing.Point(150, 202)
        Me.DTP_Value_Date.Name = "DTP_Value_Date"
        Me.DTP_Value_Date.Size = New System.Drawing.Size(280, 22)
        Me.DTP_Value_Date.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 235)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Amount (USD)"
        '
        'T_Amount_USD
        '
        Me.T_Amount_USD.Location = New System.Drawing.Point(150, 232)
        Me.T_Amount_USD.Name = "T_Amount_USD"
        Me.T_Amount_USD.Size = New System.Drawing.Size(280, 22)
        Me.T_Amount_USD.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 265)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Amount (LBP)"
        '
        'T_Amount_LBP
        '
        Me.T_Amount_LBP.Location = New System.Drawing.Point(150, 262)
        Me.T_Amount_LBP.Name = "T_Amount_LBP"
        Me.T_Amount_LBP.Size = New System.Drawing.Size(280, 22)
        Me.T_Amount_LBP.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 295)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Rate"
        '
        'T_Rate
        '
        Me.T_Rate.Location = New System.Drawing.Point(150, 292)
        Me.T_Rate.Name = "T_Rate"
        Me.T_Rate.Size = New System.Drawing.Size(280, 22)
        Me.T_Rate.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 325)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Total (USD)"
        '
        'T_Total
        '
        Me.T_Total.ReadOnly = True
        Me.T_Total.Location = New System.Drawing.Point(150, 322)
        Me.T_Total.Name = "T_Total"
        Me.T_Total.Size = New System.Drawing.Size(280, 22)
        Me.T_Total.TabIndex = 10
        '
        'L_Gold_Amount
        '
        Me.L_Gold_Amount.AutoSize = True
        Me.L_Gold_Amount.Location = New System.Drawing.Point(20, 355)
        Me.L_Gold_Amount.Name = "L_Gold_Amount"
        Me.L_Gold_Amount.Text = "Gold (Grams)"
        '
        'T_Gold_Amount
        '
        Me.T_Gold_Amount.Location = New System.Drawing.Point(150, 352)
        Me.T_Gold_Amount.Name = "T_Gold_Amount"
        Me.T_Gold_Amount.Size = New System.Drawing.Size(280, 22)
        Me.T_Gold_Amount.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 385)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Remarks"
        '
        'T_Remarks
        '
        Me.T_Remarks.Multiline = True
        Me.T_Remarks.Location = New System.Drawing.Point(150, 382)
        Me.T_Remarks.Name = "T_Remarks"
        Me.T_Remarks.Size = New System.Drawing.Size(280, 60)
        Me.T_Remarks.TabIndex = 12
        '
        'B_Load
        '
        Me.B_Load.Location = New System.Drawing.Point(440, 20)
        Me.B_Load.Name = "B_Load"
        Me.B_Load.Size = New System.Drawing.Size(40, 22)
        Me.B_Load.TabIndex = 13
        Me.B_Load.Text = "..."
        Me.B_Load.UseVisualStyleBackColor = True
        '
        'B_Save_Close
        '
        Me.B_Save_Close.Location = New System.Drawing.Point(150, 440)
        Me.B_Save_Close.Name = "B_Save_Close"
        Me.B_Save_Close.Size = New System.Drawing.Size(140, 40)
        Me.B_Save_Close.TabIndex = 14
        Me.B_Save_Close.Text = "Save && Close"
        Me.B_Save_Close.UseVisualStyleBackColor = True
        '
        'B_Close
        '
        Me.B_Close.Location = New System.Drawing.Point(300, 440)
        Me.B_Close.Name = "B_Close"
        Me.B_Close.Size = New System.Drawing.Size(140, 40)
        Me.B_Close.TabIndex = 15
        Me.B_Close.Text = "Close"
        Me.B_Close.UseVisualStyleBackColor = True
        '
        'Frm_Operations_Expenses_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(500, 500)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Name)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T_S_ID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T_Account)
        Me.Controls.Add(Me.L_Balance_Gold)
        Me.Controls.Add(Me.T_Account_Gold)
        Me.Controls.Add(Me.L_Expense_Type)
        Me.Controls.Add(Me.CB_Expense_Type)
        Me.Controls.Add(Me.L_Category)
        Me.Controls.Add(Me.CB_Category)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DTP_Value_Date)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T_Amount_USD)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Amount_LBP)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Rate)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.T_Total)
        Me.Controls.Add(Me.L_Gold_Amount)
        Me.Controls.Add(Me.T_Gold_Amount)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_Remarks)
        Me.Controls.Add(Me.B_Load)
        Me.Controls.Add(Me.B_Save_Close)
        Me.Controls.Add(Me.B_Close)
        Me.Name = "Frm_Operations_Expenses_New"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Expenses -> New Expenses Entry"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents T_Name As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents T_S_ID As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents T_Account As TextBox
    Friend WithEvents L_Balance_Gold As Label
    Friend WithEvents T_Account_Gold As TextBox
    Friend WithEvents L_Expense_Type As Label
    Friend WithEvents CB_Expense_Type As ComboBox
    Friend WithEvents L_Category As Label
    Friend WithEvents CB_Category As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents DTP_Value_Date As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents T_Amount_USD As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Amount_LBP As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Rate As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Total As TextBox
    Friend WithEvents L_Gold_Amount As Label
    Friend WithEvents T_Gold_Amount As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Remarks As TextBox
    Friend WithEvents B_Load As Button
    Friend WithEvents B_Save_Close As Button
    Friend WithEvents B_Close As Button
End Class
