<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainForm
    Inherits Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label_Battery_Title As Label
    Friend WithEvents Timer_For_Form As Timer
    Friend WithEvents ToolTip_FormBattery As ToolTip
    Friend WithEvents Label_FirstCheck As Label
    Friend WithEvents Label_SecondCheck As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label_Description As Label
    Friend WithEvents Label_Status As Label
    Friend WithEvents Label_PublicIp As Label
    Friend WithEvents Label_SerialNumber As Label
    Friend WithEvents Label_ChemistryType As Label
    Friend WithEvents Label_DriverVersion As Label
    Friend WithEvents Label_SuiteVersion As Label
    Friend WithEvents Label_FirmwareVersion As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label_Initializing As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents PictureBox_Green As PictureBox
    Friend WithEvents PictureBox_Red As PictureBox
    Friend WithEvents PictureBox_Orange As PictureBox
    Friend WithEvents Label_Code As Label
    Friend WithEvents Label_Device As Label
    Friend WithEvents PictureBox_Checking As PictureBox
    Friend WithEvents Chart_UsageHistory As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Panel_BatteryUsageCalculator As Panel
    Friend WithEvents PictureBox_CloseBatteryCalculator As PictureBox
    Friend WithEvents Label_BatteryCalculatorTitle As Label
    Friend WithEvents Label_AcceptableMinMW As Label
    Friend WithEvents PictureBox_Step1 As PictureBox
    Friend WithEvents PictureBox_Step2 As PictureBox
    Friend WithEvents PictureBox_Step3 As PictureBox
    Friend WithEvents PictureBox_Step4 As PictureBox
    Friend WithEvents PictureBox_Step5 As PictureBox
    Friend WithEvents PictureBox_Step6 As PictureBox
    Friend WithEvents PictureBox_Step7 As PictureBox
    Friend WithEvents PictureBox_Step8 As PictureBox
    Friend WithEvents PictureBox_Step9 As PictureBox
    Friend WithEvents PictureBox_Step10 As PictureBox
    Friend WithEvents Button_OpenBatteryCalculator As Button
    Friend WithEvents Button_ClearReport As Button
    Friend WithEvents PictureBox_ReportFromWindows As PictureBox
    Friend WithEvents PictureBox_Hint1 As PictureBox
    Friend WithEvents PictureBox_Hint2 As PictureBox
    Friend WithEvents PictureBox_Hint3 As PictureBox
    Friend WithEvents PictureBox_Hint4 As PictureBox
    Friend WithEvents Button_Troubleshoot As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents PictureBox_Offline As PictureBox
    Friend WithEvents Panel_GeneralInfo As Panel
    Friend WithEvents PictureBox_IconGeneralInfo As PictureBox
    Friend WithEvents Label_GeneralInfo As Label
    Friend WithEvents Label_Cycle As Label
    Friend WithEvents Button_SearchServices As Button
    Friend WithEvents Button_MINdischargeOption As Button
    Friend WithEvents Button_Refresh As Button
    Friend WithEvents lsb As ListBox
    Friend WithEvents btnADD As Button
    Friend WithEvents btnDEL As Button
    Friend WithEvents lblCountList As Label
    Friend WithEvents HeaderLabel As Label
    Friend WithEvents StatusCaptionLabel As Label
    Friend WithEvents StatusTextLabel As Label
    Friend WithEvents StatusHintLabel As Label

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

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.HeaderLabel = New Label()
        Me.Label_Status = New Label()
        Me.PictureBox_Green = New PictureBox()
        Me.PictureBox_Orange = New PictureBox()
        Me.PictureBox_Red = New PictureBox()
        Me.PictureBox_Checking = New PictureBox()
        Me.PictureBox_Offline = New PictureBox()
        Me.Label_PublicIp = New Label()
        Me.Label_FirstCheck = New Label()
        Me.Label_SecondCheck = New Label()
        Me.PictureBox_IconGeneralInfo = New PictureBox()
        Me.PictureBox_ReportFromWindows = New PictureBox()
        Me.PictureBox_Hint1 = New PictureBox()
        Me.PictureBox_Hint2 = New PictureBox()
        Me.PictureBox_Hint3 = New PictureBox()
        Me.PictureBox_Hint4 = New PictureBox()
        Me.StatusCaptionLabel = New Label()
        Me.StatusTextLabel = New Label()
        Me.StatusHintLabel = New Label()
        Me.Button_SearchServices = New Button()
        Me.Button_OpenBatteryCalculator = New Button()
        Me.Button_Troubleshoot = New Button()
        Me.Button2 = New Button()
        Me.Button_Refresh = New Button()
        Me.Panel1 = New Panel()
        Me.SuspendLayout()
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Location = New Point(12, 12)
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.HeaderLabel.Size = New Size(380, 28)
        '
        'Label_Status
        '
        Me.Label_Status.Location = New Point(400, 12)
        Me.Label_Status.Name = "Label_Status"
        Me.Label_Status.Size = New Size(300, 28)
        '
        'PictureBox_Green, PictureBox_Orange, PictureBox_Red, PictureBox_Checking, PictureBox_Offline
        '
        Me.PictureBox_Green.Image = Resources2.GetBitmap035()
        Me.PictureBox_Green.Name = "PictureBox_Green"
        Me.PictureBox_Orange.Image = Resources2.GetBitmap034()
        Me.PictureBox_Orange.Name = "PictureBox_Orange"
        Me.PictureBox_Red.Image = Resources2.GetBitmap038()
        Me.PictureBox_Red.Name = "PictureBox_Red"
        Me.PictureBox_Checking.Image = Resources2.GetBitmap037()
        Me.PictureBox_Checking.Name = "PictureBox_Checking"
        Me.PictureBox_Offline.Image = Resources2.GetBitmap036()
        Me.PictureBox_Offline.Name = "PictureBox_Offline"
        For Each icon As PictureBox In New PictureBox() {Me.PictureBox_Green, Me.PictureBox_Orange, Me.PictureBox_Red, Me.PictureBox_Checking, Me.PictureBox_Offline}
            icon.Location = New Point(710, 12)
            icon.Size = New Size(28, 28)
            icon.SizeMode = PictureBoxSizeMode.Zoom
            icon.Visible = False
        Next
        '
        'Label_PublicIp
        '
        Me.Label_PublicIp.Location = New Point(750, 12)
        Me.Label_PublicIp.Name = "Label_PublicIp"
        Me.Label_PublicIp.Size = New Size(460, 28)
        '
        'Label_FirstCheck
        '
        Me.Label_FirstCheck.Location = New Point(12, 48)
        Me.Label_FirstCheck.Name = "Label_FirstCheck"
        Me.Label_FirstCheck.Size = New Size(380, 28)
        '
        'Label_SecondCheck
        '
        Me.Label_SecondCheck.Location = New Point(400, 48)
        Me.Label_SecondCheck.Name = "Label_SecondCheck"
        Me.Label_SecondCheck.Size = New Size(300, 28)
        '
        'PictureBox_IconGeneralInfo
        '
        Me.PictureBox_IconGeneralInfo.Location = New Point(710, 48)
        Me.PictureBox_IconGeneralInfo.Name = "PictureBox_IconGeneralInfo"
        Me.PictureBox_IconGeneralInfo.Size = New Size(28, 28)
        Me.PictureBox_IconGeneralInfo.SizeMode = PictureBoxSizeMode.Zoom
        '
        'PictureBox_ReportFromWindows, PictureBox_Hint1 to PictureBox_Hint4
        '
        Dim hintX As Integer = 750
        For Each icon As PictureBox In New PictureBox() {Me.PictureBox_ReportFromWindows, Me.PictureBox_Hint1, Me.PictureBox_Hint2, Me.PictureBox_Hint3, Me.PictureBox_Hint4}
            icon.Location = New Point(hintX, 48)
            icon.Size = New Size(28, 28)
            icon.Visible = False
            hintX += 34
        Next
        '
        'StatusCaptionLabel, StatusTextLabel, StatusHintLabel
        '
        Me.StatusCaptionLabel.Location = New Point(12, 84)
        Me.StatusCaptionLabel.Name = "StatusCaptionLabel"
        Me.StatusCaptionLabel.Size = New Size(380, 24)
        Me.StatusTextLabel.Location = New Point(400, 84)
        Me.StatusTextLabel.Name = "StatusTextLabel"
        Me.StatusTextLabel.Size = New Size(400, 24)
        Me.StatusHintLabel.Location = New Point(810, 84)
        Me.StatusHintLabel.Name = "StatusHintLabel"
        Me.StatusHintLabel.Size = New Size(400, 24)
        '
        'Button_SearchServices, Button_OpenBatteryCalculator, Button_Troubleshoot, Button2, Button_Refresh
        '
        Dim buttonX As Integer = 12
        For Each pageButton As Button In New Button() {Me.Button_SearchServices, Me.Button_OpenBatteryCalculator, Me.Button_Troubleshoot, Me.Button2, Me.Button_Refresh}
            pageButton.Location = New Point(buttonX, 116)
            pageButton.Size = New Size(230, 30)
            buttonX += 240
        Next
        Me.Button_SearchServices.Name = "Button_SearchServices"
        Me.Button_SearchServices.Text = "Button_SearchServices"
        Me.Button_OpenBatteryCalculator.Name = "Button_OpenBatteryCalculator"
        Me.Button_OpenBatteryCalculator.Text = "Button_OpenBatteryCalculator"
        Me.Button_Troubleshoot.Name = "Button_Troubleshoot"
        Me.Button_Troubleshoot.Text = "Button_Troubleshoot"
        Me.Button2.Name = "Button2"
        Me.Button2.Text = "Button2"
        Me.Button_Refresh.Name = "Button_Refresh"
        Me.Button_Refresh.Text = "Button_Refresh"
        '
        'Panel1
        '
        Me.Panel1.Location = New Point(10, 154)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New Size(1200, 600)
        '
        'MainForm
        '
        Me.AutoScaleMode = AutoScaleMode.None
        Me.ClientSize = New Size(1220, 764)
        Me.Controls.AddRange(New Control() {Me.HeaderLabel, Me.Label_Status, Me.PictureBox_Green, Me.PictureBox_Orange, Me.PictureBox_Red, Me.PictureBox_Checking, Me.PictureBox_Offline, Me.Label_PublicIp, Me.Label_FirstCheck, Me.Label_SecondCheck, Me.PictureBox_IconGeneralInfo, Me.PictureBox_ReportFromWindows, Me.PictureBox_Hint1, Me.PictureBox_Hint2, Me.PictureBox_Hint3, Me.PictureBox_Hint4, Me.StatusCaptionLabel, Me.StatusTextLabel, Me.StatusHintLabel, Me.Button_SearchServices, Me.Button_OpenBatteryCalculator, Me.Button_Troubleshoot, Me.Button2, Me.Button_Refresh, Me.Panel1})
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
    End Sub
End Class
