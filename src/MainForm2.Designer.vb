Partial Public NotInheritable Class MainForm2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        _components = New System.ComponentModel.Container()
        HeaderPanel = New Panel()
        ChoiceIconE = New PictureBox()
        ChoiceIconD = New PictureBox()
        ChoiceList = New ListBox()
        ChoiceIconC = New PictureBox()
        ChoiceIconB = New PictureBox()
        ChoiceIconA = New PictureBox()
        HeaderIcon = New PictureBox()
        HeaderSubtitle = New Label()
        HeaderStatus = New Label()
        NoteLabelC = New Label()
        NoteLabelA = New Label()
        NoteLabelB = New Label()
        InfoLabelD = New Label()
        InfoLabelE = New Label()
        InfoLabelF = New Label()
        RefreshButton = New Button()
        RerunChecksButton = New Button()
        HeaderTitle = New Label()
        SidePanel = New Panel()
        DetailIconF = New PictureBox()
        DetailIconB = New PictureBox()
        DetailIconD = New PictureBox()
        DeepAnalysisButton = New Button()
        CloseButton = New Button()
        SideIcon = New PictureBox()
        SideLabel = New Label()
        DetailIconE = New PictureBox()
        DetailIcon = New PictureBox()
        DetailIconC = New PictureBox()
        WebsiteButton = New Button()
        BenchmarkButton = New Button()
        ContentPanel = New Panel()
        ChoiceIconG = New PictureBox()
        ChoiceIconF = New PictureBox()
        ChoiceIconH = New PictureBox()
        ChoiceIconI = New PictureBox()
        FullCleanupButton = New Button()
        ChoiceIconJ = New PictureBox()
        ContentIcon = New PictureBox()
        ContentCaption = New Label()
        ListPanel = New Panel()
        StatusIconA = New PictureBox()
        StatusIconB = New PictureBox()
        StatusIconC = New PictureBox()
        StatusIconD = New PictureBox()
        StatusIconE = New PictureBox()
        ResetButton = New Button()
        ItemList = New ListBox()
        ListIcon = New PictureBox()
        ListTitle = New Label()
        ListSubtitle = New Label()
        FooterPanel = New Panel()
        ToolLabelC = New Label()
        FooterIconA = New PictureBox()
        FooterIconB = New PictureBox()
        FooterIconC = New PictureBox()
        FooterIconD = New PictureBox()
        FooterIconE = New PictureBox()
        FooterIcon = New PictureBox()
        FooterLabel = New Label()
        FooterCaption = New Label()
        LogList = New ListBox()
        HintToolTip = New ToolTip(_components)
        FooterIconF = New PictureBox()
        ClearLogButton = New Button()
        InfoLabelA = New Label()
        InfoLabelB = New Label()
        InfoLabelC = New Label()
        ToolPanel = New Panel()
        ToolIcon = New PictureBox()
        ToolLabelA = New Label()
        ToolLabelB = New Label()
        StatusPanel = New Panel()
        StatusImage = New PictureBox()
        StatusLabel = New Label()
        HeaderPanel.SuspendLayout()
        CType(ChoiceIconE, ComponentModel.ISupportInitialize).BeginInit()
        CType(ChoiceIconD, ComponentModel.ISupportInitialize).BeginInit()
        CType(ChoiceIconC, ComponentModel.ISupportInitialize).BeginInit()
        CType(ChoiceIconB, ComponentModel.ISupportInitialize).BeginInit()
        CType(ChoiceIconA, ComponentModel.ISupportInitialize).BeginInit()
        CType(HeaderIcon, ComponentModel.ISupportInitialize).BeginInit()
        SidePanel.SuspendLayout()
        CType(DetailIconF, ComponentModel.ISupportInitialize).BeginInit()
        CType(DetailIconB, ComponentModel.ISupportInitialize).BeginInit()
        CType(DetailIconD, ComponentModel.ISupportInitialize).BeginInit()
        CType(SideIcon, ComponentModel.ISupportInitialize).BeginInit()
        CType(DetailIconE, ComponentModel.ISupportInitialize).BeginInit()
        CType(DetailIcon, ComponentModel.ISupportInitialize).BeginInit()
        CType(DetailIconC, ComponentModel.ISupportInitialize).BeginInit()
        ContentPanel.SuspendLayout()
        CType(ChoiceIconG, ComponentModel.ISupportInitialize).BeginInit()
        CType(ChoiceIconF, ComponentModel.ISupportInitialize).BeginInit()
        CType(ChoiceIconH, ComponentModel.ISupportInitialize).BeginInit()
        CType(ChoiceIconI, ComponentModel.ISupportInitialize).BeginInit()
        CType(ChoiceIconJ, ComponentModel.ISupportInitialize).BeginInit()
        CType(ContentIcon, ComponentModel.ISupportInitialize).BeginInit()
        ListPanel.SuspendLayout()
        CType(StatusIconA, ComponentModel.ISupportInitialize).BeginInit()
        CType(StatusIconB, ComponentModel.ISupportInitialize).BeginInit()
        CType(StatusIconC, ComponentModel.ISupportInitialize).BeginInit()
        CType(StatusIconD, ComponentModel.ISupportInitialize).BeginInit()
        CType(StatusIconE, ComponentModel.ISupportInitialize).BeginInit()
        CType(ListIcon, ComponentModel.ISupportInitialize).BeginInit()
        FooterPanel.SuspendLayout()
        CType(FooterIconA, ComponentModel.ISupportInitialize).BeginInit()
        CType(FooterIconB, ComponentModel.ISupportInitialize).BeginInit()
        CType(FooterIconC, ComponentModel.ISupportInitialize).BeginInit()
        CType(FooterIconD, ComponentModel.ISupportInitialize).BeginInit()
        CType(FooterIconE, ComponentModel.ISupportInitialize).BeginInit()
        CType(FooterIcon, ComponentModel.ISupportInitialize).BeginInit()
        CType(FooterIconF, ComponentModel.ISupportInitialize).BeginInit()
        ToolPanel.SuspendLayout()
        CType(ToolIcon, ComponentModel.ISupportInitialize).BeginInit()
        StatusPanel.SuspendLayout()
        CType(StatusImage, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' HeaderPanel
        ' 
        HeaderPanel.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        HeaderPanel.Controls.Add(ChoiceIconE)
        HeaderPanel.Controls.Add(ChoiceIconD)
        HeaderPanel.Controls.Add(ChoiceList)
        HeaderPanel.Controls.Add(ChoiceIconC)
        HeaderPanel.Controls.Add(ChoiceIconB)
        HeaderPanel.Controls.Add(ChoiceIconA)
        HeaderPanel.Controls.Add(HeaderIcon)
        HeaderPanel.Controls.Add(HeaderSubtitle)
        HeaderPanel.Controls.Add(HeaderStatus)
        HeaderPanel.Location = New Point(381, 30)
        HeaderPanel.Name = "Panel1"
        HeaderPanel.Size = New Size(371, 108)
        HeaderPanel.TabIndex = 303
        ' 
        ' ChoiceIconE
        ' 
        ChoiceIconE.Image = Resources2.GetBitmap035()
        ChoiceIconE.Location = New Point(330, 10)
        ChoiceIconE.Name = "Label17"
        ChoiceIconE.Size = New Size(32, 32)
        ChoiceIconE.SizeMode = PictureBoxSizeMode.AutoSize
        ChoiceIconE.TabIndex = 319
        ChoiceIconE.TabStop = False
        ' 
        ' ChoiceIconD
        ' 
        ChoiceIconD.Image = Resources2.GetBitmap034()
        ChoiceIconD.Location = New Point(292, 10)
        ChoiceIconD.Name = "PictureBox17"
        ChoiceIconD.Size = New Size(32, 32)
        ChoiceIconD.SizeMode = PictureBoxSizeMode.AutoSize
        ChoiceIconD.TabIndex = 318
        ChoiceIconD.TabStop = False
        ' 
        ' ChoiceList
        ' 
        ChoiceList.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        ChoiceList.BorderStyle = BorderStyle.None
        ChoiceList.Font = New Font("Microsoft PhagsPa", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ChoiceList.ForeColor = Color.White
        ChoiceList.ItemHeight = 20
        ChoiceList.Location = New Point(50, 50)
        ChoiceList.Name = "List_Recieve"
        ChoiceList.Size = New Size(287, 40)
        ChoiceList.TabIndex = 313
        ' 
        ' ChoiceIconC
        ' 
        ChoiceIconC.Image = Resources2.GetBitmap038()
        ChoiceIconC.Location = New Point(178, 10)
        ChoiceIconC.Name = "PictureBox7"
        ChoiceIconC.Size = New Size(32, 32)
        ChoiceIconC.SizeMode = PictureBoxSizeMode.AutoSize
        ChoiceIconC.TabIndex = 317
        ChoiceIconC.TabStop = False
        ' 
        ' ChoiceIconB
        ' 
        ChoiceIconB.Image = Resources2.GetBitmap037()
        ChoiceIconB.Location = New Point(254, 10)
        ChoiceIconB.Name = "PictureBox26"
        ChoiceIconB.Size = New Size(32, 32)
        ChoiceIconB.SizeMode = PictureBoxSizeMode.AutoSize
        ChoiceIconB.TabIndex = 316
        ChoiceIconB.TabStop = False
        ' 
        ' ChoiceIconA
        ' 
        ChoiceIconA.Image = Resources2.GetBitmap036()
        ChoiceIconA.Location = New Point(216, 10)
        ChoiceIconA.Name = "PictureBox24"
        ChoiceIconA.Size = New Size(32, 32)
        ChoiceIconA.SizeMode = PictureBoxSizeMode.AutoSize
        ChoiceIconA.TabIndex = 315
        ChoiceIconA.TabStop = False
        ' 
        ' HeaderIcon
        ' 
        HeaderIcon.Dock = DockStyle.Left
        HeaderIcon.Image = Resources2.GetBitmap065()
        HeaderIcon.Location = New Point(0, 0)
        HeaderIcon.Name = "Panel15"
        HeaderIcon.Size = New Size(48, 108)
        HeaderIcon.SizeMode = PictureBoxSizeMode.AutoSize
        HeaderIcon.TabIndex = 52
        HeaderIcon.TabStop = False
        ' 
        ' HeaderSubtitle
        ' 
        HeaderSubtitle.AutoSize = True
        HeaderSubtitle.BackColor = Color.FromArgb(CByte(37), CByte(42), CByte(64))
        HeaderSubtitle.Font = New Font("Microsoft YaHei UI", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        HeaderSubtitle.ForeColor = Color.FromArgb(CByte(158), CByte(161), CByte(176))
        HeaderSubtitle.ImeMode = ImeMode.NoControl
        HeaderSubtitle.Location = New Point(129, 49)
        HeaderSubtitle.Name = "LBL_MyIpAdress2"
        HeaderSubtitle.Size = New Size(0, 37)
        HeaderSubtitle.TabIndex = 13
        ' 
        ' HeaderStatus
        ' 
        HeaderStatus.AutoSize = True
        HeaderStatus.Font = New Font("Microsoft PhagsPa", 14F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        HeaderStatus.ForeColor = Color.White
        HeaderStatus.Location = New Point(50, 10)
        HeaderStatus.Name = "LBL_MyIpAdress23"
        HeaderStatus.Size = New Size(115, 25)
        HeaderStatus.TabIndex = 0
        HeaderStatus.Text = "接收设置"
        ' 
        ' NoteLabelC
        ' 
        NoteLabelC.AutoSize = True
        NoteLabelC.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        NoteLabelC.Font = New Font("Microsoft PhagsPa", 12F)
        NoteLabelC.ForeColor = Color.White
        NoteLabelC.ImeMode = ImeMode.NoControl
        NoteLabelC.Location = New Point(50, 53)
        NoteLabelC.Name = "LBL_MyIpAdress14"
        NoteLabelC.Size = New Size(40, 21)
        NoteLabelC.TabIndex = 333
        NoteLabelC.Text = "波特"
        ' 
        ' NoteLabelA
        ' 
        NoteLabelA.AutoSize = True
        NoteLabelA.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        NoteLabelA.Font = New Font("Microsoft PhagsPa", 12F)
        NoteLabelA.ForeColor = Color.White
        NoteLabelA.ImeMode = ImeMode.NoControl
        NoteLabelA.Location = New Point(250, 54)
        NoteLabelA.Name = "LBL_MyIpAdress9"
        NoteLabelA.Size = New Size(74, 21)
        NoteLabelA.TabIndex = 332
        NoteLabelA.Text = "校验位"
        ' 
        ' NoteLabelB
        ' 
        NoteLabelB.AutoSize = True
        NoteLabelB.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        NoteLabelB.Font = New Font("Microsoft PhagsPa", 12F)
        NoteLabelB.ForeColor = Color.White
        NoteLabelB.ImeMode = ImeMode.NoControl
        NoteLabelB.Location = New Point(139, 54)
        NoteLabelB.Name = "LBL_MyIpAdress11"
        NoteLabelB.Size = New Size(76, 21)
        NoteLabelB.TabIndex = 331
        NoteLabelB.Text = "数据位"
        ' 
        ' InfoLabelD
        ' 
        InfoLabelD.AutoSize = True
        InfoLabelD.Font = New Font("Microsoft PhagsPa", 14F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        InfoLabelD.ForeColor = Color.White
        InfoLabelD.Location = New Point(50, 90)
        InfoLabelD.Name = "LBL_MyIpAdress16"
        InfoLabelD.Size = New Size(0, 25)
        InfoLabelD.TabIndex = 324
        ' 
        ' InfoLabelE
        ' 
        InfoLabelE.AutoSize = True
        InfoLabelE.Font = New Font("Microsoft PhagsPa", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        InfoLabelE.ForeColor = Color.White
        InfoLabelE.Location = New Point(250, 90)
        InfoLabelE.Name = "LBL_MyIpAdress18"
        InfoLabelE.Size = New Size(0, 21)
        InfoLabelE.TabIndex = 323
        ' 
        ' InfoLabelF
        ' 
        InfoLabelF.AutoSize = True
        InfoLabelF.Font = New Font("Microsoft PhagsPa", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        InfoLabelF.ForeColor = Color.White
        InfoLabelF.Location = New Point(139, 90)
        InfoLabelF.Name = "LBL_MyIpAdress22"
        InfoLabelF.Size = New Size(0, 21)
        InfoLabelF.TabIndex = 322
        ' 
        ' RefreshButton
        ' 
        RefreshButton.BackColor = Color.Gray
        RefreshButton.FlatAppearance.BorderSize = 0
        RefreshButton.FlatStyle = FlatStyle.Flat
        RefreshButton.Font = New Font("Microsoft PhagsPa", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RefreshButton.ForeColor = Color.White
        RefreshButton.Image = Resources2.GetBitmap064()
        RefreshButton.ImageAlign = ContentAlignment.MiddleLeft
        RefreshButton.Location = New Point(54, 150)
        RefreshButton.Name = "Button48"
        RefreshButton.Size = New Size(200, 40)
        RefreshButton.TabIndex = 320
        RefreshButton.Text = "Hex显示"
        RefreshButton.TextImageRelation = TextImageRelation.ImageBeforeText
        RefreshButton.UseVisualStyleBackColor = False
        ' 
        ' RerunChecksButton
        ' 
        RerunChecksButton.BackColor = Color.Gray
        RerunChecksButton.FlatAppearance.BorderSize = 0
        RerunChecksButton.FlatStyle = FlatStyle.Flat
        RerunChecksButton.Font = New Font("Microsoft PhagsPa", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RerunChecksButton.ForeColor = Color.White
        RerunChecksButton.Image = Resources2.GetBitmap064()
        RerunChecksButton.ImageAlign = ContentAlignment.MiddleLeft
        RerunChecksButton.Location = New Point(12, 548)
        RerunChecksButton.Name = "RerunChecksButton"
        RerunChecksButton.Size = New Size(150, 40)
        RerunChecksButton.TabIndex = 306
        RerunChecksButton.Text = "文本显示"
        RerunChecksButton.TextImageRelation = TextImageRelation.ImageBeforeText
        RerunChecksButton.UseVisualStyleBackColor = False
        RerunChecksButton.Visible = False
        ' 
        ' HeaderTitle
        ' 
        HeaderTitle.AutoSize = True
        HeaderTitle.Font = New Font("Microsoft PhagsPa", 12F)
        HeaderTitle.ForeColor = Color.White
        HeaderTitle.Location = New Point(50, 50)
        HeaderTitle.Name = "Label2"
        HeaderTitle.Size = New Size(141, 21)
        HeaderTitle.TabIndex = 49
        HeaderTitle.Text = "串口状态："
        ' 
        ' SidePanel
        ' 
        SidePanel.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        SidePanel.Controls.Add(DetailIconF)
        SidePanel.Controls.Add(DetailIconB)
        SidePanel.Controls.Add(DetailIconD)
        SidePanel.Controls.Add(DeepAnalysisButton)
        SidePanel.Controls.Add(CloseButton)
        SidePanel.Controls.Add(SideIcon)
        SidePanel.Controls.Add(SideLabel)
        SidePanel.Location = New Point(20, 198)
        SidePanel.Name = "Panel10"
        SidePanel.Size = New Size(350, 180)
        SidePanel.TabIndex = 302
        ' 
        ' DetailIconF
        ' 
        DetailIconF.Image = Resources2.GetBitmap038()
        DetailIconF.Location = New Point(256, 113)
        DetailIconF.Name = "PictureBox32"
        DetailIconF.Size = New Size(32, 32)
        DetailIconF.SizeMode = PictureBoxSizeMode.AutoSize
        DetailIconF.TabIndex = 325
        DetailIconF.TabStop = False
        ' 
        ' DetailIconB
        ' 
        DetailIconB.Image = Resources2.GetBitmap035()
        DetailIconB.Location = New Point(294, 63)
        DetailIconB.Name = "Label29"
        DetailIconB.Size = New Size(32, 32)
        DetailIconB.SizeMode = PictureBoxSizeMode.AutoSize
        DetailIconB.TabIndex = 325
        DetailIconB.TabStop = False
        ' 
        ' DetailIconD
        ' 
        DetailIconD.Image = Resources2.GetBitmap036()
        DetailIconD.Location = New Point(256, 63)
        DetailIconD.Name = "Label3"
        DetailIconD.Size = New Size(32, 32)
        DetailIconD.SizeMode = PictureBoxSizeMode.AutoSize
        DetailIconD.TabIndex = 336
        DetailIconD.TabStop = False
        ' 
        ' DeepAnalysisButton
        ' 
        DeepAnalysisButton.BackColor = Color.Gray
        DeepAnalysisButton.FlatAppearance.BorderSize = 0
        DeepAnalysisButton.FlatStyle = FlatStyle.Flat
        DeepAnalysisButton.Font = New Font("Microsoft PhagsPa", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        DeepAnalysisButton.ForeColor = Color.White
        DeepAnalysisButton.Image = Resources2.GetBitmap078()
        DeepAnalysisButton.Location = New Point(50, 55)
        DeepAnalysisButton.Name = "DeepAnalysisButton"
        DeepAnalysisButton.Size = New Size(200, 40)
        DeepAnalysisButton.TabIndex = 312
        DeepAnalysisButton.Text = "清除文本"
        DeepAnalysisButton.TextImageRelation = TextImageRelation.ImageBeforeText
        DeepAnalysisButton.UseVisualStyleBackColor = False
        ' 
        ' CloseButton
        ' 
        CloseButton.BackColor = Color.FromArgb(CByte(0), CByte(170), CByte(255))
        CloseButton.FlatAppearance.BorderSize = 0
        CloseButton.FlatStyle = FlatStyle.Flat
        CloseButton.Font = New Font("Microsoft PhagsPa", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        CloseButton.ForeColor = Color.White
        CloseButton.Image = Resources2.GetBitmap129()
        CloseButton.ImageAlign = ContentAlignment.MiddleLeft
        CloseButton.Location = New Point(50, 105)
        CloseButton.Name = "CloseButton"
        CloseButton.Size = New Size(200, 40)
        CloseButton.TabIndex = 333
        CloseButton.Text = "OLED菜单设置"
        CloseButton.TextImageRelation = TextImageRelation.ImageBeforeText
        CloseButton.UseVisualStyleBackColor = False
        ' 
        ' SideIcon
        ' 
        SideIcon.Dock = DockStyle.Left
        SideIcon.Image = Resources2.GetBitmap079()
        SideIcon.Location = New Point(0, 0)
        SideIcon.Name = "Label1"
        SideIcon.Size = New Size(48, 180)
        SideIcon.SizeMode = PictureBoxSizeMode.AutoSize
        SideIcon.TabIndex = 49
        SideIcon.TabStop = False
        ' 
        ' SideLabel
        ' 
        SideLabel.AutoSize = True
        SideLabel.Font = New Font("Microsoft PhagsPa", 14F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        SideLabel.ForeColor = Color.White
        SideLabel.Location = New Point(50, 10)
        SideLabel.Name = "Label4"
        SideLabel.Size = New Size(166, 25)
        SideLabel.TabIndex = 0
        SideLabel.Text = "OLED菜单设置"
        ' 
        ' DetailIconE
        ' 
        DetailIconE.Image = Resources2.GetBitmap038()
        DetailIconE.Location = New Point(260, 112)
        DetailIconE.Name = "Label5"
        DetailIconE.Size = New Size(32, 32)
        DetailIconE.SizeMode = PictureBoxSizeMode.AutoSize
        DetailIconE.TabIndex = 343
        DetailIconE.TabStop = False
        ' 
        ' DetailIcon
        ' 
        DetailIcon.Image = Resources2.GetBitmap035()
        DetailIcon.Location = New Point(297, 62)
        DetailIcon.Name = "Panel27"
        DetailIcon.Size = New Size(32, 32)
        DetailIcon.SizeMode = PictureBoxSizeMode.AutoSize
        DetailIcon.TabIndex = 342
        DetailIcon.TabStop = False
        ' 
        ' DetailIconC
        ' 
        DetailIconC.Image = Resources2.GetBitmap036()
        DetailIconC.Location = New Point(260, 62)
        DetailIconC.Name = "Panel19"
        DetailIconC.Size = New Size(32, 32)
        DetailIconC.SizeMode = PictureBoxSizeMode.AutoSize
        DetailIconC.TabIndex = 342
        DetailIconC.TabStop = False
        ' 
        ' WebsiteButton
        ' 
        WebsiteButton.BackColor = Color.Gray
        WebsiteButton.FlatAppearance.BorderSize = 0
        WebsiteButton.FlatStyle = FlatStyle.Flat
        WebsiteButton.Font = New Font("Microsoft PhagsPa", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        WebsiteButton.ForeColor = Color.White
        WebsiteButton.Image = Resources2.GetBitmap078()
        WebsiteButton.Location = New Point(54, 54)
        WebsiteButton.Name = "WebsiteButton"
        WebsiteButton.Size = New Size(200, 40)
        WebsiteButton.TabIndex = 312
        WebsiteButton.Text = "波特率设置"
        WebsiteButton.TextImageRelation = TextImageRelation.ImageBeforeText
        WebsiteButton.UseVisualStyleBackColor = False
        ' 
        ' BenchmarkButton
        ' 
        BenchmarkButton.BackColor = Color.FromArgb(CByte(0), CByte(170), CByte(255))
        BenchmarkButton.FlatAppearance.BorderSize = 0
        BenchmarkButton.FlatStyle = FlatStyle.Flat
        BenchmarkButton.Font = New Font("Microsoft PhagsPa", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        BenchmarkButton.ForeColor = Color.White
        BenchmarkButton.Image = Resources2.GetBitmap129()
        BenchmarkButton.ImageAlign = ContentAlignment.MiddleLeft
        BenchmarkButton.Location = New Point(54, 104)
        BenchmarkButton.Name = "BenchmarkButton"
        BenchmarkButton.Size = New Size(200, 40)
        BenchmarkButton.TabIndex = 304
        BenchmarkButton.Text = "数据设置："
        BenchmarkButton.TextImageRelation = TextImageRelation.ImageBeforeText
        BenchmarkButton.UseVisualStyleBackColor = False
        ' 
        ' ContentPanel
        ' 
        ContentPanel.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        ContentPanel.Controls.Add(ChoiceIconG)
        ContentPanel.Controls.Add(ChoiceIconF)
        ContentPanel.Controls.Add(ChoiceIconH)
        ContentPanel.Controls.Add(ChoiceIconI)
        ContentPanel.Controls.Add(FullCleanupButton)
        ContentPanel.Controls.Add(ChoiceIconJ)
        ContentPanel.Controls.Add(ContentIcon)
        ContentPanel.Controls.Add(ContentCaption)
        ContentPanel.Controls.Add(HeaderTitle)
        ContentPanel.Location = New Point(20, 30)
        ContentPanel.Name = "CBO_Port"
        ContentPanel.Size = New Size(350, 162)
        ContentPanel.TabIndex = 301
        ' 
        ' ChoiceIconG
        ' 
        ChoiceIconG.Image = Resources2.GetBitmap035()
        ChoiceIconG.Location = New Point(277, 10)
        ChoiceIconG.Name = "PictureBox54"
        ChoiceIconG.Size = New Size(32, 32)
        ChoiceIconG.SizeMode = PictureBoxSizeMode.AutoSize
        ChoiceIconG.TabIndex = 323
        ChoiceIconG.TabStop = False
        ' 
        ' ChoiceIconF
        ' 
        ChoiceIconF.Image = Resources2.GetBitmap038()
        ChoiceIconF.Location = New Point(318, 10)
        ChoiceIconF.Name = "Label11"
        ChoiceIconF.Size = New Size(32, 32)
        ChoiceIconF.SizeMode = PictureBoxSizeMode.AutoSize
        ChoiceIconF.TabIndex = 320
        ChoiceIconF.TabStop = False
        ' 
        ' ChoiceIconH
        ' 
        ChoiceIconH.Image = Resources2.GetBitmap034()
        ChoiceIconH.Location = New Point(315, 10)
        ChoiceIconH.Name = "Label12"
        ChoiceIconH.Size = New Size(32, 32)
        ChoiceIconH.SizeMode = PictureBoxSizeMode.AutoSize
        ChoiceIconH.TabIndex = 322
        ChoiceIconH.TabStop = False
        ' 
        ' ChoiceIconI
        ' 
        ChoiceIconI.Image = Resources2.GetBitmap037()
        ChoiceIconI.Location = New Point(315, 10)
        ChoiceIconI.Name = "Panel4"
        ChoiceIconI.Size = New Size(32, 32)
        ChoiceIconI.SizeMode = PictureBoxSizeMode.AutoSize
        ChoiceIconI.TabIndex = 321
        ChoiceIconI.TabStop = False
        ' 
        ' FullCleanupButton
        ' 
        FullCleanupButton.BackColor = Color.Gray
        FullCleanupButton.FlatAppearance.BorderSize = 0
        FullCleanupButton.FlatStyle = FlatStyle.Flat
        FullCleanupButton.Font = New Font("Microsoft PhagsPa", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        FullCleanupButton.ForeColor = Color.White
        FullCleanupButton.Image = Resources2.GetBitmap067()
        FullCleanupButton.Location = New Point(50, 95)
        FullCleanupButton.Name = "FullCleanupButton"
        FullCleanupButton.Size = New Size(210, 40)
        FullCleanupButton.TabIndex = 309
        FullCleanupButton.Text = "485串口设置"
        FullCleanupButton.TextImageRelation = TextImageRelation.ImageBeforeText
        FullCleanupButton.UseVisualStyleBackColor = False
        ' 
        ' ChoiceIconJ
        ' 
        ChoiceIconJ.Image = Resources2.GetBitmap036()
        ChoiceIconJ.Location = New Point(239, 10)
        ChoiceIconJ.Name = "Panel6"
        ChoiceIconJ.Size = New Size(32, 32)
        ChoiceIconJ.SizeMode = PictureBoxSizeMode.AutoSize
        ChoiceIconJ.TabIndex = 320
        ChoiceIconJ.TabStop = False
        ' 
        ' ContentIcon
        ' 
        ContentIcon.Dock = DockStyle.Left
        ContentIcon.Image = Resources2.GetBitmap068()
        ContentIcon.Location = New Point(0, 0)
        ContentIcon.Name = "Panel7"
        ContentIcon.Size = New Size(48, 162)
        ContentIcon.SizeMode = PictureBoxSizeMode.AutoSize
        ContentIcon.TabIndex = 48
        ContentIcon.TabStop = False
        ' 
        ' ContentCaption
        ' 
        ContentCaption.AutoSize = True
        ContentCaption.Font = New Font("Microsoft PhagsPa", 14F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ContentCaption.ForeColor = Color.White
        ContentCaption.Location = New Point(50, 10)
        ContentCaption.Name = "ContentCaption"
        ContentCaption.Size = New Size(101, 25)
        ContentCaption.TabIndex = 0
        ContentCaption.Text = "串口设置"
        ' 
        ' ListPanel
        ' 
        ListPanel.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        ListPanel.Controls.Add(StatusIconA)
        ListPanel.Controls.Add(StatusIconB)
        ListPanel.Controls.Add(StatusIconC)
        ListPanel.Controls.Add(StatusIconD)
        ListPanel.Controls.Add(StatusIconE)
        ListPanel.Controls.Add(ResetButton)
        ListPanel.Controls.Add(ItemList)
        ListPanel.Controls.Add(ListIcon)
        ListPanel.Controls.Add(ListTitle)
        ListPanel.Controls.Add(ListSubtitle)
        ListPanel.Location = New Point(758, 30)
        ListPanel.Name = "Panel8"
        ListPanel.Size = New Size(400, 204)
        ListPanel.TabIndex = 312
        ' 
        ' StatusIconA
        ' 
        StatusIconA.Image = Resources2.GetBitmap035()
        StatusIconA.Location = New Point(349, 12)
        StatusIconA.Name = "Top_Menu"
        StatusIconA.Size = New Size(32, 32)
        StatusIconA.SizeMode = PictureBoxSizeMode.AutoSize
        StatusIconA.TabIndex = 324
        StatusIconA.TabStop = False
        ' 
        ' StatusIconB
        ' 
        StatusIconB.Image = Resources2.GetBitmap034()
        StatusIconB.Location = New Point(311, 12)
        StatusIconB.Name = "Top_Minimize"
        StatusIconB.Size = New Size(32, 32)
        StatusIconB.SizeMode = PictureBoxSizeMode.AutoSize
        StatusIconB.TabIndex = 323
        StatusIconB.TabStop = False
        ' 
        ' StatusIconC
        ' 
        StatusIconC.Image = Resources2.GetBitmap038()
        StatusIconC.Location = New Point(197, 12)
        StatusIconC.Name = "Top_Colse"
        StatusIconC.Size = New Size(32, 32)
        StatusIconC.SizeMode = PictureBoxSizeMode.AutoSize
        StatusIconC.TabIndex = 322
        StatusIconC.TabStop = False
        ' 
        ' StatusIconD
        ' 
        StatusIconD.Image = Resources2.GetBitmap037()
        StatusIconD.Location = New Point(273, 12)
        StatusIconD.Name = "Panel16"
        StatusIconD.Size = New Size(32, 32)
        StatusIconD.SizeMode = PictureBoxSizeMode.AutoSize
        StatusIconD.TabIndex = 321
        StatusIconD.TabStop = False
        ' 
        ' StatusIconE
        ' 
        StatusIconE.Image = Resources2.GetBitmap036()
        StatusIconE.Location = New Point(235, 12)
        StatusIconE.Name = "LBL_0"
        StatusIconE.Size = New Size(32, 32)
        StatusIconE.SizeMode = PictureBoxSizeMode.AutoSize
        StatusIconE.TabIndex = 320
        StatusIconE.TabStop = False
        ' 
        ' ResetButton
        ' 
        ResetButton.BackColor = Color.FromArgb(CByte(0), CByte(170), CByte(255))
        ResetButton.FlatAppearance.BorderSize = 0
        ResetButton.FlatStyle = FlatStyle.Flat
        ResetButton.Font = New Font("Microsoft PhagsPa", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        ResetButton.ForeColor = Color.White
        ResetButton.Image = Resources2.GetBitmap129()
        ResetButton.ImageAlign = ContentAlignment.MiddleLeft
        ResetButton.Location = New Point(50, 156)
        ResetButton.Name = "Button2"
        ResetButton.Size = New Size(200, 40)
        ResetButton.TabIndex = 313
        ResetButton.Text = "发送设置"
        ResetButton.TextImageRelation = TextImageRelation.ImageBeforeText
        ResetButton.UseVisualStyleBackColor = False
        ' 
        ' ItemList
        ' 
        ItemList.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        ItemList.BorderStyle = BorderStyle.None
        ItemList.Font = New Font("Microsoft PhagsPa", 12F)
        ItemList.ForeColor = Color.White
        ItemList.FormattingEnabled = True
        ItemList.ItemHeight = 21
        ItemList.Location = New Point(50, 50)
        ItemList.Name = "List_Send"
        ItemList.Size = New Size(306, 84)
        ItemList.TabIndex = 59
        ' 
        ' ListIcon
        ' 
        ListIcon.Dock = DockStyle.Left
        ListIcon.Image = Resources2.GetBitmap110()
        ListIcon.Location = New Point(0, 0)
        ListIcon.Name = "PictureBox52"
        ListIcon.Size = New Size(48, 204)
        ListIcon.SizeMode = PictureBoxSizeMode.AutoSize
        ListIcon.TabIndex = 58
        ListIcon.TabStop = False
        ' 
        ' ListTitle
        ' 
        ListTitle.AutoSize = True
        ListTitle.BackColor = Color.FromArgb(CByte(37), CByte(42), CByte(64))
        ListTitle.Font = New Font("Microsoft YaHei UI", 21F, FontStyle.Bold)
        ListTitle.ForeColor = Color.FromArgb(CByte(158), CByte(161), CByte(176))
        ListTitle.ImeMode = ImeMode.NoControl
        ListTitle.Location = New Point(145, 56)
        ListTitle.Name = "LBL_MyIpAdress15"
        ListTitle.Size = New Size(0, 32)
        ListTitle.TabIndex = 14
        ' 
        ' ListSubtitle
        ' 
        ListSubtitle.AutoSize = True
        ListSubtitle.Font = New Font("Microsoft PhagsPa", 14F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ListSubtitle.ForeColor = Color.White
        ListSubtitle.Location = New Point(50, 10)
        ListSubtitle.Name = "Label8"
        ListSubtitle.Size = New Size(90, 25)
        ListSubtitle.TabIndex = 0
        ListSubtitle.Text = "发送设置"
        ' 
        ' FooterPanel
        ' 
        FooterPanel.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        FooterPanel.Controls.Add(ToolLabelC)
        FooterPanel.Controls.Add(FooterIconA)
        FooterPanel.Controls.Add(FooterIconB)
        FooterPanel.Controls.Add(FooterIconC)
        FooterPanel.Controls.Add(FooterIconD)
        FooterPanel.Controls.Add(FooterIconE)
        FooterPanel.Controls.Add(FooterIcon)
        FooterPanel.Controls.Add(FooterLabel)
        FooterPanel.Location = New Point(758, 240)
        FooterPanel.Name = "Label14"
        FooterPanel.Size = New Size(400, 100)
        FooterPanel.TabIndex = 315
        ' 
        ' ToolLabelC
        ' 
        ToolLabelC.AutoSize = True
        ToolLabelC.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        ToolLabelC.Font = New Font("Microsoft PhagsPa", 12F)
        ToolLabelC.ForeColor = Color.White
        ToolLabelC.ImeMode = ImeMode.NoControl
        ToolLabelC.Location = New Point(50, 50)
        ToolLabelC.Name = "Label15"
        ToolLabelC.Size = New Size(0, 21)
        ToolLabelC.TabIndex = 331
        ' 
        ' FooterIconA
        ' 
        FooterIconA.Image = Resources2.GetBitmap035()
        FooterIconA.Location = New Point(349, 10)
        FooterIconA.Name = "Panel25"
        FooterIconA.Size = New Size(32, 32)
        FooterIconA.SizeMode = PictureBoxSizeMode.AutoSize
        FooterIconA.TabIndex = 328
        FooterIconA.TabStop = False
        ' 
        ' FooterIconB
        ' 
        FooterIconB.Image = Resources2.GetBitmap034()
        FooterIconB.Location = New Point(311, 10)
        FooterIconB.Name = "Panel23"
        FooterIconB.Size = New Size(32, 32)
        FooterIconB.SizeMode = PictureBoxSizeMode.AutoSize
        FooterIconB.TabIndex = 327
        FooterIconB.TabStop = False
        ' 
        ' FooterIconC
        ' 
        FooterIconC.Image = Resources2.GetBitmap038()
        FooterIconC.Location = New Point(197, 10)
        FooterIconC.Name = "Panel20"
        FooterIconC.Size = New Size(32, 32)
        FooterIconC.SizeMode = PictureBoxSizeMode.AutoSize
        FooterIconC.TabIndex = 324
        FooterIconC.TabStop = False
        ' 
        ' FooterIconD
        ' 
        FooterIconD.Image = Resources2.GetBitmap037()
        FooterIconD.Location = New Point(273, 10)
        FooterIconD.Name = "Panel21"
        FooterIconD.Size = New Size(32, 32)
        FooterIconD.SizeMode = PictureBoxSizeMode.AutoSize
        FooterIconD.TabIndex = 326
        FooterIconD.TabStop = False
        ' 
        ' FooterIconE
        ' 
        FooterIconE.Image = Resources2.GetBitmap036()
        FooterIconE.Location = New Point(235, 10)
        FooterIconE.Name = "Panel22"
        FooterIconE.Size = New Size(32, 32)
        FooterIconE.SizeMode = PictureBoxSizeMode.AutoSize
        FooterIconE.TabIndex = 325
        FooterIconE.TabStop = False
        ' 
        ' FooterIcon
        ' 
        FooterIcon.Dock = DockStyle.Left
        FooterIcon.Image = Resources2.GetBitmap127()
        FooterIcon.Location = New Point(0, 0)
        FooterIcon.Name = "Panel26"
        FooterIcon.Size = New Size(48, 100)
        FooterIcon.SizeMode = PictureBoxSizeMode.AutoSize
        FooterIcon.TabIndex = 48
        FooterIcon.TabStop = False
        ' 
        ' FooterLabel
        ' 
        FooterLabel.AutoSize = True
        FooterLabel.Font = New Font("Microsoft PhagsPa", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        FooterLabel.ForeColor = Color.White
        FooterLabel.Location = New Point(50, 10)
        FooterLabel.Name = "FooterLabel"
        FooterLabel.Size = New Size(143, 25)
        FooterLabel.TabIndex = 0
        FooterLabel.Text = "通信数据设置"
        ' 
        ' FooterCaption
        ' 
        FooterCaption.AutoSize = True
        FooterCaption.Font = New Font("Microsoft PhagsPa", 14F, FontStyle.Bold)
        FooterCaption.ForeColor = Color.White
        FooterCaption.Location = New Point(435, 380)
        FooterCaption.Name = "Label37"
        FooterCaption.Size = New Size(177, 25)
        FooterCaption.TabIndex = 331
        FooterCaption.Text = "ZXs测试数据："
        ' 
        ' LogList
        ' 
        LogList.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        LogList.BorderStyle = BorderStyle.None
        LogList.Font = New Font("Microsoft PhagsPa", 12F)
        LogList.ForeColor = Color.White
        LogList.FormattingEnabled = True
        LogList.ItemHeight = 21
        LogList.Location = New Point(431, 419)
        LogList.Name = "ComboBox_DataSrc"
        LogList.Size = New Size(727, 126)
        LogList.TabIndex = 332
        ' 
        ' FooterIconF
        ' 
        FooterIconF.Image = Resources2.GetBitmap084()
        FooterIconF.Location = New Point(381, 360)
        FooterIconF.Name = "PictureBox53"
        FooterIconF.Size = New Size(48, 48)
        FooterIconF.SizeMode = PictureBoxSizeMode.AutoSize
        FooterIconF.TabIndex = 330
        FooterIconF.TabStop = False
        ' 
        ' ClearLogButton
        ' 
        ClearLogButton.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        ClearLogButton.FlatAppearance.BorderSize = 0
        ClearLogButton.FlatStyle = FlatStyle.Flat
        ClearLogButton.Font = New Font("Microsoft PhagsPa", 11.25F)
        ClearLogButton.ForeColor = Color.FromArgb(CByte(0), CByte(126), CByte(249))
        ClearLogButton.Image = Resources2.GetBitmap033()
        ClearLogButton.ImeMode = ImeMode.NoControl
        ClearLogButton.Location = New Point(618, 374)
        ClearLogButton.Name = "ClearLogButton"
        ClearLogButton.Size = New Size(50, 40)
        ClearLogButton.TabIndex = 341
        ClearLogButton.TextImageRelation = TextImageRelation.ImageBeforeText
        ClearLogButton.UseVisualStyleBackColor = False
        ' 
        ' InfoLabelA
        ' 
        InfoLabelA.AutoSize = True
        InfoLabelA.Font = New Font("Microsoft PhagsPa", 12F)
        InfoLabelA.ForeColor = Color.White
        InfoLabelA.Location = New Point(697, 548)
        InfoLabelA.Name = "LBL_MyIpAdress21"
        InfoLabelA.Size = New Size(149, 21)
        InfoLabelA.TabIndex = 328
        InfoLabelA.Text = "重新发计数：0 BYTE"
        ' 
        ' InfoLabelB
        ' 
        InfoLabelB.AutoSize = True
        InfoLabelB.Font = New Font("Microsoft PhagsPa", 12F)
        InfoLabelB.ForeColor = Color.White
        InfoLabelB.Location = New Point(1008, 548)
        InfoLabelB.Name = "Label20"
        InfoLabelB.Size = New Size(150, 21)
        InfoLabelB.TabIndex = 326
        InfoLabelB.Text = "数据转ASCII码"
        ' 
        ' InfoLabelC
        ' 
        InfoLabelC.AutoSize = True
        InfoLabelC.Font = New Font("Microsoft PhagsPa", 12F)
        InfoLabelC.ForeColor = Color.White
        InfoLabelC.Location = New Point(852, 548)
        InfoLabelC.Name = "Label22"
        InfoLabelC.Size = New Size(150, 21)
        InfoLabelC.TabIndex = 325
        InfoLabelC.Text = "数据转ASCII码"
        ' 
        ' ToolPanel
        ' 
        ToolPanel.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        ToolPanel.Controls.Add(NoteLabelC)
        ToolPanel.Controls.Add(NoteLabelA)
        ToolPanel.Controls.Add(NoteLabelB)
        ToolPanel.Controls.Add(InfoLabelD)
        ToolPanel.Controls.Add(InfoLabelE)
        ToolPanel.Controls.Add(InfoLabelF)
        ToolPanel.Controls.Add(RefreshButton)
        ToolPanel.Controls.Add(ToolIcon)
        ToolPanel.Controls.Add(ToolLabelA)
        ToolPanel.Controls.Add(ToolLabelB)
        ToolPanel.Location = New Point(381, 144)
        ToolPanel.Name = "Panel9"
        ToolPanel.Size = New Size(371, 196)
        ToolPanel.TabIndex = 334
        ' 
        ' ToolIcon
        ' 
        ToolIcon.Dock = DockStyle.Left
        ToolIcon.Image = Resources2.GetBitmap065()
        ToolIcon.Location = New Point(0, 0)
        ToolIcon.Name = "PictureBox30"
        ToolIcon.Size = New Size(48, 196)
        ToolIcon.SizeMode = PictureBoxSizeMode.AutoSize
        ToolIcon.TabIndex = 52
        ToolIcon.TabStop = False
        ' 
        ' ToolLabelA
        ' 
        ToolLabelA.AutoSize = True
        ToolLabelA.BackColor = Color.FromArgb(CByte(37), CByte(42), CByte(64))
        ToolLabelA.Font = New Font("Microsoft YaHei UI", 24F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ToolLabelA.ForeColor = Color.FromArgb(CByte(158), CByte(161), CByte(176))
        ToolLabelA.ImeMode = ImeMode.NoControl
        ToolLabelA.Location = New Point(129, 49)
        ToolLabelA.Name = "Label16"
        ToolLabelA.Size = New Size(0, 37)
        ToolLabelA.TabIndex = 13
        ' 
        ' ToolLabelB
        ' 
        ToolLabelB.AutoSize = True
        ToolLabelB.Font = New Font("Microsoft PhagsPa", 14F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        ToolLabelB.ForeColor = Color.White
        ToolLabelB.Location = New Point(50, 10)
        ToolLabelB.Name = "LBL_MyIpAdress10"
        ToolLabelB.Size = New Size(58, 25)
        ToolLabelB.TabIndex = 0
        ToolLabelB.Text = "485 机"
        ' 
        ' StatusPanel
        ' 
        StatusPanel.BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        StatusPanel.Controls.Add(DetailIconE)
        StatusPanel.Controls.Add(StatusImage)
        StatusPanel.Controls.Add(StatusLabel)
        StatusPanel.Controls.Add(DetailIcon)
        StatusPanel.Controls.Add(WebsiteButton)
        StatusPanel.Controls.Add(BenchmarkButton)
        StatusPanel.Controls.Add(DetailIconC)
        StatusPanel.Location = New Point(20, 384)
        StatusPanel.Name = "Panel11"
        StatusPanel.Size = New Size(350, 161)
        StatusPanel.TabIndex = 332
        ' 
        ' StatusImage
        ' 
        StatusImage.Dock = DockStyle.Left
        StatusImage.Image = Resources2.GetBitmap079()
        StatusImage.Location = New Point(0, 0)
        StatusImage.Name = "PictureBox6"
        StatusImage.Size = New Size(48, 161)
        StatusImage.SizeMode = PictureBoxSizeMode.AutoSize
        StatusImage.TabIndex = 48
        StatusImage.TabStop = False
        ' 
        ' StatusLabel
        ' 
        StatusLabel.AutoSize = True
        StatusLabel.Font = New Font("Microsoft PhagsPa", 14.25F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        StatusLabel.ForeColor = Color.White
        StatusLabel.Location = New Point(50, 10)
        StatusLabel.Name = "Label19"
        StatusLabel.Size = New Size(118, 25)
        StatusLabel.TabIndex = 0
        StatusLabel.Text = "数据设置："
        StatusLabel.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' MainForm2
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(46), CByte(51), CByte(73))
        ClientSize = New Size(1200, 600)
        Controls.Add(StatusPanel)
        Controls.Add(ToolPanel)
        Controls.Add(InfoLabelA)
        Controls.Add(ClearLogButton)
        Controls.Add(InfoLabelC)
        Controls.Add(InfoLabelB)
        Controls.Add(LogList)
        Controls.Add(FooterCaption)
        Controls.Add(FooterIconF)
        Controls.Add(FooterPanel)
        Controls.Add(RerunChecksButton)
        Controls.Add(ListPanel)
        Controls.Add(HeaderPanel)
        Controls.Add(SidePanel)
        Controls.Add(ContentPanel)
        FormBorderStyle = FormBorderStyle.None
        Name = "MainForm2"
        Text = "My PC Top V3.1.2"
        HeaderPanel.ResumeLayout(False)
        HeaderPanel.PerformLayout()
        CType(ChoiceIconE, ComponentModel.ISupportInitialize).EndInit()
        CType(ChoiceIconD, ComponentModel.ISupportInitialize).EndInit()
        CType(ChoiceIconC, ComponentModel.ISupportInitialize).EndInit()
        CType(ChoiceIconB, ComponentModel.ISupportInitialize).EndInit()
        CType(ChoiceIconA, ComponentModel.ISupportInitialize).EndInit()
        CType(HeaderIcon, ComponentModel.ISupportInitialize).EndInit()
        SidePanel.ResumeLayout(False)
        SidePanel.PerformLayout()
        CType(DetailIconF, ComponentModel.ISupportInitialize).EndInit()
        CType(DetailIconB, ComponentModel.ISupportInitialize).EndInit()
        CType(DetailIconD, ComponentModel.ISupportInitialize).EndInit()
        CType(SideIcon, ComponentModel.ISupportInitialize).EndInit()
        CType(DetailIconE, ComponentModel.ISupportInitialize).EndInit()
        CType(DetailIcon, ComponentModel.ISupportInitialize).EndInit()
        CType(DetailIconC, ComponentModel.ISupportInitialize).EndInit()
        ContentPanel.ResumeLayout(False)
        ContentPanel.PerformLayout()
        CType(ChoiceIconG, ComponentModel.ISupportInitialize).EndInit()
        CType(ChoiceIconF, ComponentModel.ISupportInitialize).EndInit()
        CType(ChoiceIconH, ComponentModel.ISupportInitialize).EndInit()
        CType(ChoiceIconI, ComponentModel.ISupportInitialize).EndInit()
        CType(ChoiceIconJ, ComponentModel.ISupportInitialize).EndInit()
        CType(ContentIcon, ComponentModel.ISupportInitialize).EndInit()
        ListPanel.ResumeLayout(False)
        ListPanel.PerformLayout()
        CType(StatusIconA, ComponentModel.ISupportInitialize).EndInit()
        CType(StatusIconB, ComponentModel.ISupportInitialize).EndInit()
        CType(StatusIconC, ComponentModel.ISupportInitialize).EndInit()
        CType(StatusIconD, ComponentModel.ISupportInitialize).EndInit()
        CType(StatusIconE, ComponentModel.ISupportInitialize).EndInit()
        CType(ListIcon, ComponentModel.ISupportInitialize).EndInit()
        FooterPanel.ResumeLayout(False)
        FooterPanel.PerformLayout()
        CType(FooterIconA, ComponentModel.ISupportInitialize).EndInit()
        CType(FooterIconB, ComponentModel.ISupportInitialize).EndInit()
        CType(FooterIconC, ComponentModel.ISupportInitialize).EndInit()
        CType(FooterIconD, ComponentModel.ISupportInitialize).EndInit()
        CType(FooterIconE, ComponentModel.ISupportInitialize).EndInit()
        CType(FooterIcon, ComponentModel.ISupportInitialize).EndInit()
        CType(FooterIconF, ComponentModel.ISupportInitialize).EndInit()
        ToolPanel.ResumeLayout(False)
        ToolPanel.PerformLayout()
        CType(ToolIcon, ComponentModel.ISupportInitialize).EndInit()
        StatusPanel.ResumeLayout(False)
        StatusPanel.PerformLayout()
        CType(StatusImage, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

    ''' <summary>
    ''' Each control's Name property differs from its field name (here "Panel1"), so lookups by
    ''' Name, such as Controls.Find, must use the designer string, not the field.
    ''' </summary>
    Friend WithEvents HeaderPanel As Panel
    Friend WithEvents ChoiceIconE As PictureBox
    Friend WithEvents ChoiceIconD As PictureBox
    Friend WithEvents ChoiceList As ListBox
    Friend WithEvents ChoiceIconC As PictureBox
    Friend WithEvents ChoiceIconB As PictureBox
    Friend WithEvents ChoiceIconA As PictureBox
    Friend WithEvents HeaderIcon As PictureBox
    Friend WithEvents HeaderSubtitle As Label
    Friend WithEvents HeaderStatus As Label
    Friend WithEvents NoteLabelC As Label
    Friend WithEvents NoteLabelA As Label
    Friend WithEvents NoteLabelB As Label
    ''' <summary>
    ''' InfoLabelD, E and F sit in ToolPanel with no text and AutoSize on, so they take up no space
    ''' until code sets Text.
    ''' </summary>
    Friend WithEvents InfoLabelD As Label
    Friend WithEvents InfoLabelE As Label
    Friend WithEvents InfoLabelF As Label
    Friend WithEvents RefreshButton As Button
    ''' <summary>
    ''' Starts hidden and is shown only if code sets Visible.
    ''' </summary>
    Friend WithEvents RerunChecksButton As Button
    Friend WithEvents HeaderTitle As Label
    Friend WithEvents SidePanel As Panel
    Friend WithEvents DetailIconF As PictureBox
    Friend WithEvents DetailIconB As PictureBox
    Friend WithEvents DetailIconD As PictureBox
    Friend WithEvents DeepAnalysisButton As Button
    Friend WithEvents CloseButton As Button
    Friend WithEvents SideIcon As PictureBox
    Friend WithEvents SideLabel As Label
    ''' <summary>
    ''' This field and the next two are children of StatusPanel, not SidePanel.
    ''' </summary>
    Friend WithEvents DetailIconE As PictureBox
    Friend WithEvents DetailIcon As PictureBox
    Friend WithEvents DetailIconC As PictureBox
    Friend WithEvents WebsiteButton As Button
    Friend WithEvents BenchmarkButton As Button
    Friend WithEvents ContentPanel As Panel
    Friend WithEvents ChoiceIconG As PictureBox
    ''' <summary>
    ''' Added to ContentPanel before ChoiceIconH and ChoiceIconI, which overlap it, so it draws
    ''' above them. Changing the Controls.Add order changes which icon shows.
    ''' </summary>
    Friend WithEvents ChoiceIconF As PictureBox
    Friend WithEvents ChoiceIconH As PictureBox
    Friend WithEvents ChoiceIconI As PictureBox
    Friend WithEvents FullCleanupButton As Button
    Friend WithEvents ChoiceIconJ As PictureBox
    Friend WithEvents ContentIcon As PictureBox
    Friend WithEvents ContentCaption As Label
    Friend WithEvents ListPanel As Panel
    Friend WithEvents StatusIconA As PictureBox
    Friend WithEvents StatusIconB As PictureBox
    Friend WithEvents StatusIconC As PictureBox
    Friend WithEvents StatusIconD As PictureBox
    Friend WithEvents StatusIconE As PictureBox
    Friend WithEvents ResetButton As Button
    Friend WithEvents ItemList As ListBox
    Friend WithEvents ListIcon As PictureBox
    Friend WithEvents ListTitle As Label
    Friend WithEvents ListSubtitle As Label
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents ToolLabelC As Label
    Friend WithEvents FooterIconA As PictureBox
    Friend WithEvents FooterIconB As PictureBox
    Friend WithEvents FooterIconC As PictureBox
    Friend WithEvents FooterIconD As PictureBox
    Friend WithEvents FooterIconE As PictureBox
    Friend WithEvents FooterIcon As PictureBox
    Friend WithEvents FooterLabel As Label
    Friend WithEvents FooterCaption As Label
    Friend WithEvents LogList As ListBox
    ''' <summary>
    ''' Registered in the _components container rather than in any Controls collection.
    ''' </summary>
    Friend WithEvents HintToolTip As ToolTip
    Friend WithEvents FooterIconF As PictureBox
    Friend WithEvents ClearLogButton As Button
    Friend WithEvents InfoLabelA As Label
    Friend WithEvents InfoLabelB As Label
    Friend WithEvents InfoLabelC As Label
    Friend WithEvents ToolPanel As Panel
    Friend WithEvents ToolIcon As PictureBox
    Friend WithEvents ToolLabelA As Label
    Friend WithEvents ToolLabelB As Label
    Friend WithEvents StatusPanel As Panel
    Friend WithEvents StatusImage As PictureBox
    Friend WithEvents StatusLabel As Label
End Class
