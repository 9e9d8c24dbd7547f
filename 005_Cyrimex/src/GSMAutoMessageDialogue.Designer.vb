<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GSMAutoMessageDialogue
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
        Me.Label21 = New System.Windows.Forms.Label()
        Me.NUDDelayInMinutes = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RBAll = New System.Windows.Forms.RadioButton()
        Me.RbOnlyNew = New System.Windows.Forms.RadioButton()
        Me.CmbEventType = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txtoutput = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnParamName = New System.Windows.Forms.Button()
        Me.BtnParamSum = New System.Windows.Forms.Button()
        Me.BtnParamMod = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtSmsBody = New PublicControlsCyrimex.GSMSmsCalculator()
        CType(Me.NUDDelayInMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label21.Location = New System.Drawing.Point(266, 48)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(51, 24)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "ارسال:"
        '
        'NUDDelayInMinutes
        '
        Me.NUDDelayInMinutes.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.NUDDelayInMinutes.Location = New System.Drawing.Point(219, 44)
        Me.NUDDelayInMinutes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NUDDelayInMinutes.Maximum = New Decimal(New Integer() {525600, 0, 0, 0})
        Me.NUDDelayInMinutes.Name = "NUDDelayInMinutes"
        Me.NUDDelayInMinutes.Size = New System.Drawing.Size(45, 32)
        Me.NUDDelayInMinutes.TabIndex = 37
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label22.Location = New System.Drawing.Point(169, 48)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(46, 24)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "دقیقه"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RBAll)
        Me.Panel1.Controls.Add(Me.RbOnlyNew)
        Me.Panel1.Location = New System.Drawing.Point(29, 84)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(267, 47)
        Me.Panel1.TabIndex = 42
        '
        'RBAll
        '
        Me.RBAll.AutoSize = True
        Me.RBAll.Checked = True
        Me.RBAll.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RBAll.Location = New System.Drawing.Point(10, 7)
        Me.RBAll.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RBAll.Name = "RBAll"
        Me.RBAll.Size = New System.Drawing.Size(117, 28)
        Me.RBAll.TabIndex = 18
        Me.RBAll.TabStop = True
        Me.RBAll.Text = "همه‌ی مشتریان"
        Me.RBAll.UseVisualStyleBackColor = True
        '
        'RbOnlyNew
        '
        Me.RbOnlyNew.AutoSize = True
        Me.RbOnlyNew.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RbOnlyNew.Location = New System.Drawing.Point(127, 7)
        Me.RbOnlyNew.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RbOnlyNew.Name = "RbOnlyNew"
        Me.RbOnlyNew.Size = New System.Drawing.Size(140, 28)
        Me.RbOnlyNew.TabIndex = 17
        Me.RbOnlyNew.Text = "فقط مشتریان جدید"
        Me.RbOnlyNew.UseVisualStyleBackColor = True
        '
        'CmbEventType
        '
        Me.CmbEventType.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.CmbEventType.FormattingEnabled = True
        Me.CmbEventType.Items.AddRange(New Object() {"ثبت فاکتور", "چاپ فاکتور"})
        Me.CmbEventType.Location = New System.Drawing.Point(15, 44)
        Me.CmbEventType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CmbEventType.Name = "CmbEventType"
        Me.CmbEventType.Size = New System.Drawing.Size(110, 32)
        Me.CmbEventType.TabIndex = 39
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label24.Location = New System.Drawing.Point(129, 48)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(45, 24)
        Me.Label24.TabIndex = 43
        Me.Label24.Text = "بعد از"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.Location = New System.Drawing.Point(170, 409)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(126, 41)
        Me.Button1.TabIndex = 46
        Me.Button1.Text = "ثبت"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button2.Location = New System.Drawing.Point(29, 409)
        Me.Button2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(135, 41)
        Me.Button2.TabIndex = 47
        Me.Button2.Text = "بازگشت"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txtoutput
        '
        Me.txtoutput.Location = New System.Drawing.Point(503, 526)
        Me.txtoutput.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtoutput.Name = "txtoutput"
        Me.txtoutput.Size = New System.Drawing.Size(100, 24)
        Me.txtoutput.TabIndex = 48
        Me.txtoutput.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(123, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(121, 24)
        Me.Label6.TabIndex = 247
        Me.Label6.Text = "پیام های خودکار"
        '
        'BtnParamName
        '
        Me.BtnParamName.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnParamName.Location = New System.Drawing.Point(246, 134)
        Me.BtnParamName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnParamName.Name = "BtnParamName"
        Me.BtnParamName.Size = New System.Drawing.Size(50, 41)
        Me.BtnParamName.TabIndex = 248
        Me.BtnParamName.Text = "نام"
        Me.BtnParamName.UseVisualStyleBackColor = True
        '
        'BtnParamSum
        '
        Me.BtnParamSum.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnParamSum.Location = New System.Drawing.Point(190, 134)
        Me.BtnParamSum.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnParamSum.Name = "BtnParamSum"
        Me.BtnParamSum.Size = New System.Drawing.Size(50, 41)
        Me.BtnParamSum.TabIndex = 249
        Me.BtnParamSum.Text = "جمع"
        Me.BtnParamSum.UseVisualStyleBackColor = True
        '
        'BtnParamMod
        '
        Me.BtnParamMod.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnParamMod.Location = New System.Drawing.Point(134, 134)
        Me.BtnParamMod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnParamMod.Name = "BtnParamMod"
        Me.BtnParamMod.Size = New System.Drawing.Size(50, 41)
        Me.BtnParamMod.TabIndex = 250
        Me.BtnParamMod.Text = "مانده"
        Me.BtnParamMod.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button3.Location = New System.Drawing.Point(29, 336)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(267, 68)
        Me.Button3.TabIndex = 251
        Me.Button3.Text = "راهنمای استفاده از نام و مبلغ فاکتور در پیامک"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtSmsBody
        '
        Me.txtSmsBody.englishUnit = 0.0R
        Me.txtSmsBody.Font = New System.Drawing.Font("B Yekan", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSmsBody.IsPersian = False
        Me.txtSmsBody.Location = New System.Drawing.Point(29, 179)
        Me.txtSmsBody.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.txtSmsBody.MsgCount = 0
        Me.txtSmsBody.Name = "txtSmsBody"
        Me.txtSmsBody.persianPrice = 0
        Me.txtSmsBody.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSmsBody.SendCount = 0
        Me.txtSmsBody.SignatureText = Nothing
        Me.txtSmsBody.Size = New System.Drawing.Size(270, 151)
        Me.txtSmsBody.TabIndex = 252
        '
        'GSMAutoMessageDialogue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(335, 459)
        Me.Controls.Add(Me.txtSmsBody)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.BtnParamMod)
        Me.Controls.Add(Me.BtnParamSum)
        Me.Controls.Add(Me.BtnParamName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtoutput)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.NUDDelayInMinutes)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.CmbEventType)
        Me.Controls.Add(Me.Label24)
        Me.Font = New System.Drawing.Font("B Yekan", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GSMAutoMessageDialogue"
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
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents NUDDelayInMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents RBAll As System.Windows.Forms.RadioButton
    Friend WithEvents RbOnlyNew As System.Windows.Forms.RadioButton
    Friend WithEvents CmbEventType As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtoutput As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents BtnParamName As System.Windows.Forms.Button
    Friend WithEvents BtnParamSum As System.Windows.Forms.Button
    Friend WithEvents BtnParamMod As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents txtSmsBody As PublicControlsCyrimex.GSMSmsCalculator
End Class
