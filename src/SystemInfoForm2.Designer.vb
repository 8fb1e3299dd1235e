<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SystemInfoForm2
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.HoverTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.BatteryPanel = New System.Windows.Forms.Panel()
        Me.BatteryFullIcon = New System.Windows.Forms.PictureBox()
        Me.BatteryExtraIcon = New System.Windows.Forms.PictureBox()
        Me.BatteryLowIcon = New System.Windows.Forms.PictureBox()
        Me.BatteryMidIcon = New System.Windows.Forms.PictureBox()
        Me.BatteryNoBatteryIcon = New System.Windows.Forms.PictureBox()
        Me.BatteryRefreshButton = New System.Windows.Forms.Button()
        Me.BatteryPercentLabel = New System.Windows.Forms.Label()
        Me.BatteryAccent = New System.Windows.Forms.PictureBox()
        Me.BatteryValueLabel = New System.Windows.Forms.Label()
        Me.BatteryTitleLabel = New System.Windows.Forms.Label()
        Me.StoragePanel = New System.Windows.Forms.Panel()
        Me.StorageButton = New System.Windows.Forms.Button()
        Me.StorageAccent = New System.Windows.Forms.PictureBox()
        Me.DriveList = New System.Windows.Forms.ListBox()
        Me.StorageValueLabel = New System.Windows.Forms.Label()
        Me.StorageTitleLabel = New System.Windows.Forms.Label()
        Me.FooterLabel = New System.Windows.Forms.Label()
        Me.PrinterPanel = New System.Windows.Forms.Panel()
        Me.PrinterIconA = New System.Windows.Forms.PictureBox()
        Me.PrinterIconB = New System.Windows.Forms.PictureBox()
        Me.PrinterIconC = New System.Windows.Forms.PictureBox()
        Me.PrinterIconD = New System.Windows.Forms.PictureBox()
        Me.PrinterIconE = New System.Windows.Forms.PictureBox()
        Me.PrinterRefreshButton = New System.Windows.Forms.Button()
        Me.SystemInfoButton = New System.Windows.Forms.Button()
        Me.PrinterList = New System.Windows.Forms.ListBox()
        Me.PrinterAccent = New System.Windows.Forms.PictureBox()
        Me.PrinterValueLabel = New System.Windows.Forms.Label()
        Me.PrinterTitleLabel = New System.Windows.Forms.Label()
        Me.AppList = New System.Windows.Forms.ListBox()
        Me.LogList = New System.Windows.Forms.ListBox()
        Me.SystemPanel = New System.Windows.Forms.Panel()
        Me.SystemPresentIcon = New System.Windows.Forms.PictureBox()
        Me.SystemIconB = New System.Windows.Forms.PictureBox()
        Me.SystemMissingIcon = New System.Windows.Forms.PictureBox()
        Me.SystemIconC = New System.Windows.Forms.PictureBox()
        Me.SystemIconD = New System.Windows.Forms.PictureBox()
        Me.SystemStatusLabel = New System.Windows.Forms.Label()
        Me.SystemAccent = New System.Windows.Forms.PictureBox()
        Me.SystemValueLabel = New System.Windows.Forms.Label()
        Me.SystemTitleLabel = New System.Windows.Forms.Label()
        Me.SoftwarePanel = New System.Windows.Forms.Panel()
        Me.SoftwareAccent = New System.Windows.Forms.PictureBox()
        Me.SoftwareValueLabel = New System.Windows.Forms.Label()
        Me.AppsRefreshButton = New System.Windows.Forms.Button()
        Me.SoftwareTitleLabel = New System.Windows.Forms.Label()
        Me.ClearLogButton = New System.Windows.Forms.Button()
        Me.FooterIcon = New System.Windows.Forms.PictureBox()
        Me.BatteryPanel.SuspendLayout()
        CType(Me.BatteryFullIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BatteryExtraIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BatteryLowIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BatteryMidIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BatteryNoBatteryIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BatteryAccent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StoragePanel.SuspendLayout()
        CType(Me.StorageAccent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PrinterPanel.SuspendLayout()
        CType(Me.PrinterIconA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrinterIconB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrinterIconC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrinterIconD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrinterIconE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrinterAccent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SystemPanel.SuspendLayout()
        CType(Me.SystemPresentIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemIconB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemMissingIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemIconC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemIconD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemAccent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SoftwarePanel.SuspendLayout()
        CType(Me.SoftwareAccent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BatteryPanel
        '
        Me.BatteryPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.BatteryPanel.Controls.Add(Me.BatteryFullIcon)
        Me.BatteryPanel.Controls.Add(Me.BatteryExtraIcon)
        Me.BatteryPanel.Controls.Add(Me.BatteryLowIcon)
        Me.BatteryPanel.Controls.Add(Me.BatteryMidIcon)
        Me.BatteryPanel.Controls.Add(Me.BatteryNoBatteryIcon)
        Me.BatteryPanel.Controls.Add(Me.BatteryRefreshButton)
        Me.BatteryPanel.Controls.Add(Me.BatteryPercentLabel)
        Me.BatteryPanel.Controls.Add(Me.BatteryAccent)
        Me.BatteryPanel.Controls.Add(Me.BatteryValueLabel)
        Me.BatteryPanel.Controls.Add(Me.BatteryTitleLabel)
        Me.BatteryPanel.Location = New System.Drawing.Point(20, 403)
        Me.BatteryPanel.Name = "BatteryPanel"
        Me.BatteryPanel.Size = New System.Drawing.Size(364, 143)
        Me.BatteryPanel.TabIndex = 305
        '
        'BatteryFullIcon
        '
        Me.BatteryFullIcon.Image = CType(Resources2.GetBitmap035(), System.Drawing.Image)
        Me.BatteryFullIcon.Location = New System.Drawing.Point(320, 10)
        Me.BatteryFullIcon.Name = "BatteryFullIcon"
        Me.BatteryFullIcon.Size = New System.Drawing.Size(32, 32)
        Me.BatteryFullIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BatteryFullIcon.TabIndex = 329
        Me.BatteryFullIcon.TabStop = False
        '
        'BatteryExtraIcon
        '
        Me.BatteryExtraIcon.Image = CType(Resources2.GetBitmap034(), System.Drawing.Image)
        Me.BatteryExtraIcon.Location = New System.Drawing.Point(282, 10)
        Me.BatteryExtraIcon.Name = "BatteryExtraIcon"
        Me.BatteryExtraIcon.Size = New System.Drawing.Size(32, 32)
        Me.BatteryExtraIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BatteryExtraIcon.TabIndex = 328
        Me.BatteryExtraIcon.TabStop = False
        '
        'BatteryLowIcon
        '
        Me.BatteryLowIcon.Image = CType(Resources2.GetBitmap038(), System.Drawing.Image)
        Me.BatteryLowIcon.Location = New System.Drawing.Point(168, 10)
        Me.BatteryLowIcon.Name = "BatteryLowIcon"
        Me.BatteryLowIcon.Size = New System.Drawing.Size(32, 32)
        Me.BatteryLowIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BatteryLowIcon.TabIndex = 327
        Me.BatteryLowIcon.TabStop = False
        '
        'BatteryMidIcon
        '
        Me.BatteryMidIcon.Image = CType(Resources2.GetBitmap037(), System.Drawing.Image)
        Me.BatteryMidIcon.Location = New System.Drawing.Point(244, 10)
        Me.BatteryMidIcon.Name = "BatteryMidIcon"
        Me.BatteryMidIcon.Size = New System.Drawing.Size(32, 32)
        Me.BatteryMidIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BatteryMidIcon.TabIndex = 326
        Me.BatteryMidIcon.TabStop = False
        '
        'BatteryNoBatteryIcon
        '
        Me.BatteryNoBatteryIcon.Image = CType(Resources2.GetBitmap036(), System.Drawing.Image)
        Me.BatteryNoBatteryIcon.Location = New System.Drawing.Point(206, 10)
        Me.BatteryNoBatteryIcon.Name = "BatteryNoBatteryIcon"
        Me.BatteryNoBatteryIcon.Size = New System.Drawing.Size(32, 32)
        Me.BatteryNoBatteryIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BatteryNoBatteryIcon.TabIndex = 325
        Me.BatteryNoBatteryIcon.TabStop = False
        '
        'BatteryRefreshButton
        '
        Me.BatteryRefreshButton.BackColor = System.Drawing.Color.Gray
        Me.BatteryRefreshButton.FlatAppearance.BorderSize = 0
        Me.BatteryRefreshButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BatteryRefreshButton.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatteryRefreshButton.ForeColor = System.Drawing.Color.White
        Me.BatteryRefreshButton.Image = CType(Resources2.GetBitmap031(), System.Drawing.Image)
        Me.BatteryRefreshButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BatteryRefreshButton.Location = New System.Drawing.Point(54, 83)
        Me.BatteryRefreshButton.Name = "BatteryRefreshButton"
        Me.BatteryRefreshButton.Size = New System.Drawing.Size(200, 40)
        Me.BatteryRefreshButton.TabIndex = 315
        Me.BatteryRefreshButton.Text = "Развернуть полную информацию о системе"
        Me.BatteryRefreshButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BatteryRefreshButton.UseVisualStyleBackColor = False
        '
        'BatteryPercentLabel
        '
        Me.BatteryPercentLabel.AutoSize = True
        Me.BatteryPercentLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 12.0!)
        Me.BatteryPercentLabel.ForeColor = System.Drawing.Color.White
        Me.BatteryPercentLabel.Location = New System.Drawing.Point(50, 50)
        Me.BatteryPercentLabel.Name = "BatteryPercentLabel"
        Me.BatteryPercentLabel.Size = New System.Drawing.Size(150, 21)
        Me.BatteryPercentLabel.TabIndex = 59
        Me.BatteryPercentLabel.Text = "Состояние батареи: "
        '
        'BatteryAccent
        '
        Me.BatteryAccent.Dock = System.Windows.Forms.DockStyle.Left
        Me.BatteryAccent.Image = CType(Resources2.GetBitmap032(), System.Drawing.Image)
        Me.BatteryAccent.Location = New System.Drawing.Point(0, 0)
        Me.BatteryAccent.Name = "BatteryAccent"
        Me.BatteryAccent.Size = New System.Drawing.Size(48, 143)
        Me.BatteryAccent.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BatteryAccent.TabIndex = 58
        Me.BatteryAccent.TabStop = False
        '
        'BatteryValueLabel
        '
        Me.BatteryValueLabel.AutoSize = True
        Me.BatteryValueLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BatteryValueLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 21.0!, System.Drawing.FontStyle.Bold)
        Me.BatteryValueLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.BatteryValueLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BatteryValueLabel.Location = New System.Drawing.Point(145, 56)
        Me.BatteryValueLabel.Name = "BatteryValueLabel"
        Me.BatteryValueLabel.Size = New System.Drawing.Size(0, 32)
        Me.BatteryValueLabel.TabIndex = 14
        '
        'BatteryTitleLabel
        '
        Me.BatteryTitleLabel.AutoSize = True
        Me.BatteryTitleLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BatteryTitleLabel.ForeColor = System.Drawing.Color.White
        Me.BatteryTitleLabel.Location = New System.Drawing.Point(50, 10)
        Me.BatteryTitleLabel.Name = "BatteryTitleLabel"
        Me.BatteryTitleLabel.Size = New System.Drawing.Size(77, 25)
        Me.BatteryTitleLabel.TabIndex = 0
        Me.BatteryTitleLabel.Text = "Питание"
        '
        'StoragePanel
        '
        Me.StoragePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.StoragePanel.Controls.Add(Me.StorageButton)
        Me.StoragePanel.Controls.Add(Me.StorageAccent)
        Me.StoragePanel.Controls.Add(Me.DriveList)
        Me.StoragePanel.Controls.Add(Me.StorageValueLabel)
        Me.StoragePanel.Controls.Add(Me.StorageTitleLabel)
        Me.StoragePanel.Location = New System.Drawing.Point(20, 30)
        Me.StoragePanel.Name = "StoragePanel"
        Me.StoragePanel.Size = New System.Drawing.Size(364, 367)
        Me.StoragePanel.TabIndex = 307
        '
        'StorageButton
        '
        Me.StorageButton.BackColor = System.Drawing.Color.Gray
        Me.StorageButton.FlatAppearance.BorderSize = 0
        Me.StorageButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StorageButton.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StorageButton.ForeColor = System.Drawing.Color.White
        Me.StorageButton.Image = CType(Resources2.GetBitmap104(), System.Drawing.Image)
        Me.StorageButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StorageButton.Location = New System.Drawing.Point(50, 259)
        Me.StorageButton.Name = "StorageButton"
        Me.StorageButton.Size = New System.Drawing.Size(200, 40)
        Me.StorageButton.TabIndex = 315
        Me.StorageButton.Text = "Открыть папку имён компьютеров"
        Me.StorageButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.StorageButton.UseVisualStyleBackColor = False
        '
        'StorageAccent
        '
        Me.StorageAccent.Dock = System.Windows.Forms.DockStyle.Left
        Me.StorageAccent.Image = CType(Resources2.GetBitmap105(), System.Drawing.Image)
        Me.StorageAccent.Location = New System.Drawing.Point(0, 0)
        Me.StorageAccent.Name = "StorageAccent"
        Me.StorageAccent.Size = New System.Drawing.Size(48, 367)
        Me.StorageAccent.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.StorageAccent.TabIndex = 49
        Me.StorageAccent.TabStop = False
        '
        'DriveList
        '
        Me.DriveList.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.DriveList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DriveList.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 12.0!)
        Me.DriveList.ForeColor = System.Drawing.Color.White
        Me.DriveList.FormattingEnabled = True
        Me.DriveList.ItemHeight = 21
        Me.DriveList.Location = New System.Drawing.Point(50, 50)
        Me.DriveList.Name = "DriveList"
        Me.DriveList.Size = New System.Drawing.Size(306, 189)
        Me.DriveList.TabIndex = 337
        '
        'StorageValueLabel
        '
        Me.StorageValueLabel.AutoSize = True
        Me.StorageValueLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.StorageValueLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StorageValueLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.StorageValueLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.StorageValueLabel.Location = New System.Drawing.Point(129, 49)
        Me.StorageValueLabel.Name = "StorageValueLabel"
        Me.StorageValueLabel.Size = New System.Drawing.Size(0, 37)
        Me.StorageValueLabel.TabIndex = 13
        '
        'StorageTitleLabel
        '
        Me.StorageTitleLabel.AutoSize = True
        Me.StorageTitleLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StorageTitleLabel.ForeColor = System.Drawing.Color.White
        Me.StorageTitleLabel.Location = New System.Drawing.Point(50, 10)
        Me.StorageTitleLabel.Name = "StorageTitleLabel"
        Me.StorageTitleLabel.Size = New System.Drawing.Size(78, 25)
        Me.StorageTitleLabel.TabIndex = 0
        Me.StorageTitleLabel.Text = "TreeView"
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSize = True
        Me.FooterLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 14.0!, System.Drawing.FontStyle.Bold)
        Me.FooterLabel.ForeColor = System.Drawing.Color.White
        Me.FooterLabel.Location = New System.Drawing.Point(458, 363)
        Me.FooterLabel.Name = "FooterLabel"
        Me.FooterLabel.Size = New System.Drawing.Size(177, 25)
        Me.FooterLabel.TabIndex = 335
        Me.FooterLabel.Text = "Состояние системы"
        '
        'PrinterPanel
        '
        Me.PrinterPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.PrinterPanel.Controls.Add(Me.PrinterIconA)
        Me.PrinterPanel.Controls.Add(Me.PrinterIconB)
        Me.PrinterPanel.Controls.Add(Me.PrinterIconC)
        Me.PrinterPanel.Controls.Add(Me.PrinterIconD)
        Me.PrinterPanel.Controls.Add(Me.PrinterIconE)
        Me.PrinterPanel.Controls.Add(Me.PrinterRefreshButton)
        Me.PrinterPanel.Controls.Add(Me.SystemInfoButton)
        Me.PrinterPanel.Controls.Add(Me.PrinterList)
        Me.PrinterPanel.Controls.Add(Me.PrinterAccent)
        Me.PrinterPanel.Controls.Add(Me.PrinterValueLabel)
        Me.PrinterPanel.Controls.Add(Me.PrinterTitleLabel)
        Me.PrinterPanel.Location = New System.Drawing.Point(774, 30)
        Me.PrinterPanel.Name = "PrinterPanel"
        Me.PrinterPanel.Size = New System.Drawing.Size(395, 363)
        Me.PrinterPanel.TabIndex = 336
        '
        'PrinterIconA
        '
        Me.PrinterIconA.Image = CType(Resources2.GetBitmap035(), System.Drawing.Image)
        Me.PrinterIconA.Location = New System.Drawing.Point(358, 10)
        Me.PrinterIconA.Name = "PrinterIconA"
        Me.PrinterIconA.Size = New System.Drawing.Size(32, 32)
        Me.PrinterIconA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PrinterIconA.TabIndex = 343
        Me.PrinterIconA.TabStop = False
        '
        'PrinterIconB
        '
        Me.PrinterIconB.Image = CType(Resources2.GetBitmap034(), System.Drawing.Image)
        Me.PrinterIconB.Location = New System.Drawing.Point(320, 10)
        Me.PrinterIconB.Name = "PrinterIconB"
        Me.PrinterIconB.Size = New System.Drawing.Size(32, 32)
        Me.PrinterIconB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PrinterIconB.TabIndex = 342
        Me.PrinterIconB.TabStop = False
        '
        'PrinterIconC
        '
        Me.PrinterIconC.Image = CType(Resources2.GetBitmap038(), System.Drawing.Image)
        Me.PrinterIconC.Location = New System.Drawing.Point(206, 10)
        Me.PrinterIconC.Name = "PrinterIconC"
        Me.PrinterIconC.Size = New System.Drawing.Size(32, 32)
        Me.PrinterIconC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PrinterIconC.TabIndex = 341
        Me.PrinterIconC.TabStop = False
        '
        'PrinterIconD
        '
        Me.PrinterIconD.Image = CType(Resources2.GetBitmap037(), System.Drawing.Image)
        Me.PrinterIconD.Location = New System.Drawing.Point(282, 10)
        Me.PrinterIconD.Name = "PrinterIconD"
        Me.PrinterIconD.Size = New System.Drawing.Size(32, 32)
        Me.PrinterIconD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PrinterIconD.TabIndex = 340
        Me.PrinterIconD.TabStop = False
        '
        'PrinterIconE
        '
        Me.PrinterIconE.Image = CType(Resources2.GetBitmap036(), System.Drawing.Image)
        Me.PrinterIconE.Location = New System.Drawing.Point(244, 10)
        Me.PrinterIconE.Name = "PrinterIconE"
        Me.PrinterIconE.Size = New System.Drawing.Size(32, 32)
        Me.PrinterIconE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PrinterIconE.TabIndex = 339
        Me.PrinterIconE.TabStop = False
        '
        'PrinterRefreshButton
        '
        Me.PrinterRefreshButton.AccessibleDescription = String.Empty
        Me.PrinterRefreshButton.AccessibleName = String.Empty
        Me.PrinterRefreshButton.BackColor = System.Drawing.Color.Gray
        Me.PrinterRefreshButton.FlatAppearance.BorderSize = 0
        Me.PrinterRefreshButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PrinterRefreshButton.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrinterRefreshButton.ForeColor = System.Drawing.Color.White
        Me.PrinterRefreshButton.Image = CType(Resources2.GetBitmap095(), System.Drawing.Image)
        Me.PrinterRefreshButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PrinterRefreshButton.Location = New System.Drawing.Point(50, 259)
        Me.PrinterRefreshButton.Name = "PrinterRefreshButton"
        Me.PrinterRefreshButton.Size = New System.Drawing.Size(200, 40)
        Me.PrinterRefreshButton.TabIndex = 338
        Me.PrinterRefreshButton.Text = "Открыть журнал обновлений"
        Me.PrinterRefreshButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PrinterRefreshButton.UseVisualStyleBackColor = False
        '
        'SystemInfoButton
        '
        Me.SystemInfoButton.AccessibleDescription = String.Empty
        Me.SystemInfoButton.AccessibleName = String.Empty
        Me.SystemInfoButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SystemInfoButton.FlatAppearance.BorderSize = 0
        Me.SystemInfoButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SystemInfoButton.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SystemInfoButton.ForeColor = System.Drawing.Color.White
        Me.SystemInfoButton.Image = CType(Resources2.GetBitmap129(), System.Drawing.Image)
        Me.SystemInfoButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SystemInfoButton.Location = New System.Drawing.Point(50, 305)
        Me.SystemInfoButton.Name = "SystemInfoButton"
        Me.SystemInfoButton.Size = New System.Drawing.Size(150, 40)
        Me.SystemInfoButton.TabIndex = 337
        Me.SystemInfoButton.Text = "Обновить список"
        Me.SystemInfoButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SystemInfoButton.UseVisualStyleBackColor = False
        '
        'PrinterList
        '
        Me.PrinterList.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.PrinterList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.PrinterList.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 12.0!)
        Me.PrinterList.ForeColor = System.Drawing.Color.White
        Me.PrinterList.FormattingEnabled = True
        Me.PrinterList.ItemHeight = 21
        Me.PrinterList.Location = New System.Drawing.Point(50, 50)
        Me.PrinterList.Name = "PrinterList"
        Me.PrinterList.Size = New System.Drawing.Size(306, 189)
        Me.PrinterList.TabIndex = 59
        '
        'PrinterAccent
        '
        Me.PrinterAccent.Dock = System.Windows.Forms.DockStyle.Left
        Me.PrinterAccent.Image = CType(Resources2.GetBitmap096(), System.Drawing.Image)
        Me.PrinterAccent.Location = New System.Drawing.Point(0, 0)
        Me.PrinterAccent.Name = "PrinterAccent"
        Me.PrinterAccent.Size = New System.Drawing.Size(48, 363)
        Me.PrinterAccent.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PrinterAccent.TabIndex = 58
        Me.PrinterAccent.TabStop = False
        '
        'PrinterValueLabel
        '
        Me.PrinterValueLabel.AutoSize = True
        Me.PrinterValueLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PrinterValueLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 21.0!, System.Drawing.FontStyle.Bold)
        Me.PrinterValueLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.PrinterValueLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PrinterValueLabel.Location = New System.Drawing.Point(145, 56)
        Me.PrinterValueLabel.Name = "PrinterValueLabel"
        Me.PrinterValueLabel.Size = New System.Drawing.Size(0, 32)
        Me.PrinterValueLabel.TabIndex = 14
        '
        'PrinterTitleLabel
        '
        Me.PrinterTitleLabel.AutoSize = True
        Me.PrinterTitleLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PrinterTitleLabel.ForeColor = System.Drawing.Color.White
        Me.PrinterTitleLabel.Location = New System.Drawing.Point(55, 10)
        Me.PrinterTitleLabel.Name = "PrinterTitleLabel"
        Me.PrinterTitleLabel.Size = New System.Drawing.Size(82, 25)
        Me.PrinterTitleLabel.TabIndex = 0
        Me.PrinterTitleLabel.Text = "Обновить список"
        '
        'AppList
        '
        Me.AppList.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.AppList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AppList.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 12.0!)
        Me.AppList.ForeColor = System.Drawing.Color.White
        Me.AppList.FormattingEnabled = True
        Me.AppList.ItemHeight = 21
        Me.AppList.Location = New System.Drawing.Point(50, 50)
        Me.AppList.Name = "AppList"
        Me.AppList.Size = New System.Drawing.Size(298, 105)
        Me.AppList.TabIndex = 338
        '
        'LogList
        '
        Me.LogList.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.LogList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LogList.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 12.0!)
        Me.LogList.ForeColor = System.Drawing.Color.White
        Me.LogList.FormattingEnabled = True
        Me.LogList.ItemHeight = 21
        Me.LogList.Location = New System.Drawing.Point(404, 399)
        Me.LogList.Name = "LogList"
        Me.LogList.Size = New System.Drawing.Size(765, 147)
        Me.LogList.TabIndex = 339
        '
        'SystemPanel
        '
        Me.SystemPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.SystemPanel.Controls.Add(Me.SystemPresentIcon)
        Me.SystemPanel.Controls.Add(Me.SystemIconB)
        Me.SystemPanel.Controls.Add(Me.SystemMissingIcon)
        Me.SystemPanel.Controls.Add(Me.SystemIconC)
        Me.SystemPanel.Controls.Add(Me.SystemIconD)
        Me.SystemPanel.Controls.Add(Me.SystemStatusLabel)
        Me.SystemPanel.Controls.Add(Me.SystemAccent)
        Me.SystemPanel.Controls.Add(Me.SystemValueLabel)
        Me.SystemPanel.Controls.Add(Me.SystemTitleLabel)
        Me.SystemPanel.Location = New System.Drawing.Point(404, 30)
        Me.SystemPanel.Name = "SystemPanel"
        Me.SystemPanel.Size = New System.Drawing.Size(364, 88)
        Me.SystemPanel.TabIndex = 338
        '
        'SystemPresentIcon
        '
        Me.SystemPresentIcon.Image = CType(Resources2.GetBitmap035(), System.Drawing.Image)
        Me.SystemPresentIcon.Location = New System.Drawing.Point(323, 10)
        Me.SystemPresentIcon.Name = "SystemPresentIcon"
        Me.SystemPresentIcon.Size = New System.Drawing.Size(32, 32)
        Me.SystemPresentIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SystemPresentIcon.TabIndex = 343
        Me.SystemPresentIcon.TabStop = False
        '
        'SystemIconB
        '
        Me.SystemIconB.Image = CType(Resources2.GetBitmap034(), System.Drawing.Image)
        Me.SystemIconB.Location = New System.Drawing.Point(285, 10)
        Me.SystemIconB.Name = "SystemIconB"
        Me.SystemIconB.Size = New System.Drawing.Size(32, 32)
        Me.SystemIconB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SystemIconB.TabIndex = 342
        Me.SystemIconB.TabStop = False
        '
        'SystemMissingIcon
        '
        Me.SystemMissingIcon.Image = CType(Resources2.GetBitmap038(), System.Drawing.Image)
        Me.SystemMissingIcon.Location = New System.Drawing.Point(171, 10)
        Me.SystemMissingIcon.Name = "SystemMissingIcon"
        Me.SystemMissingIcon.Size = New System.Drawing.Size(32, 32)
        Me.SystemMissingIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SystemMissingIcon.TabIndex = 341
        Me.SystemMissingIcon.TabStop = False
        '
        'SystemIconC
        '
        Me.SystemIconC.Image = CType(Resources2.GetBitmap037(), System.Drawing.Image)
        Me.SystemIconC.Location = New System.Drawing.Point(247, 10)
        Me.SystemIconC.Name = "SystemIconC"
        Me.SystemIconC.Size = New System.Drawing.Size(32, 32)
        Me.SystemIconC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SystemIconC.TabIndex = 340
        Me.SystemIconC.TabStop = False
        '
        'SystemIconD
        '
        Me.SystemIconD.Image = CType(Resources2.GetBitmap036(), System.Drawing.Image)
        Me.SystemIconD.Location = New System.Drawing.Point(209, 10)
        Me.SystemIconD.Name = "SystemIconD"
        Me.SystemIconD.Size = New System.Drawing.Size(32, 32)
        Me.SystemIconD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SystemIconD.TabIndex = 339
        Me.SystemIconD.TabStop = False
        '
        'SystemStatusLabel
        '
        Me.SystemStatusLabel.AutoSize = True
        Me.SystemStatusLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 12.0!)
        Me.SystemStatusLabel.ForeColor = System.Drawing.Color.White
        Me.SystemStatusLabel.Location = New System.Drawing.Point(50, 50)
        Me.SystemStatusLabel.Name = "SystemStatusLabel"
        Me.SystemStatusLabel.Size = New System.Drawing.Size(55, 21)
        Me.SystemStatusLabel.TabIndex = 338
        Me.SystemStatusLabel.Text = "Label12"
        Me.SystemStatusLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SystemAccent
        '
        Me.SystemAccent.Dock = System.Windows.Forms.DockStyle.Left
        Me.SystemAccent.Image = CType(Resources2.GetBitmap128(), System.Drawing.Image)
        Me.SystemAccent.Location = New System.Drawing.Point(0, 0)
        Me.SystemAccent.Name = "SystemAccent"
        Me.SystemAccent.Size = New System.Drawing.Size(48, 88)
        Me.SystemAccent.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SystemAccent.TabIndex = 49
        Me.SystemAccent.TabStop = False
        '
        'SystemValueLabel
        '
        Me.SystemValueLabel.AutoSize = True
        Me.SystemValueLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SystemValueLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SystemValueLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.SystemValueLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SystemValueLabel.Location = New System.Drawing.Point(129, 49)
        Me.SystemValueLabel.Name = "SystemValueLabel"
        Me.SystemValueLabel.Size = New System.Drawing.Size(0, 37)
        Me.SystemValueLabel.TabIndex = 13
        '
        'SystemTitleLabel
        '
        Me.SystemTitleLabel.AutoSize = True
        Me.SystemTitleLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SystemTitleLabel.ForeColor = System.Drawing.Color.White
        Me.SystemTitleLabel.Location = New System.Drawing.Point(50, 10)
        Me.SystemTitleLabel.Name = "SystemTitleLabel"
        Me.SystemTitleLabel.Size = New System.Drawing.Size(79, 25)
        Me.SystemTitleLabel.TabIndex = 0
        Me.SystemTitleLabel.Text = "Автозапуск"
        '
        'SoftwarePanel
        '
        Me.SoftwarePanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.SoftwarePanel.Controls.Add(Me.SoftwareAccent)
        Me.SoftwarePanel.Controls.Add(Me.SoftwareValueLabel)
        Me.SoftwarePanel.Controls.Add(Me.AppsRefreshButton)
        Me.SoftwarePanel.Controls.Add(Me.SoftwareTitleLabel)
        Me.SoftwarePanel.Controls.Add(Me.AppList)
        Me.SoftwarePanel.Location = New System.Drawing.Point(404, 124)
        Me.SoftwarePanel.Name = "SoftwarePanel"
        Me.SoftwarePanel.Size = New System.Drawing.Size(364, 215)
        Me.SoftwarePanel.TabIndex = 339
        '
        'SoftwareAccent
        '
        Me.SoftwareAccent.Dock = System.Windows.Forms.DockStyle.Left
        Me.SoftwareAccent.Image = CType(Resources2.GetBitmap128(), System.Drawing.Image)
        Me.SoftwareAccent.Location = New System.Drawing.Point(0, 0)
        Me.SoftwareAccent.Name = "SoftwareAccent"
        Me.SoftwareAccent.Size = New System.Drawing.Size(48, 215)
        Me.SoftwareAccent.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.SoftwareAccent.TabIndex = 49
        Me.SoftwareAccent.TabStop = False
        '
        'SoftwareValueLabel
        '
        Me.SoftwareValueLabel.AutoSize = True
        Me.SoftwareValueLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SoftwareValueLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoftwareValueLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.SoftwareValueLabel.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.SoftwareValueLabel.Location = New System.Drawing.Point(129, 49)
        Me.SoftwareValueLabel.Name = "SoftwareValueLabel"
        Me.SoftwareValueLabel.Size = New System.Drawing.Size(0, 37)
        Me.SoftwareValueLabel.TabIndex = 13
        '
        'AppsRefreshButton
        '
        Me.AppsRefreshButton.BackColor = System.Drawing.Color.Gray
        Me.AppsRefreshButton.FlatAppearance.BorderSize = 0
        Me.AppsRefreshButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AppsRefreshButton.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppsRefreshButton.ForeColor = System.Drawing.Color.White
        Me.AppsRefreshButton.Image = CType(Resources2.GetBitmap104(), System.Drawing.Image)
        Me.AppsRefreshButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AppsRefreshButton.Location = New System.Drawing.Point(50, 165)
        Me.AppsRefreshButton.Name = "AppsRefreshButton"
        Me.AppsRefreshButton.Size = New System.Drawing.Size(250, 40)
        Me.AppsRefreshButton.TabIndex = 316
        Me.AppsRefreshButton.Text = "Удаленны редактора реестра"
        Me.AppsRefreshButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AppsRefreshButton.UseVisualStyleBackColor = False
        '
        'SoftwareTitleLabel
        '
        Me.SoftwareTitleLabel.AutoSize = True
        Me.SoftwareTitleLabel.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoftwareTitleLabel.ForeColor = System.Drawing.Color.White
        Me.SoftwareTitleLabel.Location = New System.Drawing.Point(50, 10)
        Me.SoftwareTitleLabel.Name = "SoftwareTitleLabel"
        Me.SoftwareTitleLabel.Size = New System.Drawing.Size(118, 25)
        Me.SoftwareTitleLabel.TabIndex = 0
        Me.SoftwareTitleLabel.Text = "Принтерная очередь"
        '
        'ClearLogButton
        '
        Me.ClearLogButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.ClearLogButton.FlatAppearance.BorderSize = 0
        Me.ClearLogButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ClearLogButton.Font = New System.Drawing.Font("Bahnschrift Light Condensed", 11.25!)
        Me.ClearLogButton.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.ClearLogButton.Image = CType(Resources2.GetBitmap033(), System.Drawing.Image)
        Me.ClearLogButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ClearLogButton.Location = New System.Drawing.Point(641, 357)
        Me.ClearLogButton.Name = "ClearLogButton"
        Me.ClearLogButton.Size = New System.Drawing.Size(50, 40)
        Me.ClearLogButton.TabIndex = 340
        Me.ClearLogButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ClearLogButton.UseVisualStyleBackColor = False
        '
        'FooterIcon
        '
        Me.FooterIcon.Image = CType(Resources2.GetBitmap084(), System.Drawing.Image)
        Me.FooterIcon.Location = New System.Drawing.Point(404, 345)
        Me.FooterIcon.Name = "FooterIcon"
        Me.FooterIcon.Size = New System.Drawing.Size(48, 48)
        Me.FooterIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.FooterIcon.TabIndex = 334
        Me.FooterIcon.TabStop = False
        '
        'SystemInfoForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1200, 600)
        Me.Controls.Add(Me.SoftwarePanel)
        Me.Controls.Add(Me.SystemPanel)
        Me.Controls.Add(Me.ClearLogButton)
        Me.Controls.Add(Me.LogList)
        Me.Controls.Add(Me.PrinterPanel)
        Me.Controls.Add(Me.FooterLabel)
        Me.Controls.Add(Me.FooterIcon)
        Me.Controls.Add(Me.StoragePanel)
        Me.Controls.Add(Me.BatteryPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SystemInfoForm2"
        Me.Text = "TroubleShootView"
        Me.BatteryPanel.ResumeLayout(False)
        Me.BatteryPanel.PerformLayout()
        CType(Me.BatteryFullIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BatteryExtraIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BatteryLowIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BatteryMidIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BatteryNoBatteryIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BatteryAccent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StoragePanel.ResumeLayout(False)
        Me.StoragePanel.PerformLayout()
        CType(Me.StorageAccent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PrinterPanel.ResumeLayout(False)
        Me.PrinterPanel.PerformLayout()
        CType(Me.PrinterIconA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrinterIconB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrinterIconC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrinterIconD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrinterIconE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrinterAccent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SystemPanel.ResumeLayout(False)
        Me.SystemPanel.PerformLayout()
        CType(Me.SystemPresentIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemIconB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemMissingIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemIconC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemIconD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemAccent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SoftwarePanel.ResumeLayout(False)
        Me.SoftwarePanel.PerformLayout()
        CType(Me.SoftwareAccent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents HoverTips As ToolTip
    Friend WithEvents BatteryPanel As Panel
    Friend WithEvents BatteryRefreshButton As Button
    Friend WithEvents BatteryPercentLabel As Label
    Friend WithEvents BatteryAccent As PictureBox
    Friend WithEvents BatteryValueLabel As Label
    Friend WithEvents BatteryTitleLabel As Label
    Friend WithEvents StoragePanel As Panel
    Friend WithEvents StorageAccent As PictureBox
    Friend WithEvents StorageValueLabel As Label
    Friend WithEvents StorageTitleLabel As Label
    Friend WithEvents StorageButton As Button
    Friend WithEvents FooterLabel As Label
    Friend WithEvents FooterIcon As PictureBox
    Friend WithEvents PrinterPanel As Panel
    Friend WithEvents PrinterList As ListBox
    Friend WithEvents PrinterAccent As PictureBox
    Friend WithEvents PrinterValueLabel As Label
    Friend WithEvents PrinterTitleLabel As Label
    Friend WithEvents SystemInfoButton As Button
    Friend WithEvents PrinterRefreshButton As Button
    Friend WithEvents DriveList As ListBox
    Friend WithEvents AppList As ListBox
    Friend WithEvents AppsRefreshButton As Button
    Friend WithEvents LogList As ListBox
    Friend WithEvents ClearLogButton As Button
    Friend WithEvents SystemPanel As Panel
    Friend WithEvents SystemAccent As PictureBox
    Friend WithEvents SystemValueLabel As Label
    Friend WithEvents SystemTitleLabel As Label
    Friend WithEvents SystemStatusLabel As Label
    Friend WithEvents SoftwarePanel As Panel
    Friend WithEvents SoftwareAccent As PictureBox
    Friend WithEvents SoftwareValueLabel As Label
    Friend WithEvents SoftwareTitleLabel As Label
    Friend WithEvents SystemPresentIcon As PictureBox
    Friend WithEvents SystemIconB As PictureBox
    Friend WithEvents SystemMissingIcon As PictureBox
    Friend WithEvents SystemIconC As PictureBox
    Friend WithEvents SystemIconD As PictureBox
    Friend WithEvents BatteryFullIcon As PictureBox
    Friend WithEvents BatteryExtraIcon As PictureBox
    Friend WithEvents BatteryLowIcon As PictureBox
    Friend WithEvents BatteryMidIcon As PictureBox
    Friend WithEvents BatteryNoBatteryIcon As PictureBox
    Friend WithEvents PrinterIconA As PictureBox
    Friend WithEvents PrinterIconB As PictureBox
    Friend WithEvents PrinterIconC As PictureBox
    Friend WithEvents PrinterIconD As PictureBox
    Friend WithEvents PrinterIconE As PictureBox
End Class
