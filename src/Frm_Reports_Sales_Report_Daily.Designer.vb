<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Reports_Sales_Report_Daily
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
        Me.DTP_Date = New System.Windows.Forms.DateTimePicker()
        Me.B_Load_Report = New System.Windows.Forms.Button()
        Me.B_Print = New System.Windows.Forms.Button()
        Me.B_CLOSE = New System.Windows.Forms.Button()
        Me.DG = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.T_Total_Sales = New System.Windows.Forms.TextBox()
        Me.T_TOTAL_GOLD = New System.Windows.Forms.TextBox()
        Me.T_Total_Costs = New System.Windows.Forms.TextBox()
        Me.T_Total_Revenue = New System.Windows.Forms.TextBox()
        CType(Me.DG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DTP_Date
        '
        Me.DTP_Date.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_Date.Location = New System.Drawing.Point(12, 15)
        Me.DTP_Date.Name = "DTP_Date"
        Me.DTP_Date.Size = New System.Drawing.Size(130, 20)
        '
        'B_Load_Report
        '
        Me.B_Load_Report.Location = New System.Drawing.Point(160, 10)
        Me.B_Load_Report.Name = "B_Load_Report"
        Me.B_Load_Report.Size = New System.Drawing.Size(119, 30)
        Me.B_Load_Report.Text = "Load Report"
        '
        'B_Print
        '
        Me.B_Print.Location = New System.Drawing.Point(290, 10)
        Me.B_Print.Name = "B_Print"
        Me.B_Print.Size = New System.Drawing.Size(119, 30)
        Me.B_Print.Text = "Print"
        Me.B_Print.Visible = False
        '
        'B_CLOSE
        '
        Me.B_CLOSE.Location = New System.Drawing.Point(420, 10)
        Me.B_CLOSE.Name = "B_CLOSE"
        Me.B_CLOSE.Size = New System.Drawing.Size(119, 30)
        Me.B_CLOSE.Text = "Close"
        '
        'DG
        '
        Me.DG.BackgroundColor = System.Drawing.Color.White
        Me.DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG.Location = New System.Drawing.Point(12, 50)
        Me.DG.Name = "DG"
        Me.DG.ReadOnly = True
        Me.DG.RowHeadersVisible = False
        Me.DG.Size = New System.Drawing.Size(760, 330)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 393)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Total Sales"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(200, 393)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Total Gold"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(390, 393)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Total Costs"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(580, 393)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Revenue"
        '
        'T_Total_Sales
        '
        Me.T_Total_Sales.Location = New System.Drawing.Point(80, 390)
        Me.T_Total_Sales.Name = "T_Total_Sales"
        Me.T_Total_Sales.ReadOnly = True
        '
        'T_TOTAL_GOLD
        '
        Me.T_TOTAL_GOLD.Location = New System.Drawing.Point(270, 390)
        Me.T_TOTAL_GOLD.Name = "T_TOTAL_GOLD"
        Me.T_TOTAL_GOLD.ReadOnly = True
        '
        'T_Total_Costs
        '
        Me.T_Total_Costs.Location = New System.Drawing.Point(460, 390)
        Me.T_Total_Costs.Name = "T_Total_Costs"
        Me.T_Total_Costs.ReadOnly = True
        '
        'T_Total_Revenue
        '
        Me.T_Total_Revenue.Location = New System.Drawing.Point(650, 390)
        Me.T_Total_Revenue.Name = "T_Total_Revenue"
        Me.T_Total_Revenue.ReadOnly = True
        '
        'Frm_Reports_Sales_Report_Daily
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(784, 425)
        Me.Controls.Add(Me.DTP_Date)
        Me.Controls.Add(Me.B_Load_Report)
        Me.Controls.Add(Me.B_Print)
        Me.Controls.Add(Me.B_CLOSE)
        Me.Controls.Add(Me.DG)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T_Total_Sales)
        Me.Controls.Add(Me.T_TOTAL_GOLD)
        Me.Controls.Add(Me.T_Total_Costs)
        Me.Controls.Add(Me.T_Total_Revenue)
        Me.Name = "Frm_Reports_Sales_Report_Daily"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports ->Daily Sales Report"
        CType(Me.DG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DTP_Date As DateTimePicker
    Friend WithEvents B_Load_Report As Button
    Friend WithEvents B_Print As Button
    Friend WithEvents B_CLOSE As Button
    Friend WithEvents DG As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents T_Total_Sales As TextBox
    Friend WithEvents T_TOTAL_GOLD As TextBox
    Friend WithEvents T_Total_Costs As TextBox
    Friend WithEvents T_Total_Revenue As TextBox
End Class
