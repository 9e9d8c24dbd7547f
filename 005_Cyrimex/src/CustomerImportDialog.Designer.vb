<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CustomerImportDialog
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.DGVSent = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmbName = New System.Windows.Forms.ComboBox
        Me.CmbTel = New System.Windows.Forms.ComboBox
        Me.CmbANo = New System.Windows.Forms.ComboBox
        Me.CmbCellPhone = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CmbState = New System.Windows.Forms.ComboBox
        Me.CmbRegNo = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.CmbPCode = New System.Windows.Forms.ComboBox
        Me.CmbCity = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.CmbAddress = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CmbSubscribeNo = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.CmbRes = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.BtnImport = New System.Windows.Forms.Button
        CType(Me.DGVSent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(269, 468)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(91, 28)
        Me.BtnCancel.TabIndex = 0
        Me.BtnCancel.Text = "بازگشت"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'DGVSent
        '
        Me.DGVSent.AllowUserToAddRows = False
        Me.DGVSent.AllowUserToDeleteRows = False
        Me.DGVSent.AllowUserToResizeColumns = False
        Me.DGVSent.AllowUserToResizeRows = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSent.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVSent.ColumnHeadersHeight = 40
        Me.DGVSent.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSent.DefaultCellStyle = DataGridViewCellStyle6
        Me.DGVSent.Location = New System.Drawing.Point(13, 13)
        Me.DGVSent.Margin = New System.Windows.Forms.Padding(4)
        Me.DGVSent.MultiSelect = False
        Me.DGVSent.Name = "DGVSent"
        Me.DGVSent.RowHeadersWidth = 20
        Me.DGVSent.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGVSent.RowTemplate.Height = 25
        Me.DGVSent.RowTemplate.ReadOnly = True
        Me.DGVSent.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSent.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVSent.Size = New System.Drawing.Size(601, 188)
        Me.DGVSent.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(201, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 22)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "نام و نام خانوادگی"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(563, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 22)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "تلفن"
        '
        'CmbName
        '
        Me.CmbName.FormattingEnabled = True
        Me.CmbName.Location = New System.Drawing.Point(6, 20)
        Me.CmbName.Name = "CmbName"
        Me.CmbName.Size = New System.Drawing.Size(192, 30)
        Me.CmbName.TabIndex = 18
        '
        'CmbTel
        '
        Me.CmbTel.FormattingEnabled = True
        Me.CmbTel.Location = New System.Drawing.Point(300, 56)
        Me.CmbTel.Name = "CmbTel"
        Me.CmbTel.Size = New System.Drawing.Size(192, 30)
        Me.CmbTel.TabIndex = 19
        '
        'CmbANo
        '
        Me.CmbANo.FormattingEnabled = True
        Me.CmbANo.Location = New System.Drawing.Point(301, 92)
        Me.CmbANo.Name = "CmbANo"
        Me.CmbANo.Size = New System.Drawing.Size(192, 30)
        Me.CmbANo.TabIndex = 23
        '
        'CmbCellPhone
        '
        Me.CmbCellPhone.FormattingEnabled = True
        Me.CmbCellPhone.Location = New System.Drawing.Point(6, 56)
        Me.CmbCellPhone.Name = "CmbCellPhone"
        Me.CmbCellPhone.Size = New System.Drawing.Size(192, 30)
        Me.CmbCellPhone.TabIndex = 22
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(516, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 22)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "شماره اقتصادی"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(233, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 22)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "تلفن همراه"
        '
        'CmbState
        '
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Location = New System.Drawing.Point(300, 128)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(192, 30)
        Me.CmbState.TabIndex = 27
        '
        'CmbRegNo
        '
        Me.CmbRegNo.FormattingEnabled = True
        Me.CmbRegNo.Location = New System.Drawing.Point(6, 92)
        Me.CmbRegNo.Name = "CmbRegNo"
        Me.CmbRegNo.Size = New System.Drawing.Size(192, 30)
        Me.CmbRegNo.TabIndex = 26
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(559, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 22)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "استان"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(234, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 22)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "شماره ثبت"
        '
        'CmbPCode
        '
        Me.CmbPCode.FormattingEnabled = True
        Me.CmbPCode.Location = New System.Drawing.Point(300, 164)
        Me.CmbPCode.Name = "CmbPCode"
        Me.CmbPCode.Size = New System.Drawing.Size(192, 30)
        Me.CmbPCode.TabIndex = 31
        '
        'CmbCity
        '
        Me.CmbCity.FormattingEnabled = True
        Me.CmbCity.Location = New System.Drawing.Point(6, 128)
        Me.CmbCity.Name = "CmbCity"
        Me.CmbCity.Size = New System.Drawing.Size(192, 30)
        Me.CmbCity.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(543, 167)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 22)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "کد پستی"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(263, 131)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 22)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "شهر"
        '
        'CmbAddress
        '
        Me.CmbAddress.FormattingEnabled = True
        Me.CmbAddress.Location = New System.Drawing.Point(6, 164)
        Me.CmbAddress.Name = "CmbAddress"
        Me.CmbAddress.Size = New System.Drawing.Size(192, 30)
        Me.CmbAddress.TabIndex = 33
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(255, 167)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 22)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "نشانی"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmbSubscribeNo)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.CmbRes)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.BtnImport)
        Me.GroupBox1.Controls.Add(Me.CmbTel)
        Me.GroupBox1.Controls.Add(Me.CmbAddress)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.CmbPCode)
        Me.GroupBox1.Controls.Add(Me.CmbName)
        Me.GroupBox1.Controls.Add(Me.CmbCity)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.CmbCellPhone)
        Me.GroupBox1.Controls.Add(Me.CmbState)
        Me.GroupBox1.Controls.Add(Me.CmbANo)
        Me.GroupBox1.Controls.Add(Me.CmbRegNo)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 196)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(602, 266)
        Me.GroupBox1.TabIndex = 34
        Me.GroupBox1.TabStop = False
        '
        'CmbSubscribeNo
        '
        Me.CmbSubscribeNo.FormattingEnabled = True
        Me.CmbSubscribeNo.Location = New System.Drawing.Point(300, 20)
        Me.CmbSubscribeNo.Name = "CmbSubscribeNo"
        Me.CmbSubscribeNo.Size = New System.Drawing.Size(192, 30)
        Me.CmbSubscribeNo.TabIndex = 39
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(535, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 22)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "کد اشتراک"
        '
        'CmbRes
        '
        Me.CmbRes.FormattingEnabled = True
        Me.CmbRes.Items.AddRange(New Object() {"فیلد خطا را خالی درج کن", "سطر را نادیده بگیر", "کل عملیات لغو گردد."})
        Me.CmbRes.Location = New System.Drawing.Point(6, 200)
        Me.CmbRes.Name = "CmbRes"
        Me.CmbRes.Size = New System.Drawing.Size(487, 30)
        Me.CmbRes.TabIndex = 37
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(499, 203)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 22)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "در صورت بروز خطا"
        '
        'BtnImport
        '
        Me.BtnImport.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BtnImport.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnImport.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnImport.Location = New System.Drawing.Point(256, 235)
        Me.BtnImport.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnImport.Name = "BtnImport"
        Me.BtnImport.Size = New System.Drawing.Size(91, 28)
        Me.BtnImport.TabIndex = 35
        Me.BtnImport.Text = "ورود اطلاعات"
        Me.BtnImport.UseVisualStyleBackColor = True
        '
        'CustomerImportDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 22.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(627, 501)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.DGVSent)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CustomerImportDialog"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ورود اطلاعات مشتریان"
        CType(Me.DGVSent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents DGVSent As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbName As System.Windows.Forms.ComboBox
    Friend WithEvents CmbTel As System.Windows.Forms.ComboBox
    Friend WithEvents CmbANo As System.Windows.Forms.ComboBox
    Friend WithEvents CmbCellPhone As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbState As System.Windows.Forms.ComboBox
    Friend WithEvents CmbRegNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbPCode As System.Windows.Forms.ComboBox
    Friend WithEvents CmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmbAddress As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnImport As System.Windows.Forms.Button
    Friend WithEvents CmbRes As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CmbSubscribeNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label

End Class
