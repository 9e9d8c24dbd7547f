<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GSMNumberDivertDialog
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
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtDivertNumber = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(200, 23)
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(160, 30)
        Me.Label2.Text = "انتقال پیام‌ها به شماره:"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        '
        'TxtDivertNumber
        '
        Me.TxtDivertNumber.Location = New System.Drawing.Point(12, 20)
        Me.TxtDivertNumber.MaxLength = 13
        Me.TxtDivertNumber.Size = New System.Drawing.Size(180, 32)
        Me.TxtDivertNumber.Name = "TxtDivertNumber"
        Me.TxtDivertNumber.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 65)
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(348, 30)
        Me.Label3.Text = "برای لغو انتقال پیام‌ها شماره را خالی بگذارید."
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 2
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(249, 105)
        Me.BtnSave.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.BtnSave.Size = New System.Drawing.Size(111, 35)
        Me.BtnSave.Text = "ثبـت"
        Me.BtnSave.UseVisualStyleBackColor = True
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.TabIndex = 3
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(12, 105)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.BtnCancel.Size = New System.Drawing.Size(111, 35)
        Me.BtnCancel.Text = "بازگشت"
        Me.BtnCancel.UseVisualStyleBackColor = True
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.TabIndex = 4
        '
        'GSMNumberDivertDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(372, 152)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtDivertNumber)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnCancel)
        Me.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GSMNumberDivertDialog"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "انتقال پیام‌ها"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtDivertNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
End Class
