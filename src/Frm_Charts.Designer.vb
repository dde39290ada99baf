<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Charts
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Charts))
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.CB_Charts1 = New System.Windows.Forms.ComboBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.B9 = New System.Windows.Forms.Button()
        Me.DTP_From = New System.Windows.Forms.DateTimePicker()
        Me.DTP_TO = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.B_Create_Chart = New System.Windows.Forms.Button()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(370, 27)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(115, 18)
        Me.Label59.TabIndex = 1912
        Me.Label59.Text = "Period From"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(30, 24)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(164, 18)
        Me.Label58.TabIndex = 1911
        Me.Label58.Text = "Select Chart Type"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CB_Charts1
        '
        Me.CB_Charts1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CB_Charts1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.CB_Charts1.FormattingEnabled = True
        Me.CB_Charts1.Items.AddRange(New Object() {"Sales", "Maintenance Orders", "Special Orders", "Gold Purchases", "Expenses", "Gold Turnover 995", "Top 5 Selling Items", "Top 5 Clients"})
        Me.CB_Charts1.Location = New System.Drawing.Point(21, 56)
        Me.CB_Charts1.Name = "CB_Charts1"
        Me.CB_Charts1.Size = New System.Drawing.Size(298, 26)
        Me.CB_Charts1.TabIndex = 1914
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(12, 154)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(1796, 537)
        Me.Chart1.TabIndex = 1928
        Me.Chart1.Text = "Chart1"
        '
        'B9
        '
        Me.B9.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.B9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.B9.FlatAppearance.BorderSize = 0
        Me.B9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B9.Font = New System.Drawing.Font("Verdana", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B9.ForeColor = System.Drawing.Color.White
        Me.B9.Location = New System.Drawing.Point(1066, 27)
        Me.B9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.B9.Name = "B9"
        Me.B9.Size = New System.Drawing.Size(195, 63)
        Me.B9.TabIndex = 1932
        Me.B9.Text = "Close"
        Me.B9.UseVisualStyleBackColor = False
        '
        'DTP_From
        '
        Me.DTP_From.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_From.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_From.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DTP_From.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_From.Location = New System.Drawing.Point(503, 27)
        Me.DTP_From.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DTP_From.Name = "DTP_From"
        Me.DTP_From.Size = New System.Drawing.Size(200, 27)
        Me.DTP_From.TabIndex = 1933
        '
        'DTP_TO
        '
        Me.DTP_TO.CalendarForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.CalendarTitleForeColor = System.Drawing.Color.Navy
        Me.DTP_TO.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
        Me.DTP_TO.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP_TO.Location = New System.Drawing.Point(503, 67)
        Me.DTP_TO.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DTP_TO.Name = "DTP_TO"
        Me.DTP_TO.Size = New System.Drawing.Size(200, 27)
        Me.DTP_TO.TabIndex = 1935
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(370, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 18)
        Me.Label1.TabIndex = 1936
        Me.Label1.Text = "Period To"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'B_Create_Chart
        '
        Me.B_Create_Chart.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.B_Create_Chart.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.B_Create_Chart.FlatAppearance.BorderSize = 0
        Me.B_Create_Chart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.B_Create_Chart.Font = New System.Drawing.Font("Verdana", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_Create_Chart.ForeColor = System.Drawing.Color.White
        Me.B_Create_Chart.Location = New System.Drawing.Point(795, 27)
        Me.B_Create_Chart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.B_Create_Chart.Name = "B_Create_Chart"
        Me.B_Create_Chart.Size = New System.Drawing.Size(195, 63)
        Me.B_Create_Chart.TabIndex = 1938
        Me.B_Create_Chart.Text = "Create Chart"
        Me.B_Create_Chart.UseVisualStyleBackColor = False
        '
        'Frm_Charts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1443, 716)
        Me.Controls.Add(Me.B_Create_Chart)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DTP_From)
        Me.Controls.Add(Me.DTP_TO)
        Me.Controls.Add(Me.B9)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.CB_Charts1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Charts"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Charts"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label59 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents CB_Charts1 As ComboBox
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents B9 As Button
    Friend WithEvents DTP_From As DateTimePicker
    Friend WithEvents DTP_TO As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents B_Create_Chart As Button
End Class
