<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageDialog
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
        Me.BtnBack = New System.Windows.Forms.Button
        Me.LblFromNum = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblDate = New System.Windows.Forms.Label
        Me.LblTime = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.LblStatus = New System.Windows.Forms.Label
        Me.LblMessageBody = New System.Windows.Forms.TextBox
        Me.LblSentDate = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'BtnBack
        '
        Me.BtnBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BtnBack.Location = New System.Drawing.Point(130, 359)
        Me.BtnBack.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.Size = New System.Drawing.Size(111, 35)
        Me.BtnBack.TabIndex = 0
        Me.BtnBack.Text = "بازگشت"
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'LblFromNum
        '
        Me.LblFromNum.BackColor = System.Drawing.Color.White
        Me.LblFromNum.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblFromNum.Location = New System.Drawing.Point(-1, -1)
        Me.LblFromNum.Name = "LblFromNum"
        Me.LblFromNum.Size = New System.Drawing.Size(373, 43)
        Me.LblFromNum.TabIndex = 1
        Me.LblFromNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(284, 229)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(86, 30)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "تاریخ ارسال:"
        '
        'LblDate
        '
        Me.LblDate.BackColor = System.Drawing.Color.White
        Me.LblDate.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblDate.Location = New System.Drawing.Point(186, 229)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblDate.Size = New System.Drawing.Size(99, 30)
        Me.LblDate.TabIndex = 4
        '
        'LblTime
        '
        Me.LblTime.BackColor = System.Drawing.Color.White
        Me.LblTime.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblTime.Location = New System.Drawing.Point(-2, 229)
        Me.LblTime.Name = "LblTime"
        Me.LblTime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblTime.Size = New System.Drawing.Size(99, 30)
        Me.LblTime.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(91, 229)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(90, 30)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "زمان ارسال:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.Location = New System.Drawing.Point(198, 274)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(93, 30)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "وضعیت پیام:"
        '
        'LblStatus
        '
        Me.LblStatus.BackColor = System.Drawing.Color.White
        Me.LblStatus.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblStatus.Location = New System.Drawing.Point(80, 274)
        Me.LblStatus.Name = "LblStatus"
        Me.LblStatus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblStatus.Size = New System.Drawing.Size(111, 30)
        Me.LblStatus.TabIndex = 9
        '
        'LblMessageBody
        '
        Me.LblMessageBody.Location = New System.Drawing.Point(8, 42)
        Me.LblMessageBody.Multiline = True
        Me.LblMessageBody.Name = "LblMessageBody"
        Me.LblMessageBody.ReadOnly = True
        Me.LblMessageBody.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblMessageBody.Size = New System.Drawing.Size(356, 174)
        Me.LblMessageBody.TabIndex = 10
        '
        'LblSentDate
        '
        Me.LblSentDate.BackColor = System.Drawing.Color.White
        Me.LblSentDate.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblSentDate.Location = New System.Drawing.Point(8, 308)
        Me.LblSentDate.Name = "LblSentDate"
        Me.LblSentDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblSentDate.Size = New System.Drawing.Size(356, 45)
        Me.LblSentDate.TabIndex = 11
        '
        'MessageDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(372, 400)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LblStatus)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblTime)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LblDate)
        Me.Controls.Add(Me.LblFromNum)
        Me.Controls.Add(Me.BtnBack)
        Me.Controls.Add(Me.LblMessageBody)
        Me.Controls.Add(Me.LblSentDate)
        Me.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MessageDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MessageDialog"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents LblFromNum As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents LblTime As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblStatus As System.Windows.Forms.Label
    Friend WithEvents LblMessageBody As System.Windows.Forms.TextBox
    Friend WithEvents LblSentDate As System.Windows.Forms.Label
End Class
