Partial Class FrmPrices
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrices))
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxtTaxPer = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RBDollar = New System.Windows.Forms.RadioButton()
        Me.RbTmn = New System.Windows.Forms.RadioButton()
        Me.RBRls = New System.Windows.Forms.RadioButton()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.ChkCodeActive = New System.Windows.Forms.CheckBox()
        Me.ChkSeparateLine = New System.Windows.Forms.CheckBox()
        Me.ChkColorNo = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.LblBackupFolder = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ChkAutoBackUp = New System.Windows.Forms.CheckBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TxtPreFactorHeader = New System.Windows.Forms.TextBox()
        Me.BtnDelFishPrinter = New System.Windows.Forms.Button()
        Me.BtnDelFPrinter = New System.Windows.Forms.Button()
        Me.BtnDelLogo = New System.Windows.Forms.Button()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RBA4 = New System.Windows.Forms.RadioButton()
        Me.RBA5 = New System.Windows.Forms.RadioButton()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RBGF = New System.Windows.Forms.RadioButton()
        Me.RBF = New System.Windows.Forms.RadioButton()
        Me.RBCF = New System.Windows.Forms.RadioButton()
        Me.LblLogo = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtHeader = New System.Windows.Forms.TextBox()
        Me.TxtComments = New System.Windows.Forms.TextBox()
        Me.PicLogo = New System.Windows.Forms.PictureBox()
        Me.BtnLogo = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.LblFishPrinter = New System.Windows.Forms.Label()
        Me.BtnFishPrinter = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LblFPrinter = New System.Windows.Forms.Label()
        Me.BtnFPrinter = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TxtRegNo2 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtCity = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TxtState = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TxtPcode = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TxtTel = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TxtRegNo = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtAno = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtSeSignature = New System.Windows.Forms.TextBox()
        Me.TxtCuSignature = New System.Windows.Forms.TextBox()
        Me.TxtAddress = New System.Windows.Forms.TextBox()
        Me.TxtTitle = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TxtTSTax = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TxtTSOff = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TxtTSum = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TxtTTax = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TxtTOff = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TxtTPri = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TxtTUni = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TxtTQty = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TxtTDet = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtFU = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TxtFL = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TxtCU = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TxtCL = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtGUA4 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtGLA4 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TxtGUA5 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtGLA5 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TxtCLU = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TxtCLL = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TxtSLU = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TxtSLL = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtFLU = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TxtFLL = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.BtnDelFAdvertise = New System.Windows.Forms.Button()
        Me.BtnDelCFAdvertise = New System.Windows.Forms.Button()
        Me.BtnDelGFAdvertise = New System.Windows.Forms.Button()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.LblFAdvertise = New System.Windows.Forms.Label()
        Me.LblCFAdvertise = New System.Windows.Forms.Label()
        Me.LblGFAdvertise = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.PicFAdvertise = New System.Windows.Forms.PictureBox()
        Me.BtnFAdvertise = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.PicCFAdvertise = New System.Windows.Forms.PictureBox()
        Me.BtnCFAdvertise = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.PicGFAdvertise = New System.Windows.Forms.PictureBox()
        Me.BtnGFAdvertise = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.FBD = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.PicFAdvertise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCFAdvertise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGFAdvertise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(559, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "درصد مالیات:"
        '
        'TxtTaxPer
        '
        Me.TxtTaxPer.BackColor = System.Drawing.Color.White
        Me.TxtTaxPer.Location = New System.Drawing.Point(448, 16)
        Me.TxtTaxPer.MaxLength = 25
        Me.TxtTaxPer.Name = "TxtTaxPer"
        Me.TxtTaxPer.Size = New System.Drawing.Size(50, 21)
        Me.TxtTaxPer.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RBDollar)
        Me.Panel1.Controls.Add(Me.RbTmn)
        Me.Panel1.Controls.Add(Me.RBRls)
        Me.Panel1.Location = New System.Drawing.Point(353, 39)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(145, 23)
        Me.Panel1.TabIndex = 1
        '
        'RBDollar
        '
        Me.RBDollar.AutoSize = True
        Me.RBDollar.BackColor = System.Drawing.Color.Transparent
        Me.RBDollar.ForeColor = System.Drawing.Color.Black
        Me.RBDollar.Location = New System.Drawing.Point(4, 5)
        Me.RBDollar.Name = "RBDollar"
        Me.RBDollar.Size = New System.Drawing.Size(41, 17)
        Me.RBDollar.TabIndex = 2
        Me.RBDollar.TabStop = True
        Me.RBDollar.Text = "دلار"
        Me.RBDollar.UseVisualStyleBackColor = False
        '
        'RbTmn
        '
        Me.RbTmn.AutoSize = True
        Me.RbTmn.BackColor = System.Drawing.Color.Transparent
        Me.RbTmn.ForeColor = System.Drawing.Color.Black
        Me.RbTmn.Location = New System.Drawing.Point(48, 5)
        Me.RbTmn.Name = "RbTmn"
        Me.RbTmn.Size = New System.Drawing.Size(49, 17)
        Me.RbTmn.TabIndex = 1
        Me.RbTmn.TabStop = True
        Me.RbTmn.Text = "تومان"
        Me.RbTmn.UseVisualStyleBackColor = False
        '
        'RBRls
        '
        Me.RBRls.AutoSize = True
        Me.RBRls.BackColor = System.Drawing.Color.Transparent
        Me.RBRls.ForeColor = System.Drawing.Color.Black
        Me.RBRls.Location = New System.Drawing.Point(98, 5)
        Me.RBRls.Name = "RBRls"
        Me.RBRls.Size = New System.Drawing.Size(42, 17)
        Me.RBRls.TabIndex = 0
        Me.RBRls.TabStop = True
        Me.RBRls.Text = "ریال"
        Me.RBRls.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.Location = New System.Drawing.Point(246, 406)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "بازگشت"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button2.Location = New System.Drawing.Point(337, 406)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(82, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "تایید"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 116)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TabControl1.RightToLeftLayout = True
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(643, 283)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.ChkCodeActive)
        Me.TabPage1.Controls.Add(Me.ChkSeparateLine)
        Me.TabPage1.Controls.Add(Me.ChkColorNo)
        Me.TabPage1.Controls.Add(Me.Button3)
        Me.TabPage1.Controls.Add(Me.LblBackupFolder)
        Me.TabPage1.Controls.Add(Me.Button4)
        Me.TabPage1.Controls.Add(Me.Label57)
        Me.TabPage1.Controls.Add(Me.ChkAutoBackUp)
        Me.TabPage1.Controls.Add(Me.Label64)
        Me.TabPage1.Controls.Add(Me.TxtPreFactorHeader)
        Me.TabPage1.Controls.Add(Me.BtnDelFishPrinter)
        Me.TabPage1.Controls.Add(Me.BtnDelFPrinter)
        Me.TabPage1.Controls.Add(Me.BtnDelLogo)
        Me.TabPage1.Controls.Add(Me.Label60)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Controls.Add(Me.Label58)
        Me.TabPage1.Controls.Add(Me.Panel2)
        Me.TabPage1.Controls.Add(Me.LblLogo)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.TxtHeader)
        Me.TabPage1.Controls.Add(Me.TxtComments)
        Me.TabPage1.Controls.Add(Me.PicLogo)
        Me.TabPage1.Controls.Add(Me.BtnLogo)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.LblFishPrinter)
        Me.TabPage1.Controls.Add(Me.BtnFishPrinter)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.LblFPrinter)
        Me.TabPage1.Controls.Add(Me.BtnFPrinter)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.TxtTaxPer)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(635, 257)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "تنظیمات عمومی"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'ChkCodeActive
        '
        Me.ChkCodeActive.AutoSize = True
        Me.ChkCodeActive.Location = New System.Drawing.Point(23, 65)
        Me.ChkCodeActive.Name = "ChkCodeActive"
        Me.ChkCodeActive.Size = New System.Drawing.Size(120, 17)
        Me.ChkCodeActive.TabIndex = 6
        Me.ChkCodeActive.Text = "فراخوانی کالاها با کد"
        Me.ChkCodeActive.UseVisualStyleBackColor = True
        '
        'ChkSeparateLine
        '
        Me.ChkSeparateLine.AutoSize = True
        Me.ChkSeparateLine.Location = New System.Drawing.Point(166, 65)
        Me.ChkSeparateLine.Name = "ChkSeparateLine"
        Me.ChkSeparateLine.Size = New System.Drawing.Size(161, 17)
        Me.ChkSeparateLine.TabIndex = 5
        Me.ChkSeparateLine.Text = "خط‌های جدا کننده ستون جمع"
        Me.ChkSeparateLine.UseVisualStyleBackColor = True
        '
        'ChkColorNo
        '
        Me.ChkColorNo.AutoSize = True
        Me.ChkColorNo.Location = New System.Drawing.Point(361, 65)
        Me.ChkColorNo.Name = "ChkColorNo"
        Me.ChkColorNo.Size = New System.Drawing.Size(134, 17)
        Me.ChkColorNo.TabIndex = 4
        Me.ChkColorNo.Text = "چاپ رنگی شماره فاکتور"
        Me.ChkColorNo.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(10, 228)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(44, 23)
        Me.Button3.TabIndex = 18
        Me.Button3.Text = "حذف"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'LblBackupFolder
        '
        Me.LblBackupFolder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblBackupFolder.Location = New System.Drawing.Point(106, 231)
        Me.LblBackupFolder.Name = "LblBackupFolder"
        Me.LblBackupFolder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblBackupFolder.Size = New System.Drawing.Size(273, 16)
        Me.LblBackupFolder.TabIndex = 94
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(56, 228)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(44, 23)
        Me.Button4.TabIndex = 17
        Me.Button4.Text = "انتخاب چاپگر"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(385, 232)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(107, 13)
        Me.Label57.TabIndex = 93
        Me.Label57.Text = "محل ذخیره‌ی پشتیان:"
        '
        'ChkAutoBackUp
        '
        Me.ChkAutoBackUp.AutoSize = True
        Me.ChkAutoBackUp.Location = New System.Drawing.Point(503, 230)
        Me.ChkAutoBackUp.Name = "ChkAutoBackUp"
        Me.ChkAutoBackUp.Size = New System.Drawing.Size(122, 17)
        Me.ChkAutoBackUp.TabIndex = 16
        Me.ChkAutoBackUp.Text = "پشتیبان گیری خودکار"
        Me.ChkAutoBackUp.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(218, 111)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(87, 13)
        Me.Label64.TabIndex = 90
        Me.Label64.Text = "عنوان پیش‌فاکتور:"
        '
        'TxtPreFactorHeader
        '
        Me.TxtPreFactorHeader.BackColor = System.Drawing.Color.White
        Me.TxtPreFactorHeader.Location = New System.Drawing.Point(10, 107)
        Me.TxtPreFactorHeader.MaxLength = 50
        Me.TxtPreFactorHeader.Name = "TxtPreFactorHeader"
        Me.TxtPreFactorHeader.Size = New System.Drawing.Size(179, 21)
        Me.TxtPreFactorHeader.TabIndex = 10
        '
        'BtnDelFishPrinter
        '
        Me.BtnDelFishPrinter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelFishPrinter.Location = New System.Drawing.Point(10, 203)
        Me.BtnDelFishPrinter.Name = "BtnDelFishPrinter"
        Me.BtnDelFishPrinter.Size = New System.Drawing.Size(44, 23)
        Me.BtnDelFishPrinter.TabIndex = 15
        Me.BtnDelFishPrinter.Text = "حذف"
        Me.BtnDelFishPrinter.UseVisualStyleBackColor = True
        '
        'BtnDelFPrinter
        '
        Me.BtnDelFPrinter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelFPrinter.Location = New System.Drawing.Point(10, 178)
        Me.BtnDelFPrinter.Name = "BtnDelFPrinter"
        Me.BtnDelFPrinter.Size = New System.Drawing.Size(44, 23)
        Me.BtnDelFPrinter.TabIndex = 13
        Me.BtnDelFPrinter.Text = "حذف"
        Me.BtnDelFPrinter.UseVisualStyleBackColor = True
        '
        'BtnDelLogo
        '
        Me.BtnDelLogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelLogo.Location = New System.Drawing.Point(10, 34)
        Me.BtnDelLogo.Name = "BtnDelLogo"
        Me.BtnDelLogo.Size = New System.Drawing.Size(72, 22)
        Me.BtnDelLogo.TabIndex = 3
        Me.BtnDelLogo.Text = "حذف تصویر"
        Me.BtnDelLogo.UseVisualStyleBackColor = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(173, 88)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(87, 13)
        Me.Label60.TabIndex = 85
        Me.Label60.Text = "قطع فاکتور عادی:"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RBA4)
        Me.Panel3.Controls.Add(Me.RBA5)
        Me.Panel3.Location = New System.Drawing.Point(23, 80)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(108, 26)
        Me.Panel3.TabIndex = 8
        '
        'RBA4
        '
        Me.RBA4.AutoSize = True
        Me.RBA4.BackColor = System.Drawing.Color.Transparent
        Me.RBA4.ForeColor = System.Drawing.Color.Black
        Me.RBA4.Location = New System.Drawing.Point(56, 6)
        Me.RBA4.Name = "RBA4"
        Me.RBA4.Size = New System.Drawing.Size(38, 17)
        Me.RBA4.TabIndex = 2
        Me.RBA4.TabStop = True
        Me.RBA4.Text = "A4"
        Me.RBA4.UseVisualStyleBackColor = False
        '
        'RBA5
        '
        Me.RBA5.AutoSize = True
        Me.RBA5.BackColor = System.Drawing.Color.Transparent
        Me.RBA5.ForeColor = System.Drawing.Color.Black
        Me.RBA5.Location = New System.Drawing.Point(5, 6)
        Me.RBA5.Name = "RBA5"
        Me.RBA5.Size = New System.Drawing.Size(38, 17)
        Me.RBA5.TabIndex = 0
        Me.RBA5.TabStop = True
        Me.RBA5.Text = "A5"
        Me.RBA5.UseVisualStyleBackColor = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(529, 88)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(96, 13)
        Me.Label58.TabIndex = 82
        Me.Label58.Text = "خروجی پیش فرض:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RBGF)
        Me.Panel2.Controls.Add(Me.RBF)
        Me.Panel2.Controls.Add(Me.RBCF)
        Me.Panel2.Location = New System.Drawing.Point(273, 80)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(225, 22)
        Me.Panel2.TabIndex = 7
        '
        'RBGF
        '
        Me.RBGF.AutoSize = True
        Me.RBGF.BackColor = System.Drawing.Color.Transparent
        Me.RBGF.ForeColor = System.Drawing.Color.Black
        Me.RBGF.Location = New System.Drawing.Point(142, 4)
        Me.RBGF.Name = "RBGF"
        Me.RBGF.Size = New System.Drawing.Size(79, 17)
        Me.RBGF.TabIndex = 2
        Me.RBGF.TabStop = True
        Me.RBGF.Text = "فاکتور عادی"
        Me.RBGF.UseVisualStyleBackColor = False
        '
        'RBF
        '
        Me.RBF.AutoSize = True
        Me.RBF.BackColor = System.Drawing.Color.Transparent
        Me.RBF.ForeColor = System.Drawing.Color.Black
        Me.RBF.Location = New System.Drawing.Point(5, 4)
        Me.RBF.Name = "RBF"
        Me.RBF.Size = New System.Drawing.Size(48, 17)
        Me.RBF.TabIndex = 1
        Me.RBF.TabStop = True
        Me.RBF.Text = "فیش"
        Me.RBF.UseVisualStyleBackColor = False
        '
        'RBCF
        '
        Me.RBCF.AutoSize = True
        Me.RBCF.BackColor = System.Drawing.Color.Transparent
        Me.RBCF.ForeColor = System.Drawing.Color.Black
        Me.RBCF.Location = New System.Drawing.Point(52, 4)
        Me.RBCF.Name = "RBCF"
        Me.RBCF.Size = New System.Drawing.Size(90, 17)
        Me.RBCF.TabIndex = 0
        Me.RBCF.TabStop = True
        Me.RBCF.Text = "فاکتور شرکتی"
        Me.RBCF.UseVisualStyleBackColor = False
        '
        'LblLogo
        '
        Me.LblLogo.AutoSize = True
        Me.LblLogo.Location = New System.Drawing.Point(66, 52)
        Me.LblLogo.Name = "LblLogo"
        Me.LblLogo.Size = New System.Drawing.Size(0, 13)
        Me.LblLogo.TabIndex = 80
        Me.LblLogo.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(545, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "توضیحات فاکتور:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(559, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "عنوان فاکتور:"
        '
        'TxtHeader
        '
        Me.TxtHeader.BackColor = System.Drawing.Color.White
        Me.TxtHeader.Location = New System.Drawing.Point(319, 107)
        Me.TxtHeader.MaxLength = 50
        Me.TxtHeader.Name = "TxtHeader"
        Me.TxtHeader.Size = New System.Drawing.Size(179, 21)
        Me.TxtHeader.TabIndex = 9
        '
        'TxtComments
        '
        Me.TxtComments.BackColor = System.Drawing.Color.White
        Me.TxtComments.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtComments.Location = New System.Drawing.Point(10, 135)
        Me.TxtComments.MaxLength = 5000
        Me.TxtComments.Multiline = True
        Me.TxtComments.Name = "TxtComments"
        Me.TxtComments.Size = New System.Drawing.Size(488, 37)
        Me.TxtComments.TabIndex = 11
        '
        'PicLogo
        '
        Me.PicLogo.Location = New System.Drawing.Point(88, 5)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(72, 59)
        Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicLogo.TabIndex = 36
        Me.PicLogo.TabStop = False
        '
        'BtnLogo
        '
        Me.BtnLogo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLogo.Location = New System.Drawing.Point(10, 10)
        Me.BtnLogo.Name = "BtnLogo"
        Me.BtnLogo.Size = New System.Drawing.Size(72, 22)
        Me.BtnLogo.TabIndex = 2
        Me.BtnLogo.Text = "انتخاب تصویر"
        Me.BtnLogo.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(178, 29)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(82, 13)
        Me.Label39.TabIndex = 35
        Me.Label39.Text = "تصویر آرم فاکتور:"
        '
        'LblFishPrinter
        '
        Me.LblFishPrinter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFishPrinter.Location = New System.Drawing.Point(106, 206)
        Me.LblFishPrinter.Name = "LblFishPrinter"
        Me.LblFishPrinter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFishPrinter.Size = New System.Drawing.Size(392, 16)
        Me.LblFishPrinter.TabIndex = 33
        '
        'BtnFishPrinter
        '
        Me.BtnFishPrinter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFishPrinter.Location = New System.Drawing.Point(56, 203)
        Me.BtnFishPrinter.Name = "BtnFishPrinter"
        Me.BtnFishPrinter.Size = New System.Drawing.Size(44, 23)
        Me.BtnFishPrinter.TabIndex = 14
        Me.BtnFishPrinter.Text = "انتخاب چاپگر"
        Me.BtnFishPrinter.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(564, 208)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(61, 13)
        Me.Label27.TabIndex = 32
        Me.Label27.Text = "چاپگر فیش:"
        '
        'LblFPrinter
        '
        Me.LblFPrinter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblFPrinter.Location = New System.Drawing.Point(106, 181)
        Me.LblFPrinter.Name = "LblFPrinter"
        Me.LblFPrinter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFPrinter.Size = New System.Drawing.Size(392, 16)
        Me.LblFPrinter.TabIndex = 27
        '
        'BtnFPrinter
        '
        Me.BtnFPrinter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFPrinter.Location = New System.Drawing.Point(56, 178)
        Me.BtnFPrinter.Name = "BtnFPrinter"
        Me.BtnFPrinter.Size = New System.Drawing.Size(44, 23)
        Me.BtnFPrinter.TabIndex = 12
        Me.BtnFPrinter.Text = "انتخاب"
        Me.BtnFPrinter.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(561, 183)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 13)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "چاپگر فاکتور:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.Controls.Add(Me.TxtRegNo2)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.TxtCity)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.TxtState)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.TxtPcode)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.TxtTel)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.TxtRegNo)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.TxtAno)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.Label1)
        Me.TabPage3.Controls.Add(Me.TxtSeSignature)
        Me.TabPage3.Controls.Add(Me.TxtCuSignature)
        Me.TabPage3.Controls.Add(Me.TxtAddress)
        Me.TabPage3.Controls.Add(Me.TxtTitle)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(635, 257)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "تنظیمات فاکتور"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(269, 15)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(61, 13)
        Me.Label56.TabIndex = 79
        Me.Label56.Text = "شماره ثبت:"
        '
        'TxtRegNo2
        '
        Me.TxtRegNo2.BackColor = System.Drawing.Color.White
        Me.TxtRegNo2.Location = New System.Drawing.Point(19, 11)
        Me.TxtRegNo2.MaxLength = 25
        Me.TxtRegNo2.Name = "TxtRegNo2"
        Me.TxtRegNo2.Size = New System.Drawing.Size(179, 21)
        Me.TxtRegNo2.TabIndex = 1
        '
        'Label54
        '
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(19, 226)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(596, 20)
        Me.Label54.TabIndex = 77
        Me.Label54.Text = "این گزینه‌ها به عنوان اطلاعات فروشنده در فاکتور درج می‌گردند."
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(556, 209)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(59, 13)
        Me.Label55.TabIndex = 76
        Me.Label55.Text = "راهنمایی:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(582, 120)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 13)
        Me.Label22.TabIndex = 75
        Me.Label22.Text = "شهر:"
        '
        'TxtCity
        '
        Me.TxtCity.BackColor = System.Drawing.Color.White
        Me.TxtCity.Location = New System.Drawing.Point(345, 116)
        Me.TxtCity.MaxLength = 25
        Me.TxtCity.Name = "TxtCity"
        Me.TxtCity.Size = New System.Drawing.Size(179, 21)
        Me.TxtCity.TabIndex = 8
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(576, 93)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 13)
        Me.Label21.TabIndex = 74
        Me.Label21.Text = "استان:"
        '
        'TxtState
        '
        Me.TxtState.BackColor = System.Drawing.Color.White
        Me.TxtState.Location = New System.Drawing.Point(345, 89)
        Me.TxtState.MaxLength = 25
        Me.TxtState.Name = "TxtState"
        Me.TxtState.Size = New System.Drawing.Size(179, 21)
        Me.TxtState.TabIndex = 6
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(275, 67)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 13)
        Me.Label20.TabIndex = 73
        Me.Label20.Text = "کد پستی:"
        '
        'TxtPcode
        '
        Me.TxtPcode.BackColor = System.Drawing.Color.White
        Me.TxtPcode.Location = New System.Drawing.Point(19, 63)
        Me.TxtPcode.MaxLength = 25
        Me.TxtPcode.Name = "TxtPcode"
        Me.TxtPcode.Size = New System.Drawing.Size(179, 21)
        Me.TxtPcode.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(550, 67)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 13)
        Me.Label19.TabIndex = 72
        Me.Label19.Text = "شماره تلفن:"
        '
        'TxtTel
        '
        Me.TxtTel.BackColor = System.Drawing.Color.White
        Me.TxtTel.Location = New System.Drawing.Point(345, 63)
        Me.TxtTel.MaxLength = 25
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.Size = New System.Drawing.Size(179, 21)
        Me.TxtTel.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(260, 41)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 13)
        Me.Label18.TabIndex = 71
        Me.Label18.Text = "شناسه ملی:"
        '
        'TxtRegNo
        '
        Me.TxtRegNo.BackColor = System.Drawing.Color.White
        Me.TxtRegNo.Location = New System.Drawing.Point(19, 37)
        Me.TxtRegNo.MaxLength = 25
        Me.TxtRegNo.Name = "TxtRegNo"
        Me.TxtRegNo.Size = New System.Drawing.Size(179, 21)
        Me.TxtRegNo.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(532, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 70
        Me.Label8.Text = "شماره اقتصادی:"
        '
        'TxtAno
        '
        Me.TxtAno.BackColor = System.Drawing.Color.White
        Me.TxtAno.Location = New System.Drawing.Point(345, 37)
        Me.TxtAno.MaxLength = 25
        Me.TxtAno.Name = "TxtAno"
        Me.TxtAno.Size = New System.Drawing.Size(179, 21)
        Me.TxtAno.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(221, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 13)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "عنوان امضاء فروشنده:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(225, 93)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 13)
        Me.Label6.TabIndex = 68
        Me.Label6.Text = "عنوان امضاء مشتری:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(550, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 64
        Me.Label4.Text = "آدرس فاکتور:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(548, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "عنوان تجاری:"
        '
        'TxtSeSignature
        '
        Me.TxtSeSignature.BackColor = System.Drawing.Color.White
        Me.TxtSeSignature.Location = New System.Drawing.Point(19, 116)
        Me.TxtSeSignature.MaxLength = 25
        Me.TxtSeSignature.Name = "TxtSeSignature"
        Me.TxtSeSignature.Size = New System.Drawing.Size(179, 21)
        Me.TxtSeSignature.TabIndex = 9
        '
        'TxtCuSignature
        '
        Me.TxtCuSignature.BackColor = System.Drawing.Color.White
        Me.TxtCuSignature.Location = New System.Drawing.Point(19, 89)
        Me.TxtCuSignature.MaxLength = 25
        Me.TxtCuSignature.Name = "TxtCuSignature"
        Me.TxtCuSignature.Size = New System.Drawing.Size(179, 21)
        Me.TxtCuSignature.TabIndex = 7
        '
        'TxtAddress
        '
        Me.TxtAddress.BackColor = System.Drawing.Color.White
        Me.TxtAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtAddress.Location = New System.Drawing.Point(19, 143)
        Me.TxtAddress.MaxLength = 250
        Me.TxtAddress.Multiline = True
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.Size = New System.Drawing.Size(505, 41)
        Me.TxtAddress.TabIndex = 10
        '
        'TxtTitle
        '
        Me.TxtTitle.BackColor = System.Drawing.Color.White
        Me.TxtTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtTitle.Location = New System.Drawing.Point(345, 11)
        Me.TxtTitle.MaxLength = 40
        Me.TxtTitle.Name = "TxtTitle"
        Me.TxtTitle.Size = New System.Drawing.Size(179, 21)
        Me.TxtTitle.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.TxtTSTax)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.TxtTSOff)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.TxtTSum)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.TxtTTax)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.TxtTOff)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.TxtTPri)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.TxtTUni)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.TxtTQty)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.TxtTDet)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(635, 257)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "تغییر نام ستون‌ها"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(28, 188)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(579, 44)
        Me.Label37.TabIndex = 44
        Me.Label37.Text = "با تغییر عناوین داخل کادرها عناوین ستون‌های فاکتور تغییر خواهند کرد."
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(548, 171)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(59, 13)
        Me.Label36.TabIndex = 43
        Me.Label36.Text = "راهنمایی:"
        '
        'TxtTSTax
        '
        Me.TxtTSTax.BackColor = System.Drawing.Color.White
        Me.TxtTSTax.Location = New System.Drawing.Point(28, 104)
        Me.TxtTSTax.MaxLength = 25
        Me.TxtTSTax.Name = "TxtTSTax"
        Me.TxtTSTax.Size = New System.Drawing.Size(128, 21)
        Me.TxtTSTax.TabIndex = 8
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(183, 108)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(86, 13)
        Me.Label32.TabIndex = 42
        Me.Label32.Text = "مبلغ کل و مالیات:"
        '
        'TxtTSOff
        '
        Me.TxtTSOff.BackColor = System.Drawing.Color.White
        Me.TxtTSOff.Location = New System.Drawing.Point(28, 77)
        Me.TxtTSOff.MaxLength = 25
        Me.TxtTSOff.Name = "TxtTSOff"
        Me.TxtTSOff.Size = New System.Drawing.Size(128, 21)
        Me.TxtTSOff.TabIndex = 7
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(159, 81)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(110, 13)
        Me.Label33.TabIndex = 40
        Me.Label33.Text = "مبلغ کل پس از تخفیف:"
        '
        'TxtTSum
        '
        Me.TxtTSum.BackColor = System.Drawing.Color.White
        Me.TxtTSum.Location = New System.Drawing.Point(28, 50)
        Me.TxtTSum.MaxLength = 25
        Me.TxtTSum.Name = "TxtTSum"
        Me.TxtTSum.Size = New System.Drawing.Size(128, 21)
        Me.TxtTSum.TabIndex = 6
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(222, 54)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(47, 13)
        Me.Label34.TabIndex = 38
        Me.Label34.Text = "مبلغ کل:"
        '
        'TxtTTax
        '
        Me.TxtTTax.BackColor = System.Drawing.Color.White
        Me.TxtTTax.Location = New System.Drawing.Point(28, 25)
        Me.TxtTTax.MaxLength = 25
        Me.TxtTTax.Name = "TxtTTax"
        Me.TxtTTax.Size = New System.Drawing.Size(128, 21)
        Me.TxtTTax.TabIndex = 5
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(187, 29)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(82, 13)
        Me.Label35.TabIndex = 36
        Me.Label35.Text = "مالیات و عوارض:"
        '
        'TxtTOff
        '
        Me.TxtTOff.BackColor = System.Drawing.Color.White
        Me.TxtTOff.Location = New System.Drawing.Point(382, 131)
        Me.TxtTOff.MaxLength = 25
        Me.TxtTOff.Name = "TxtTOff"
        Me.TxtTOff.Size = New System.Drawing.Size(128, 21)
        Me.TxtTOff.TabIndex = 4
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(543, 135)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 13)
        Me.Label31.TabIndex = 34
        Me.Label31.Text = "مبلغ تخفیف:"
        '
        'TxtTPri
        '
        Me.TxtTPri.BackColor = System.Drawing.Color.White
        Me.TxtTPri.Location = New System.Drawing.Point(382, 104)
        Me.TxtTPri.MaxLength = 25
        Me.TxtTPri.Name = "TxtTPri"
        Me.TxtTPri.Size = New System.Drawing.Size(128, 21)
        Me.TxtTPri.TabIndex = 3
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(552, 108)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 13)
        Me.Label30.TabIndex = 32
        Me.Label30.Text = "مبلغ واحد:"
        '
        'TxtTUni
        '
        Me.TxtTUni.BackColor = System.Drawing.Color.White
        Me.TxtTUni.Location = New System.Drawing.Point(382, 77)
        Me.TxtTUni.MaxLength = 25
        Me.TxtTUni.Name = "TxtTUni"
        Me.TxtTUni.Size = New System.Drawing.Size(128, 21)
        Me.TxtTUni.TabIndex = 2
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(524, 81)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(83, 13)
        Me.Label29.TabIndex = 30
        Me.Label29.Text = "واحد اندازه‌گیری:"
        '
        'TxtTQty
        '
        Me.TxtTQty.BackColor = System.Drawing.Color.White
        Me.TxtTQty.Location = New System.Drawing.Point(382, 50)
        Me.TxtTQty.MaxLength = 25
        Me.TxtTQty.Name = "TxtTQty"
        Me.TxtTQty.Size = New System.Drawing.Size(128, 21)
        Me.TxtTQty.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(570, 54)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(37, 13)
        Me.Label28.TabIndex = 28
        Me.Label28.Text = " تعداد:"
        '
        'TxtTDet
        '
        Me.TxtTDet.BackColor = System.Drawing.Color.White
        Me.TxtTDet.Location = New System.Drawing.Point(382, 25)
        Me.TxtTDet.MaxLength = 25
        Me.TxtTDet.Name = "TxtTDet"
        Me.TxtTDet.Size = New System.Drawing.Size(128, 21)
        Me.TxtTDet.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(573, 29)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(34, 13)
        Me.Label26.TabIndex = 26
        Me.Label26.Text = "شرح:"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label52)
        Me.TabPage4.Controls.Add(Me.Label53)
        Me.TabPage4.Controls.Add(Me.PictureBox6)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.PictureBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.PictureBox1)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(635, 257)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "فاصله‌های فاکتور"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(19, 198)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(417, 50)
        Me.Label52.TabIndex = 55
        Me.Label52.Text = "چنانچه فاصله‌ی خروجی چاپ شده فاکتورهایتان تنظیم نیست یعنی فاکتور دقیقاً در وسط کاغذ" & _
            " چاپ نمی‌شود می‌توانید از این قسمت با کم و زیاد کردن فاصله‌ها فاکتور را درست در وسط " & _
            "کاغذ تنظیم کنید."
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(377, 177)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(59, 13)
        Me.Label53.TabIndex = 54
        Me.Label53.Text = "راهنمایی:"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(69, 91)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(47, 79)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 20
        Me.PictureBox6.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtFU)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.TxtFL)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(147, 76)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "فیش"
        '
        'TxtFU
        '
        Me.TxtFU.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtFU.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtFU.Location = New System.Drawing.Point(19, 14)
        Me.TxtFU.Name = "TxtFU"
        Me.TxtFU.Size = New System.Drawing.Size(31, 21)
        Me.TxtFU.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(64, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 13)
        Me.Label16.TabIndex = 9
        Me.Label16.Text = "فاصله از بالا:"
        '
        'TxtFL
        '
        Me.TxtFL.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtFL.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtFL.Location = New System.Drawing.Point(19, 37)
        Me.TxtFL.Name = "TxtFL"
        Me.TxtFL.Size = New System.Drawing.Size(31, 21)
        Me.TxtFL.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(60, 41)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(68, 13)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "فاصله از چپ:"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(254, 91)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(126, 79)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 19
        Me.PictureBox2.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtCU)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.TxtCL)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Location = New System.Drawing.Point(244, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(147, 76)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "فاکتور شرکتی"
        '
        'TxtCU
        '
        Me.TxtCU.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtCU.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtCU.Location = New System.Drawing.Point(19, 20)
        Me.TxtCU.Name = "TxtCU"
        Me.TxtCU.Size = New System.Drawing.Size(31, 21)
        Me.TxtCU.TabIndex = 0
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(64, 24)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(64, 13)
        Me.Label40.TabIndex = 9
        Me.Label40.Text = "فاصله از بالا:"
        '
        'TxtCL
        '
        Me.TxtCL.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtCL.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtCL.Location = New System.Drawing.Point(19, 43)
        Me.TxtCL.Name = "TxtCL"
        Me.TxtCL.Size = New System.Drawing.Size(31, 21)
        Me.TxtCL.TabIndex = 1
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(60, 47)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(68, 13)
        Me.Label41.TabIndex = 11
        Me.Label41.Text = "فاصله از چپ:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(508, 169)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(69, 79)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtGUA4)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.TxtGLA4)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.TxtGUA5)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TxtGLA5)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Location = New System.Drawing.Point(469, 9)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(147, 154)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "فاکتور معمولی"
        '
        'TxtGUA4
        '
        Me.TxtGUA4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtGUA4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtGUA4.Location = New System.Drawing.Point(19, 105)
        Me.TxtGUA4.Name = "TxtGUA4"
        Me.TxtGUA4.Size = New System.Drawing.Size(31, 21)
        Me.TxtGUA4.TabIndex = 2
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(64, 109)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 13)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "فاصله از بالا:"
        '
        'TxtGLA4
        '
        Me.TxtGLA4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtGLA4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtGLA4.Location = New System.Drawing.Point(19, 128)
        Me.TxtGLA4.Name = "TxtGLA4"
        Me.TxtGLA4.Size = New System.Drawing.Size(31, 21)
        Me.TxtGLA4.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(60, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(68, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "فاصله از چپ:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(108, 86)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "A4"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(108, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "A5"
        '
        'TxtGUA5
        '
        Me.TxtGUA5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtGUA5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtGUA5.Location = New System.Drawing.Point(19, 36)
        Me.TxtGUA5.Name = "TxtGUA5"
        Me.TxtGUA5.Size = New System.Drawing.Size(31, 21)
        Me.TxtGUA5.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(64, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "فاصله از بالا:"
        '
        'TxtGLA5
        '
        Me.TxtGLA5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtGLA5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtGLA5.Location = New System.Drawing.Point(19, 59)
        Me.TxtGLA5.Name = "TxtGLA5"
        Me.TxtGLA5.Size = New System.Drawing.Size(31, 21)
        Me.TxtGLA5.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(60, 63)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "فاصله از چپ:"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label50)
        Me.TabPage5.Controls.Add(Me.Label51)
        Me.TabPage5.Controls.Add(Me.PictureBox5)
        Me.TabPage5.Controls.Add(Me.PictureBox4)
        Me.TabPage5.Controls.Add(Me.PictureBox3)
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(635, 257)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "فاصله‌های لیست‌ها"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(14, 228)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(607, 33)
        Me.Label50.TabIndex = 53
        Me.Label50.Text = "چنانچه فاصله‌ی خروجی چاپ شده لیست‌هایتان تنظیم نیست می‌توانید از این قسمت با کم و " & _
            "زیاد کردن فاصله‌ها لیست را درست در وسط کاغذ تنظیم کنید."
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(562, 211)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(59, 13)
        Me.Label51.TabIndex = 52
        Me.Label51.Text = "راهنمایی:"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(24, 132)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(126, 79)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 24
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(484, 132)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(126, 79)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 23
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(254, 132)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(126, 79)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 22
        Me.PictureBox3.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.TxtCLU)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.TxtCLL)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Location = New System.Drawing.Point(14, 45)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(147, 81)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "لیست خریداران"
        '
        'TxtCLU
        '
        Me.TxtCLU.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtCLU.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtCLU.Location = New System.Drawing.Point(19, 16)
        Me.TxtCLU.Name = "TxtCLU"
        Me.TxtCLU.Size = New System.Drawing.Size(31, 21)
        Me.TxtCLU.TabIndex = 0
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(64, 20)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(64, 13)
        Me.Label44.TabIndex = 9
        Me.Label44.Text = "فاصله از بالا:"
        '
        'TxtCLL
        '
        Me.TxtCLL.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtCLL.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtCLL.Location = New System.Drawing.Point(19, 44)
        Me.TxtCLL.Name = "TxtCLL"
        Me.TxtCLL.Size = New System.Drawing.Size(31, 21)
        Me.TxtCLL.TabIndex = 1
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(60, 48)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(68, 13)
        Me.Label45.TabIndex = 11
        Me.Label45.Text = "فاصله از چپ:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TxtSLU)
        Me.GroupBox5.Controls.Add(Me.Label42)
        Me.GroupBox5.Controls.Add(Me.TxtSLL)
        Me.GroupBox5.Controls.Add(Me.Label43)
        Me.GroupBox5.Location = New System.Drawing.Point(244, 45)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(147, 81)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "لیست کالاها"
        '
        'TxtSLU
        '
        Me.TxtSLU.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtSLU.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtSLU.Location = New System.Drawing.Point(19, 16)
        Me.TxtSLU.Name = "TxtSLU"
        Me.TxtSLU.Size = New System.Drawing.Size(31, 21)
        Me.TxtSLU.TabIndex = 0
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(64, 20)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(64, 13)
        Me.Label42.TabIndex = 9
        Me.Label42.Text = "فاصله از بالا:"
        '
        'TxtSLL
        '
        Me.TxtSLL.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtSLL.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtSLL.Location = New System.Drawing.Point(19, 44)
        Me.TxtSLL.Name = "TxtSLL"
        Me.TxtSLL.Size = New System.Drawing.Size(31, 21)
        Me.TxtSLL.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(60, 48)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(68, 13)
        Me.Label43.TabIndex = 11
        Me.Label43.Text = "فاصله از چپ:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtFLU)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.TxtFLL)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Location = New System.Drawing.Point(474, 45)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(147, 81)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "لیست فاکتورها"
        '
        'TxtFLU
        '
        Me.TxtFLU.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtFLU.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtFLU.Location = New System.Drawing.Point(19, 16)
        Me.TxtFLU.Name = "TxtFLU"
        Me.TxtFLU.Size = New System.Drawing.Size(31, 21)
        Me.TxtFLU.TabIndex = 0
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(64, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 13)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "فاصله از بالا:"
        '
        'TxtFLL
        '
        Me.TxtFLL.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtFLL.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtFLL.Location = New System.Drawing.Point(19, 44)
        Me.TxtFLL.Name = "TxtFLL"
        Me.TxtFLL.Size = New System.Drawing.Size(31, 21)
        Me.TxtFLL.TabIndex = 1
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(60, 48)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(68, 13)
        Me.Label38.TabIndex = 11
        Me.Label38.Text = "فاصله از چپ:"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.BtnDelFAdvertise)
        Me.TabPage6.Controls.Add(Me.BtnDelCFAdvertise)
        Me.TabPage6.Controls.Add(Me.BtnDelGFAdvertise)
        Me.TabPage6.Controls.Add(Me.Label62)
        Me.TabPage6.Controls.Add(Me.Label61)
        Me.TabPage6.Controls.Add(Me.Label59)
        Me.TabPage6.Controls.Add(Me.LblFAdvertise)
        Me.TabPage6.Controls.Add(Me.LblCFAdvertise)
        Me.TabPage6.Controls.Add(Me.LblGFAdvertise)
        Me.TabPage6.Controls.Add(Me.Label48)
        Me.TabPage6.Controls.Add(Me.Label49)
        Me.TabPage6.Controls.Add(Me.PicFAdvertise)
        Me.TabPage6.Controls.Add(Me.BtnFAdvertise)
        Me.TabPage6.Controls.Add(Me.Label47)
        Me.TabPage6.Controls.Add(Me.PicCFAdvertise)
        Me.TabPage6.Controls.Add(Me.BtnCFAdvertise)
        Me.TabPage6.Controls.Add(Me.Label46)
        Me.TabPage6.Controls.Add(Me.PicGFAdvertise)
        Me.TabPage6.Controls.Add(Me.BtnGFAdvertise)
        Me.TabPage6.Controls.Add(Me.Label25)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(635, 257)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "پیشنهاد فروش در فاکتور"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'BtnDelFAdvertise
        '
        Me.BtnDelFAdvertise.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelFAdvertise.Location = New System.Drawing.Point(10, 187)
        Me.BtnDelFAdvertise.Name = "BtnDelFAdvertise"
        Me.BtnDelFAdvertise.Size = New System.Drawing.Size(72, 22)
        Me.BtnDelFAdvertise.TabIndex = 89
        Me.BtnDelFAdvertise.Text = "حذف تصویر"
        Me.BtnDelFAdvertise.UseVisualStyleBackColor = True
        '
        'BtnDelCFAdvertise
        '
        Me.BtnDelCFAdvertise.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelCFAdvertise.Location = New System.Drawing.Point(10, 122)
        Me.BtnDelCFAdvertise.Name = "BtnDelCFAdvertise"
        Me.BtnDelCFAdvertise.Size = New System.Drawing.Size(72, 22)
        Me.BtnDelCFAdvertise.TabIndex = 88
        Me.BtnDelCFAdvertise.Text = "حذف تصویر"
        Me.BtnDelCFAdvertise.UseVisualStyleBackColor = True
        '
        'BtnDelGFAdvertise
        '
        Me.BtnDelGFAdvertise.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDelGFAdvertise.Location = New System.Drawing.Point(10, 32)
        Me.BtnDelGFAdvertise.Name = "BtnDelGFAdvertise"
        Me.BtnDelGFAdvertise.Size = New System.Drawing.Size(72, 22)
        Me.BtnDelGFAdvertise.TabIndex = 87
        Me.BtnDelGFAdvertise.Text = "حذف تصویر"
        Me.BtnDelGFAdvertise.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(346, 177)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(123, 42)
        Me.Label62.TabIndex = 86
        Me.Label62.Text = "ابعاد پیشنهادی:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5 سانتیمتر عرض" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2.5 سانتیمتر" & _
            " ارتفاع"
        '
        'Label61
        '
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(504, 41)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(123, 42)
        Me.Label61.TabIndex = 85
        Me.Label61.Text = "ابعاد پیشنهادی:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "21 سانتیمتر عرض" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & _
            " سانتیمتر ارتفاع"
        '
        'Label59
        '
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(504, 112)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(123, 42)
        Me.Label59.TabIndex = 84
        Me.Label59.Text = "ابعاد پیشنهادی:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "30 سانتیمتر عرض" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3 " & _
            "سانتیمتر ارتفاع"
        '
        'LblFAdvertise
        '
        Me.LblFAdvertise.AutoSize = True
        Me.LblFAdvertise.Location = New System.Drawing.Point(66, 201)
        Me.LblFAdvertise.Name = "LblFAdvertise"
        Me.LblFAdvertise.Size = New System.Drawing.Size(0, 13)
        Me.LblFAdvertise.TabIndex = 83
        Me.LblFAdvertise.Visible = False
        '
        'LblCFAdvertise
        '
        Me.LblCFAdvertise.AutoSize = True
        Me.LblCFAdvertise.Location = New System.Drawing.Point(66, 129)
        Me.LblCFAdvertise.Name = "LblCFAdvertise"
        Me.LblCFAdvertise.Size = New System.Drawing.Size(0, 13)
        Me.LblCFAdvertise.TabIndex = 82
        Me.LblCFAdvertise.Visible = False
        '
        'LblGFAdvertise
        '
        Me.LblGFAdvertise.AutoSize = True
        Me.LblGFAdvertise.Location = New System.Drawing.Point(66, 45)
        Me.LblGFAdvertise.Name = "LblGFAdvertise"
        Me.LblGFAdvertise.Size = New System.Drawing.Size(0, 13)
        Me.LblGFAdvertise.TabIndex = 81
        Me.LblGFAdvertise.Visible = False
        '
        'Label48
        '
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(51, 228)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(579, 33)
        Me.Label48.TabIndex = 51
        Me.Label48.Text = "با تعریف تصویر در این فرم می‌توانید پیشنهادات فروش را در تصاویر معرفی کنید تا در " & _
            "فاکتورهایتان درج شوند." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "دقت کنید تصاویر با دقت 300 پیکسل در اینچ طراحی شوند تا هنگام چاپ" & _
            " دچار افت کیفیت نگردند."
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(571, 211)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(59, 13)
        Me.Label49.TabIndex = 50
        Me.Label49.Text = "راهنمایی:"
        '
        'PicFAdvertise
        '
        Me.PicFAdvertise.Location = New System.Drawing.Point(88, 164)
        Me.PicFAdvertise.Name = "PicFAdvertise"
        Me.PicFAdvertise.Size = New System.Drawing.Size(252, 55)
        Me.PicFAdvertise.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicFAdvertise.TabIndex = 49
        Me.PicFAdvertise.TabStop = False
        '
        'BtnFAdvertise
        '
        Me.BtnFAdvertise.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFAdvertise.Location = New System.Drawing.Point(10, 164)
        Me.BtnFAdvertise.Name = "BtnFAdvertise"
        Me.BtnFAdvertise.Size = New System.Drawing.Size(72, 23)
        Me.BtnFAdvertise.TabIndex = 2
        Me.BtnFAdvertise.Text = "انتخاب تصویر"
        Me.BtnFAdvertise.UseVisualStyleBackColor = True
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(544, 164)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(86, 13)
        Me.Label47.TabIndex = 48
        Me.Label47.Text = "تصویر پایین فیش:"
        '
        'PicCFAdvertise
        '
        Me.PicCFAdvertise.Location = New System.Drawing.Point(88, 98)
        Me.PicCFAdvertise.Name = "PicCFAdvertise"
        Me.PicCFAdvertise.Size = New System.Drawing.Size(410, 55)
        Me.PicCFAdvertise.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicCFAdvertise.TabIndex = 46
        Me.PicCFAdvertise.TabStop = False
        '
        'BtnCFAdvertise
        '
        Me.BtnCFAdvertise.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCFAdvertise.Location = New System.Drawing.Point(10, 98)
        Me.BtnCFAdvertise.Name = "BtnCFAdvertise"
        Me.BtnCFAdvertise.Size = New System.Drawing.Size(72, 23)
        Me.BtnCFAdvertise.TabIndex = 1
        Me.BtnCFAdvertise.Text = "انتخاب تصویر"
        Me.BtnCFAdvertise.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(502, 98)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(128, 13)
        Me.Label46.TabIndex = 45
        Me.Label46.Text = "تصویر پایین فاکتور شرکتی:"
        '
        'PicGFAdvertise
        '
        Me.PicGFAdvertise.Location = New System.Drawing.Point(88, 8)
        Me.PicGFAdvertise.Name = "PicGFAdvertise"
        Me.PicGFAdvertise.Size = New System.Drawing.Size(410, 75)
        Me.PicGFAdvertise.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicGFAdvertise.TabIndex = 43
        Me.PicGFAdvertise.TabStop = False
        '
        'BtnGFAdvertise
        '
        Me.BtnGFAdvertise.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnGFAdvertise.Location = New System.Drawing.Point(10, 8)
        Me.BtnGFAdvertise.Name = "BtnGFAdvertise"
        Me.BtnGFAdvertise.Size = New System.Drawing.Size(72, 23)
        Me.BtnGFAdvertise.TabIndex = 0
        Me.BtnGFAdvertise.Text = "انتخاب تصویر"
        Me.BtnGFAdvertise.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(500, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(130, 13)
        Me.Label25.TabIndex = 42
        Me.Label25.Text = "تصویر پایین فاکتور معمولی:"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(44, 35)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label63.Size = New System.Drawing.Size(132, 24)
        Me.Label63.TabIndex = 44
        Me.Label63.Text = "تنظیمات نرم افزار"
        '
        'FrmPrices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(664, 435)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmPrices"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "تنظیمات نرم افزار"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.PicFAdvertise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCFAdvertise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicGFAdvertise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
