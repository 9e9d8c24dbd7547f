<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFirst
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFirst))
        Me.OFD = New System.Windows.Forms.OpenFileDialog
        Me.SFD = New System.Windows.Forms.SaveFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.LblBAddress = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PricesC = New System.Windows.Forms.PictureBox
        Me.PricesD = New System.Windows.Forms.PictureBox
        Me.Prices = New System.Windows.Forms.PictureBox
        Me.SearchC = New System.Windows.Forms.PictureBox
        Me.SearchD = New System.Windows.Forms.PictureBox
        Me.Search = New System.Windows.Forms.PictureBox
        Me.NewBookC = New System.Windows.Forms.PictureBox
        Me.NewBookD = New System.Windows.Forms.PictureBox
        Me.NewBook = New System.Windows.Forms.PictureBox
        Me.Open = New System.Windows.Forms.PictureBox
        Me.OpenO = New System.Windows.Forms.PictureBox
        Me.OpenD = New System.Windows.Forms.PictureBox
        Me.SaveD = New System.Windows.Forms.PictureBox
        Me.SaveO = New System.Windows.Forms.PictureBox
        Me.Save = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PNew = New System.Windows.Forms.PictureBox
        Me.PNewO = New System.Windows.Forms.PictureBox
        Me.PNewD = New System.Windows.Forms.PictureBox
        Me.SearchStuff = New System.Windows.Forms.PictureBox
        Me.NewStuff = New System.Windows.Forms.PictureBox
        Me.SearchStuffO = New System.Windows.Forms.PictureBox
        Me.SearchStuffD = New System.Windows.Forms.PictureBox
        Me.NewStuffO = New System.Windows.Forms.PictureBox
        Me.NewStuffD = New System.Windows.Forms.PictureBox
        Me.ChartD = New System.Windows.Forms.PictureBox
        Me.Chart = New System.Windows.Forms.PictureBox
        Me.ChartC = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.TxtAuto = New System.Windows.Forms.TextBox
        Me.PicSmsPanel = New System.Windows.Forms.PictureBox
        Me.PicSmsPanelOver = New System.Windows.Forms.PictureBox
        Me.PicCustomersOver = New System.Windows.Forms.PictureBox
        Me.PicCustomers = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.PricesC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PricesD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Prices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Search, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewBookC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewBookD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewBook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpenO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OpenD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaveD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaveO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Save, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PNewO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PNewD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchStuff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewStuff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchStuffO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchStuffD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewStuffO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewStuffD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSmsPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicSmsPanelOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCustomersOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OFD
        '
        Me.OFD.Filter = "Acces DataBase Files (*.MDB)|*.Mdb "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(617, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label1.Size = New System.Drawing.Size(130, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "آدرس فایل در حال استفاده:"
        '
        'LblBAddress
        '
        Me.LblBAddress.AutoSize = True
        Me.LblBAddress.BackColor = System.Drawing.Color.Transparent
        Me.LblBAddress.ForeColor = System.Drawing.Color.Black
        Me.LblBAddress.Location = New System.Drawing.Point(7, 11)
        Me.LblBAddress.Name = "LblBAddress"
        Me.LblBAddress.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LblBAddress.Size = New System.Drawing.Size(0, 13)
        Me.LblBAddress.TabIndex = 17
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LblBAddress)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(31, 484)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.GroupBox1.Size = New System.Drawing.Size(750, 28)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        '
        'PricesC
        '
        Me.PricesC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PricesC.Image = CType(resources.GetObject("PricesC.Image"), System.Drawing.Image)
        Me.PricesC.Location = New System.Drawing.Point(31, 322)
        Me.PricesC.Name = "PricesC"
        Me.PricesC.Size = New System.Drawing.Size(213, 69)
        Me.PricesC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PricesC.TabIndex = 8
        Me.PricesC.TabStop = False
        Me.PricesC.Visible = False
        '
        'PricesD
        '
        Me.PricesD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PricesD.Image = CType(resources.GetObject("PricesD.Image"), System.Drawing.Image)
        Me.PricesD.Location = New System.Drawing.Point(31, 322)
        Me.PricesD.Name = "PricesD"
        Me.PricesD.Size = New System.Drawing.Size(213, 69)
        Me.PricesD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PricesD.TabIndex = 7
        Me.PricesD.TabStop = False
        Me.PricesD.Visible = False
        '
        'Prices
        '
        Me.Prices.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Prices.Image = CType(resources.GetObject("Prices.Image"), System.Drawing.Image)
        Me.Prices.Location = New System.Drawing.Point(31, 322)
        Me.Prices.Name = "Prices"
        Me.Prices.Size = New System.Drawing.Size(213, 72)
        Me.Prices.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Prices.TabIndex = 6
        Me.Prices.TabStop = False
        '
        'SearchC
        '
        Me.SearchC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.SearchC.Image = CType(resources.GetObject("SearchC.Image"), System.Drawing.Image)
        Me.SearchC.Location = New System.Drawing.Point(388, 244)
        Me.SearchC.Name = "SearchC"
        Me.SearchC.Size = New System.Drawing.Size(310, 104)
        Me.SearchC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SearchC.TabIndex = 5
        Me.SearchC.TabStop = False
        Me.SearchC.Visible = False
        '
        'SearchD
        '
        Me.SearchD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.SearchD.Image = CType(resources.GetObject("SearchD.Image"), System.Drawing.Image)
        Me.SearchD.Location = New System.Drawing.Point(388, 244)
        Me.SearchD.Name = "SearchD"
        Me.SearchD.Size = New System.Drawing.Size(310, 104)
        Me.SearchD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SearchD.TabIndex = 4
        Me.SearchD.TabStop = False
        Me.SearchD.Visible = False
        '
        'Search
        '
        Me.Search.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Search.Image = CType(resources.GetObject("Search.Image"), System.Drawing.Image)
        Me.Search.Location = New System.Drawing.Point(388, 244)
        Me.Search.Name = "Search"
        Me.Search.Size = New System.Drawing.Size(310, 104)
        Me.Search.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Search.TabIndex = 3
        Me.Search.TabStop = False
        '
        'NewBookC
        '
        Me.NewBookC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.NewBookC.Image = CType(resources.GetObject("NewBookC.Image"), System.Drawing.Image)
        Me.NewBookC.Location = New System.Drawing.Point(472, 148)
        Me.NewBookC.Name = "NewBookC"
        Me.NewBookC.Size = New System.Drawing.Size(294, 89)
        Me.NewBookC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.NewBookC.TabIndex = 2
        Me.NewBookC.TabStop = False
        Me.NewBookC.Visible = False
        '
        'NewBookD
        '
        Me.NewBookD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.NewBookD.Image = CType(resources.GetObject("NewBookD.Image"), System.Drawing.Image)
        Me.NewBookD.Location = New System.Drawing.Point(472, 148)
        Me.NewBookD.Name = "NewBookD"
        Me.NewBookD.Size = New System.Drawing.Size(294, 89)
        Me.NewBookD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.NewBookD.TabIndex = 1
        Me.NewBookD.TabStop = False
        Me.NewBookD.Visible = False
        '
        'NewBook
        '
        Me.NewBook.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.NewBook.Image = CType(resources.GetObject("NewBook.Image"), System.Drawing.Image)
        Me.NewBook.Location = New System.Drawing.Point(472, 148)
        Me.NewBook.Name = "NewBook"
        Me.NewBook.Size = New System.Drawing.Size(294, 89)
        Me.NewBook.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.NewBook.TabIndex = 0
        Me.NewBook.TabStop = False
        '
        'Open
        '
        Me.Open.Image = CType(resources.GetObject("Open.Image"), System.Drawing.Image)
        Me.Open.Location = New System.Drawing.Point(75, 449)
        Me.Open.Name = "Open"
        Me.Open.Size = New System.Drawing.Size(40, 41)
        Me.Open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Open.TabIndex = 19
        Me.Open.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Open, "خواندن پشتیبان")
        '
        'OpenO
        '
        Me.OpenO.Image = CType(resources.GetObject("OpenO.Image"), System.Drawing.Image)
        Me.OpenO.Location = New System.Drawing.Point(75, 449)
        Me.OpenO.Name = "OpenO"
        Me.OpenO.Size = New System.Drawing.Size(40, 41)
        Me.OpenO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.OpenO.TabIndex = 20
        Me.OpenO.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OpenO, "خواندن پشتیبان")
        '
        'OpenD
        '
        Me.OpenD.Image = CType(resources.GetObject("OpenD.Image"), System.Drawing.Image)
        Me.OpenD.Location = New System.Drawing.Point(75, 449)
        Me.OpenD.Name = "OpenD"
        Me.OpenD.Size = New System.Drawing.Size(40, 41)
        Me.OpenD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.OpenD.TabIndex = 21
        Me.OpenD.TabStop = False
        Me.ToolTip1.SetToolTip(Me.OpenD, "خواندن پشتیبان")
        '
        'SaveD
        '
        Me.SaveD.Image = CType(resources.GetObject("SaveD.Image"), System.Drawing.Image)
        Me.SaveD.Location = New System.Drawing.Point(31, 449)
        Me.SaveD.Name = "SaveD"
        Me.SaveD.Size = New System.Drawing.Size(38, 41)
        Me.SaveD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SaveD.TabIndex = 24
        Me.SaveD.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SaveD, "پشتیبان گیری")
        '
        'SaveO
        '
        Me.SaveO.Image = CType(resources.GetObject("SaveO.Image"), System.Drawing.Image)
        Me.SaveO.Location = New System.Drawing.Point(31, 449)
        Me.SaveO.Name = "SaveO"
        Me.SaveO.Size = New System.Drawing.Size(38, 41)
        Me.SaveO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SaveO.TabIndex = 23
        Me.SaveO.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SaveO, "پشتیبان گیری")
        '
        'Save
        '
        Me.Save.Image = CType(resources.GetObject("Save.Image"), System.Drawing.Image)
        Me.Save.Location = New System.Drawing.Point(31, 449)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(38, 41)
        Me.Save.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Save.TabIndex = 22
        Me.Save.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Save, "پشتیبان گیری")
        '
        'PNew
        '
        Me.PNew.Image = CType(resources.GetObject("PNew.Image"), System.Drawing.Image)
        Me.PNew.Location = New System.Drawing.Point(124, 449)
        Me.PNew.Name = "PNew"
        Me.PNew.Size = New System.Drawing.Size(41, 41)
        Me.PNew.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PNew.TabIndex = 27
        Me.PNew.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PNew, "ایجاد بانک جدید")
        '
        'PNewO
        '
        Me.PNewO.Image = CType(resources.GetObject("PNewO.Image"), System.Drawing.Image)
        Me.PNewO.Location = New System.Drawing.Point(124, 449)
        Me.PNewO.Name = "PNewO"
        Me.PNewO.Size = New System.Drawing.Size(41, 41)
        Me.PNewO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PNewO.TabIndex = 26
        Me.PNewO.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PNewO, "ایجاد بانک جدید")
        '
        'PNewD
        '
        Me.PNewD.Image = CType(resources.GetObject("PNewD.Image"), System.Drawing.Image)
        Me.PNewD.Location = New System.Drawing.Point(124, 449)
        Me.PNewD.Name = "PNewD"
        Me.PNewD.Size = New System.Drawing.Size(41, 41)
        Me.PNewD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PNewD.TabIndex = 25
        Me.PNewD.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PNewD, "ایجاد بانک جدید")
        '
        'SearchStuff
        '
        Me.SearchStuff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.SearchStuff.Image = CType(resources.GetObject("SearchStuff.Image"), System.Drawing.Image)
        Me.SearchStuff.Location = New System.Drawing.Point(31, 237)
        Me.SearchStuff.Name = "SearchStuff"
        Me.SearchStuff.Size = New System.Drawing.Size(213, 73)
        Me.SearchStuff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SearchStuff.TabIndex = 34
        Me.SearchStuff.TabStop = False
        Me.SearchStuff.Visible = False
        '
        'NewStuff
        '
        Me.NewStuff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.NewStuff.Image = CType(resources.GetObject("NewStuff.Image"), System.Drawing.Image)
        Me.NewStuff.Location = New System.Drawing.Point(35, 154)
        Me.NewStuff.Name = "NewStuff"
        Me.NewStuff.Size = New System.Drawing.Size(213, 73)
        Me.NewStuff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.NewStuff.TabIndex = 31
        Me.NewStuff.TabStop = False
        Me.NewStuff.Visible = False
        '
        'SearchStuffO
        '
        Me.SearchStuffO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.SearchStuffO.Image = CType(resources.GetObject("SearchStuffO.Image"), System.Drawing.Image)
        Me.SearchStuffO.Location = New System.Drawing.Point(31, 237)
        Me.SearchStuffO.Name = "SearchStuffO"
        Me.SearchStuffO.Size = New System.Drawing.Size(213, 73)
        Me.SearchStuffO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SearchStuffO.TabIndex = 33
        Me.SearchStuffO.TabStop = False
        Me.SearchStuffO.Visible = False
        '
        'SearchStuffD
        '
        Me.SearchStuffD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.SearchStuffD.Image = CType(resources.GetObject("SearchStuffD.Image"), System.Drawing.Image)
        Me.SearchStuffD.Location = New System.Drawing.Point(31, 237)
        Me.SearchStuffD.Name = "SearchStuffD"
        Me.SearchStuffD.Size = New System.Drawing.Size(213, 73)
        Me.SearchStuffD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SearchStuffD.TabIndex = 32
        Me.SearchStuffD.TabStop = False
        '
        'NewStuffO
        '
        Me.NewStuffO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.NewStuffO.Image = CType(resources.GetObject("NewStuffO.Image"), System.Drawing.Image)
        Me.NewStuffO.Location = New System.Drawing.Point(35, 154)
        Me.NewStuffO.Name = "NewStuffO"
        Me.NewStuffO.Size = New System.Drawing.Size(213, 73)
        Me.NewStuffO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.NewStuffO.TabIndex = 30
        Me.NewStuffO.TabStop = False
        Me.NewStuffO.Visible = False
        '
        'NewStuffD
        '
        Me.NewStuffD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.NewStuffD.Image = CType(resources.GetObject("NewStuffD.Image"), System.Drawing.Image)
        Me.NewStuffD.Location = New System.Drawing.Point(35, 154)
        Me.NewStuffD.Name = "NewStuffD"
        Me.NewStuffD.Size = New System.Drawing.Size(213, 73)
        Me.NewStuffD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.NewStuffD.TabIndex = 29
        Me.NewStuffD.TabStop = False
        '
        'ChartD
        '
        Me.ChartD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartD.Image = CType(resources.GetObject("ChartD.Image"), System.Drawing.Image)
        Me.ChartD.Location = New System.Drawing.Point(358, 358)
        Me.ChartD.Name = "ChartD"
        Me.ChartD.Size = New System.Drawing.Size(274, 101)
        Me.ChartD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ChartD.TabIndex = 39
        Me.ChartD.TabStop = False
        Me.ChartD.Visible = False
        '
        'Chart
        '
        Me.Chart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Chart.Image = CType(resources.GetObject("Chart.Image"), System.Drawing.Image)
        Me.Chart.Location = New System.Drawing.Point(358, 358)
        Me.Chart.Name = "Chart"
        Me.Chart.Size = New System.Drawing.Size(274, 101)
        Me.Chart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Chart.TabIndex = 38
        Me.Chart.TabStop = False
        '
        'ChartC
        '
        Me.ChartC.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ChartC.Image = CType(resources.GetObject("ChartC.Image"), System.Drawing.Image)
        Me.ChartC.Location = New System.Drawing.Point(358, 358)
        Me.ChartC.Name = "ChartC"
        Me.ChartC.Size = New System.Drawing.Size(274, 101)
        Me.ChartC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ChartC.TabIndex = 40
        Me.ChartC.TabStop = False
        Me.ChartC.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(596, 465)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(185, 23)
        Me.Button1.TabIndex = 41
        Me.Button1.Text = "پشتیبان گیری کدهای فعالسازی"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(405, 465)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(185, 23)
        Me.Button2.TabIndex = 49
        Me.Button2.Text = "پنل پیامک اینترنتی"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TxtAuto
        '
        Me.TxtAuto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TxtAuto.Location = New System.Drawing.Point(786, 87)
        Me.TxtAuto.Name = "TxtAuto"
        Me.TxtAuto.Size = New System.Drawing.Size(100, 20)
        Me.TxtAuto.TabIndex = 42
        Me.TxtAuto.Visible = False
        '
        'PicSmsPanel
        '
        Me.PicSmsPanel.BackColor = System.Drawing.Color.Transparent
        Me.PicSmsPanel.Image = CType(resources.GetObject("PicSmsPanel.Image"), System.Drawing.Image)
        Me.PicSmsPanel.Location = New System.Drawing.Point(58, 12)
        Me.PicSmsPanel.Name = "PicSmsPanel"
        Me.PicSmsPanel.Size = New System.Drawing.Size(106, 95)
        Me.PicSmsPanel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicSmsPanel.TabIndex = 45
        Me.PicSmsPanel.TabStop = False
        '
        'PicSmsPanelOver
        '
        Me.PicSmsPanelOver.BackColor = System.Drawing.Color.Transparent
        Me.PicSmsPanelOver.Image = CType(resources.GetObject("PicSmsPanelOver.Image"), System.Drawing.Image)
        Me.PicSmsPanelOver.Location = New System.Drawing.Point(58, 12)
        Me.PicSmsPanelOver.Name = "PicSmsPanelOver"
        Me.PicSmsPanelOver.Size = New System.Drawing.Size(106, 95)
        Me.PicSmsPanelOver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicSmsPanelOver.TabIndex = 46
        Me.PicSmsPanelOver.TabStop = False
        Me.PicSmsPanelOver.Visible = False
        '
        'PicCustomersOver
        '
        Me.PicCustomersOver.BackColor = System.Drawing.Color.Transparent
        Me.PicCustomersOver.Image = CType(resources.GetObject("PicCustomersOver.Image"), System.Drawing.Image)
        Me.PicCustomersOver.Location = New System.Drawing.Point(196, 12)
        Me.PicCustomersOver.Name = "PicCustomersOver"
        Me.PicCustomersOver.Size = New System.Drawing.Size(105, 95)
        Me.PicCustomersOver.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicCustomersOver.TabIndex = 48
        Me.PicCustomersOver.TabStop = False
        Me.PicCustomersOver.Visible = False
        '
        'PicCustomers
        '
        Me.PicCustomers.BackColor = System.Drawing.Color.Transparent
        Me.PicCustomers.Image = CType(resources.GetObject("PicCustomers.Image"), System.Drawing.Image)
        Me.PicCustomers.Location = New System.Drawing.Point(196, 12)
        Me.PicCustomers.Name = "PicCustomers"
        Me.PicCustomers.Size = New System.Drawing.Size(105, 95)
        Me.PicCustomers.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicCustomers.TabIndex = 47
        Me.PicCustomers.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("B Yekan", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(453, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(77, 24)
        Me.Label6.TabIndex = 247
        Me.Label6.Text = "ویرایش 3"
        '
        'FrmFirst
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(800, 518)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PicCustomersOver)
        Me.Controls.Add(Me.PicCustomers)
        Me.Controls.Add(Me.PicSmsPanelOver)
        Me.Controls.Add(Me.PicSmsPanel)
        Me.Controls.Add(Me.TxtAuto)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ChartC)
        Me.Controls.Add(Me.ChartD)
        Me.Controls.Add(Me.Chart)
        Me.Controls.Add(Me.SearchStuff)
        Me.Controls.Add(Me.NewStuff)
        Me.Controls.Add(Me.SearchStuffO)
        Me.Controls.Add(Me.SearchStuffD)
        Me.Controls.Add(Me.NewStuffO)
        Me.Controls.Add(Me.NewStuffD)
        Me.Controls.Add(Me.PNew)
        Me.Controls.Add(Me.PNewO)
        Me.Controls.Add(Me.PNewD)
        Me.Controls.Add(Me.SaveD)
        Me.Controls.Add(Me.SaveO)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.OpenD)
        Me.Controls.Add(Me.OpenO)
        Me.Controls.Add(Me.Open)
        Me.Controls.Add(Me.SearchC)
        Me.Controls.Add(Me.NewBookC)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PricesC)
        Me.Controls.Add(Me.PricesD)
        Me.Controls.Add(Me.Prices)
        Me.Controls.Add(Me.SearchD)
        Me.Controls.Add(Me.Search)
        Me.Controls.Add(Me.NewBookD)
        Me.Controls.Add(Me.NewBook)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmFirst"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "نرم افزار مدیریت فاکتور قطره"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PricesC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PricesD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Prices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Search, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewBookC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewBookD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewBook, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpenO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OpenD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaveD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaveO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Save, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PNewO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PNewD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchStuff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewStuff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchStuffO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchStuffD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewStuffO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewStuffD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSmsPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicSmsPanelOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCustomersOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NewBook As System.Windows.Forms.PictureBox
    Friend WithEvents NewBookD As System.Windows.Forms.PictureBox
    Friend WithEvents NewBookC As System.Windows.Forms.PictureBox
    Friend WithEvents SearchC As System.Windows.Forms.PictureBox
    Friend WithEvents SearchD As System.Windows.Forms.PictureBox
    Friend WithEvents Search As System.Windows.Forms.PictureBox
    Friend WithEvents PricesC As System.Windows.Forms.PictureBox
    Friend WithEvents PricesD As System.Windows.Forms.PictureBox
    Friend WithEvents Prices As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SFD As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LblBAddress As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Open As System.Windows.Forms.PictureBox
    Friend WithEvents OpenO As System.Windows.Forms.PictureBox
    Friend WithEvents OpenD As System.Windows.Forms.PictureBox
    Friend WithEvents SaveD As System.Windows.Forms.PictureBox
    Friend WithEvents SaveO As System.Windows.Forms.PictureBox
    Friend WithEvents Save As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PNew As System.Windows.Forms.PictureBox
    Friend WithEvents PNewO As System.Windows.Forms.PictureBox
    Friend WithEvents PNewD As System.Windows.Forms.PictureBox
    Friend WithEvents SearchStuff As System.Windows.Forms.PictureBox
    Friend WithEvents NewStuff As System.Windows.Forms.PictureBox
    Friend WithEvents SearchStuffO As System.Windows.Forms.PictureBox
    Friend WithEvents SearchStuffD As System.Windows.Forms.PictureBox
    Friend WithEvents NewStuffO As System.Windows.Forms.PictureBox
    Friend WithEvents NewStuffD As System.Windows.Forms.PictureBox
    Friend WithEvents ChartD As System.Windows.Forms.PictureBox
    Friend WithEvents Chart As System.Windows.Forms.PictureBox
    Friend WithEvents ChartC As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TxtAuto As System.Windows.Forms.TextBox
    Friend WithEvents PicSmsPanel As System.Windows.Forms.PictureBox
    Friend WithEvents PicSmsPanelOver As System.Windows.Forms.PictureBox
    Friend WithEvents PicCustomersOver As System.Windows.Forms.PictureBox
    Friend WithEvents PicCustomers As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
