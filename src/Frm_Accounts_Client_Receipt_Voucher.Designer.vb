<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Accounts_Client_Receipt_Voucher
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
        Me.L_Balance_USD = New System.Windows.Forms.Label()
        Me.T_Account_USD = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DTP_Entry_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.T_Receipt_Number = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.T_C_ID = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T_Client_NAME = New System.Windows.Forms.TextBox()
        Me.P_Barcode = New System.Windows.Forms.Panel()
        Me.L_Source = New System.Windows.Forms.Label()
        Me.L_Reference = New System.Windows.Forms.Label()
        Me.L_DownPayment = New System.Windows.Forms.Label()
        Me.L_Total = New System.Windows.Forms.Label()
        Me.L_Paid_Amount = New System.Windows.Forms.Label()
        Me.L_Remaining_Amount = New System.Windows.Forms.Label()
        Me.CB_PAID = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RB_Cash = New System.Windows.Forms.RadioButton()
        Me.RB_Cheque = New System.Windows.Forms.RadioButton()
        Me.RB_Credit_Card = New System.Windows.Forms.RadioButton()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.T_AMOUNT_usd = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T_Amount_LBP = New System.Windows.Forms.TextBox()
        Me.B_Add = New System.Windows.Forms.Button()
        Me.P_Cheque = New System.Windows.Forms.Panel()
        Me.L_Cheque = New System.Windows.Forms.Label()
        Me.T_ChequeNum = New System.Windows.Forms.TextBox()
        Me.L_Bank = New System.Windows.Forms.Label()
        Me.CB_Bank = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DTP_Cash_Date = New System.Windows.Forms.DateTimePicker()
        Me.P_Card = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CB_Card_Type = New System.Windows.Forms.ComboBox()
        Me.DG_PMT = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.T_Total_USD = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T_Total_Cheques = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T_Total_Cards = New System.Windows.Forms.TextBox()
        Me.B_Save_Close = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.P_Barcode.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.P1.SuspendLayout()
        Me.P_Cheque.SuspendLayout()
        Me.P_Card.SuspendLayout()
        CType(Me.DG_PMT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'L_Balance_USD
        '
        Me.L_Balance_USD.AutoSize = True
        Me.L_Balance_USD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L_Balance_USD.Location = New System.Drawing.Point(6, 6)
        Me.L_Balance_USD.Name = "L_Balance_USD"
        Me.L_Balance_USD.Text = "ACCOUNT BALANCE"
        '
        'T_Account_USD
        '
        Me.T_Account_USD.BackColor = System.Drawing.Color.White
        Me.T_Account_USD.Location = New System.Drawing.Point(4, 30)
        Me.T_Account_USD.Name = "T_Account_USD"
        Me.T_Account_USD.ReadOnly = True
        Me.T_Account_USD.Size = New System.Drawing.Size(179, 22)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Entry Date"
        '
        'DTP_Entry_Date
        '
        Me.DTP_Entry_Date.Enabled = False
        Me.DTP_Entry_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DTP_Entry_Date.Location = New System.Drawing.Point(90, 76)
        Me.DTP_Entry_Date.Name = "DTP_Entry_Date"
        Me.DTP_Entry_Date.Size = New System.Drawing.Size(180, 22)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(597, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Receipt #"
        '
        'T_Receipt_Number
        '
        Me.T_Receipt_Number.BackColor = System.Drawing.Color.White
        Me.T_Receipt_Number.Location = New System.Drawing.Point(691, 13)
        Me.T_Receipt_Number.Name = "T_Receipt_Number"
        Me.T_Receipt_Number.ReadOnly = True
        Me.T_Receipt_Number.Size = New System.Drawing.Size(115, 22)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(597, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Client ID"
        '
        'T_C_ID
        '
        Me.T_C_ID.BackColor = System.Drawing.Color.White
        Me.T_C_ID.Location = New System.Drawing.Point(691, 49)
        Me.T_C_ID.Name = "T_C_ID"
        Me.T_C_ID.ReadOnly = True
        Me.T_C_ID.Size = New System.Drawing.Size(115, 22)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(597, 85)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Name :"
        '
        'T_Client_NAME
        '
        Me.T_Client_NAME.BackColor = System.Drawing.Color.White
        Me.T_Client_NAME.Location = New System.Drawing.Point(691, 85)
        Me.T_Client_NAME.Name = "T_Client_NAME"
        Me.T_Client_NAME.ReadOnly = True
        Me.T_Client_NAME.Size = New System.Drawing.Size(329, 22)
        '
        'P_Barcode
        '
        Me.P_Barcode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P_Barcode.Controls.Add(Me.L_Source)
        Me.P_Barcode.Controls.Add(Me.L_Reference)
        Me.P_Barcode.Controls.Add(Me.L_DownPayment)
        Me.P_Barcode.Controls.Add(Me.L_Total)
        Me.P_Barcode.Controls.Add(Me.L_Paid_Amount)
        Me.P_Barcode.Controls.Add(Me.L_Remaining_Amount)
        Me.P_Barcode.Controls.Add(Me.CB_PAID)
        Me.P_Barcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.P_Barcode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.P_Barcode.Location = New System.Drawing.Point(246, 6)
        Me.P_Barcode.Name = "P_Barcode"
        Me.P_Barcode.Size = New System.Drawing.Size(340, 200)
        Me.P_Barcode.Visible = False
        '
        'L_Source
        '
        Me.L_Source.AutoSize = True
        Me.L_Source.Location = New System.Drawing.Point(10, 4)
        Me.L_Source.Name = "L_Source"
        Me.L_Source.Text = "Source"
        '
        'L_Reference
        '
        Me.L_Reference.AutoSize = True
        Me.L_Reference.Location = New System.Drawing.Point(10, 30)
        Me.L_Reference.Name = "L_Reference"
        Me.L_Reference.Text = "Reference_Number"
        '
        'L_DownPayment
        '
        Me.L_DownPayment.AutoSize = True
        Me.L_DownPayment.Location = New System.Drawing.Point(10, 56)
        Me.L_DownPayment.Name = "L_DownPayment"
        Me.L_DownPayment.Text = "DownPayment"
        '
        'L_Total
        '
        Me.L_Total.AutoSize = True
        Me.L_Total.Location = New System.Drawing.Point(10, 82)
        Me.L_Total.Name = "L_Total"
        Me.L_Total.Text = "Total"
        '
        'L_Paid_Amount
        '
        Me.L_Paid_Amount.AutoSize = True
        Me.L_Paid_Amount.Location = New System.Drawing.Point(10, 108)
        Me.L_Paid_Amount.Name = "L_Paid_Amount"
        Me.L_Paid_Amount.Text = "Paid"
        '
        'L_Remaining_Amount
        '
        Me.L_Remaining_Amount.AutoSize = True
        Me.L_Remaining_Amount.Location = New System.Drawing.Point(10, 134)
        Me.L_Remaining_Amount.Name = "L_Remaining_Amount"
        Me.L_Remaining_Amount.Text = "Remaining"
        '
        'CB_PAID
        '
        Me.CB_PAID.AutoSize = True
        Me.CB_PAID.Location = New System.Drawing.Point(12, 162)
        Me.CB_PAID.Name = "CB_PAID"
        Me.CB_PAID.Text = "Paid"
        Me.CB_PAID.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB_Cash)
        Me.GroupBox1.Controls.Add(Me.RB_Cheque)
        Me.GroupBox1.Controls.Add(Me.RB_Credit_Card)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 212)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(223, 110)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Payment Method"
        '
        'RB_Cash
        '
        Me.RB_Cash.AutoSize = True
        Me.RB_Cash.Location = New System.Drawing.Point(80, 19)
        Me.RB_Cash.Name = "RB_Cash"
        Me.RB_Cash.Text = "Cash"
        Me.RB_Cash.UseVisualStyleBackColor = True
        '
        'RB_Cheque
        '
        Me.RB_Cheque.AutoSize = True
        Me.RB_Cheque.Location = New System.Drawing.Point(80, 47)
        Me.RB_Cheque.Name = "RB_Cheque"
        Me.RB_Cheque.Text = "Cheque"
        Me.RB_Cheque.UseVisualStyleBackColor = True
        '
        'RB_Credit_Card
        '
        Me.RB_Credit_Card.AutoSize = True
        Me.RB_Credit_Card.Location = New System.Drawing.Point(80, 75)
        Me.RB_Credit_Card.Name = "RB_Credit_Card"
        Me.RB_Credit_Card.Text = "Credit Card"
        Me.RB_Credit_Card.UseVisualStyleBackColor = True
        '
        'P1
        '
        Me.P1.Controls.Add(Me.Label3)
        Me.P1.Controls.Add(Me.Label5)
        Me.P1.Controls.Add(Me.T_AMOUNT_usd)
        Me.P1.Controls.Add(Me.Label8)
        Me.P1.Controls.Add(Me.T_Amount_LBP)
        Me.P1.Location = New System.Drawing.Point(243, 212)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(411, 86)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Amount"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(128, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "USD"
        '
        'T_AMOUNT_usd
        '
        Me.T_AMOUNT_usd.Location = New System.Drawing.Point(92, 28)
        Me.T_AMOUNT_usd.Name = "T_AMOUNT_usd"
        Me.T_AMOUNT_usd.Size = New System.Drawing.Size(124, 22)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(305, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "LBP"
        '
        'T_Amount_LBP
        '
        Me.T_Amount_LBP.Location = New System.Drawing.Point(253, 28)
        Me.T_Amount_LBP.Name = "T_Amount_LBP"
        Me.T_Amount_LBP.Size = New System.Drawing.Size(124, 22)
        '
        'B_Add
        '
        Me.B_Add.Location = New System.Drawing.Point(676, 229)
        Me.B_Add.Name = "B_Add"
        Me.B_Add.Size = New System.Drawing.Size(120, 43)
        Me.B_Add.Text = "Add"
        Me.B_Add.UseVisualStyleBackColor = True
        '
        'P_Cheque
        '
        Me.P_Cheque.Controls.Add(Me.L_Cheque)
        Me.P_Cheque.Controls.Add(Me.T_ChequeNum)
        Me.P_Cheque.Controls.Add(Me.L_Bank)
        Me.P_Cheque.Controls.Add(Me.CB_Bank)
        Me.P_Cheque.Controls.Add(Me.Label4)
        Me.P_Cheque.Controls.Add(Me.DTP_Cash_Date)
        Me.P_Cheque.Location = New System.Drawing.Point(14, 328)
        Me.P_Cheque.Name = "P_Cheque"
        Me.P_Cheque.Size = New System.Drawing.Size(605, 73)
        Me.P_Cheque.Visible = False
        '
        'L_Cheque
        '
        Me.L_Cheque.AutoSize = True
        Me.L_Cheque.Location = New System.Drawing.Point(17, 4)
        Me.L_Cheque.Name = "L_Cheque"
        Me.L_Cheque.Text = "Cheque Number"
        '
        'T_ChequeNum
        '
        Me.T_ChequeNum.Location = New System.Drawing.Point(21, 31)
        Me.T_ChequeNum.Name = "T_ChequeNum"
        Me.T_ChequeNum.Size = New System.Drawing.Size(171, 22)
        '
        'L_Bank
        '
        Me.L_Bank.AutoSize = True
        Me.L_Bank.Location = New System.Drawing.Point(214, 4)
        Me.L_Bank.Name = "L_Bank"
        Me.L_Bank.Text = "Bank"
        '
        'CB_Bank
        '
        Me.CB_Bank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Bank.Location = New System.Drawing.Point(218, 29)
        Me.CB_Bank.Name = "CB_Bank"
        Me.CB_Bank.Size = New System.Drawing.Size(174, 24)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(405, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Cash Date"
        '
        'DTP_Cash_Date
        '
        Me.DTP_Cash_Date.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DTP_Cash_Date.Location = New System.Drawing.Point(409, 31)
        Me.DTP_Cash_Date.Name = "DTP_Cash_Date"
        Me.DTP_Cash_Date.Size = New System.Drawing.Size(181, 22)
        '
        'P_Card
        '
        Me.P_Card.Controls.Add(Me.Label11)
        Me.P_Card.Controls.Add(Me.CB_Card_Type)
        Me.P_Card.Location = New System.Drawing.Point(14, 328)
        Me.P_Card.Name = "P_Card"
        Me.P_Card.Size = New System.Drawing.Size(605, 73)
        Me.P_Card.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(17, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Card Type"
        '
        'CB_Card_Type
        '
        Me.CB_Card_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Card_Type.Location = New System.Drawing.Point(21, 31)
        Me.CB_Card_Type.Name = "CB_Card_Type"
        Me.CB_Card_Type.Size = New System.Drawing.Size(249, 24)
        '
        'DG_PMT
        '
        Me.DG_PMT.BackgroundColor = System.Drawing.Color.White
        Me.DG_PMT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_PMT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DG_PMT.Location = New System.Drawing.Point(3, 406)
        Me.DG_PMT.Name = "DG_PMT"
        Me.DG_PMT.RowHeadersVisible = False
        Me.DG_PMT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_PMT.Size = New System.Drawing.Size(1016, 190)
        '
        'Column1
        '
        Me.Column1.HeaderText = "DELETE"
        Me.Column1.Name = "Column1"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(26, 621)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Total USD"
        '
        'T_Total_USD
        '
        Me.T_Total_USD.Enabled = False
        Me.T_Total_USD.Location = New System.Drawing.Point(26, 640)
        Me.T_Total_USD.Name = "T_Total_USD"
        Me.T_Total_USD.Size = New System.Drawing.Size(163, 22)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(218, 621)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Total Cheques"
        '
        'T_Total_Cheques
        '
        Me.T_Total_Cheques.Enabled = False
        Me.T_Total_Cheques.Location = New System.Drawing.Point(218, 640)
        Me.T_Total_Cheques.Name = "T_Total_Cheques"
        Me.T_Total_Cheques.Size = New System.Drawing.Size(163, 22)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(410, 621)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Total Cards"
        '
        'T_Total_Cards
        '
        Me.T_Total_Cards.Enabled = False
        Me.T_Total_Cards.Location = New System.Drawing.Point(410, 640)
        Me.T_Total_Cards.Name = "T_Total_Cards"
        Me.T_Total_Cards.Size = New System.Drawing.Size(163, 22)
        '
        'B_Save_Close
        '
        Me.B_Save_Close.Location = New System.Drawing.Point(646, 631)
        Me.B_Save_Close.Name = "B_Save_Close"
        Me.B_Save_Close.Size = New System.Drawing.Size(150, 43)
        Me.B_Save_Close.Text = "Save && Print"
        Me.B_Save_Close.UseVisualStyleBackColor = True
        Me.B_Save_Close.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(864, 631)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 43)
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Frm_Accounts_Client_Receipt_Voucher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1093, 712)
        Me.Controls.Add(Me.L_Balance_USD)
        Me.Controls.Add(Me.T_Account_USD)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DTP_Entry_Date)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T_Receipt_Number)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T_C_ID)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T_Client_NAME)
        Me.Controls.Add(Me.P_Barcode)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.B_Add)
        Me.Controls.Add(Me.P_Cheque)
        Me.Controls.Add(Me.P_Card)
        Me.Controls.Add(Me.DG_PMT)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.T_Total_USD)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T_Total_Cheques)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T_Total_Cards)
        Me.Controls.Add(Me.B_Save_Close)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Name = "Frm_Accounts_Client_Receipt_Voucher"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Account Client Receipt Voucher"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.P_Barcode.ResumeLayout(False)
        Me.P_Barcode.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.P1.ResumeLayout(False)
        Me.P1.PerformLayout()
        Me.P_Cheque.ResumeLayout(False)
        Me.P_Cheque.PerformLayout()
        Me.P_Card.ResumeLayout(False)
        Me.P_Card.PerformLayout()
        CType(Me.DG_PMT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents L_Balance_USD As Label
    Friend WithEvents T_Account_USD As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents DTP_Entry_Date As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents T_Receipt_Number As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents T_C_ID As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents T_Client_NAME As TextBox
    Friend WithEvents P_Barcode As Panel
    Friend WithEvents L_Source As Label
    Friend WithEvents L_Reference As Label
    Friend WithEvents L_DownPayment As Label
    Friend WithEvents L_Total As Label
    Friend WithEvents L_Paid_Amount As Label
    Friend WithEvents L_Remaining_Amount As Label
    Friend WithEvents CB_PAID As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RB_Cash As RadioButton
    Friend WithEvents RB_Cheque As RadioButton
    Friend WithEvents RB_Credit_Card As RadioButton
    Friend WithEvents P1 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents T_AMOUNT_usd As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents T_Amount_LBP As TextBox
    Friend WithEvents B_Add As Button
    Friend WithEvents P_Cheque As Panel
    Friend WithEvents L_Cheque As Label
    Friend WithEvents T_ChequeNum As TextBox
    Friend WithEvents L_Bank As Label
    Friend WithEvents CB_Bank As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents DTP_Cash_Date As DateTimePicker
    Friend WithEvents P_Card As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents CB_Card_Type As ComboBox
    Friend WithEvents DG_PMT As DataGridView
    Friend WithEvents Column1 As DataGridViewButtonColumn
    Friend WithEvents Label17 As Label
    Friend WithEvents T_Total_USD As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents T_Total_Cheques As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents T_Total_Cards As TextBox
    Friend WithEvents B_Save_Close As Button
    Friend WithEvents Button1 As Button
End Class
