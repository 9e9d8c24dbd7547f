<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TemplateDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TemplateDialog))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.TxtSmsBody = New PublicControlsCyrimex.SmsCalculatorWithSignatureOnce()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblAcceptStatus = New System.Windows.Forms.Label()
        Me.lblIsGlobal = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.BtnOK, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnCancel, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(50, 367)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(209, 36)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnOK.BackColor = System.Drawing.SystemColors.Control
        Me.BtnOK.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnOK.Location = New System.Drawing.Point(110, 4)
        Me.BtnOK.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(93, 28)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "ثبـت"
        Me.BtnOK.UseVisualStyleBackColor = False
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnCancel.Location = New System.Drawing.Point(6, 4)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(92, 28)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Text = "بازگشت"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'TxtSmsBody
        '
        Me.TxtSmsBody.englishUnit = 0.0R
        Me.TxtSmsBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSmsBody.Location = New System.Drawing.Point(20, 126)
        Me.TxtSmsBody.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSmsBody.Name = "TxtSmsBody"
        Me.TxtSmsBody.persianPrice = 0
        Me.TxtSmsBody.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSmsBody.SendCount = 0
        Me.TxtSmsBody.SignatureText = Nothing
        Me.TxtSmsBody.Size = New System.Drawing.Size(269, 172)
        Me.TxtSmsBody.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(226, 103)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "متن پیام"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(198, 302)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(84, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "وضعیت تایید:"
        '
        'LblAcceptStatus
        '
        Me.LblAcceptStatus.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblAcceptStatus.ForeColor = System.Drawing.Color.Green
        Me.LblAcceptStatus.Location = New System.Drawing.Point(21, 302)
        Me.LblAcceptStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblAcceptStatus.Name = "LblAcceptStatus"
        Me.LblAcceptStatus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblAcceptStatus.Size = New System.Drawing.Size(169, 24)
        Me.LblAcceptStatus.TabIndex = 4
        Me.LblAcceptStatus.Text = "تایید شده"
        '
        'lblIsGlobal
        '
        Me.lblIsGlobal.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblIsGlobal.Location = New System.Drawing.Point(20, 335)
        Me.lblIsGlobal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIsGlobal.Name = "lblIsGlobal"
        Me.lblIsGlobal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblIsGlobal.Size = New System.Drawing.Size(261, 24)
        Me.lblIsGlobal.TabIndex = 5
        Me.lblIsGlobal.Text = "پیام عمومی سیستم"
        Me.lblIsGlobal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TemplateDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 22.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(309, 405)
        Me.Controls.Add(Me.lblIsGlobal)
        Me.Controls.Add(Me.LblAcceptStatus)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtSmsBody)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TemplateDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "پیام ‌آماده"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TxtSmsBody As PublicControlsCyrimex.SmsCalculatorWithSignatureOnce
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LblAcceptStatus As System.Windows.Forms.Label
    Friend WithEvents lblIsGlobal As System.Windows.Forms.Label

End Class
