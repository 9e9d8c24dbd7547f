<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIParent1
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIParent1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.فاکتورToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ایجادفاکتورجدیدToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ایجادپیشفاکتورجدیدToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ثبتمشتریجدیدToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ایجادکالایجدیدToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.تنظیماتنرمافزارToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.تنظیماتپنلپیامکوتاهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.پشتیبانگیریازبانکاطلاعاتیToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.بازخوانیفایلپشتیبانToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ایجادبانکاطلاعاتیجدیدToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.خروجToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.گزارشاتونمودارهاToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.گزارشفاکتورToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.گزارشکالاهاToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.گزارشمشتریانToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.نمودارهاToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.دربارهیقطرهToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        Me.OFD = New System.Windows.Forms.OpenFileDialog
        Me.PicAds = New System.Windows.Forms.PictureBox
        Me.LblAdsClose = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolLblSend = New System.Windows.Forms.ToolStripLabel
        Me.GsmTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GSMReceiveTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GsmTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GsmReceiveTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ControllerTimer = New System.Windows.Forms.Timer(Me.components)
        Me.GsmReceiveTimer3 = New System.Windows.Forms.Timer(Me.components)
        Me.GsmTimer3 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PicAds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.فاکتورToolStripMenuItem, Me.گزارشاتونمودارهاToolStripMenuItem, Me.دربارهیقطرهToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'فاکتورToolStripMenuItem
        '
        Me.فاکتورToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ایجادفاکتورجدیدToolStripMenuItem, Me.ایجادپیشفاکتورجدیدToolStripMenuItem, Me.ثبتمشتریجدیدToolStripMenuItem, Me.ایجادکالایجدیدToolStripMenuItem, Me.ToolStripMenuItem1, Me.تنظیماتنرمافزارToolStripMenuItem, Me.تنظیماتپنلپیامکوتاهToolStripMenuItem, Me.ToolStripMenuItem2, Me.پشتیبانگیریازبانکاطلاعاتیToolStripMenuItem, Me.بازخوانیفایلپشتیبانToolStripMenuItem, Me.ایجادبانکاطلاعاتیجدیدToolStripMenuItem, Me.ToolStripMenuItem3, Me.خروجToolStripMenuItem})
        Me.فاکتورToolStripMenuItem.Name = "فاکتورToolStripMenuItem"
        Me.فاکتورToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.فاکتورToolStripMenuItem.Text = "فایل"
        '
        'ایجادفاکتورجدیدToolStripMenuItem
        '
        Me.ایجادفاکتورجدیدToolStripMenuItem.Name = "ایجادفاکتورجدیدToolStripMenuItem"
        Me.ایجادفاکتورجدیدToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ایجادفاکتورجدیدToolStripMenuItem.Text = "ایجاد فاکتور جدید"
        '
        'ایجادپیشفاکتورجدیدToolStripMenuItem
        '
        Me.ایجادپیشفاکتورجدیدToolStripMenuItem.Name = "ایجادپیشفاکتورجدیدToolStripMenuItem"
        Me.ایجادپیشفاکتورجدیدToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ایجادپیشفاکتورجدیدToolStripMenuItem.Text = "ایجاد پیش فاکتور جدید"
        '
        'ثبتمشتریجدیدToolStripMenuItem
        '
        Me.ثبتمشتریجدیدToolStripMenuItem.Name = "ثبتمشتریجدیدToolStripMenuItem"
        Me.ثبتمشتریجدیدToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ثبتمشتریجدیدToolStripMenuItem.Text = "ثبت مشتری جدید"
        '
        'ایجادکالایجدیدToolStripMenuItem
        '
        Me.ایجادکالایجدیدToolStripMenuItem.Name = "ایجادکالایجدیدToolStripMenuItem"
        Me.ایجادکالایجدیدToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ایجادکالایجدیدToolStripMenuItem.Text = "ایجاد کالای جدید"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(227, 6)
        '
        'تنظیماتنرمافزارToolStripMenuItem
        '
        Me.تنظیماتنرمافزارToolStripMenuItem.Name = "تنظیماتنرمافزارToolStripMenuItem"
        Me.تنظیماتنرمافزارToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.تنظیماتنرمافزارToolStripMenuItem.Text = "تنظیمات نرم افزار"
        '
        'تنظیماتپنلپیامکوتاهToolStripMenuItem
        '
        Me.تنظیماتپنلپیامکوتاهToolStripMenuItem.Name = "تنظیماتپنلپیامکوتاهToolStripMenuItem"
        Me.تنظیماتپنلپیامکوتاهToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.تنظیماتپنلپیامکوتاهToolStripMenuItem.Text = "تنظیمات پنل پیام کوتاه"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(227, 6)
        '
        'پشتیبانگیریازبانکاطلاعاتیToolStripMenuItem
        '
        Me.پشتیبانگیریازبانکاطلاعاتیToolStripMenuItem.Name = "پشتیبانگیریازبانکاطلاعاتیToolStripMenuItem"
        Me.پشتیبانگیریازبانکاطلاعاتیToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.پشتیبانگیریازبانکاطلاعاتیToolStripMenuItem.Text = "پشتیبان گیری از بانک اطلاعاتی"
        '
        'بازخوانیفایلپشتیبانToolStripMenuItem
        '
        Me.بازخوانیفایلپشتیبانToolStripMenuItem.Name = "بازخوانیفایلپشتیبانToolStripMenuItem"
        Me.بازخوانیفایلپشتیبانToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.بازخوانیفایلپشتیبانToolStripMenuItem.Text = "بازخوانی فایل پشتیبان"
        '
        'ایجادبانکاطلاعاتیجدیدToolStripMenuItem
        '
        Me.ایجادبانکاطلاعاتیجدیدToolStripMenuItem.Name = "ایجادبانکاطلاعاتیجدیدToolStripMenuItem"
        Me.ایجادبانکاطلاعاتیجدیدToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ایجادبانکاطلاعاتیجدیدToolStripMenuItem.Text = "ایجاد بانک اطلاعاتی جدید"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(227, 6)
        '
        'خروجToolStripMenuItem
        '
        Me.خروجToolStripMenuItem.Name = "خروجToolStripMenuItem"
        Me.خروجToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.خروجToolStripMenuItem.Text = "خروج"
        '
        'گزارشاتونمودارهاToolStripMenuItem
        '
        Me.گزارشاتونمودارهاToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.گزارشفاکتورToolStripMenuItem, Me.گزارشکالاهاToolStripMenuItem, Me.گزارشمشتریانToolStripMenuItem, Me.ToolStripMenuItem4, Me.نمودارهاToolStripMenuItem})
        Me.گزارشاتونمودارهاToolStripMenuItem.Name = "گزارشاتونمودارهاToolStripMenuItem"
        Me.گزارشاتونمودارهاToolStripMenuItem.Size = New System.Drawing.Size(116, 20)
        Me.گزارشاتونمودارهاToolStripMenuItem.Text = "گزارشات و نمودارها"
        '
        'گزارشفاکتورToolStripMenuItem
        '
        Me.گزارشفاکتورToolStripMenuItem.Name = "گزارشفاکتورToolStripMenuItem"
        Me.گزارشفاکتورToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.گزارشفاکتورToolStripMenuItem.Text = "گزارش فاکتور"
        '
        'گزارشکالاهاToolStripMenuItem
        '
        Me.گزارشکالاهاToolStripMenuItem.Name = "گزارشکالاهاToolStripMenuItem"
        Me.گزارشکالاهاToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.گزارشکالاهاToolStripMenuItem.Text = "گزارش کالاها"
        '
        'گزارشمشتریانToolStripMenuItem
        '
        Me.گزارشمشتریانToolStripMenuItem.Name = "گزارشمشتریانToolStripMenuItem"
        Me.گزارشمشتریانToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.گزارشمشتریانToolStripMenuItem.Text = "گزارش مشتریان"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(151, 6)
        '
        'نمودارهاToolStripMenuItem
        '
        Me.نمودارهاToolStripMenuItem.Name = "نمودارهاToolStripMenuItem"
        Me.نمودارهاToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.نمودارهاToolStripMenuItem.Text = "نمودارها"
        '
        'دربارهیقطرهToolStripMenuItem
        '
        Me.دربارهیقطرهToolStripMenuItem.Name = "دربارهیقطرهToolStripMenuItem"
        Me.دربارهیقطرهToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.دربارهیقطرهToolStripMenuItem.Text = "درباره‌ی قطره"
        '
        'OFD
        '
        Me.OFD.Filter = "Acces DataBase Files (*.MDB)|*.Mdb "
        '
        'PicAds
        '
        Me.PicAds.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicAds.BackColor = System.Drawing.Color.Transparent
        Me.PicAds.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PicAds.Location = New System.Drawing.Point(864, 27)
        Me.PicAds.Name = "PicAds"
        Me.PicAds.Size = New System.Drawing.Size(150, 300)
        Me.PicAds.TabIndex = 3
        Me.PicAds.TabStop = False
        Me.PicAds.Visible = False
        '
        'LblAdsClose
        '
        Me.LblAdsClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblAdsClose.Location = New System.Drawing.Point(999, 27)
        Me.LblAdsClose.Name = "LblAdsClose"
        Me.LblAdsClose.Size = New System.Drawing.Size(11, 13)
        Me.LblAdsClose.TabIndex = 4
        Me.LblAdsClose.Text = "X"
        Me.LblAdsClose.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolLblSend})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolStrip1.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolLblSend
        '
        Me.ToolLblSend.ActiveLinkColor = System.Drawing.Color.Black
        Me.ToolLblSend.BackColor = System.Drawing.Color.White
        Me.ToolLblSend.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolLblSend.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolLblSend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ToolLblSend.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.ToolLblSend.LinkColor = System.Drawing.Color.Black
        Me.ToolLblSend.Name = "ToolLblSend"
        Me.ToolLblSend.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.ToolLblSend.Size = New System.Drawing.Size(150, 22)
        Me.ToolLblSend.Text = "ارسال پیام‌های خودکار: فعال"
        Me.ToolLblSend.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.ToolLblSend.ToolTipText = "برای تغییر وضعیت کلیک کنید."
        Me.ToolLblSend.VisitedLinkColor = System.Drawing.Color.Black
        '
        'GsmTimer
        '
        Me.GsmTimer.Interval = 70000
        '
        'GSMReceiveTimer
        '
        Me.GSMReceiveTimer.Interval = 60000
        '
        'GsmTimer2
        '
        Me.GsmTimer2.Interval = 70000
        '
        'GsmReceiveTimer2
        '
        Me.GsmReceiveTimer2.Interval = 60000
        '
        'ControllerTimer
        '
        Me.ControllerTimer.Enabled = True
        Me.ControllerTimer.Interval = 300000
        '
        'GsmReceiveTimer3
        '
        Me.GsmReceiveTimer3.Interval = 60000
        '
        'GsmTimer3
        '
        Me.GsmTimer3.Interval = 70000
        '
        'MDIParent1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1016, 706)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.LblAdsClose)
        Me.Controls.Add(Me.PicAds)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MDIParent1"
        Me.Text = "نرم افزار مدیریت فاکتور قطره نسخه 3.3"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PicAds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents فاکتورToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ایجادفاکتورجدیدToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ایجادکالایجدیدToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents تنظیماتنرمافزارToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents پشتیبانگیریازبانکاطلاعاتیToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents بازخوانیفایلپشتیبانToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ایجادبانکاطلاعاتیجدیدToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents خروجToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents گزارشاتونمودارهاToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents گزارشفاکتورToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents گزارشکالاهاToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents گزارشمشتریانToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents نمودارهاToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents دربارهیقطرهToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PicAds As System.Windows.Forms.PictureBox
    Friend WithEvents LblAdsClose As System.Windows.Forms.Label
    Friend WithEvents ثبتمشتریجدیدToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents تنظیماتپنلپیامکوتاهToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ایجادپیشفاکتورجدیدToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolLblSend As System.Windows.Forms.ToolStripLabel
    Friend WithEvents GsmTimer As System.Windows.Forms.Timer
    Friend WithEvents GSMReceiveTimer As System.Windows.Forms.Timer
    Friend WithEvents GsmTimer2 As System.Windows.Forms.Timer
    Friend WithEvents GsmReceiveTimer2 As System.Windows.Forms.Timer
    Friend WithEvents ControllerTimer As System.Windows.Forms.Timer
    Friend WithEvents GsmReceiveTimer3 As System.Windows.Forms.Timer
    Friend WithEvents GsmTimer3 As System.Windows.Forms.Timer

End Class
