<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GSMAutoRespondDialog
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
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnEdit = New System.Windows.Forms.Button
        Me.BtnDelete = New System.Windows.Forms.Button
        Me.BtnNew = New System.Windows.Forms.Button
        Me.DGV1 = New PublicControlsCyrimex.CustomDataGridview
        Me.TxtParameter = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnSave = New System.Windows.Forms.Button
        Me.TxtSmsBody = New PublicControlsCyrimex.SmsCalculatorWithSignatureOnce
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtoutput = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.CmbGroups = New System.Windows.Forms.ComboBox
        Me.ChkGroups = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(327, 442)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(92, 34)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Text = "بازگشت"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(204, 85)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "متن پاسخ"
        '
        'BtnEdit
        '
        Me.BtnEdit.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnEdit.Location = New System.Drawing.Point(149, 356)
        Me.BtnEdit.Name = "BtnEdit"
        Me.BtnEdit.Size = New System.Drawing.Size(136, 32)
        Me.BtnEdit.TabIndex = 55
        Me.BtnEdit.Text = "ویرایش پاسخگو"
        Me.BtnEdit.UseVisualStyleBackColor = True
        '
        'BtnDelete
        '
        Me.BtnDelete.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnDelete.Location = New System.Drawing.Point(12, 356)
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.Size = New System.Drawing.Size(136, 32)
        Me.BtnDelete.TabIndex = 54
        Me.BtnDelete.Text = "حذف پاسخگو"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnNew
        '
        Me.BtnNew.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnNew.Location = New System.Drawing.Point(286, 356)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(138, 32)
        Me.BtnNew.TabIndex = 53
        Me.BtnNew.Text = "ایجاد پاسخگو"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'DGV1
        '
        Me.DGV1.ClickedIndex = 0
        Me.DGV1.ContextMenuSub = Nothing
        Me.DGV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.DGV1.GridColumns = Nothing
        Me.DGV1.GridFont = Nothing
        Me.DGV1.GridHeight = 332
        Me.DGV1.GridRows = Nothing
        Me.DGV1.GridWidth = 418
        Me.DGV1.KeyColumnIndex = 0
        Me.DGV1.Location = New System.Drawing.Point(10, 17)
        Me.DGV1.Margin = New System.Windows.Forms.Padding(9, 13, 9, 13)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.Rows = Nothing
        Me.DGV1.SelectedRow = 0
        Me.DGV1.Size = New System.Drawing.Size(418, 332)
        Me.DGV1.TabIndex = 52
        Me.DGV1.txtDOutPut = Nothing
        Me.DGV1.txtOutPut = Nothing
        '
        'TxtParameter
        '
        Me.TxtParameter.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtParameter.Location = New System.Drawing.Point(6, 45)
        Me.TxtParameter.Name = "TxtParameter"
        Me.TxtParameter.Size = New System.Drawing.Size(182, 32)
        Me.TxtParameter.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(189, 49)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(89, 24)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "پیام  دریافتی"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CmbGroups)
        Me.GroupBox1.Controls.Add(Me.ChkGroups)
        Me.GroupBox1.Controls.Add(Me.BtnSave)
        Me.GroupBox1.Controls.Add(Me.TxtParameter)
        Me.GroupBox1.Controls.Add(Me.TxtSmsBody)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 38)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(280, 397)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnSave.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSave.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnSave.Location = New System.Drawing.Point(95, 356)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(93, 34)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "ثبـت"
        Me.BtnSave.UseVisualStyleBackColor = False
        '
        'TxtSmsBody
        '
        Me.TxtSmsBody.englishUnit = 0
        Me.TxtSmsBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSmsBody.Location = New System.Drawing.Point(6, 109)
        Me.TxtSmsBody.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSmsBody.Name = "TxtSmsBody"
        Me.TxtSmsBody.persianPrice = 0
        Me.TxtSmsBody.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSmsBody.SendCount = 0
        Me.TxtSmsBody.SignatureText = Nothing
        Me.TxtSmsBody.Size = New System.Drawing.Size(269, 172)
        Me.TxtSmsBody.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DGV1)
        Me.GroupBox2.Controls.Add(Me.txtoutput)
        Me.GroupBox2.Controls.Add(Me.BtnNew)
        Me.GroupBox2.Controls.Add(Me.BtnDelete)
        Me.GroupBox2.Controls.Add(Me.BtnEdit)
        Me.GroupBox2.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(297, 38)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(437, 397)
        Me.GroupBox2.TabIndex = 61
        Me.GroupBox2.TabStop = False
        '
        'txtoutput
        '
        Me.txtoutput.Location = New System.Drawing.Point(267, 291)
        Me.txtoutput.Name = "txtoutput"
        Me.txtoutput.Size = New System.Drawing.Size(100, 32)
        Me.txtoutput.TabIndex = 62
        Me.txtoutput.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(297, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(128, 24)
        Me.Label6.TabIndex = 247
        Me.Label6.Text = "پاسخگویی خودکار"
        '
        'CmbGroups
        '
        Me.CmbGroups.Enabled = False
        Me.CmbGroups.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.CmbGroups.ForeColor = System.Drawing.Color.Black
        Me.CmbGroups.FormattingEnabled = True
        Me.CmbGroups.Location = New System.Drawing.Point(6, 315)
        Me.CmbGroups.Name = "CmbGroups"
        Me.CmbGroups.Size = New System.Drawing.Size(266, 26)
        Me.CmbGroups.TabIndex = 59
        '
        'ChkGroups
        '
        Me.ChkGroups.AutoSize = True
        Me.ChkGroups.Location = New System.Drawing.Point(152, 281)
        Me.ChkGroups.Name = "ChkGroups"
        Me.ChkGroups.Size = New System.Drawing.Size(120, 28)
        Me.ChkGroups.TabIndex = 58
        Me.ChkGroups.Text = "افزودن به گروه"
        Me.ChkGroups.UseVisualStyleBackColor = True
        '
        'GSMAutoRespondDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(747, 482)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnCancel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GSMAutoRespondDialog"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "پاسخگویی‌خودکار"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TxtSmsBody As PublicControlsCyrimex.SmsCalculatorWithSignatureOnce
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnEdit As System.Windows.Forms.Button
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents DGV1 As PublicControlsCyrimex.CustomDataGridview
    Friend WithEvents TxtParameter As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtoutput As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmbGroups As System.Windows.Forms.ComboBox
    Friend WithEvents ChkGroups As System.Windows.Forms.CheckBox
End Class
