<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGSMSms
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
        Me.components = New System.ComponentModel.Container()
        Dim dgvColumnHeaderStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dgvCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGSMSms))
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PnlSetting = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.BtnNetwork = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtnDivert = New System.Windows.Forms.Button()
        Me.BtnReceivedMessages = New System.Windows.Forms.Button()
        Me.BtnAutoRespond = New System.Windows.Forms.Button()
        Me.BtnAutoMessage = New System.Windows.Forms.Button()
        Me.BtnSignal = New System.Windows.Forms.Button()
        Me.BtnUnsub = New System.Windows.Forms.Button()
        Me.BtnModemStatus = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BtnCredit = New System.Windows.Forms.Button()
        Me.TxtUSSD = New System.Windows.Forms.TextBox()
        Me.PnlRecievedSms = New System.Windows.Forms.Panel()
        Me.BtnReceivedDelete = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.ReceiveContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PnlQueue = New System.Windows.Forms.Panel()
        Me.BtnAllQueueDelete = New System.Windows.Forms.Button()
        Me.LblSendStatus = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnSendStatus = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DGVQueue = New System.Windows.Forms.DataGridView()
        Me.QueueContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ارسالToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PnlSendedSms = New System.Windows.Forms.Panel()
        Me.BtnAllSendDeleted = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.DGVSent = New System.Windows.Forms.DataGridView()
        Me.SendContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PnlSendSms = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LblGroupCustomers = New System.Windows.Forms.Label()
        Me.CmbGroup = New System.Windows.Forms.ComboBox()
        Me.RBGroup = New System.Windows.Forms.RadioButton()
        Me.BtnExcelInput = New System.Windows.Forms.Button()
        Me.LblInNumbers = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TxtInNumbers = New System.Windows.Forms.TextBox()
        Me.LblCusCellPhone = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TxtCustomerName = New System.Windows.Forms.TextBox()
        Me.LblAllCustomer = New System.Windows.Forms.Label()
        Me.RBInputNumber = New System.Windows.Forms.RadioButton()
        Me.RBSpecialCustomer = New System.Windows.Forms.RadioButton()
        Me.RBAllCustomer = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtSmsBodySend = New PublicControlsCyrimex.GSMSmsCalculator()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnSend = New System.Windows.Forms.Button()
        Me.PnlSupport = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LblPlanName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RbSetting = New System.Windows.Forms.RadioButton()
        Me.RbSendSms = New System.Windows.Forms.RadioButton()
        Me.RbRecievedSms = New System.Windows.Forms.RadioButton()
        Me.RbSendedSms = New System.Windows.Forms.RadioButton()
        Me.RBSupport = New System.Windows.Forms.RadioButton()
        Me.RBPlanInfo = New System.Windows.Forms.RadioButton()
        Me.LblNewMessageCount = New System.Windows.Forms.Label()
        Me.OFD = New System.Windows.Forms.OpenFileDialog()
        Me.SFD = New System.Windows.Forms.SaveFileDialog()
        Me.PnlLoading = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TimerChangePanel = New System.Windows.Forms.Timer(Me.components)
        Me.RbQueue = New System.Windows.Forms.RadioButton()
        Me.TimerFillGrid = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.PnlSetting.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.PnlRecievedSms.SuspendLayout()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReceiveContextMenuStrip1.SuspendLayout()
        Me.PnlQueue.SuspendLayout()
        CType(Me.DGVQueue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.QueueContextMenuStrip1.SuspendLayout()
        Me.PnlSendedSms.SuspendLayout()
        CType(Me.DGVSent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SendContextMenuStrip1.SuspendLayout()
        Me.PnlSendSms.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PnlLoading.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblGroupCustomers)
        Me.GroupBox1.Controls.Add(Me.CmbGroup)
        Me.GroupBox1.Controls.Add(Me.PnlSendSms)
        Me.GroupBox1.Controls.Add(Me.RBGroup)
        Me.GroupBox1.Controls.Add(Me.PnlSetting)
        Me.GroupBox1.Controls.Add(Me.PnlRecievedSms)
        Me.GroupBox1.Controls.Add(Me.PnlQueue)
        Me.GroupBox1.Controls.Add(Me.PnlSendedSms)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 40)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox1.Size = New System.Drawing.Size(714, 532)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'PnlSetting
        '
        Me.PnlSetting.Controls.Add(Me.SplitContainer1)
        Me.PnlSetting.Location = New System.Drawing.Point(3, 14)
        Me.PnlSetting.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnlSetting.Name = "PnlSetting"
        Me.PnlSetting.Size = New System.Drawing.Size(708, 505)
        Me.PnlSetting.TabIndex = 1
        Me.PnlSetting.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnNetwork)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnDivert)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnReceivedMessages)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnAutoRespond)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnAutoMessage)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnSignal)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnUnsub)
        Me.SplitContainer1.Panel1.Controls.Add(Me.BtnModemStatus)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.BtnCredit)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TxtUSSD)
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.Size = New System.Drawing.Size(708, 505)
        Me.SplitContainer1.SplitterDistance = 216
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 1
        '
        'BtnNetwork
        '
        Me.BtnNetwork.Location = New System.Drawing.Point(133, 168)
        Me.BtnNetwork.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnNetwork.Name = "BtnNetwork"
        Me.BtnNetwork.Size = New System.Drawing.Size(218, 33)
        Me.BtnNetwork.TabIndex = 47
        Me.BtnNetwork.Text = "دریافت وضعیت شبکه"
        Me.BtnNetwork.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(357, 168)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(218, 33)
        Me.Button1.TabIndex = 46
        Me.Button1.Text = "حذف همه ی پیام های سیم کارت"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BtnDivert
        '
        Me.BtnDivert.Location = New System.Drawing.Point(469, 47)
        Me.BtnDivert.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnDivert.Name = "BtnDivert"
        Me.BtnDivert.Size = New System.Drawing.Size(218, 36)
        Me.BtnDivert.TabIndex = 41
        Me.BtnDivert.Text = "انتقال پیام‌ها"
        Me.BtnDivert.UseVisualStyleBackColor = True
        '
        'BtnReceivedMessages
        '
        Me.BtnReceivedMessages.Location = New System.Drawing.Point(694, 113)
        Me.BtnReceivedMessages.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnReceivedMessages.Name = "BtnReceivedMessages"
        Me.BtnReceivedMessages.Size = New System.Drawing.Size(218, 33)
        Me.BtnReceivedMessages.TabIndex = 45
        Me.BtnReceivedMessages.Text = "پیام های دریافتی"
        Me.BtnReceivedMessages.UseVisualStyleBackColor = True
        Me.BtnReceivedMessages.Visible = False
        '
        'BtnAutoRespond
        '
        Me.BtnAutoRespond.Location = New System.Drawing.Point(21, 47)
        Me.BtnAutoRespond.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnAutoRespond.Name = "BtnAutoRespond"
        Me.BtnAutoRespond.Size = New System.Drawing.Size(218, 36)
        Me.BtnAutoRespond.TabIndex = 8
        Me.BtnAutoRespond.Text = "پاسخگویی‌خودکار"
        Me.BtnAutoRespond.UseVisualStyleBackColor = True
        '
        'BtnAutoMessage
        '
        Me.BtnAutoMessage.Location = New System.Drawing.Point(21, 87)
        Me.BtnAutoMessage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnAutoMessage.Name = "BtnAutoMessage"
        Me.BtnAutoMessage.Size = New System.Drawing.Size(218, 36)
        Me.BtnAutoMessage.TabIndex = 9
        Me.BtnAutoMessage.Text = "پیام‌های خودکار"
        Me.BtnAutoMessage.UseVisualStyleBackColor = True
        '
        'BtnSignal
        '
        Me.BtnSignal.Location = New System.Drawing.Point(357, 127)
        Me.BtnSignal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSignal.Name = "BtnSignal"
        Me.BtnSignal.Size = New System.Drawing.Size(218, 33)
        Me.BtnSignal.TabIndex = 44
        Me.BtnSignal.Text = "دریافت وضعیت سیگنال"
        Me.BtnSignal.UseVisualStyleBackColor = True
        '
        'BtnUnsub
        '
        Me.BtnUnsub.Location = New System.Drawing.Point(245, 47)
        Me.BtnUnsub.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnUnsub.Name = "BtnUnsub"
        Me.BtnUnsub.Size = New System.Drawing.Size(218, 36)
        Me.BtnUnsub.TabIndex = 7
        Me.BtnUnsub.Text = "لغو عضویت"
        Me.BtnUnsub.UseVisualStyleBackColor = True
        '
        'BtnModemStatus
        '
        Me.BtnModemStatus.Location = New System.Drawing.Point(133, 127)
        Me.BtnModemStatus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnModemStatus.Name = "BtnModemStatus"
        Me.BtnModemStatus.Size = New System.Drawing.Size(218, 33)
        Me.BtnModemStatus.TabIndex = 42
        Me.BtnModemStatus.Text = "دریافت وضعیت مودم"
        Me.BtnModemStatus.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("B Titr", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label16.Location = New System.Drawing.Point(299, 2)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(111, 33)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "تنظیمات اصلی"
        '
        'BtnCredit
        '
        Me.BtnCredit.Location = New System.Drawing.Point(245, 148)
        Me.BtnCredit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnCredit.Name = "BtnCredit"
        Me.BtnCredit.Size = New System.Drawing.Size(218, 33)
        Me.BtnCredit.TabIndex = 0
        Me.BtnCredit.Text = "اجرای USSD"
        Me.BtnCredit.UseVisualStyleBackColor = True
        '
        'TxtUSSD
        '
        Me.TxtUSSD.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.TxtUSSD.Location = New System.Drawing.Point(249, 104)
        Me.TxtUSSD.Name = "TxtUSSD"
        Me.TxtUSSD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtUSSD.Size = New System.Drawing.Size(213, 27)
        Me.TxtUSSD.TabIndex = 43
        '
        'PnlRecievedSms
        '
        Me.PnlRecievedSms.Controls.Add(Me.BtnReceivedDelete)
        Me.PnlRecievedSms.Controls.Add(Me.Label25)
        Me.PnlRecievedSms.Controls.Add(Me.DGV)
        Me.PnlRecievedSms.Location = New System.Drawing.Point(3, 14)
        Me.PnlRecievedSms.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnlRecievedSms.Name = "PnlRecievedSms"
        Me.PnlRecievedSms.Size = New System.Drawing.Size(708, 505)
        Me.PnlRecievedSms.TabIndex = 3
        Me.PnlRecievedSms.Visible = False
        '
        'BtnReceivedDelete
        '
        Me.BtnReceivedDelete.Location = New System.Drawing.Point(530, 10)
        Me.BtnReceivedDelete.Name = "BtnReceivedDelete"
        Me.BtnReceivedDelete.Size = New System.Drawing.Size(169, 31)
        Me.BtnReceivedDelete.TabIndex = 17
        Me.BtnReceivedDelete.Text = "حذف پیام های دریافتی"
        Me.BtnReceivedDelete.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label25.Location = New System.Drawing.Point(287, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(133, 37)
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
        dgvColumnHeaderStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dgvColumnHeaderStyle2.BackColor = System.Drawing.SystemColors.Control
        dgvColumnHeaderStyle2.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        dgvColumnHeaderStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        dgvColumnHeaderStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgvColumnHeaderStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgvColumnHeaderStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV.ColumnHeadersDefaultCellStyle = dgvColumnHeaderStyle2
        Me.DGV.ColumnHeadersHeight = 40
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGV.ContextMenuStrip = Me.ReceiveContextMenuStrip1
        dgvCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        dgvCellStyle2.BackColor = System.Drawing.SystemColors.Window
        dgvCellStyle2.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        dgvCellStyle2.ForeColor = System.Drawing.Color.Black
        dgvCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgvCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgvCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.DefaultCellStyle = dgvCellStyle2
        Me.DGV.Location = New System.Drawing.Point(9, 47)
        Me.DGV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DGV.Name = "DGV"
        Me.DGV.RowHeadersWidth = 20
        Me.DGV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGV.RowTemplate.Height = 25
        Me.DGV.RowTemplate.ReadOnly = True
        Me.DGV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV.Size = New System.Drawing.Size(690, 455)
        Me.DGV.TabIndex = 0
        Me.DGV.TabStop = False
        '
        'ReceiveContextMenuStrip1
        '
        Me.ReceiveContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.ReceiveContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ReceiveContextMenuStrip1.Size = New System.Drawing.Size(115, 48)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem3.Text = "مشاهده"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem4.Text = "حذف"
        Me.ToolStripMenuItem4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PnlQueue
        '
        Me.PnlQueue.Controls.Add(Me.BtnAllQueueDelete)
        Me.PnlQueue.Controls.Add(Me.LblSendStatus)
        Me.PnlQueue.Controls.Add(Me.Label4)
        Me.PnlQueue.Controls.Add(Me.BtnSendStatus)
        Me.PnlQueue.Controls.Add(Me.Label2)
        Me.PnlQueue.Controls.Add(Me.DGVQueue)
        Me.PnlQueue.Location = New System.Drawing.Point(3, 14)
        Me.PnlQueue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnlQueue.Name = "PnlQueue"
        Me.PnlQueue.Size = New System.Drawing.Size(708, 505)
        Me.PnlQueue.TabIndex = 4
        Me.PnlQueue.Visible = False
        '
        'BtnAllQueueDelete
        '
        Me.BtnAllQueueDelete.Location = New System.Drawing.Point(566, 10)
        Me.BtnAllQueueDelete.Name = "BtnAllQueueDelete"
        Me.BtnAllQueueDelete.Size = New System.Drawing.Size(132, 31)
        Me.BtnAllQueueDelete.TabIndex = 15
        Me.BtnAllQueueDelete.Text = "حذف پیام های صف"
        Me.BtnAllQueueDelete.UseVisualStyleBackColor = True
        '
        'LblSendStatus
        '
        Me.LblSendStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSendStatus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblSendStatus.ForeColor = System.Drawing.Color.Green
        Me.LblSendStatus.Location = New System.Drawing.Point(114, 13)
        Me.LblSendStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSendStatus.Name = "LblSendStatus"
        Me.LblSendStatus.Size = New System.Drawing.Size(96, 24)
        Me.LblSendStatus.TabIndex = 14
        Me.LblSendStatus.Text = "در حال ارسال"
        Me.LblSendStatus.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Location = New System.Drawing.Point(206, 13)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 24)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "وضعیت:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BtnSendStatus
        '
        Me.BtnSendStatus.Location = New System.Drawing.Point(9, 10)
        Me.BtnSendStatus.Name = "BtnSendStatus"
        Me.BtnSendStatus.Size = New System.Drawing.Size(98, 31)
        Me.BtnSendStatus.TabIndex = 4
        Me.BtnSendStatus.Text = "توقف ارسال"
        Me.BtnSendStatus.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.Location = New System.Drawing.Point(288, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 37)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "صف ارسال"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DGVQueue
        '
        Me.DGVQueue.AllowUserToAddRows = False
        Me.DGVQueue.AllowUserToDeleteRows = False
        Me.DGVQueue.AllowUserToResizeColumns = False
        Me.DGVQueue.AllowUserToResizeRows = False
        dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle1.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        dataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVQueue.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1
        Me.DGVQueue.ColumnHeadersHeight = 40
        Me.DGVQueue.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVQueue.ContextMenuStrip = Me.QueueContextMenuStrip1
        dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        dataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        dataGridViewCellStyle2.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        dataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        dataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVQueue.DefaultCellStyle = dataGridViewCellStyle2
        Me.DGVQueue.Location = New System.Drawing.Point(9, 47)
        Me.DGVQueue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DGVQueue.Name = "DGVQueue"
        Me.DGVQueue.RowHeadersWidth = 20
        Me.DGVQueue.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGVQueue.RowTemplate.Height = 25
        Me.DGVQueue.RowTemplate.ReadOnly = True
        Me.DGVQueue.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVQueue.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVQueue.Size = New System.Drawing.Size(690, 455)
        Me.DGVQueue.TabIndex = 0
        Me.DGVQueue.TabStop = False
        '
        'QueueContextMenuStrip1
        '
        Me.QueueContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripMenuItem, Me.ارسالToolStripMenuItem})
        Me.QueueContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.QueueContextMenuStrip1.Size = New System.Drawing.Size(103, 48)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Image = CType(resources.GetObject("DeleteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.DeleteToolStripMenuItem.Text = "حذف"
        Me.DeleteToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ارسالToolStripMenuItem
        '
        Me.ارسالToolStripMenuItem.Name = "ارسالToolStripMenuItem"
        Me.ارسالToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.ارسالToolStripMenuItem.Text = "ارسال"
        '
        'PnlSendedSms
        '
        Me.PnlSendedSms.Controls.Add(Me.BtnAllSendDeleted)
        Me.PnlSendedSms.Controls.Add(Me.Label34)
        Me.PnlSendedSms.Controls.Add(Me.DGVSent)
        Me.PnlSendedSms.Location = New System.Drawing.Point(3, 14)
        Me.PnlSendedSms.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnlSendedSms.Name = "PnlSendedSms"
        Me.PnlSendedSms.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.PnlSendedSms.Size = New System.Drawing.Size(708, 505)
        Me.PnlSendedSms.TabIndex = 4
        Me.PnlSendedSms.Visible = False
        '
        'BtnAllSendDeleted
        '
        Me.BtnAllSendDeleted.Location = New System.Drawing.Point(529, 10)
        Me.BtnAllSendDeleted.Name = "BtnAllSendDeleted"
        Me.BtnAllSendDeleted.Size = New System.Drawing.Size(169, 31)
        Me.BtnAllSendDeleted.TabIndex = 16
        Me.BtnAllSendDeleted.Text = "حذف پیام های ارسالی"
        Me.BtnAllSendDeleted.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("B Titr", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label34.Location = New System.Drawing.Point(287, 2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(133, 37)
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
        dataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        dataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle3.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        dataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVSent.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle3
        Me.DGVSent.ColumnHeadersHeight = 40
        Me.DGVSent.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DGVSent.ContextMenuStrip = Me.SendContextMenuStrip1
        dataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        dataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        dataGridViewCellStyle4.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        dataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        dataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSent.DefaultCellStyle = dataGridViewCellStyle4
        Me.DGVSent.Location = New System.Drawing.Point(9, 47)
        Me.DGVSent.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DGVSent.Name = "DGVSent"
        Me.DGVSent.RowHeadersWidth = 20
        Me.DGVSent.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DGVSent.RowTemplate.Height = 25
        Me.DGVSent.RowTemplate.ReadOnly = True
        Me.DGVSent.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVSent.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVSent.Size = New System.Drawing.Size(690, 455)
        Me.DGVSent.TabIndex = 0
        '
        'SendContextMenuStrip1
        '
        Me.SendContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.SendContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.SendContextMenuStrip1.Size = New System.Drawing.Size(115, 48)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem1.Text = "مشاهده"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(114, 22)
        Me.ToolStripMenuItem2.Text = "حذف"
        Me.ToolStripMenuItem2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PnlSendSms
        '
        Me.PnlSendSms.Controls.Add(Me.GroupBox5)
        Me.PnlSendSms.Controls.Add(Me.GroupBox4)
        Me.PnlSendSms.Location = New System.Drawing.Point(3, 14)
        Me.PnlSendSms.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnlSendSms.Name = "PnlSendSms"
        Me.PnlSendSms.Size = New System.Drawing.Size(708, 505)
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
        Me.GroupBox5.Location = New System.Drawing.Point(354, -11)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox5.Size = New System.Drawing.Size(350, 510)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        '
        'LblGroupCustomers
        '
        Me.LblGroupCustomers.Location = New System.Drawing.Point(697, 99)
        Me.LblGroupCustomers.Name = "LblGroupCustomers"
        Me.LblGroupCustomers.Size = New System.Drawing.Size(197, 31)
        Me.LblGroupCustomers.TabIndex = 14
        Me.LblGroupCustomers.Text = "تعداد 0 شماره فعال"
        Me.LblGroupCustomers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblGroupCustomers.Visible = False
        '
        'CmbGroup
        '
        Me.CmbGroup.Enabled = False
        Me.CmbGroup.FormattingEnabled = True
        Me.CmbGroup.Location = New System.Drawing.Point(689, 98)
        Me.CmbGroup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbGroup.Name = "CmbGroup"
        Me.CmbGroup.Size = New System.Drawing.Size(212, 32)
        Me.CmbGroup.TabIndex = 13
        Me.CmbGroup.Visible = False
        '
        'RBGroup
        '
        Me.RBGroup.AutoSize = True
        Me.RBGroup.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RBGroup.Location = New System.Drawing.Point(734, 100)
        Me.RBGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RBGroup.Name = "RBGroup"
        Me.RBGroup.Size = New System.Drawing.Size(123, 28)
        Me.RBGroup.TabIndex = 12
        Me.RBGroup.Text = "یک گروه خاص"
        Me.RBGroup.UseVisualStyleBackColor = True
        Me.RBGroup.Visible = False
        '
        'BtnExcelInput
        '
        Me.BtnExcelInput.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnExcelInput.Location = New System.Drawing.Point(8, 390)
        Me.BtnExcelInput.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnExcelInput.Name = "BtnExcelInput"
        Me.BtnExcelInput.Size = New System.Drawing.Size(336, 35)
        Me.BtnExcelInput.TabIndex = 5
        Me.BtnExcelInput.Text = "خواندن از فایل اکسل"
        Me.BtnExcelInput.UseVisualStyleBackColor = True
        '
        'LblInNumbers
        '
        Me.LblInNumbers.Location = New System.Drawing.Point(19, 261)
        Me.LblInNumbers.Name = "LblInNumbers"
        Me.LblInNumbers.Size = New System.Drawing.Size(166, 31)
        Me.LblInNumbers.TabIndex = 11
        Me.LblInNumbers.Text = "تعداد 0 شماره"
        Me.LblInNumbers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(7, 428)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(335, 78)
        Me.TextBox3.TabIndex = 10
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "می توانید بیش از یک شماره وارد نمایید." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "برای وارد کردن بیش از یک شماره لطفاً شماره‌ه" & _
            "ا را به وسیله ; از هم جدا کنید." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "شماره‌های نامعتبر از لیست ارسال حذف خواهند شد."
        '
        'TxtInNumbers
        '
        Me.TxtInNumbers.Location = New System.Drawing.Point(8, 297)
        Me.TxtInNumbers.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtInNumbers.Multiline = True
        Me.TxtInNumbers.Name = "TxtInNumbers"
        Me.TxtInNumbers.Size = New System.Drawing.Size(335, 88)
        Me.TxtInNumbers.TabIndex = 4
        '
        'LblCusCellPhone
        '
        Me.LblCusCellPhone.Location = New System.Drawing.Point(8, 194)
        Me.LblCusCellPhone.Name = "LblCusCellPhone"
        Me.LblCusCellPhone.Size = New System.Drawing.Size(212, 31)
        Me.LblCusCellPhone.TabIndex = 8
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label31.Location = New System.Drawing.Point(117, 14)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(106, 24)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "انتخاب مخاطب"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(233, 193)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 31)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "شماره تلفن همراه:"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(222, 156)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(121, 31)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "نام و نام خانوادگی"
        '
        'TxtCustomerName
        '
        Me.TxtCustomerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TxtCustomerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtCustomerName.Location = New System.Drawing.Point(8, 154)
        Me.TxtCustomerName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TxtCustomerName.Name = "TxtCustomerName"
        Me.TxtCustomerName.Size = New System.Drawing.Size(212, 32)
        Me.TxtCustomerName.TabIndex = 2
        '
        'LblAllCustomer
        '
        Me.LblAllCustomer.Location = New System.Drawing.Point(9, 49)
        Me.LblAllCustomer.Name = "LblAllCustomer"
        Me.LblAllCustomer.Size = New System.Drawing.Size(197, 31)
        Me.LblAllCustomer.TabIndex = 3
        Me.LblAllCustomer.Text = "تعداد 0 شماره فعال"
        Me.LblAllCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RBInputNumber
        '
        Me.RBInputNumber.AutoSize = True
        Me.RBInputNumber.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RBInputNumber.Location = New System.Drawing.Point(198, 262)
        Me.RBInputNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RBInputNumber.Name = "RBInputNumber"
        Me.RBInputNumber.Size = New System.Drawing.Size(144, 28)
        Me.RBInputNumber.TabIndex = 3
        Me.RBInputNumber.Text = "وارد کردن شماره"
        Me.RBInputNumber.UseVisualStyleBackColor = True
        '
        'RBSpecialCustomer
        '
        Me.RBSpecialCustomer.AutoSize = True
        Me.RBSpecialCustomer.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RBSpecialCustomer.Location = New System.Drawing.Point(203, 122)
        Me.RBSpecialCustomer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RBSpecialCustomer.Name = "RBSpecialCustomer"
        Me.RBSpecialCustomer.Size = New System.Drawing.Size(139, 28)
        Me.RBSpecialCustomer.TabIndex = 1
        Me.RBSpecialCustomer.Text = "یک مشتری خاص"
        Me.RBSpecialCustomer.UseVisualStyleBackColor = True
        '
        'RBAllCustomer
        '
        Me.RBAllCustomer.AutoSize = True
        Me.RBAllCustomer.Checked = True
        Me.RBAllCustomer.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.RBAllCustomer.Location = New System.Drawing.Point(216, 48)
        Me.RBAllCustomer.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RBAllCustomer.Name = "RBAllCustomer"
        Me.RBAllCustomer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RBAllCustomer.Size = New System.Drawing.Size(127, 28)
        Me.RBAllCustomer.TabIndex = 0
        Me.RBAllCustomer.TabStop = True
        Me.RBAllCustomer.Text = "همه‌ی مخاطبین"
        Me.RBAllCustomer.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtSmsBodySend)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.BtnSend)
        Me.GroupBox4.Location = New System.Drawing.Point(6, -12)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox4.Size = New System.Drawing.Size(346, 511)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'txtSmsBodySend
        '
        Me.txtSmsBodySend.englishUnit = 0R
        Me.txtSmsBodySend.Font = New System.Drawing.Font("B Yekan", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtSmsBodySend.IsPersian = False
        Me.txtSmsBodySend.Location = New System.Drawing.Point(38, 132)
        Me.txtSmsBodySend.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.txtSmsBodySend.MsgCount = 0
        Me.txtSmsBodySend.Name = "txtSmsBodySend"
        Me.txtSmsBodySend.persianPrice = 0
        Me.txtSmsBodySend.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSmsBodySend.SendCount = 0
        Me.txtSmsBodySend.SignatureText = Nothing
        Me.txtSmsBodySend.Size = New System.Drawing.Size(270, 222)
        Me.txtSmsBodySend.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(225, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 31)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "متن پیام"
        '
        'BtnSend
        '
        Me.BtnSend.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.BtnSend.Location = New System.Drawing.Point(38, 357)
        Me.BtnSend.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BtnSend.Name = "BtnSend"
        Me.BtnSend.Size = New System.Drawing.Size(270, 56)
        Me.BtnSend.TabIndex = 1
        Me.BtnSend.Text = "ارسال"
        Me.BtnSend.UseVisualStyleBackColor = True
        '
        'PnlSupport
        '
        Me.PnlSupport.Location = New System.Drawing.Point(955, 125)
        Me.PnlSupport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnlSupport.Name = "PnlSupport"
        Me.PnlSupport.Size = New System.Drawing.Size(708, 505)
        Me.PnlSupport.TabIndex = 4
        Me.PnlSupport.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox2.Size = New System.Drawing.Size(851, 43)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label22.Location = New System.Drawing.Point(381, 17)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(138, 24)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "مدیریت پیامک GSM"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LblPlanName
        '
        Me.LblPlanName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblPlanName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblPlanName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblPlanName.Location = New System.Drawing.Point(834, -6)
        Me.LblPlanName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblPlanName.Name = "LblPlanName"
        Me.LblPlanName.Size = New System.Drawing.Size(148, 26)
        Me.LblPlanName.TabIndex = 5
        Me.LblPlanName.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(978, -6)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 24)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "نوع حساب:"
        Me.Label3.Visible = False
        '
        'RbSetting
        '
        Me.RbSetting.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbSetting.Checked = True
        Me.RbSetting.Location = New System.Drawing.Point(725, 51)
        Me.RbSetting.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RbSetting.Name = "RbSetting"
        Me.RbSetting.Size = New System.Drawing.Size(133, 98)
        Me.RbSetting.TabIndex = 1
        Me.RbSetting.TabStop = True
        Me.RbSetting.Text = "تنظیمات"
        Me.RbSetting.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbSetting.UseVisualStyleBackColor = True
        '
        'RbSendSms
        '
        Me.RbSendSms.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbSendSms.Location = New System.Drawing.Point(726, 157)
        Me.RbSendSms.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RbSendSms.Name = "RbSendSms"
        Me.RbSendSms.Size = New System.Drawing.Size(133, 98)
        Me.RbSendSms.TabIndex = 2
        Me.RbSendSms.Text = "ارسال پیامک"
        Me.RbSendSms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbSendSms.UseVisualStyleBackColor = True
        '
        'RbRecievedSms
        '
        Me.RbRecievedSms.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbRecievedSms.Location = New System.Drawing.Point(726, 475)
        Me.RbRecievedSms.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RbRecievedSms.Name = "RbRecievedSms"
        Me.RbRecievedSms.Size = New System.Drawing.Size(133, 98)
        Me.RbRecievedSms.TabIndex = 5
        Me.RbRecievedSms.Text = "پیامک‌های دریافتی"
        Me.RbRecievedSms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbRecievedSms.UseVisualStyleBackColor = True
        '
        'RbSendedSms
        '
        Me.RbSendedSms.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbSendedSms.Location = New System.Drawing.Point(725, 263)
        Me.RbSendedSms.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RbSendedSms.Name = "RbSendedSms"
        Me.RbSendedSms.Size = New System.Drawing.Size(133, 98)
        Me.RbSendedSms.TabIndex = 3
        Me.RbSendedSms.Text = "پیامک‌های ارسالی"
        Me.RbSendedSms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbSendedSms.UseVisualStyleBackColor = True
        '
        'RBSupport
        '
        Me.RBSupport.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBSupport.Location = New System.Drawing.Point(917, 496)
        Me.RBSupport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RBSupport.Name = "RBSupport"
        Me.RBSupport.Size = New System.Drawing.Size(133, 76)
        Me.RBSupport.TabIndex = 10
        Me.RBSupport.Text = "پشتیبانی پنل پیامک"
        Me.RBSupport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBSupport.UseVisualStyleBackColor = True
        Me.RBSupport.Visible = False
        '
        'RBPlanInfo
        '
        Me.RBPlanInfo.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBPlanInfo.Location = New System.Drawing.Point(945, 184)
        Me.RBPlanInfo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RBPlanInfo.Name = "RBPlanInfo"
        Me.RBPlanInfo.Size = New System.Drawing.Size(133, 89)
        Me.RBPlanInfo.TabIndex = 0
        Me.RBPlanInfo.Text = "اطلاعات طرح فعال"
        Me.RBPlanInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBPlanInfo.UseVisualStyleBackColor = True
        Me.RBPlanInfo.Visible = False
        '
        'LblNewMessageCount
        '
        Me.LblNewMessageCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblNewMessageCount.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblNewMessageCount.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.LblNewMessageCount.ForeColor = System.Drawing.Color.Red
        Me.LblNewMessageCount.Location = New System.Drawing.Point(906, 127)
        Me.LblNewMessageCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNewMessageCount.Name = "LblNewMessageCount"
        Me.LblNewMessageCount.Size = New System.Drawing.Size(47, 26)
        Me.LblNewMessageCount.TabIndex = 14
        Me.LblNewMessageCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LblNewMessageCount.Visible = False
        '
        'PnlLoading
        '
        Me.PnlLoading.BackColor = System.Drawing.Color.Silver
        Me.PnlLoading.Controls.Add(Me.Panel1)
        Me.PnlLoading.Location = New System.Drawing.Point(8, 7)
        Me.PnlLoading.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PnlLoading.Name = "PnlLoading"
        Me.PnlLoading.Size = New System.Drawing.Size(852, 566)
        Me.PnlLoading.TabIndex = 5
        Me.PnlLoading.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(241, 233)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel1.Size = New System.Drawing.Size(367, 102)
        Me.Panel1.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("B Yekan", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label13.Location = New System.Drawing.Point(109, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(162, 32)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "لطفاً صبر کنید ..."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("B Yekan", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label7.Location = New System.Drawing.Point(83, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(228, 29)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "در حال دریافت اطلاعات از مودم"
        '
        'TimerChangePanel
        '
        Me.TimerChangePanel.Interval = 500
        '
        'RbQueue
        '
        Me.RbQueue.Appearance = System.Windows.Forms.Appearance.Button
        Me.RbQueue.Location = New System.Drawing.Point(726, 369)
        Me.RbQueue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RbQueue.Name = "RbQueue"
        Me.RbQueue.Size = New System.Drawing.Size(133, 98)
        Me.RbQueue.TabIndex = 4
        Me.RbQueue.Text = "صف ارسال"
        Me.RbQueue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RbQueue.UseVisualStyleBackColor = True
        '
        'TimerFillGrid
        '
        Me.TimerFillGrid.Enabled = True
        Me.TimerFillGrid.Interval = 60000
        '
        'FrmGSMSms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(868, 581)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlLoading)
        Me.Controls.Add(Me.RbQueue)
        Me.Controls.Add(Me.RbRecievedSms)
        Me.Controls.Add(Me.LblNewMessageCount)
        Me.Controls.Add(Me.RBPlanInfo)
        Me.Controls.Add(Me.RBSupport)
        Me.Controls.Add(Me.RbSendedSms)
        Me.Controls.Add(Me.LblPlanName)
        Me.Controls.Add(Me.RbSendSms)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.RbSetting)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PnlSupport)
        Me.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.MaximizeBox = False
        Me.Name = "FrmGSMSms"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مدیریت پیامک GSM"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PnlSetting.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.PnlRecievedSms.ResumeLayout(False)
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReceiveContextMenuStrip1.ResumeLayout(False)
        Me.PnlQueue.ResumeLayout(False)
        Me.PnlQueue.PerformLayout()
        CType(Me.DGVQueue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.QueueContextMenuStrip1.ResumeLayout(False)
        Me.PnlSendedSms.ResumeLayout(False)
        CType(Me.DGVSent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SendContextMenuStrip1.ResumeLayout(False)
        Me.PnlSendSms.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PnlLoading.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LblPlanName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PnlSetting As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BtnAutoRespond As System.Windows.Forms.Button
    Friend WithEvents BtnAutoMessage As System.Windows.Forms.Button
    Friend WithEvents RbSetting As System.Windows.Forms.RadioButton
    Friend WithEvents RbSendSms As System.Windows.Forms.RadioButton
    Friend WithEvents RbRecievedSms As System.Windows.Forms.RadioButton
    Friend WithEvents RbSendedSms As System.Windows.Forms.RadioButton
    Friend WithEvents RBSupport As System.Windows.Forms.RadioButton
    Friend WithEvents RBPlanInfo As System.Windows.Forms.RadioButton
    Friend WithEvents LblNewMessageCount As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PnlSendSms As System.Windows.Forms.Panel
    Friend WithEvents PnlRecievedSms As System.Windows.Forms.Panel
    Friend WithEvents PnlSendedSms As System.Windows.Forms.Panel
    Friend WithEvents PnlSupport As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents RBInputNumber As System.Windows.Forms.RadioButton
    Friend WithEvents RBSpecialCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents RBAllCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TxtCustomerName As System.Windows.Forms.TextBox
    Friend WithEvents LblAllCustomer As System.Windows.Forms.Label
    Friend WithEvents LblCusCellPhone As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtInNumbers As System.Windows.Forms.TextBox
    Friend WithEvents BtnSend As System.Windows.Forms.Button
    Friend WithEvents LblInNumbers As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents DGVSent As System.Windows.Forms.DataGridView
    Friend WithEvents BtnCredit As System.Windows.Forms.Button
    Friend WithEvents BtnUnsub As System.Windows.Forms.Button
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PnlLoading As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TimerChangePanel As System.Windows.Forms.Timer
    Friend WithEvents BtnDivert As System.Windows.Forms.Button
    Friend WithEvents BtnExcelInput As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnModemStatus As System.Windows.Forms.Button
    Friend WithEvents TxtUSSD As System.Windows.Forms.TextBox
    Friend WithEvents BtnSignal As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSmsBodySend As PublicControlsCyrimex.GSMSmsCalculator
    Friend WithEvents BtnReceivedMessages As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PnlQueue As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DGVQueue As System.Windows.Forms.DataGridView
    Friend WithEvents RbQueue As System.Windows.Forms.RadioButton
    Friend WithEvents BtnNetwork As System.Windows.Forms.Button
    Friend WithEvents RBGroup As System.Windows.Forms.RadioButton
    Friend WithEvents LblGroupCustomers As System.Windows.Forms.Label
    Friend WithEvents CmbGroup As System.Windows.Forms.ComboBox
    Friend WithEvents BtnSendStatus As System.Windows.Forms.Button
    Friend WithEvents LblSendStatus As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents QueueContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnAllQueueDelete As System.Windows.Forms.Button
    Friend WithEvents BtnAllSendDeleted As System.Windows.Forms.Button
    Friend WithEvents BtnReceivedDelete As System.Windows.Forms.Button
    Friend WithEvents ReceiveContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ارسالToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerFillGrid As System.Windows.Forms.Timer
End Class
