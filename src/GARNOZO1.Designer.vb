Partial Class GARNOZO1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GARNOZO1))
        Me.gbInput = New System.Windows.Forms.GroupBox()
        Me.cboGem = New System.Windows.Forms.ComboBox()
        Me.txtSGAVGA = New System.Windows.Forms.TextBox()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ExcelToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblM4 = New System.Windows.Forms.Label()
        Me.lblM3 = New System.Windows.Forms.Label()
        Me.lblM2 = New System.Windows.Forms.Label()
        Me.cboShape = New System.Windows.Forms.ComboBox()
        Me.txtUsd = New System.Windows.Forms.TextBox()
        Me.txtDepth = New System.Windows.Forms.TextBox()
        Me.txtwidth = New System.Windows.Forms.TextBox()
        Me.txtLength = New System.Windows.Forms.TextBox()
        Me.lblIusd = New System.Windows.Forms.Label()
        Me.lblIdept = New System.Windows.Forms.Label()
        Me.lblIwidth = New System.Windows.Forms.Label()
        Me.lblIlength = New System.Windows.Forms.Label()
        Me.lblIshape = New System.Windows.Forms.Label()
        Me.lblIgem = New System.Windows.Forms.Label()
        Me.gbUSB = New System.Windows.Forms.GroupBox()
        Me.lblIDV = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.ProgressBarDownloading = New System.Windows.Forms.ProgressBar()
        Me.lblConnectusb = New System.Windows.Forms.Label()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.lblDisplay = New System.Windows.Forms.Label()
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.cboEnter = New System.Windows.Forms.ComboBox()
        Me.cboBn2 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboGo = New System.Windows.Forms.ComboBox()
        Me.gbBn2 = New System.Windows.Forms.GroupBox()
        Me.Bn2 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.gbCal = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lblCp = New System.Windows.Forms.Label()
        Me.lblCct = New System.Windows.Forms.Label()
        Me.lblCprice = New System.Windows.Forms.Label()
        Me.lblCweight = New System.Windows.Forms.Label()
        Me.txtCprice = New System.Windows.Forms.TextBox()
        Me.txtCweight = New System.Windows.Forms.TextBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnCal = New System.Windows.Forms.Button()
        Me.Presidium = New System.Windows.Forms.Label()
        Me.pbProd2 = New System.Windows.Forms.PictureBox()
        Me.pbProd3 = New System.Windows.Forms.PictureBox()
        Me.pbProd4 = New System.Windows.Forms.PictureBox()
        Me.pbProd6 = New System.Windows.Forms.PictureBox()
        Me.pbProd7 = New System.Windows.Forms.PictureBox()
        Me.pbProd8 = New System.Windows.Forms.PictureBox()
        Me.pbProd9 = New System.Windows.Forms.PictureBox()
        Me.pbProd1 = New System.Windows.Forms.PictureBox()
        Me.pbProd5 = New System.Windows.Forms.PictureBox()
        Me.pbProd10 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrAd = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDownload = New System.Windows.Forms.Timer(Me.components)
        Me.tmrStartClose = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFormClose = New System.Windows.Forms.Timer(Me.components)
        Me.tmrReceive = New System.Windows.Forms.Timer(Me.components)
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.gbSG = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblM7 = New System.Windows.Forms.Label()
        Me.lblM6 = New System.Windows.Forms.Label()
        Me.lblCt = New System.Windows.Forms.Label()
        Me.cboSshape = New System.Windows.Forms.ComboBox()
        Me.txtSdepth = New System.Windows.Forms.TextBox()
        Me.txtSmin = New System.Windows.Forms.TextBox()
        Me.txtSdia = New System.Windows.Forms.TextBox()
        Me.txtSweight = New System.Windows.Forms.TextBox()
        Me.lblSdepth = New System.Windows.Forms.Label()
        Me.lblSmin = New System.Windows.Forms.Label()
        Me.lblSdia = New System.Windows.Forms.Label()
        Me.lblSweight = New System.Windows.Forms.Label()
        Me.lblSshape = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.gbShape = New System.Windows.Forms.GroupBox()
        Me.txtSize3 = New System.Windows.Forms.TextBox()
        Me.txtSize2 = New System.Windows.Forms.TextBox()
        Me.txtSize1 = New System.Windows.Forms.TextBox()
        Me.pbPear = New System.Windows.Forms.PictureBox()
        Me.pbCushion = New System.Windows.Forms.PictureBox()
        Me.pbCabochon = New System.Windows.Forms.PictureBox()
        Me.pbOval = New System.Windows.Forms.PictureBox()
        Me.pbMarquise = New System.Windows.Forms.PictureBox()
        Me.pbHeart = New System.Windows.Forms.PictureBox()
        Me.pbPrincess = New System.Windows.Forms.PictureBox()
        Me.pbEmerald = New System.Windows.Forms.PictureBox()
        Me.pbRound = New System.Windows.Forms.PictureBox()
        Me.gbEst = New System.Windows.Forms.GroupBox()
        Me.dtgShow = New System.Windows.Forms.DataGridView()
        Me.gbReport = New System.Windows.Forms.GroupBox()
        Me.txtheading = New System.Windows.Forms.TextBox()
        Me.grdprint = New System.Windows.Forms.DataGridView()
        Me.lbHeading = New System.Windows.Forms.Label()
        Me.gbDic = New System.Windows.Forms.GroupBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.Bn = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem1 = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem1 = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.lblHardness = New System.Windows.Forms.Label()
        Me.lblRI = New System.Windows.Forms.Label()
        Me.lblSG = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtHardness = New System.Windows.Forms.TextBox()
        Me.txtRI = New System.Windows.Forms.TextBox()
        Me.txtSG = New System.Windows.Forms.TextBox()
        Me.cboName = New System.Windows.Forms.ComboBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.cboSearch = New System.Windows.Forms.ComboBox()
        Me.dtgSQL = New System.Windows.Forms.DataGridView()
        Me.tmrChkHID = New System.Windows.Forms.Timer(Me.components)
        Me.gbInput.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.gbUSB.SuspendLayout()
        Me.gbBn2.SuspendLayout()
        CType(Me.Bn2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bn2.SuspendLayout()
        Me.gbCal.SuspendLayout()
        CType(Me.pbProd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProd10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.gbSG.SuspendLayout()
        Me.gbShape.SuspendLayout()
        CType(Me.pbPear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCushion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCabochon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMarquise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbHeart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPrincess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbEmerald, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEst.SuspendLayout()
        CType(Me.dtgShow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbReport.SuspendLayout()
        CType(Me.grdprint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDic.SuspendLayout()
        CType(Me.Bn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bn.SuspendLayout()
        CType(Me.dtgSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbInput
        '
        Me.gbInput.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.gbInput.Controls.Add(Me.cboGem)
        Me.gbInput.Controls.Add(Me.txtSGAVGA)
        Me.gbInput.Controls.Add(Me.ToolStrip2)
        Me.gbInput.Controls.Add(Me.Label3)
        Me.gbInput.Controls.Add(Me.lblM4)
        Me.gbInput.Controls.Add(Me.lblM3)
        Me.gbInput.Controls.Add(Me.lblM2)
        Me.gbInput.Controls.Add(Me.cboShape)
        Me.gbInput.Controls.Add(Me.txtUsd)
        Me.gbInput.Controls.Add(Me.txtDepth)
        Me.gbInput.Controls.Add(Me.txtwidth)
        Me.gbInput.Controls.Add(Me.txtLength)
        Me.gbInput.Controls.Add(Me.lblIusd)
        Me.gbInput.Controls.Add(Me.lblIdept)
        Me.gbInput.Controls.Add(Me.lblIwidth)
        Me.gbInput.Controls.Add(Me.lblIlength)
        Me.gbInput.Controls.Add(Me.lblIshape)
        Me.gbInput.Controls.Add(Me.lblIgem)
        Me.gbInput.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Bold)
        Me.gbInput.ForeColor = System.Drawing.Color.ForestGreen
        Me.gbInput.Location = New System.Drawing.Point(12, 12)
        Me.gbInput.Name = "gbInput"
        Me.gbInput.Size = New System.Drawing.Size(289, 237)
        Me.gbInput.TabIndex = 0
        Me.gbInput.TabStop = False
        Me.gbInput.Text = "DATA INPUT FOR GEMSTONE"
        '
        'cboGem
        '
        Me.cboGem.DropDownHeight = 100
        Me.cboGem.DropDownWidth = 155
        Me.cboGem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cboGem.FormattingEnabled = True
        Me.cboGem.IntegralHeight = False
        Me.cboGem.ItemHeight = 16
        Me.cboGem.Items.AddRange(New Object() {"Actinolite", "Agalmatolite", "Agate", "Alabaster", "Albite feldspar", "Alexandrite", "Almandite garnet", "Amazonite", "Amber", "Amblygonite", "Amethyst", "Ametrine", "Andalusite", "Andradite garnet", "Apatite", "Apophylite", "Aquamarine", "Aragonite", "Augelite", "Aveturine", "Axinite", "Azurite", "Barite", "Benitoite", "Beryl", "Beryllonite", "Brazilianite", "Calcite", "Cassiterite", "Chalcedony", "Chrysoberyl", "Chrysocolla", "Chrysoprase", "Citrine", "Clinozoisite", "Clorastrolite", "Copal", "Coral", "Corundum", "Cubic zirconium oxide", "Danburite", "Datolite", "Diamond", "Diopside", "Dioptase", "Dumortierite", "Ekanite", "Emerald", "Enstatite I", "Enstatite II", "Epidote", "Euclase", "Feldspar", "Fluorite", "G.G.G. (Gadolinium Gallium Garnet)", "Gahnite", "Gahnospinel", "Garnet", "Glass", "Grossularite Garnet (Hessonite)", "Hambergite", "Hematite", "Hemimorphite", "Howlite", "Idocrase", "Iolite", "Ivory", "Jadeite", "Jet", "Kornerupine", "Kunzite", "Kyanite", "Labradorite", "Lapis lazuli", "Lazulite", "Leucite", "Linobate", "Malachite", "Microcline", "Moissanite", "Moldavite", "Natrolite", "Nephrite", "Obsidian", "Odontolite", "Oligoclase", "Opal", "Orthoclase", "Painite", "Pearl", "Peridot", "Petalite", "Phenakite", "Phosphophyllite", "Plastic", "Pollucite", "Prehnite", "Prosopite", "Pseudophite", "Pyrite ", "Pyrope garnet", "Quartz", "Rhodizite", "Rhodochrosite", "Rhodolite garnet", "Rhodonite", "Ruby", "Rutile", "Sapphire", "Scapolite", "Scheelite", "Serpentine", "Shattuckite", "Shell", "Sillimanite", "Sinhalite", "Smithsonite", "Sodalite", "Spessartite garnet", "Sphalerite", "Sphene", "Spinel", "Spodumene", "Staurolite", "Stibiotantalite", "Stichtite", "Strontium titanate", "Synthetic emerald", "Synthetic rutile", "Synthetic Sapphire", "Synthetic spinel", "Taaffeite", "Talc", "Thomsonite ", "TL grossularite garnet", "Topaz", "Tourmaline", "TP grossularite garnet", "Tugtupite", "Turguoise", "Verdite", "Veriscite", "Vesuvianite", "Willemite", "Wulfenite", "Y.A.G. (Yltrium Aluminium Garnet)", "Zincite", "Zircon [high]", "Zircon [low]", "Zircon [medium]", "Zoisite"})
        Me.cboGem.Location = New System.Drawing.Point(115, 55)
        Me.cboGem.Name = "cboGem"
        Me.cboGem.Size = New System.Drawing.Size(121, 24)
        Me.cboGem.TabIndex = 145
        Me.cboGem.Text = "Actinolite"
        '
        'txtSGAVGA
        '
        Me.txtSGAVGA.Location = New System.Drawing.Point(115, 55)
        Me.txtSGAVGA.Name = "txtSGAVGA"
        Me.txtSGAVGA.Size = New System.Drawing.Size(121, 21)
        Me.txtSGAVGA.TabIndex = 146
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.NewToolStripButton1, Me.OpenToolStripButton1, Me.SaveToolStripButton1, Me.PrintToolStripButton1, Me.ExcelToolStripButton1, Me.ToolStripSeparator3})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 17)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(283, 25)
        Me.ToolStrip2.TabIndex = 144
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'NewToolStripButton1
        '
        Me.NewToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton1.Image = CType(resources.GetObject("NewToolStripButton1.Image"), System.Drawing.Image)
        Me.NewToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton1.Name = "NewToolStripButton1"
        Me.NewToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton1.Text = "&New"
        '
        'OpenToolStripButton1
        '
        Me.OpenToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton1.Image = CType(resources.GetObject("OpenToolStripButton1.Image"), System.Drawing.Image)
        Me.OpenToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton1.Name = "OpenToolStripButton1"
        Me.OpenToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton1.Text = "&Open"
        '
        'SaveToolStripButton1
        '
        Me.SaveToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton1.Image = CType(resources.GetObject("SaveToolStripButton1.Image"), System.Drawing.Image)
        Me.SaveToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton1.Name = "SaveToolStripButton1"
        Me.SaveToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton1.Text = "&Save"
        '
        'PrintToolStripButton1
        '
        Me.PrintToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton1.Image = CType(resources.GetObject("PrintToolStripButton1.Image"), System.Drawing.Image)
        Me.PrintToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton1.Name = "PrintToolStripButton1"
        Me.PrintToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton1.Text = "&Print"
        '
        'ExcelToolStripButton1
        '
        Me.ExcelToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExcelToolStripButton1.Image = CType(resources.GetObject("ExcelToolStripButton1.Image"), System.Drawing.Image)
        Me.ExcelToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExcelToolStripButton1.Name = "ExcelToolStripButton1"
        Me.ExcelToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ExcelToolStripButton1.Text = "Excel"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(223, 214)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 15)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "$"
        '
        'lblM4
        '
        Me.lblM4.AutoSize = True
        Me.lblM4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblM4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblM4.Location = New System.Drawing.Point(222, 183)
        Me.lblM4.Name = "lblM4"
        Me.lblM4.Size = New System.Drawing.Size(32, 15)
        Me.lblM4.TabIndex = 14
        Me.lblM4.Text = "mm."
        '
        'lblM3
        '
        Me.lblM3.AutoSize = True
        Me.lblM3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblM3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblM3.Location = New System.Drawing.Point(222, 152)
        Me.lblM3.Name = "lblM3"
        Me.lblM3.Size = New System.Drawing.Size(32, 15)
        Me.lblM3.TabIndex = 13
        Me.lblM3.Text = "mm."
        '
        'lblM2
        '
        Me.lblM2.AutoSize = True
        Me.lblM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblM2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblM2.Location = New System.Drawing.Point(222, 121)
        Me.lblM2.Name = "lblM2"
        Me.lblM2.Size = New System.Drawing.Size(32, 15)
        Me.lblM2.TabIndex = 12
        Me.lblM2.Text = "mm."
        '
        'cboShape
        '
        Me.cboShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cboShape.FormattingEnabled = True
        Me.cboShape.Items.AddRange(New Object() {"Cushion", "Cabochon", "Heart", "Marquise", "Oval", "Pear", "Round", "Emerald", "Rectangular"})
        Me.cboShape.Location = New System.Drawing.Point(116, 85)
        Me.cboShape.Name = "cboShape"
        Me.cboShape.Size = New System.Drawing.Size(121, 24)
        Me.cboShape.TabIndex = 11
        Me.cboShape.Text = "Round"
        '
        'txtUsd
        '
        Me.txtUsd.Location = New System.Drawing.Point(116, 210)
        Me.txtUsd.Name = "txtUsd"
        Me.txtUsd.Size = New System.Drawing.Size(100, 21)
        Me.txtUsd.TabIndex = 9
        Me.txtUsd.Text = "0"
        Me.txtUsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDepth
        '
        Me.txtDepth.Location = New System.Drawing.Point(116, 178)
        Me.txtDepth.Name = "txtDepth"
        Me.txtDepth.Size = New System.Drawing.Size(100, 21)
        Me.txtDepth.TabIndex = 8
        Me.txtDepth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtwidth
        '
        Me.txtwidth.Location = New System.Drawing.Point(116, 148)
        Me.txtwidth.Name = "txtwidth"
        Me.txtwidth.Size = New System.Drawing.Size(100, 21)
        Me.txtwidth.TabIndex = 7
        Me.txtwidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLength
        '
        Me.txtLength.Location = New System.Drawing.Point(116, 118)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(100, 21)
        Me.txtLength.TabIndex = 6
        Me.txtLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIusd
        '
        Me.lblIusd.AutoSize = True
        Me.lblIusd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblIusd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIusd.Location = New System.Drawing.Point(6, 213)
        Me.lblIusd.Name = "lblIusd"
        Me.lblIusd.Size = New System.Drawing.Size(67, 15)
        Me.lblIusd.TabIndex = 5
        Me.lblIusd.Text = "Price/Carat"
        '
        'lblIdept
        '
        Me.lblIdept.AutoSize = True
        Me.lblIdept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblIdept.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIdept.Location = New System.Drawing.Point(6, 181)
        Me.lblIdept.Name = "lblIdept"
        Me.lblIdept.Size = New System.Drawing.Size(40, 15)
        Me.lblIdept.TabIndex = 4
        Me.lblIdept.Text = "Depth"
        '
        'lblIwidth
        '
        Me.lblIwidth.AutoSize = True
        Me.lblIwidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblIwidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIwidth.Location = New System.Drawing.Point(6, 148)
        Me.lblIwidth.Name = "lblIwidth"
        Me.lblIwidth.Size = New System.Drawing.Size(38, 15)
        Me.lblIwidth.TabIndex = 3
        Me.lblIwidth.Text = "Width"
        '
        'lblIlength
        '
        Me.lblIlength.AutoSize = True
        Me.lblIlength.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblIlength.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIlength.Location = New System.Drawing.Point(6, 121)
        Me.lblIlength.Name = "lblIlength"
        Me.lblIlength.Size = New System.Drawing.Size(45, 15)
        Me.lblIlength.TabIndex = 2
        Me.lblIlength.Text = "Length"
        '
        'lblIshape
        '
        Me.lblIshape.AutoSize = True
        Me.lblIshape.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblIshape.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIshape.Location = New System.Drawing.Point(6, 88)
        Me.lblIshape.Name = "lblIshape"
        Me.lblIshape.Size = New System.Drawing.Size(43, 15)
        Me.lblIshape.TabIndex = 1
        Me.lblIshape.Text = "Shape"
        '
        'lblIgem
        '
        Me.lblIgem.AutoSize = True
        Me.lblIgem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblIgem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIgem.Location = New System.Drawing.Point(6, 54)
        Me.lblIgem.Name = "lblIgem"
        Me.lblIgem.Size = New System.Drawing.Size(103, 15)
        Me.lblIgem.TabIndex = 0
        Me.lblIgem.Text = "GemStone Name"
        '
        'gbUSB
        '
        Me.gbUSB.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.gbUSB.Controls.Add(Me.lblIDV)
        Me.gbUSB.Controls.Add(Me.lblID)
        Me.gbUSB.Controls.Add(Me.ProgressBarDownloading)
        Me.gbUSB.Controls.Add(Me.lblConnectusb)
        Me.gbUSB.Controls.Add(Me.btnReset)
        Me.gbUSB.Controls.Add(Me.btnEnter)
        Me.gbUSB.Controls.Add(Me.lblDisplay)
        Me.gbUSB.Controls.Add(Me.btnDownload)
        Me.gbUSB.Controls.Add(Me.btnConnect)
        Me.gbUSB.Controls.Add(Me.cboEnter)
        Me.gbUSB.Controls.Add(Me.cboBn2)
        Me.gbUSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gbUSB.ForeColor = System.Drawing.Color.ForestGreen
        Me.gbUSB.Location = New System.Drawing.Point(12, 249)
        Me.gbUSB.Name = "gbUSB"
        Me.gbUSB.Size = New System.Drawing.Size(289, 221)
        Me.gbUSB.TabIndex = 1
        Me.gbUSB.TabStop = False
        Me.gbUSB.Text = "USB Interface to computer"
        '
        'lblIDV
        '
        Me.lblIDV.AutoSize = True
        Me.lblIDV.ForeColor = System.Drawing.Color.Black
        Me.lblIDV.Location = New System.Drawing.Point(238, 75)
        Me.lblIDV.Name = "lblIDV"
        Me.lblIDV.Size = New System.Drawing.Size(16, 16)
        Me.lblIDV.TabIndex = 9
        Me.lblIDV.Text = "0"
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.ForeColor = System.Drawing.Color.Black
        Me.lblID.Location = New System.Drawing.Point(209, 75)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(27, 16)
        Me.lblID.TabIndex = 8
        Me.lblID.Text = "ID."
        '
        'ProgressBarDownloading
        '
        Me.ProgressBarDownloading.Location = New System.Drawing.Point(70, 72)
        Me.ProgressBarDownloading.Name = "ProgressBarDownloading"
        Me.ProgressBarDownloading.Size = New System.Drawing.Size(100, 23)
        Me.ProgressBarDownloading.TabIndex = 7
        '
        'lblConnectusb
        '
        Me.lblConnectusb.AutoSize = True
        Me.lblConnectusb.ForeColor = System.Drawing.Color.Black
        Me.lblConnectusb.Location = New System.Drawing.Point(10, 75)
        Me.lblConnectusb.Name = "lblConnectusb"
        Me.lblConnectusb.Size = New System.Drawing.Size(51, 16)
        Me.lblConnectusb.TabIndex = 6
        Me.lblConnectusb.Text = "Status"
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.Red
        Me.btnReset.ForeColor = System.Drawing.Color.White
        Me.btnReset.Location = New System.Drawing.Point(212, 188)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(69, 27)
        Me.btnReset.TabIndex = 5
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.Color.White
        Me.btnEnter.Location = New System.Drawing.Point(116, 188)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(75, 26)
        Me.btnEnter.TabIndex = 4
        Me.btnEnter.Text = "Enter"
        Me.btnEnter.UseVisualStyleBackColor = False
        '
        'lblDisplay
        '
        Me.lblDisplay.BackColor = System.Drawing.Color.White
        Me.lblDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.75!, System.Drawing.FontStyle.Bold)
        Me.lblDisplay.Location = New System.Drawing.Point(9, 106)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(274, 76)
        Me.lblDisplay.TabIndex = 2
        Me.lblDisplay.Text = "0.00"
        Me.lblDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDownload
        '
        Me.btnDownload.BackColor = System.Drawing.Color.ForestGreen
        Me.btnDownload.ForeColor = System.Drawing.Color.White
        Me.btnDownload.Location = New System.Drawing.Point(166, 21)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(117, 33)
        Me.btnDownload.TabIndex = 1
        Me.btnDownload.Text = "Download"
        Me.btnDownload.UseVisualStyleBackColor = False
        '
        'btnConnect
        '
        Me.btnConnect.BackColor = System.Drawing.Color.Red
        Me.btnConnect.ForeColor = System.Drawing.Color.White
        Me.btnConnect.Location = New System.Drawing.Point(8, 21)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(122, 33)
        Me.btnConnect.TabIndex = 0
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = False
        '
        'cboEnter
        '
        Me.cboEnter.FormattingEnabled = True
        Me.cboEnter.Items.AddRange(New Object() {"Diameter", "Depth"})
        Me.cboEnter.Location = New System.Drawing.Point(9, 191)
        Me.cboEnter.Name = "cboEnter"
        Me.cboEnter.Size = New System.Drawing.Size(105, 24)
        Me.cboEnter.TabIndex = 10
        '
        'cboBn2
        '
        Me.cboBn2.FormattingEnabled = True
        Me.cboBn2.Location = New System.Drawing.Point(9, 190)
        Me.cboBn2.Name = "cboBn2"
        Me.cboBn2.Size = New System.Drawing.Size(105, 24)
        Me.cboBn2.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(323, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "GO TO"
        '
        'cboGo
        '
        Me.cboGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cboGo.FormattingEnabled = True
        Me.cboGo.Items.AddRange(New Object() {"Weight Estimator", "Gemstone Estimator", "Dictionary", "Report", "Contact us", "Tutorial"})
        Me.cboGo.Location = New System.Drawing.Point(378, 18)
        Me.cboGo.Name = "cboGo"
        Me.cboGo.Size = New System.Drawing.Size(572, 24)
        Me.cboGo.TabIndex = 3
        Me.cboGo.Text = "Weight Estimator"
        '
        'gbBn2
        '
        Me.gbBn2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.gbBn2.Controls.Add(Me.Bn2)
        Me.gbBn2.Location = New System.Drawing.Point(12, 467)
        Me.gbBn2.Name = "gbBn2"
        Me.gbBn2.Size = New System.Drawing.Size(289, 56)
        Me.gbBn2.TabIndex = 5
        Me.gbBn2.TabStop = False
        '
        'Bn2
        '
        Me.Bn2.AddNewItem = Me.ToolStripButton1
        Me.Bn2.CountItem = Me.BindingNavigatorCountItem
        Me.Bn2.DeleteItem = Me.ToolStripButton2
        Me.Bn2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.ToolStripButton1, Me.ToolStripButton2})
        Me.Bn2.Location = New System.Drawing.Point(3, 16)
        Me.Bn2.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.Bn2.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.Bn2.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.Bn2.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.Bn2.Name = "Bn2"
        Me.Bn2.PositionItem = Me.BindingNavigatorPositionItem
        Me.Bn2.Size = New System.Drawing.Size(283, 25)
        Me.Bn2.TabIndex = 0
        Me.Bn2.Text = "BindingNavigator1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Add new"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.RightToLeftAutoMirrorImage = True
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Delete"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'gbCal
        '
        Me.gbCal.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.gbCal.Controls.Add(Me.Button1)
        Me.gbCal.Controls.Add(Me.Button2)
        Me.gbCal.Controls.Add(Me.lblCp)
        Me.gbCal.Controls.Add(Me.lblCct)
        Me.gbCal.Controls.Add(Me.lblCprice)
        Me.gbCal.Controls.Add(Me.lblCweight)
        Me.gbCal.Controls.Add(Me.txtCprice)
        Me.gbCal.Controls.Add(Me.txtCweight)
        Me.gbCal.Controls.Add(Me.btnClear)
        Me.gbCal.Controls.Add(Me.btnCal)
        Me.gbCal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gbCal.ForeColor = System.Drawing.Color.ForestGreen
        Me.gbCal.Location = New System.Drawing.Point(12, 522)
        Me.gbCal.Name = "gbCal"
        Me.gbCal.Size = New System.Drawing.Size(289, 202)
        Me.gbCal.TabIndex = 6
        Me.gbCal.TabStop = False
        Me.gbCal.Text = "Weight Calculation"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(158, 155)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(125, 33)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Close Program"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.Location = New System.Drawing.Point(9, 156)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(122, 32)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Help"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'lblCp
        '
        Me.lblCp.AutoSize = True
        Me.lblCp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblCp.ForeColor = System.Drawing.Color.Black
        Me.lblCp.Location = New System.Drawing.Point(232, 121)
        Me.lblCp.Name = "lblCp"
        Me.lblCp.Size = New System.Drawing.Size(14, 15)
        Me.lblCp.TabIndex = 7
        Me.lblCp.Text = "$"
        '
        'lblCct
        '
        Me.lblCct.AutoSize = True
        Me.lblCct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblCct.ForeColor = System.Drawing.Color.Black
        Me.lblCct.Location = New System.Drawing.Point(232, 92)
        Me.lblCct.Name = "lblCct"
        Me.lblCct.Size = New System.Drawing.Size(16, 15)
        Me.lblCct.TabIndex = 6
        Me.lblCct.Text = "ct"
        '
        'lblCprice
        '
        Me.lblCprice.AutoSize = True
        Me.lblCprice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblCprice.ForeColor = System.Drawing.Color.Black
        Me.lblCprice.Location = New System.Drawing.Point(10, 121)
        Me.lblCprice.Name = "lblCprice"
        Me.lblCprice.Size = New System.Drawing.Size(35, 15)
        Me.lblCprice.TabIndex = 5
        Me.lblCprice.Text = "Price"
        '
        'lblCweight
        '
        Me.lblCweight.AutoSize = True
        Me.lblCweight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblCweight.ForeColor = System.Drawing.Color.Black
        Me.lblCweight.Location = New System.Drawing.Point(10, 92)
        Me.lblCweight.Name = "lblCweight"
        Me.lblCweight.Size = New System.Drawing.Size(45, 15)
        Me.lblCweight.TabIndex = 4
        Me.lblCweight.Text = "Weight"
        '
        'txtCprice
        '
        Me.txtCprice.Location = New System.Drawing.Point(76, 118)
        Me.txtCprice.Name = "txtCprice"
        Me.txtCprice.Size = New System.Drawing.Size(150, 22)
        Me.txtCprice.TabIndex = 3
        '
        'txtCweight
        '
        Me.txtCweight.Location = New System.Drawing.Point(76, 89)
        Me.txtCweight.Name = "txtCweight"
        Me.txtCweight.Size = New System.Drawing.Size(150, 22)
        Me.txtCweight.TabIndex = 2
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.Red
        Me.btnClear.ForeColor = System.Drawing.Color.White
        Me.btnClear.Location = New System.Drawing.Point(164, 37)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(117, 35)
        Me.btnClear.TabIndex = 1
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'btnCal
        '
        Me.btnCal.BackColor = System.Drawing.Color.ForestGreen
        Me.btnCal.ForeColor = System.Drawing.Color.White
        Me.btnCal.Location = New System.Drawing.Point(6, 37)
        Me.btnCal.Name = "btnCal"
        Me.btnCal.Size = New System.Drawing.Size(124, 35)
        Me.btnCal.TabIndex = 0
        Me.btnCal.Text = "Calculate"
        Me.btnCal.UseVisualStyleBackColor = False
        '
        'Presidium
        '
        Me.Presidium.BackColor = System.Drawing.Color.ForestGreen
        Me.Presidium.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Presidium.ForeColor = System.Drawing.Color.White
        Me.Presidium.Location = New System.Drawing.Point(326, 532)
        Me.Presidium.Name = "Presidium"
        Me.Presidium.Size = New System.Drawing.Size(624, 26)
        Me.Presidium.TabIndex = 1
        Me.Presidium.Text = "Corvel"
        '
        'pbProd2
        '
        Me.pbProd2.ErrorImage = My.Resources.Resources.a1b2_7_PDT
        Me.pbProd2.Image = My.Resources.Resources.a1b2_7_PDT
        Me.pbProd2.Location = New System.Drawing.Point(452, 559)
        Me.pbProd2.Name = "pbProd2"
        Me.pbProd2.Size = New System.Drawing.Size(120, 78)
        Me.pbProd2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd2.TabIndex = 8
        Me.pbProd2.TabStop = False
        '
        'pbProd3
        '
        Me.pbProd3.ErrorImage = My.Resources.Resources.a1b2_5_PDMT
        Me.pbProd3.Image = My.Resources.Resources.a1b2_5_PDMT
        Me.pbProd3.Location = New System.Drawing.Point(578, 559)
        Me.pbProd3.Name = "pbProd3"
        Me.pbProd3.Size = New System.Drawing.Size(120, 78)
        Me.pbProd3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd3.TabIndex = 9
        Me.pbProd3.TabStop = False
        '
        'pbProd4
        '
        Me.pbProd4.ErrorImage = My.Resources.Resources.a1b2_4_PCS
        Me.pbProd4.Image = My.Resources.Resources.a1b2_4_PCS
        Me.pbProd4.Location = New System.Drawing.Point(704, 559)
        Me.pbProd4.Name = "pbProd4"
        Me.pbProd4.Size = New System.Drawing.Size(120, 78)
        Me.pbProd4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd4.TabIndex = 10
        Me.pbProd4.TabStop = False
        '
        'pbProd6
        '
        Me.pbProd6.ErrorImage = My.Resources.Resources.a2b2_11_PCS100
        Me.pbProd6.Image = My.Resources.Resources.a2b2_11_PCS100
        Me.pbProd6.Location = New System.Drawing.Point(326, 646)
        Me.pbProd6.Name = "pbProd6"
        Me.pbProd6.Size = New System.Drawing.Size(120, 78)
        Me.pbProd6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd6.TabIndex = 11
        Me.pbProd6.TabStop = False
        '
        'pbProd7
        '
        Me.pbProd7.ErrorImage = My.Resources.Resources.a1b2_1_PRIM
        Me.pbProd7.Image = My.Resources.Resources.a1b2_1_PRIM
        Me.pbProd7.Location = New System.Drawing.Point(452, 646)
        Me.pbProd7.Name = "pbProd7"
        Me.pbProd7.Size = New System.Drawing.Size(120, 78)
        Me.pbProd7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd7.TabIndex = 12
        Me.pbProd7.TabStop = False
        '
        'pbProd8
        '
        Me.pbProd8.ErrorImage = My.Resources.Resources.a1b2_9_PDF
        Me.pbProd8.Image = My.Resources.Resources.a1b2_9_PDF
        Me.pbProd8.Location = New System.Drawing.Point(578, 646)
        Me.pbProd8.Name = "pbProd8"
        Me.pbProd8.Size = New System.Drawing.Size(120, 78)
        Me.pbProd8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd8.TabIndex = 13
        Me.pbProd8.TabStop = False
        '
        'pbProd9
        '
        Me.pbProd9.ErrorImage = My.Resources.Resources.a1b3_10_PDG
        Me.pbProd9.Image = My.Resources.Resources.a1b3_10_PDG
        Me.pbProd9.Location = New System.Drawing.Point(704, 648)
        Me.pbProd9.Name = "pbProd9"
        Me.pbProd9.Size = New System.Drawing.Size(120, 78)
        Me.pbProd9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd9.TabIndex = 14
        Me.pbProd9.TabStop = False
        '
        'pbProd1
        '
        Me.pbProd1.ErrorImage = My.Resources.Resources.a1b2_3_GARNOZO
        Me.pbProd1.Image = My.Resources.Resources.a1b2_3_GARNOZO
        Me.pbProd1.Location = New System.Drawing.Point(326, 559)
        Me.pbProd1.Name = "pbProd1"
        Me.pbProd1.Size = New System.Drawing.Size(120, 78)
        Me.pbProd1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd1.TabIndex = 7
        Me.pbProd1.TabStop = False
        '
        'pbProd5
        '
        Me.pbProd5.ErrorImage = My.Resources.Resources.a2b2_14_PMUT3
        Me.pbProd5.Image = My.Resources.Resources.a1b3_2_PMUT3
        Me.pbProd5.Location = New System.Drawing.Point(830, 559)
        Me.pbProd5.Name = "pbProd5"
        Me.pbProd5.Size = New System.Drawing.Size(120, 79)
        Me.pbProd5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd5.TabIndex = 15
        Me.pbProd5.TabStop = False
        '
        'pbProd10
        '
        Me.pbProd10.ErrorImage = My.Resources.Resources.a2b2_9_PMT
        Me.pbProd10.Image = My.Resources.Resources.a2b2_10_PMT2
        Me.pbProd10.Location = New System.Drawing.Point(830, 646)
        Me.pbProd10.Name = "pbProd10"
        Me.pbProd10.Size = New System.Drawing.Size(120, 78)
        Me.pbProd10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProd10.TabIndex = 16
        Me.pbProd10.TabStop = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 727)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(959, 22)
        Me.StatusStrip1.TabIndex = 17
        Me.StatusStrip1.Text = "Copyright © 2022-2023 Corvel Gauges Co."
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(298, 17)
        Me.ToolStripStatusLabel1.Text = "Copyright © 20022-2023 Corvel Gauges Co."
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel2.Text = "Debug"
        '
        'gbSG
        '
        Me.gbSG.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.gbSG.Controls.Add(Me.GroupBox2)
        Me.gbSG.Controls.Add(Me.Label2)
        Me.gbSG.Controls.Add(Me.lblM7)
        Me.gbSG.Controls.Add(Me.lblM6)
        Me.gbSG.Controls.Add(Me.lblCt)
        Me.gbSG.Controls.Add(Me.cboSshape)
        Me.gbSG.Controls.Add(Me.txtSdepth)
        Me.gbSG.Controls.Add(Me.txtSmin)
        Me.gbSG.Controls.Add(Me.txtSdia)
        Me.gbSG.Controls.Add(Me.txtSweight)
        Me.gbSG.Controls.Add(Me.lblSdepth)
        Me.gbSG.Controls.Add(Me.lblSmin)
        Me.gbSG.Controls.Add(Me.lblSdia)
        Me.gbSG.Controls.Add(Me.lblSweight)
        Me.gbSG.Controls.Add(Me.lblSshape)
        Me.gbSG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.gbSG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.gbSG.Location = New System.Drawing.Point(12, 13)
        Me.gbSG.Name = "gbSG"
        Me.gbSG.Size = New System.Drawing.Size(289, 233)
        Me.gbSG.TabIndex = 17
        Me.gbSG.TabStop = False
        Me.gbSG.Text = "DATA INPUT "
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(280, 61)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(242, 167)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 15)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "mm."
        '
        'lblM7
        '
        Me.lblM7.AutoSize = True
        Me.lblM7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblM7.ForeColor = System.Drawing.Color.Black
        Me.lblM7.Location = New System.Drawing.Point(242, 134)
        Me.lblM7.Name = "lblM7"
        Me.lblM7.Size = New System.Drawing.Size(32, 15)
        Me.lblM7.TabIndex = 13
        Me.lblM7.Text = "mm."
        '
        'lblM6
        '
        Me.lblM6.AutoSize = True
        Me.lblM6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblM6.ForeColor = System.Drawing.Color.Black
        Me.lblM6.Location = New System.Drawing.Point(242, 104)
        Me.lblM6.Name = "lblM6"
        Me.lblM6.Size = New System.Drawing.Size(32, 15)
        Me.lblM6.TabIndex = 12
        Me.lblM6.Text = "mm."
        '
        'lblCt
        '
        Me.lblCt.AutoSize = True
        Me.lblCt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblCt.ForeColor = System.Drawing.Color.Black
        Me.lblCt.Location = New System.Drawing.Point(247, 69)
        Me.lblCt.Name = "lblCt"
        Me.lblCt.Size = New System.Drawing.Size(19, 15)
        Me.lblCt.TabIndex = 11
        Me.lblCt.Text = "ct."
        '
        'cboSshape
        '
        Me.cboSshape.FormattingEnabled = True
        Me.cboSshape.Items.AddRange(New Object() {"Cushion", "Cabochon", "Heart", "Marquise", "Oval", "Pear", "Round", "Emerald", "Rectangular"})
        Me.cboSshape.Location = New System.Drawing.Point(90, 28)
        Me.cboSshape.Name = "cboSshape"
        Me.cboSshape.Size = New System.Drawing.Size(176, 24)
        Me.cboSshape.TabIndex = 10
        Me.cboSshape.Text = "Cushion"
        '
        'txtSdepth
        '
        Me.txtSdepth.Location = New System.Drawing.Point(88, 164)
        Me.txtSdepth.Name = "txtSdepth"
        Me.txtSdepth.Size = New System.Drawing.Size(150, 22)
        Me.txtSdepth.TabIndex = 9
        Me.txtSdepth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSmin
        '
        Me.txtSmin.Location = New System.Drawing.Point(89, 131)
        Me.txtSmin.Name = "txtSmin"
        Me.txtSmin.Size = New System.Drawing.Size(149, 22)
        Me.txtSmin.TabIndex = 8
        Me.txtSmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSdia
        '
        Me.txtSdia.Location = New System.Drawing.Point(90, 98)
        Me.txtSdia.Name = "txtSdia"
        Me.txtSdia.Size = New System.Drawing.Size(148, 22)
        Me.txtSdia.TabIndex = 7
        Me.txtSdia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSweight
        '
        Me.txtSweight.Location = New System.Drawing.Point(91, 62)
        Me.txtSweight.Name = "txtSweight"
        Me.txtSweight.Size = New System.Drawing.Size(147, 22)
        Me.txtSweight.TabIndex = 6
        Me.txtSweight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSdepth
        '
        Me.lblSdepth.AutoSize = True
        Me.lblSdepth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblSdepth.ForeColor = System.Drawing.Color.Black
        Me.lblSdepth.Location = New System.Drawing.Point(13, 164)
        Me.lblSdepth.Name = "lblSdepth"
        Me.lblSdepth.Size = New System.Drawing.Size(40, 15)
        Me.lblSdepth.TabIndex = 4
        Me.lblSdepth.Text = "Depth"
        '
        'lblSmin
        '
        Me.lblSmin.AutoSize = True
        Me.lblSmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblSmin.ForeColor = System.Drawing.Color.Black
        Me.lblSmin.Location = New System.Drawing.Point(14, 133)
        Me.lblSmin.Name = "lblSmin"
        Me.lblSmin.Size = New System.Drawing.Size(53, 15)
        Me.lblSmin.TabIndex = 3
        Me.lblSmin.Text = "Min.Dia."
        '
        'lblSdia
        '
        Me.lblSdia.AutoSize = True
        Me.lblSdia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblSdia.ForeColor = System.Drawing.Color.Black
        Me.lblSdia.Location = New System.Drawing.Point(13, 100)
        Me.lblSdia.Name = "lblSdia"
        Me.lblSdia.Size = New System.Drawing.Size(58, 15)
        Me.lblSdia.TabIndex = 2
        Me.lblSdia.Text = "Diameter"
        '
        'lblSweight
        '
        Me.lblSweight.AutoSize = True
        Me.lblSweight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblSweight.ForeColor = System.Drawing.Color.Black
        Me.lblSweight.Location = New System.Drawing.Point(14, 64)
        Me.lblSweight.Name = "lblSweight"
        Me.lblSweight.Size = New System.Drawing.Size(45, 15)
        Me.lblSweight.TabIndex = 1
        Me.lblSweight.Text = "Weight"
        '
        'lblSshape
        '
        Me.lblSshape.AutoSize = True
        Me.lblSshape.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblSshape.ForeColor = System.Drawing.Color.Black
        Me.lblSshape.Location = New System.Drawing.Point(14, 28)
        Me.lblSshape.Name = "lblSshape"
        Me.lblSshape.Size = New System.Drawing.Size(43, 15)
        Me.lblSshape.TabIndex = 0
        Me.lblSshape.Text = "Shape"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label4.Location = New System.Drawing.Point(304, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "Show_Time"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'gbShape
        '
        Me.gbShape.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.gbShape.Controls.Add(Me.txtSize3)
        Me.gbShape.Controls.Add(Me.txtSize2)
        Me.gbShape.Controls.Add(Me.txtSize1)
        Me.gbShape.Controls.Add(Me.pbPear)
        Me.gbShape.Controls.Add(Me.pbCushion)
        Me.gbShape.Controls.Add(Me.pbCabochon)
        Me.gbShape.Controls.Add(Me.pbOval)
        Me.gbShape.Controls.Add(Me.pbMarquise)
        Me.gbShape.Controls.Add(Me.pbHeart)
        Me.gbShape.Controls.Add(Me.pbPrincess)
        Me.gbShape.Controls.Add(Me.pbEmerald)
        Me.gbShape.Controls.Add(Me.pbRound)
        Me.gbShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbShape.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.gbShape.Location = New System.Drawing.Point(329, 48)
        Me.gbShape.Name = "gbShape"
        Me.gbShape.Size = New System.Drawing.Size(623, 475)
        Me.gbShape.TabIndex = 56
        Me.gbShape.TabStop = False
        Me.gbShape.Text = "SHAPE && DIMENSION PREVIEW "
        '
        'txtSize3
        '
        Me.txtSize3.BackColor = System.Drawing.Color.Yellow
        Me.txtSize3.Location = New System.Drawing.Point(508, 350)
        Me.txtSize3.Name = "txtSize3"
        Me.txtSize3.ReadOnly = True
        Me.txtSize3.Size = New System.Drawing.Size(90, 22)
        Me.txtSize3.TabIndex = 143
        Me.txtSize3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSize2
        '
        Me.txtSize2.BackColor = System.Drawing.Color.Yellow
        Me.txtSize2.Location = New System.Drawing.Point(507, 176)
        Me.txtSize2.Name = "txtSize2"
        Me.txtSize2.ReadOnly = True
        Me.txtSize2.Size = New System.Drawing.Size(90, 22)
        Me.txtSize2.TabIndex = 142
        Me.txtSize2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSize1
        '
        Me.txtSize1.BackColor = System.Drawing.Color.Yellow
        Me.txtSize1.Location = New System.Drawing.Point(182, 84)
        Me.txtSize1.Name = "txtSize1"
        Me.txtSize1.ReadOnly = True
        Me.txtSize1.Size = New System.Drawing.Size(91, 22)
        Me.txtSize1.TabIndex = 141
        Me.txtSize1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pbPear
        '
        Me.pbPear.Image = My.Resources.Resources.pear_shape__blue_gray_
        Me.pbPear.Location = New System.Drawing.Point(13, 18)
        Me.pbPear.Name = "pbPear"
        Me.pbPear.Size = New System.Drawing.Size(604, 458)
        Me.pbPear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPear.TabIndex = 9
        Me.pbPear.TabStop = False
        '
        'pbCushion
        '
        Me.pbCushion.Image = My.Resources.Resources.cushion_shape__blue_gray_
        Me.pbCushion.Location = New System.Drawing.Point(13, 18)
        Me.pbCushion.Name = "pbCushion"
        Me.pbCushion.Size = New System.Drawing.Size(604, 458)
        Me.pbCushion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCushion.TabIndex = 141
        Me.pbCushion.TabStop = False
        '
        'pbCabochon
        '
        Me.pbCabochon.Image = My.Resources.Resources.oval_cabochon_shape__blue_gray_
        Me.pbCabochon.Location = New System.Drawing.Point(12, 18)
        Me.pbCabochon.Name = "pbCabochon"
        Me.pbCabochon.Size = New System.Drawing.Size(605, 458)
        Me.pbCabochon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCabochon.TabIndex = 9
        Me.pbCabochon.TabStop = False
        '
        'pbOval
        '
        Me.pbOval.Image = My.Resources.Resources.ovla_shape__blue_gray_
        Me.pbOval.Location = New System.Drawing.Point(13, 18)
        Me.pbOval.Name = "pbOval"
        Me.pbOval.Size = New System.Drawing.Size(604, 458)
        Me.pbOval.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOval.TabIndex = 0
        Me.pbOval.TabStop = False
        '
        'pbMarquise
        '
        Me.pbMarquise.Image = My.Resources.Resources.marquise_shape__blue_gray_
        Me.pbMarquise.Location = New System.Drawing.Point(13, 20)
        Me.pbMarquise.Name = "pbMarquise"
        Me.pbMarquise.Size = New System.Drawing.Size(604, 456)
        Me.pbMarquise.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbMarquise.TabIndex = 141
        Me.pbMarquise.TabStop = False
        '
        'pbHeart
        '
        Me.pbHeart.Image = My.Resources.Resources.heart_shape__blue_gray_
        Me.pbHeart.Location = New System.Drawing.Point(13, 18)
        Me.pbHeart.Name = "pbHeart"
        Me.pbHeart.Size = New System.Drawing.Size(604, 458)
        Me.pbHeart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbHeart.TabIndex = 141
        Me.pbHeart.TabStop = False
        '
        'pbPrincess
        '
        Me.pbPrincess.Image = My.Resources.Resources.square_princess_shape__blue_gray_
        Me.pbPrincess.Location = New System.Drawing.Point(13, 18)
        Me.pbPrincess.Name = "pbPrincess"
        Me.pbPrincess.Size = New System.Drawing.Size(604, 458)
        Me.pbPrincess.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPrincess.TabIndex = 9
        Me.pbPrincess.TabStop = False
        '
        'pbEmerald
        '
        Me.pbEmerald.Image = My.Resources.Resources.square_emerald_shape__blue_gray_
        Me.pbEmerald.Location = New System.Drawing.Point(13, 18)
        Me.pbEmerald.Name = "pbEmerald"
        Me.pbEmerald.Size = New System.Drawing.Size(604, 458)
        Me.pbEmerald.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbEmerald.TabIndex = 9
        Me.pbEmerald.TabStop = False
        '
        'pbRound
        '
        Me.pbRound.Image = My.Resources.Resources.round_shape__blue_gray_
        Me.pbRound.Location = New System.Drawing.Point(13, 18)
        Me.pbRound.Name = "pbRound"
        Me.pbRound.Size = New System.Drawing.Size(604, 458)
        Me.pbRound.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbRound.TabIndex = 9
        Me.pbRound.TabStop = False
        '
        'gbEst
        '
        Me.gbEst.AutoSize = True
        Me.gbEst.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.gbEst.Controls.Add(Me.dtgShow)
        Me.gbEst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbEst.ForeColor = System.Drawing.Color.ForestGreen
        Me.gbEst.Location = New System.Drawing.Point(331, 47)
        Me.gbEst.Name = "gbEst"
        Me.gbEst.Size = New System.Drawing.Size(619, 497)
        Me.gbEst.TabIndex = 57
        Me.gbEst.TabStop = False
        Me.gbEst.Text = "Estimated Gemstones"
        '
        'dtgShow
        '
        Me.dtgShow.Location = New System.Drawing.Point(9, 16)
        Me.dtgShow.Name = "dtgShow"
        Me.dtgShow.ReadOnly = True
        Me.dtgShow.Size = New System.Drawing.Size(604, 453)
        Me.dtgShow.TabIndex = 0
        '
        'gbReport
        '
        Me.gbReport.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.gbReport.Controls.Add(Me.txtheading)
        Me.gbReport.Controls.Add(Me.grdprint)
        Me.gbReport.Controls.Add(Me.lbHeading)
        Me.gbReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbReport.ForeColor = System.Drawing.Color.ForestGreen
        Me.gbReport.Location = New System.Drawing.Point(329, 48)
        Me.gbReport.Name = "gbReport"
        Me.gbReport.Size = New System.Drawing.Size(621, 481)
        Me.gbReport.TabIndex = 58
        Me.gbReport.TabStop = False
        Me.gbReport.Text = "REPORT"
        '
        'txtheading
        '
        Me.txtheading.Location = New System.Drawing.Point(130, 22)
        Me.txtheading.Name = "txtheading"
        Me.txtheading.Size = New System.Drawing.Size(308, 22)
        Me.txtheading.TabIndex = 9
        '
        'grdprint
        '
        Me.grdprint.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdprint.Location = New System.Drawing.Point(6, 53)
        Me.grdprint.Name = "grdprint"
        Me.grdprint.ReadOnly = True
        Me.grdprint.Size = New System.Drawing.Size(609, 422)
        Me.grdprint.TabIndex = 0
        '
        'lbHeading
        '
        Me.lbHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lbHeading.ForeColor = System.Drawing.Color.Black
        Me.lbHeading.Location = New System.Drawing.Point(6, 22)
        Me.lbHeading.Name = "lbHeading"
        Me.lbHeading.Size = New System.Drawing.Size(118, 21)
        Me.lbHeading.TabIndex = 10
        Me.lbHeading.Text = "Page Heading"
        '
        'gbDic
        '
        Me.gbDic.AutoSize = True
        Me.gbDic.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.gbDic.Controls.Add(Me.btnSearch)
        Me.gbDic.Controls.Add(Me.Bn)
        Me.gbDic.Controls.Add(Me.lblHardness)
        Me.gbDic.Controls.Add(Me.lblRI)
        Me.gbDic.Controls.Add(Me.lblSG)
        Me.gbDic.Controls.Add(Me.lblName)
        Me.gbDic.Controls.Add(Me.txtHardness)
        Me.gbDic.Controls.Add(Me.txtRI)
        Me.gbDic.Controls.Add(Me.txtSG)
        Me.gbDic.Controls.Add(Me.cboName)
        Me.gbDic.Controls.Add(Me.txtSearch)
        Me.gbDic.Controls.Add(Me.cboSearch)
        Me.gbDic.Controls.Add(Me.dtgSQL)
        Me.gbDic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbDic.ForeColor = System.Drawing.Color.ForestGreen
        Me.gbDic.Location = New System.Drawing.Point(326, 47)
        Me.gbDic.Name = "gbDic"
        Me.gbDic.Size = New System.Drawing.Size(624, 482)
        Me.gbDic.TabIndex = 59
        Me.gbDic.TabStop = False
        Me.gbDic.Text = "DICTIONARY"
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(494, 301)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 28)
        Me.btnSearch.TabIndex = 188
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'Bn
        '
        Me.Bn.AddNewItem = Nothing
        Me.Bn.CountItem = Me.BindingNavigatorCountItem1
        Me.Bn.DeleteItem = Nothing
        Me.Bn.Dock = System.Windows.Forms.DockStyle.None
        Me.Bn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem1, Me.BindingNavigatorMovePreviousItem1, Me.BindingNavigatorSeparator3, Me.BindingNavigatorPositionItem1, Me.BindingNavigatorCountItem1, Me.BindingNavigatorSeparator4, Me.BindingNavigatorMoveNextItem1, Me.BindingNavigatorMoveLastItem1, Me.ToolStripButton3})
        Me.Bn.Location = New System.Drawing.Point(306, 390)
        Me.Bn.MoveFirstItem = Me.BindingNavigatorMoveFirstItem1
        Me.Bn.MoveLastItem = Me.BindingNavigatorMoveLastItem1
        Me.Bn.MoveNextItem = Me.BindingNavigatorMoveNextItem1
        Me.Bn.MovePreviousItem = Me.BindingNavigatorMovePreviousItem1
        Me.Bn.Name = "Bn"
        Me.Bn.PositionItem = Me.BindingNavigatorPositionItem1
        Me.Bn.Size = New System.Drawing.Size(203, 25)
        Me.Bn.TabIndex = 187
        Me.Bn.Text = "BindingNavigator2"
        '
        'BindingNavigatorCountItem1
        '
        Me.BindingNavigatorCountItem1.Name = "BindingNavigatorCountItem1"
        Me.BindingNavigatorCountItem1.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem1.Text = "of {0}"
        Me.BindingNavigatorCountItem1.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem1
        '
        Me.BindingNavigatorMoveFirstItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem1.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem1.Name = "BindingNavigatorMoveFirstItem1"
        Me.BindingNavigatorMoveFirstItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem1.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem1
        '
        Me.BindingNavigatorMovePreviousItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem1.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem1.Name = "BindingNavigatorMovePreviousItem1"
        Me.BindingNavigatorMovePreviousItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem1.Text = "Move previous"
        '
        'BindingNavigatorSeparator3
        '
        Me.BindingNavigatorSeparator3.Name = "BindingNavigatorSeparator3"
        Me.BindingNavigatorSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem1
        '
        Me.BindingNavigatorPositionItem1.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem1.AutoSize = False
        Me.BindingNavigatorPositionItem1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.BindingNavigatorPositionItem1.Name = "BindingNavigatorPositionItem1"
        Me.BindingNavigatorPositionItem1.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem1.Text = "0"
        Me.BindingNavigatorPositionItem1.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator4
        '
        Me.BindingNavigatorSeparator4.Name = "BindingNavigatorSeparator4"
        Me.BindingNavigatorSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem1
        '
        Me.BindingNavigatorMoveNextItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem1.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem1.Name = "BindingNavigatorMoveNextItem1"
        Me.BindingNavigatorMoveNextItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem1.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem1
        '
        Me.BindingNavigatorMoveLastItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem1.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem1.Name = "BindingNavigatorMoveLastItem1"
        Me.BindingNavigatorMoveLastItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem1.Text = "Move last"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.Visible = False
        '
        'lblHardness
        '
        Me.lblHardness.AutoSize = True
        Me.lblHardness.ForeColor = System.Drawing.Color.Black
        Me.lblHardness.Location = New System.Drawing.Point(5, 398)
        Me.lblHardness.Name = "lblHardness"
        Me.lblHardness.Size = New System.Drawing.Size(75, 16)
        Me.lblHardness.TabIndex = 186
        Me.lblHardness.Text = "Hardness"
        '
        'lblRI
        '
        Me.lblRI.AutoSize = True
        Me.lblRI.ForeColor = System.Drawing.Color.Black
        Me.lblRI.Location = New System.Drawing.Point(283, 357)
        Me.lblRI.Name = "lblRI"
        Me.lblRI.Size = New System.Drawing.Size(31, 16)
        Me.lblRI.TabIndex = 185
        Me.lblRI.Text = "R.I."
        '
        'lblSG
        '
        Me.lblSG.AutoSize = True
        Me.lblSG.ForeColor = System.Drawing.Color.Black
        Me.lblSG.Location = New System.Drawing.Point(43, 357)
        Me.lblSG.Name = "lblSG"
        Me.lblSG.Size = New System.Drawing.Size(37, 16)
        Me.lblSG.TabIndex = 184
        Me.lblSG.Text = "S.G."
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(265, 308)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(49, 16)
        Me.lblName.TabIndex = 183
        Me.lblName.Text = "Name"
        '
        'txtHardness
        '
        Me.txtHardness.BackColor = System.Drawing.SystemColors.Window
        Me.txtHardness.Location = New System.Drawing.Point(86, 395)
        Me.txtHardness.Name = "txtHardness"
        Me.txtHardness.ReadOnly = True
        Me.txtHardness.Size = New System.Drawing.Size(173, 22)
        Me.txtHardness.TabIndex = 180
        Me.txtHardness.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRI
        '
        Me.txtRI.BackColor = System.Drawing.SystemColors.Window
        Me.txtRI.Location = New System.Drawing.Point(320, 357)
        Me.txtRI.Name = "txtRI"
        Me.txtRI.ReadOnly = True
        Me.txtRI.Size = New System.Drawing.Size(158, 22)
        Me.txtRI.TabIndex = 179
        Me.txtRI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSG
        '
        Me.txtSG.BackColor = System.Drawing.SystemColors.Window
        Me.txtSG.Location = New System.Drawing.Point(86, 354)
        Me.txtSG.Name = "txtSG"
        Me.txtSG.ReadOnly = True
        Me.txtSG.Size = New System.Drawing.Size(173, 22)
        Me.txtSG.TabIndex = 178
        Me.txtSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboName
        '
        Me.cboName.DropDownHeight = 100
        Me.cboName.FormattingEnabled = True
        Me.cboName.IntegralHeight = False
        Me.cboName.Location = New System.Drawing.Point(320, 305)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(158, 24)
        Me.cboName.TabIndex = 177
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(133, 305)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(126, 22)
        Me.txtSearch.TabIndex = 3
        '
        'cboSearch
        '
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.Items.AddRange(New Object() {"Name", "S.G.", "R.I.", "Hardness"})
        Me.cboSearch.Location = New System.Drawing.Point(6, 305)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(121, 24)
        Me.cboSearch.TabIndex = 2
        Me.cboSearch.Text = "Name"
        '
        'dtgSQL
        '
        Me.dtgSQL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dtgSQL.Location = New System.Drawing.Point(6, 21)
        Me.dtgSQL.Name = "dtgSQL"
        Me.dtgSQL.ReadOnly = True
        Me.dtgSQL.Size = New System.Drawing.Size(612, 224)
        Me.dtgSQL.TabIndex = 0
        '
        'GARNOZO1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(959, 749)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.pbProd10)
        Me.Controls.Add(Me.pbProd5)
        Me.Controls.Add(Me.pbProd9)
        Me.Controls.Add(Me.pbProd8)
        Me.Controls.Add(Me.pbProd7)
        Me.Controls.Add(Me.pbProd6)
        Me.Controls.Add(Me.pbProd4)
        Me.Controls.Add(Me.pbProd3)
        Me.Controls.Add(Me.pbProd2)
        Me.Controls.Add(Me.pbProd1)
        Me.Controls.Add(Me.Presidium)
        Me.Controls.Add(Me.gbBn2)
        Me.Controls.Add(Me.cboGo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gbUSB)
        Me.Controls.Add(Me.gbCal)
        Me.Controls.Add(Me.gbSG)
        Me.Controls.Add(Me.gbInput)
        Me.Controls.Add(Me.gbReport)
        Me.Controls.Add(Me.gbEst)
        Me.Controls.Add(Me.gbDic)
        Me.Controls.Add(Me.gbShape)
        Me.Name = "GARNOZO1"
        Me.Text = "Corvel Gem Computer Gauge V2.0.02022021"
        Me.gbInput.ResumeLayout(False)
        Me.gbInput.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.gbUSB.ResumeLayout(False)
        Me.gbUSB.PerformLayout()
        Me.gbBn2.ResumeLayout(False)
        Me.gbBn2.PerformLayout()
        CType(Me.Bn2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bn2.ResumeLayout(False)
        Me.Bn2.PerformLayout()
        Me.gbCal.ResumeLayout(False)
        Me.gbCal.PerformLayout()
        CType(Me.pbProd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProd10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.gbSG.ResumeLayout(False)
        Me.gbSG.PerformLayout()
        Me.gbShape.ResumeLayout(False)
        Me.gbShape.PerformLayout()
        CType(Me.pbPear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCushion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCabochon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMarquise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbHeart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPrincess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbEmerald, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEst.ResumeLayout(False)
        CType(Me.dtgShow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbReport.ResumeLayout(False)
        Me.gbReport.PerformLayout()
        CType(Me.grdprint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDic.ResumeLayout(False)
        Me.gbDic.PerformLayout()
        CType(Me.Bn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bn.ResumeLayout(False)
        Me.Bn.PerformLayout()
        CType(Me.dtgSQL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
