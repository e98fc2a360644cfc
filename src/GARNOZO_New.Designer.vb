Partial Class GARNOZO_New
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GARNOZO_New))
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnActive = New System.Windows.Forms.Button()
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
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.ProgressBarDownloading = New System.Windows.Forms.ProgressBar()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.lblSpecification = New System.Windows.Forms.Label()
        Me.lblHeading = New System.Windows.Forms.Label()
        Me.btnDisconnect = New System.Windows.Forms.Button()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.lblConnectusb = New System.Windows.Forms.Label()
        Me.btnInactive = New System.Windows.Forms.Button()
        Me.gbCal = New System.Windows.Forms.GroupBox()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.lblCct = New System.Windows.Forms.Label()
        Me.lblCp = New System.Windows.Forms.Label()
        Me.btnCal = New System.Windows.Forms.Button()
        Me.txtCprice = New System.Windows.Forms.TextBox()
        Me.txtCweight = New System.Windows.Forms.TextBox()
        Me.lblCprice = New System.Windows.Forms.Label()
        Me.lblCweight = New System.Windows.Forms.Label()
        Me.gbSG = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblM7 = New System.Windows.Forms.Label()
        Me.lblM6 = New System.Windows.Forms.Label()
        Me.txtSdepth = New System.Windows.Forms.TextBox()
        Me.txtSmin = New System.Windows.Forms.TextBox()
        Me.txtSdia = New System.Windows.Forms.TextBox()
        Me.lblSdepth = New System.Windows.Forms.Label()
        Me.lblSmin = New System.Windows.Forms.Label()
        Me.lblSdia = New System.Windows.Forms.Label()
        Me.lblCt = New System.Windows.Forms.Label()
        Me.txtSweight = New System.Windows.Forms.TextBox()
        Me.lblSshape = New System.Windows.Forms.Label()
        Me.cboSshape = New System.Windows.Forms.ComboBox()
        Me.lblSweight = New System.Windows.Forms.Label()
        Me.gbInput = New System.Windows.Forms.GroupBox()
        Me.lblM4 = New System.Windows.Forms.Label()
        Me.lblM3 = New System.Windows.Forms.Label()
        Me.lblM2 = New System.Windows.Forms.Label()
        Me.txtDepth = New System.Windows.Forms.TextBox()
        Me.txtwidth = New System.Windows.Forms.TextBox()
        Me.txtLength = New System.Windows.Forms.TextBox()
        Me.lblIdept = New System.Windows.Forms.Label()
        Me.lblIwidth = New System.Windows.Forms.Label()
        Me.lblIlength = New System.Windows.Forms.Label()
        Me.cboGem = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblIusd = New System.Windows.Forms.Label()
        Me.cboShape = New System.Windows.Forms.ComboBox()
        Me.txtUsd = New System.Windows.Forms.TextBox()
        Me.txtSGAVGA = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gbRPT = New System.Windows.Forms.GroupBox()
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
        Me.txtHardness = New System.Windows.Forms.TextBox()
        Me.txtRI = New System.Windows.Forms.TextBox()
        Me.txtSG = New System.Windows.Forms.TextBox()
        Me.cboName = New System.Windows.Forms.ComboBox()
        Me.lblHardness = New System.Windows.Forms.Label()
        Me.lblRI = New System.Windows.Forms.Label()
        Me.lblSG = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.gbShape = New System.Windows.Forms.GroupBox()
        Me.txtSize3 = New System.Windows.Forms.TextBox()
        Me.txtSize2 = New System.Windows.Forms.TextBox()
        Me.txtSize1 = New System.Windows.Forms.TextBox()
        Me.lblLength = New System.Windows.Forms.Label()
        Me.lblDepth = New System.Windows.Forms.Label()
        Me.lblDiameter = New System.Windows.Forms.Label()
        Me.pbPrincess = New System.Windows.Forms.PictureBox()
        Me.pbEmerald = New System.Windows.Forms.PictureBox()
        Me.pbRound = New System.Windows.Forms.PictureBox()
        Me.pbPear = New System.Windows.Forms.PictureBox()
        Me.pbCushion = New System.Windows.Forms.PictureBox()
        Me.pbCabochon = New System.Windows.Forms.PictureBox()
        Me.pbOval = New System.Windows.Forms.PictureBox()
        Me.pbMarquise = New System.Windows.Forms.PictureBox()
        Me.pbHeart = New System.Windows.Forms.PictureBox()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tmrChkHID = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFormClose = New System.Windows.Forms.Timer(Me.components)
        Me.tmrStartClose = New System.Windows.Forms.Timer(Me.components)
        Me.tmrReceive = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDownload = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAd = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.gbDic = New System.Windows.Forms.GroupBox()
        Me.dtgSQL = New System.Windows.Forms.DataGridView()
        Me.gbReport = New System.Windows.Forms.GroupBox()
        Me.grdprint = New System.Windows.Forms.DataGridView()
        Me.lblexcelrpt = New System.Windows.Forms.Label()
        Me.lblprintrpt = New System.Windows.Forms.Label()
        Me.lblsaverpt = New System.Windows.Forms.Label()
        Me.lblopenrpt = New System.Windows.Forms.Label()
        Me.lblnewrpt = New System.Windows.Forms.Label()
        Me.lblReports = New System.Windows.Forms.Label()
        Me.ExcelToolStripButton1 = New System.Windows.Forms.Button()
        Me.NewToolStripButton1 = New System.Windows.Forms.Button()
        Me.OpenToolStripButton1 = New System.Windows.Forms.Button()
        Me.SaveToolStripButton1 = New System.Windows.Forms.Button()
        Me.PrintToolStripButton1 = New System.Windows.Forms.Button()
        Me.txtheading = New System.Windows.Forms.TextBox()
        Me.lbHeading = New System.Windows.Forms.Label()
        Me.gbUSB = New System.Windows.Forms.Panel()
        Me.cboEnter = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblDisplay = New System.Windows.Forms.Label()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnEnter = New System.Windows.Forms.Button()
        Me.cboBn2 = New System.Windows.Forms.ComboBox()
        Me.gbEst = New System.Windows.Forms.Panel()
        Me.dtgShow = New System.Windows.Forms.DataGridView()
        Me.lblGemEstimatorHeading = New System.Windows.Forms.Label()
        Me.gbWE = New System.Windows.Forms.GroupBox()
        Me.lblGEDepth = New System.Windows.Forms.Label()
        Me.lblGEDiameter = New System.Windows.Forms.Label()
        Me.lblGELength = New System.Windows.Forms.Label()
        Me.txtGESize3 = New System.Windows.Forms.TextBox()
        Me.txtGESize2 = New System.Windows.Forms.TextBox()
        Me.txtGESize1 = New System.Windows.Forms.TextBox()
        Me.pbGECushion = New System.Windows.Forms.PictureBox()
        Me.pbGECabochon = New System.Windows.Forms.PictureBox()
        Me.pbGEHeart = New System.Windows.Forms.PictureBox()
        Me.pbGEMarquise = New System.Windows.Forms.PictureBox()
        Me.pbGEOval = New System.Windows.Forms.PictureBox()
        Me.pbGEPear = New System.Windows.Forms.PictureBox()
        Me.pbGEEmerald = New System.Windows.Forms.PictureBox()
        Me.pbGEPrincess = New System.Windows.Forms.PictureBox()
        Me.pbGERound = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnTutorial = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnContactUs = New System.Windows.Forms.Button()
        Me.btnReports = New System.Windows.Forms.Button()
        Me.btnDictonay = New System.Windows.Forms.Button()
        Me.btnGemstoneEstimator = New System.Windows.Forms.Button()
        Me.btnWeightEstimator = New System.Windows.Forms.Button()
        Me.realTimer = New System.Windows.Forms.Timer(Me.components)
        Me.cboSearch = New System.Windows.Forms.ComboBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.lblRptHeading = New System.Windows.Forms.Label()
        Me.gbSearch = New System.Windows.Forms.Panel()
        Me.GroupBox2.SuspendLayout()
        Me.gbBn2.SuspendLayout()
        CType(Me.Bn2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bn2.SuspendLayout()
        Me.gbCal.SuspendLayout()
        Me.gbSG.SuspendLayout()
        Me.gbInput.SuspendLayout()
        Me.gbRPT.SuspendLayout()
        CType(Me.Bn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Bn.SuspendLayout()
        Me.gbShape.SuspendLayout()
        CType(Me.pbPrincess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbEmerald, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCushion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCabochon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbOval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMarquise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbHeart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.gbDic.SuspendLayout()
        CType(Me.dtgSQL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbReport.SuspendLayout()
        CType(Me.grdprint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbUSB.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbEst.SuspendLayout()
        CType(Me.dtgShow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbWE.SuspendLayout()
        CType(Me.pbGECushion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGECabochon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGEHeart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGEMarquise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGEOval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGEPear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGEEmerald, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGEPrincess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbGERound, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.btnActive)
        Me.GroupBox2.Controls.Add(Me.gbBn2)
        Me.GroupBox2.Controls.Add(Me.lblStatus)
        Me.GroupBox2.Controls.Add(Me.btnDownload)
        Me.GroupBox2.Controls.Add(Me.ProgressBarDownloading)
        Me.GroupBox2.Controls.Add(Me.btnClear)
        Me.GroupBox2.Controls.Add(Me.lblSpecification)
        Me.GroupBox2.Controls.Add(Me.lblHeading)
        Me.GroupBox2.Controls.Add(Me.btnDisconnect)
        Me.GroupBox2.Controls.Add(Me.btnConnect)
        Me.GroupBox2.Controls.Add(Me.lblConnectusb)
        Me.GroupBox2.Controls.Add(Me.btnInactive)
        Me.GroupBox2.Controls.Add(Me.gbCal)
        Me.GroupBox2.Controls.Add(Me.gbSG)
        Me.GroupBox2.Controls.Add(Me.gbInput)
        Me.GroupBox2.Controls.Add(Me.gbRPT)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 29)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(261, 553)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'btnActive
        '
        Me.btnActive.BackColor = System.Drawing.Color.LightGray
        Me.btnActive.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.active
        Me.btnActive.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnActive.FlatAppearance.BorderSize = 0
        Me.btnActive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnActive.Location = New System.Drawing.Point(103, 11)
        Me.btnActive.Name = "btnActive"
        Me.btnActive.Size = New System.Drawing.Size(14, 14)
        Me.btnActive.TabIndex = 151
        Me.btnActive.UseVisualStyleBackColor = False
        '
        'gbBn2
        '
        Me.gbBn2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbBn2.BackColor = System.Drawing.Color.LightGray
        Me.gbBn2.Controls.Add(Me.Bn2)
        Me.gbBn2.Location = New System.Drawing.Point(0, 488)
        Me.gbBn2.Name = "gbBn2"
        Me.gbBn2.Size = New System.Drawing.Size(257, 56)
        Me.gbBn2.TabIndex = 150
        Me.gbBn2.TabStop = False
        Me.gbBn2.Visible = False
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
        Me.Bn2.Size = New System.Drawing.Size(251, 25)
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
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 20)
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
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblStatus.ForeColor = System.Drawing.Color.Black
        Me.lblStatus.Location = New System.Drawing.Point(6, 8)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(96, 23)
        Me.lblStatus.TabIndex = 149
        Me.lblStatus.Text = "Device Status"
        '
        'btnDownload
        '
        Me.btnDownload.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnDownload.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDownload.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDownload.FlatAppearance.BorderSize = 0
        Me.btnDownload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDownload.ForeColor = System.Drawing.Color.White
        Me.btnDownload.Location = New System.Drawing.Point(176, 36)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(79, 23)
        Me.btnDownload.TabIndex = 148
        Me.btnDownload.Text = "Record"
        Me.btnDownload.UseVisualStyleBackColor = False
        '
        'ProgressBarDownloading
        '
        Me.ProgressBarDownloading.Location = New System.Drawing.Point(204, 8)
        Me.ProgressBarDownloading.Name = "ProgressBarDownloading"
        Me.ProgressBarDownloading.Size = New System.Drawing.Size(46, 23)
        Me.ProgressBarDownloading.TabIndex = 24
        Me.ProgressBarDownloading.Visible = False
        '
        'btnClear
        '
        Me.btnClear.BackColor = System.Drawing.Color.White
        Me.btnClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClear.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.btnClear.Location = New System.Drawing.Point(134, 91)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(118, 23)
        Me.btnClear.TabIndex = 5
        Me.btnClear.Text = "Clear All"
        Me.btnClear.UseVisualStyleBackColor = False
        '
        'lblSpecification
        '
        Me.lblSpecification.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblSpecification.ForeColor = System.Drawing.Color.Black
        Me.lblSpecification.Location = New System.Drawing.Point(3, 94)
        Me.lblSpecification.Name = "lblSpecification"
        Me.lblSpecification.Size = New System.Drawing.Size(100, 23)
        Me.lblSpecification.TabIndex = 4
        Me.lblSpecification.Text = "Specifications"
        '
        'lblHeading
        '
        Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblHeading.ForeColor = System.Drawing.Color.Black
        Me.lblHeading.Location = New System.Drawing.Point(3, 71)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(74, 23)
        Me.lblHeading.TabIndex = 3
        Me.lblHeading.Text = "Gemstone"
        '
        'btnDisconnect
        '
        Me.btnDisconnect.BackColor = System.Drawing.Color.White
        Me.btnDisconnect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDisconnect.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.btnDisconnect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDisconnect.ForeColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.btnDisconnect.Location = New System.Drawing.Point(88, 36)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(82, 23)
        Me.btnDisconnect.TabIndex = 2
        Me.btnDisconnect.Text = "Disconnect"
        Me.btnDisconnect.UseVisualStyleBackColor = False
        '
        'btnConnect
        '
        Me.btnConnect.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnConnect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnConnect.FlatAppearance.BorderSize = 0
        Me.btnConnect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConnect.ForeColor = System.Drawing.Color.White
        Me.btnConnect.Location = New System.Drawing.Point(6, 36)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(76, 23)
        Me.btnConnect.TabIndex = 1
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = False
        '
        'lblConnectusb
        '
        Me.lblConnectusb.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lblConnectusb.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblConnectusb.ForeColor = System.Drawing.Color.Black
        Me.lblConnectusb.Location = New System.Drawing.Point(126, 8)
        Me.lblConnectusb.Name = "lblConnectusb"
        Me.lblConnectusb.Size = New System.Drawing.Size(131, 23)
        Me.lblConnectusb.TabIndex = 0
        Me.lblConnectusb.Text = "Status"
        '
        'btnInactive
        '
        Me.btnInactive.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources.inactive
        Me.btnInactive.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInactive.FlatAppearance.BorderSize = 0
        Me.btnInactive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInactive.Location = New System.Drawing.Point(103, 11)
        Me.btnInactive.Name = "btnInactive"
        Me.btnInactive.Size = New System.Drawing.Size(14, 14)
        Me.btnInactive.TabIndex = 152
        Me.btnInactive.UseVisualStyleBackColor = True
        '
        'gbCal
        '
        Me.gbCal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbCal.Controls.Add(Me.btnRemove)
        Me.gbCal.Controls.Add(Me.btnAdd)
        Me.gbCal.Controls.Add(Me.lblCct)
        Me.gbCal.Controls.Add(Me.lblCp)
        Me.gbCal.Controls.Add(Me.btnCal)
        Me.gbCal.Controls.Add(Me.txtCprice)
        Me.gbCal.Controls.Add(Me.txtCweight)
        Me.gbCal.Controls.Add(Me.lblCprice)
        Me.gbCal.Controls.Add(Me.lblCweight)
        Me.gbCal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.gbCal.Location = New System.Drawing.Point(3, 313)
        Me.gbCal.Name = "gbCal"
        Me.gbCal.Size = New System.Drawing.Size(255, 175)
        Me.gbCal.TabIndex = 147
        Me.gbCal.TabStop = False
        Me.gbCal.Text = "Weight Calculation"
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.Color.White
        Me.btnRemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRemove.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove.ForeColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.btnRemove.Location = New System.Drawing.Point(131, 127)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(90, 27)
        Me.btnRemove.TabIndex = 31
        Me.btnRemove.Text = "Remove"
        Me.btnRemove.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.ForeColor = System.Drawing.Color.White
        Me.btnAdd.Location = New System.Drawing.Point(28, 127)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(90, 26)
        Me.btnAdd.TabIndex = 30
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'lblCct
        '
        Me.lblCct.AutoSize = True
        Me.lblCct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblCct.ForeColor = System.Drawing.Color.Black
        Me.lblCct.Location = New System.Drawing.Point(232, 35)
        Me.lblCct.Name = "lblCct"
        Me.lblCct.Size = New System.Drawing.Size(16, 15)
        Me.lblCct.TabIndex = 29
        Me.lblCct.Text = "ct"
        '
        'lblCp
        '
        Me.lblCp.AutoSize = True
        Me.lblCp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblCp.ForeColor = System.Drawing.Color.Black
        Me.lblCp.Location = New System.Drawing.Point(232, 62)
        Me.lblCp.Name = "lblCp"
        Me.lblCp.Size = New System.Drawing.Size(14, 15)
        Me.lblCp.TabIndex = 28
        Me.lblCp.Text = "$"
        '
        'btnCal
        '
        Me.btnCal.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnCal.FlatAppearance.BorderSize = 0
        Me.btnCal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCal.ForeColor = System.Drawing.Color.White
        Me.btnCal.Location = New System.Drawing.Point(68, 94)
        Me.btnCal.Name = "btnCal"
        Me.btnCal.Size = New System.Drawing.Size(100, 26)
        Me.btnCal.TabIndex = 23
        Me.btnCal.Text = "Calculate"
        Me.btnCal.UseVisualStyleBackColor = False
        '
        'txtCprice
        '
        Me.txtCprice.Location = New System.Drawing.Point(102, 58)
        Me.txtCprice.Name = "txtCprice"
        Me.txtCprice.Size = New System.Drawing.Size(124, 23)
        Me.txtCprice.TabIndex = 27
        '
        'txtCweight
        '
        Me.txtCweight.Location = New System.Drawing.Point(102, 31)
        Me.txtCweight.Name = "txtCweight"
        Me.txtCweight.Size = New System.Drawing.Size(124, 23)
        Me.txtCweight.TabIndex = 26
        '
        'lblCprice
        '
        Me.lblCprice.AutoSize = True
        Me.lblCprice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblCprice.ForeColor = System.Drawing.Color.Black
        Me.lblCprice.Location = New System.Drawing.Point(17, 62)
        Me.lblCprice.Name = "lblCprice"
        Me.lblCprice.Size = New System.Drawing.Size(35, 15)
        Me.lblCprice.TabIndex = 25
        Me.lblCprice.Text = "Price"
        '
        'lblCweight
        '
        Me.lblCweight.AutoSize = True
        Me.lblCweight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblCweight.ForeColor = System.Drawing.Color.Black
        Me.lblCweight.Location = New System.Drawing.Point(17, 35)
        Me.lblCweight.Name = "lblCweight"
        Me.lblCweight.Size = New System.Drawing.Size(45, 15)
        Me.lblCweight.TabIndex = 24
        Me.lblCweight.Text = "Weight"
        '
        'gbSG
        '
        Me.gbSG.Controls.Add(Me.Label2)
        Me.gbSG.Controls.Add(Me.lblM7)
        Me.gbSG.Controls.Add(Me.lblM6)
        Me.gbSG.Controls.Add(Me.txtSdepth)
        Me.gbSG.Controls.Add(Me.txtSmin)
        Me.gbSG.Controls.Add(Me.txtSdia)
        Me.gbSG.Controls.Add(Me.lblSdepth)
        Me.gbSG.Controls.Add(Me.lblSmin)
        Me.gbSG.Controls.Add(Me.lblSdia)
        Me.gbSG.Controls.Add(Me.lblCt)
        Me.gbSG.Controls.Add(Me.txtSweight)
        Me.gbSG.Controls.Add(Me.lblSshape)
        Me.gbSG.Controls.Add(Me.cboSshape)
        Me.gbSG.Controls.Add(Me.lblSweight)
        Me.gbSG.Location = New System.Drawing.Point(1, 120)
        Me.gbSG.Name = "gbSG"
        Me.gbSG.Size = New System.Drawing.Size(258, 173)
        Me.gbSG.TabIndex = 28
        Me.gbSG.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(228, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 15)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "mm."
        '
        'lblM7
        '
        Me.lblM7.AutoSize = True
        Me.lblM7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblM7.ForeColor = System.Drawing.Color.Black
        Me.lblM7.Location = New System.Drawing.Point(228, 105)
        Me.lblM7.Name = "lblM7"
        Me.lblM7.Size = New System.Drawing.Size(32, 15)
        Me.lblM7.TabIndex = 22
        Me.lblM7.Text = "mm."
        '
        'lblM6
        '
        Me.lblM6.AutoSize = True
        Me.lblM6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblM6.ForeColor = System.Drawing.Color.Black
        Me.lblM6.Location = New System.Drawing.Point(228, 76)
        Me.lblM6.Name = "lblM6"
        Me.lblM6.Size = New System.Drawing.Size(32, 15)
        Me.lblM6.TabIndex = 21
        Me.lblM6.Text = "mm."
        '
        'txtSdepth
        '
        Me.txtSdepth.Location = New System.Drawing.Point(107, 131)
        Me.txtSdepth.Name = "txtSdepth"
        Me.txtSdepth.Size = New System.Drawing.Size(121, 20)
        Me.txtSdepth.TabIndex = 20
        Me.txtSdepth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSmin
        '
        Me.txtSmin.Location = New System.Drawing.Point(107, 102)
        Me.txtSmin.Name = "txtSmin"
        Me.txtSmin.Size = New System.Drawing.Size(121, 20)
        Me.txtSmin.TabIndex = 19
        Me.txtSmin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSdia
        '
        Me.txtSdia.Location = New System.Drawing.Point(107, 73)
        Me.txtSdia.Name = "txtSdia"
        Me.txtSdia.Size = New System.Drawing.Size(121, 20)
        Me.txtSdia.TabIndex = 18
        Me.txtSdia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSdepth
        '
        Me.lblSdepth.AutoSize = True
        Me.lblSdepth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblSdepth.ForeColor = System.Drawing.Color.Black
        Me.lblSdepth.Location = New System.Drawing.Point(22, 134)
        Me.lblSdepth.Name = "lblSdepth"
        Me.lblSdepth.Size = New System.Drawing.Size(40, 15)
        Me.lblSdepth.TabIndex = 17
        Me.lblSdepth.Text = "Depth"
        '
        'lblSmin
        '
        Me.lblSmin.AutoSize = True
        Me.lblSmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblSmin.ForeColor = System.Drawing.Color.Black
        Me.lblSmin.Location = New System.Drawing.Point(22, 105)
        Me.lblSmin.Name = "lblSmin"
        Me.lblSmin.Size = New System.Drawing.Size(38, 15)
        Me.lblSmin.TabIndex = 16
        Me.lblSmin.Text = "Width"
        '
        'lblSdia
        '
        Me.lblSdia.AutoSize = True
        Me.lblSdia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblSdia.ForeColor = System.Drawing.Color.Black
        Me.lblSdia.Location = New System.Drawing.Point(22, 76)
        Me.lblSdia.Name = "lblSdia"
        Me.lblSdia.Size = New System.Drawing.Size(45, 15)
        Me.lblSdia.TabIndex = 15
        Me.lblSdia.Text = "Length"
        '
        'lblCt
        '
        Me.lblCt.AutoSize = True
        Me.lblCt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCt.ForeColor = System.Drawing.Color.Black
        Me.lblCt.Location = New System.Drawing.Point(232, 48)
        Me.lblCt.Name = "lblCt"
        Me.lblCt.Size = New System.Drawing.Size(16, 15)
        Me.lblCt.TabIndex = 4
        Me.lblCt.Text = "ct"
        '
        'txtSweight
        '
        Me.txtSweight.Location = New System.Drawing.Point(107, 45)
        Me.txtSweight.Name = "txtSweight"
        Me.txtSweight.Size = New System.Drawing.Size(121, 20)
        Me.txtSweight.TabIndex = 2
        Me.txtSweight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSshape
        '
        Me.lblSshape.AutoSize = True
        Me.lblSshape.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSshape.ForeColor = System.Drawing.Color.Black
        Me.lblSshape.Location = New System.Drawing.Point(22, 18)
        Me.lblSshape.Name = "lblSshape"
        Me.lblSshape.Size = New System.Drawing.Size(43, 15)
        Me.lblSshape.TabIndex = 1
        Me.lblSshape.Text = "Shape"
        '
        'cboSshape
        '
        Me.cboSshape.FormattingEnabled = True
        Me.cboSshape.Items.AddRange(New Object() {"Cushion", "Cabochon", "Heart", "Marquise", "Oval", "Pear", "Round", "Emerald", "Rectangular"})
        Me.cboSshape.Location = New System.Drawing.Point(107, 15)
        Me.cboSshape.Name = "cboSshape"
        Me.cboSshape.Size = New System.Drawing.Size(145, 21)
        Me.cboSshape.TabIndex = 0
        Me.cboSshape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSshape.Text = "Round"
        '
        'lblSweight
        '
        Me.lblSweight.AutoSize = True
        Me.lblSweight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSweight.ForeColor = System.Drawing.Color.Black
        Me.lblSweight.Location = New System.Drawing.Point(22, 48)
        Me.lblSweight.Name = "lblSweight"
        Me.lblSweight.Size = New System.Drawing.Size(45, 15)
        Me.lblSweight.TabIndex = 3
        Me.lblSweight.Text = "Weight"
        '
        'gbInput
        '
        Me.gbInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbInput.Controls.Add(Me.lblM4)
        Me.gbInput.Controls.Add(Me.lblM3)
        Me.gbInput.Controls.Add(Me.lblM2)
        Me.gbInput.Controls.Add(Me.txtDepth)
        Me.gbInput.Controls.Add(Me.txtwidth)
        Me.gbInput.Controls.Add(Me.txtLength)
        Me.gbInput.Controls.Add(Me.lblIdept)
        Me.gbInput.Controls.Add(Me.lblIwidth)
        Me.gbInput.Controls.Add(Me.lblIlength)
        Me.gbInput.Controls.Add(Me.cboGem)
        Me.gbInput.Controls.Add(Me.Label5)
        Me.gbInput.Controls.Add(Me.Label6)
        Me.gbInput.Controls.Add(Me.lblIusd)
        Me.gbInput.Controls.Add(Me.cboShape)
        Me.gbInput.Controls.Add(Me.txtUsd)
        Me.gbInput.Controls.Add(Me.txtSGAVGA)
        Me.gbInput.Controls.Add(Me.Label3)
        Me.gbInput.ForeColor = System.Drawing.Color.Transparent
        Me.gbInput.Location = New System.Drawing.Point(1, 121)
        Me.gbInput.Name = "gbInput"
        Me.gbInput.Size = New System.Drawing.Size(258, 172)
        Me.gbInput.TabIndex = 147
        Me.gbInput.TabStop = False
        '
        'lblM4
        '
        Me.lblM4.AutoSize = True
        Me.lblM4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblM4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblM4.Location = New System.Drawing.Point(227, 120)
        Me.lblM4.Name = "lblM4"
        Me.lblM4.Size = New System.Drawing.Size(32, 15)
        Me.lblM4.TabIndex = 36
        Me.lblM4.Text = "mm."
        '
        'lblM3
        '
        Me.lblM3.AutoSize = True
        Me.lblM3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblM3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblM3.Location = New System.Drawing.Point(227, 94)
        Me.lblM3.Name = "lblM3"
        Me.lblM3.Size = New System.Drawing.Size(32, 15)
        Me.lblM3.TabIndex = 35
        Me.lblM3.Text = "mm."
        '
        'lblM2
        '
        Me.lblM2.AutoSize = True
        Me.lblM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblM2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblM2.Location = New System.Drawing.Point(226, 68)
        Me.lblM2.Name = "lblM2"
        Me.lblM2.Size = New System.Drawing.Size(32, 15)
        Me.lblM2.TabIndex = 34
        Me.lblM2.Text = "mm."
        '
        'txtDepth
        '
        Me.txtDepth.Location = New System.Drawing.Point(107, 117)
        Me.txtDepth.Name = "txtDepth"
        Me.txtDepth.Size = New System.Drawing.Size(119, 20)
        Me.txtDepth.TabIndex = 33
        Me.txtDepth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtwidth
        '
        Me.txtwidth.Location = New System.Drawing.Point(107, 91)
        Me.txtwidth.Name = "txtwidth"
        Me.txtwidth.Size = New System.Drawing.Size(119, 20)
        Me.txtwidth.TabIndex = 32
        Me.txtwidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLength
        '
        Me.txtLength.Location = New System.Drawing.Point(107, 65)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(119, 20)
        Me.txtLength.TabIndex = 31
        Me.txtLength.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIdept
        '
        Me.lblIdept.AutoSize = True
        Me.lblIdept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblIdept.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIdept.Location = New System.Drawing.Point(21, 120)
        Me.lblIdept.Name = "lblIdept"
        Me.lblIdept.Size = New System.Drawing.Size(40, 15)
        Me.lblIdept.TabIndex = 30
        Me.lblIdept.Text = "Depth"
        '
        'lblIwidth
        '
        Me.lblIwidth.AutoSize = True
        Me.lblIwidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblIwidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIwidth.Location = New System.Drawing.Point(21, 94)
        Me.lblIwidth.Name = "lblIwidth"
        Me.lblIwidth.Size = New System.Drawing.Size(38, 15)
        Me.lblIwidth.TabIndex = 29
        Me.lblIwidth.Text = "Width"
        '
        'lblIlength
        '
        Me.lblIlength.AutoSize = True
        Me.lblIlength.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!)
        Me.lblIlength.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIlength.Location = New System.Drawing.Point(21, 68)
        Me.lblIlength.Name = "lblIlength"
        Me.lblIlength.Size = New System.Drawing.Size(45, 15)
        Me.lblIlength.TabIndex = 28
        Me.lblIlength.Text = "Length"
        '
        'cboGem
        '
        Me.cboGem.FormattingEnabled = True
        Me.cboGem.Items.AddRange(New Object() {"Actinolite", "Agalmatolite", "Agate", "Alabaster", "Albite feldspar", "Alexandrite", "Almandite garnet", "Amazonite", "Amber", "Amblygonite", "Amethyst", "Ametrine", "Andalusite", "Andradite garnet", "Apatite", "Apophylite", "Aquamarine", "Aragonite", "Augelite", "Aveturine", "Axinite", "Azurite", "Barite", "Benitoite", "Beryl", "Beryllonite", "Brazilianite", "Calcite", "Cassiterite", "Chalcedony", "Chrysoberyl", "Chrysocolla", "Chrysoprase", "Citrine", "Clinozoisite", "Clorastrolite", "Copal", "Coral", "Corundum", "Cubic zirconium oxide", "Danburite", "Datolite", "Diamond", "Diopside", "Dioptase", "Dumortierite", "Ekanite", "Emerald", "Enstatite I", "Enstatite II", "Epidote", "Euclase", "Feldspar", "Fluorite", "G.G.G. (Gadolinium Gallium Garnet)", "Gahnite", "Gahnospinel", "Garnet", "Glass", "Grossularite Garnet (Hessonite)", "Hambergite", "Hematite", "Hemimorphite", "Howlite", "Idocrase", "Iolite", "Ivory", "Jadeite", "Jet", "Kornerupine", "Kunzite", "Kyanite", "Labradorite", "Lapis lazuli", "Lazulite", "Leucite", "Linobate", "Malachite", "Microcline", "Moissanite", "Moldavite", "Natrolite", "Nephrite", "Obsidian", "Odontolite", "Oligoclase", "Opal", "Orthoclase", "Painite", "Pearl", "Peridot", "Petalite", "Phenakite", "Phosphophyllite", "Plastic", "Pollucite", "Prehnite", "Prosopite", "Pseudophite", "Pyrite ", "Pyrope garnet", "Quartz", "Rhodizite", "Rhodochrosite", "Rhodolite garnet", "Rhodonite", "Ruby", "Rutile", "Sapphire", "Scapolite", "Scheelite", "Serpentine", "Shattuckite", "Shell", "Sillimanite", "Sinhalite", "Smithsonite", "Sodalite", "Spessartite garnet", "Sphalerite", "Sphene", "Spinel", "Spodumene", "Staurolite", "Stibiotantalite", "Stichtite", "Strontium titanate", "Synthetic emerald", "Synthetic rutile", "Synthetic Sapphire", "Synthetic spinel", "Taaffeite", "Talc", "Thomsonite ", "TL grossularite garnet", "Topaz", "Tourmaline", "TP grossularite garnet", "Tugtupite", "Turguoise", "Verdite", "Veriscite", "Vesuvianite", "Willemite", "Wulfenite", "Y.A.G. (Yltrium Aluminium Garnet)", "Zincite", "Zircon [high]", "Zircon [low]", "Zircon [medium]", "Zoisite"})
        Me.cboGem.Location = New System.Drawing.Point(107, 14)
        Me.cboGem.Name = "cboGem"
        Me.cboGem.Size = New System.Drawing.Size(145, 21)
        Me.cboGem.TabIndex = 12
        Me.cboGem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGem.Text = "Actinolite"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(21, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Gemstone"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(21, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 15)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Shape"
        '
        'lblIusd
        '
        Me.lblIusd.AutoSize = True
        Me.lblIusd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIusd.ForeColor = System.Drawing.Color.Black
        Me.lblIusd.Location = New System.Drawing.Point(21, 146)
        Me.lblIusd.Name = "lblIusd"
        Me.lblIusd.Size = New System.Drawing.Size(67, 15)
        Me.lblIusd.TabIndex = 8
        Me.lblIusd.Text = "Price/Carat"
        '
        'cboShape
        '
        Me.cboShape.FormattingEnabled = True
        Me.cboShape.Items.AddRange(New Object() {"Cushion", "Cabochon", "Heart", "Marquise", "Oval", "Pear", "Round", "Emerald", "Rectangular"})
        Me.cboShape.Location = New System.Drawing.Point(107, 38)
        Me.cboShape.Name = "cboShape"
        Me.cboShape.Size = New System.Drawing.Size(145, 21)
        Me.cboShape.TabIndex = 13
        Me.cboShape.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShape.Text = "Cushion"
        '
        'txtUsd
        '
        Me.txtUsd.Location = New System.Drawing.Point(107, 143)
        Me.txtUsd.Name = "txtUsd"
        Me.txtUsd.Size = New System.Drawing.Size(119, 20)
        Me.txtUsd.TabIndex = 14
        Me.txtUsd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSGAVGA
        '
        Me.txtSGAVGA.Location = New System.Drawing.Point(123, 15)
        Me.txtSGAVGA.Name = "txtSGAVGA"
        Me.txtSGAVGA.Size = New System.Drawing.Size(124, 20)
        Me.txtSGAVGA.TabIndex = 27
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(234, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 15)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "$"
        '
        'gbRPT
        '
        Me.gbRPT.Controls.Add(Me.Bn)
        Me.gbRPT.Controls.Add(Me.txtHardness)
        Me.gbRPT.Controls.Add(Me.txtRI)
        Me.gbRPT.Controls.Add(Me.txtSG)
        Me.gbRPT.Controls.Add(Me.cboName)
        Me.gbRPT.Controls.Add(Me.lblHardness)
        Me.gbRPT.Controls.Add(Me.lblRI)
        Me.gbRPT.Controls.Add(Me.lblSG)
        Me.gbRPT.Controls.Add(Me.lblName)
        Me.gbRPT.Location = New System.Drawing.Point(-4, 126)
        Me.gbRPT.Name = "gbRPT"
        Me.gbRPT.Size = New System.Drawing.Size(261, 167)
        Me.gbRPT.TabIndex = 147
        Me.gbRPT.TabStop = False
        '
        'Bn
        '
        Me.Bn.AddNewItem = Nothing
        Me.Bn.CountItem = Me.BindingNavigatorCountItem1
        Me.Bn.DeleteItem = Nothing
        Me.Bn.Dock = System.Windows.Forms.DockStyle.None
        Me.Bn.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem1, Me.BindingNavigatorMovePreviousItem1, Me.BindingNavigatorSeparator3, Me.BindingNavigatorPositionItem1, Me.BindingNavigatorCountItem1, Me.BindingNavigatorSeparator4, Me.BindingNavigatorMoveNextItem1, Me.BindingNavigatorMoveLastItem1, Me.ToolStripButton3})
        Me.Bn.Location = New System.Drawing.Point(38, 139)
        Me.Bn.MoveFirstItem = Me.BindingNavigatorMoveFirstItem1
        Me.Bn.MoveLastItem = Me.BindingNavigatorMoveLastItem1
        Me.Bn.MoveNextItem = Me.BindingNavigatorMoveNextItem1
        Me.Bn.MovePreviousItem = Me.BindingNavigatorMovePreviousItem1
        Me.Bn.Name = "Bn"
        Me.Bn.PositionItem = Me.BindingNavigatorPositionItem1
        Me.Bn.Size = New System.Drawing.Size(203, 25)
        Me.Bn.TabIndex = 192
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
        'txtHardness
        '
        Me.txtHardness.BackColor = System.Drawing.SystemColors.Window
        Me.txtHardness.Location = New System.Drawing.Point(85, 112)
        Me.txtHardness.Name = "txtHardness"
        Me.txtHardness.ReadOnly = True
        Me.txtHardness.Size = New System.Drawing.Size(158, 20)
        Me.txtHardness.TabIndex = 191
        Me.txtHardness.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRI
        '
        Me.txtRI.BackColor = System.Drawing.SystemColors.Window
        Me.txtRI.Location = New System.Drawing.Point(85, 85)
        Me.txtRI.Name = "txtRI"
        Me.txtRI.ReadOnly = True
        Me.txtRI.Size = New System.Drawing.Size(158, 20)
        Me.txtRI.TabIndex = 190
        Me.txtRI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSG
        '
        Me.txtSG.BackColor = System.Drawing.SystemColors.Window
        Me.txtSG.Location = New System.Drawing.Point(85, 59)
        Me.txtSG.Name = "txtSG"
        Me.txtSG.ReadOnly = True
        Me.txtSG.Size = New System.Drawing.Size(158, 20)
        Me.txtSG.TabIndex = 189
        Me.txtSG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboName
        '
        Me.cboName.DropDownHeight = 100
        Me.cboName.FormattingEnabled = True
        Me.cboName.IntegralHeight = False
        Me.cboName.Location = New System.Drawing.Point(85, 29)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(158, 21)
        Me.cboName.TabIndex = 188
        '
        'lblHardness
        '
        Me.lblHardness.AutoSize = True
        Me.lblHardness.ForeColor = System.Drawing.Color.Black
        Me.lblHardness.Location = New System.Drawing.Point(18, 115)
        Me.lblHardness.Name = "lblHardness"
        Me.lblHardness.Size = New System.Drawing.Size(52, 13)
        Me.lblHardness.TabIndex = 187
        Me.lblHardness.Text = "Hardness"
        '
        'lblRI
        '
        Me.lblRI.AutoSize = True
        Me.lblRI.ForeColor = System.Drawing.Color.Black
        Me.lblRI.Location = New System.Drawing.Point(24, 88)
        Me.lblRI.Name = "lblRI"
        Me.lblRI.Size = New System.Drawing.Size(24, 13)
        Me.lblRI.TabIndex = 186
        Me.lblRI.Text = "R.I."
        '
        'lblSG
        '
        Me.lblSG.AutoSize = True
        Me.lblSG.ForeColor = System.Drawing.Color.Black
        Me.lblSG.Location = New System.Drawing.Point(24, 63)
        Me.lblSG.Name = "lblSG"
        Me.lblSG.Size = New System.Drawing.Size(28, 13)
        Me.lblSG.TabIndex = 185
        Me.lblSG.Text = "S.G."
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(24, 32)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(35, 13)
        Me.lblName.TabIndex = 184
        Me.lblName.Text = "Name"
        '
        'gbShape
        '
        Me.gbShape.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbShape.BackColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.gbShape.Controls.Add(Me.txtSize3)
        Me.gbShape.Controls.Add(Me.txtSize2)
        Me.gbShape.Controls.Add(Me.txtSize1)
        Me.gbShape.Controls.Add(Me.lblLength)
        Me.gbShape.Controls.Add(Me.lblDepth)
        Me.gbShape.Controls.Add(Me.lblDiameter)
        Me.gbShape.Controls.Add(Me.pbPrincess)
        Me.gbShape.Controls.Add(Me.pbEmerald)
        Me.gbShape.Controls.Add(Me.pbRound)
        Me.gbShape.Controls.Add(Me.pbPear)
        Me.gbShape.Controls.Add(Me.pbCushion)
        Me.gbShape.Controls.Add(Me.pbCabochon)
        Me.gbShape.Controls.Add(Me.pbOval)
        Me.gbShape.Controls.Add(Me.pbMarquise)
        Me.gbShape.Controls.Add(Me.pbHeart)
        Me.gbShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.gbShape.ForeColor = System.Drawing.Color.White
        Me.gbShape.Location = New System.Drawing.Point(266, 103)
        Me.gbShape.Name = "gbShape"
        Me.gbShape.Size = New System.Drawing.Size(593, 479)
        Me.gbShape.TabIndex = 57
        Me.gbShape.TabStop = False
        Me.gbShape.Text = "SHAPE && DIMENSION PREVIEW "
        '
        'txtSize3
        '
        Me.txtSize3.Location = New System.Drawing.Point(486, 364)
        Me.txtSize3.Name = "txtSize3"
        Me.txtSize3.Size = New System.Drawing.Size(90, 22)
        Me.txtSize3.TabIndex = 149
        Me.txtSize3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSize2
        '
        Me.txtSize2.Location = New System.Drawing.Point(486, 146)
        Me.txtSize2.Name = "txtSize2"
        Me.txtSize2.Size = New System.Drawing.Size(90, 22)
        Me.txtSize2.TabIndex = 148
        Me.txtSize2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSize1
        '
        Me.txtSize1.Location = New System.Drawing.Point(236, 33)
        Me.txtSize1.Name = "txtSize1"
        Me.txtSize1.Size = New System.Drawing.Size(96, 22)
        Me.txtSize1.TabIndex = 147
        Me.txtSize1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLength
        '
        Me.lblLength.AutoSize = True
        Me.lblLength.Location = New System.Drawing.Point(257, 16)
        Me.lblLength.Name = "lblLength"
        Me.lblLength.Size = New System.Drawing.Size(54, 16)
        Me.lblLength.TabIndex = 146
        Me.lblLength.Text = "Length"
        '
        'lblDepth
        '
        Me.lblDepth.AutoSize = True
        Me.lblDepth.Location = New System.Drawing.Point(507, 347)
        Me.lblDepth.Name = "lblDepth"
        Me.lblDepth.Size = New System.Drawing.Size(49, 16)
        Me.lblDepth.TabIndex = 145
        Me.lblDepth.Text = "Depth"
        '
        'lblDiameter
        '
        Me.lblDiameter.AutoSize = True
        Me.lblDiameter.Location = New System.Drawing.Point(494, 130)
        Me.lblDiameter.Name = "lblDiameter"
        Me.lblDiameter.Size = New System.Drawing.Size(71, 16)
        Me.lblDiameter.TabIndex = 144
        Me.lblDiameter.Text = "Diameter"
        '
        'pbPrincess
        '
        Me.pbPrincess.Image = Global.WindowsApplication1.My.Resources.Resources.square_princess_shape__blue_gray_
        Me.pbPrincess.Location = New System.Drawing.Point(13, 18)
        Me.pbPrincess.Name = "pbPrincess"
        Me.pbPrincess.Size = New System.Drawing.Size(566, 458)
        Me.pbPrincess.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPrincess.TabIndex = 9
        Me.pbPrincess.TabStop = False
        '
        'pbEmerald
        '
        Me.pbEmerald.Image = Global.WindowsApplication1.My.Resources.Resources.square_emerald_shape__blue_gray_
        Me.pbEmerald.Location = New System.Drawing.Point(13, 18)
        Me.pbEmerald.Name = "pbEmerald"
        Me.pbEmerald.Size = New System.Drawing.Size(566, 458)
        Me.pbEmerald.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbEmerald.TabIndex = 9
        Me.pbEmerald.TabStop = False
        '
        'pbRound
        '
        Me.pbRound.Image = Global.WindowsApplication1.My.Resources.Resources.round_shape__blue_gray_
        Me.pbRound.Location = New System.Drawing.Point(0, 17)
        Me.pbRound.Name = "pbRound"
        Me.pbRound.Size = New System.Drawing.Size(579, 459)
        Me.pbRound.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbRound.TabIndex = 9
        Me.pbRound.TabStop = False
        '
        'pbPear
        '
        Me.pbPear.Image = Global.WindowsApplication1.My.Resources.Resources.pear_shape__blue_gray_
        Me.pbPear.Location = New System.Drawing.Point(13, 18)
        Me.pbPear.Name = "pbPear"
        Me.pbPear.Size = New System.Drawing.Size(566, 458)
        Me.pbPear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPear.TabIndex = 9
        Me.pbPear.TabStop = False
        '
        'pbCushion
        '
        Me.pbCushion.Image = Global.WindowsApplication1.My.Resources.Resources.cushion_shape__blue_gray_
        Me.pbCushion.Location = New System.Drawing.Point(13, 18)
        Me.pbCushion.Name = "pbCushion"
        Me.pbCushion.Size = New System.Drawing.Size(566, 458)
        Me.pbCushion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCushion.TabIndex = 141
        Me.pbCushion.TabStop = False
        '
        'pbCabochon
        '
        Me.pbCabochon.Image = Global.WindowsApplication1.My.Resources.Resources.oval_cabochon_shape__blue_gray_
        Me.pbCabochon.Location = New System.Drawing.Point(12, 18)
        Me.pbCabochon.Name = "pbCabochon"
        Me.pbCabochon.Size = New System.Drawing.Size(567, 458)
        Me.pbCabochon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCabochon.TabIndex = 9
        Me.pbCabochon.TabStop = False
        '
        'pbOval
        '
        Me.pbOval.Image = Global.WindowsApplication1.My.Resources.Resources.ovla_shape__blue_gray_
        Me.pbOval.Location = New System.Drawing.Point(13, 18)
        Me.pbOval.Name = "pbOval"
        Me.pbOval.Size = New System.Drawing.Size(566, 458)
        Me.pbOval.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOval.TabIndex = 0
        Me.pbOval.TabStop = False
        '
        'pbMarquise
        '
        Me.pbMarquise.Image = Global.WindowsApplication1.My.Resources.Resources.marquise_shape__blue_gray_
        Me.pbMarquise.Location = New System.Drawing.Point(13, 20)
        Me.pbMarquise.Name = "pbMarquise"
        Me.pbMarquise.Size = New System.Drawing.Size(566, 456)
        Me.pbMarquise.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbMarquise.TabIndex = 141
        Me.pbMarquise.TabStop = False
        '
        'pbHeart
        '
        Me.pbHeart.Image = Global.WindowsApplication1.My.Resources.Resources.heart_shape__blue_gray_
        Me.pbHeart.Location = New System.Drawing.Point(13, 15)
        Me.pbHeart.Name = "pbHeart"
        Me.pbHeart.Size = New System.Drawing.Size(566, 458)
        Me.pbHeart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbHeart.TabIndex = 141
        Me.pbHeart.TabStop = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(213, 17)
        Me.ToolStripStatusLabel1.Text = "© 2022-2023 Ralrolin Instruments Pte. Ltd."
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel2.Text = "Debug"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 584)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(858, 22)
        Me.StatusStrip1.TabIndex = 59
        Me.StatusStrip1.Text = "Copyright © 2022-2023 Ralrolin Instruments Pte. Ltd."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'gbDic
        '
        Me.gbDic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDic.Controls.Add(Me.dtgSQL)
        Me.gbDic.Location = New System.Drawing.Point(262, 97)
        Me.gbDic.Name = "gbDic"
        Me.gbDic.Size = New System.Drawing.Size(591, 483)
        Me.gbDic.TabIndex = 149
        Me.gbDic.TabStop = False
        '
        'dtgSQL
        '
        Me.dtgSQL.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgSQL.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dtgSQL.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgSQL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dtgSQL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dtgSQL.DefaultCellStyle = DataGridViewCellStyle22
        Me.dtgSQL.Location = New System.Drawing.Point(0, 15)
        Me.dtgSQL.Name = "dtgSQL"
        Me.dtgSQL.ReadOnly = True
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dtgSQL.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dtgSQL.Size = New System.Drawing.Size(594, 462)
        Me.dtgSQL.TabIndex = 1
        '
        'gbReport
        '
        Me.gbReport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbReport.Controls.Add(Me.grdprint)
        Me.gbReport.Controls.Add(Me.lblexcelrpt)
        Me.gbReport.Controls.Add(Me.lblprintrpt)
        Me.gbReport.Controls.Add(Me.lblsaverpt)
        Me.gbReport.Controls.Add(Me.lblopenrpt)
        Me.gbReport.Controls.Add(Me.lblnewrpt)
        Me.gbReport.Controls.Add(Me.lblReports)
        Me.gbReport.Controls.Add(Me.ExcelToolStripButton1)
        Me.gbReport.Controls.Add(Me.NewToolStripButton1)
        Me.gbReport.Controls.Add(Me.OpenToolStripButton1)
        Me.gbReport.Controls.Add(Me.SaveToolStripButton1)
        Me.gbReport.Controls.Add(Me.PrintToolStripButton1)
        Me.gbReport.Controls.Add(Me.txtheading)
        Me.gbReport.Controls.Add(Me.lbHeading)
        Me.gbReport.Location = New System.Drawing.Point(266, 107)
        Me.gbReport.Name = "gbReport"
        Me.gbReport.Size = New System.Drawing.Size(590, 475)
        Me.gbReport.TabIndex = 150
        Me.gbReport.TabStop = False
        '
        'grdprint
        '
        Me.grdprint.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdprint.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdprint.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.grdprint.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdprint.DefaultCellStyle = DataGridViewCellStyle25
        Me.grdprint.Location = New System.Drawing.Point(-2, 109)
        Me.grdprint.Name = "grdprint"
        Me.grdprint.ReadOnly = True
        Me.grdprint.AllowUserToAddRows = False
        Me.grdprint.Size = New System.Drawing.Size(595, 365)
        Me.grdprint.TabIndex = 148
        '
        'lblexcelrpt
        '
        Me.lblexcelrpt.AutoSize = True
        Me.lblexcelrpt.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblexcelrpt.Location = New System.Drawing.Point(277, 61)
        Me.lblexcelrpt.Name = "lblexcelrpt"
        Me.lblexcelrpt.Size = New System.Drawing.Size(33, 14)
        Me.lblexcelrpt.TabIndex = 159
        Me.lblexcelrpt.Text = "Excel"
        '
        'lblprintrpt
        '
        Me.lblprintrpt.AutoSize = True
        Me.lblprintrpt.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblprintrpt.Location = New System.Drawing.Point(239, 60)
        Me.lblprintrpt.Name = "lblprintrpt"
        Me.lblprintrpt.Size = New System.Drawing.Size(30, 14)
        Me.lblprintrpt.TabIndex = 158
        Me.lblprintrpt.Text = "Print"
        '
        'lblsaverpt
        '
        Me.lblsaverpt.AutoSize = True
        Me.lblsaverpt.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblsaverpt.Location = New System.Drawing.Point(197, 60)
        Me.lblsaverpt.Name = "lblsaverpt"
        Me.lblsaverpt.Size = New System.Drawing.Size(31, 14)
        Me.lblsaverpt.TabIndex = 157
        Me.lblsaverpt.Text = "Save"
        '
        'lblopenrpt
        '
        Me.lblopenrpt.AutoSize = True
        Me.lblopenrpt.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblopenrpt.Location = New System.Drawing.Point(155, 60)
        Me.lblopenrpt.Name = "lblopenrpt"
        Me.lblopenrpt.Size = New System.Drawing.Size(33, 14)
        Me.lblopenrpt.TabIndex = 156
        Me.lblopenrpt.Text = "Open"
        '
        'lblnewrpt
        '
        Me.lblnewrpt.AutoSize = True
        Me.lblnewrpt.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnewrpt.Location = New System.Drawing.Point(118, 60)
        Me.lblnewrpt.Name = "lblnewrpt"
        Me.lblnewrpt.Size = New System.Drawing.Size(30, 14)
        Me.lblnewrpt.TabIndex = 155
        Me.lblnewrpt.Text = "New"
        '
        'lblReports
        '
        Me.lblReports.AutoSize = True
        Me.lblReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblReports.Location = New System.Drawing.Point(8, 27)
        Me.lblReports.Name = "lblReports"
        Me.lblReports.Size = New System.Drawing.Size(79, 25)
        Me.lblReports.TabIndex = 154
        Me.lblReports.Text = "Reports"
        '
        'ExcelToolStripButton1
        '
        Me.ExcelToolStripButton1.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources._05
        Me.ExcelToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ExcelToolStripButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExcelToolStripButton1.FlatAppearance.BorderSize = 0
        Me.ExcelToolStripButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExcelToolStripButton1.Location = New System.Drawing.Point(280, 28)
        Me.ExcelToolStripButton1.Name = "ExcelToolStripButton1"
        Me.ExcelToolStripButton1.Size = New System.Drawing.Size(25, 25)
        Me.ExcelToolStripButton1.TabIndex = 153
        Me.ExcelToolStripButton1.UseVisualStyleBackColor = True
        '
        'NewToolStripButton1
        '
        Me.NewToolStripButton1.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources._01
        Me.NewToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.NewToolStripButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NewToolStripButton1.FlatAppearance.BorderSize = 0
        Me.NewToolStripButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NewToolStripButton1.Location = New System.Drawing.Point(121, 28)
        Me.NewToolStripButton1.Name = "NewToolStripButton1"
        Me.NewToolStripButton1.Size = New System.Drawing.Size(26, 26)
        Me.NewToolStripButton1.TabIndex = 152
        Me.NewToolStripButton1.UseVisualStyleBackColor = True
        '
        'OpenToolStripButton1
        '
        Me.OpenToolStripButton1.BackColor = System.Drawing.Color.White
        Me.OpenToolStripButton1.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources._02
        Me.OpenToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.OpenToolStripButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OpenToolStripButton1.FlatAppearance.BorderSize = 0
        Me.OpenToolStripButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpenToolStripButton1.Location = New System.Drawing.Point(161, 28)
        Me.OpenToolStripButton1.Name = "OpenToolStripButton1"
        Me.OpenToolStripButton1.Size = New System.Drawing.Size(26, 25)
        Me.OpenToolStripButton1.TabIndex = 151
        Me.OpenToolStripButton1.UseVisualStyleBackColor = False
        '
        'SaveToolStripButton1
        '
        Me.SaveToolStripButton1.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources._03
        Me.SaveToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.SaveToolStripButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SaveToolStripButton1.FlatAppearance.BorderSize = 0
        Me.SaveToolStripButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SaveToolStripButton1.Location = New System.Drawing.Point(200, 29)
        Me.SaveToolStripButton1.Name = "SaveToolStripButton1"
        Me.SaveToolStripButton1.Size = New System.Drawing.Size(26, 25)
        Me.SaveToolStripButton1.TabIndex = 150
        Me.SaveToolStripButton1.UseVisualStyleBackColor = True
        '
        'PrintToolStripButton1
        '
        Me.PrintToolStripButton1.BackgroundImage = Global.WindowsApplication1.My.Resources.Resources._04
        Me.PrintToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PrintToolStripButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PrintToolStripButton1.FlatAppearance.BorderSize = 0
        Me.PrintToolStripButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrintToolStripButton1.Location = New System.Drawing.Point(240, 28)
        Me.PrintToolStripButton1.Name = "PrintToolStripButton1"
        Me.PrintToolStripButton1.Size = New System.Drawing.Size(25, 25)
        Me.PrintToolStripButton1.TabIndex = 149
        Me.PrintToolStripButton1.UseVisualStyleBackColor = True
        '
        'txtheading
        '
        Me.txtheading.Location = New System.Drawing.Point(121, 79)
        Me.txtheading.Name = "txtheading"
        Me.txtheading.Size = New System.Drawing.Size(335, 20)
        Me.txtheading.TabIndex = 147
        '
        'lbHeading
        '
        Me.lbHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lbHeading.ForeColor = System.Drawing.Color.Black
        Me.lbHeading.Location = New System.Drawing.Point(9, 78)
        Me.lbHeading.Name = "lbHeading"
        Me.lbHeading.Size = New System.Drawing.Size(118, 21)
        Me.lbHeading.TabIndex = 146
        Me.lbHeading.Text = "Page Heading"
        '
        'gbUSB
        '
        Me.gbUSB.Controls.Add(Me.cboEnter)
        Me.gbUSB.Controls.Add(Me.GroupBox1)
        Me.gbUSB.Controls.Add(Me.btnReset)
        Me.gbUSB.Controls.Add(Me.Label14)
        Me.gbUSB.Controls.Add(Me.btnEnter)
        Me.gbUSB.Controls.Add(Me.cboBn2)
        Me.gbUSB.Location = New System.Drawing.Point(264, 34)
        Me.gbUSB.Name = "gbUSB"
        Me.gbUSB.Size = New System.Drawing.Size(452, 67)
        Me.gbUSB.TabIndex = 152
        '
        'cboEnter
        '
        Me.cboEnter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEnter.FormattingEnabled = True
        Me.cboEnter.Items.AddRange(New Object() {"Diameter", "Depth"})
        Me.cboEnter.Location = New System.Drawing.Point(302, 14)
        Me.cboEnter.Name = "cboEnter"
        Me.cboEnter.Size = New System.Drawing.Size(143, 21)
        Me.cboEnter.TabIndex = 70
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblDisplay)
        Me.GroupBox1.Location = New System.Drawing.Point(149, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(141, 61)
        Me.GroupBox1.TabIndex = 69
        Me.GroupBox1.TabStop = False
        '
        'lblDisplay
        '
        Me.lblDisplay.BackColor = System.Drawing.Color.White
        Me.lblDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 30.0!, System.Drawing.FontStyle.Bold)
        Me.lblDisplay.ForeColor = System.Drawing.Color.Black
        Me.lblDisplay.Location = New System.Drawing.Point(8, 11)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(127, 48)
        Me.lblDisplay.TabIndex = 65
        Me.lblDisplay.Text = "0.00"
        Me.lblDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.White
        Me.btnReset.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReset.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.btnReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReset.ForeColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.btnReset.Location = New System.Drawing.Point(378, 40)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(69, 23)
        Me.btnReset.TabIndex = 66
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(9, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(142, 25)
        Me.Label14.TabIndex = 62
        Me.Label14.Text = "Measurements"
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnEnter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnEnter.FlatAppearance.BorderSize = 0
        Me.btnEnter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnter.ForeColor = System.Drawing.Color.White
        Me.btnEnter.Location = New System.Drawing.Point(302, 40)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(70, 23)
        Me.btnEnter.TabIndex = 65
        Me.btnEnter.Text = "Enter"
        Me.btnEnter.UseVisualStyleBackColor = False
        '
        'cboBn2
        '
        Me.cboBn2.FormattingEnabled = True
        Me.cboBn2.Location = New System.Drawing.Point(301, 14)
        Me.cboBn2.Name = "cboBn2"
        Me.cboBn2.Size = New System.Drawing.Size(145, 21)
        Me.cboBn2.TabIndex = 67
        '
        'gbEst
        '
        Me.gbEst.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbEst.Controls.Add(Me.dtgShow)
        Me.gbEst.Controls.Add(Me.lblGemEstimatorHeading)
        Me.gbEst.Controls.Add(Me.gbWE)
        Me.gbEst.Location = New System.Drawing.Point(264, 100)
        Me.gbEst.Name = "gbEst"
        Me.gbEst.Size = New System.Drawing.Size(596, 482)
        Me.gbEst.TabIndex = 153
        '
        'dtgShow
        '
        Me.dtgShow.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtgShow.BackgroundColor = System.Drawing.Color.White
        Me.dtgShow.Location = New System.Drawing.Point(4, 307)
        Me.dtgShow.Name = "dtgShow"
        Me.dtgShow.ReadOnly = True
        Me.dtgShow.Size = New System.Drawing.Size(588, 166)
        Me.dtgShow.TabIndex = 1
        '
        'lblGemEstimatorHeading
        '
        Me.lblGemEstimatorHeading.AutoSize = True
        Me.lblGemEstimatorHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.lblGemEstimatorHeading.Location = New System.Drawing.Point(3, 287)
        Me.lblGemEstimatorHeading.Name = "lblGemEstimatorHeading"
        Me.lblGemEstimatorHeading.Size = New System.Drawing.Size(146, 17)
        Me.lblGemEstimatorHeading.TabIndex = 0
        Me.lblGemEstimatorHeading.Text = "Estimated Gemstones"
        '
        'gbWE
        '
        Me.gbWE.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbWE.BackColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.gbWE.Controls.Add(Me.lblGEDepth)
        Me.gbWE.Controls.Add(Me.lblGEDiameter)
        Me.gbWE.Controls.Add(Me.lblGELength)
        Me.gbWE.Controls.Add(Me.txtGESize3)
        Me.gbWE.Controls.Add(Me.txtGESize2)
        Me.gbWE.Controls.Add(Me.txtGESize1)
        Me.gbWE.Controls.Add(Me.pbGECushion)
        Me.gbWE.Controls.Add(Me.pbGECabochon)
        Me.gbWE.Controls.Add(Me.pbGEHeart)
        Me.gbWE.Controls.Add(Me.pbGEMarquise)
        Me.gbWE.Controls.Add(Me.pbGEOval)
        Me.gbWE.Controls.Add(Me.pbGEPear)
        Me.gbWE.Controls.Add(Me.pbGEEmerald)
        Me.gbWE.Controls.Add(Me.pbGEPrincess)
        Me.gbWE.Controls.Add(Me.pbGERound)
        Me.gbWE.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.gbWE.ForeColor = System.Drawing.Color.White
        Me.gbWE.Location = New System.Drawing.Point(2, 24)
        Me.gbWE.Name = "gbWE"
        Me.gbWE.Size = New System.Drawing.Size(580, 262)
        Me.gbWE.TabIndex = 3
        Me.gbWE.TabStop = False
        Me.gbWE.Text = "SHAPE && DIMENSION PREVIEW "
        '
        'lblGEDepth
        '
        Me.lblGEDepth.AutoSize = True
        Me.lblGEDepth.Location = New System.Drawing.Point(531, 116)
        Me.lblGEDepth.Name = "lblGEDepth"
        Me.lblGEDepth.Size = New System.Drawing.Size(46, 17)
        Me.lblGEDepth.TabIndex = 155
        Me.lblGEDepth.Text = "Depth"
        '
        'lblGEDiameter
        '
        Me.lblGEDiameter.AutoSize = True
        Me.lblGEDiameter.Location = New System.Drawing.Point(198, 117)
        Me.lblGEDiameter.Name = "lblGEDiameter"
        Me.lblGEDiameter.Size = New System.Drawing.Size(65, 17)
        Me.lblGEDiameter.TabIndex = 154
        Me.lblGEDiameter.Text = "Diameter"
        '
        'lblGELength
        '
        Me.lblGELength.AutoSize = True
        Me.lblGELength.Location = New System.Drawing.Point(68, 18)
        Me.lblGELength.Name = "lblGELength"
        Me.lblGELength.Size = New System.Drawing.Size(52, 17)
        Me.lblGELength.TabIndex = 153
        Me.lblGELength.Text = "Length"
        '
        'txtGESize3
        '
        Me.txtGESize3.BackColor = System.Drawing.Color.White
        Me.txtGESize3.Location = New System.Drawing.Point(530, 133)
        Me.txtGESize3.Name = "txtGESize3"
        Me.txtGESize3.Size = New System.Drawing.Size(47, 23)
        Me.txtGESize3.TabIndex = 152
        Me.txtGESize3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGESize2
        '
        Me.txtGESize2.BackColor = System.Drawing.Color.White
        Me.txtGESize2.Location = New System.Drawing.Point(199, 133)
        Me.txtGESize2.Name = "txtGESize2"
        Me.txtGESize2.Size = New System.Drawing.Size(64, 23)
        Me.txtGESize2.TabIndex = 151
        Me.txtGESize2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGESize1
        '
        Me.txtGESize1.BackColor = System.Drawing.Color.White
        Me.txtGESize1.Location = New System.Drawing.Point(60, 35)
        Me.txtGESize1.Name = "txtGESize1"
        Me.txtGESize1.Size = New System.Drawing.Size(67, 23)
        Me.txtGESize1.TabIndex = 150
        Me.txtGESize1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pbGECushion
        '
        Me.pbGECushion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGECushion.Image = Global.WindowsApplication1.My.Resources.Resources.GE_cushion_shape__blue_gray_
        Me.pbGECushion.Location = New System.Drawing.Point(2, 15)
        Me.pbGECushion.Name = "pbGECushion"
        Me.pbGECushion.Size = New System.Drawing.Size(589, 262)
        Me.pbGECushion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGECushion.TabIndex = 148
        Me.pbGECushion.TabStop = False
        '
        'pbGECabochon
        '
        Me.pbGECabochon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGECabochon.Image = Global.WindowsApplication1.My.Resources.Resources.GE_oval_shape__blue_gray_
        Me.pbGECabochon.Location = New System.Drawing.Point(2, 15)
        Me.pbGECabochon.Name = "pbGECabochon"
        Me.pbGECabochon.Size = New System.Drawing.Size(589, 261)
        Me.pbGECabochon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGECabochon.TabIndex = 147
        Me.pbGECabochon.TabStop = False
        '
        'pbGEHeart
        '
        Me.pbGEHeart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGEHeart.Image = Global.WindowsApplication1.My.Resources.Resources.GE_heart_shape__blue_gray_
        Me.pbGEHeart.Location = New System.Drawing.Point(2, 15)
        Me.pbGEHeart.Name = "pbGEHeart"
        Me.pbGEHeart.Size = New System.Drawing.Size(589, 262)
        Me.pbGEHeart.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGEHeart.TabIndex = 143
        Me.pbGEHeart.TabStop = False
        '
        'pbGEMarquise
        '
        Me.pbGEMarquise.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGEMarquise.Image = Global.WindowsApplication1.My.Resources.Resources.GE_marquise_shape__blue_gray_
        Me.pbGEMarquise.Location = New System.Drawing.Point(2, 15)
        Me.pbGEMarquise.Name = "pbGEMarquise"
        Me.pbGEMarquise.Size = New System.Drawing.Size(589, 262)
        Me.pbGEMarquise.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGEMarquise.TabIndex = 11
        Me.pbGEMarquise.TabStop = False
        '
        'pbGEOval
        '
        Me.pbGEOval.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGEOval.Image = Global.WindowsApplication1.My.Resources.Resources.GE_ovta_shape__blue_gray_
        Me.pbGEOval.Location = New System.Drawing.Point(2, 15)
        Me.pbGEOval.Name = "pbGEOval"
        Me.pbGEOval.Size = New System.Drawing.Size(589, 261)
        Me.pbGEOval.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGEOval.TabIndex = 10
        Me.pbGEOval.TabStop = False
        '
        'pbGEPear
        '
        Me.pbGEPear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGEPear.Image = Global.WindowsApplication1.My.Resources.Resources.GE_pear_shape__blue_gray_
        Me.pbGEPear.Location = New System.Drawing.Point(2, 15)
        Me.pbGEPear.Name = "pbGEPear"
        Me.pbGEPear.Size = New System.Drawing.Size(589, 262)
        Me.pbGEPear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGEPear.TabIndex = 142
        Me.pbGEPear.TabStop = False
        '
        'pbGEEmerald
        '
        Me.pbGEEmerald.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGEEmerald.Image = Global.WindowsApplication1.My.Resources.Resources.GE_square_emarald_shape__blue_gray_
        Me.pbGEEmerald.Location = New System.Drawing.Point(2, 15)
        Me.pbGEEmerald.Name = "pbGEEmerald"
        Me.pbGEEmerald.Size = New System.Drawing.Size(589, 262)
        Me.pbGEEmerald.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGEEmerald.TabIndex = 146
        Me.pbGEEmerald.TabStop = False
        '
        'pbGEPrincess
        '
        Me.pbGEPrincess.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGEPrincess.Image = Global.WindowsApplication1.My.Resources.Resources.GE_square_princess_shape__blue_gray_
        Me.pbGEPrincess.Location = New System.Drawing.Point(2, 15)
        Me.pbGEPrincess.Name = "pbGEPrincess"
        Me.pbGEPrincess.Size = New System.Drawing.Size(589, 262)
        Me.pbGEPrincess.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGEPrincess.TabIndex = 145
        Me.pbGEPrincess.TabStop = False
        '
        'pbGERound
        '
        Me.pbGERound.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbGERound.Image = Global.WindowsApplication1.My.Resources.Resources.GE_round_shape__blue_gray_
        Me.pbGERound.Location = New System.Drawing.Point(2, 15)
        Me.pbGERound.Name = "pbGERound"
        Me.pbGERound.Size = New System.Drawing.Size(589, 262)
        Me.pbGERound.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbGERound.TabIndex = 149
        Me.pbGERound.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(15, CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.btnTutorial)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.btnContactUs)
        Me.Panel1.Controls.Add(Me.btnReports)
        Me.Panel1.Controls.Add(Me.btnDictonay)
        Me.Panel1.Controls.Add(Me.btnGemstoneEstimator)
        Me.Panel1.Controls.Add(Me.btnWeightEstimator)
        Me.Panel1.Location = New System.Drawing.Point(-2, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(861, 34)
        Me.Panel1.TabIndex = 154
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(11, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(126, 14)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'btnTutorial
        '
        Me.btnTutorial.BackColor = System.Drawing.Color.FromArgb(15, CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.btnTutorial.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTutorial.FlatAppearance.BorderSize = 0
        Me.btnTutorial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTutorial.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnTutorial.ForeColor = System.Drawing.Color.White
        Me.btnTutorial.Location = New System.Drawing.Point(554, 3)
        Me.btnTutorial.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTutorial.Name = "btnTutorial"
        Me.btnTutorial.Size = New System.Drawing.Size(80, 27)
        Me.btnTutorial.TabIndex = 18
        Me.btnTutorial.Text = "Tutorial"
        Me.btnTutorial.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(15, CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.Enabled = False
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.Location = New System.Drawing.Point(816, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(47, 31)
        Me.Button2.TabIndex = 17
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'btnContactUs
        '
        Me.btnContactUs.BackColor = System.Drawing.Color.FromArgb(15, CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.btnContactUs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnContactUs.FlatAppearance.BorderSize = 0
        Me.btnContactUs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContactUs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnContactUs.ForeColor = System.Drawing.Color.White
        Me.btnContactUs.Location = New System.Drawing.Point(633, 3)
        Me.btnContactUs.Margin = New System.Windows.Forms.Padding(0)
        Me.btnContactUs.Name = "btnContactUs"
        Me.btnContactUs.Size = New System.Drawing.Size(89, 27)
        Me.btnContactUs.TabIndex = 16
        Me.btnContactUs.Text = "Contact Us"
        Me.btnContactUs.UseVisualStyleBackColor = False
        '
        'btnReports
        '
        Me.btnReports.BackColor = System.Drawing.Color.FromArgb(15, CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.btnReports.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReports.FlatAppearance.BorderSize = 0
        Me.btnReports.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnReports.ForeColor = System.Drawing.Color.White
        Me.btnReports.Location = New System.Drawing.Point(493, 3)
        Me.btnReports.Margin = New System.Windows.Forms.Padding(0)
        Me.btnReports.Name = "btnReports"
        Me.btnReports.Size = New System.Drawing.Size(61, 27)
        Me.btnReports.TabIndex = 15
        Me.btnReports.Text = "Report"
        Me.btnReports.UseVisualStyleBackColor = False
        '
        'btnDictonay
        '
        Me.btnDictonay.BackColor = System.Drawing.Color.FromArgb(15, CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.btnDictonay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDictonay.FlatAppearance.BorderSize = 0
        Me.btnDictonay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDictonay.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnDictonay.ForeColor = System.Drawing.Color.White
        Me.btnDictonay.Location = New System.Drawing.Point(412, 3)
        Me.btnDictonay.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDictonay.Name = "btnDictonay"
        Me.btnDictonay.Size = New System.Drawing.Size(81, 27)
        Me.btnDictonay.TabIndex = 14
        Me.btnDictonay.Text = "Dictionary"
        Me.btnDictonay.UseVisualStyleBackColor = False
        '
        'btnGemstoneEstimator
        '
        Me.btnGemstoneEstimator.BackColor = System.Drawing.Color.FromArgb(15, CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.btnGemstoneEstimator.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGemstoneEstimator.FlatAppearance.BorderSize = 0
        Me.btnGemstoneEstimator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGemstoneEstimator.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnGemstoneEstimator.ForeColor = System.Drawing.Color.White
        Me.btnGemstoneEstimator.Location = New System.Drawing.Point(267, 3)
        Me.btnGemstoneEstimator.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGemstoneEstimator.Name = "btnGemstoneEstimator"
        Me.btnGemstoneEstimator.Size = New System.Drawing.Size(145, 27)
        Me.btnGemstoneEstimator.TabIndex = 13
        Me.btnGemstoneEstimator.Text = "Gemstone Estimator"
        Me.btnGemstoneEstimator.UseVisualStyleBackColor = False
        '
        'btnWeightEstimator
        '
        Me.btnWeightEstimator.BackColor = System.Drawing.Color.FromArgb(15, CType(CType(20, Byte), Integer), CType(CType(37, Byte), Integer))
        Me.btnWeightEstimator.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnWeightEstimator.FlatAppearance.BorderSize = 0
        Me.btnWeightEstimator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWeightEstimator.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnWeightEstimator.ForeColor = System.Drawing.Color.White
        Me.btnWeightEstimator.Location = New System.Drawing.Point(144, 3)
        Me.btnWeightEstimator.Margin = New System.Windows.Forms.Padding(0)
        Me.btnWeightEstimator.Name = "btnWeightEstimator"
        Me.btnWeightEstimator.Size = New System.Drawing.Size(124, 27)
        Me.btnWeightEstimator.TabIndex = 12
        Me.btnWeightEstimator.Text = "Weight Estimator"
        Me.btnWeightEstimator.UseVisualStyleBackColor = False
        '
        'cboSearch
        '
        Me.cboSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.Items.AddRange(New Object() {"Name", "S.G.", "R.I.", "Hardness"})
        Me.cboSearch.Location = New System.Drawing.Point(11, 36)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(121, 21)
        Me.cboSearch.TabIndex = 27
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(138, 36)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(184, 20)
        Me.txtSearch.TabIndex = 28
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(123, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(342, 35)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(70, 23)
        Me.btnSearch.TabIndex = 29
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'lblRptHeading
        '
        Me.lblRptHeading.AutoSize = True
        Me.lblRptHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblRptHeading.Location = New System.Drawing.Point(11, 7)
        Me.lblRptHeading.Name = "lblRptHeading"
        Me.lblRptHeading.Size = New System.Drawing.Size(103, 25)
        Me.lblRptHeading.TabIndex = 30
        Me.lblRptHeading.Text = "Search By"
        '
        'gbSearch
        '
        Me.gbSearch.Controls.Add(Me.lblRptHeading)
        Me.gbSearch.Controls.Add(Me.btnSearch)
        Me.gbSearch.Controls.Add(Me.txtSearch)
        Me.gbSearch.Controls.Add(Me.cboSearch)
        Me.gbSearch.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.gbSearch.Location = New System.Drawing.Point(269, 34)
        Me.gbSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.gbSearch.Name = "gbSearch"
        Me.gbSearch.Size = New System.Drawing.Size(453, 66)
        Me.gbSearch.TabIndex = 151
        '
        'GARNOZO_New
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(858, 606)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbDic)
        Me.Controls.Add(Me.gbReport)
        Me.Controls.Add(Me.gbEst)
        Me.Controls.Add(Me.gbShape)
        Me.Controls.Add(Me.gbSearch)
        Me.Controls.Add(Me.gbUSB)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "GARNOZO_New"
        Me.Text = "Ralrolin Gem Computer Gauge v2.0.2-W-23"
        Me.GroupBox2.ResumeLayout(False)
        Me.gbBn2.ResumeLayout(False)
        Me.gbBn2.PerformLayout()
        CType(Me.Bn2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bn2.ResumeLayout(False)
        Me.Bn2.PerformLayout()
        Me.gbCal.ResumeLayout(False)
        Me.gbCal.PerformLayout()
        Me.gbSG.ResumeLayout(False)
        Me.gbSG.PerformLayout()
        Me.gbInput.ResumeLayout(False)
        Me.gbInput.PerformLayout()
        Me.gbRPT.ResumeLayout(False)
        Me.gbRPT.PerformLayout()
        CType(Me.Bn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Bn.ResumeLayout(False)
        Me.Bn.PerformLayout()
        Me.gbShape.ResumeLayout(False)
        Me.gbShape.PerformLayout()
        CType(Me.pbPrincess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbEmerald, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCushion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCabochon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbOval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMarquise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbHeart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.gbDic.ResumeLayout(False)
        CType(Me.dtgSQL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbReport.ResumeLayout(False)
        Me.gbReport.PerformLayout()
        CType(Me.grdprint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbUSB.ResumeLayout(False)
        Me.gbUSB.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.gbEst.ResumeLayout(False)
        Me.gbEst.PerformLayout()
        CType(Me.dtgShow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbWE.ResumeLayout(False)
        Me.gbWE.PerformLayout()
        CType(Me.pbGECushion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGECabochon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGEHeart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGEMarquise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGEOval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGEPear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGEEmerald, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGEPrincess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbGERound, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSearch.ResumeLayout(False)
        Me.gbSearch.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
