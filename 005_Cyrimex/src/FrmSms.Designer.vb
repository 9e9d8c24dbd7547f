Partial Class FrmSms
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSms))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PnlSetting = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.BtnDivert = New System.Windows.Forms.Button
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.PnlBackUp = New System.Windows.Forms.Panel
        Me.GrpBackup = New System.Windows.Forms.GroupBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.BtnSettingLoad = New System.Windows.Forms.Button
        Me.BtnBackUpPanel = New System.Windows.Forms.Button
        Me.BtnUnsub = New System.Windows.Forms.Button
        Me.BtnAutoRespond = New System.Windows.Forms.Button
        Me.TxtLastName = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TxtFirstName = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtSignature = New System.Windows.Forms.TextBox
        Me.TxtUserName = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxtCellPhone = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TxtEmail = New System.Windows.Forms.TextBox
        Me.BtnSettingAccept = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.btnDelAutoMessage = New System.Windows.Forms.Button
        Me.BtnNewAutoMessage = New System.Windows.Forms.Button
        Me.txtoutput = New System.Windows.Forms.TextBox
        Me.DGV1 = New PublicControlsCyrimex.CustomDataGridview
        Me.PnlPlanInfo = New System.Windows.Forms.Panel
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.LblPrivateNumberHelp = New System.Windows.Forms.Label
        Me.BtnChargeAccount = New System.Windows.Forms.Button
        Me.BtnPNBuy = New System.Windows.Forms.Button
        Me.LstNumbers = New System.Windows.Forms.ListBox
        Me.LblPrivateNumber = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.LBLEngUnit = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.LblPPC = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.LblPlanNameInner = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.PnlSupport = New System.Windows.Forms.Panel
        Me.PnlSendedSms = New System.Windows.Forms.Panel
        Me.Label34 = New System.Windows.Forms.Label
        Me.DGVSent = New System.Windows.Forms.DataGridView
        Me.PnlRecievedSms = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.DGV = New System.Windows.Forms.DataGridView
        Me.PnlSendSms = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.BtnExcelInput = New System.Windows.Forms.Button
        Me.LblInNumbers = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TxtInNumbers = New System.Windows.Forms.TextBox
        Me.LblCusCellPhone = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.TxtCustomerName = New System.Windows.Forms.TextBox
        Me.LblAllCustomer = New System.Windows.Forms.Label
        Me.RBInputNumber = New System.Windows.Forms.RadioButton
        Me.RBSpecialCustomer = New System.Windows.Forms.RadioButton
        Me.RBAllCustomer = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ChkIAccept = New System.Windows.Forms.CheckBox
        Me.BtnSend = New System.Windows.Forms.Button
        Me.Label33 = New System.Windows.Forms.Label
        Me.CmbNumbersSend = New System.Windows.Forms.ComboBox
        Me.CmbTemplatesSend = New System.Windows.Forms.ComboBox
        Me.RbTextSend = New System.Windows.Forms.RadioButton
        Me.RbTemplateSend = New System.Windows.Forms.RadioButton
        Me.txtSmsBodySend = New PublicControlsCyrimex.SmsCalculatorWithSignature
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LblSignatureAccept = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.LblDayQty = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.LblRemainSMS = New System.Windows.Forms.Label
        Me.LblUnitPrice = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.LblUserName = New System.Windows.Forms.Label
        Me.LblPlanName = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.RbSetting = New System.Windows.Forms.RadioButton
        Me.RbSendSms = New System.Windows.Forms.RadioButton
        Me.RbRecievedSms = New System.Windows.Forms.RadioButton
        Me.RbSendedSms = New System.Windows.Forms.RadioButton
        Me.RBSupport = New System.Windows.Forms.RadioButton
        Me.RBPlanInfo = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.BtnRefresh = New System.Windows.Forms.Button
        Me.LblNewSmsCount = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.LblNewMessageCount = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.OFD = New System.Windows.Forms.OpenFileDialog
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        Me.PnlLoading = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TimerChangePanel = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.PnlSetting.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.PnlBackUp.SuspendLayout()
        Me.GrpBackup.SuspendLayout()
        Me.PnlPlanInfo.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.PnlSendedSms.SuspendLayout()
        CType(Me.DGVSent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlRecievedSms.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSendSms.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PnlLoading.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PnlSetting)
        Me.GroupBox1.Controls.Add(Me.PnlPlanInfo)
        Me.GroupBox1.Controls.Add(Me.PnlSupport)
        Me.GroupBox1.Controls.Add(Me.PnlSendedSms)
        Me.GroupBox1.Controls.Add(Me.PnlRecievedSms)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 32)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox1.Size = New System.Drawing.Size(643, 443)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'PnlSetting
        '
        Me.PnlSetting.Controls.Add(Me.SplitContainer1)
        Me.PnlSetting.Location = New System.Drawing.Point(3, 15)
        Me.PnlSetting.Name = "PnlSetting"
        Me.PnlSetting.Size = New System.Drawing.Size(637, 421)
        Me.PnlSetting.TabIndex = 1
        Me.PnlSetting.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnDivert)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label39)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label38)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label37)
        Me.SplitContainer1.Panel1.Controls.Add(Me.PnlBackUp)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnBackUpPanel)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnUnsub)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnAutoRespond)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TxtLastName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label19)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label20)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TxtFirstName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label18)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TxtSignature)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TxtUserName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TxtCellPhone)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel1.Controls.Add(Me.TxtEmail)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnSettingAccept)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label40)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnDelAutoMessage)
        Me.SplitContainer1.Panel2.Controls.Add(Me.BtnNewAutoMessage)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtoutput)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DGV1)
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.Size = New System.Drawing.Size(637, 421)
        Me.SplitContainer1.SplitterDistance = 216
        Me.SplitContainer1.TabIndex = 1
        '
        'BtnDivert
        '
        Me.BtnDivert.Location = New System.Drawing.Point(308, 1)
        Me.BtnDivert.Name = "BtnDivert"
        Me.BtnDivert.Size = New System.Drawing.Size(100, 30)
        Me.BtnDivert.TabIndex = 41
        Me.BtnDivert.Text = "انتقال پیام‌ها"
        Me.BtnDivert.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label39.Location = New System.Drawing.Point(521, 144)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(111, 24)
        Me.Label39.TabIndex = 40
        Me.Label39.Text = "امضای پیام‌ها:"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label38.Location = New System.Drawing.Point(521, 109)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(111, 24)
        Me.Label38.TabIndex = 39
        Me.Label38.Text = "شماره تلفن همراه:"
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label37.Location = New System.Drawing.Point(521, 37)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(111, 24)
        Me.Label37.TabIndex = 38
        Me.Label37.Text = "نام کاربری:"
        '
        'PnlBackUp
        '
        Me.PnlBackUp.BackColor = System.Drawing.Color.DarkGray
        Me.PnlBackUp.Controls.Add(Me.GrpBackup)
        Me.PnlBackUp.Location = New System.Drawing.Point(205, 85)
        Me.PnlBackUp.Name = "PnlBackUp"
        Me.PnlBackUp.Size = New System.Drawing.Size(226, 46)
        Me.PnlBackUp.TabIndex = 37
        Me.PnlBackUp.Visible = False
        '
        'GrpBackup
        '
        Me.GrpBackup.Controls.Add(Me.Button2)
        Me.GrpBackup.Controls.Add(Me.BtnSettingLoad)
        Me.GrpBackup.Location = New System.Drawing.Point(3, -9)
        Me.GrpBackup.Name = "GrpBackup"
        Me.GrpBackup.Size = New System.Drawing.Size(221, 53)
        Me.GrpBackup.TabIndex = 37
        Me.GrpBackup.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(113, 17)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 30)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "پشتیبان گیری"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'BtnSettingLoad
        '
        Me.BtnSettingLoad.Location = New System.Drawing.Point(7, 17)
        Me.BtnSettingLoad.Name = "BtnSettingLoad"
        Me.BtnSettingLoad.Size = New System.Drawing.Size(100, 30)
        Me.BtnSettingLoad.TabIndex = 11
        Me.BtnSettingLoad.Text = "فراخوانی تنظیمات"
        Me.BtnSettingLoad.UseVisualStyleBackColor = True
        '
        'BtnBackUpPanel
        '
        Me.BtnBackUpPanel.Location = New System.Drawing.Point(3, 1)
        Me.BtnBackUpPanel.Name = "BtnBackUpPanel"
        Me.BtnBackUpPanel.Size = New System.Drawing.Size(100, 30)
        Me.BtnBackUpPanel.TabIndex = 9
        Me.BtnBackUpPanel.Text = "پشتیبان تنظیمات"
        Me.BtnBackUpPanel.UseVisualStyleBackColor = True
        '
        'BtnUnsub
        '
        Me.BtnUnsub.Location = New System.Drawing.Point(206, 1)
        Me.BtnUnsub.Name = "BtnUnsub"
        Me.BtnUnsub.Size = New System.Drawing.Size(100, 30)
        Me.BtnUnsub.TabIndex = 7
        Me.BtnUnsub.Text = "لغو عضویت"
        Me.BtnUnsub.UseVisualStyleBackColor = True
        '
        'BtnAutoRespond
        '
        Me.BtnAutoRespond.Location = New System.Drawing.Point(104, 1)
        Me.BtnAutoRespond.Name = "BtnAutoRespond"
        Me.BtnAutoRespond.Size = New System.Drawing.Size(100, 30)
        Me.BtnAutoRespond.TabIndex = 8
        Me.BtnAutoRespond.Text = "پاسخگویی‌خودکار"
        Me.BtnAutoRespond.UseVisualStyleBackColor = True
        '
        'TxtLastName
        '
        Me.TxtLastName.Location = New System.Drawing.Point(28, 70)
        Me.TxtLastName.Name = "TxtLastName"
        Me.TxtLastName.Size = New System.Drawing.Size(175, 30)
        Me.TxtLastName.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(12, 74)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(18, 22)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "*"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label20.Location = New System.Drawing.Point(233, 73)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 24)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "نام خانوادگی:"
        '
        'TxtFirstName
        '
        Me.TxtFirstName.Location = New System.Drawing.Point(343, 70)
        Me.TxtFirstName.Name = "TxtFirstName"
        Me.TxtFirstName.Size = New System.Drawing.Size(175, 30)
        Me.TxtFirstName.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(327, 74)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 22)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "*"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label18.Location = New System.Drawing.Point(601, 73)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 24)
        Me.Label18.TabIndex = 28
        Me.Label18.Text = "نام:"
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("B Titr", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label16.Location = New System.Drawing.Point(460, 1)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(111, 33)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "تنظیمات اصلی"
        '
        'TxtSignature
        '
        Me.TxtSignature.Location = New System.Drawing.Point(270, 142)
        Me.TxtSignature.Name = "TxtSignature"
        Me.TxtSignature.Size = New System.Drawing.Size(248, 30)
        Me.TxtSignature.TabIndex = 5
        '
        'TxtUserName
        '
        Me.TxtUserName.Location = New System.Drawing.Point(343, 34)
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.Size = New System.Drawing.Size(175, 30)
        Me.TxtUserName.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(327, 38)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 22)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "*"
        '
        'TxtCellPhone
        '
        Me.TxtCellPhone.Location = New System.Drawing.Point(343, 106)
        Me.TxtCellPhone.Name = "TxtCellPhone"
        Me.TxtCellPhone.Size = New System.Drawing.Size(175, 30)
        Me.TxtCellPhone.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(327, 110)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 22)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "*"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label14.Location = New System.Drawing.Point(213, 109)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(104, 24)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "پست الکترونیکی:"
        '
        'TxtEmail
        '
        Me.TxtEmail.Location = New System.Drawing.Point(28, 106)
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(175, 30)
        Me.TxtEmail.TabIndex = 4
        '
        'BtnSettingAccept
        '
        Me.BtnSettingAccept.Location = New System.Drawing.Point(248, 178)
        Me.BtnSettingAccept.Name = "BtnSettingAccept"
        Me.BtnSettingAccept.Size = New System.Drawing.Size(132, 34)
        Me.BtnSettingAccept.TabIndex = 6
        Me.BtnSettingAccept.Text = "تایید"
        Me.BtnSettingAccept.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.Font = New System.Drawing.Font("B Mitra", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Green
        Me.Label12.Location = New System.Drawing.Point(2, 146)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(256, 21)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "در قسمت پایانی تمامی پیام‌های شما نمایش داده خواهد شد."
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.Font = New System.Drawing.Font("B Mitra", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(62, 40)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(214, 21)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "نام کاربری در واقع همان شناسه نرم افزار شماست."
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label40.Font = New System.Drawing.Font("B Titr", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label40.Location = New System.Drawing.Point(496, 13)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(132, 33)
        Me.Label40.TabIndex = 41
        Me.Label40.Text = "پیام‌های خودکار"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(501, 119)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(127, 34)
        Me.Button3.TabIndex = 13
        Me.Button3.Text = "ویرایش پیام"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btnDelAutoMessage
        '
        Me.btnDelAutoMessage.Location = New System.Drawing.Point(501, 159)
        Me.btnDelAutoMessage.Name = "btnDelAutoMessage"
        Me.btnDelAutoMessage.Size = New System.Drawing.Size(127, 34)
        Me.btnDelAutoMessage.TabIndex = 14
        Me.btnDelAutoMessage.Text = "حذف پیام"
        Me.btnDelAutoMessage.UseVisualStyleBackColor = True
        '
        'BtnNewAutoMessage
        '
        Me.BtnNewAutoMessage.Location = New System.Drawing.Point(501, 79)
        Me.BtnNewAutoMessage.Name = "BtnNewAutoMessage"
        Me.BtnNewAutoMessage.Size = New System.Drawing.Size(127, 34)
        Me.BtnNewAutoMessage.TabIndex = 12
        Me.BtnNewAutoMessage.Text = "ثبت پیام جدید"
        Me.BtnNewAutoMessage.UseVisualStyleBackColor = True
        '
        'txtoutput
        '
        Me.txtoutput.Location = New System.Drawing.Point(619, 43)
        Me.txtoutput.Name = "txtoutput"
        Me.txtoutput.Size = New System.Drawing.Size(100, 30)
        Me.txtoutput.TabIndex = 35
        Me.txtoutput.Visible = False
        '
        'DGV1
        '
        Me.DGV1.ContextMenuSub = Nothing
        Me.DGV1.GridColumns = Nothing
        Me.DGV1.GridHeight = 194
        Me.DGV1.GridRows = Nothing
        Me.DGV1.GridWidth = 486
        Me.DGV1.KeyColumnIndex = 0
        Me.DGV1.Location = New System.Drawing.Point(6, 5)
        Me.DGV1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DGV1.Name = "DGV1"
        Me.DGV1.Rows = Nothing
        Me.DGV1.Size = New System.Drawing.Size(486, 194)
        Me.DGV1.TabIndex = 15
        Me.DGV1.txtDOutPut = Nothing
        Me.DGV1.txtOutPut = Nothing
        '
        'PnlPlanInfo
        '
        Me.PnlPlanInfo.Controls.Add(Me.SplitContainer2)
        Me.PnlPlanInfo.Location = New System.Drawing.Point(3, 15)
        Me.PnlPlanInfo.Name = "PnlPlanInfo"
        Me.PnlPlanInfo.Size = New System.Drawing.Size(637, 421)
        Me.PnlPlanInfo.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.LblPrivateNumberHelp)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BtnChargeAccount)
        Me.SplitContainer2.Panel1.Controls.Add(Me.BtnPNBuy)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LstNumbers)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LblPrivateNumber)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label29)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LBLEngUnit)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label28)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LblPPC)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label26)
        Me.SplitContainer2.Panel1.Controls.Add(Me.LblPlanNameInner)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Label24)
        Me.SplitContainer2.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.AutoScroll = True
        Me.SplitContainer2.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer2.Size = New System.Drawing.Size(637, 421)
        Me.SplitContainer2.SplitterDistance = 114
        Me.SplitContainer2.TabIndex = 0
        '
        'LblPrivateNumberHelp
        '
        Me.LblPrivateNumberHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPrivateNumberHelp.BackColor = System.Drawing.Color.Red
        Me.LblPrivateNumberHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblPrivateNumberHelp.Font = New System.Drawing.Font("B Mitra", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LblPrivateNumberHelp.ForeColor = System.Drawing.Color.White
        Me.LblPrivateNumberHelp.Location = New System.Drawing.Point(12, 57)
        Me.LblPrivateNumberHelp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPrivateNumberHelp.Name = "LblPrivateNumberHelp"
        Me.LblPrivateNumberHelp.Size = New System.Drawing.Size(142, 46)
        Me.LblPrivateNumberHelp.TabIndex = 3
        Me.LblPrivateNumberHelp.Text = "چرا بهتر است شماره اختصاصی داشته باشم!؟"
        Me.LblPrivateNumberHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BtnChargeAccount
        '
        Me.BtnChargeAccount.Location = New System.Drawing.Point(163, 36)
        Me.BtnChargeAccount.Name = "BtnChargeAccount"
        Me.BtnChargeAccount.Size = New System.Drawing.Size(178, 33)
        Me.BtnChargeAccount.TabIndex = 0
        Me.BtnChargeAccount.Text = "شارژ حساب "
        Me.BtnChargeAccount.UseVisualStyleBackColor = True
        '
        'BtnPNBuy
        '
        Me.BtnPNBuy.Location = New System.Drawing.Point(163, 70)
        Me.BtnPNBuy.Name = "BtnPNBuy"
        Me.BtnPNBuy.Size = New System.Drawing.Size(178, 33)
        Me.BtnPNBuy.TabIndex = 1
        Me.BtnPNBuy.Text = "خرید شماره‌ اختصاصی"
        Me.BtnPNBuy.UseVisualStyleBackColor = True
        '
        'LstNumbers
        '
        Me.LstNumbers.Font = New System.Drawing.Font("B Mitra", 11.0!)
        Me.LstNumbers.FormattingEnabled = True
        Me.LstNumbers.ItemHeight = 21
        Me.LstNumbers.Location = New System.Drawing.Point(12, 11)
        Me.LstNumbers.Name = "LstNumbers"
        Me.LstNumbers.Size = New System.Drawing.Size(142, 46)
        Me.LstNumbers.TabIndex = 2
        '
        'LblPrivateNumber
        '
        Me.LblPrivateNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPrivateNumber.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblPrivateNumber.Font = New System.Drawing.Font("B Yekan", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblPrivateNumber.ForeColor = System.Drawing.Color.Black
        Me.LblPrivateNumber.Location = New System.Drawing.Point(163, 11)
        Me.LblPrivateNumber.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPrivateNumber.Name = "LblPrivateNumber"
        Me.LblPrivateNumber.Size = New System.Drawing.Size(62, 22)
        Me.LblPrivateNumber.TabIndex = 22
        Me.LblPrivateNumber.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label29
        '
        Me.Label29.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label29.Font = New System.Drawing.Font("B Yekan", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(233, 11)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(106, 22)
        Me.Label29.TabIndex = 21
        Me.Label29.Text = "شماره اختصاصی:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LBLEngUnit
        '
        Me.LBLEngUnit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LBLEngUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LBLEngUnit.Font = New System.Drawing.Font("B Yekan", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LBLEngUnit.ForeColor = System.Drawing.Color.Black
        Me.LBLEngUnit.Location = New System.Drawing.Point(373, 81)
        Me.LBLEngUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBLEngUnit.Name = "LBLEngUnit"
        Me.LBLEngUnit.Size = New System.Drawing.Size(119, 22)
        Me.LBLEngUnit.TabIndex = 20
        Me.LBLEngUnit.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label28.Font = New System.Drawing.Font("B Yekan", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(500, 81)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(128, 22)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "ضریب پیام انگلیسی:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPPC
        '
        Me.LblPPC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPPC.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblPPC.Font = New System.Drawing.Font("B Yekan", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblPPC.ForeColor = System.Drawing.Color.Black
        Me.LblPPC.Location = New System.Drawing.Point(373, 46)
        Me.LblPPC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPPC.Name = "LblPPC"
        Me.LblPPC.Size = New System.Drawing.Size(119, 22)
        Me.LblPPC.TabIndex = 18
        Me.LblPPC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label26.Font = New System.Drawing.Font("B Yekan", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(509, 46)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(119, 22)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "نرخ هر پیام فارسی:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPlanNameInner
        '
        Me.LblPlanNameInner.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPlanNameInner.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblPlanNameInner.Font = New System.Drawing.Font("B Yekan", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblPlanNameInner.ForeColor = System.Drawing.Color.Black
        Me.LblPlanNameInner.Location = New System.Drawing.Point(373, 11)
        Me.LblPlanNameInner.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPlanNameInner.Name = "LblPlanNameInner"
        Me.LblPlanNameInner.Size = New System.Drawing.Size(119, 22)
        Me.LblPlanNameInner.TabIndex = 16
        Me.LblPlanNameInner.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label24.Font = New System.Drawing.Font("B Yekan", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(559, 11)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(69, 22)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "طرح فعال:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlSupport
        '
        Me.PnlSupport.Location = New System.Drawing.Point(3, 15)
        Me.PnlSupport.Name = "PnlSupport"
        Me.PnlSupport.Size = New System.Drawing.Size(637, 421)
        Me.PnlSupport.TabIndex = 4
        Me.PnlSupport.Visible = False
        '
        'PnlSendedSms
        '
        Me.PnlSendedSms.Controls.Add(Me.Label34)
        Me.PnlSendedSms.Controls.Add(Me.DGVSent)
        Me.PnlSendedSms.Location = New System.Drawing.Point(3, 15)
        Me.PnlSendedSms.Name = "PnlSendedSms"
        Me.PnlSendedSms.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PnlSendedSms.Size = New System.Drawing.Size(637, 421)
        Me.PnlSendedSms.TabIndex = 4
        Me.PnlSendedSms.Visible = False
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label34.Location = New System.Drawing.Point(258, 2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(120, 31)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "پیام‌های ارسالی"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGVSent
        '
        Me.DGVSent.AllowUserToAddRows = False
        Me.DGVSent.AllowUserToDeleteRows = False
        Me.DGVSent.AllowUserToResizeColumns = False
        Me.DGVSent.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSent.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVSent.ColumnHeadersHeight = 40
        Me.DGVSent.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSent.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVSent.Location = New System.Drawing.Point(8, 39)
        Me.DGVSent.Name = "DGVSent"
        Me.DGVSent.RowHeadersWidth = 20
        Me.DGVSent.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGVSent.RowTemplate.Height = 25
        Me.DGVSent.RowTemplate.ReadOnly = True
        Me.DGVSent.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSent.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVSent.Size = New System.Drawing.Size(621, 379)
        Me.DGVSent.TabIndex = 0
        '
        'PnlRecievedSms
        '
        Me.PnlRecievedSms.Controls.Add(Me.Label25)
        Me.PnlRecievedSms.Controls.Add(Me.DGV)
        Me.PnlRecievedSms.Location = New System.Drawing.Point(3, 15)
        Me.PnlRecievedSms.Name = "PnlRecievedSms"
        Me.PnlRecievedSms.Size = New System.Drawing.Size(637, 421)
        Me.PnlRecievedSms.TabIndex = 3
        Me.PnlRecievedSms.Visible = False
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label25.Location = New System.Drawing.Point(258, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(120, 31)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "پیام‌های دریافتی"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToResizeColumns = False
        Me.DGV.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DGV.ColumnHeadersHeight = 40
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle4
        Me.DGV.Location = New System.Drawing.Point(8, 39)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersWidth = 20
        Me.DGV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGV.RowTemplate.Height = 25
        Me.DGV.RowTemplate.ReadOnly = True
        Me.DGV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(621, 379)
        Me.DGV.TabIndex = 0
        Me.DGV.TabStop = False
        '
        'PnlSendSms
        '
        Me.PnlSendSms.Controls.Add(Me.GroupBox5)
        Me.PnlSendSms.Controls.Add(Me.GroupBox4)
        Me.PnlSendSms.Location = New System.Drawing.Point(10, 48)
        Me.PnlSendSms.Name = "PnlSendSms"
        Me.PnlSendSms.Size = New System.Drawing.Size(637, 421)
        Me.PnlSendSms.TabIndex = 2
        Me.PnlSendSms.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.BtnExcelInput)
        Me.GroupBox5.Controls.Add(Me.LblInNumbers)
        Me.GroupBox5.Controls.Add(Me.TextBox3)
        Me.GroupBox5.Controls.Add(Me.TxtInNumbers)
        Me.GroupBox5.Controls.Add(Me.LblCusCellPhone)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.TxtCustomerName)
        Me.GroupBox5.Controls.Add(Me.LblAllCustomer)
        Me.GroupBox5.Controls.Add(Me.RBInputNumber)
        Me.GroupBox5.Controls.Add(Me.RBSpecialCustomer)
        Me.GroupBox5.Controls.Add(Me.RBAllCustomer)
        Me.GroupBox5.Location = New System.Drawing.Point(319, -9)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox5.Size = New System.Drawing.Size(315, 425)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'BtnExcelInput
        '
        Me.BtnExcelInput.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnExcelInput.Location = New System.Drawing.Point(8, 292)
        Me.BtnExcelInput.Name = "BtnExcelInput"
        Me.BtnExcelInput.Size = New System.Drawing.Size(302, 29)
        Me.BtnExcelInput.TabIndex = 5
        Me.BtnExcelInput.Text = "خواندن از فایل اکسل"
        Me.BtnExcelInput.UseVisualStyleBackColor = True
        '
        'LblInNumbers
        '
        Me.LblInNumbers.Location = New System.Drawing.Point(8, 182)
        Me.LblInNumbers.Name = "LblInNumbers"
        Me.LblInNumbers.Size = New System.Drawing.Size(177, 26)
        Me.LblInNumbers.TabIndex = 11
        Me.LblInNumbers.Text = "تعداد 0 شماره"
        Me.LblInNumbers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(8, 326)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(302, 94)
        Me.TextBox3.TabIndex = 10
        Me.TextBox3.Text = "می توانید بیش از یک شماره وارد نمایید." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "برای وارد کردن بیش از یک شماره لطفاً شماره‌ها را به وسیله ; از هم جدا کنید." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "شماره‌های نامعتبر از ل" & _
            "یست ارسال حذف خواهند شد."
        '
        'TxtInNumbers
        '
        Me.TxtInNumbers.Location = New System.Drawing.Point(8, 214)
        Me.TxtInNumbers.Multiline = True
        Me.TxtInNumbers.Name = "TxtInNumbers"
        Me.TxtInNumbers.Size = New System.Drawing.Size(302, 74)
        Me.TxtInNumbers.TabIndex = 4
        '
        'LblCusCellPhone
        '
        Me.LblCusCellPhone.Location = New System.Drawing.Point(8, 145)
        Me.LblCusCellPhone.Name = "LblCusCellPhone"
        Me.LblCusCellPhone.Size = New System.Drawing.Size(191, 26)
        Me.LblCusCellPhone.TabIndex = 8
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label31.Location = New System.Drawing.Point(105, 12)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(92, 24)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "انتخاب مخاطب"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(202, 144)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(99, 26)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "شماره تلفن همراه:"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(202, 107)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(99, 26)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "نام و نام خانوادگی"
        '
        'TxtCustomerName
        '
        Me.TxtCustomerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtCustomerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtCustomerName.Location = New System.Drawing.Point(8, 105)
        Me.TxtCustomerName.Name = "TxtCustomerName"
        Me.TxtCustomerName.Size = New System.Drawing.Size(191, 30)
        Me.TxtCustomerName.TabIndex = 2
        '
        'LblAllCustomer
        '
        Me.LblAllCustomer.Location = New System.Drawing.Point(8, 41)
        Me.LblAllCustomer.Name = "LblAllCustomer"
        Me.LblAllCustomer.Size = New System.Drawing.Size(177, 26)
        Me.LblAllCustomer.TabIndex = 3
        Me.LblAllCustomer.Text = "تعداد 0 شماره فعال"
        Me.LblAllCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RBInputNumber
        '
        Me.RBInputNumber.AutoSize = True
        Me.RBInputNumber.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RBInputNumber.Location = New System.Drawing.Point(191, 180)
        Me.RBInputNumber.Name = "RBInputNumber"
        Me.RBInputNumber.Size = New System.Drawing.Size(119, 28)
        Me.RBInputNumber.TabIndex = 3
        Me.RBInputNumber.Text = "وارد کردن شماره"
        Me.RBInputNumber.UseVisualStyleBackColor = True
        '
        'RBSpecialCustomer
        '
        Me.RBSpecialCustomer.AutoSize = True
        Me.RBSpecialCustomer.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RBSpecialCustomer.Location = New System.Drawing.Point(185, 68)
        Me.RBSpecialCustomer.Name = "RBSpecialCustomer"
        Me.RBSpecialCustomer.Size = New System.Drawing.Size(125, 28)
        Me.RBSpecialCustomer.TabIndex = 1
        Me.RBSpecialCustomer.Text = "یک مشتری خاص"
        Me.RBSpecialCustomer.UseVisualStyleBackColor = True
        '
        'RBAllCustomer
        '
        Me.RBAllCustomer.AutoSize = True
        Me.RBAllCustomer.Checked = True
        Me.RBAllCustomer.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RBAllCustomer.Location = New System.Drawing.Point(199, 40)
        Me.RBAllCustomer.Name = "RBAllCustomer"
        Me.RBAllCustomer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RBAllCustomer.Size = New System.Drawing.Size(111, 28)
        Me.RBAllCustomer.TabIndex = 0
        Me.RBAllCustomer.TabStop = True
        Me.RBAllCustomer.Text = "همه‌ی مشتریان"
        Me.RBAllCustomer.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.ChkIAccept)
        Me.GroupBox4.Controls.Add(Me.BtnSend)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.CmbNumbersSend)
        Me.GroupBox4.Controls.Add(Me.CmbTemplatesSend)
        Me.GroupBox4.Controls.Add(Me.RbTextSend)
        Me.GroupBox4.Controls.Add(Me.RbTemplateSend)
        Me.GroupBox4.Controls.Add(Me.txtSmsBodySend)
        Me.GroupBox4.Location = New System.Drawing.Point(2, -9)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox4.Size = New System.Drawing.Size(311, 426)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Location = New System.Drawing.Point(5, 351)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 21)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "?"
        '
        'ChkIAccept
        '
        Me.ChkIAccept.AutoSize = True
        Me.ChkIAccept.Checked = True
        Me.ChkIAccept.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkIAccept.Location = New System.Drawing.Point(25, 350)
        Me.ChkIAccept.Name = "ChkIAccept"
        Me.ChkIAccept.Size = New System.Drawing.Size(283, 26)
        Me.ChkIAccept.TabIndex = 12
        Me.ChkIAccept.Text = "قوانین و مقررات ارسال پیامک را مطالعه کرده و قبول دارم"
        Me.ChkIAccept.UseVisualStyleBackColor = True
        '
        'BtnSend
        '
        Me.BtnSend.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnSend.Location = New System.Drawing.Point(25, 375)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(262, 47)
        Me.BtnSend.TabIndex = 10
        Me.BtnSend.Text = "ارسال"
        Me.BtnSend.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label33.Location = New System.Drawing.Point(211, 323)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(92, 24)
        Me.Label33.TabIndex = 11
        Me.Label33.Text = "ارسال از شماره"
        '
        'CmbNumbersSend
        '
        Me.CmbNumbersSend.FormattingEnabled = True
        Me.CmbNumbersSend.Location = New System.Drawing.Point(26, 320)
        Me.CmbNumbersSend.Name = "CmbNumbersSend"
        Me.CmbNumbersSend.Size = New System.Drawing.Size(181, 30)
        Me.CmbNumbersSend.TabIndex = 9
        '
        'CmbTemplatesSend
        '
        Me.CmbTemplatesSend.FormattingEnabled = True
        Me.CmbTemplatesSend.Location = New System.Drawing.Point(25, 41)
        Me.CmbTemplatesSend.Name = "CmbTemplatesSend"
        Me.CmbTemplatesSend.Size = New System.Drawing.Size(262, 30)
        Me.CmbTemplatesSend.TabIndex = 6
        '
        'RbTextSend
        '
        Me.RbTextSend.AutoSize = True
        Me.RbTextSend.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RbTextSend.Location = New System.Drawing.Point(173, 71)
        Me.RbTextSend.Name = "RbTextSend"
        Me.RbTextSend.Size = New System.Drawing.Size(132, 28)
        Me.RbTextSend.TabIndex = 7
        Me.RbTextSend.Text = "وارد کردن متن پیام"
        Me.RbTextSend.UseVisualStyleBackColor = True
        '
        'RbTemplateSend
        '
        Me.RbTemplateSend.AutoSize = True
        Me.RbTemplateSend.Checked = True
        Me.RbTemplateSend.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RbTemplateSend.Location = New System.Drawing.Point(150, 12)
        Me.RbTemplateSend.Name = "RbTemplateSend"
        Me.RbTemplateSend.Size = New System.Drawing.Size(155, 28)
        Me.RbTemplateSend.TabIndex = 5
        Me.RbTemplateSend.TabStop = True
        Me.RbTemplateSend.Text = "انتخاب از پیام‌های آماده"
        Me.RbTemplateSend.UseVisualStyleBackColor = True
        '
        'txtSmsBodySend
        '
        Me.txtSmsBodySend.englishUnit = CType(0, Double)
        Me.txtSmsBodySend.IsPersian = False
        Me.txtSmsBodySend.Location = New System.Drawing.Point(22, 98)
        Me.txtSmsBodySend.MsgCount = 0
        Me.txtSmsBodySend.Name = "txtSmsBodySend"
        Me.txtSmsBodySend.persianPrice = 0
        Me.txtSmsBodySend.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSmsBodySend.SendCount = 0
        Me.txtSmsBodySend.SignatureText = Nothing
        Me.txtSmsBodySend.Size = New System.Drawing.Size(268, 223)
        Me.txtSmsBodySend.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(874, -10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 22)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "نام کاربری:"
        Me.Label1.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblSignatureAccept)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.LblDayQty)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.LblRemainSMS)
        Me.GroupBox2.Controls.Add(Me.LblUnitPrice)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.LblUserName)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox2.Size = New System.Drawing.Size(764, 36)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'LblSignatureAccept
        '
        Me.LblSignatureAccept.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSignatureAccept.AutoSize = True
        Me.LblSignatureAccept.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblSignatureAccept.ForeColor = System.Drawing.Color.Red
        Me.LblSignatureAccept.Location = New System.Drawing.Point(5, 13)
        Me.LblSignatureAccept.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSignatureAccept.Name = "LblSignatureAccept"
        Me.LblSignatureAccept.Size = New System.Drawing.Size(126, 22)
        Me.LblSignatureAccept.TabIndex = 14
        Me.LblSignatureAccept.Text = "هنوز امضا تایید نشده است"
        Me.LblSignatureAccept.Visible = False
        '
        'Label36
        '
        Me.Label36.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(166, 13)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(23, 22)
        Me.Label36.TabIndex = 13
        Me.Label36.Text = "روز"
        '
        'Label35
        '
        Me.Label35.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(238, 13)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(86, 22)
        Me.Label35.TabIndex = 11
        Me.Label35.Text = "روزهای باقیمانده:"
        '
        'LblDayQty
        '
        Me.LblDayQty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDayQty.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblDayQty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblDayQty.Location = New System.Drawing.Point(200, 13)
        Me.LblDayQty.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDayQty.Name = "LblDayQty"
        Me.LblDayQty.Size = New System.Drawing.Size(39, 22)
        Me.LblDayQty.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(586, 13)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 22)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "تومان"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(461, 13)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 22)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "تعداد پیامک باقیمانده:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(357, 13)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 22)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "عدد"
        '
        'LblRemainSMS
        '
        Me.LblRemainSMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblRemainSMS.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblRemainSMS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblRemainSMS.Location = New System.Drawing.Point(382, 13)
        Me.LblRemainSMS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRemainSMS.Name = "LblRemainSMS"
        Me.LblRemainSMS.Size = New System.Drawing.Size(80, 22)
        Me.LblRemainSMS.TabIndex = 9
        '
        'LblUnitPrice
        '
        Me.LblUnitPrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUnitPrice.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblUnitPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblUnitPrice.Location = New System.Drawing.Point(622, 13)
        Me.LblUnitPrice.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblUnitPrice.Name = "LblUnitPrice"
        Me.LblUnitPrice.Size = New System.Drawing.Size(39, 22)
        Me.LblUnitPrice.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(660, 13)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 22)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "نرخ هر پیام فارسی:"
        '
        'LblUserName
        '
        Me.LblUserName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUserName.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblUserName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblUserName.Location = New System.Drawing.Point(744, -10)
        Me.LblUserName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblUserName.Name = "LblUserName"
        Me.LblUserName.Size = New System.Drawing.Size(135, 22)
        Me.LblUserName.TabIndex = 3
        Me.LblUserName.Visible = False
        '
        'LblPlanName
        '
        Me.LblPlanName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPlanName.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblPlanName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblPlanName.Location = New System.Drawing.Point(749, -5)
        Me.LblPlanName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPlanName.Name = "LblPlanName"
        Me.LblPlanName.Size = New System.Drawing.Size(133, 22)
        Me.LblPlanName.TabIndex = 5
        Me.LblPlanName.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(878, -5)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 22)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "نوع حساب:"
        Me.Label3.Visible = False
        '
        'RbSetting
        '
        Me.RbSetting.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbSetting.Location = New System.Drawing.Point(651, 176)
        Me.RbSetting.Name = "RbSetting"
        Me.RbSetting.Size = New System.Drawing.Size(120, 74)
        Me.RbSetting.TabIndex = 1
        Me.RbSetting.Text = "تنظیمات"
        Me.RbSetting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbSetting.UseVisualStyleBackColor = True
        '
        'RbSendSms
        '
        Me.RbSendSms.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbSendSms.Location = New System.Drawing.Point(651, 251)
        Me.RbSendSms.Name = "RbSendSms"
        Me.RbSendSms.Size = New System.Drawing.Size(120, 74)
        Me.RbSendSms.TabIndex = 2
        Me.RbSendSms.Text = "ارسال پیامک"
        Me.RbSendSms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbSendSms.UseVisualStyleBackColor = True
        '
        'RbRecievedSms
        '
        Me.RbRecievedSms.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbRecievedSms.Location = New System.Drawing.Point(651, 326)
        Me.RbRecievedSms.Name = "RbRecievedSms"
        Me.RbRecievedSms.Size = New System.Drawing.Size(120, 74)
        Me.RbRecievedSms.TabIndex = 3
        Me.RbRecievedSms.Text = "پیامک‌های دریافتی"
        Me.RbRecievedSms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbRecievedSms.UseVisualStyleBackColor = True
        '
        'RbSendedSms
        '
        Me.RbSendedSms.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbSendedSms.Location = New System.Drawing.Point(651, 401)
        Me.RbSendedSms.Name = "RbSendedSms"
        Me.RbSendedSms.Size = New System.Drawing.Size(120, 74)
        Me.RbSendedSms.TabIndex = 4
        Me.RbSendedSms.Text = "پیامک‌های ارسالی"
        Me.RbSendedSms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbSendedSms.UseVisualStyleBackColor = True
        '
        'RBSupport
        '
        Me.RBSupport.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBSupport.Location = New System.Drawing.Point(777, 412)
        Me.RBSupport.Name = "RBSupport"
        Me.RBSupport.Size = New System.Drawing.Size(120, 63)
        Me.RBSupport.TabIndex = 10
        Me.RBSupport.Text = "پشتیبانی پنل پیامک"
        Me.RBSupport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBSupport.UseVisualStyleBackColor = True
        Me.RBSupport.Visible = False
        '
        'RBPlanInfo
        '
        Me.RBPlanInfo.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBPlanInfo.Checked = True
        Me.RBPlanInfo.Location = New System.Drawing.Point(651, 101)
        Me.RBPlanInfo.Name = "RBPlanInfo"
        Me.RBPlanInfo.Size = New System.Drawing.Size(120, 74)
        Me.RBPlanInfo.TabIndex = 0
        Me.RBPlanInfo.TabStop = True
        Me.RBPlanInfo.Text = "اطلاعات طرح فعال"
        Me.RBPlanInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBPlanInfo.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnRefresh)
        Me.GroupBox3.Controls.Add(Me.LblNewSmsCount)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Location = New System.Drawing.Point(652, 32)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(119, 66)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Location = New System.Drawing.Point(1, 36)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(117, 29)
        Me.BtnRefresh.TabIndex = 0
        Me.BtnRefresh.Text = "بازخوانی"
        Me.BtnRefresh.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnRefresh.UseVisualStyleBackColor = True
        '
        'LblNewSmsCount
        '
        Me.LblNewSmsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNewSmsCount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblNewSmsCount.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblNewSmsCount.ForeColor = System.Drawing.Color.Red
        Me.LblNewSmsCount.Location = New System.Drawing.Point(70, 13)
        Me.LblNewSmsCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNewSmsCount.Name = "LblNewSmsCount"
        Me.LblNewSmsCount.Size = New System.Drawing.Size(42, 22)
        Me.LblNewSmsCount.TabIndex = 13
        Me.LblNewSmsCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label21.Location = New System.Drawing.Point(10, 13)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 22)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "پیامک جدید"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblNewMessageCount
        '
        Me.LblNewMessageCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNewMessageCount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblNewMessageCount.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblNewMessageCount.ForeColor = System.Drawing.Color.Red
        Me.LblNewMessageCount.Location = New System.Drawing.Point(813, 106)
        Me.LblNewMessageCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNewMessageCount.Name = "LblNewMessageCount"
        Me.LblNewMessageCount.Size = New System.Drawing.Size(42, 22)
        Me.LblNewMessageCount.TabIndex = 14
        Me.LblNewMessageCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LblNewMessageCount.Visible = False
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label22.Location = New System.Drawing.Point(728, 97)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 22)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "پیام پشتیبانی"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label22.Visible = False
        '
        'PnlLoading
        '
        Me.PnlLoading.BackColor = System.Drawing.Color.Silver
        Me.PnlLoading.Controls.Add(Me.Panel1)
        Me.PnlLoading.Location = New System.Drawing.Point(8, 8)
        Me.PnlLoading.Name = "PnlLoading"
        Me.PnlLoading.Size = New System.Drawing.Size(762, 472)
        Me.PnlLoading.TabIndex = 5
        Me.PnlLoading.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(217, 194)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel1.Size = New System.Drawing.Size(330, 85)
        Me.Panel1.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("B Mitra", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.Location = New System.Drawing.Point(98, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(134, 32)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "لطفاً صبر کنید ..."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("B Mitra", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(75, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(181, 27)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "در حال دریافت اطلاعات از سرور"
        '
        'TimerChangePanel
        '
        Me.TimerChangePanel.Interval = 500
        '
        'FrmSms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 22.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(779, 489)
        Me.Controls.Add(Me.PnlLoading)
        Me.Controls.Add(Me.PnlSendSms)
        Me.Controls.Add(Me.LblNewMessageCount)
        Me.Controls.Add(Me.RBPlanInfo)
        Me.Controls.Add(Me.RBSupport)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.RbSendedSms)
        Me.Controls.Add(Me.RbRecievedSms)
        Me.Controls.Add(Me.LblPlanName)
        Me.Controls.Add(Me.RbSendSms)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RbSetting)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("B Mitra", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "FrmSms"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مدیریت پیامک"
        Me.GroupBox1.ResumeLayout(False)
        Me.PnlSetting.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.PnlBackUp.ResumeLayout(False)
        Me.GrpBackup.ResumeLayout(False)
        Me.PnlPlanInfo.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.PnlSendedSms.ResumeLayout(False)
        CType(Me.DGVSent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlRecievedSms.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSendSms.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PnlLoading.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
