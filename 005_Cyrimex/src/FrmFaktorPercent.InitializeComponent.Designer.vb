Partial Class FrmFaktorPercent
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFaktorPercent))
        Me.LblWriter = New System.Windows.Forms.Label
        Me.Txtoffval = New System.Windows.Forms.TextBox
        Me.txtoff = New System.Windows.Forms.TextBox
        Me.TxtSumVal = New System.Windows.Forms.TextBox
        Me.TxtSum = New System.Windows.Forms.TextBox
        Me.TxtPayVal = New System.Windows.Forms.TextBox
        Me.TxtPay = New System.Windows.Forms.TextBox
        Me.txtModVal = New System.Windows.Forms.TextBox
        Me.TxtMod = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.LblID = New System.Windows.Forms.Label
        Me.TxtDate = New System.Windows.Forms.TextBox
        Me.LblForms = New System.Windows.Forms.Label
        Me.LblNewBill = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.LblPubtitle = New System.Windows.Forms.Label
        Me.LblPubAddress = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Tram = New System.Windows.Forms.CheckBox
        Me.TxtHeader = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Button10 = New System.Windows.Forms.Button
        Me.TxtComments = New System.Windows.Forms.TextBox
        Me.Comments = New System.Windows.Forms.GroupBox
        Me.GrpLoad = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.GRPPrint = New System.Windows.Forms.GroupBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.comboInstalledPrinters = New System.Windows.Forms.ComboBox
        Me.ChkSeparateLine = New System.Windows.Forms.CheckBox
        Me.ChkColorNo = New System.Windows.Forms.CheckBox
        Me.ChkDetEN = New System.Windows.Forms.CheckBox
        Me.ChkEN = New System.Windows.Forms.CheckBox
        Me.BtnImageExport = New System.Windows.Forms.Button
        Me.ChkBno = New System.Windows.Forms.CheckBox
        Me.ChkTime = New System.Windows.Forms.CheckBox
        Me.ChkDate = New System.Windows.Forms.CheckBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.ChkCodeColumn = New System.Windows.Forms.CheckBox
        Me.RBGF = New System.Windows.Forms.RadioButton
        Me.RBF = New System.Windows.Forms.RadioButton
        Me.RBCF = New System.Windows.Forms.RadioButton
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblpagecount = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TxtTo = New System.Windows.Forms.TextBox
        Me.TxtFrom = New System.Windows.Forms.TextBox
        Me.RBRange = New System.Windows.Forms.RadioButton
        Me.RBCurrent = New System.Windows.Forms.RadioButton
        Me.RBAll = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.RBA5 = New System.Windows.Forms.RadioButton
        Me.RBA4 = New System.Windows.Forms.RadioButton
        Me.BtnPreview = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnPre = New System.Windows.Forms.Button
        Me.BtnNext = New System.Windows.Forms.Button
        Me.LblAddress = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LblTel = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BtnInVisible = New System.Windows.Forms.Button
        Me.BtnVisible = New System.Windows.Forms.Button
        Me.TxtOwner = New System.Windows.Forms.TextBox
        Me.TxtTel = New System.Windows.Forms.TextBox
        Me.TxtAddress = New System.Windows.Forms.TextBox
        Me.TxtDate2 = New System.Windows.Forms.TextBox
        Me.LblCuSignature = New System.Windows.Forms.Label
        Me.LblSeSignature = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TxtSum12 = New System.Windows.Forms.TextBox
        Me.LblSumCup = New System.Windows.Forms.Label
        Me.LblMeasure = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TxtInd12 = New System.Windows.Forms.TextBox
        Me.TxtInd11 = New System.Windows.Forms.TextBox
        Me.TxtInd10 = New System.Windows.Forms.TextBox
        Me.TxtInd9 = New System.Windows.Forms.TextBox
        Me.TxtInd8 = New System.Windows.Forms.TextBox
        Me.TxtInd7 = New System.Windows.Forms.TextBox
        Me.TxtInd6 = New System.Windows.Forms.TextBox
        Me.TxtInd5 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TxtInd4 = New System.Windows.Forms.TextBox
        Me.TxtInd3 = New System.Windows.Forms.TextBox
        Me.TxtInd2 = New System.Windows.Forms.TextBox
        Me.TxtInd1 = New System.Windows.Forms.TextBox
        Me.TxtPri12 = New System.Windows.Forms.TextBox
        Me.TxtQua12 = New System.Windows.Forms.TextBox
        Me.TxtDet12 = New System.Windows.Forms.TextBox
        Me.TxtSum11 = New System.Windows.Forms.TextBox
        Me.TxtPri11 = New System.Windows.Forms.TextBox
        Me.TxtQua11 = New System.Windows.Forms.TextBox
        Me.TxtDEt11 = New System.Windows.Forms.TextBox
        Me.TxtSum10 = New System.Windows.Forms.TextBox
        Me.TxtPri10 = New System.Windows.Forms.TextBox
        Me.TxtQua10 = New System.Windows.Forms.TextBox
        Me.TxtDet10 = New System.Windows.Forms.TextBox
        Me.TxtSum9 = New System.Windows.Forms.TextBox
        Me.TxtPri9 = New System.Windows.Forms.TextBox
        Me.TxtQua9 = New System.Windows.Forms.TextBox
        Me.TxtDet9 = New System.Windows.Forms.TextBox
        Me.TxtSum8 = New System.Windows.Forms.TextBox
        Me.TxtPri8 = New System.Windows.Forms.TextBox
        Me.TxtQua8 = New System.Windows.Forms.TextBox
        Me.TxtDet8 = New System.Windows.Forms.TextBox
        Me.TxtSum7 = New System.Windows.Forms.TextBox
        Me.TxtPri7 = New System.Windows.Forms.TextBox
        Me.TxtQua7 = New System.Windows.Forms.TextBox
        Me.TxtDet7 = New System.Windows.Forms.TextBox
        Me.TxtSum6 = New System.Windows.Forms.TextBox
        Me.TxtPri6 = New System.Windows.Forms.TextBox
        Me.TxtQua6 = New System.Windows.Forms.TextBox
        Me.TxtDet6 = New System.Windows.Forms.TextBox
        Me.TxtSum5 = New System.Windows.Forms.TextBox
        Me.TxtPri5 = New System.Windows.Forms.TextBox
        Me.TxtQua5 = New System.Windows.Forms.TextBox
        Me.TxtDet5 = New System.Windows.Forms.TextBox
        Me.TxtSum4 = New System.Windows.Forms.TextBox
        Me.TxtPri4 = New System.Windows.Forms.TextBox
        Me.TxtQua4 = New System.Windows.Forms.TextBox
        Me.TxtDet4 = New System.Windows.Forms.TextBox
        Me.TxtSum3 = New System.Windows.Forms.TextBox
        Me.TxtPri3 = New System.Windows.Forms.TextBox
        Me.TxtQua3 = New System.Windows.Forms.TextBox
        Me.TxtDet3 = New System.Windows.Forms.TextBox
        Me.TxtSum2 = New System.Windows.Forms.TextBox
        Me.TxtPri2 = New System.Windows.Forms.TextBox
        Me.TxtQua2 = New System.Windows.Forms.TextBox
        Me.TxtDet2 = New System.Windows.Forms.TextBox
        Me.TxtSum1 = New System.Windows.Forms.TextBox
        Me.TxtQua1 = New System.Windows.Forms.TextBox
        Me.TxtDet1 = New System.Windows.Forms.TextBox
        Me.TxtPri1 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.DGV = New System.Windows.Forms.DataGridView
        Me.TxtSumAllVal = New System.Windows.Forms.TextBox
        Me.TxtSumAll = New System.Windows.Forms.TextBox
        Me.ChkTax = New System.Windows.Forms.CheckBox
        Me.TxtTax = New System.Windows.Forms.TextBox
        Me.TxtTaxVal = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtdet = New System.Windows.Forms.TextBox
        Me.txtunit = New System.Windows.Forms.TextBox
        Me.txtqua = New System.Windows.Forms.TextBox
        Me.txtpri = New System.Windows.Forms.TextBox
        Me.txtnsum = New System.Windows.Forms.TextBox
        Me.lblrecno = New System.Windows.Forms.Label
        Me.txtml = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GrpCustomerComments = New System.Windows.Forms.GroupBox
        Me.btnBackCustomerComments = New System.Windows.Forms.Button
        Me.TxtCustomerComments = New System.Windows.Forms.TextBox
        Me.RbOther = New System.Windows.Forms.RadioButton
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TxtCod = New System.Windows.Forms.TextBox
        Me.TxtOffPer = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.LblBuyPrice = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.PnlDetToolTip = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.LblStrPrice = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.lbloffval = New System.Windows.Forms.Label
        Me.lblTax1val = New System.Windows.Forms.Label
        Me.ChkTax1 = New System.Windows.Forms.CheckBox
        Me.TxtTTax = New System.Windows.Forms.TextBox
        Me.TxtTOff = New System.Windows.Forms.TextBox
        Me.TxtTax1 = New System.Windows.Forms.TextBox
        Me.TxtOff1 = New System.Windows.Forms.TextBox
        Me.RbNCash = New System.Windows.Forms.RadioButton
        Me.TxtTSum = New System.Windows.Forms.TextBox
        Me.RbCash = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.TxtTPri = New System.Windows.Forms.TextBox
        Me.TxtTQty = New System.Windows.Forms.TextBox
        Me.TxtTUni = New System.Windows.Forms.TextBox
        Me.TxtTDet = New System.Windows.Forms.TextBox
        Me.PnlTaxTooltip = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Marquee = New System.Windows.Forms.PictureBox
        Me.MarqueeCheck = New System.Windows.Forms.PictureBox
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.بالاToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.پایینToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Txtf = New System.Windows.Forms.TextBox
        Me.TxtBDate = New System.Windows.Forms.MaskedTextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.TxtTime = New System.Windows.Forms.MaskedTextBox
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PDC = New System.Drawing.Printing.PrintDocument
        Me.PDF = New System.Drawing.Printing.PrintDocument
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.LblRegNo = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.TxtCity = New System.Windows.Forms.TextBox
        Me.TxtState = New System.Windows.Forms.TextBox
        Me.TxtPcode = New System.Windows.Forms.TextBox
        Me.TxtANo = New System.Windows.Forms.TextBox
        Me.TxtRegNo = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.PDA5 = New System.Drawing.Printing.PrintDocument
        Me.PDA4 = New System.Drawing.Printing.PrintDocument
        Me.PDGA4 = New System.Drawing.Printing.PrintDocument
        Me.PDGA5 = New System.Drawing.Printing.PrintDocument
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        Me.Label16 = New System.Windows.Forms.Label
        Me.TxtCellPhone = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.TxtSubScribeNo = New System.Windows.Forms.TextBox
        Me.LblPreFactor = New System.Windows.Forms.Label
        Me.TxtRegNo2 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.BtnConvertToFactor = New System.Windows.Forms.Button
        Me.lblCustomerComments = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.PDCCode = New System.Drawing.Printing.PrintDocument
        Me.Comments.SuspendLayout()
        Me.GrpLoad.SuspendLayout()
        Me.GRPPrint.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.GrpCustomerComments.SuspendLayout()
        Me.PnlDetToolTip.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.PnlTaxTooltip.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.Marquee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MarqueeCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblWriter
        '
        Me.LblWriter.BackColor = System.Drawing.Color.Transparent
        Me.LblWriter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWriter.ForeColor = System.Drawing.Color.White
        Me.LblWriter.Location = New System.Drawing.Point(533, 89)
        Me.LblWriter.Name = "LblWriter"
        Me.LblWriter.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblWriter.Size = New System.Drawing.Size(62, 15)
        Me.LblWriter.TabIndex = 13
        Me.LblWriter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txtoffval
        '
        Me.Txtoffval.BackColor = System.Drawing.Color.White
        Me.Txtoffval.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtoffval.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txtoffval.ForeColor = System.Drawing.Color.Black
        Me.Txtoffval.Location = New System.Drawing.Point(-1, 332)
        Me.Txtoffval.Multiline = True
        Me.Txtoffval.Name = "Txtoffval"
        Me.Txtoffval.ReadOnly = True
        Me.Txtoffval.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txtoffval.Size = New System.Drawing.Size(153, 22)
        Me.Txtoffval.TabIndex = 19
        '
        'txtoff
        '
        Me.txtoff.BackColor = System.Drawing.Color.White
        Me.txtoff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtoff.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtoff.ForeColor = System.Drawing.Color.Black
        Me.txtoff.Location = New System.Drawing.Point(152, 332)
        Me.txtoff.Multiline = True
        Me.txtoff.Name = "txtoff"
        Me.txtoff.ReadOnly = True
        Me.txtoff.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtoff.Size = New System.Drawing.Size(146, 22)
        Me.txtoff.TabIndex = 115
        Me.txtoff.TabStop = False
        Me.txtoff.Text = "تخفيف"
        '
        'TxtSumVal
        '
        Me.TxtSumVal.BackColor = System.Drawing.Color.White
        Me.TxtSumVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSumVal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSumVal.ForeColor = System.Drawing.Color.Black
        Me.TxtSumVal.Location = New System.Drawing.Point(-1, 312)
        Me.TxtSumVal.Multiline = True
        Me.TxtSumVal.Name = "TxtSumVal"
        Me.TxtSumVal.ReadOnly = True
        Me.TxtSumVal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSumVal.Size = New System.Drawing.Size(153, 21)
        Me.TxtSumVal.TabIndex = 18
        Me.TxtSumVal.TabStop = False
        '
        'TxtSum
        '
        Me.TxtSum.BackColor = System.Drawing.Color.White
        Me.TxtSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSum.ForeColor = System.Drawing.Color.Black
        Me.TxtSum.Location = New System.Drawing.Point(152, 312)
        Me.TxtSum.Multiline = True
        Me.TxtSum.Name = "TxtSum"
        Me.TxtSum.ReadOnly = True
        Me.TxtSum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum.Size = New System.Drawing.Size(146, 21)
        Me.TxtSum.TabIndex = 117
        Me.TxtSum.TabStop = False
        Me.TxtSum.Text = "جمع کل به"
        '
        'TxtPayVal
        '
        Me.TxtPayVal.BackColor = System.Drawing.Color.SeaShell
        Me.TxtPayVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPayVal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPayVal.ForeColor = System.Drawing.Color.Black
        Me.TxtPayVal.Location = New System.Drawing.Point(-1, 393)
        Me.TxtPayVal.Multiline = True
        Me.TxtPayVal.Name = "TxtPayVal"
        Me.TxtPayVal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPayVal.Size = New System.Drawing.Size(153, 22)
        Me.TxtPayVal.TabIndex = 22
        '
        'TxtPay
        '
        Me.TxtPay.BackColor = System.Drawing.Color.SeaShell
        Me.TxtPay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPay.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPay.ForeColor = System.Drawing.Color.Black
        Me.TxtPay.Location = New System.Drawing.Point(152, 393)
        Me.TxtPay.Multiline = True
        Me.TxtPay.Name = "TxtPay"
        Me.TxtPay.ReadOnly = True
        Me.TxtPay.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPay.Size = New System.Drawing.Size(146, 22)
        Me.TxtPay.TabIndex = 119
        Me.TxtPay.TabStop = False
        Me.TxtPay.Text = "پيش پرداخت"
        '
        'txtModVal
        '
        Me.txtModVal.BackColor = System.Drawing.Color.White
        Me.txtModVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtModVal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtModVal.ForeColor = System.Drawing.Color.Black
        Me.txtModVal.Location = New System.Drawing.Point(-1, 414)
        Me.txtModVal.Multiline = True
        Me.txtModVal.Name = "txtModVal"
        Me.txtModVal.ReadOnly = True
        Me.txtModVal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtModVal.Size = New System.Drawing.Size(153, 21)
        Me.txtModVal.TabIndex = 21
        Me.txtModVal.TabStop = False
        '
        'TxtMod
        '
        Me.TxtMod.BackColor = System.Drawing.Color.White
        Me.TxtMod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMod.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMod.ForeColor = System.Drawing.Color.Black
        Me.TxtMod.Location = New System.Drawing.Point(152, 414)
        Me.TxtMod.Multiline = True
        Me.TxtMod.Name = "TxtMod"
        Me.TxtMod.ReadOnly = True
        Me.TxtMod.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtMod.Size = New System.Drawing.Size(146, 21)
        Me.TxtMod.TabIndex = 121
        Me.TxtMod.TabStop = False
        Me.TxtMod.Text = "قابل پرداخت به"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button1.Location = New System.Drawing.Point(424, 613)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 23)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "ثبت فاکتور"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(117, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label23.Size = New System.Drawing.Size(41, 13)
        Me.Label23.TabIndex = 124
        Me.Label23.Text = "شماره:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(126, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label34.Size = New System.Drawing.Size(32, 13)
        Me.Label34.TabIndex = 125
        Me.Label34.Text = "تاریخ:"
        '
        'LblID
        '
        Me.LblID.BackColor = System.Drawing.Color.Transparent
        Me.LblID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblID.ForeColor = System.Drawing.Color.Black
        Me.LblID.Location = New System.Drawing.Point(69, 9)
        Me.LblID.Name = "LblID"
        Me.LblID.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblID.Size = New System.Drawing.Size(43, 15)
        Me.LblID.TabIndex = 126
        Me.LblID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtDate
        '
        Me.TxtDate.Location = New System.Drawing.Point(439, -25)
        Me.TxtDate.Name = "TxtDate"
        Me.TxtDate.Size = New System.Drawing.Size(80, 21)
        Me.TxtDate.TabIndex = 127
        Me.TxtDate.Visible = False
        '
        'LblForms
        '
        Me.LblForms.BackColor = System.Drawing.Color.White
        Me.LblForms.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblForms.Location = New System.Drawing.Point(53, 117)
        Me.LblForms.Name = "LblForms"
        Me.LblForms.Size = New System.Drawing.Size(36, 11)
        Me.LblForms.TabIndex = 10
        Me.LblForms.Visible = False
        '
        'LblNewBill
        '
        Me.LblNewBill.AutoSize = True
        Me.LblNewBill.Location = New System.Drawing.Point(490, 670)
        Me.LblNewBill.Name = "LblNewBill"
        Me.LblNewBill.Size = New System.Drawing.Size(0, 13)
        Me.LblNewBill.TabIndex = 129
        Me.LblNewBill.Visible = False
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button2.Location = New System.Drawing.Point(238, 613)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 23)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "بازگشت"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button3.Location = New System.Drawing.Point(517, 613)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 23)
        Me.Button3.TabIndex = 13
        Me.Button3.Text = "چاپ فاکتور"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'LblPubtitle
        '
        Me.LblPubtitle.AutoSize = True
        Me.LblPubtitle.Location = New System.Drawing.Point(122, 636)
        Me.LblPubtitle.Name = "LblPubtitle"
        Me.LblPubtitle.Size = New System.Drawing.Size(0, 13)
        Me.LblPubtitle.TabIndex = 133
        Me.LblPubtitle.Visible = False
        '
        'LblPubAddress
        '
        Me.LblPubAddress.AutoSize = True
        Me.LblPubAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblPubAddress.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblPubAddress.Location = New System.Drawing.Point(96, 622)
        Me.LblPubAddress.Name = "LblPubAddress"
        Me.LblPubAddress.Size = New System.Drawing.Size(2, 15)
        Me.LblPubAddress.TabIndex = 134
        Me.LblPubAddress.Visible = False
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button4.Location = New System.Drawing.Point(331, 613)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(88, 23)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "حذف فاکتور"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Tram
        '
        Me.Tram.AutoSize = True
        Me.Tram.BackColor = System.Drawing.Color.White
        Me.Tram.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tram.ForeColor = System.Drawing.Color.Black
        Me.Tram.Location = New System.Drawing.Point(115, 19)
        Me.Tram.Name = "Tram"
        Me.Tram.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Tram.Size = New System.Drawing.Size(73, 17)
        Me.Tram.TabIndex = 0
        Me.Tram.Text = "ترام فاکتور"
        Me.Tram.UseVisualStyleBackColor = False
        '
        'TxtHeader
        '
        Me.TxtHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtHeader.Location = New System.Drawing.Point(285, 16)
        Me.TxtHeader.MaxLength = 40
        Me.TxtHeader.Name = "TxtHeader"
        Me.TxtHeader.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtHeader.Size = New System.Drawing.Size(199, 23)
        Me.TxtHeader.TabIndex = 19
        Me.TxtHeader.Text = "فاکتور فروش"
        Me.TxtHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.White
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label40.Location = New System.Drawing.Point(736, 338)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label40.Size = New System.Drawing.Size(55, 15)
        Me.Label40.TabIndex = 28
        Me.Label40.Text = "توضیحات:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button10
        '
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(238, 68)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(95, 21)
        Me.Button10.TabIndex = 21
        Me.Button10.Text = "بازگشت"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'TxtComments
        '
        Me.TxtComments.AcceptsReturn = True
        Me.TxtComments.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComments.Location = New System.Drawing.Point(312, 354)
        Me.TxtComments.MaxLength = 5000
        Me.TxtComments.Multiline = True
        Me.TxtComments.Name = "TxtComments"
        Me.TxtComments.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtComments.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TxtComments.Size = New System.Drawing.Size(482, 78)
        Me.TxtComments.TabIndex = 17
        '
        'Comments
        '
        Me.Comments.BackColor = System.Drawing.Color.White
        Me.Comments.Controls.Add(Me.GrpLoad)
        Me.Comments.Controls.Add(Me.Button10)
        Me.Comments.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comments.ForeColor = System.Drawing.Color.Black
        Me.Comments.Location = New System.Drawing.Point(180, 329)
        Me.Comments.Name = "Comments"
        Me.Comments.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Comments.Size = New System.Drawing.Size(565, 97)
        Me.Comments.TabIndex = 154
        Me.Comments.TabStop = False
        Me.Comments.Text = "توضیحات"
        Me.Comments.Visible = False
        '
        'GrpLoad
        '
        Me.GrpLoad.BackColor = System.Drawing.Color.White
        Me.GrpLoad.Controls.Add(Me.Label3)
        Me.GrpLoad.Controls.Add(Me.ProgressBar1)
        Me.GrpLoad.Location = New System.Drawing.Point(9, 95)
        Me.GrpLoad.Name = "GrpLoad"
        Me.GrpLoad.Size = New System.Drawing.Size(309, 58)
        Me.GrpLoad.TabIndex = 239
        Me.GrpLoad.TabStop = False
        Me.GrpLoad.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(46, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(218, 15)
        Me.Label3.TabIndex = 240
        Me.Label3.Text = "در حال بارگذاری فاکتور..."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 15)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(290, 19)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 239
        '
        'GRPPrint
        '
        Me.GRPPrint.BackColor = System.Drawing.Color.White
        Me.GRPPrint.Controls.Add(Me.Button11)
        Me.GRPPrint.Controls.Add(Me.comboInstalledPrinters)
        Me.GRPPrint.Controls.Add(Me.ChkSeparateLine)
        Me.GRPPrint.Controls.Add(Me.ChkColorNo)
        Me.GRPPrint.Controls.Add(Me.ChkDetEN)
        Me.GRPPrint.Controls.Add(Me.ChkEN)
        Me.GRPPrint.Controls.Add(Me.BtnImageExport)
        Me.GRPPrint.Controls.Add(Me.ChkBno)
        Me.GRPPrint.Controls.Add(Me.ChkTime)
        Me.GRPPrint.Controls.Add(Me.ChkDate)
        Me.GRPPrint.Controls.Add(Me.Panel5)
        Me.GRPPrint.Controls.Add(Me.Label9)
        Me.GRPPrint.Controls.Add(Me.lblpagecount)
        Me.GRPPrint.Controls.Add(Me.Label8)
        Me.GRPPrint.Controls.Add(Me.Panel1)
        Me.GRPPrint.Controls.Add(Me.Button6)
        Me.GRPPrint.Controls.Add(Me.Button5)
        Me.GRPPrint.Controls.Add(Me.RBA5)
        Me.GRPPrint.Controls.Add(Me.RBA4)
        Me.GRPPrint.Controls.Add(Me.Tram)
        Me.GRPPrint.Controls.Add(Me.BtnPreview)
        Me.GRPPrint.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GRPPrint.ForeColor = System.Drawing.Color.Black
        Me.GRPPrint.Location = New System.Drawing.Point(294, 16)
        Me.GRPPrint.Name = "GRPPrint"
        Me.GRPPrint.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GRPPrint.Size = New System.Drawing.Size(210, 374)
        Me.GRPPrint.TabIndex = 13
        Me.GRPPrint.TabStop = False
        Me.GRPPrint.Text = "تنظیمات چاپ فاکتور"
        Me.GRPPrint.Visible = False
        '
        'Button11
        '
        Me.Button11.ForeColor = System.Drawing.Color.Black
        Me.Button11.Location = New System.Drawing.Point(19, 343)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(85, 23)
        Me.Button11.TabIndex = 15
        Me.Button11.Text = "خروجیPDF"
        Me.Button11.UseVisualStyleBackColor = True
        Me.Button11.Visible = False
        '
        'comboInstalledPrinters
        '
        Me.comboInstalledPrinters.FormattingEnabled = True
        Me.comboInstalledPrinters.Location = New System.Drawing.Point(7, 130)
        Me.comboInstalledPrinters.Name = "comboInstalledPrinters"
        Me.comboInstalledPrinters.Size = New System.Drawing.Size(160, 21)
        Me.comboInstalledPrinters.TabIndex = 19
        Me.comboInstalledPrinters.Visible = False
        '
        'ChkSeparateLine
        '
        Me.ChkSeparateLine.AutoSize = True
        Me.ChkSeparateLine.BackColor = System.Drawing.Color.White
        Me.ChkSeparateLine.Checked = True
        Me.ChkSeparateLine.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSeparateLine.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSeparateLine.ForeColor = System.Drawing.Color.Black
        Me.ChkSeparateLine.Location = New System.Drawing.Point(27, 79)
        Me.ChkSeparateLine.Name = "ChkSeparateLine"
        Me.ChkSeparateLine.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkSeparateLine.Size = New System.Drawing.Size(161, 17)
        Me.ChkSeparateLine.TabIndex = 5
        Me.ChkSeparateLine.Text = "خط‌های جدا کننده ستون جمع"
        Me.ChkSeparateLine.UseVisualStyleBackColor = False
        '
        'ChkColorNo
        '
        Me.ChkColorNo.AutoSize = True
        Me.ChkColorNo.BackColor = System.Drawing.Color.White
        Me.ChkColorNo.Checked = True
        Me.ChkColorNo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkColorNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkColorNo.ForeColor = System.Drawing.Color.Black
        Me.ChkColorNo.Location = New System.Drawing.Point(54, 59)
        Me.ChkColorNo.Name = "ChkColorNo"
        Me.ChkColorNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkColorNo.Size = New System.Drawing.Size(134, 17)
        Me.ChkColorNo.TabIndex = 4
        Me.ChkColorNo.Text = "چاپ رنگی شماره فاکتور"
        Me.ChkColorNo.UseVisualStyleBackColor = False
        '
        'ChkDetEN
        '
        Me.ChkDetEN.AutoSize = True
        Me.ChkDetEN.BackColor = System.Drawing.Color.White
        Me.ChkDetEN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDetEN.ForeColor = System.Drawing.Color.Black
        Me.ChkDetEN.Location = New System.Drawing.Point(11, 99)
        Me.ChkDetEN.Name = "ChkDetEN"
        Me.ChkDetEN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkDetEN.Size = New System.Drawing.Size(177, 17)
        Me.ChkDetEN.TabIndex = 6
        Me.ChkDetEN.Text = "چاپ انگلیسی اعداد ستون شرح "
        Me.ChkDetEN.UseVisualStyleBackColor = False
        '
        'ChkEN
        '
        Me.ChkEN.AutoSize = True
        Me.ChkEN.BackColor = System.Drawing.Color.White
        Me.ChkEN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEN.ForeColor = System.Drawing.Color.Black
        Me.ChkEN.Location = New System.Drawing.Point(70, 121)
        Me.ChkEN.Name = "ChkEN"
        Me.ChkEN.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkEN.Size = New System.Drawing.Size(118, 17)
        Me.ChkEN.TabIndex = 7
        Me.ChkEN.Text = "چاپ انگلیسی اعداد"
        Me.ChkEN.UseVisualStyleBackColor = False
        '
        'BtnImageExport
        '
        Me.BtnImageExport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnImageExport.Location = New System.Drawing.Point(19, 317)
        Me.BtnImageExport.Name = "BtnImageExport"
        Me.BtnImageExport.Size = New System.Drawing.Size(85, 23)
        Me.BtnImageExport.TabIndex = 13
        Me.BtnImageExport.Text = "خروجی تصویر"
        Me.BtnImageExport.UseVisualStyleBackColor = True
        '
        'ChkBno
        '
        Me.ChkBno.AutoSize = True
        Me.ChkBno.BackColor = System.Drawing.Color.White
        Me.ChkBno.Checked = True
        Me.ChkBno.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkBno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkBno.ForeColor = System.Drawing.Color.Black
        Me.ChkBno.Location = New System.Drawing.Point(19, 19)
        Me.ChkBno.Name = "ChkBno"
        Me.ChkBno.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkBno.Size = New System.Drawing.Size(85, 17)
        Me.ChkBno.TabIndex = 1
        Me.ChkBno.Text = "شماره فاکتور"
        Me.ChkBno.UseVisualStyleBackColor = False
        '
        'ChkTime
        '
        Me.ChkTime.AutoSize = True
        Me.ChkTime.BackColor = System.Drawing.Color.White
        Me.ChkTime.Checked = True
        Me.ChkTime.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTime.ForeColor = System.Drawing.Color.Black
        Me.ChkTime.Location = New System.Drawing.Point(18, 39)
        Me.ChkTime.Name = "ChkTime"
        Me.ChkTime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkTime.Size = New System.Drawing.Size(86, 17)
        Me.ChkTime.TabIndex = 3
        Me.ChkTime.Text = "ساعت فاکتور"
        Me.ChkTime.UseVisualStyleBackColor = False
        '
        'ChkDate
        '
        Me.ChkDate.AutoSize = True
        Me.ChkDate.BackColor = System.Drawing.Color.White
        Me.ChkDate.Checked = True
        Me.ChkDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDate.ForeColor = System.Drawing.Color.Black
        Me.ChkDate.Location = New System.Drawing.Point(112, 39)
        Me.ChkDate.Name = "ChkDate"
        Me.ChkDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkDate.Size = New System.Drawing.Size(76, 17)
        Me.ChkDate.TabIndex = 2
        Me.ChkDate.Text = "تاریخ فاکتور"
        Me.ChkDate.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ChkCodeColumn)
        Me.Panel5.Controls.Add(Me.RBGF)
        Me.Panel5.Controls.Add(Me.RBF)
        Me.Panel5.Controls.Add(Me.RBCF)
        Me.Panel5.Location = New System.Drawing.Point(0, 139)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(193, 61)
        Me.Panel5.TabIndex = 8
        '
        'ChkCodeColumn
        '
        Me.ChkCodeColumn.AutoSize = True
        Me.ChkCodeColumn.BackColor = System.Drawing.Color.Transparent
        Me.ChkCodeColumn.Checked = True
        Me.ChkCodeColumn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkCodeColumn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCodeColumn.ForeColor = System.Drawing.Color.Black
        Me.ChkCodeColumn.Location = New System.Drawing.Point(0, 23)
        Me.ChkCodeColumn.Name = "ChkCodeColumn"
        Me.ChkCodeColumn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkCodeColumn.Size = New System.Drawing.Size(85, 17)
        Me.ChkCodeColumn.TabIndex = 12
        Me.ChkCodeColumn.Text = "ستون کد کالا"
        Me.ChkCodeColumn.UseVisualStyleBackColor = False
        '
        'RBGF
        '
        Me.RBGF.AutoSize = True
        Me.RBGF.BackColor = System.Drawing.Color.Transparent
        Me.RBGF.ForeColor = System.Drawing.Color.Black
        Me.RBGF.Location = New System.Drawing.Point(107, 3)
        Me.RBGF.Name = "RBGF"
        Me.RBGF.Size = New System.Drawing.Size(79, 17)
        Me.RBGF.TabIndex = 0
        Me.RBGF.TabStop = True
        Me.RBGF.Text = "فاکتور عادی"
        Me.RBGF.UseVisualStyleBackColor = False
        '
        'RBF
        '
        Me.RBF.AutoSize = True
        Me.RBF.BackColor = System.Drawing.Color.Transparent
        Me.RBF.ForeColor = System.Drawing.Color.Black
        Me.RBF.Location = New System.Drawing.Point(138, 41)
        Me.RBF.Name = "RBF"
        Me.RBF.Size = New System.Drawing.Size(48, 17)
        Me.RBF.TabIndex = 2
        Me.RBF.TabStop = True
        Me.RBF.Text = "فیش"
        Me.RBF.UseVisualStyleBackColor = False
        '
        'RBCF
        '
        Me.RBCF.AutoSize = True
        Me.RBCF.BackColor = System.Drawing.Color.Transparent
        Me.RBCF.ForeColor = System.Drawing.Color.Black
        Me.RBCF.Location = New System.Drawing.Point(96, 22)
        Me.RBCF.Name = "RBCF"
        Me.RBCF.Size = New System.Drawing.Size(90, 17)
        Me.RBCF.TabIndex = 1
        Me.RBCF.TabStop = True
        Me.RBCF.Text = "فاکتور شرکتی"
        Me.RBCF.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(40, 226)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "صفحه"
        '
        'lblpagecount
        '
        Me.lblpagecount.AutoSize = True
        Me.lblpagecount.ForeColor = System.Drawing.Color.Black
        Me.lblpagecount.Location = New System.Drawing.Point(81, 226)
        Me.lblpagecount.Name = "lblpagecount"
        Me.lblpagecount.Size = New System.Drawing.Size(0, 13)
        Me.lblpagecount.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(120, 226)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "تعداد صفحات:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TxtTo)
        Me.Panel1.Controls.Add(Me.TxtFrom)
        Me.Panel1.Controls.Add(Me.RBRange)
        Me.Panel1.Controls.Add(Me.RBCurrent)
        Me.Panel1.Controls.Add(Me.RBAll)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(40, 246)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(153, 63)
        Me.Panel1.TabIndex = 11
        '
        'TxtTo
        '
        Me.TxtTo.Location = New System.Drawing.Point(3, 39)
        Me.TxtTo.Name = "TxtTo"
        Me.TxtTo.Size = New System.Drawing.Size(35, 21)
        Me.TxtTo.TabIndex = 4
        '
        'TxtFrom
        '
        Me.TxtFrom.Location = New System.Drawing.Point(53, 39)
        Me.TxtFrom.Name = "TxtFrom"
        Me.TxtFrom.Size = New System.Drawing.Size(35, 21)
        Me.TxtFrom.TabIndex = 3
        '
        'RBRange
        '
        Me.RBRange.AutoSize = True
        Me.RBRange.ForeColor = System.Drawing.Color.Black
        Me.RBRange.Location = New System.Drawing.Point(87, 41)
        Me.RBRange.Name = "RBRange"
        Me.RBRange.Size = New System.Drawing.Size(59, 17)
        Me.RBRange.TabIndex = 2
        Me.RBRange.TabStop = True
        Me.RBRange.Text = "صفحات"
        Me.RBRange.UseVisualStyleBackColor = True
        '
        'RBCurrent
        '
        Me.RBCurrent.AutoSize = True
        Me.RBCurrent.ForeColor = System.Drawing.Color.Black
        Me.RBCurrent.Location = New System.Drawing.Point(66, 22)
        Me.RBCurrent.Name = "RBCurrent"
        Me.RBCurrent.Size = New System.Drawing.Size(80, 17)
        Me.RBCurrent.TabIndex = 1
        Me.RBCurrent.TabStop = True
        Me.RBCurrent.Text = "صفحه جاری"
        Me.RBCurrent.UseVisualStyleBackColor = True
        '
        'RBAll
        '
        Me.RBAll.AutoSize = True
        Me.RBAll.ForeColor = System.Drawing.Color.Black
        Me.RBAll.Location = New System.Drawing.Point(63, 3)
        Me.RBAll.Name = "RBAll"
        Me.RBAll.Size = New System.Drawing.Size(83, 17)
        Me.RBAll.TabIndex = 0
        Me.RBAll.TabStop = True
        Me.RBAll.Text = "همه صفحات"
        Me.RBAll.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(40, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "تا"
        '
        'Button6
        '
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(19, 343)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(85, 23)
        Me.Button6.TabIndex = 16
        Me.Button6.Text = "بازگشت"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(107, 343)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(85, 23)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "چاپ"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'RBA5
        '
        Me.RBA5.AutoSize = True
        Me.RBA5.ForeColor = System.Drawing.Color.Black
        Me.RBA5.Location = New System.Drawing.Point(39, 203)
        Me.RBA5.Name = "RBA5"
        Me.RBA5.Size = New System.Drawing.Size(67, 17)
        Me.RBA5.TabIndex = 10
        Me.RBA5.TabStop = True
        Me.RBA5.Text = "فاکتور A5"
        Me.RBA5.UseVisualStyleBackColor = True
        '
        'RBA4
        '
        Me.RBA4.AutoSize = True
        Me.RBA4.ForeColor = System.Drawing.Color.Black
        Me.RBA4.Location = New System.Drawing.Point(121, 203)
        Me.RBA4.Name = "RBA4"
        Me.RBA4.Size = New System.Drawing.Size(67, 17)
        Me.RBA4.TabIndex = 9
        Me.RBA4.TabStop = True
        Me.RBA4.Text = "فاکتور A4"
        Me.RBA4.UseVisualStyleBackColor = True
        '
        'BtnPreview
        '
        Me.BtnPreview.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnPreview.Location = New System.Drawing.Point(107, 317)
        Me.BtnPreview.Name = "BtnPreview"
        Me.BtnPreview.Size = New System.Drawing.Size(85, 23)
        Me.BtnPreview.TabIndex = 12
        Me.BtnPreview.Text = "پیش نمایش "
        Me.BtnPreview.UseVisualStyleBackColor = True
        '
        'BtnPre
        '
        Me.BtnPre.BackColor = System.Drawing.Color.White
        Me.BtnPre.Enabled = False
        Me.BtnPre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPre.Location = New System.Drawing.Point(0, 241)
        Me.BtnPre.Name = "BtnPre"
        Me.BtnPre.Size = New System.Drawing.Size(34, 24)
        Me.BtnPre.TabIndex = 49
        Me.BtnPre.Text = "<<"
        Me.ToolTip1.SetToolTip(Me.BtnPre, "صفحه قبل")
        Me.BtnPre.UseVisualStyleBackColor = False
        '
        'BtnNext
        '
        Me.BtnNext.BackColor = System.Drawing.Color.White
        Me.BtnNext.Enabled = False
        Me.BtnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnNext.Location = New System.Drawing.Point(33, 241)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(34, 24)
        Me.BtnNext.TabIndex = 48
        Me.BtnNext.Text = ">>"
        Me.ToolTip1.SetToolTip(Me.BtnNext, "صفحه بعد")
        Me.BtnNext.UseVisualStyleBackColor = False
        '
        'LblAddress
        '
        Me.LblAddress.BackColor = System.Drawing.Color.White
        Me.LblAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblAddress.Location = New System.Drawing.Point(237, 143)
        Me.LblAddress.Name = "LblAddress"
        Me.LblAddress.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblAddress.Size = New System.Drawing.Size(268, 15)
        Me.LblAddress.TabIndex = 221
        Me.LblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(439, 144)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label2.Size = New System.Drawing.Size(62, 15)
        Me.Label2.TabIndex = 222
        Me.Label2.Text = "آدرس"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblTel
        '
        Me.LblTel.BackColor = System.Drawing.Color.White
        Me.LblTel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTel.Location = New System.Drawing.Point(40, 115)
        Me.LblTel.Name = "LblTel"
        Me.LblTel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblTel.Size = New System.Drawing.Size(109, 15)
        Me.LblTel.TabIndex = 223
        Me.LblTel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(109, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(62, 15)
        Me.Label4.TabIndex = 224
        Me.Label4.Text = "تلفن:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnInVisible
        '
        Me.BtnInVisible.Location = New System.Drawing.Point(149, -33)
        Me.BtnInVisible.Name = "BtnInVisible"
        Me.BtnInVisible.Size = New System.Drawing.Size(75, 23)
        Me.BtnInVisible.TabIndex = 227
        Me.BtnInVisible.Text = "Btn"
        Me.BtnInVisible.UseVisualStyleBackColor = True
        Me.BtnInVisible.Visible = False
        '
        'BtnVisible
        '
        Me.BtnVisible.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnVisible.Location = New System.Drawing.Point(77, -26)
        Me.BtnVisible.Name = "BtnVisible"
        Me.BtnVisible.Size = New System.Drawing.Size(75, 23)
        Me.BtnVisible.TabIndex = 230
        Me.BtnVisible.Text = "Btn"
        Me.BtnVisible.UseVisualStyleBackColor = True
        Me.BtnVisible.Visible = False
        '
        'TxtOwner
        '
        Me.TxtOwner.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtOwner.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtOwner.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOwner.Location = New System.Drawing.Point(500, 86)
        Me.TxtOwner.MaxLength = 50
        Me.TxtOwner.Name = "TxtOwner"
        Me.TxtOwner.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtOwner.Size = New System.Drawing.Size(155, 21)
        Me.TxtOwner.TabIndex = 1
        '
        'TxtTel
        '
        Me.TxtTel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTel.Location = New System.Drawing.Point(25, 112)
        Me.TxtTel.MaxLength = 11
        Me.TxtTel.Name = "TxtTel"
        Me.TxtTel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtTel.Size = New System.Drawing.Size(110, 21)
        Me.TxtTel.TabIndex = 9
        '
        'TxtAddress
        '
        Me.TxtAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAddress.Location = New System.Drawing.Point(210, 139)
        Me.TxtAddress.MaxLength = 200
        Me.TxtAddress.Name = "TxtAddress"
        Me.TxtAddress.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtAddress.Size = New System.Drawing.Size(556, 21)
        Me.TxtAddress.TabIndex = 10
        '
        'TxtDate2
        '
        Me.TxtDate2.Location = New System.Drawing.Point(434, -29)
        Me.TxtDate2.Name = "TxtDate2"
        Me.TxtDate2.Size = New System.Drawing.Size(111, 21)
        Me.TxtDate2.TabIndex = 220
        Me.TxtDate2.Visible = False
        '
        'LblCuSignature
        '
        Me.LblCuSignature.AutoSize = True
        Me.LblCuSignature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblCuSignature.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblCuSignature.Location = New System.Drawing.Point(149, 613)
        Me.LblCuSignature.Name = "LblCuSignature"
        Me.LblCuSignature.Size = New System.Drawing.Size(2, 15)
        Me.LblCuSignature.TabIndex = 235
        Me.LblCuSignature.Visible = False
        '
        'LblSeSignature
        '
        Me.LblSeSignature.AutoSize = True
        Me.LblSeSignature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSeSignature.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblSeSignature.Location = New System.Drawing.Point(141, 613)
        Me.LblSeSignature.Name = "LblSeSignature"
        Me.LblSeSignature.Size = New System.Drawing.Size(2, 15)
        Me.LblSeSignature.TabIndex = 236
        Me.LblSeSignature.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.TxtSum12)
        Me.Panel2.Controls.Add(Me.BtnNext)
        Me.Panel2.Controls.Add(Me.BtnPre)
        Me.Panel2.Controls.Add(Me.LblSumCup)
        Me.Panel2.Controls.Add(Me.LblMeasure)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.TxtInd12)
        Me.Panel2.Controls.Add(Me.Comments)
        Me.Panel2.Controls.Add(Me.TxtInd11)
        Me.Panel2.Controls.Add(Me.TxtInd10)
        Me.Panel2.Controls.Add(Me.TxtInd9)
        Me.Panel2.Controls.Add(Me.TxtInd8)
        Me.Panel2.Controls.Add(Me.TxtInd7)
        Me.Panel2.Controls.Add(Me.TxtInd6)
        Me.Panel2.Controls.Add(Me.TxtInd5)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.TxtInd4)
        Me.Panel2.Controls.Add(Me.TxtInd3)
        Me.Panel2.Controls.Add(Me.TxtInd2)
        Me.Panel2.Controls.Add(Me.TxtInd1)
        Me.Panel2.Controls.Add(Me.TxtPri12)
        Me.Panel2.Controls.Add(Me.TxtQua12)
        Me.Panel2.Controls.Add(Me.TxtDet12)
        Me.Panel2.Controls.Add(Me.TxtSum11)
        Me.Panel2.Controls.Add(Me.TxtPri11)
        Me.Panel2.Controls.Add(Me.TxtQua11)
        Me.Panel2.Controls.Add(Me.TxtDEt11)
        Me.Panel2.Controls.Add(Me.TxtSum10)
        Me.Panel2.Controls.Add(Me.TxtPri10)
        Me.Panel2.Controls.Add(Me.TxtQua10)
        Me.Panel2.Controls.Add(Me.TxtDet10)
        Me.Panel2.Controls.Add(Me.TxtSum9)
        Me.Panel2.Controls.Add(Me.TxtPri9)
        Me.Panel2.Controls.Add(Me.TxtQua9)
        Me.Panel2.Controls.Add(Me.TxtDet9)
        Me.Panel2.Controls.Add(Me.TxtSum8)
        Me.Panel2.Controls.Add(Me.TxtPri8)
        Me.Panel2.Controls.Add(Me.TxtQua8)
        Me.Panel2.Controls.Add(Me.TxtDet8)
        Me.Panel2.Controls.Add(Me.TxtSum7)
        Me.Panel2.Controls.Add(Me.TxtPri7)
        Me.Panel2.Controls.Add(Me.TxtQua7)
        Me.Panel2.Controls.Add(Me.TxtDet7)
        Me.Panel2.Controls.Add(Me.TxtSum6)
        Me.Panel2.Controls.Add(Me.TxtPri6)
        Me.Panel2.Controls.Add(Me.TxtQua6)
        Me.Panel2.Controls.Add(Me.TxtDet6)
        Me.Panel2.Controls.Add(Me.TxtSum5)
        Me.Panel2.Controls.Add(Me.TxtPri5)
        Me.Panel2.Controls.Add(Me.TxtQua5)
        Me.Panel2.Controls.Add(Me.TxtDet5)
        Me.Panel2.Controls.Add(Me.TxtSum4)
        Me.Panel2.Controls.Add(Me.TxtPri4)
        Me.Panel2.Controls.Add(Me.TxtQua4)
        Me.Panel2.Controls.Add(Me.TxtDet4)
        Me.Panel2.Controls.Add(Me.TxtSum3)
        Me.Panel2.Controls.Add(Me.TxtPri3)
        Me.Panel2.Controls.Add(Me.TxtQua3)
        Me.Panel2.Controls.Add(Me.TxtDet3)
        Me.Panel2.Controls.Add(Me.TxtSum2)
        Me.Panel2.Controls.Add(Me.TxtPri2)
        Me.Panel2.Controls.Add(Me.TxtQua2)
        Me.Panel2.Controls.Add(Me.TxtDet2)
        Me.Panel2.Controls.Add(Me.TxtSum1)
        Me.Panel2.Controls.Add(Me.TxtQua1)
        Me.Panel2.Controls.Add(Me.TxtDet1)
        Me.Panel2.Controls.Add(Me.TxtPri1)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Location = New System.Drawing.Point(959, 57)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(566, 408)
        Me.Panel2.TabIndex = 7
        Me.Panel2.Visible = False
        '
        'TxtSum12
        '
        Me.TxtSum12.BackColor = System.Drawing.Color.White
        Me.TxtSum12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum12.Enabled = False
        Me.TxtSum12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSum12.ForeColor = System.Drawing.Color.Black
        Me.TxtSum12.Location = New System.Drawing.Point(0, 220)
        Me.TxtSum12.Name = "TxtSum12"
        Me.TxtSum12.ReadOnly = True
        Me.TxtSum12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum12.Size = New System.Drawing.Size(153, 23)
        Me.TxtSum12.TabIndex = 47
        Me.TxtSum12.TabStop = False
        '
        'LblSumCup
        '
        Me.LblSumCup.AutoSize = True
        Me.LblSumCup.BackColor = System.Drawing.Color.White
        Me.LblSumCup.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblSumCup.ForeColor = System.Drawing.Color.Black
        Me.LblSumCup.Location = New System.Drawing.Point(279, 244)
        Me.LblSumCup.Name = "LblSumCup"
        Me.LblSumCup.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblSumCup.Size = New System.Drawing.Size(0, 16)
        Me.LblSumCup.TabIndex = 337
        '
        'LblMeasure
        '
        Me.LblMeasure.AutoSize = True
        Me.LblMeasure.BackColor = System.Drawing.Color.White
        Me.LblMeasure.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMeasure.ForeColor = System.Drawing.Color.Black
        Me.LblMeasure.Location = New System.Drawing.Point(237, 244)
        Me.LblMeasure.Name = "LblMeasure"
        Me.LblMeasure.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblMeasure.Size = New System.Drawing.Size(38, 16)
        Me.LblMeasure.TabIndex = 338
        Me.LblMeasure.Text = "تومان"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(459, 244)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(108, 16)
        Me.Label6.TabIndex = 240
        Me.Label6.Text = "جمع صفحه جاری:"
        '
        'TxtInd12
        '
        Me.TxtInd12.BackColor = System.Drawing.Color.White
        Me.TxtInd12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInd12.Enabled = False
        Me.TxtInd12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtInd12.ForeColor = System.Drawing.Color.Black
        Me.TxtInd12.Location = New System.Drawing.Point(537, 220)
        Me.TxtInd12.Name = "TxtInd12"
        Me.TxtInd12.ReadOnly = True
        Me.TxtInd12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtInd12.Size = New System.Drawing.Size(30, 23)
        Me.TxtInd12.TabIndex = 328
        Me.TxtInd12.TabStop = False
        Me.TxtInd12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInd11
        '
        Me.TxtInd11.BackColor = System.Drawing.Color.White
        Me.TxtInd11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInd11.Enabled = False
        Me.TxtInd11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtInd11.ForeColor = System.Drawing.Color.Black
        Me.TxtInd11.Location = New System.Drawing.Point(537, 198)
        Me.TxtInd11.Name = "TxtInd11"
        Me.TxtInd11.ReadOnly = True
        Me.TxtInd11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtInd11.Size = New System.Drawing.Size(30, 23)
        Me.TxtInd11.TabIndex = 327
        Me.TxtInd11.TabStop = False
        Me.TxtInd11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInd10
        '
        Me.TxtInd10.BackColor = System.Drawing.Color.White
        Me.TxtInd10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInd10.Enabled = False
        Me.TxtInd10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtInd10.ForeColor = System.Drawing.Color.Black
        Me.TxtInd10.Location = New System.Drawing.Point(537, 178)
        Me.TxtInd10.Name = "TxtInd10"
        Me.TxtInd10.ReadOnly = True
        Me.TxtInd10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtInd10.Size = New System.Drawing.Size(30, 23)
        Me.TxtInd10.TabIndex = 326
        Me.TxtInd10.TabStop = False
        Me.TxtInd10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInd9
        '
        Me.TxtInd9.BackColor = System.Drawing.Color.White
        Me.TxtInd9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInd9.Enabled = False
        Me.TxtInd9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtInd9.ForeColor = System.Drawing.Color.Black
        Me.TxtInd9.Location = New System.Drawing.Point(537, 158)
        Me.TxtInd9.Name = "TxtInd9"
        Me.TxtInd9.ReadOnly = True
        Me.TxtInd9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtInd9.Size = New System.Drawing.Size(30, 23)
        Me.TxtInd9.TabIndex = 325
        Me.TxtInd9.TabStop = False
        Me.TxtInd9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInd8
        '
        Me.TxtInd8.BackColor = System.Drawing.Color.White
        Me.TxtInd8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInd8.Enabled = False
        Me.TxtInd8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtInd8.ForeColor = System.Drawing.Color.Black
        Me.TxtInd8.Location = New System.Drawing.Point(537, 138)
        Me.TxtInd8.Name = "TxtInd8"
        Me.TxtInd8.ReadOnly = True
        Me.TxtInd8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtInd8.Size = New System.Drawing.Size(30, 23)
        Me.TxtInd8.TabIndex = 324
        Me.TxtInd8.TabStop = False
        Me.TxtInd8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInd7
        '
        Me.TxtInd7.BackColor = System.Drawing.Color.White
        Me.TxtInd7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInd7.Enabled = False
        Me.TxtInd7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtInd7.ForeColor = System.Drawing.Color.Black
        Me.TxtInd7.Location = New System.Drawing.Point(537, 118)
        Me.TxtInd7.Name = "TxtInd7"
        Me.TxtInd7.ReadOnly = True
        Me.TxtInd7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtInd7.Size = New System.Drawing.Size(30, 23)
        Me.TxtInd7.TabIndex = 323
        Me.TxtInd7.TabStop = False
        Me.TxtInd7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInd6
        '
        Me.TxtInd6.BackColor = System.Drawing.Color.White
        Me.TxtInd6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInd6.Enabled = False
        Me.TxtInd6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtInd6.ForeColor = System.Drawing.Color.Black
        Me.TxtInd6.Location = New System.Drawing.Point(537, 98)
        Me.TxtInd6.Name = "TxtInd6"
        Me.TxtInd6.ReadOnly = True
        Me.TxtInd6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtInd6.Size = New System.Drawing.Size(30, 23)
        Me.TxtInd6.TabIndex = 322
        Me.TxtInd6.TabStop = False
        Me.TxtInd6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInd5
        '
        Me.TxtInd5.BackColor = System.Drawing.Color.White
        Me.TxtInd5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInd5.Enabled = False
        Me.TxtInd5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtInd5.ForeColor = System.Drawing.Color.Black
        Me.TxtInd5.Location = New System.Drawing.Point(537, 78)
        Me.TxtInd5.Name = "TxtInd5"
        Me.TxtInd5.ReadOnly = True
        Me.TxtInd5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtInd5.Size = New System.Drawing.Size(30, 23)
        Me.TxtInd5.TabIndex = 321
        Me.TxtInd5.TabStop = False
        Me.TxtInd5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(-25, 279)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(104, 14)
        Me.Label5.TabIndex = 239
        Me.Label5.Text = "صفحه 1 از 1 صفحه"
        '
        'TxtInd4
        '
        Me.TxtInd4.BackColor = System.Drawing.Color.White
        Me.TxtInd4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInd4.Enabled = False
        Me.TxtInd4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtInd4.ForeColor = System.Drawing.Color.Black
        Me.TxtInd4.Location = New System.Drawing.Point(537, 58)
        Me.TxtInd4.Name = "TxtInd4"
        Me.TxtInd4.ReadOnly = True
        Me.TxtInd4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtInd4.Size = New System.Drawing.Size(30, 23)
        Me.TxtInd4.TabIndex = 320
        Me.TxtInd4.TabStop = False
        Me.TxtInd4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInd3
        '
        Me.TxtInd3.BackColor = System.Drawing.Color.White
        Me.TxtInd3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInd3.Enabled = False
        Me.TxtInd3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtInd3.ForeColor = System.Drawing.Color.Black
        Me.TxtInd3.Location = New System.Drawing.Point(537, 39)
        Me.TxtInd3.Name = "TxtInd3"
        Me.TxtInd3.ReadOnly = True
        Me.TxtInd3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtInd3.Size = New System.Drawing.Size(30, 23)
        Me.TxtInd3.TabIndex = 319
        Me.TxtInd3.TabStop = False
        Me.TxtInd3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInd2
        '
        Me.TxtInd2.BackColor = System.Drawing.Color.White
        Me.TxtInd2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInd2.Enabled = False
        Me.TxtInd2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtInd2.ForeColor = System.Drawing.Color.Black
        Me.TxtInd2.Location = New System.Drawing.Point(537, 19)
        Me.TxtInd2.Name = "TxtInd2"
        Me.TxtInd2.ReadOnly = True
        Me.TxtInd2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtInd2.Size = New System.Drawing.Size(30, 23)
        Me.TxtInd2.TabIndex = 318
        Me.TxtInd2.TabStop = False
        Me.TxtInd2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtInd1
        '
        Me.TxtInd1.BackColor = System.Drawing.Color.White
        Me.TxtInd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtInd1.Enabled = False
        Me.TxtInd1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtInd1.ForeColor = System.Drawing.Color.Black
        Me.TxtInd1.Location = New System.Drawing.Point(537, 0)
        Me.TxtInd1.Name = "TxtInd1"
        Me.TxtInd1.ReadOnly = True
        Me.TxtInd1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtInd1.Size = New System.Drawing.Size(30, 23)
        Me.TxtInd1.TabIndex = 1
        Me.TxtInd1.TabStop = False
        Me.TxtInd1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPri12
        '
        Me.TxtPri12.BackColor = System.Drawing.Color.White
        Me.TxtPri12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPri12.Enabled = False
        Me.TxtPri12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPri12.ForeColor = System.Drawing.Color.Black
        Me.TxtPri12.Location = New System.Drawing.Point(153, 220)
        Me.TxtPri12.MaxLength = 9
        Me.TxtPri12.Name = "TxtPri12"
        Me.TxtPri12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPri12.Size = New System.Drawing.Size(81, 23)
        Me.TxtPri12.TabIndex = 46
        Me.TxtPri12.TabStop = False
        '
        'TxtQua12
        '
        Me.TxtQua12.BackColor = System.Drawing.Color.White
        Me.TxtQua12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQua12.Enabled = False
        Me.TxtQua12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQua12.ForeColor = System.Drawing.Color.Black
        Me.TxtQua12.Location = New System.Drawing.Point(234, 220)
        Me.TxtQua12.MaxLength = 6
        Me.TxtQua12.Name = "TxtQua12"
        Me.TxtQua12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtQua12.Size = New System.Drawing.Size(54, 23)
        Me.TxtQua12.TabIndex = 45
        Me.TxtQua12.TabStop = False
        '
        'TxtDet12
        '
        Me.TxtDet12.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtDet12.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtDet12.BackColor = System.Drawing.Color.White
        Me.TxtDet12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDet12.Enabled = False
        Me.TxtDet12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtDet12.ForeColor = System.Drawing.Color.Black
        Me.TxtDet12.Location = New System.Drawing.Point(288, 220)
        Me.TxtDet12.MaxLength = 50
        Me.TxtDet12.Name = "TxtDet12"
        Me.TxtDet12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDet12.Size = New System.Drawing.Size(249, 23)
        Me.TxtDet12.TabIndex = 44
        Me.TxtDet12.TabStop = False
        '
        'TxtSum11
        '
        Me.TxtSum11.BackColor = System.Drawing.Color.White
        Me.TxtSum11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum11.Enabled = False
        Me.TxtSum11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSum11.ForeColor = System.Drawing.Color.Black
        Me.TxtSum11.Location = New System.Drawing.Point(0, 198)
        Me.TxtSum11.Name = "TxtSum11"
        Me.TxtSum11.ReadOnly = True
        Me.TxtSum11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum11.Size = New System.Drawing.Size(153, 23)
        Me.TxtSum11.TabIndex = 43
        Me.TxtSum11.TabStop = False
        '
        'TxtPri11
        '
        Me.TxtPri11.BackColor = System.Drawing.Color.White
        Me.TxtPri11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPri11.Enabled = False
        Me.TxtPri11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPri11.ForeColor = System.Drawing.Color.Black
        Me.TxtPri11.Location = New System.Drawing.Point(153, 198)
        Me.TxtPri11.MaxLength = 9
        Me.TxtPri11.Name = "TxtPri11"
        Me.TxtPri11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPri11.Size = New System.Drawing.Size(81, 23)
        Me.TxtPri11.TabIndex = 42
        Me.TxtPri11.TabStop = False
        '
        'TxtQua11
        '
        Me.TxtQua11.BackColor = System.Drawing.Color.White
        Me.TxtQua11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQua11.Enabled = False
        Me.TxtQua11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQua11.ForeColor = System.Drawing.Color.Black
        Me.TxtQua11.Location = New System.Drawing.Point(234, 198)
        Me.TxtQua11.MaxLength = 6
        Me.TxtQua11.Name = "TxtQua11"
        Me.TxtQua11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtQua11.Size = New System.Drawing.Size(54, 23)
        Me.TxtQua11.TabIndex = 41
        Me.TxtQua11.TabStop = False
        '
        'TxtDEt11
        '
        Me.TxtDEt11.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtDEt11.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtDEt11.BackColor = System.Drawing.Color.White
        Me.TxtDEt11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDEt11.Enabled = False
        Me.TxtDEt11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtDEt11.ForeColor = System.Drawing.Color.Black
        Me.TxtDEt11.Location = New System.Drawing.Point(288, 198)
        Me.TxtDEt11.MaxLength = 50
        Me.TxtDEt11.Name = "TxtDEt11"
        Me.TxtDEt11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDEt11.Size = New System.Drawing.Size(249, 23)
        Me.TxtDEt11.TabIndex = 40
        Me.TxtDEt11.TabStop = False
        '
        'TxtSum10
        '
        Me.TxtSum10.BackColor = System.Drawing.Color.White
        Me.TxtSum10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum10.Enabled = False
        Me.TxtSum10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSum10.ForeColor = System.Drawing.Color.Black
        Me.TxtSum10.Location = New System.Drawing.Point(0, 178)
        Me.TxtSum10.Name = "TxtSum10"
        Me.TxtSum10.ReadOnly = True
        Me.TxtSum10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum10.Size = New System.Drawing.Size(153, 23)
        Me.TxtSum10.TabIndex = 39
        Me.TxtSum10.TabStop = False
        '
        'TxtPri10
        '
        Me.TxtPri10.BackColor = System.Drawing.Color.White
        Me.TxtPri10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPri10.Enabled = False
        Me.TxtPri10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPri10.ForeColor = System.Drawing.Color.Black
        Me.TxtPri10.Location = New System.Drawing.Point(153, 178)
        Me.TxtPri10.MaxLength = 9
        Me.TxtPri10.Name = "TxtPri10"
        Me.TxtPri10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPri10.Size = New System.Drawing.Size(81, 23)
        Me.TxtPri10.TabIndex = 38
        Me.TxtPri10.TabStop = False
        '
        'TxtQua10
        '
        Me.TxtQua10.BackColor = System.Drawing.Color.White
        Me.TxtQua10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQua10.Enabled = False
        Me.TxtQua10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQua10.ForeColor = System.Drawing.Color.Black
        Me.TxtQua10.Location = New System.Drawing.Point(234, 178)
        Me.TxtQua10.MaxLength = 6
        Me.TxtQua10.Name = "TxtQua10"
        Me.TxtQua10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtQua10.Size = New System.Drawing.Size(54, 23)
        Me.TxtQua10.TabIndex = 37
        Me.TxtQua10.TabStop = False
        '
        'TxtDet10
        '
        Me.TxtDet10.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtDet10.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtDet10.BackColor = System.Drawing.Color.White
        Me.TxtDet10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDet10.Enabled = False
        Me.TxtDet10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtDet10.ForeColor = System.Drawing.Color.Black
        Me.TxtDet10.Location = New System.Drawing.Point(288, 178)
        Me.TxtDet10.MaxLength = 50
        Me.TxtDet10.Name = "TxtDet10"
        Me.TxtDet10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDet10.Size = New System.Drawing.Size(249, 23)
        Me.TxtDet10.TabIndex = 36
        Me.TxtDet10.TabStop = False
        '
        'TxtSum9
        '
        Me.TxtSum9.BackColor = System.Drawing.Color.White
        Me.TxtSum9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum9.Enabled = False
        Me.TxtSum9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSum9.ForeColor = System.Drawing.Color.Black
        Me.TxtSum9.Location = New System.Drawing.Point(0, 158)
        Me.TxtSum9.Name = "TxtSum9"
        Me.TxtSum9.ReadOnly = True
        Me.TxtSum9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum9.Size = New System.Drawing.Size(153, 23)
        Me.TxtSum9.TabIndex = 35
        Me.TxtSum9.TabStop = False
        '
        'TxtPri9
        '
        Me.TxtPri9.BackColor = System.Drawing.Color.White
        Me.TxtPri9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPri9.Enabled = False
        Me.TxtPri9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPri9.ForeColor = System.Drawing.Color.Black
        Me.TxtPri9.Location = New System.Drawing.Point(153, 158)
        Me.TxtPri9.MaxLength = 9
        Me.TxtPri9.Name = "TxtPri9"
        Me.TxtPri9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPri9.Size = New System.Drawing.Size(81, 23)
        Me.TxtPri9.TabIndex = 34
        Me.TxtPri9.TabStop = False
        '
        'TxtQua9
        '
        Me.TxtQua9.BackColor = System.Drawing.Color.White
        Me.TxtQua9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQua9.Enabled = False
        Me.TxtQua9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQua9.ForeColor = System.Drawing.Color.Black
        Me.TxtQua9.Location = New System.Drawing.Point(234, 158)
        Me.TxtQua9.MaxLength = 6
        Me.TxtQua9.Name = "TxtQua9"
        Me.TxtQua9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtQua9.Size = New System.Drawing.Size(54, 23)
        Me.TxtQua9.TabIndex = 33
        Me.TxtQua9.TabStop = False
        '
        'TxtDet9
        '
        Me.TxtDet9.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtDet9.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtDet9.BackColor = System.Drawing.Color.White
        Me.TxtDet9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDet9.Enabled = False
        Me.TxtDet9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtDet9.ForeColor = System.Drawing.Color.Black
        Me.TxtDet9.Location = New System.Drawing.Point(288, 158)
        Me.TxtDet9.MaxLength = 50
        Me.TxtDet9.Name = "TxtDet9"
        Me.TxtDet9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDet9.Size = New System.Drawing.Size(249, 23)
        Me.TxtDet9.TabIndex = 32
        Me.TxtDet9.TabStop = False
        '
        'TxtSum8
        '
        Me.TxtSum8.BackColor = System.Drawing.Color.White
        Me.TxtSum8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum8.Enabled = False
        Me.TxtSum8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSum8.ForeColor = System.Drawing.Color.Black
        Me.TxtSum8.Location = New System.Drawing.Point(0, 138)
        Me.TxtSum8.Name = "TxtSum8"
        Me.TxtSum8.ReadOnly = True
        Me.TxtSum8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum8.Size = New System.Drawing.Size(153, 23)
        Me.TxtSum8.TabIndex = 31
        Me.TxtSum8.TabStop = False
        '
        'TxtPri8
        '
        Me.TxtPri8.BackColor = System.Drawing.Color.White
        Me.TxtPri8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPri8.Enabled = False
        Me.TxtPri8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPri8.ForeColor = System.Drawing.Color.Black
        Me.TxtPri8.Location = New System.Drawing.Point(153, 138)
        Me.TxtPri8.MaxLength = 9
        Me.TxtPri8.Name = "TxtPri8"
        Me.TxtPri8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPri8.Size = New System.Drawing.Size(81, 23)
        Me.TxtPri8.TabIndex = 30
        Me.TxtPri8.TabStop = False
        '
        'TxtQua8
        '
        Me.TxtQua8.BackColor = System.Drawing.Color.White
        Me.TxtQua8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQua8.Enabled = False
        Me.TxtQua8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQua8.ForeColor = System.Drawing.Color.Black
        Me.TxtQua8.Location = New System.Drawing.Point(234, 138)
        Me.TxtQua8.MaxLength = 6
        Me.TxtQua8.Name = "TxtQua8"
        Me.TxtQua8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtQua8.Size = New System.Drawing.Size(54, 23)
        Me.TxtQua8.TabIndex = 29
        Me.TxtQua8.TabStop = False
        '
        'TxtDet8
        '
        Me.TxtDet8.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtDet8.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtDet8.BackColor = System.Drawing.Color.White
        Me.TxtDet8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDet8.Enabled = False
        Me.TxtDet8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtDet8.ForeColor = System.Drawing.Color.Black
        Me.TxtDet8.Location = New System.Drawing.Point(288, 138)
        Me.TxtDet8.MaxLength = 50
        Me.TxtDet8.Name = "TxtDet8"
        Me.TxtDet8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDet8.Size = New System.Drawing.Size(249, 23)
        Me.TxtDet8.TabIndex = 28
        Me.TxtDet8.TabStop = False
        '
        'TxtSum7
        '
        Me.TxtSum7.BackColor = System.Drawing.Color.White
        Me.TxtSum7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum7.Enabled = False
        Me.TxtSum7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSum7.ForeColor = System.Drawing.Color.Black
        Me.TxtSum7.Location = New System.Drawing.Point(0, 118)
        Me.TxtSum7.Name = "TxtSum7"
        Me.TxtSum7.ReadOnly = True
        Me.TxtSum7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum7.Size = New System.Drawing.Size(153, 23)
        Me.TxtSum7.TabIndex = 27
        Me.TxtSum7.TabStop = False
        '
        'TxtPri7
        '
        Me.TxtPri7.BackColor = System.Drawing.Color.White
        Me.TxtPri7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPri7.Enabled = False
        Me.TxtPri7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPri7.ForeColor = System.Drawing.Color.Black
        Me.TxtPri7.Location = New System.Drawing.Point(153, 118)
        Me.TxtPri7.MaxLength = 9
        Me.TxtPri7.Name = "TxtPri7"
        Me.TxtPri7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPri7.Size = New System.Drawing.Size(81, 23)
        Me.TxtPri7.TabIndex = 26
        Me.TxtPri7.TabStop = False
        '
        'TxtQua7
        '
        Me.TxtQua7.BackColor = System.Drawing.Color.White
        Me.TxtQua7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQua7.Enabled = False
        Me.TxtQua7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQua7.ForeColor = System.Drawing.Color.Black
        Me.TxtQua7.Location = New System.Drawing.Point(234, 118)
        Me.TxtQua7.MaxLength = 6
        Me.TxtQua7.Name = "TxtQua7"
        Me.TxtQua7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtQua7.Size = New System.Drawing.Size(54, 23)
        Me.TxtQua7.TabIndex = 25
        Me.TxtQua7.TabStop = False
        '
        'TxtDet7
        '
        Me.TxtDet7.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtDet7.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtDet7.BackColor = System.Drawing.Color.White
        Me.TxtDet7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDet7.Enabled = False
        Me.TxtDet7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtDet7.ForeColor = System.Drawing.Color.Black
        Me.TxtDet7.Location = New System.Drawing.Point(288, 118)
        Me.TxtDet7.MaxLength = 50
        Me.TxtDet7.Name = "TxtDet7"
        Me.TxtDet7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDet7.Size = New System.Drawing.Size(249, 23)
        Me.TxtDet7.TabIndex = 24
        Me.TxtDet7.TabStop = False
        '
        'TxtSum6
        '
        Me.TxtSum6.BackColor = System.Drawing.Color.White
        Me.TxtSum6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum6.Enabled = False
        Me.TxtSum6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSum6.ForeColor = System.Drawing.Color.Black
        Me.TxtSum6.Location = New System.Drawing.Point(0, 98)
        Me.TxtSum6.Name = "TxtSum6"
        Me.TxtSum6.ReadOnly = True
        Me.TxtSum6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum6.Size = New System.Drawing.Size(153, 23)
        Me.TxtSum6.TabIndex = 23
        Me.TxtSum6.TabStop = False
        '
        'TxtPri6
        '
        Me.TxtPri6.BackColor = System.Drawing.Color.White
        Me.TxtPri6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPri6.Enabled = False
        Me.TxtPri6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPri6.ForeColor = System.Drawing.Color.Black
        Me.TxtPri6.Location = New System.Drawing.Point(153, 98)
        Me.TxtPri6.MaxLength = 9
        Me.TxtPri6.Name = "TxtPri6"
        Me.TxtPri6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPri6.Size = New System.Drawing.Size(81, 23)
        Me.TxtPri6.TabIndex = 22
        Me.TxtPri6.TabStop = False
        '
        'TxtQua6
        '
        Me.TxtQua6.BackColor = System.Drawing.Color.White
        Me.TxtQua6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQua6.Enabled = False
        Me.TxtQua6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQua6.ForeColor = System.Drawing.Color.Black
        Me.TxtQua6.Location = New System.Drawing.Point(234, 98)
        Me.TxtQua6.MaxLength = 6
        Me.TxtQua6.Name = "TxtQua6"
        Me.TxtQua6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtQua6.Size = New System.Drawing.Size(54, 23)
        Me.TxtQua6.TabIndex = 21
        Me.TxtQua6.TabStop = False
        '
        'TxtDet6
        '
        Me.TxtDet6.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtDet6.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtDet6.BackColor = System.Drawing.Color.White
        Me.TxtDet6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDet6.Enabled = False
        Me.TxtDet6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtDet6.ForeColor = System.Drawing.Color.Black
        Me.TxtDet6.Location = New System.Drawing.Point(288, 98)
        Me.TxtDet6.MaxLength = 50
        Me.TxtDet6.Name = "TxtDet6"
        Me.TxtDet6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDet6.Size = New System.Drawing.Size(249, 23)
        Me.TxtDet6.TabIndex = 20
        Me.TxtDet6.TabStop = False
        '
        'TxtSum5
        '
        Me.TxtSum5.BackColor = System.Drawing.Color.White
        Me.TxtSum5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum5.Enabled = False
        Me.TxtSum5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSum5.ForeColor = System.Drawing.Color.Black
        Me.TxtSum5.Location = New System.Drawing.Point(0, 78)
        Me.TxtSum5.Name = "TxtSum5"
        Me.TxtSum5.ReadOnly = True
        Me.TxtSum5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum5.Size = New System.Drawing.Size(153, 23)
        Me.TxtSum5.TabIndex = 19
        Me.TxtSum5.TabStop = False
        '
        'TxtPri5
        '
        Me.TxtPri5.BackColor = System.Drawing.Color.White
        Me.TxtPri5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPri5.Enabled = False
        Me.TxtPri5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPri5.ForeColor = System.Drawing.Color.Black
        Me.TxtPri5.Location = New System.Drawing.Point(153, 78)
        Me.TxtPri5.MaxLength = 9
        Me.TxtPri5.Name = "TxtPri5"
        Me.TxtPri5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPri5.Size = New System.Drawing.Size(81, 23)
        Me.TxtPri5.TabIndex = 18
        Me.TxtPri5.TabStop = False
        '
        'TxtQua5
        '
        Me.TxtQua5.BackColor = System.Drawing.Color.White
        Me.TxtQua5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQua5.Enabled = False
        Me.TxtQua5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQua5.ForeColor = System.Drawing.Color.Black
        Me.TxtQua5.Location = New System.Drawing.Point(234, 78)
        Me.TxtQua5.MaxLength = 6
        Me.TxtQua5.Name = "TxtQua5"
        Me.TxtQua5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtQua5.Size = New System.Drawing.Size(54, 23)
        Me.TxtQua5.TabIndex = 17
        Me.TxtQua5.TabStop = False
        '
        'TxtDet5
        '
        Me.TxtDet5.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtDet5.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtDet5.BackColor = System.Drawing.Color.White
        Me.TxtDet5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDet5.Enabled = False
        Me.TxtDet5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtDet5.ForeColor = System.Drawing.Color.Black
        Me.TxtDet5.Location = New System.Drawing.Point(288, 78)
        Me.TxtDet5.MaxLength = 50
        Me.TxtDet5.Name = "TxtDet5"
        Me.TxtDet5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDet5.Size = New System.Drawing.Size(249, 23)
        Me.TxtDet5.TabIndex = 16
        Me.TxtDet5.TabStop = False
        '
        'TxtSum4
        '
        Me.TxtSum4.BackColor = System.Drawing.Color.White
        Me.TxtSum4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum4.Enabled = False
        Me.TxtSum4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSum4.ForeColor = System.Drawing.Color.Black
        Me.TxtSum4.Location = New System.Drawing.Point(0, 58)
        Me.TxtSum4.Name = "TxtSum4"
        Me.TxtSum4.ReadOnly = True
        Me.TxtSum4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum4.Size = New System.Drawing.Size(153, 23)
        Me.TxtSum4.TabIndex = 15
        Me.TxtSum4.TabStop = False
        '
        'TxtPri4
        '
        Me.TxtPri4.BackColor = System.Drawing.Color.White
        Me.TxtPri4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPri4.Enabled = False
        Me.TxtPri4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPri4.ForeColor = System.Drawing.Color.Black
        Me.TxtPri4.Location = New System.Drawing.Point(153, 58)
        Me.TxtPri4.MaxLength = 9
        Me.TxtPri4.Name = "TxtPri4"
        Me.TxtPri4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPri4.Size = New System.Drawing.Size(81, 23)
        Me.TxtPri4.TabIndex = 14
        Me.TxtPri4.TabStop = False
        '
        'TxtQua4
        '
        Me.TxtQua4.BackColor = System.Drawing.Color.White
        Me.TxtQua4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQua4.Enabled = False
        Me.TxtQua4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQua4.ForeColor = System.Drawing.Color.Black
        Me.TxtQua4.Location = New System.Drawing.Point(234, 58)
        Me.TxtQua4.MaxLength = 6
        Me.TxtQua4.Name = "TxtQua4"
        Me.TxtQua4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtQua4.Size = New System.Drawing.Size(54, 23)
        Me.TxtQua4.TabIndex = 13
        Me.TxtQua4.TabStop = False
        '
        'TxtDet4
        '
        Me.TxtDet4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtDet4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtDet4.BackColor = System.Drawing.Color.White
        Me.TxtDet4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDet4.Enabled = False
        Me.TxtDet4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtDet4.ForeColor = System.Drawing.Color.Black
        Me.TxtDet4.Location = New System.Drawing.Point(288, 58)
        Me.TxtDet4.MaxLength = 50
        Me.TxtDet4.Name = "TxtDet4"
        Me.TxtDet4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDet4.Size = New System.Drawing.Size(249, 23)
        Me.TxtDet4.TabIndex = 12
        Me.TxtDet4.TabStop = False
        '
        'TxtSum3
        '
        Me.TxtSum3.BackColor = System.Drawing.Color.White
        Me.TxtSum3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum3.Enabled = False
        Me.TxtSum3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSum3.ForeColor = System.Drawing.Color.Black
        Me.TxtSum3.Location = New System.Drawing.Point(0, 39)
        Me.TxtSum3.Name = "TxtSum3"
        Me.TxtSum3.ReadOnly = True
        Me.TxtSum3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum3.Size = New System.Drawing.Size(153, 23)
        Me.TxtSum3.TabIndex = 11
        Me.TxtSum3.TabStop = False
        '
        'TxtPri3
        '
        Me.TxtPri3.BackColor = System.Drawing.Color.White
        Me.TxtPri3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPri3.Enabled = False
        Me.TxtPri3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPri3.ForeColor = System.Drawing.Color.Black
        Me.TxtPri3.Location = New System.Drawing.Point(153, 39)
        Me.TxtPri3.MaxLength = 9
        Me.TxtPri3.Name = "TxtPri3"
        Me.TxtPri3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPri3.Size = New System.Drawing.Size(81, 23)
        Me.TxtPri3.TabIndex = 10
        Me.TxtPri3.TabStop = False
        '
        'TxtQua3
        '
        Me.TxtQua3.BackColor = System.Drawing.Color.White
        Me.TxtQua3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQua3.Enabled = False
        Me.TxtQua3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQua3.ForeColor = System.Drawing.Color.Black
        Me.TxtQua3.Location = New System.Drawing.Point(234, 39)
        Me.TxtQua3.MaxLength = 6
        Me.TxtQua3.Name = "TxtQua3"
        Me.TxtQua3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtQua3.Size = New System.Drawing.Size(54, 23)
        Me.TxtQua3.TabIndex = 9
        Me.TxtQua3.TabStop = False
        '
        'TxtDet3
        '
        Me.TxtDet3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtDet3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtDet3.BackColor = System.Drawing.Color.White
        Me.TxtDet3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDet3.Enabled = False
        Me.TxtDet3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtDet3.ForeColor = System.Drawing.Color.Black
        Me.TxtDet3.Location = New System.Drawing.Point(288, 39)
        Me.TxtDet3.MaxLength = 50
        Me.TxtDet3.Name = "TxtDet3"
        Me.TxtDet3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDet3.Size = New System.Drawing.Size(249, 23)
        Me.TxtDet3.TabIndex = 8
        Me.TxtDet3.TabStop = False
        '
        'TxtSum2
        '
        Me.TxtSum2.BackColor = System.Drawing.Color.White
        Me.TxtSum2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum2.Enabled = False
        Me.TxtSum2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSum2.ForeColor = System.Drawing.Color.Black
        Me.TxtSum2.Location = New System.Drawing.Point(0, 19)
        Me.TxtSum2.Name = "TxtSum2"
        Me.TxtSum2.ReadOnly = True
        Me.TxtSum2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum2.Size = New System.Drawing.Size(153, 23)
        Me.TxtSum2.TabIndex = 7
        Me.TxtSum2.TabStop = False
        '
        'TxtPri2
        '
        Me.TxtPri2.BackColor = System.Drawing.Color.White
        Me.TxtPri2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPri2.Enabled = False
        Me.TxtPri2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPri2.ForeColor = System.Drawing.Color.Black
        Me.TxtPri2.Location = New System.Drawing.Point(153, 19)
        Me.TxtPri2.MaxLength = 9
        Me.TxtPri2.Name = "TxtPri2"
        Me.TxtPri2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPri2.Size = New System.Drawing.Size(81, 23)
        Me.TxtPri2.TabIndex = 6
        Me.TxtPri2.TabStop = False
        '
        'TxtQua2
        '
        Me.TxtQua2.BackColor = System.Drawing.Color.White
        Me.TxtQua2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQua2.Enabled = False
        Me.TxtQua2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQua2.ForeColor = System.Drawing.Color.Black
        Me.TxtQua2.Location = New System.Drawing.Point(234, 19)
        Me.TxtQua2.MaxLength = 6
        Me.TxtQua2.Name = "TxtQua2"
        Me.TxtQua2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtQua2.Size = New System.Drawing.Size(54, 23)
        Me.TxtQua2.TabIndex = 5
        Me.TxtQua2.TabStop = False
        '
        'TxtDet2
        '
        Me.TxtDet2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtDet2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtDet2.BackColor = System.Drawing.Color.White
        Me.TxtDet2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDet2.Enabled = False
        Me.TxtDet2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtDet2.ForeColor = System.Drawing.Color.Black
        Me.TxtDet2.Location = New System.Drawing.Point(288, 19)
        Me.TxtDet2.MaxLength = 50
        Me.TxtDet2.Name = "TxtDet2"
        Me.TxtDet2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDet2.Size = New System.Drawing.Size(249, 23)
        Me.TxtDet2.TabIndex = 4
        Me.TxtDet2.TabStop = False
        '
        'TxtSum1
        '
        Me.TxtSum1.BackColor = System.Drawing.Color.White
        Me.TxtSum1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSum1.Enabled = False
        Me.TxtSum1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSum1.ForeColor = System.Drawing.Color.Black
        Me.TxtSum1.Location = New System.Drawing.Point(0, 0)
        Me.TxtSum1.MaxLength = 345566
        Me.TxtSum1.Name = "TxtSum1"
        Me.TxtSum1.ReadOnly = True
        Me.TxtSum1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSum1.Size = New System.Drawing.Size(153, 23)
        Me.TxtSum1.TabIndex = 3
        Me.TxtSum1.TabStop = False
        '
        'TxtQua1
        '
        Me.TxtQua1.BackColor = System.Drawing.Color.White
        Me.TxtQua1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtQua1.Enabled = False
        Me.TxtQua1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtQua1.ForeColor = System.Drawing.Color.Black
        Me.TxtQua1.Location = New System.Drawing.Point(234, 0)
        Me.TxtQua1.MaxLength = 6
        Me.TxtQua1.Name = "TxtQua1"
        Me.TxtQua1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtQua1.Size = New System.Drawing.Size(54, 23)
        Me.TxtQua1.TabIndex = 1
        '
        'TxtDet1
        '
        Me.TxtDet1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtDet1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtDet1.BackColor = System.Drawing.Color.White
        Me.TxtDet1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDet1.Enabled = False
        Me.TxtDet1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtDet1.ForeColor = System.Drawing.Color.Black
        Me.TxtDet1.Location = New System.Drawing.Point(288, 0)
        Me.TxtDet1.MaxLength = 50
        Me.TxtDet1.Name = "TxtDet1"
        Me.TxtDet1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtDet1.Size = New System.Drawing.Size(249, 23)
        Me.TxtDet1.TabIndex = 0
        '
        'TxtPri1
        '
        Me.TxtPri1.BackColor = System.Drawing.Color.White
        Me.TxtPri1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPri1.Enabled = False
        Me.TxtPri1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPri1.ForeColor = System.Drawing.Color.Black
        Me.TxtPri1.Location = New System.Drawing.Point(153, 0)
        Me.TxtPri1.MaxLength = 9
        Me.TxtPri1.Name = "TxtPri1"
        Me.TxtPri1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPri1.Size = New System.Drawing.Size(81, 23)
        Me.TxtPri1.TabIndex = 2
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(0, 241)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBox1.Size = New System.Drawing.Size(568, 20)
        Me.TextBox1.TabIndex = 339
        Me.TextBox1.TabStop = False
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(82, 64)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 10
        Me.Button9.Text = "سطر جدید"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(4, 64)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 9
        Me.Button8.Text = "تایید"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'DGV
        '
        Me.DGV.BackgroundColor = System.Drawing.Color.White
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.Location = New System.Drawing.Point(0, 94)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.DGV.RowHeadersVisible = False
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(798, 195)
        Me.DGV.TabIndex = 11
        '
        'TxtSumAllVal
        '
        Me.TxtSumAllVal.BackColor = System.Drawing.Color.White
        Me.TxtSumAllVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSumAllVal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSumAllVal.ForeColor = System.Drawing.Color.Black
        Me.TxtSumAllVal.Location = New System.Drawing.Point(-1, 373)
        Me.TxtSumAllVal.Multiline = True
        Me.TxtSumAllVal.Name = "TxtSumAllVal"
        Me.TxtSumAllVal.ReadOnly = True
        Me.TxtSumAllVal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSumAllVal.Size = New System.Drawing.Size(153, 21)
        Me.TxtSumAllVal.TabIndex = 21
        Me.TxtSumAllVal.TabStop = False
        '
        'TxtSumAll
        '
        Me.TxtSumAll.BackColor = System.Drawing.Color.White
        Me.TxtSumAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtSumAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSumAll.ForeColor = System.Drawing.Color.Black
        Me.TxtSumAll.Location = New System.Drawing.Point(152, 373)
        Me.TxtSumAll.Multiline = True
        Me.TxtSumAll.Name = "TxtSumAll"
        Me.TxtSumAll.ReadOnly = True
        Me.TxtSumAll.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSumAll.Size = New System.Drawing.Size(146, 21)
        Me.TxtSumAll.TabIndex = 341
        Me.TxtSumAll.TabStop = False
        Me.TxtSumAll.Text = "جمع و مالیات به"
        '
        'ChkTax
        '
        Me.ChkTax.AutoSize = True
        Me.ChkTax.BackColor = System.Drawing.Color.White
        Me.ChkTax.Checked = True
        Me.ChkTax.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTax.Location = New System.Drawing.Point(171, 355)
        Me.ChkTax.Name = "ChkTax"
        Me.ChkTax.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkTax.Size = New System.Drawing.Size(123, 17)
        Me.ChkTax.TabIndex = 13
        Me.ChkTax.Text = "مالیات بر ارزش افزوده"
        Me.ChkTax.UseVisualStyleBackColor = False
        '
        'TxtTax
        '
        Me.TxtTax.BackColor = System.Drawing.Color.White
        Me.TxtTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTax.ForeColor = System.Drawing.Color.Black
        Me.TxtTax.Location = New System.Drawing.Point(152, 352)
        Me.TxtTax.Multiline = True
        Me.TxtTax.Name = "TxtTax"
        Me.TxtTax.ReadOnly = True
        Me.TxtTax.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtTax.Size = New System.Drawing.Size(146, 22)
        Me.TxtTax.TabIndex = 242
        Me.TxtTax.TabStop = False
        '
        'TxtTaxVal
        '
        Me.TxtTaxVal.BackColor = System.Drawing.Color.White
        Me.TxtTaxVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTaxVal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtTaxVal.ForeColor = System.Drawing.Color.Black
        Me.TxtTaxVal.Location = New System.Drawing.Point(-1, 352)
        Me.TxtTaxVal.Multiline = True
        Me.TxtTaxVal.Name = "TxtTaxVal"
        Me.TxtTaxVal.ReadOnly = True
        Me.TxtTaxVal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtTaxVal.Size = New System.Drawing.Size(153, 22)
        Me.TxtTaxVal.TabIndex = 20
        Me.TxtTaxVal.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(479, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New System.Drawing.Size(22, 16)
        Me.Label7.TabIndex = 240
        Me.Label7.Text = "*"
        '
        'txtdet
        '
        Me.txtdet.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtdet.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtdet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdet.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdet.Location = New System.Drawing.Point(550, 38)
        Me.txtdet.Multiline = True
        Me.txtdet.Name = "txtdet"
        Me.txtdet.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtdet.Size = New System.Drawing.Size(248, 57)
        Me.txtdet.TabIndex = 1
        '
        'txtunit
        '
        Me.txtunit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtunit.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtunit.Location = New System.Drawing.Point(327, 38)
        Me.txtunit.Name = "txtunit"
        Me.txtunit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtunit.Size = New System.Drawing.Size(79, 21)
        Me.txtunit.TabIndex = 3
        '
        'txtqua
        '
        Me.txtqua.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtqua.Location = New System.Drawing.Point(405, 38)
        Me.txtqua.MaxLength = 8
        Me.txtqua.Name = "txtqua"
        Me.txtqua.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtqua.Size = New System.Drawing.Size(61, 21)
        Me.txtqua.TabIndex = 2
        '
        'txtpri
        '
        Me.txtpri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtpri.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpri.Location = New System.Drawing.Point(255, 38)
        Me.txtpri.MaxLength = 13
        Me.txtpri.Name = "txtpri"
        Me.txtpri.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtpri.Size = New System.Drawing.Size(73, 21)
        Me.txtpri.TabIndex = 4
        '
        'txtnsum
        '
        Me.txtnsum.BackColor = System.Drawing.Color.White
        Me.txtnsum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtnsum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnsum.Location = New System.Drawing.Point(0, 38)
        Me.txtnsum.Name = "txtnsum"
        Me.txtnsum.ReadOnly = True
        Me.txtnsum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtnsum.Size = New System.Drawing.Size(106, 21)
        Me.txtnsum.TabIndex = 8
        Me.txtnsum.TabStop = False
        '
        'lblrecno
        '
        Me.lblrecno.AutoSize = True
        Me.lblrecno.Location = New System.Drawing.Point(598, 153)
        Me.lblrecno.Name = "lblrecno"
        Me.lblrecno.Size = New System.Drawing.Size(0, 13)
        Me.lblrecno.TabIndex = 349
        Me.lblrecno.Visible = False
        '
        'txtml
        '
        Me.txtml.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtml.Location = New System.Drawing.Point(2, 430)
        Me.txtml.Multiline = True
        Me.txtml.Name = "txtml"
        Me.txtml.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtml.Size = New System.Drawing.Size(209, 76)
        Me.txtml.TabIndex = 350
        Me.txtml.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.GRPPrint)
        Me.Panel3.Controls.Add(Me.GrpCustomerComments)
        Me.Panel3.Controls.Add(Me.RbOther)
        Me.Panel3.Controls.Add(Me.TextBox2)
        Me.Panel3.Controls.Add(Me.TxtCod)
        Me.Panel3.Controls.Add(Me.TxtOffPer)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.LblBuyPrice)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.PnlDetToolTip)
        Me.Panel3.Controls.Add(Me.LblStrPrice)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.TextBox7)
        Me.Panel3.Controls.Add(Me.lbloffval)
        Me.Panel3.Controls.Add(Me.lblTax1val)
        Me.Panel3.Controls.Add(Me.ChkTax1)
        Me.Panel3.Controls.Add(Me.TxtTTax)
        Me.Panel3.Controls.Add(Me.TxtTOff)
        Me.Panel3.Controls.Add(Me.TxtTax1)
        Me.Panel3.Controls.Add(Me.TxtOff1)
        Me.Panel3.Controls.Add(Me.TxtTaxVal)
        Me.Panel3.Controls.Add(Me.RbNCash)
        Me.Panel3.Controls.Add(Me.TxtTSum)
        Me.Panel3.Controls.Add(Me.RbCash)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Button8)
        Me.Panel3.Controls.Add(Me.DGV)
        Me.Panel3.Controls.Add(Me.TxtTPri)
        Me.Panel3.Controls.Add(Me.Button9)
        Me.Panel3.Controls.Add(Me.TxtSumVal)
        Me.Panel3.Controls.Add(Me.TxtTQty)
        Me.Panel3.Controls.Add(Me.Label40)
        Me.Panel3.Controls.Add(Me.TxtSumAllVal)
        Me.Panel3.Controls.Add(Me.txtnsum)
        Me.Panel3.Controls.Add(Me.TxtTUni)
        Me.Panel3.Controls.Add(Me.TxtSumAll)
        Me.Panel3.Controls.Add(Me.txtpri)
        Me.Panel3.Controls.Add(Me.txtqua)
        Me.Panel3.Controls.Add(Me.ChkTax)
        Me.Panel3.Controls.Add(Me.txtdet)
        Me.Panel3.Controls.Add(Me.TxtTax)
        Me.Panel3.Controls.Add(Me.TxtComments)
        Me.Panel3.Controls.Add(Me.TxtTDet)
        Me.Panel3.Controls.Add(Me.txtunit)
        Me.Panel3.Controls.Add(Me.txtModVal)
        Me.Panel3.Controls.Add(Me.TxtPayVal)
        Me.Panel3.Controls.Add(Me.txtoff)
        Me.Panel3.Controls.Add(Me.TxtMod)
        Me.Panel3.Controls.Add(Me.Txtoffval)
        Me.Panel3.Controls.Add(Me.TxtSum)
        Me.Panel3.Controls.Add(Me.TxtPay)
        Me.Panel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(3, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(798, 435)
        Me.Panel3.TabIndex = 0
        '
        'GrpCustomerComments
        '
        Me.GrpCustomerComments.Controls.Add(Me.btnBackCustomerComments)
        Me.GrpCustomerComments.Controls.Add(Me.TxtCustomerComments)
        Me.GrpCustomerComments.Location = New System.Drawing.Point(244, 105)
        Me.GrpCustomerComments.Name = "GrpCustomerComments"
        Me.GrpCustomerComments.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GrpCustomerComments.Size = New System.Drawing.Size(295, 158)
        Me.GrpCustomerComments.TabIndex = 434
        Me.GrpCustomerComments.TabStop = False
        Me.GrpCustomerComments.Text = "توضیحات خریدار"
        Me.GrpCustomerComments.Visible = False
        '
        'btnBackCustomerComments
        '
        Me.btnBackCustomerComments.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBackCustomerComments.Location = New System.Drawing.Point(113, 131)
        Me.btnBackCustomerComments.Name = "btnBackCustomerComments"
        Me.btnBackCustomerComments.Size = New System.Drawing.Size(75, 23)
        Me.btnBackCustomerComments.TabIndex = 429
        Me.btnBackCustomerComments.Text = "بازگشت"
        Me.btnBackCustomerComments.UseVisualStyleBackColor = True
        '
        'TxtCustomerComments
        '
        Me.TxtCustomerComments.Location = New System.Drawing.Point(6, 17)
        Me.TxtCustomerComments.Multiline = True
        Me.TxtCustomerComments.Name = "TxtCustomerComments"
        Me.TxtCustomerComments.Size = New System.Drawing.Size(283, 111)
        Me.TxtCustomerComments.TabIndex = 0
        '
        'RbOther
        '
        Me.RbOther.AutoSize = True
        Me.RbOther.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbOther.Location = New System.Drawing.Point(527, 319)
        Me.RbOther.Name = "RbOther"
        Me.RbOther.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RbOther.Size = New System.Drawing.Size(47, 17)
        Me.RbOther.TabIndex = 17
        Me.RbOther.Text = "سایر"
        Me.RbOther.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Location = New System.Drawing.Point(465, 0)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(86, 39)
        Me.TextBox2.TabIndex = 430
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "کد کالا"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtCod
        '
        Me.TxtCod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCod.Enabled = False
        Me.TxtCod.Location = New System.Drawing.Point(465, 38)
        Me.TxtCod.MaxLength = 8
        Me.TxtCod.Name = "TxtCod"
        Me.TxtCod.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtCod.Size = New System.Drawing.Size(86, 21)
        Me.TxtCod.TabIndex = 0
        '
        'TxtOffPer
        '
        Me.TxtOffPer.BackColor = System.Drawing.Color.White
        Me.TxtOffPer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOffPer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtOffPer.ForeColor = System.Drawing.Color.Black
        Me.TxtOffPer.Location = New System.Drawing.Point(214, 16)
        Me.TxtOffPer.MaxLength = 3
        Me.TxtOffPer.Name = "TxtOffPer"
        Me.TxtOffPer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtOffPer.Size = New System.Drawing.Size(35, 21)
        Me.TxtOffPer.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(195, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label15.Size = New System.Drawing.Size(20, 16)
        Me.Label15.TabIndex = 428
        Me.Label15.Text = "%"
        '
        'LblBuyPrice
        '
        Me.LblBuyPrice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBuyPrice.Location = New System.Drawing.Point(338, 68)
        Me.LblBuyPrice.Name = "LblBuyPrice"
        Me.LblBuyPrice.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblBuyPrice.Size = New System.Drawing.Size(126, 16)
        Me.LblBuyPrice.TabIndex = 426
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(470, 68)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label14.Size = New System.Drawing.Size(72, 16)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "قیمت خرید:"
        '
        'PnlDetToolTip
        '
        Me.PnlDetToolTip.BackColor = System.Drawing.Color.Black
        Me.PnlDetToolTip.Controls.Add(Me.Panel6)
        Me.PnlDetToolTip.Location = New System.Drawing.Point(552, 95)
        Me.PnlDetToolTip.Name = "PnlDetToolTip"
        Me.PnlDetToolTip.Size = New System.Drawing.Size(246, 72)
        Me.PnlDetToolTip.TabIndex = 425
        Me.PnlDetToolTip.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Location = New System.Drawing.Point(1, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(244, 71)
        Me.Panel6.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(1, 50)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label25.Size = New System.Drawing.Size(241, 16)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "انتخاب از لیست کالاها:          Ctrl + Enter"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 31)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label18.Size = New System.Drawing.Size(239, 16)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "خط بعدی:                          Shift + Enter"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label26.Location = New System.Drawing.Point(101, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 16)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "راهنما"
        '
        'LblStrPrice
        '
        Me.LblStrPrice.BackColor = System.Drawing.Color.White
        Me.LblStrPrice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStrPrice.ForeColor = System.Drawing.Color.Black
        Me.LblStrPrice.Location = New System.Drawing.Point(4, 293)
        Me.LblStrPrice.Name = "LblStrPrice"
        Me.LblStrPrice.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblStrPrice.Size = New System.Drawing.Size(698, 16)
        Me.LblStrPrice.TabIndex = 417
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(705, 293)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label20.Size = New System.Drawing.Size(90, 16)
        Me.Label20.TabIndex = 416
        Me.Label20.Text = "مانده به حروف:"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Enabled = False
        Me.TextBox7.Font = New System.Drawing.Font("B Yekan", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.Location = New System.Drawing.Point(-1, 289)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TextBox7.Size = New System.Drawing.Size(799, 24)
        Me.TextBox7.TabIndex = 415
        Me.TextBox7.TabStop = False
        '
        'lbloffval
        '
        Me.lbloffval.AutoSize = True
        Me.lbloffval.ForeColor = System.Drawing.Color.Black
        Me.lbloffval.Location = New System.Drawing.Point(317, 321)
        Me.lbloffval.Name = "lbloffval"
        Me.lbloffval.Size = New System.Drawing.Size(0, 13)
        Me.lbloffval.TabIndex = 414
        Me.lbloffval.Visible = False
        '
        'lblTax1val
        '
        Me.lblTax1val.AutoSize = True
        Me.lblTax1val.Location = New System.Drawing.Point(219, 64)
        Me.lblTax1val.Name = "lblTax1val"
        Me.lblTax1val.Size = New System.Drawing.Size(0, 13)
        Me.lblTax1val.TabIndex = 413
        Me.lblTax1val.Visible = False
        '
        'ChkTax1
        '
        Me.ChkTax1.AutoSize = True
        Me.ChkTax1.BackColor = System.Drawing.Color.White
        Me.ChkTax1.Checked = True
        Me.ChkTax1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTax1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTax1.ForeColor = System.Drawing.Color.Black
        Me.ChkTax1.Location = New System.Drawing.Point(142, 22)
        Me.ChkTax1.Name = "ChkTax1"
        Me.ChkTax1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ChkTax1.Size = New System.Drawing.Size(15, 14)
        Me.ChkTax1.TabIndex = 7
        Me.ChkTax1.UseVisualStyleBackColor = False
        '
        'TxtTTax
        '
        Me.TxtTTax.BackColor = System.Drawing.Color.White
        Me.TxtTTax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTTax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtTTax.ForeColor = System.Drawing.Color.Black
        Me.TxtTTax.Location = New System.Drawing.Point(105, 0)
        Me.TxtTTax.MaxLength = 9
        Me.TxtTTax.Multiline = True
        Me.TxtTTax.Name = "TxtTTax"
        Me.TxtTTax.ReadOnly = True
        Me.TxtTTax.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtTTax.Size = New System.Drawing.Size(85, 39)
        Me.TxtTTax.TabIndex = 412
        Me.TxtTTax.TabStop = False
        Me.TxtTTax.Text = "مالیات و عوارض"
        Me.TxtTTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTOff
        '
        Me.TxtTOff.BackColor = System.Drawing.Color.White
        Me.TxtTOff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTOff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtTOff.ForeColor = System.Drawing.Color.Black
        Me.TxtTOff.Location = New System.Drawing.Point(189, 0)
        Me.TxtTOff.MaxLength = 9
        Me.TxtTOff.Multiline = True
        Me.TxtTOff.Name = "TxtTOff"
        Me.TxtTOff.ReadOnly = True
        Me.TxtTOff.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtTOff.Size = New System.Drawing.Size(67, 39)
        Me.TxtTOff.TabIndex = 410
        Me.TxtTOff.TabStop = False
        Me.TxtTOff.Text = "مبلغ تخفیف"
        Me.TxtTOff.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTax1
        '
        Me.TxtTax1.BackColor = System.Drawing.Color.White
        Me.TxtTax1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTax1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtTax1.ForeColor = System.Drawing.Color.Black
        Me.TxtTax1.Location = New System.Drawing.Point(105, 38)
        Me.TxtTax1.MaxLength = 9
        Me.TxtTax1.Name = "TxtTax1"
        Me.TxtTax1.ReadOnly = True
        Me.TxtTax1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtTax1.Size = New System.Drawing.Size(85, 21)
        Me.TxtTax1.TabIndex = 8
        '
        'TxtOff1
        '
        Me.TxtOff1.BackColor = System.Drawing.Color.White
        Me.TxtOff1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOff1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtOff1.ForeColor = System.Drawing.Color.Black
        Me.TxtOff1.Location = New System.Drawing.Point(189, 38)
        Me.TxtOff1.MaxLength = 11
        Me.TxtOff1.Name = "TxtOff1"
        Me.TxtOff1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtOff1.Size = New System.Drawing.Size(67, 21)
        Me.TxtOff1.TabIndex = 6
        '
        'RbNCash
        '
        Me.RbNCash.AutoSize = True
        Me.RbNCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbNCash.Location = New System.Drawing.Point(580, 319)
        Me.RbNCash.Name = "RbNCash"
        Me.RbNCash.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RbNCash.Size = New System.Drawing.Size(69, 17)
        Me.RbNCash.TabIndex = 16
        Me.RbNCash.Text = "غیر نقدی"
        Me.RbNCash.UseVisualStyleBackColor = True
        '
        'TxtTSum
        '
        Me.TxtTSum.BackColor = System.Drawing.Color.White
        Me.TxtTSum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTSum.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTSum.Location = New System.Drawing.Point(0, 0)
        Me.TxtTSum.Multiline = True
        Me.TxtTSum.Name = "TxtTSum"
        Me.TxtTSum.ReadOnly = True
        Me.TxtTSum.Size = New System.Drawing.Size(106, 39)
        Me.TxtTSum.TabIndex = 357
        Me.TxtTSum.TabStop = False
        Me.TxtTSum.Text = "مبلغ کل"
        Me.TxtTSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RbCash
        '
        Me.RbCash.AutoSize = True
        Me.RbCash.Checked = True
        Me.RbCash.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbCash.Location = New System.Drawing.Point(655, 319)
        Me.RbCash.Name = "RbCash"
        Me.RbCash.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RbCash.Size = New System.Drawing.Size(50, 17)
        Me.RbCash.TabIndex = 15
        Me.RbCash.TabStop = True
        Me.RbCash.Text = "نقدی"
        Me.RbCash.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(709, 319)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label17.Size = New System.Drawing.Size(82, 16)
        Me.Label17.TabIndex = 405
        Me.Label17.Text = "شرایط فروش:"
        '
        'TxtTPri
        '
        Me.TxtTPri.BackColor = System.Drawing.Color.White
        Me.TxtTPri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTPri.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTPri.Location = New System.Drawing.Point(255, 0)
        Me.TxtTPri.Multiline = True
        Me.TxtTPri.Name = "TxtTPri"
        Me.TxtTPri.ReadOnly = True
        Me.TxtTPri.Size = New System.Drawing.Size(73, 39)
        Me.TxtTPri.TabIndex = 356
        Me.TxtTPri.TabStop = False
        Me.TxtTPri.Text = "مبلغ واحد"
        Me.TxtTPri.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTQty
        '
        Me.TxtTQty.BackColor = System.Drawing.Color.White
        Me.TxtTQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTQty.Location = New System.Drawing.Point(405, 0)
        Me.TxtTQty.Multiline = True
        Me.TxtTQty.Name = "TxtTQty"
        Me.TxtTQty.ReadOnly = True
        Me.TxtTQty.Size = New System.Drawing.Size(61, 39)
        Me.TxtTQty.TabIndex = 355
        Me.TxtTQty.TabStop = False
        Me.TxtTQty.Text = "تعداد"
        Me.TxtTQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTUni
        '
        Me.TxtTUni.BackColor = System.Drawing.Color.White
        Me.TxtTUni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTUni.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTUni.Location = New System.Drawing.Point(327, 0)
        Me.TxtTUni.Multiline = True
        Me.TxtTUni.Name = "TxtTUni"
        Me.TxtTUni.ReadOnly = True
        Me.TxtTUni.Size = New System.Drawing.Size(79, 39)
        Me.TxtTUni.TabIndex = 354
        Me.TxtTUni.TabStop = False
        Me.TxtTUni.Text = "واحد اندازه‌گیری"
        Me.TxtTUni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTDet
        '
        Me.TxtTDet.BackColor = System.Drawing.Color.White
        Me.TxtTDet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTDet.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTDet.Location = New System.Drawing.Point(550, 0)
        Me.TxtTDet.Multiline = True
        Me.TxtTDet.Name = "TxtTDet"
        Me.TxtTDet.ReadOnly = True
        Me.TxtTDet.Size = New System.Drawing.Size(248, 39)
        Me.TxtTDet.TabIndex = 353
        Me.TxtTDet.TabStop = False
        Me.TxtTDet.Text = "شرح کالا یا خدمات"
        Me.TxtTDet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PnlTaxTooltip
        '
        Me.PnlTaxTooltip.BackColor = System.Drawing.Color.Black
        Me.PnlTaxTooltip.Controls.Add(Me.Panel8)
        Me.PnlTaxTooltip.Location = New System.Drawing.Point(68, 98)
        Me.PnlTaxTooltip.Name = "PnlTaxTooltip"
        Me.PnlTaxTooltip.Size = New System.Drawing.Size(246, 72)
        Me.PnlTaxTooltip.TabIndex = 426
        Me.PnlTaxTooltip.Visible = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.Label27)
        Me.Panel8.Controls.Add(Me.Label28)
        Me.Panel8.Controls.Add(Me.Label29)
        Me.Panel8.Location = New System.Drawing.Point(1, 1)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(244, 70)
        Me.Panel8.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(1, 50)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label27.Size = New System.Drawing.Size(240, 16)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "فعال و غیرفعال کردن:          Space (فاصله)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 31)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label28.Size = New System.Drawing.Size(239, 16)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "بعدی:                                          Enter"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label29.Location = New System.Drawing.Point(101, 10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 16)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "راهنما"
        '
        'Marquee
        '
        Me.Marquee.Image = CType(resources.GetObject("Marquee.Image"), System.Drawing.Image)
        Me.Marquee.Location = New System.Drawing.Point(-9, 315)
        Me.Marquee.Name = "Marquee"
        Me.Marquee.Size = New System.Drawing.Size(30, 30)
        Me.Marquee.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Marquee.TabIndex = 359
        Me.Marquee.TabStop = False
        Me.Marquee.Visible = False
        '
        'MarqueeCheck
        '
        Me.MarqueeCheck.Image = CType(resources.GetObject("MarqueeCheck.Image"), System.Drawing.Image)
        Me.MarqueeCheck.Location = New System.Drawing.Point(-9, 266)
        Me.MarqueeCheck.Name = "MarqueeCheck"
        Me.MarqueeCheck.Size = New System.Drawing.Size(30, 30)
        Me.MarqueeCheck.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MarqueeCheck.TabIndex = 360
        Me.MarqueeCheck.TabStop = False
        Me.MarqueeCheck.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem, Me.بالاToolStripMenuItem, Me.پایینToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(100, 70)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = CType(resources.GetObject("DeleteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.DeleteToolStripMenuItem.Text = "حذف"
        Me.DeleteToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'بالاToolStripMenuItem
        '
        Me.بالاToolStripMenuItem.Name = "بالاToolStripMenuItem"
        Me.بالاToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.بالاToolStripMenuItem.Text = "بالا"
        '
        'پایینToolStripMenuItem
        '
        Me.پایینToolStripMenuItem.Name = "پایینToolStripMenuItem"
        Me.پایینToolStripMenuItem.Size = New System.Drawing.Size(99, 22)
        Me.پایینToolStripMenuItem.Text = "پایین"
        '
        'Txtf
        '
        Me.Txtf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Txtf.Location = New System.Drawing.Point(581, 0)
        Me.Txtf.MaxLength = 40
        Me.Txtf.Name = "Txtf"
        Me.Txtf.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Txtf.Size = New System.Drawing.Size(34, 21)
        Me.Txtf.TabIndex = 362
        Me.Txtf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txtf.Visible = False
        '
        'TxtBDate
        '
        Me.TxtBDate.Location = New System.Drawing.Point(39, 28)
        Me.TxtBDate.Mask = "0000/00/00"
        Me.TxtBDate.Name = "TxtBDate"
        Me.TxtBDate.Size = New System.Drawing.Size(73, 21)
        Me.TxtBDate.TabIndex = 20
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Location = New System.Drawing.Point(27, 169)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(804, 440)
        Me.Panel4.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(116, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 407
        Me.Label10.Text = "ساعت:"
        '
        'TxtTime
        '
        Me.TxtTime.Location = New System.Drawing.Point(75, 51)
        Me.TxtTime.Mask = "00:00"
        Me.TxtTime.Name = "TxtTime"
        Me.TxtTime.Size = New System.Drawing.Size(37, 21)
        Me.TxtTime.TabIndex = 21
        Me.TxtTime.ValidatingType = GetType(Date)
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label24.Location = New System.Drawing.Point(328, 116)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label24.Size = New System.Drawing.Size(55, 13)
        Me.Label24.TabIndex = 419
        Me.Label24.Text = "کد پستی:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label22.Location = New System.Drawing.Point(507, 116)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label22.Size = New System.Drawing.Size(33, 13)
        Me.Label22.TabIndex = 418
        Me.Label22.Text = "شهر:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label21.Location = New System.Drawing.Point(655, 116)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label21.Size = New System.Drawing.Size(39, 13)
        Me.Label21.TabIndex = 417
        Me.Label21.Text = "استان:"
        '
        'LblRegNo
        '
        Me.LblRegNo.AutoSize = True
        Me.LblRegNo.BackColor = System.Drawing.Color.Transparent
        Me.LblRegNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblRegNo.Location = New System.Drawing.Point(138, 90)
        Me.LblRegNo.Name = "LblRegNo"
        Me.LblRegNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblRegNo.Size = New System.Drawing.Size(70, 13)
        Me.LblRegNo.TabIndex = 416
        Me.LblRegNo.Text = "شناسه ملی:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label19.Location = New System.Drawing.Point(324, 90)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label19.Size = New System.Drawing.Size(83, 13)
        Me.Label19.TabIndex = 415
        Me.Label19.Text = "شماره اقتصادی:"
        '
        'TxtCity
        '
        Me.TxtCity.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtCity.Location = New System.Drawing.Point(406, 112)
        Me.TxtCity.MaxLength = 20
        Me.TxtCity.Name = "TxtCity"
        Me.TxtCity.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtCity.Size = New System.Drawing.Size(97, 21)
        Me.TxtCity.TabIndex = 7
        '
        'TxtState
        '
        Me.TxtState.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtState.Location = New System.Drawing.Point(561, 112)
        Me.TxtState.MaxLength = 20
        Me.TxtState.Name = "TxtState"
        Me.TxtState.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtState.Size = New System.Drawing.Size(94, 21)
        Me.TxtState.TabIndex = 6
        '
        'TxtPcode
        '
        Me.TxtPcode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtPcode.Location = New System.Drawing.Point(210, 112)
        Me.TxtPcode.MaxLength = 10
        Me.TxtPcode.Name = "TxtPcode"
        Me.TxtPcode.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtPcode.Size = New System.Drawing.Size(114, 21)
        Me.TxtPcode.TabIndex = 8
        '
        'TxtANo
        '
        Me.TxtANo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtANo.Location = New System.Drawing.Point(210, 86)
        Me.TxtANo.MaxLength = 12
        Me.TxtANo.Name = "TxtANo"
        Me.TxtANo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtANo.Size = New System.Drawing.Size(114, 21)
        Me.TxtANo.TabIndex = 3
        '
        'TxtRegNo
        '
        Me.TxtRegNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtRegNo.Location = New System.Drawing.Point(25, 86)
        Me.TxtRegNo.MaxLength = 11
        Me.TxtRegNo.Name = "TxtRegNo"
        Me.TxtRegNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtRegNo.Size = New System.Drawing.Size(110, 21)
        Me.TxtRegNo.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label11.Location = New System.Drawing.Point(655, 90)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 420
        Me.Label11.Text = "خریدار:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label12.Location = New System.Drawing.Point(138, 116)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 421
        Me.Label12.Text = "تلفن:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.Location = New System.Drawing.Point(783, 143)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 422
        Me.Label13.Text = "نشانی:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label16.Location = New System.Drawing.Point(138, 143)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 424
        Me.Label16.Text = " همراه:"
        '
        'TxtCellPhone
        '
        Me.TxtCellPhone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCellPhone.Location = New System.Drawing.Point(25, 139)
        Me.TxtCellPhone.MaxLength = 11
        Me.TxtCellPhone.Name = "TxtCellPhone"
        Me.TxtCellPhone.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtCellPhone.Size = New System.Drawing.Size(110, 21)
        Me.TxtCellPhone.TabIndex = 11
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label30.Location = New System.Drawing.Point(779, 90)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label30.Size = New System.Drawing.Size(47, 13)
        Me.Label30.TabIndex = 428
        Me.Label30.Text = "اشتراک:"
        '
        'TxtSubScribeNo
        '
        Me.TxtSubScribeNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtSubScribeNo.Location = New System.Drawing.Point(700, 86)
        Me.TxtSubScribeNo.MaxLength = 20
        Me.TxtSubScribeNo.Name = "TxtSubScribeNo"
        Me.TxtSubScribeNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtSubScribeNo.Size = New System.Drawing.Size(66, 21)
        Me.TxtSubScribeNo.TabIndex = 0
        '
        'LblPreFactor
        '
        Me.LblPreFactor.Location = New System.Drawing.Point(355, 42)
        Me.LblPreFactor.Name = "LblPreFactor"
        Me.LblPreFactor.Size = New System.Drawing.Size(61, 18)
        Me.LblPreFactor.TabIndex = 429
        Me.LblPreFactor.Text = "پیش فاکتور"
        Me.LblPreFactor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblPreFactor.Visible = False
        '
        'TxtRegNo2
        '
        Me.TxtRegNo2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtRegNo2.Location = New System.Drawing.Point(695, 112)
        Me.TxtRegNo2.MaxLength = 10
        Me.TxtRegNo2.Name = "TxtRegNo2"
        Me.TxtRegNo2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TxtRegNo2.Size = New System.Drawing.Size(71, 21)
        Me.TxtRegNo2.TabIndex = 5
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label31.Location = New System.Drawing.Point(765, 116)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label31.Size = New System.Drawing.Size(61, 13)
        Me.Label31.TabIndex = 431
        Me.Label31.Text = "شماره ثبت:"
        '
        'BtnConvertToFactor
        '
        Me.BtnConvertToFactor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnConvertToFactor.Location = New System.Drawing.Point(735, 612)
        Me.BtnConvertToFactor.Name = "BtnConvertToFactor"
        Me.BtnConvertToFactor.Size = New System.Drawing.Size(88, 23)
        Me.BtnConvertToFactor.TabIndex = 17
        Me.BtnConvertToFactor.Text = "تبدیل به فاکتور"
        Me.BtnConvertToFactor.UseVisualStyleBackColor = True
        Me.BtnConvertToFactor.Visible = False
        '
        'lblCustomerComments
        '
        Me.lblCustomerComments.BackColor = System.Drawing.Color.White
        Me.lblCustomerComments.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCustomerComments.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCustomerComments.ForeColor = System.Drawing.Color.Black
        Me.lblCustomerComments.Location = New System.Drawing.Point(406, 86)
        Me.lblCustomerComments.Name = "lblCustomerComments"
        Me.lblCustomerComments.Size = New System.Drawing.Size(84, 21)
        Me.lblCustomerComments.TabIndex = 2
        Me.lblCustomerComments.Text = "توضیحات خریدار"
        Me.lblCustomerComments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Button7.Location = New System.Drawing.Point(27, 613)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(88, 23)
        Me.Button7.TabIndex = 18
        Me.Button7.Text = "کپی فاکتور"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'FrmFaktorPercent
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(868, 641)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.lblCustomerComments)
        Me.Controls.Add(Me.BtnConvertToFactor)
        Me.Controls.Add(Me.TxtState)
        Me.Controls.Add(Me.TxtCity)
        Me.Controls.Add(Me.PnlTaxTooltip)
        Me.Controls.Add(Me.TxtRegNo2)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.LblPreFactor)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.TxtSubScribeNo)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TxtCellPhone)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtRegNo)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TxtPcode)
        Me.Controls.Add(Me.TxtTime)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.TxtBDate)
        Me.Controls.Add(Me.Txtf)
        Me.Controls.Add(Me.Marquee)
        Me.Controls.Add(Me.MarqueeCheck)
        Me.Controls.Add(Me.lblrecno)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LblSeSignature)
        Me.Controls.Add(Me.LblCuSignature)
        Me.Controls.Add(Me.TxtAddress)
        Me.Controls.Add(Me.TxtTel)
        Me.Controls.Add(Me.BtnVisible)
        Me.Controls.Add(Me.TxtOwner)
        Me.Controls.Add(Me.BtnInVisible)
        Me.Controls.Add(Me.LblTel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LblAddress)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtDate2)
        Me.Controls.Add(Me.TxtHeader)
        Me.Controls.Add(Me.LblWriter)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.LblPubAddress)
        Me.Controls.Add(Me.LblPubtitle)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.LblNewBill)
        Me.Controls.Add(Me.LblForms)
        Me.Controls.Add(Me.TxtDate)
        Me.Controls.Add(Me.LblID)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtml)
        Me.Controls.Add(Me.TxtANo)
        Me.Controls.Add(Me.LblRegNo)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmFaktorPercent"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "فاکتور"
        Me.Comments.ResumeLayout(False)
        Me.GrpLoad.ResumeLayout(False)
        Me.GRPPrint.ResumeLayout(False)
        Me.GRPPrint.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GrpCustomerComments.ResumeLayout(False)
        Me.GrpCustomerComments.PerformLayout()
        Me.PnlDetToolTip.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.PnlTaxTooltip.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.Marquee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MarqueeCheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
