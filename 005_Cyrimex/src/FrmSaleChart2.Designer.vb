<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSaleChart2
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSaleChart2))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Chk3D = New System.Windows.Forms.CheckBox
        Me.LblTitle = New System.Windows.Forms.Label
        Me.TxtBDate = New System.Windows.Forms.MaskedTextBox
        Me.TxtKey = New System.Windows.Forms.TextBox
        Me.CmbCriteria = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnOK = New System.Windows.Forms.Button
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.printdocChart = New System.Drawing.Printing.PrintDocument
        Me.BtnBack = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.AxChartSpace1 = New AxMicrosoft.Office.Interop.Owc11.AxChartSpace
        Me.Button1 = New System.Windows.Forms.Button
        Me.netchart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.AxChartSpace1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.netchart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Chk3D)
        Me.GroupBox1.Controls.Add(Me.LblTitle)
        Me.GroupBox1.Controls.Add(Me.TxtBDate)
        Me.GroupBox1.Controls.Add(Me.TxtKey)
        Me.GroupBox1.Controls.Add(Me.CmbCriteria)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.BtnOK)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 102)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(792, 44)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'Chk3D
        '
        Me.Chk3D.AutoSize = True
        Me.Chk3D.Location = New System.Drawing.Point(171, 17)
        Me.Chk3D.Name = "Chk3D"
        Me.Chk3D.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Chk3D.Size = New System.Drawing.Size(101, 17)
        Me.Chk3D.TabIndex = 8
        Me.Chk3D.Text = "نمودار سه بعدی"
        Me.Chk3D.UseVisualStyleBackColor = True
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.Location = New System.Drawing.Point(411, 19)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.Size = New System.Drawing.Size(38, 13)
        Me.LblTitle.TabIndex = 7
        Me.LblTitle.Text = "از تاریخ"
        '
        'TxtBDate
        '
        Me.TxtBDate.Location = New System.Drawing.Point(332, 15)
        Me.TxtBDate.Mask = "0000/00/00"
        Me.TxtBDate.Name = "TxtBDate"
        Me.TxtBDate.Size = New System.Drawing.Size(73, 21)
        Me.TxtBDate.TabIndex = 6
        '
        'TxtKey
        '
        Me.TxtKey.Location = New System.Drawing.Point(366, 15)
        Me.TxtKey.Name = "TxtKey"
        Me.TxtKey.Size = New System.Drawing.Size(39, 21)
        Me.TxtKey.TabIndex = 5
        Me.TxtKey.Visible = False
        '
        'CmbCriteria
        '
        Me.CmbCriteria.AutoCompleteCustomSource.AddRange(New String() {"ماهیانه", "روزانه", "ساعتی"})
        Me.CmbCriteria.FormattingEnabled = True
        Me.CmbCriteria.Items.AddRange(New Object() {"نمودار میله" & ChrW(&H200C) & "ای روند ساعتی فروش", "نمودار میله" & ChrW(&H200C) & "ای روند روزانه فروش", "نمودار میله" & ChrW(&H200C) & "ای روند ماهیانه فروش", "نمودار دایره" & ChrW(&H200C) & "ای فروش کالاها", "نمودار دایره" & ChrW(&H200C) & "ای فروش مشتریان"})
        Me.CmbCriteria.Location = New System.Drawing.Point(455, 15)
        Me.CmbCriteria.Name = "CmbCriteria"
        Me.CmbCriteria.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CmbCriteria.Size = New System.Drawing.Size(206, 21)
        Me.CmbCriteria.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(667, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "نوع نمودار"
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(19, 14)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(75, 23)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "اجرا"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'BtnPrint
        '
        Me.BtnPrint.Location = New System.Drawing.Point(415, 559)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(75, 23)
        Me.BtnPrint.TabIndex = 2
        Me.BtnPrint.Text = "چاپ"
        Me.BtnPrint.UseVisualStyleBackColor = True
        '
        'BtnBack
        '
        Me.BtnBack.Location = New System.Drawing.Point(334, 559)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(75, 23)
        Me.BtnBack.TabIndex = 3
        Me.BtnBack.Text = "بازگشت"
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(16, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(128, 24)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "نمودارهای فروش"
        '
        'AxChartSpace1
        '
        Me.AxChartSpace1.Enabled = True
        Me.AxChartSpace1.Location = New System.Drawing.Point(16, 152)
        Me.AxChartSpace1.Name = "AxChartSpace1"
        Me.AxChartSpace1.OcxState = CType(resources.GetObject("AxChartSpace1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxChartSpace1.Size = New System.Drawing.Size(792, 401)
        Me.AxChartSpace1.TabIndex = 0
        Me.AxChartSpace1.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(293, 36)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'netchart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.netchart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.netchart1.Legends.Add(Legend1)
        Me.netchart1.Location = New System.Drawing.Point(16, 152)
        Me.netchart1.Name = "netchart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.netchart1.Series.Add(Series1)
        Me.netchart1.Size = New System.Drawing.Size(792, 300)
        Me.netchart1.TabIndex = 9
        Me.netchart1.Text = "Chart1"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(374, 36)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 44
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'FrmSaleChart2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(825, 588)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.netchart1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.BtnBack)
        Me.Controls.Add(Me.BtnPrint)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.AxChartSpace1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmSaleChart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "نمودارهای فروش"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.AxChartSpace1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.netchart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxChartSpace1 As AxMicrosoft.Office.Interop.Owc11.AxChartSpace
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents printdocChart As System.Drawing.Printing.PrintDocument
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents CmbCriteria As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents TxtKey As System.Windows.Forms.TextBox
    Friend WithEvents LblTitle As System.Windows.Forms.Label
    Friend WithEvents TxtBDate As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Chk3D As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents netchart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
