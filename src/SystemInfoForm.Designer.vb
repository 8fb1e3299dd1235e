<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemInfoForm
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
        Me.Tips = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelGroup = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.TopCardPanel = New System.Windows.Forms.Panel()
        Me.RunCheckButton = New System.Windows.Forms.Button()
        Me.TopCardIcon = New System.Windows.Forms.PictureBox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.HeaderLabel = New System.Windows.Forms.Label()
        Me.MemoryLabel = New System.Windows.Forms.Label()
        Me.DetailLabel = New System.Windows.Forms.Label()
        Me.CaptionLabelOne = New System.Windows.Forms.Label()
        Me.CaptionLabelTwo = New System.Windows.Forms.Label()
        Me.HardwarePanel = New System.Windows.Forms.Panel()
        Me.HardwareIconOne = New System.Windows.Forms.PictureBox()
        Me.HardwareIconTwo = New System.Windows.Forms.PictureBox()
        Me.HardwareIconThree = New System.Windows.Forms.PictureBox()
        Me.HardwareIconFour = New System.Windows.Forms.PictureBox()
        Me.HardwareIconFive = New System.Windows.Forms.PictureBox()
        Me.NetworkListBox = New System.Windows.Forms.ListBox()
        Me.NetworkIcon = New System.Windows.Forms.PictureBox()
        Me.HardwareTitleLabel = New System.Windows.Forms.Label()
        Me.HardwareCaptionLabel = New System.Windows.Forms.Label()
        Me.SystemPanel = New System.Windows.Forms.Panel()
        Me.OpenLinkButton = New System.Windows.Forms.Button()
        Me.PingOkIcon = New System.Windows.Forms.PictureBox()
        Me.WarningIcon = New System.Windows.Forms.PictureBox()
        Me.ErrorIcon = New System.Windows.Forms.PictureBox()
        Me.StatusIconOne = New System.Windows.Forms.PictureBox()
        Me.StatusIconTwo = New System.Windows.Forms.PictureBox()
        Me.StatusIconThree = New System.Windows.Forms.PictureBox()
        Me.SystemTitleLabel = New System.Windows.Forms.Label()
        Me.PingStatusLabel = New System.Windows.Forms.Label()
        Me.ProcessPanel = New System.Windows.Forms.Panel()
        Me.ProcessIcon = New System.Windows.Forms.PictureBox()
        Me.ProcessSubtitleLabel = New System.Windows.Forms.Label()
        Me.ProcessTitleLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.MemoryPanel = New System.Windows.Forms.Panel()
        Me.MemoryIcon = New System.Windows.Forms.PictureBox()
        Me.MemorySubtitleLabel = New System.Windows.Forms.Label()
        Me.DiagnosticsButton = New System.Windows.Forms.Button()
        Me.MemoryTitleLabel = New System.Windows.Forms.Label()
        Me.CpuPanel = New System.Windows.Forms.Panel()
        Me.OptimizeButton = New System.Windows.Forms.Button()
        Me.CpuIcon = New System.Windows.Forms.PictureBox()
        Me.CpuSubtitleLabel = New System.Windows.Forms.Label()
        Me.CpuTitleLabel = New System.Windows.Forms.Label()
        Me.LogListBox = New System.Windows.Forms.ListBox()
        Me.DiskPanel = New System.Windows.Forms.Panel()
        Me.DiskIcon = New System.Windows.Forms.PictureBox()
        Me.DiskStatusLabel = New System.Windows.Forms.Label()
        Me.HealthBestIcon = New System.Windows.Forms.PictureBox()
        Me.DiskSubtitleLabel = New System.Windows.Forms.Label()
        Me.HealthGoodIcon = New System.Windows.Forms.PictureBox()
        Me.DiskTitleLabel = New System.Windows.Forms.Label()
        Me.NetworkScanButton = New System.Windows.Forms.Button()
        Me.StatusIconFour = New System.Windows.Forms.PictureBox()
        Me.StatusIconSix = New System.Windows.Forms.PictureBox()
        Me.StatusIconFive = New System.Windows.Forms.PictureBox()
        Me.ProcessListButton = New System.Windows.Forms.Button()
        Me.ClearListButton = New System.Windows.Forms.Button()
        Me.FooterIcon = New System.Windows.Forms.PictureBox()
        CType(Me.LabelGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopCardPanel.SuspendLayout()
        CType(Me.TopCardIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HardwarePanel.SuspendLayout()
        CType(Me.HardwareIconOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HardwareIconTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HardwareIconThree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HardwareIconFour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HardwareIconFive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NetworkIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SystemPanel.SuspendLayout()
        CType(Me.PingOkIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WarningIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusIconOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusIconTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusIconThree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProcessPanel.SuspendLayout()
        CType(Me.ProcessIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MemoryPanel.SuspendLayout()
        CType(Me.MemoryIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CpuPanel.SuspendLayout()
        CType(Me.CpuIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DiskPanel.SuspendLayout()
        CType(Me.DiskIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HealthBestIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HealthGoodIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusIconFour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusIconSix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusIconFive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Enabled = True
        Me.RefreshTimer.Interval = 500
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusLabel.ForeColor = System.Drawing.Color.White
        Me.StatusLabel.Location = New System.Drawing.Point(86, 566)
        Me.StatusLabel.Name = StringResources.GetString(616396883)
        Me.StatusLabel.Size = New System.Drawing.Size(0, 17)
        Me.StatusLabel.TabIndex = 278
        '
        'TopCardPanel
        '
        Me.TopCardPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.TopCardPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TopCardPanel.Controls.Add(Me.RunCheckButton)
        Me.TopCardPanel.Controls.Add(Me.TopCardIcon)
        Me.TopCardPanel.Controls.Add(Me.TitleLabel)
        Me.TopCardPanel.Controls.Add(Me.HeaderLabel)
        Me.TopCardPanel.Location = New System.Drawing.Point(20, 236)
        Me.TopCardPanel.Name = StringResources.GetString(616396867)
        Me.TopCardPanel.Size = New System.Drawing.Size(360, 100)
        Me.TopCardPanel.TabIndex = 295
        '
        'RunCheckButton
        '
        Me.RunCheckButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RunCheckButton.FlatAppearance.BorderSize = 0
        Me.RunCheckButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RunCheckButton.Font = New System.Drawing.Font(StringResources.GetString(616397218), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RunCheckButton.ForeColor = System.Drawing.Color.White
        Me.RunCheckButton.Image = Resources2.GetBitmap129()
        Me.RunCheckButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RunCheckButton.Location = New System.Drawing.Point(55, 56)
        Me.RunCheckButton.Name = StringResources.GetString(616396915)
        Me.RunCheckButton.Size = New System.Drawing.Size(200, 40)
        Me.RunCheckButton.TabIndex = 319
        Me.RunCheckButton.Text = StringResources.GetString(616396826)
        Me.RunCheckButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RunCheckButton.UseVisualStyleBackColor = False
        '
        'TopCardIcon
        '
        Me.TopCardIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.TopCardIcon.Image = Resources2.GetBitmap094()
        Me.TopCardIcon.Location = New System.Drawing.Point(0, 0)
        Me.TopCardIcon.Name = StringResources.GetString(616396810)
        Me.TopCardIcon.Size = New System.Drawing.Size(48, 100)
        Me.TopCardIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.TopCardIcon.TabIndex = 58
        Me.TopCardIcon.TabStop = False
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TitleLabel.Font = New System.Drawing.Font(StringResources.GetString(616396860), 21.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.TitleLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TitleLabel.Location = New System.Drawing.Point(145, 56)
        Me.TitleLabel.Name = StringResources.GetString(616396839)
        Me.TitleLabel.Size = New System.Drawing.Size(0, 32)
        Me.TitleLabel.TabIndex = 14
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeaderLabel.ForeColor = System.Drawing.Color.White
        Me.HeaderLabel.Location = New System.Drawing.Point(50, 10)
        Me.HeaderLabel.Name = StringResources.GetString(616396992)
        Me.HeaderLabel.Size = New System.Drawing.Size(212, 25)
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = StringResources.GetString(616397053)
        '
        'MemoryLabel
        '
        Me.MemoryLabel.AutoSize = True
        Me.MemoryLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 11.0!)
        Me.MemoryLabel.ForeColor = System.Drawing.Color.White
        Me.MemoryLabel.Location = New System.Drawing.Point(50, 130)
        Me.MemoryLabel.Name = StringResources.GetString(616396953)
        Me.MemoryLabel.Size = New System.Drawing.Size(0, 20)
        Me.MemoryLabel.TabIndex = 59
        '
        'DetailLabel
        '
        Me.DetailLabel.AutoSize = True
        Me.DetailLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 11.0!)
        Me.DetailLabel.ForeColor = System.Drawing.Color.White
        Me.DetailLabel.Location = New System.Drawing.Point(50, 100)
        Me.DetailLabel.Name = StringResources.GetString(616396936)
        Me.DetailLabel.Size = New System.Drawing.Size(0, 20)
        Me.DetailLabel.TabIndex = 55
        '
        'CaptionLabelOne
        '
        Me.CaptionLabelOne.AutoSize = True
        Me.CaptionLabelOne.Font = New System.Drawing.Font(StringResources.GetString(616397218), 12.0!)
        Me.CaptionLabelOne.ForeColor = System.Drawing.Color.White
        Me.CaptionLabelOne.Location = New System.Drawing.Point(50, 50)
        Me.CaptionLabelOne.Name = StringResources.GetString(616396987)
        Me.CaptionLabelOne.Size = New System.Drawing.Size(112, 21)
        Me.CaptionLabelOne.TabIndex = 296
        Me.CaptionLabelOne.Text = StringResources.GetString(616396987)
        '
        'CaptionLabelTwo
        '
        Me.CaptionLabelTwo.AutoSize = True
        Me.CaptionLabelTwo.Font = New System.Drawing.Font(StringResources.GetString(616397218), 12.0!)
        Me.CaptionLabelTwo.ForeColor = System.Drawing.Color.White
        Me.CaptionLabelTwo.Location = New System.Drawing.Point(50, 50)
        Me.CaptionLabelTwo.Name = StringResources.GetString(616396975)
        Me.CaptionLabelTwo.Size = New System.Drawing.Size(61, 21)
        Me.CaptionLabelTwo.TabIndex = 331
        Me.CaptionLabelTwo.Text = StringResources.GetString(616397663)
        '
        'HardwarePanel
        '
        Me.HardwarePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.HardwarePanel.Controls.Add(Me.HardwareIconOne)
        Me.HardwarePanel.Controls.Add(Me.HardwareIconTwo)
        Me.HardwarePanel.Controls.Add(Me.HardwareIconThree)
        Me.HardwarePanel.Controls.Add(Me.HardwareIconFour)
        Me.HardwarePanel.Controls.Add(Me.HardwareIconFive)
        Me.HardwarePanel.Controls.Add(Me.NetworkListBox)
        Me.HardwarePanel.Controls.Add(Me.NetworkIcon)
        Me.HardwarePanel.Controls.Add(Me.HardwareTitleLabel)
        Me.HardwarePanel.Controls.Add(Me.HardwareCaptionLabel)
        Me.HardwarePanel.Location = New System.Drawing.Point(20, 30)
        Me.HardwarePanel.Name = StringResources.GetString(616397644)
        Me.HardwarePanel.Size = New System.Drawing.Size(360, 200)
        Me.HardwarePanel.TabIndex = 332
        '
        'HardwareIconOne
        '
        Me.HardwareIconOne.Image = Resources2.GetBitmap035()
        Me.HardwareIconOne.Location = New System.Drawing.Point(319, 12)
        Me.HardwareIconOne.Name = StringResources.GetString(616397680)
        Me.HardwareIconOne.Size = New System.Drawing.Size(32, 32)
        Me.HardwareIconOne.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.HardwareIconOne.TabIndex = 324
        Me.HardwareIconOne.TabStop = False
        '
        'HardwareIconTwo
        '
        Me.HardwareIconTwo.Image = Resources2.GetBitmap034()
        Me.HardwareIconTwo.Location = New System.Drawing.Point(281, 12)
        Me.HardwareIconTwo.Name = StringResources.GetString(616397593)
        Me.HardwareIconTwo.Size = New System.Drawing.Size(32, 32)
        Me.HardwareIconTwo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.HardwareIconTwo.TabIndex = 323
        Me.HardwareIconTwo.TabStop = False
        '
        'HardwareIconThree
        '
        Me.HardwareIconThree.Image = Resources2.GetBitmap038()
        Me.HardwareIconThree.Location = New System.Drawing.Point(167, 12)
        Me.HardwareIconThree.Name = StringResources.GetString(616397569)
        Me.HardwareIconThree.Size = New System.Drawing.Size(32, 32)
        Me.HardwareIconThree.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.HardwareIconThree.TabIndex = 322
        Me.HardwareIconThree.TabStop = False
        '
        'HardwareIconFour
        '
        Me.HardwareIconFour.Image = Resources2.GetBitmap037()
        Me.HardwareIconFour.Location = New System.Drawing.Point(243, 12)
        Me.HardwareIconFour.Name = StringResources.GetString(616397608)
        Me.HardwareIconFour.Size = New System.Drawing.Size(32, 32)
        Me.HardwareIconFour.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.HardwareIconFour.TabIndex = 321
        Me.HardwareIconFour.TabStop = False
        '
        'HardwareIconFive
        '
        Me.HardwareIconFive.Image = Resources2.GetBitmap036()
        Me.HardwareIconFive.Location = New System.Drawing.Point(205, 12)
        Me.HardwareIconFive.Name = StringResources.GetString(616397778)
        Me.HardwareIconFive.Size = New System.Drawing.Size(32, 32)
        Me.HardwareIconFive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.HardwareIconFive.TabIndex = 320
        Me.HardwareIconFive.TabStop = False
        '
        'NetworkListBox
        '
        Me.NetworkListBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.NetworkListBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NetworkListBox.Font = New System.Drawing.Font(StringResources.GetString(616397218), 12.0!)
        Me.NetworkListBox.ForeColor = System.Drawing.Color.White
        Me.NetworkListBox.FormattingEnabled = True
        Me.NetworkListBox.ItemHeight = 21
        Me.NetworkListBox.Location = New System.Drawing.Point(50, 50)
        Me.NetworkListBox.Name = StringResources.GetString(616397818)
        Me.NetworkListBox.Size = New System.Drawing.Size(272, 105)
        Me.NetworkListBox.TabIndex = 59
        '
        'NetworkIcon
        '
        Me.NetworkIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.NetworkIcon.Image = Resources2.GetBitmap110()
        Me.NetworkIcon.Location = New System.Drawing.Point(0, 0)
        Me.NetworkIcon.Name = StringResources.GetString(616397807)
        Me.NetworkIcon.Size = New System.Drawing.Size(48, 200)
        Me.NetworkIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.NetworkIcon.TabIndex = 58
        Me.NetworkIcon.TabStop = False
        '
        'HardwareTitleLabel
        '
        Me.HardwareTitleLabel.AutoSize = True
        Me.HardwareTitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.HardwareTitleLabel.Font = New System.Drawing.Font(StringResources.GetString(616396860), 21.0!, System.Drawing.FontStyle.Bold)
        Me.HardwareTitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.HardwareTitleLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.HardwareTitleLabel.Location = New System.Drawing.Point(145, 56)
        Me.HardwareTitleLabel.Name = StringResources.GetString(616397713)
        Me.HardwareTitleLabel.Size = New System.Drawing.Size(0, 32)
        Me.HardwareTitleLabel.TabIndex = 14
        '
        'HardwareCaptionLabel
        '
        Me.HardwareCaptionLabel.AutoSize = True
        Me.HardwareCaptionLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HardwareCaptionLabel.ForeColor = System.Drawing.Color.White
        Me.HardwareCaptionLabel.Location = New System.Drawing.Point(50, 10)
        Me.HardwareCaptionLabel.Name = StringResources.GetString(616397710)
        Me.HardwareCaptionLabel.Size = New System.Drawing.Size(90, 25)
        Me.HardwareCaptionLabel.TabIndex = 0
        Me.HardwareCaptionLabel.Text = StringResources.GetString(616397755)
        '
        'SystemPanel
        '
        Me.SystemPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.SystemPanel.Controls.Add(Me.OpenLinkButton)
        Me.SystemPanel.Controls.Add(Me.PingOkIcon)
        Me.SystemPanel.Controls.Add(Me.WarningIcon)
        Me.SystemPanel.Controls.Add(Me.ErrorIcon)
        Me.SystemPanel.Controls.Add(Me.StatusIconOne)
        Me.SystemPanel.Controls.Add(Me.StatusIconTwo)
        Me.SystemPanel.Controls.Add(Me.StatusIconThree)
        Me.SystemPanel.Controls.Add(Me.SystemTitleLabel)
        Me.SystemPanel.Location = New System.Drawing.Point(742, 236)
        Me.SystemPanel.Name = StringResources.GetString(616397737)
        Me.SystemPanel.Size = New System.Drawing.Size(440, 100)
        Me.SystemPanel.TabIndex = 333
        '
        'OpenLinkButton
        '
        Me.OpenLinkButton.BackColor = System.Drawing.Color.Gray
        Me.OpenLinkButton.FlatAppearance.BorderSize = 0
        Me.OpenLinkButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OpenLinkButton.Font = New System.Drawing.Font(StringResources.GetString(616397218), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenLinkButton.ForeColor = System.Drawing.Color.White
        Me.OpenLinkButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpenLinkButton.Location = New System.Drawing.Point(50, 50)
        Me.OpenLinkButton.Name = StringResources.GetString(616397394)
        Me.OpenLinkButton.Size = New System.Drawing.Size(200, 40)
        Me.OpenLinkButton.TabIndex = 330
        Me.OpenLinkButton.Text = StringResources.GetString(616397432)
        Me.OpenLinkButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OpenLinkButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OpenLinkButton.UseVisualStyleBackColor = False
        '
        'PingOkIcon
        '
        Me.PingOkIcon.Image = Resources2.GetBitmap035()
        Me.PingOkIcon.Location = New System.Drawing.Point(349, 10)
        Me.PingOkIcon.Name = StringResources.GetString(616397420)
        Me.PingOkIcon.Size = New System.Drawing.Size(32, 32)
        Me.PingOkIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PingOkIcon.TabIndex = 328
        Me.PingOkIcon.TabStop = False
        '
        'WarningIcon
        '
        Me.WarningIcon.Image = Resources2.GetBitmap034()
        Me.WarningIcon.Location = New System.Drawing.Point(311, 10)
        Me.WarningIcon.Name = StringResources.GetString(616397335)
        Me.WarningIcon.Size = New System.Drawing.Size(32, 32)
        Me.WarningIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.WarningIcon.TabIndex = 327
        Me.WarningIcon.TabStop = False
        '
        'ErrorIcon
        '
        Me.ErrorIcon.Image = Resources2.GetBitmap038()
        Me.ErrorIcon.Location = New System.Drawing.Point(197, 10)
        Me.ErrorIcon.Name = StringResources.GetString(616397361)
        Me.ErrorIcon.Size = New System.Drawing.Size(32, 32)
        Me.ErrorIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ErrorIcon.TabIndex = 324
        Me.ErrorIcon.TabStop = False
        '
        'StatusIconOne
        '
        Me.StatusIconOne.Image = Resources2.GetBitmap037()
        Me.StatusIconOne.Location = New System.Drawing.Point(273, 10)
        Me.StatusIconOne.Name = StringResources.GetString(616397530)
        Me.StatusIconOne.Size = New System.Drawing.Size(32, 32)
        Me.StatusIconOne.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.StatusIconOne.TabIndex = 326
        Me.StatusIconOne.TabStop = False
        '
        'StatusIconTwo
        '
        Me.StatusIconTwo.Image = Resources2.GetBitmap036()
        Me.StatusIconTwo.Location = New System.Drawing.Point(235, 10)
        Me.StatusIconTwo.Name = StringResources.GetString(616397510)
        Me.StatusIconTwo.Size = New System.Drawing.Size(32, 32)
        Me.StatusIconTwo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.StatusIconTwo.TabIndex = 325
        Me.StatusIconTwo.TabStop = False
        '
        'StatusIconThree
        '
        Me.StatusIconThree.Dock = System.Windows.Forms.DockStyle.Left
        Me.StatusIconThree.Image = Resources2.GetBitmap127()
        Me.StatusIconThree.Location = New System.Drawing.Point(0, 0)
        Me.StatusIconThree.Name = StringResources.GetString(616397536)
        Me.StatusIconThree.Size = New System.Drawing.Size(48, 100)
        Me.StatusIconThree.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.StatusIconThree.TabIndex = 48
        Me.StatusIconThree.TabStop = False
        '
        'SystemTitleLabel
        '
        Me.SystemTitleLabel.AutoSize = True
        Me.SystemTitleLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SystemTitleLabel.ForeColor = System.Drawing.Color.White
        Me.SystemTitleLabel.Location = New System.Drawing.Point(50, 10)
        Me.SystemTitleLabel.Name = StringResources.GetString(616397458)
        Me.SystemTitleLabel.Size = New System.Drawing.Size(143, 25)
        Me.SystemTitleLabel.TabIndex = 0
        Me.SystemTitleLabel.Text = StringResources.GetString(616397498)
        '
        'PingStatusLabel
        '
        Me.PingStatusLabel.AutoSize = True
        Me.PingStatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.PingStatusLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 12.0!)
        Me.PingStatusLabel.ForeColor = System.Drawing.Color.White
        Me.PingStatusLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PingStatusLabel.Location = New System.Drawing.Point(50, 100)
        Me.PingStatusLabel.Name = StringResources.GetString(616397472)
        Me.PingStatusLabel.Size = New System.Drawing.Size(0, 21)
        Me.PingStatusLabel.TabIndex = 330
        '
        'ProcessPanel
        '
        Me.ProcessPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.ProcessPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ProcessPanel.Controls.Add(Me.MemoryLabel)
        Me.ProcessPanel.Controls.Add(Me.ProcessIcon)
        Me.ProcessPanel.Controls.Add(Me.ProcessSubtitleLabel)
        Me.ProcessPanel.Controls.Add(Me.DetailLabel)
        Me.ProcessPanel.Controls.Add(Me.ProcessTitleLabel)
        Me.ProcessPanel.Controls.Add(Me.CaptionLabelOne)
        Me.ProcessPanel.Location = New System.Drawing.Point(742, 30)
        Me.ProcessPanel.Name = StringResources.GetString(616396126)
        Me.ProcessPanel.Size = New System.Drawing.Size(440, 200)
        Me.ProcessPanel.TabIndex = 296
        '
        'ProcessIcon
        '
        Me.ProcessIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.ProcessIcon.Image = Resources2.GetBitmap083()
        Me.ProcessIcon.Location = New System.Drawing.Point(0, 0)
        Me.ProcessIcon.Name = StringResources.GetString(616396107)
        Me.ProcessIcon.Size = New System.Drawing.Size(48, 200)
        Me.ProcessIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ProcessIcon.TabIndex = 58
        Me.ProcessIcon.TabStop = False
        '
        'ProcessSubtitleLabel
        '
        Me.ProcessSubtitleLabel.AutoSize = True
        Me.ProcessSubtitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ProcessSubtitleLabel.Font = New System.Drawing.Font(StringResources.GetString(616396860), 21.0!, System.Drawing.FontStyle.Bold)
        Me.ProcessSubtitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.ProcessSubtitleLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProcessSubtitleLabel.Location = New System.Drawing.Point(145, 56)
        Me.ProcessSubtitleLabel.Name = StringResources.GetString(616396157)
        Me.ProcessSubtitleLabel.Size = New System.Drawing.Size(0, 32)
        Me.ProcessSubtitleLabel.TabIndex = 14
        '
        'ProcessTitleLabel
        '
        Me.ProcessTitleLabel.AutoSize = True
        Me.ProcessTitleLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProcessTitleLabel.ForeColor = System.Drawing.Color.White
        Me.ProcessTitleLabel.Location = New System.Drawing.Point(50, 10)
        Me.ProcessTitleLabel.Name = StringResources.GetString(616396139)
        Me.ProcessTitleLabel.Size = New System.Drawing.Size(148, 25)
        Me.ProcessTitleLabel.TabIndex = 0
        Me.ProcessTitleLabel.Text = StringResources.GetString(616396057)
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 14.0!, System.Drawing.FontStyle.Bold)
        Me.FooterLabel.ForeColor = System.Drawing.Color.White
        Me.FooterLabel.Location = New System.Drawing.Point(440, 334)
        Me.FooterLabel.Name = StringResources.GetString(616396046)
        Me.FooterLabel.Size = New System.Drawing.Size(177, 25)
        Me.FooterLabel.TabIndex = 343
        Me.FooterLabel.Text = StringResources.GetString(616396092)
        '
        'MemoryPanel
        '
        Me.MemoryPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.MemoryPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MemoryPanel.Controls.Add(Me.MemoryIcon)
        Me.MemoryPanel.Controls.Add(Me.MemorySubtitleLabel)
        Me.MemoryPanel.Controls.Add(Me.PingStatusLabel)
        Me.MemoryPanel.Controls.Add(Me.DiagnosticsButton)
        Me.MemoryPanel.Controls.Add(Me.MemoryTitleLabel)
        Me.MemoryPanel.Location = New System.Drawing.Point(20, 342)
        Me.MemoryPanel.Name = StringResources.GetString(616396069)
        Me.MemoryPanel.Size = New System.Drawing.Size(360, 158)
        Me.MemoryPanel.TabIndex = 319
        '
        'MemoryIcon
        '
        Me.MemoryIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.MemoryIcon.Image = Resources2.GetBitmap132()
        Me.MemoryIcon.Location = New System.Drawing.Point(0, 0)
        Me.MemoryIcon.Name = StringResources.GetString(616396242)
        Me.MemoryIcon.Size = New System.Drawing.Size(48, 158)
        Me.MemoryIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.MemoryIcon.TabIndex = 58
        Me.MemoryIcon.TabStop = False
        '
        'MemorySubtitleLabel
        '
        Me.MemorySubtitleLabel.AutoSize = True
        Me.MemorySubtitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.MemorySubtitleLabel.Font = New System.Drawing.Font(StringResources.GetString(616396860), 21.0!, System.Drawing.FontStyle.Bold)
        Me.MemorySubtitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.MemorySubtitleLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MemorySubtitleLabel.Location = New System.Drawing.Point(145, 56)
        Me.MemorySubtitleLabel.Name = StringResources.GetString(616396228)
        Me.MemorySubtitleLabel.Size = New System.Drawing.Size(0, 32)
        Me.MemorySubtitleLabel.TabIndex = 14
        '
        'DiagnosticsButton
        '
        Me.DiagnosticsButton.BackColor = System.Drawing.Color.Gray
        Me.DiagnosticsButton.FlatAppearance.BorderSize = 0
        Me.DiagnosticsButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DiagnosticsButton.Font = New System.Drawing.Font(StringResources.GetString(616397218), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiagnosticsButton.ForeColor = System.Drawing.Color.White
        Me.DiagnosticsButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DiagnosticsButton.Location = New System.Drawing.Point(54, 48)
        Me.DiagnosticsButton.Name = StringResources.GetString(616396273)
        Me.DiagnosticsButton.Size = New System.Drawing.Size(150, 40)
        Me.DiagnosticsButton.TabIndex = 317
        Me.DiagnosticsButton.Text = StringResources.GetString(616396260)
        Me.DiagnosticsButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.DiagnosticsButton.UseVisualStyleBackColor = False
        '
        'MemoryTitleLabel
        '
        Me.MemoryTitleLabel.AutoSize = True
        Me.MemoryTitleLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemoryTitleLabel.ForeColor = System.Drawing.Color.White
        Me.MemoryTitleLabel.Location = New System.Drawing.Point(50, 10)
        Me.MemoryTitleLabel.Name = StringResources.GetString(616396181)
        Me.MemoryTitleLabel.Size = New System.Drawing.Size(160, 25)
        Me.MemoryTitleLabel.TabIndex = 0
        Me.MemoryTitleLabel.Text = StringResources.GetString(616396162)
        '
        'CpuPanel
        '
        Me.CpuPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.CpuPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CpuPanel.Controls.Add(Me.OptimizeButton)
        Me.CpuPanel.Controls.Add(Me.CpuIcon)
        Me.CpuPanel.Controls.Add(Me.CpuSubtitleLabel)
        Me.CpuPanel.Controls.Add(Me.CpuTitleLabel)
        Me.CpuPanel.Controls.Add(Me.CaptionLabelTwo)
        Me.CpuPanel.Location = New System.Drawing.Point(386, 30)
        Me.CpuPanel.Name = StringResources.GetString(616396201)
        Me.CpuPanel.Size = New System.Drawing.Size(350, 136)
        Me.CpuPanel.TabIndex = 297
        '
        'OptimizeButton
        '
        Me.OptimizeButton.BackColor = System.Drawing.Color.Gray
        Me.OptimizeButton.FlatAppearance.BorderSize = 0
        Me.OptimizeButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptimizeButton.Font = New System.Drawing.Font(StringResources.GetString(616397218), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptimizeButton.ForeColor = System.Drawing.Color.White
        Me.OptimizeButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OptimizeButton.Location = New System.Drawing.Point(59, 85)
        Me.OptimizeButton.Name = StringResources.GetString(616396198)
        Me.OptimizeButton.Size = New System.Drawing.Size(150, 40)
        Me.OptimizeButton.TabIndex = 346
        Me.OptimizeButton.Text = StringResources.GetString(616395851)
        Me.OptimizeButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OptimizeButton.UseVisualStyleBackColor = False
        '
        'CpuIcon
        '
        Me.CpuIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.CpuIcon.Image = Resources2.GetBitmap058()
        Me.CpuIcon.Location = New System.Drawing.Point(0, 0)
        Me.CpuIcon.Name = StringResources.GetString(616395901)
        Me.CpuIcon.Size = New System.Drawing.Size(48, 136)
        Me.CpuIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.CpuIcon.TabIndex = 58
        Me.CpuIcon.TabStop = False
        '
        'CpuSubtitleLabel
        '
        Me.CpuSubtitleLabel.AutoSize = True
        Me.CpuSubtitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CpuSubtitleLabel.Font = New System.Drawing.Font(StringResources.GetString(616396860), 21.0!, System.Drawing.FontStyle.Bold)
        Me.CpuSubtitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.CpuSubtitleLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CpuSubtitleLabel.Location = New System.Drawing.Point(145, 56)
        Me.CpuSubtitleLabel.Name = StringResources.GetString(616395887)
        Me.CpuSubtitleLabel.Size = New System.Drawing.Size(0, 32)
        Me.CpuSubtitleLabel.TabIndex = 14
        '
        'CpuTitleLabel
        '
        Me.CpuTitleLabel.AutoSize = True
        Me.CpuTitleLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CpuTitleLabel.ForeColor = System.Drawing.Color.White
        Me.CpuTitleLabel.Location = New System.Drawing.Point(50, 10)
        Me.CpuTitleLabel.Name = StringResources.GetString(616395804)
        Me.CpuTitleLabel.Size = New System.Drawing.Size(148, 25)
        Me.CpuTitleLabel.TabIndex = 0
        Me.CpuTitleLabel.Text = StringResources.GetString(616396057)
        '
        'LogListBox
        '
        Me.LogListBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.LogListBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LogListBox.Font = New System.Drawing.Font(StringResources.GetString(616397218), 12.0!)
        Me.LogListBox.ForeColor = System.Drawing.Color.White
        Me.LogListBox.FormattingEnabled = True
        Me.LogListBox.ItemHeight = 21
        Me.LogListBox.Location = New System.Drawing.Point(440, 374)
        Me.LogListBox.Name = StringResources.GetString(616395785)
        Me.LogListBox.Size = New System.Drawing.Size(702, 126)
        Me.LogListBox.TabIndex = 345
        '
        'DiskPanel
        '
        Me.DiskPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.DiskPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DiskPanel.Controls.Add(Me.DiskIcon)
        Me.DiskPanel.Controls.Add(Me.DiskStatusLabel)
        Me.DiskPanel.Controls.Add(Me.HealthBestIcon)
        Me.DiskPanel.Controls.Add(Me.DiskSubtitleLabel)
        Me.DiskPanel.Controls.Add(Me.HealthGoodIcon)
        Me.DiskPanel.Controls.Add(Me.DiskTitleLabel)
        Me.DiskPanel.Controls.Add(Me.NetworkScanButton)
        Me.DiskPanel.Controls.Add(Me.StatusIconFour)
        Me.DiskPanel.Controls.Add(Me.StatusIconSix)
        Me.DiskPanel.Controls.Add(Me.StatusIconFive)
        Me.DiskPanel.Location = New System.Drawing.Point(386, 172)
        Me.DiskPanel.Name = StringResources.GetString(616395835)
        Me.DiskPanel.Size = New System.Drawing.Size(350, 136)
        Me.DiskPanel.TabIndex = 332
        '
        'DiskIcon
        '
        Me.DiskIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.DiskIcon.Image = Resources2.GetBitmap060()
        Me.DiskIcon.Location = New System.Drawing.Point(0, 0)
        Me.DiskIcon.Name = StringResources.GetString(616395816)
        Me.DiskIcon.Size = New System.Drawing.Size(48, 136)
        Me.DiskIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.DiskIcon.TabIndex = 58
        Me.DiskIcon.TabStop = False
        '
        'DiskStatusLabel
        '
        Me.DiskStatusLabel.AutoSize = True
        Me.DiskStatusLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 12.0!)
        Me.DiskStatusLabel.ForeColor = System.Drawing.Color.White
        Me.DiskStatusLabel.Location = New System.Drawing.Point(50, 50)
        Me.DiskStatusLabel.Name = StringResources.GetString(616395994)
        Me.DiskStatusLabel.Size = New System.Drawing.Size(61, 21)
        Me.DiskStatusLabel.TabIndex = 331
        Me.DiskStatusLabel.Text = StringResources.GetString(616397663)
        '
        'HealthBestIcon
        '
        Me.HealthBestIcon.Image = Resources2.GetBitmap035()
        Me.HealthBestIcon.Location = New System.Drawing.Point(313, 10)
        Me.HealthBestIcon.Name = StringResources.GetString(616395979)
        Me.HealthBestIcon.Size = New System.Drawing.Size(32, 32)
        Me.HealthBestIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.HealthBestIcon.TabIndex = 352
        Me.HealthBestIcon.TabStop = False
        '
        'DiskSubtitleLabel
        '
        Me.DiskSubtitleLabel.AutoSize = True
        Me.DiskSubtitleLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.DiskSubtitleLabel.Font = New System.Drawing.Font(StringResources.GetString(616396860), 21.0!, System.Drawing.FontStyle.Bold)
        Me.DiskSubtitleLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.DiskSubtitleLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DiskSubtitleLabel.Location = New System.Drawing.Point(145, 56)
        Me.DiskSubtitleLabel.Name = StringResources.GetString(616396021)
        Me.DiskSubtitleLabel.Size = New System.Drawing.Size(0, 32)
        Me.DiskSubtitleLabel.TabIndex = 14
        '
        'HealthGoodIcon
        '
        Me.HealthGoodIcon.Image = Resources2.GetBitmap034()
        Me.HealthGoodIcon.Location = New System.Drawing.Point(275, 10)
        Me.HealthGoodIcon.Name = StringResources.GetString(616396002)
        Me.HealthGoodIcon.Size = New System.Drawing.Size(32, 32)
        Me.HealthGoodIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.HealthGoodIcon.TabIndex = 351
        Me.HealthGoodIcon.TabStop = False
        '
        'DiskTitleLabel
        '
        Me.DiskTitleLabel.AutoSize = True
        Me.DiskTitleLabel.Font = New System.Drawing.Font(StringResources.GetString(616397218), 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiskTitleLabel.ForeColor = System.Drawing.Color.White
        Me.DiskTitleLabel.Location = New System.Drawing.Point(50, 10)
        Me.DiskTitleLabel.Name = StringResources.GetString(616395915)
        Me.DiskTitleLabel.Size = New System.Drawing.Size(93, 25)
        Me.DiskTitleLabel.TabIndex = 0
        Me.DiskTitleLabel.Text = StringResources.GetString(616395960)
        '
        'NetworkScanButton
        '
        Me.NetworkScanButton.BackColor = System.Drawing.Color.Gray
        Me.NetworkScanButton.FlatAppearance.BorderSize = 0
        Me.NetworkScanButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NetworkScanButton.Font = New System.Drawing.Font(StringResources.GetString(616397218), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NetworkScanButton.ForeColor = System.Drawing.Color.White
        Me.NetworkScanButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NetworkScanButton.Location = New System.Drawing.Point(50, 80)
        Me.NetworkScanButton.Name = StringResources.GetString(616395959)
        Me.NetworkScanButton.Size = New System.Drawing.Size(150, 40)
        Me.NetworkScanButton.TabIndex = 347
        Me.NetworkScanButton.Text = StringResources.GetString(616395960)
        Me.NetworkScanButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.NetworkScanButton.UseVisualStyleBackColor = False
        '
        'StatusIconFour
        '
        Me.StatusIconFour.Image = Resources2.GetBitmap038()
        Me.StatusIconFour.Location = New System.Drawing.Point(161, 10)
        Me.StatusIconFour.Name = StringResources.GetString(616396636)
        Me.StatusIconFour.Size = New System.Drawing.Size(32, 32)
        Me.StatusIconFour.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.StatusIconFour.TabIndex = 348
        Me.StatusIconFour.TabStop = False
        '
        'StatusIconSix
        '
        Me.StatusIconSix.Image = Resources2.GetBitmap036()
        Me.StatusIconSix.Location = New System.Drawing.Point(199, 10)
        Me.StatusIconSix.Name = StringResources.GetString(616396612)
        Me.StatusIconSix.Size = New System.Drawing.Size(32, 32)
        Me.StatusIconSix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.StatusIconSix.TabIndex = 349
        Me.StatusIconSix.TabStop = False
        '
        'StatusIconFive
        '
        Me.StatusIconFive.Image = Resources2.GetBitmap037()
        Me.StatusIconFive.Location = New System.Drawing.Point(237, 10)
        Me.StatusIconFive.Name = StringResources.GetString(616396653)
        Me.StatusIconFive.Size = New System.Drawing.Size(32, 32)
        Me.StatusIconFive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.StatusIconFive.TabIndex = 350
        Me.StatusIconFive.TabStop = False
        '
        'ProcessListButton
        '
        Me.ProcessListButton.BackColor = System.Drawing.Color.Gray
        Me.ProcessListButton.FlatAppearance.BorderSize = 0
        Me.ProcessListButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ProcessListButton.Font = New System.Drawing.Font(StringResources.GetString(616397218), 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProcessListButton.ForeColor = System.Drawing.Color.White
        Me.ProcessListButton.Image = Resources2.GetBitmap093()
        Me.ProcessListButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ProcessListButton.Location = New System.Drawing.Point(10, 548)
        Me.ProcessListButton.Name = StringResources.GetString(616396552)
        Me.ProcessListButton.Size = New System.Drawing.Size(150, 40)
        Me.ProcessListButton.TabIndex = 318
        Me.ProcessListButton.Text = StringResources.GetString(616396826)
        Me.ProcessListButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ProcessListButton.UseVisualStyleBackColor = False
        Me.ProcessListButton.Visible = False
        '
        'ClearListButton
        '
        Me.ClearListButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.ClearListButton.FlatAppearance.BorderSize = 0
        Me.ClearListButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearListButton.Font = New System.Drawing.Font(StringResources.GetString(616397218), 11.25!)
        Me.ClearListButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClearListButton.Image = Resources2.GetBitmap033()
        Me.ClearListButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ClearListButton.Location = New System.Drawing.Point(623, 328)
        Me.ClearListButton.Name = StringResources.GetString(616396592)
        Me.ClearListButton.Size = New System.Drawing.Size(50, 40)
        Me.ClearListButton.TabIndex = 344
        Me.ClearListButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ClearListButton.UseVisualStyleBackColor = False
        '
        'FooterIcon
        '
        Me.FooterIcon.Image = Resources2.GetBitmap084()
        Me.FooterIcon.Location = New System.Drawing.Point(386, 314)
        Me.FooterIcon.Name = StringResources.GetString(616396579)
        Me.FooterIcon.Size = New System.Drawing.Size(48, 48)
        Me.FooterIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.FooterIcon.TabIndex = 342
        Me.FooterIcon.TabStop = False
        '
        'SystemInfoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1200, 600)
        Me.Controls.Add(Me.DiskPanel)
        Me.Controls.Add(Me.LogListBox)
        Me.Controls.Add(Me.CpuPanel)
        Me.Controls.Add(Me.MemoryPanel)
        Me.Controls.Add(Me.ProcessListButton)
        Me.Controls.Add(Me.ClearListButton)
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.FooterIcon)
        Me.Controls.Add(Me.ProcessPanel)
        Me.Controls.Add(Me.SystemPanel)
        Me.Controls.Add(Me.HardwarePanel)
        Me.Controls.Add(Me.TopCardPanel)
        Me.Controls.Add(Me.StatusLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimizeBox = False
        Me.Name = StringResources.GetString(616396757)
        Me.Text = StringResources.GetString(616396743)
        CType(Me.LabelGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopCardPanel.ResumeLayout(False)
        Me.TopCardPanel.PerformLayout()
        CType(Me.TopCardIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HardwarePanel.ResumeLayout(False)
        Me.HardwarePanel.PerformLayout()
        CType(Me.HardwareIconOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HardwareIconTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HardwareIconThree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HardwareIconFour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HardwareIconFive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NetworkIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SystemPanel.ResumeLayout(False)
        Me.SystemPanel.PerformLayout()
        CType(Me.PingOkIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WarningIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusIconOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusIconTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusIconThree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProcessPanel.ResumeLayout(False)
        Me.ProcessPanel.PerformLayout()
        CType(Me.ProcessIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MemoryPanel.ResumeLayout(False)
        Me.MemoryPanel.PerformLayout()
        CType(Me.MemoryIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CpuPanel.ResumeLayout(False)
        Me.CpuPanel.PerformLayout()
        CType(Me.CpuIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DiskPanel.ResumeLayout(False)
        Me.DiskPanel.PerformLayout()
        CType(Me.DiskIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HealthBestIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HealthGoodIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusIconFour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusIconSix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusIconFive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents Tips As System.Windows.Forms.ToolTip
    Public WithEvents LabelGroup As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents TopCardPanel As System.Windows.Forms.Panel
    Friend WithEvents MemoryLabel As System.Windows.Forms.Label
    Friend WithEvents TopCardIcon As System.Windows.Forms.PictureBox
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionLabelOne As System.Windows.Forms.Label
    Friend WithEvents CaptionLabelTwo As System.Windows.Forms.Label
    Friend WithEvents HardwarePanel As System.Windows.Forms.Panel
    Friend WithEvents HardwareIconOne As System.Windows.Forms.PictureBox
    Friend WithEvents HardwareIconTwo As System.Windows.Forms.PictureBox
    Friend WithEvents HardwareIconThree As System.Windows.Forms.PictureBox
    Friend WithEvents HardwareIconFour As System.Windows.Forms.PictureBox
    Friend WithEvents HardwareIconFive As System.Windows.Forms.PictureBox
    Friend WithEvents DiagnosticsButton As System.Windows.Forms.Button
    Friend WithEvents NetworkListBox As System.Windows.Forms.ListBox
    Friend WithEvents NetworkIcon As System.Windows.Forms.PictureBox
    Friend WithEvents HardwareTitleLabel As System.Windows.Forms.Label
    Friend WithEvents HardwareCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents SystemPanel As System.Windows.Forms.Panel
    Friend WithEvents PingStatusLabel As System.Windows.Forms.Label
    Friend WithEvents PingOkIcon As System.Windows.Forms.PictureBox
    Friend WithEvents WarningIcon As System.Windows.Forms.PictureBox
    Friend WithEvents ErrorIcon As System.Windows.Forms.PictureBox
    Friend WithEvents StatusIconOne As System.Windows.Forms.PictureBox
    Friend WithEvents StatusIconTwo As System.Windows.Forms.PictureBox
    Friend WithEvents StatusIconThree As System.Windows.Forms.PictureBox
    Friend WithEvents SystemTitleLabel As System.Windows.Forms.Label
    Friend WithEvents ProcessPanel As System.Windows.Forms.Panel
    Friend WithEvents ProcessIcon As System.Windows.Forms.PictureBox
    Friend WithEvents ProcessSubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents ProcessTitleLabel As System.Windows.Forms.Label
    Friend WithEvents ProcessListButton As System.Windows.Forms.Button
    Friend WithEvents ClearListButton As System.Windows.Forms.Button
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents FooterIcon As System.Windows.Forms.PictureBox
    Friend WithEvents MemoryPanel As System.Windows.Forms.Panel
    Friend WithEvents MemoryIcon As System.Windows.Forms.PictureBox
    Friend WithEvents MemorySubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents MemoryTitleLabel As System.Windows.Forms.Label
    Friend WithEvents RunCheckButton As System.Windows.Forms.Button
    Friend WithEvents CpuPanel As System.Windows.Forms.Panel
    Friend WithEvents CpuIcon As System.Windows.Forms.PictureBox
    Friend WithEvents CpuSubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents CpuTitleLabel As System.Windows.Forms.Label
    Friend WithEvents OpenLinkButton As System.Windows.Forms.Button
    Friend WithEvents LogListBox As System.Windows.Forms.ListBox
    Friend WithEvents NetworkScanButton As System.Windows.Forms.Button
    Friend WithEvents HealthBestIcon As System.Windows.Forms.PictureBox
    Friend WithEvents HealthGoodIcon As System.Windows.Forms.PictureBox
    Friend WithEvents StatusIconFour As System.Windows.Forms.PictureBox
    Friend WithEvents StatusIconFive As System.Windows.Forms.PictureBox
    Friend WithEvents StatusIconSix As System.Windows.Forms.PictureBox
    Friend WithEvents DiskPanel As System.Windows.Forms.Panel
    Friend WithEvents DiskIcon As System.Windows.Forms.PictureBox
    Friend WithEvents DiskSubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents DiskTitleLabel As System.Windows.Forms.Label
    Friend WithEvents DiskStatusLabel As System.Windows.Forms.Label
    Friend WithEvents OptimizeButton As System.Windows.Forms.Button
End Class
