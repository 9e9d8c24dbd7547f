<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AutoMessageDialogue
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AutoMessageDialogue))
        Me.Label21 = New System.Windows.Forms.Label()
        Me.NUDDelayInMinutes = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.RBMessageText = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RBAll = New System.Windows.Forms.RadioButton()
        Me.RbOnlyNew = New System.Windows.Forms.RadioButton()
        Me.CmbEventType = New System.Windows.Forms.ComboBox()
        Me.RBTemplate = New System.Windows.Forms.RadioButton()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtoutput = New System.Windows.Forms.TextBox()
        Me.BtnNewTemplate = New System.Windows.Forms.Button()
        Me.DGV1 = New PublicControlsCyrimex.CustomDataGridview()
        Me.txtSmsBody = New PublicControlsCyrimex.SmsCalculatorWithSignatureOnce()
        Me.BtnDeleteTemplate = New System.Windows.Forms.Button()
        Me.BtnEditTemplate = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnParamName = New System.Windows.Forms.Button()
        Me.BtnParamSum = New System.Windows.Forms.Button()
        Me.BtnParamMod = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        CType(Me.NUDDelayInMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label21.Location = New System.Drawing.Point(611, 113)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(46, 24)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "ارسال:"
        '
        'NUDDelayInMinutes
        '
        Me.NUDDelayInMinutes.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.NUDDelayInMinutes.Location = New System.Drawing.Point(541, 110)
        Me.NUDDelayInMinutes.Maximum = New Decimal(New Integer() {525600, 0, 0, 0})
        Me.NUDDelayInMinutes.Name = "NUDDelayInMinutes"
        Me.NUDDelayInMinutes.Size = New System.Drawing.Size(70, 30)
        Me.NUDDelayInMinutes.TabIndex = 37
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label22.Location = New System.Drawing.Point(490, 113)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(38, 24)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "دقیقه"
        '
        'RBMessageText
        '
        Me.RBMessageText.AutoSize = True
        Me.RBMessageText.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RBMessageText.Location = New System.Drawing.Point(170, 153)
        Me.RBMessageText.Name = "RBMessageText"
        Me.RBMessageText.Size = New System.Drawing.Size(107, 28)
        Me.RBMessageText.TabIndex = 41
        Me.RBMessageText.Text = "وارد کردن پیام"
        Me.RBMessageText.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RBAll)
        Me.Panel1.Controls.Add(Me.RbOnlyNew)
        Me.Panel1.Location = New System.Drawing.Point(6, 106)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(267, 36)
        Me.Panel1.TabIndex = 42
        '
        'RBAll
        '
        Me.RBAll.AutoSize = True
        Me.RBAll.Checked = True
        Me.RBAll.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RBAll.Location = New System.Drawing.Point(10, 5)
        Me.RBAll.Name = "RBAll"
        Me.RBAll.Size = New System.Drawing.Size(111, 28)
        Me.RBAll.TabIndex = 18
        Me.RBAll.TabStop = True
        Me.RBAll.Text = "همه‌ی مشتریان"
        Me.RBAll.UseVisualStyleBackColor = True
        '
        'RbOnlyNew
        '
        Me.RbOnlyNew.AutoSize = True
        Me.RbOnlyNew.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RbOnlyNew.Location = New System.Drawing.Point(127, 5)
        Me.RbOnlyNew.Name = "RbOnlyNew"
        Me.RbOnlyNew.Size = New System.Drawing.Size(134, 28)
        Me.RbOnlyNew.TabIndex = 17
        Me.RbOnlyNew.Text = "فقط مشتریان جدید"
        Me.RbOnlyNew.UseVisualStyleBackColor = True
        '
        'CmbEventType
        '
        Me.CmbEventType.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.CmbEventType.FormattingEnabled = True
        Me.CmbEventType.Items.AddRange(New Object() {"ثبت فاکتور", "چاپ فاکتور"})
        Me.CmbEventType.Location = New System.Drawing.Point(304, 110)
        Me.CmbEventType.Name = "CmbEventType"
        Me.CmbEventType.Size = New System.Drawing.Size(142, 30)
        Me.CmbEventType.TabIndex = 39
        '
        'RBTemplate
        '
        Me.RBTemplate.AutoSize = True
        Me.RBTemplate.Checked = True
        Me.RBTemplate.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RBTemplate.Location = New System.Drawing.Point(496, 153)
        Me.RBTemplate.Name = "RBTemplate"
        Me.RBTemplate.Size = New System.Drawing.Size(157, 28)
        Me.RBTemplate.TabIndex = 40
        Me.RBTemplate.TabStop = True
        Me.RBTemplate.Text = "استفاده از پیام‌های آماده"
        Me.RBTemplate.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label24.Location = New System.Drawing.Point(454, 113)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 24)
        Me.Label24.TabIndex = 43
        Me.Label24.Text = "بعد از"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.Location = New System.Drawing.Point(118, 396)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 31)
        Me.Button1.TabIndex = 46
        Me.Button1.Text = "ثبت"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button2.Location = New System.Drawing.Point(19, 396)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(93, 31)
        Me.Button2.TabIndex = 47
        Me.Button2.Text = "بازگشت"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtoutput
        '
        Me.txtoutput.Location = New System.Drawing.Point(503, 402)
        Me.txtoutput.Name = "txtoutput"
        Me.txtoutput.Size = New System.Drawing.Size(100, 23)
        Me.txtoutput.TabIndex = 48
        Me.txtoutput.Visible = False
        '
        'BtnNewTemplate
        '
        Me.BtnNewTemplate.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnNewTemplate.Location = New System.Drawing.Point(537, 356)
        Me.BtnNewTemplate.Name = "BtnNewTemplate"
        Me.BtnNewTemplate.Size = New System.Drawing.Size(117, 28)
        Me.BtnNewTemplate.TabIndex = 49
        Me.BtnNewTemplate.Text = "ایجاد پیام آماده"
        Me.BtnNewTemplate.UseVisualStyleBackColor = True
        '
        'DGV1
        '
        Me.DGV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.DGV1.GridColumns = Nothing
        Me.DGV1.GridHeight = 161
        Me.DGV1.GridRows = Nothing
        Me.DGV1.GridWidth = 358
        Me.DGV1.KeyColumnIndex = 0
        Me.DGV1.Location = New System.Drawing.Point(295, 192)
        Me.DGV1.Margin = New System.Windows.Forms.Padding(9, 13, 9, 13)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.Size = New System.Drawing.Size(358, 161)
        Me.DGV1.TabIndex = 45
        Me.DGV1.txtOutPut = Nothing
        '
        'txtSmsBody
        '
        Me.txtSmsBody.Enabled = False
        Me.txtSmsBody.englishUnit = 0.0R
        Me.txtSmsBody.Location = New System.Drawing.Point(16, 192)
        Me.txtSmsBody.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.txtSmsBody.Name = "txtSmsBody"
        Me.txtSmsBody.persianPrice = 0
        Me.txtSmsBody.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSmsBody.SendCount = 0
        Me.txtSmsBody.SignatureText = Nothing
        Me.txtSmsBody.Size = New System.Drawing.Size(268, 196)
        Me.txtSmsBody.TabIndex = 44
        '
        'BtnDeleteTemplate
        '
        Me.BtnDeleteTemplate.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnDeleteTemplate.Location = New System.Drawing.Point(293, 356)
        Me.BtnDeleteTemplate.Name = "BtnDeleteTemplate"
        Me.BtnDeleteTemplate.Size = New System.Drawing.Size(117, 28)
        Me.BtnDeleteTemplate.TabIndex = 50
        Me.BtnDeleteTemplate.Text = "حذف پیام آماده"
        Me.BtnDeleteTemplate.UseVisualStyleBackColor = True
        '
        'BtnEditTemplate
        '
        Me.BtnEditTemplate.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnEditTemplate.Location = New System.Drawing.Point(415, 356)
        Me.BtnEditTemplate.Name = "BtnEditTemplate"
        Me.BtnEditTemplate.Size = New System.Drawing.Size(117, 28)
        Me.BtnEditTemplate.TabIndex = 51
        Me.BtnEditTemplate.Text = "ویرایش پیام آماده"
        Me.BtnEditTemplate.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(16, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(121, 24)
        Me.Label6.TabIndex = 247
        Me.Label6.Text = "پیام های خودکار"
        '
        'BtnParamName
        '
        Me.BtnParamName.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnParamName.Location = New System.Drawing.Point(111, 153)
        Me.BtnParamName.Name = "BtnParamName"
        Me.BtnParamName.Size = New System.Drawing.Size(40, 31)
        Me.BtnParamName.TabIndex = 248
        Me.BtnParamName.Text = "نام"
        Me.BtnParamName.UseVisualStyleBackColor = True
        '
        'BtnParamSum
        '
        Me.BtnParamSum.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnParamSum.Location = New System.Drawing.Point(65, 153)
        Me.BtnParamSum.Name = "BtnParamSum"
        Me.BtnParamSum.Size = New System.Drawing.Size(40, 31)
        Me.BtnParamSum.TabIndex = 249
        Me.BtnParamSum.Text = "جمع"
        Me.BtnParamSum.UseVisualStyleBackColor = True
        '
        'BtnParamMod
        '
        Me.BtnParamMod.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnParamMod.Location = New System.Drawing.Point(19, 153)
        Me.BtnParamMod.Name = "BtnParamMod"
        Me.BtnParamMod.Size = New System.Drawing.Size(40, 31)
        Me.BtnParamMod.TabIndex = 250
        Me.BtnParamMod.Text = "مانده"
        Me.BtnParamMod.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button3.Location = New System.Drawing.Point(433, 396)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(221, 31)
        Me.Button3.TabIndex = 251
        Me.Button3.Text = "راهنمای استفاده از نام و مبلغ فاکتور در پیامک"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'AutoMessageDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(664, 431)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.BtnParamMod)
        Me.Controls.Add(Me.BtnParamSum)
        Me.Controls.Add(Me.BtnParamName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.BtnEditTemplate)
        Me.Controls.Add(Me.BtnDeleteTemplate)
        Me.Controls.Add(Me.BtnNewTemplate)
        Me.Controls.Add(Me.txtoutput)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DGV1)
        Me.Controls.Add(Me.txtSmsBody)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.NUDDelayInMinutes)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.RBMessageText)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CmbEventType)
        Me.Controls.Add(Me.RBTemplate)
        Me.Controls.Add(Me.Label24)
        Me.Font = New System.Drawing.Font("B Mitra", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AutoMessageDialogue"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "پیام‌های خودکار"
        CType(Me.NUDDelayInMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGV1 As PublicControlsCyrimex.CustomDataGridview
    Friend WithEvents txtSmsBody As PublicControlsCyrimex.SmsCalculatorWithSignatureOnce
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents NUDDelayInMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RBMessageText As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RBAll As System.Windows.Forms.RadioButton
    Friend WithEvents RbOnlyNew As System.Windows.Forms.RadioButton
    Friend WithEvents CmbEventType As System.Windows.Forms.ComboBox
    Friend WithEvents RBTemplate As System.Windows.Forms.RadioButton
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtoutput As System.Windows.Forms.TextBox
    Friend WithEvents BtnNewTemplate As System.Windows.Forms.Button
    Friend WithEvents BtnDeleteTemplate As System.Windows.Forms.Button
    Friend WithEvents BtnEditTemplate As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnParamName As System.Windows.Forms.Button
    Friend WithEvents BtnParamSum As System.Windows.Forms.Button
    Friend WithEvents BtnParamMod As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
End Class
