<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCustomer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtOwner = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TxtCellPhone = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TxtTel = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtSubScribeNo = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtANo = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtRegNo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TxtRegNo2 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtPcode = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TxtState = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxtCity = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxtAddress = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TxtCustomerComments = New System.Windows.Forms.TextBox
        Me.BtnNew = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.BtnRet = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxtOwner)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TxtCellPhone)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TxtTel)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TxtSubScribeNo)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TxtANo)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TxtRegNo)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TxtRegNo2)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TxtPcode)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TxtState)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TxtCity)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TxtAddress)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TxtCustomerComments)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox1.Size = New System.Drawing.Size(560, 255)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "اطلاعات خریدار"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(474, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "خریدار:"
        '
        'TxtOwner
        '
        Me.TxtOwner.Location = New System.Drawing.Point(325, 22)
        Me.TxtOwner.MaxLength = 50
        Me.TxtOwner.Name = "TxtOwner"
        Me.TxtOwner.Size = New System.Drawing.Size(145, 21)
        Me.TxtOwner.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(230, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "همراه:"
        '
        'TxtCellPhone
        '
        Me.TxtCellPhone.Location = New System.Drawing.Point(80, 22)
        Me.TxtCellPhone.MaxLength = 11
        Me.TxtCellPhone.Name = "TxtCellPhone"
        Me.TxtCellPhone.Size = New System.Drawing.Size(145, 21)
        Me.TxtCellPhone.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(474, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "تلفن:"
        '
        'TxtTel
        '
        Me.TxtTel.Location = New System.Drawing.Point(325, 49)
        Me.TxtTel.MaxLength = 11
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Size = New System.Drawing.Size(145, 21)
        Me.TxtTel.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(230, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "اشتراک:"
        '
        'TxtSubScribeNo
        '
        Me.TxtSubScribeNo.Location = New System.Drawing.Point(80, 49)
        Me.TxtSubScribeNo.MaxLength = 20
        Me.TxtSubScribeNo.Name = "TxtSubScribeNo"
        Me.TxtSubScribeNo.Size = New System.Drawing.Size(145, 21)
        Me.TxtSubScribeNo.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(474, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "شماره اقتصادی:"
        '
        'TxtANo
        '
        Me.TxtANo.Location = New System.Drawing.Point(325, 76)
        Me.TxtANo.MaxLength = 12
        Me.TxtANo.Name = "TxtANo"
        Me.TxtANo.Size = New System.Drawing.Size(145, 21)
        Me.TxtANo.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(230, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "شناسه ملی:"
        '
        'TxtRegNo
        '
        Me.TxtRegNo.Location = New System.Drawing.Point(80, 76)
        Me.TxtRegNo.MaxLength = 11
        Me.TxtRegNo.Name = "TxtRegNo"
        Me.TxtRegNo.Size = New System.Drawing.Size(145, 21)
        Me.TxtRegNo.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(474, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "شماره ثبت:"
        '
        'TxtRegNo2
        '
        Me.TxtRegNo2.Location = New System.Drawing.Point(325, 103)
        Me.TxtRegNo2.MaxLength = 10
        Me.TxtRegNo2.Name = "TxtRegNo2"
        Me.TxtRegNo2.Size = New System.Drawing.Size(145, 21)
        Me.TxtRegNo2.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(230, 107)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "کد پستی:"
        '
        'TxtPcode
        '
        Me.TxtPcode.Location = New System.Drawing.Point(80, 103)
        Me.TxtPcode.MaxLength = 10
        Me.TxtPcode.Name = "TxtPcode"
        Me.TxtPcode.Size = New System.Drawing.Size(145, 21)
        Me.TxtPcode.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(474, 134)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "استان:"
        '
        'TxtState
        '
        Me.TxtState.Location = New System.Drawing.Point(325, 130)
        Me.TxtState.MaxLength = 20
        Me.TxtState.Name = "TxtState"
        Me.TxtState.Size = New System.Drawing.Size(145, 21)
        Me.TxtState.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(230, 134)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "شهر:"
        '
        'TxtCity
        '
        Me.TxtCity.Location = New System.Drawing.Point(80, 130)
        Me.TxtCity.MaxLength = 20
        Me.TxtCity.Name = "TxtCity"
        Me.TxtCity.Size = New System.Drawing.Size(145, 21)
        Me.TxtCity.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(474, 161)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "نشانی:"
        '
        'TxtAddress
        '
        Me.TxtAddress.Location = New System.Drawing.Point(20, 157)
        Me.TxtAddress.MaxLength = 200
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(450, 21)
        Me.TxtAddress.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(474, 188)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "توضیحات:"
        '
        'TxtCustomerComments
        '
        Me.TxtCustomerComments.Location = New System.Drawing.Point(20, 184)
        Me.TxtCustomerComments.MaxLength = 5000
        Me.TxtCustomerComments.Multiline = True
        Me.TxtCustomerComments.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtCustomerComments.Name = "TxtCustomerComments"
        Me.TxtCustomerComments.Size = New System.Drawing.Size(450, 60)
        Me.TxtCustomerComments.TabIndex = 11
        '
        'BtnNew
        '
        Me.BtnNew.Location = New System.Drawing.Point(500, 272)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(72, 23)
        Me.BtnNew.TabIndex = 3
        Me.BtnNew.TabStop = False
        Me.BtnNew.Text = "جدید"
        Me.BtnNew.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(424, 272)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(72, 23)
        Me.BtnSave.TabIndex = 1
        Me.BtnSave.Text = "ثبت"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnRet
        '
        Me.BtnRet.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnRet.Location = New System.Drawing.Point(12, 272)
        Me.BtnRet.Name = "BtnRet"
        Me.BtnRet.Size = New System.Drawing.Size(72, 23)
        Me.BtnRet.TabIndex = 2
        Me.BtnRet.Text = "بازگشت"
        Me.BtnRet.UseVisualStyleBackColor = True
        '
        'FrmCustomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnRet
        Me.ClientSize = New System.Drawing.Size(584, 305)
        Me.Controls.Add(Me.BtnRet)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnNew)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmCustomer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ثبت مشتری جدید"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtOwner As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtCellPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtTel As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtSubScribeNo As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TxtANo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtRegNo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TxtRegNo2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtPcode As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtState As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TxtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TxtCustomerComments As System.Windows.Forms.TextBox
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnRet As System.Windows.Forms.Button
End Class
