Imports System.IO
Imports System.Management
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Threading
Imports System.Drawing.Drawing2D

Public Class SystemInfoForm

    Private updateLink As String = String.Empty
    Private latestVersion As String
    Private updateNotes As String

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub

    Private Sub SystemInfoForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim language As Integer = LanguageManager.LoadSavedLanguage()
        LanguageManager._selectedLanguage = language
        LanguageManager.ApplyLanguage(Me, language)

        MainForm.HeaderLabel.ForeColor = Color.Aqua
        Dim uptimeText As String

        Select Case LanguageManager._selectedLanguage
            Case -1
                MainForm.HeaderLabel.Text = StringResources.GetString(616396777)
            Case 0
                MainForm.HeaderLabel.Text = StringResources.GetString(616396692)
            Case 1
                MainForm.HeaderLabel.Text = StringResources.GetString(616396720)
            Case 2
                MainForm.HeaderLabel.Text = StringResources.GetString(616396379)
            Case 3
                MainForm.HeaderLabel.Text = StringResources.GetString(616396359)
            Case 4
                MainForm.HeaderLabel.Text = StringResources.GetString(616396298)
            Case 5
                MainForm.HeaderLabel.Text = StringResources.GetString(616396345)
            Case 6
                MainForm.HeaderLabel.Text = StringResources.GetString(616396508)
        End Select

        Select Case LanguageManager._selectedLanguage
            Case -1
                Tips.SetToolTip(OptimizeButton, StringResources.GetString(616396487))
            Case 0
                Tips.SetToolTip(OptimizeButton, StringResources.GetString(616396441))
            Case 1
                Tips.SetToolTip(OptimizeButton, StringResources.GetString(616396475))
            Case 2
                Tips.SetToolTip(OptimizeButton, StringResources.GetString(616395100))
            Case 3
                Tips.SetToolTip(OptimizeButton, StringResources.GetString(616395133))
            Case 4
                Tips.SetToolTip(OptimizeButton, StringResources.GetString(616395022))
            Case 5
                Tips.SetToolTip(OptimizeButton, StringResources.GetString(616395059))
            Case 6
                Tips.SetToolTip(OptimizeButton, StringResources.GetString(616395240))
        End Select

        Select Case LanguageManager._selectedLanguage
            Case -1
                Tips.SetToolTip(NetworkScanButton, StringResources.GetString(616395139))
            Case 0
                Tips.SetToolTip(NetworkScanButton, StringResources.GetString(616395170))
            Case 1
                Tips.SetToolTip(NetworkScanButton, StringResources.GetString(616394877))
            Case 2
                Tips.SetToolTip(NetworkScanButton, StringResources.GetString(616394762))
            Case 3
                Tips.SetToolTip(NetworkScanButton, StringResources.GetString(616394797))
            Case 4
                Tips.SetToolTip(NetworkScanButton, StringResources.GetString(616394988))
            Case 5
                Tips.SetToolTip(NetworkScanButton, StringResources.GetString(616394899))
            Case 6
                Tips.SetToolTip(NetworkScanButton, StringResources.GetString(616395602))
        End Select

        MainForm.Poli = String.Empty

        HardwareIconThree.Visible = False
        HardwareIconFive.Visible = False
        HardwareIconFour.Visible = False
        HardwareIconTwo.Visible = False
        HardwareIconOne.Visible = False

        ErrorIcon.Visible = False
        StatusIconTwo.Visible = False
        StatusIconOne.Visible = False
        WarningIcon.Visible = False
        PingOkIcon.Visible = False

        StatusIconFour.Visible = False
        StatusIconSix.Visible = False
        StatusIconFive.Visible = False
        HealthGoodIcon.Visible = False
        HealthBestIcon.Visible = False

        If Not MainForm.HasAdminRights Then
            MainForm.StatusTextLabel.Text = StringResources.GetString(616395545)
            MainForm.StatusHintLabel.Text = StringResources.GetString(616395530)
            ShowNoAdminRightsWarning()
            Exit Sub
        End If

        With Tips
            .IsBalloon = True
            .ToolTipIcon = ToolTipIcon.None
            .BackColor = Color.White
            .ForeColor = Color.Black
            .UseFading = True
            .UseAnimation = True
            .AutoPopDelay = 8000
            .InitialDelay = 300
            .ReshowDelay = 200
            .ShowAlways = True
            .OwnerDraw = True
        End With
        AddHandler Tips.Draw, AddressOf Tips_Draw

        Select Case LanguageManager._selectedLanguage
            Case -1
                Tips.SetToolTip(DiagnosticsButton, StringResources.GetString(616395552))
            Case 0
                Tips.SetToolTip(DiagnosticsButton, StringResources.GetString(616395722))
            Case 1
                Tips.SetToolTip(DiagnosticsButton, StringResources.GetString(616395753))
            Case 2
                Tips.SetToolTip(DiagnosticsButton, StringResources.GetString(616395670))
            Case 3
                Tips.SetToolTip(DiagnosticsButton, StringResources.GetString(616395699))
            Case 4
                Tips.SetToolTip(DiagnosticsButton, StringResources.GetString(616395332))
            Case 5
                Tips.SetToolTip(DiagnosticsButton, StringResources.GetString(616395289))
            Case 6
                Tips.SetToolTip(DiagnosticsButton, StringResources.GetString(616395300))
        End Select

        Select Case LanguageManager._selectedLanguage
            Case -1
                Tips.SetToolTip(OpenLinkButton, StringResources.GetString(616395509))
            Case 0
                Tips.SetToolTip(OpenLinkButton, StringResources.GetString(616395407))
            Case 1
                Tips.SetToolTip(OpenLinkButton, StringResources.GetString(616394070))
            Case 2
                Tips.SetToolTip(OpenLinkButton, StringResources.GetString(616394086))
            Case 3
                Tips.SetToolTip(OpenLinkButton, StringResources.GetString(616394024))
            Case 4
                Tips.SetToolTip(OpenLinkButton, StringResources.GetString(616394121))
            Case 5
                Tips.SetToolTip(OpenLinkButton, StringResources.GetString(616394152))
            Case 6
                Tips.SetToolTip(OpenLinkButton, StringResources.GetString(616393833))
        End Select

        Select Case LanguageManager._selectedLanguage
            Case -1
                Tips.SetToolTip(RunCheckButton, StringResources.GetString(616393772))
            Case 0
                Tips.SetToolTip(RunCheckButton, StringResources.GetString(616393924))
            Case 1
                Tips.SetToolTip(RunCheckButton, StringResources.GetString(616393864))
            Case 2
                Tips.SetToolTip(RunCheckButton, StringResources.GetString(616394587))
            Case 3
                Tips.SetToolTip(RunCheckButton, StringResources.GetString(616394594))
            Case 4
                Tips.SetToolTip(RunCheckButton, StringResources.GetString(616394715))
            Case 5
                Tips.SetToolTip(RunCheckButton, StringResources.GetString(616394738))
            Case 6
                Tips.SetToolTip(RunCheckButton, StringResources.GetString(616394677))
        End Select

        'GetSystemInfo
        Dim uptimeDays As Integer = GetUptimeDays()
        uptimeText = GetUptimeText()
        CaptionLabelTwo.Text = String.Format(StringResources.GetString(616394354), uptimeText)
        UpdateSystemInfo()
        GetCPUName()
        GetMemoryInfo()
        ShowNetworkStatus()
        RunSystemQuery()
        LogListBox.Items.Clear()

        Select Case LanguageManager._selectedLanguage
            Case -1
                AddLogLine(StringResources.GetString(616394339))
            Case 0
                AddLogLine(StringResources.GetString(616394242))
            Case 1
                AddLogLine(StringResources.GetString(616394279))
            Case 2
                AddLogLine(StringResources.GetString(616394495))
            Case 3
                AddLogLine(StringResources.GetString(616394391))
            Case 4
                AddLogLine(StringResources.GetString(616393026))
            Case 5
                AddLogLine(StringResources.GetString(616393059))
            Case 6
                AddLogLine(StringResources.GetString(616393182))
        End Select

        ShowHealthRating()
        ShowSecurityTips()
    End Sub

#Region "System INFO"

    Private Function GetUptimeDays() As Integer
        Dim uptimeDays As Integer = 0
        Try
            Dim operatingSystem As New ManagementObject(StringResources.GetString(616393115))
            Dim bootTime As DateTime = ManagementDateTimeConverter.ToDateTime(operatingSystem(StringResources.GetString(616393145)).ToString())
            uptimeDays = CInt((DateTime.Now - bootTime).TotalDays)
        Catch
        End Try
        Return uptimeDays
    End Function

    Private Function GetUptimeText() As String
        Dim activityDetails As List(Of String)
        Try
            Dim operatingSystem As New ManagementObject(StringResources.GetString(616393115))
            Dim days, hours, minutes As Integer
            Dim bootTime As DateTime = ManagementDateTimeConverter.ToDateTime(operatingSystem(StringResources.GetString(616393145)).ToString())
            Dim timeSinceStart As TimeSpan = DateTime.Now - bootTime
            days = timeSinceStart.Days
            hours = timeSinceStart.Hours
            minutes = timeSinceStart.Minutes
            activityDetails = New List(Of String)()
            If days > 0 Then
                activityDetails.Add(String.Format(StringResources.GetString(616393134), days))
            End If
            If hours > 0 Then
                activityDetails.Add(String.Format(StringResources.GetString(616392794), hours))
            End If
            If minutes > 0 Then
                activityDetails.Add(String.Format(StringResources.GetString(616392790), minutes))
            End If
            If activityDetails.Count = 0 Then
                activityDetails.Add(StringResources.GetString(616392772))
            End If
            Return String.Join(StringResources.GetString(616392816), activityDetails)
        Catch ex As Exception
            Return StringResources.GetString(616392808)
        End Try
    End Function

    Private Sub UpdateSystemInfo()
        Try
            Dim nDriveC As New DriveInfo(StringResources.GetString(616392802))

            Dim nTotalGB As Integer = CInt(nDriveC.TotalSize / 1024 ^ 3)
            Dim freeGB As Integer = CInt(nDriveC.AvailableFreeSpace / 1024 ^ 3)
            Dim usedGB As Integer = nTotalGB - freeGB
            Dim freePercent As Integer = CInt(freeGB / nTotalGB * 100)
            Dim graphicsInfo As String = GetGraphicsCardInfo()

            Select Case LanguageManager._selectedLanguage
                Case -1
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616392730), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                    If freePercent < 25 Then
                        AddLogLine(String.Format(StringResources.GetString(616392751), freePercent))
                    End If
                Case 0
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616392880), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                    If freePercent < 25 Then
                        AddLogLine(String.Format(StringResources.GetString(616393593), freePercent))
                    End If
                Case 1
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616393673), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                    If freePercent < 25 Then
                        AddLogLine(String.Format(StringResources.GetString(616393617), freePercent))
                    End If
                Case 2
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616393244), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                    If freePercent < 25 Then
                        AddLogLine(String.Format(StringResources.GetString(616393254), freePercent))
                    End If
                Case 3
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616393384), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                    If freePercent < 25 Then
                        AddLogLine(String.Format(StringResources.GetString(616391995), freePercent))
                    End If
                Case 4
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616391750), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                    If freePercent < 25 Then
                        AddLogLine(String.Format(StringResources.GetString(616391735), freePercent))
                    End If
                Case 5
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616391834), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                    If freePercent < 25 Then
                        AddLogLine(String.Format(StringResources.GetString(616392457), freePercent))
                    End If
                Case 6
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616392630), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                    If freePercent < 25 Then
                        AddLogLine(String.Format(StringResources.GetString(616392201), freePercent))
                    End If
            End Select

            Select Case LanguageManager._selectedLanguage
                Case -1
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616392730), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                Case 0
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616392880), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                Case 1
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616393673), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                Case 2
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616393244), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                Case 3
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616393384), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                Case 4
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616391750), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                Case 5
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616391834), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
                Case 6
                    CaptionLabelOne.Text = String.Format(StringResources.GetString(616392630), nTotalGB, freeGB, freePercent, Environment.NewLine, graphicsInfo)
            End Select

            If freePercent < 25 Then
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        AddLogLine(String.Format(StringResources.GetString(616392751), freePercent))
                    Case 0
                        AddLogLine(String.Format(StringResources.GetString(616392378), freePercent))
                    Case 1
                        AddLogLine(String.Format(StringResources.GetString(616390969), freePercent))
                    Case 2
                        AddLogLine(String.Format(StringResources.GetString(616391098), freePercent))
                    Case 3
                        AddLogLine(String.Format(StringResources.GetString(616390661), freePercent))
                    Case 4
                        AddLogLine(String.Format(StringResources.GetString(616391430), freePercent))
                    Case 5
                        AddLogLine(String.Format(StringResources.GetString(616391657), freePercent))
                    Case 6
                        AddLogLine(String.Format(StringResources.GetString(616392201), freePercent))
                End Select
            End If
        Catch ex As Exception
            CaptionLabelOne.Text = StringResources.GetString(616391420)
        End Try
    End Sub

    Private Function GetGraphicsCardInfo() As String
        Dim adapterName As String, graphicsInfo As String

        Try
            Dim adapterVendor As String
            Dim videoControllerSearcher As New ManagementObjectSearcher(StringResources.GetString(616391400))
            For Each videoController As ManagementObject In videoControllerSearcher.Get()
                adapterName = If(videoController(StringResources.GetString(616391355)), String.Empty).ToString()
                adapterVendor = If(videoController(StringResources.GetString(616391351)), String.Empty).ToString()
                If adapterVendor.Contains(StringResources.GetString(616391335)) OrElse adapterName.ToUpper().Contains(StringResources.GetString(616391335)) Then
                    graphicsInfo = StringResources.GetString(616389969) & adapterName & StringResources.GetString(616389965)
                    Return graphicsInfo
                End If
                If adapterVendor.Contains(StringResources.GetString(616389957)) OrElse adapterName.ToUpper().Contains(StringResources.GetString(616389957)) Then
                    graphicsInfo = StringResources.GetString(616390015) & adapterName & StringResources.GetString(616389965)
                    Return graphicsInfo
                End If
            Next
        Catch ex As Exception

        End Try
        graphicsInfo = StringResources.GetString(616389995)
        Return graphicsInfo
    End Function

    Private Sub GetCPUName()
        Try
            Dim cpuSearcher As New ManagementObjectSearcher(StringResources.GetString(616389913))
            For Each processor As ManagementObject In cpuSearcher.Get()
                DetailLabel.Text = processor(StringResources.GetString(616389935)).ToString()
            Next
        Catch ex As Exception
            DetailLabel.Text = StringResources.GetString(616391420)
        End Try
    End Sub

    Private Sub GetMemoryInfo()
        Try
            Dim totalRamGB As Double = Math.Round(My.Computer.Info.TotalPhysicalMemory / 1024 ^ 3, 2)
            Select Case LanguageManager._selectedLanguage
                Case -1
                    MemoryLabel.Text = String.Format(StringResources.GetString(616390106), totalRamGB)
                Case 0
                    MemoryLabel.Text = String.Format(StringResources.GetString(616390085), totalRamGB)
                Case 1
                    MemoryLabel.Text = String.Format(StringResources.GetString(616390115), totalRamGB)
                Case 2
                    MemoryLabel.Text = String.Format(StringResources.GetString(616390031), totalRamGB)
                Case 3
                    MemoryLabel.Text = String.Format(StringResources.GetString(616390060), totalRamGB)
                Case 4
                    MemoryLabel.Text = String.Format(StringResources.GetString(616389751), totalRamGB)
                Case 5
                    MemoryLabel.Text = String.Format(StringResources.GetString(616389652), totalRamGB)
                Case 6
                    MemoryLabel.Text = String.Format(StringResources.GetString(616389843), totalRamGB)
            End Select

        Catch ex As Exception
            MemoryLabel.Text = StringResources.GetString(616389860)
        End Try
    End Sub

    Private Sub ShowNetworkStatus()
        StatusIconTwo.Visible = True
        Try
            NetworkListBox.Items.Clear()

            Dim adapters As IEnumerable(Of NetworkInterface) =
                NetworkInterface.GetAllNetworkInterfaces() _
            .Where(Function(adapter) adapter.OperationalStatus = OperationalStatus.Up AndAlso
                        (adapter.NetworkInterfaceType = NetworkInterfaceType.Wireless80211 OrElse
                         adapter.NetworkInterfaceType = NetworkInterfaceType.Ethernet))

            For Each adapter As NetworkInterface In adapters
                If adapter.NetworkInterfaceType = NetworkInterfaceType.Wireless80211 Then
                    Select Case LanguageManager._selectedLanguage
                        Case -1
                            NetworkListBox.Items.Add(StringResources.GetString(616389772))
                        Case 0
                            NetworkListBox.Items.Add(StringResources.GetString(616389813))
                        Case 1
                            NetworkListBox.Items.Add(StringResources.GetString(616390493))
                        Case 2
                            NetworkListBox.Items.Add(StringResources.GetString(616390469))
                        Case 3
                            NetworkListBox.Items.Add(StringResources.GetString(616390509))
                        Case 4
                            NetworkListBox.Items.Add(StringResources.GetString(616390456))
                        Case 5
                            NetworkListBox.Items.Add(StringResources.GetString(616390435))
                        Case 6
                            NetworkListBox.Items.Add(StringResources.GetString(616390650))
                    End Select
                ElseIf adapter.NetworkInterfaceType = NetworkInterfaceType.Ethernet Then
                    Select Case LanguageManager._selectedLanguage
                        Case -1
                            NetworkListBox.Items.Add(StringResources.GetString(616390555))
                        Case 0
                            NetworkListBox.Items.Add(StringResources.GetString(616390535))
                        Case 1
                            NetworkListBox.Items.Add(StringResources.GetString(616390561))
                        Case 2
                            NetworkListBox.Items.Add(StringResources.GetString(616390218))
                        Case 3
                            NetworkListBox.Items.Add(StringResources.GetString(616390261))
                        Case 4
                            NetworkListBox.Items.Add(StringResources.GetString(616390150))
                        Case 5
                            NetworkListBox.Items.Add(StringResources.GetString(616390197))
                        Case 6
                            NetworkListBox.Items.Add(StringResources.GetString(616390348))
                    End Select
                End If

                Dim ipInfo As UnicastIPAddressInformation =
                    adapter.GetIPProperties().UnicastAddresses _
                    .FirstOrDefault(Function(ip) ip.Address.AddressFamily = AddressFamily.InterNetwork)
                If ipInfo IsNot Nothing Then
                    Select Case LanguageManager._selectedLanguage
                        Case -1
                            NetworkListBox.Items.Add(StringResources.GetString(616390391) & ipInfo.Address.ToString())
                        Case 0
                            NetworkListBox.Items.Add(StringResources.GetString(616390300) & ipInfo.Address.ToString())
                        Case 1
                            NetworkListBox.Items.Add(StringResources.GetString(616390276) & ipInfo.Address.ToString())
                        Case 2
                            NetworkListBox.Items.Add(StringResources.GetString(616390318) & ipInfo.Address.ToString())
                        Case 3
                            NetworkListBox.Items.Add(StringResources.GetString(616388950) & ipInfo.Address.ToString())
                        Case 4
                            NetworkListBox.Items.Add(StringResources.GetString(616388977) & ipInfo.Address.ToString())
                        Case 5
                            NetworkListBox.Items.Add(StringResources.GetString(616388966) & ipInfo.Address.ToString())
                        Case 6
                            NetworkListBox.Items.Add(StringResources.GetString(616388869) & ipInfo.Address.ToString())
                    End Select

                    StatusIconTwo.Visible = False
                    HardwareIconOne.Visible = True
                Else
                    StatusIconTwo.Visible = False
                    HardwareIconThree.Visible = True
                End If

                If adapter.NetworkInterfaceType = NetworkInterfaceType.Wireless80211 Then
                    Select Case LanguageManager._selectedLanguage
                        Case -1
                            NetworkListBox.Items.Add(StringResources.GetString(616389082) & adapter.Description)
                        Case 0
                            NetworkListBox.Items.Add(StringResources.GetString(616389062) & adapter.Description)
                        Case 1
                            NetworkListBox.Items.Add(StringResources.GetString(616389091) & adapter.Description)
                        Case 2
                            NetworkListBox.Items.Add(StringResources.GetString(616388997) & adapter.Description)
                        Case 3
                            NetworkListBox.Items.Add(StringResources.GetString(616389024) & adapter.Description)
                        Case 4
                            NetworkListBox.Items.Add(StringResources.GetString(616388731) & adapter.Description)
                        Case 5
                            NetworkListBox.Items.Add(StringResources.GetString(616388630) & adapter.Description)
                        Case 6
                            NetworkListBox.Items.Add(StringResources.GetString(616388645) & adapter.Description)
                    End Select
                End If
            Next

            Dim ping As New Ping()
            Dim reply As PingReply = ping.Send(AppConfig.PingHost, 1000)

            If reply.Status = IPStatus.Success Then
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        AddLogLine(StringResources.GetString(616388834))
                    Case 0
                        AddLogLine(StringResources.GetString(616388736))
                    Case 1
                        AddLogLine(StringResources.GetString(616388782))
                    Case 2
                        AddLogLine(StringResources.GetString(616389454))
                    Case 3
                        AddLogLine(StringResources.GetString(616389472))
                    Case 4
                        AddLogLine(StringResources.GetString(616389417))
                    Case 5
                        AddLogLine(StringResources.GetString(616389598))
                    Case 6
                        AddLogLine(StringResources.GetString(616389533))
                End Select
                StatusIconTwo.Visible = False
                PingOkIcon.Visible = True
            Else
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        AddLogLine(StringResources.GetString(616389548))
                    Case 0
                        AddLogLine(StringResources.GetString(616389193))
                    Case 1
                        AddLogLine(StringResources.GetString(616389227))
                    Case 2
                        AddLogLine(StringResources.GetString(616389133))
                    Case 3
                        AddLogLine(StringResources.GetString(616389166))
                    Case 4
                        AddLogLine(StringResources.GetString(616389275))
                    Case 5
                        AddLogLine(StringResources.GetString(616389248))
                    Case 6
                        AddLogLine(StringResources.GetString(616387925))
                End Select
                StatusIconTwo.Visible = False
                ErrorIcon.Visible = True
            End If

        Catch ex As Exception
            Select Case LanguageManager._selectedLanguage
                Case -1
                    AddLogLine(StringResources.GetString(616387940) & ex.Message)
                Case 0
                    AddLogLine(StringResources.GetString(616387902) & ex.Message)
                Case 1
                    AddLogLine(StringResources.GetString(616388094) & ex.Message)
                Case 2
                    AddLogLine(StringResources.GetString(616387968) & ex.Message)
                Case 3
                    AddLogLine(StringResources.GetString(616387662) & ex.Message)
                Case 4
                    AddLogLine(StringResources.GetString(616387637) & ex.Message)
                Case 5
                    AddLogLine(StringResources.GetString(616387792) & ex.Message)
                Case 6
                    AddLogLine(StringResources.GetString(616387723) & ex.Message)
            End Select

            HardwareIconThree.Visible = True
        End Try
    End Sub
#End Region

#Region "TOOLS"

    Private Sub DiagnosticsButton_Click(sender As Object, e As EventArgs) Handles DiagnosticsButton.Click
        LogListBox.Items.Clear()
        LogListBox.Refresh()
        RunSystemQuery()
    End Sub

    Private Sub RunSystemQuery()
        Try
            Dim queryProcess As New Process()
            With queryProcess.StartInfo
                .FileName = StringResources.GetString(616388438)
                .Arguments = StringResources.GetString(616388418)
                .UseShellExecute = False
                .RedirectStandardOutput = True
                .CreateNoWindow = True
            End With
            queryProcess.Start()
            Dim output As String = queryProcess.StandardOutput.ReadToEnd()
            queryProcess.WaitForExit()

            Dim firstValue As String = String.Empty
            Dim secondValue As String = String.Empty
            Dim thirdValue As String = String.Empty

            For Each line As String In output.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                If line.Trim().StartsWith(StringResources.GetString(616388461), StringComparison.OrdinalIgnoreCase) AndAlso firstValue = String.Empty Then
                    firstValue = line.Split(":"c)(1).Trim()
                ElseIf line.Trim().StartsWith(StringResources.GetString(616388376), StringComparison.OrdinalIgnoreCase) Then
                    secondValue = line.Split(":"c)(1).Trim()
                ElseIf line.Trim().StartsWith(StringResources.GetString(616388373), StringComparison.OrdinalIgnoreCase) Then
                    thirdValue = line.Split(":"c)(1).Trim() & StringResources.GetString(616388415)
                End If
            Next

            If firstValue <> String.Empty Then
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        AddLogLine(String.Format(StringResources.GetString(616388395), firstValue, secondValue, thirdValue))
                    Case 0
                        AddLogLine(String.Format(StringResources.GetString(616388550), firstValue, secondValue, thirdValue))
                    Case 1
                        AddLogLine(String.Format(StringResources.GetString(616388502), firstValue, secondValue, thirdValue))
                    Case 2
                        AddLogLine(String.Format(StringResources.GetString(616388516), firstValue, secondValue, thirdValue))
                    Case 3
                        AddLogLine(String.Format(StringResources.GetString(616388211), firstValue, secondValue, thirdValue))
                    Case 4
                        AddLogLine(String.Format(StringResources.GetString(616388312), firstValue, secondValue, thirdValue))
                    Case 5
                        AddLogLine(String.Format(StringResources.GetString(616388249), firstValue, secondValue, thirdValue))
                    Case 6
                        AddLogLine(String.Format(StringResources.GetString(616386892), firstValue, secondValue, thirdValue))
                End Select
            Else
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        PingStatusLabel.Text = StringResources.GetString(616386823)
                        AddLogLine(StringResources.GetString(616386823))
                    Case 0
                        PingStatusLabel.Text = StringResources.GetString(616386850)
                        AddLogLine(StringResources.GetString(616386850))
                    Case 1
                        PingStatusLabel.Text = StringResources.GetString(616387021)
                        AddLogLine(StringResources.GetString(616387021))
                    Case 2
                        PingStatusLabel.Text = StringResources.GetString(616387063)
                        AddLogLine(StringResources.GetString(616387063))
                    Case 3
                        PingStatusLabel.Text = StringResources.GetString(616386961)
                        AddLogLine(StringResources.GetString(616386961))
                    Case 4
                        PingStatusLabel.Text = StringResources.GetString(616386990)
                        AddLogLine(StringResources.GetString(616386990))
                    Case 5
                        PingStatusLabel.Text = StringResources.GetString(616386647)
                        AddLogLine(StringResources.GetString(616386647))
                    Case 6
                        PingStatusLabel.Text = StringResources.GetString(616386668)
                        AddLogLine(StringResources.GetString(616386668))
                End Select
            End If
        Catch ex As Exception
            Select Case LanguageManager._selectedLanguage
                Case -1
                    AddLogLine(StringResources.GetString(616386561))
                Case 0
                    AddLogLine(StringResources.GetString(616386781))
                Case 1
                    AddLogLine(StringResources.GetString(616386788))
                Case 2
                    AddLogLine(StringResources.GetString(616386740))
                Case 3
                    AddLogLine(StringResources.GetString(616387448))
                Case 4
                    AddLogLine(StringResources.GetString(616387369))
                Case 5
                    AddLogLine(StringResources.GetString(616387528))
                Case 6
                    AddLogLine(StringResources.GetString(616387465))
            End Select
        End Try
    End Sub

    Private Sub ProcessListButton_Click(sender As Object, e As EventArgs) Handles ProcessListButton.Click
        LogListBox.Items.Clear()
        LogListBox.Refresh()
        ListProcesses()
    End Sub

    Private Sub RunCheckButton_Click(sender As Object, e As EventArgs) Handles RunCheckButton.Click
        LaunchSystemTool()
    End Sub

    Private Sub LaunchSystemTool()
        Dim attempts As New List(Of String)()
        Dim started As Boolean = False
        Dim lastError As Exception = Nothing

        Try
            attempts.Add(StringResources.GetString(616387152))
            Process.Start(New ProcessStartInfo(StringResources.GetString(616387152)) With {.UseShellExecute = True})
            started = True
            Return
        Catch ex As Exception
            lastError = ex
        End Try

        Try
            attempts.Add(StringResources.GetString(616387196))
            Process.Start(New ProcessStartInfo(StringResources.GetString(616387196)) With {.UseShellExecute = True})
            started = True
            Return
        Catch ex As Exception
            lastError = ex
        End Try

        Try
            attempts.Add(StringResources.GetString(616387103))
            Dim toolPath As String = Path.Combine(Environment.SystemDirectory, StringResources.GetString(616387103))
            Process.Start(New ProcessStartInfo(toolPath) With {.UseShellExecute = True, .Verb = StringResources.GetString(616387073)})
            started = True
            Return
        Catch ex As Exception
            lastError = ex
        End Try

        If Not started Then
            AddLogLine(StringResources.GetString(616387133) & String.Join(StringResources.GetString(616387284), attempts) & StringResources.GetString(616387277) & If(lastError IsNot Nothing, lastError.Message, StringResources.GetString(616387327)))
        End If
    End Sub

    Private Sub ListProcesses()
        Try
            Dim listProcess As New Process()
            With listProcess.StartInfo
                .FileName = StringResources.GetString(616387299)
                .Arguments = StringResources.GetString(616387220)
                .UseShellExecute = False
                .RedirectStandardOutput = True
                .CreateNoWindow = True
            End With
            listProcess.Start()
            Dim output As String = listProcess.StandardOutput.ReadToEnd()
            listProcess.WaitForExit()

            Dim entries As New List(Of String)()
            For Each line As String In output.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                If Not line.Trim().StartsWith(StringResources.GetString(616385898)) AndAlso line.Trim() <> String.Empty AndAlso Not line.Trim().StartsWith(StringResources.GetString(616385821)) Then
                    Dim parts As String() = line.Trim().Split(New String() {StringResources.GetString(616392816)}, 2, StringSplitOptions.RemoveEmptyEntries)
                    If parts.Length >= 1 Then
                        Dim entryName As String = parts(0).Trim()
                        If parts.Length >= 2 Then
                            entryName = parts(1).Trim()
                        End If
                        entries.Add(entryName)
                    End If
                End If
            Next

            If entries.Count > 0 Then
                For Each entry As String In entries
                    Select Case LanguageManager._selectedLanguage
                        Case -1
                            AddLogLine(String.Format(StringResources.GetString(616385815), entry))
                        Case 0
                            AddLogLine(String.Format(StringResources.GetString(616385832), entry))
                        Case 1
                            AddLogLine(String.Format(StringResources.GetString(616385993), entry))
                        Case 2
                            AddLogLine(String.Format(StringResources.GetString(616386026), entry))
                        Case 3
                            AddLogLine(String.Format(StringResources.GetString(616385930), entry))
                        Case 4
                            AddLogLine(String.Format(StringResources.GetString(616385621), entry))
                        Case 5
                            AddLogLine(String.Format(StringResources.GetString(616385654), entry))
                        Case 6
                            AddLogLine(String.Format(StringResources.GetString(616385543), entry))
                    End Select
                Next
            Else
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        AddLogLine(StringResources.GetString(616385738))
                    Case 0
                        AddLogLine(StringResources.GetString(616385760))
                    Case 1
                        AddLogLine(StringResources.GetString(616385722))
                    Case 2
                        AddLogLine(StringResources.GetString(616386378))
                    Case 3
                        AddLogLine(StringResources.GetString(616386407))
                    Case 4
                        AddLogLine(StringResources.GetString(616386504))
                    Case 5
                        AddLogLine(StringResources.GetString(616386559))
                    Case 6
                        AddLogLine(StringResources.GetString(616386482))
                End Select
            End If
        Catch ex As Exception
            Select Case LanguageManager._selectedLanguage
                Case -1
                    AddLogLine(StringResources.GetString(616386165))
                Case 0
                    AddLogLine(StringResources.GetString(616386053))
                Case 1
                    AddLogLine(StringResources.GetString(616386240))
                Case 2
                    AddLogLine(StringResources.GetString(616386196))
                Case 3
                    AddLogLine(StringResources.GetString(616384860))
                Case 4
                    AddLogLine(StringResources.GetString(616384773))
                Case 5
                    AddLogLine(StringResources.GetString(616384814))
                Case 6
                    AddLogLine(StringResources.GetString(616384999))
            End Select
        End Try
    End Sub

    Private Sub TimeTwoSecondWait()
        Dim startTime As DateTime = DateTime.Now
        Thread.Sleep(2000)

        Dim elapsedSeconds As Double = (DateTime.Now - startTime).TotalSeconds

        If elapsedSeconds < 3 Then
            AddLogLine(StringResources.GetString(616384934))
        ElseIf elapsedSeconds < 6 Then
            AddLogLine(StringResources.GetString(616384619))
        Else
            AddLogLine(StringResources.GetString(616384550))
        End If
    End Sub

    Private Sub RunBenchmark()
        Dim stopwatch As New Stopwatch()
        stopwatch.Start()

        Dim sumOfRoots As Double = 0
        For i As Integer = 1 To 1000000
            sumOfRoots += Math.Sqrt(i)
        Next

        stopwatch.Stop()

        Dim speedRating As String =
        If(stopwatch.ElapsedMilliseconds < 100, StringResources.GetString(616384668),
           If(stopwatch.ElapsedMilliseconds < 500, StringResources.GetString(616384736), StringResources.GetString(616384757)))

        AddLogLine(String.Format(StringResources.GetString(616384649), speedRating, stopwatch.ElapsedMilliseconds))
    End Sub

#End Region

#Region "Verify the HEALTH"

    Private Sub ShowHealthRatingUntranslated()
        Dim score As Integer = 0

        Dim memoryAvailableGB As Double = My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 3
        If memoryAvailableGB > 4 Then
            score += 2
        ElseIf memoryAvailableGB > 2 Then
            score += 1
        End If

        Dim systemDrive As New DriveInfo(StringResources.GetString(616392802))
        Dim diskFreePercent As Double = systemDrive.AvailableFreeSpace / systemDrive.TotalSize * 100
        If diskFreePercent > 30 Then
            score += 2
        ElseIf diskFreePercent > 15 Then
            score += 1
        End If

        If GetUptimeDays() < 3 Then
            score += 1
        End If

        If GetGraphicsCardInfo().ToUpper().Contains(StringResources.GetString(616391335)) Then
            score += 2
        End If

        If score >= 6 AndAlso score <= 7 Then
            AddLogLine(StringResources.GetString(616384673))
            DiskStatusLabel.Text = StringResources.GetString(616384673)
            HealthBestIcon.Visible = True
        ElseIf score >= 4 AndAlso score <= 5 Then
            AddLogLine(StringResources.GetString(616385356))
            DiskStatusLabel.Text = StringResources.GetString(616385356)
            HealthGoodIcon.Visible = True
        ElseIf score >= 2 AndAlso score <= 3 Then
            AddLogLine(StringResources.GetString(616385394))
            DiskStatusLabel.Text = StringResources.GetString(616385394)
            StatusIconFive.Visible = True
        Else
            AddLogLine(StringResources.GetString(616385307))
            DiskStatusLabel.Text = StringResources.GetString(616385307)
            StatusIconSix.Visible = True
        End If
    End Sub

    Private Sub ShowHealthRating()
        Dim score As Integer = 0

        Dim memoryAvailableGB As Double = My.Computer.Info.AvailablePhysicalMemory / 1024 ^ 3
        If memoryAvailableGB > 4 Then
            score += 2
        ElseIf memoryAvailableGB > 2 Then
            score += 1
        End If

        Dim systemDrive As New DriveInfo(StringResources.GetString(616392802))
        Dim diskFreePercent As Double = systemDrive.AvailableFreeSpace / systemDrive.TotalSize * 100
        If diskFreePercent > 30 Then
            score += 2
        ElseIf diskFreePercent > 15 Then
            score += 1
        End If

        If GetUptimeDays() < 3 Then
            score += 1
        End If

        If GetGraphicsCardInfo().ToUpper().Contains(StringResources.GetString(616391335)) Then
            score += 2
        End If

        HealthBestIcon.Visible = False
        HealthGoodIcon.Visible = False
        StatusIconFive.Visible = False
        StatusIconSix.Visible = False

        Select Case LanguageManager._selectedLanguage
            Case -1
                If score >= 6 AndAlso score <= 7 Then
                    AddLogLine(StringResources.GetString(616384673))
                    DiskStatusLabel.Text = StringResources.GetString(616384673)
                    HealthBestIcon.Visible = True
                ElseIf score >= 4 AndAlso score <= 5 Then
                    AddLogLine(StringResources.GetString(616385356))
                    DiskStatusLabel.Text = StringResources.GetString(616385356)
                    HealthGoodIcon.Visible = True
                ElseIf score >= 2 AndAlso score <= 3 Then
                    AddLogLine(StringResources.GetString(616385394))
                    DiskStatusLabel.Text = StringResources.GetString(616385394)
                    StatusIconFive.Visible = True
                Else
                    AddLogLine(StringResources.GetString(616385307))
                    DiskStatusLabel.Text = StringResources.GetString(616385307)
                    StatusIconSix.Visible = True
                End If
            Case 0
                If score >= 6 AndAlso score <= 7 Then
                    AddLogLine(StringResources.GetString(616385281))
                    DiskStatusLabel.Text = StringResources.GetString(616385281)
                    HealthBestIcon.Visible = True
                ElseIf score >= 4 AndAlso score <= 5 Then
                    AddLogLine(StringResources.GetString(616385312))
                    DiskStatusLabel.Text = StringResources.GetString(616385312)
                    HealthGoodIcon.Visible = True
                ElseIf score >= 2 AndAlso score <= 3 Then
                    AddLogLine(StringResources.GetString(616385482))
                    DiskStatusLabel.Text = StringResources.GetString(616385482)
                    StatusIconFive.Visible = True
                Else
                    AddLogLine(StringResources.GetString(616385523))
                    DiskStatusLabel.Text = StringResources.GetString(616385523)
                    StatusIconSix.Visible = True
                End If
            Case 1
                If score >= 6 AndAlso score <= 7 Then
                    AddLogLine(StringResources.GetString(616385435))
                    DiskStatusLabel.Text = StringResources.GetString(616385435)
                    HealthBestIcon.Visible = True
                ElseIf score >= 4 AndAlso score <= 5 Then
                    AddLogLine(StringResources.GetString(616385413))
                    DiskStatusLabel.Text = StringResources.GetString(616385413)
                    HealthGoodIcon.Visible = True
                ElseIf score >= 2 AndAlso score <= 3 Then
                    AddLogLine(StringResources.GetString(616385451))
                    DiskStatusLabel.Text = StringResources.GetString(616385451)
                    StatusIconFive.Visible = True
                Else
                    AddLogLine(StringResources.GetString(616385107))
                    DiskStatusLabel.Text = StringResources.GetString(616385107)
                    StatusIconSix.Visible = True
                End If
            Case 2
                If score >= 6 AndAlso score <= 7 Then
                    AddLogLine(StringResources.GetString(616385144))
                    DiskStatusLabel.Text = StringResources.GetString(616385144)
                    HealthBestIcon.Visible = True
                ElseIf score >= 4 AndAlso score <= 5 Then
                    AddLogLine(StringResources.GetString(616385127))
                    DiskStatusLabel.Text = StringResources.GetString(616385127)
                    HealthGoodIcon.Visible = True
                ElseIf score >= 2 AndAlso score <= 3 Then
                    AddLogLine(StringResources.GetString(616385024))
                    DiskStatusLabel.Text = StringResources.GetString(616385024)
                    StatusIconFive.Visible = True
                Else
                    AddLogLine(StringResources.GetString(616385064))
                    DiskStatusLabel.Text = StringResources.GetString(616385064)
                    StatusIconSix.Visible = True
                End If
            Case 3
                If score >= 6 AndAlso score <= 7 Then
                    AddLogLine(StringResources.GetString(616385232))
                    DiskStatusLabel.Text = StringResources.GetString(616385232)
                    HealthBestIcon.Visible = True
                ElseIf score >= 4 AndAlso score <= 5 Then
                    AddLogLine(StringResources.GetString(616385263))
                    DiskStatusLabel.Text = StringResources.GetString(616385263)
                    HealthGoodIcon.Visible = True
                ElseIf score >= 2 AndAlso score <= 3 Then
                    AddLogLine(StringResources.GetString(616385154))
                    DiskStatusLabel.Text = StringResources.GetString(616385154)
                    StatusIconFive.Visible = True
                Else
                    AddLogLine(StringResources.GetString(616385189))
                    DiskStatusLabel.Text = StringResources.GetString(616385189)
                    StatusIconSix.Visible = True
                End If
            Case 4
                If score >= 6 AndAlso score <= 7 Then
                    AddLogLine(StringResources.GetString(616383868))
                    DiskStatusLabel.Text = StringResources.GetString(616383868)
                    HealthBestIcon.Visible = True
                ElseIf score >= 4 AndAlso score <= 5 Then
                    AddLogLine(StringResources.GetString(616383841))
                    DiskStatusLabel.Text = StringResources.GetString(616383841)
                    HealthGoodIcon.Visible = True
                ElseIf score >= 2 AndAlso score <= 3 Then
                    AddLogLine(StringResources.GetString(616383766))
                    DiskStatusLabel.Text = StringResources.GetString(616383766)
                    StatusIconFive.Visible = True
                Else
                    AddLogLine(StringResources.GetString(616383805))
                    DiskStatusLabel.Text = StringResources.GetString(616383805)
                    StatusIconSix.Visible = True
                End If
            Case 5
                If score >= 6 AndAlso score <= 7 Then
                    AddLogLine(StringResources.GetString(616383778))
                    DiskStatusLabel.Text = StringResources.GetString(616383778)
                    HealthBestIcon.Visible = True
                ElseIf score >= 4 AndAlso score <= 5 Then
                    AddLogLine(StringResources.GetString(616383899))
                    DiskStatusLabel.Text = StringResources.GetString(616383899)
                    HealthGoodIcon.Visible = True
                ElseIf score >= 2 AndAlso score <= 3 Then
                    AddLogLine(StringResources.GetString(616383578))
                    DiskStatusLabel.Text = StringResources.GetString(616383578)
                    StatusIconFive.Visible = True
                Else
                    AddLogLine(StringResources.GetString(616383515))
                    DiskStatusLabel.Text = StringResources.GetString(616383515)
                    StatusIconSix.Visible = True
                End If
            Case 6
                If score >= 6 AndAlso score <= 7 Then
                    AddLogLine(StringResources.GetString(616383706))
                    DiskStatusLabel.Text = StringResources.GetString(616383706)
                    HealthBestIcon.Visible = True
                ElseIf score >= 4 AndAlso score <= 5 Then
                    AddLogLine(StringResources.GetString(616383735))
                    DiskStatusLabel.Text = StringResources.GetString(616383735)
                    HealthGoodIcon.Visible = True
                ElseIf score >= 2 AndAlso score <= 3 Then
                    AddLogLine(StringResources.GetString(616383626))
                    DiskStatusLabel.Text = StringResources.GetString(616383626)
                    StatusIconFive.Visible = True
                Else
                    AddLogLine(StringResources.GetString(616383663))
                    DiskStatusLabel.Text = StringResources.GetString(616383663)
                    StatusIconSix.Visible = True
                End If
        End Select
    End Sub

    Private Sub ShowSecurityTipsAfterLanguageZeroTips()
        Dim securityTips As New List(Of String) From {
            StringResources.GetString(616384322),
            StringResources.GetString(616384284),
            StringResources.GetString(616384319),
            StringResources.GetString(616384295)
        }
        PostSecurityTips(securityTips)
    End Sub

    Private Sub ShowSecurityTips()
        PostSecurityTips(New List(Of String)())
    End Sub

    Private Sub PostSecurityTips(securityTips As List(Of String))
        Select Case LanguageManager._selectedLanguage
            Case -1
                AddLogLine(StringResources.GetString(616384455))
            Case 0
                AddLogLine(StringResources.GetString(616384400))
            Case 1
                AddLogLine(StringResources.GetString(616384437))
            Case 2
                AddLogLine(StringResources.GetString(616384120))
            Case 3
                AddLogLine(StringResources.GetString(616384029))
            Case 4
                AddLogLine(StringResources.GetString(616384220))
            Case 5
                AddLogLine(StringResources.GetString(616384251))
            Case 6
                AddLogLine(StringResources.GetString(616384190))
        End Select

        Select Case LanguageManager._selectedLanguage
            Case -1
                securityTips.AddRange(New String() {StringResources.GetString(616382795), StringResources.GetString(616382838), StringResources.GetString(616382750), StringResources.GetString(616382723)})
            Case 0
                securityTips.AddRange(New String() {StringResources.GetString(616384322), StringResources.GetString(616384284), StringResources.GetString(616384319), StringResources.GetString(616384295)})
            Case 1
                securityTips.AddRange(New String() {StringResources.GetString(616382761), StringResources.GetString(616382916), StringResources.GetString(616382946), StringResources.GetString(616382858)})
            Case 2
                securityTips.AddRange(New String() {StringResources.GetString(616382899), StringResources.GetString(616382559), StringResources.GetString(616382586), StringResources.GetString(616382561)})
            Case 3
                securityTips.AddRange(New String() {StringResources.GetString(616382477), StringResources.GetString(616382678), StringResources.GetString(616382691), StringResources.GetString(616382650)})
            Case 4
                securityTips.AddRange(New String() {StringResources.GetString(616383315), StringResources.GetString(616383352), StringResources.GetString(616383337), StringResources.GetString(616383256)})
            Case 5
                securityTips.AddRange(New String() {StringResources.GetString(616383255), StringResources.GetString(616383276), StringResources.GetString(616383431), StringResources.GetString(616383376)})
            Case 6
                securityTips.AddRange(New String() {StringResources.GetString(616383409), StringResources.GetString(616383052), StringResources.GetString(616383085), StringResources.GetString(616382990)})
        End Select

        For Each tip As String In securityTips
            Thread.Sleep(500)

            Select Case LanguageManager._selectedLanguage
                Case -1
                    AddLogLine(String.Format(StringResources.GetString(616383023), tip))
                Case 0
                    AddLogLine(String.Format(StringResources.GetString(616383023), tip))
                Case 1
                    AddLogLine(String.Format(StringResources.GetString(616383023), tip))
                Case 2
                    AddLogLine(String.Format(StringResources.GetString(616383023), tip))
                Case 3
                    AddLogLine(String.Format(StringResources.GetString(616383178), tip))
                Case 4
                    AddLogLine(String.Format(StringResources.GetString(616383221), tip))
                Case 5
                    AddLogLine(String.Format(StringResources.GetString(616383120), tip))
                Case 6
                    AddLogLine(String.Format(StringResources.GetString(616383163), tip))
            End Select
        Next

        Select Case LanguageManager._selectedLanguage
            Case -1
                AddLogLine(StringResources.GetString(616381786))
            Case 0
                AddLogLine(StringResources.GetString(616381766))
            Case 1
                AddLogLine(StringResources.GetString(616381793))
            Case 2
                AddLogLine(StringResources.GetString(616381707))
            Case 3
                AddLogLine(StringResources.GetString(616381737))
            Case 4
                AddLogLine(StringResources.GetString(616381948))
            Case 5
                AddLogLine(StringResources.GetString(616381923))
            Case 6
                AddLogLine(StringResources.GetString(616381522))
        End Select
    End Sub

    Private Sub NetworkScanButton_Click(sender As Object, e As EventArgs) Handles NetworkScanButton.Click
        LogListBox.Items.Clear()
        Select Case LanguageManager._selectedLanguage
            Case -1
                AddLogLine(StringResources.GetString(616381551))
            Case 0
                AddLogLine(StringResources.GetString(616381484))
            Case 1
                AddLogLine(StringResources.GetString(616381669))
            Case 2
                AddLogLine(StringResources.GetString(616382292))
            Case 3
                AddLogLine(StringResources.GetString(616382211))
            Case 4
                AddLogLine(StringResources.GetString(616382452))
            Case 5
                AddLogLine(StringResources.GetString(616382347))
            Case 6
                AddLogLine(StringResources.GetString(616382076))
        End Select
        ShowHealthRating()
        ShowSecurityTips()
    End Sub

    Private Sub CheckProcesses()
        If Process.GetProcesses().Length > 150 Then
            Select Case LanguageManager._selectedLanguage
                Case -1
                    AddLogLine(StringResources.GetString(616382015))
                Case 0
                    AddLogLine(StringResources.GetString(616382100))
                Case 1
                    AddLogLine(StringResources.GetString(616380699))
                Case 2
                    AddLogLine(StringResources.GetString(616380830))
                Case 3
                    AddLogLine(StringResources.GetString(616380447))
                Case 4
                    AddLogLine(StringResources.GetString(616380670))
                Case 5
                    AddLogLine(StringResources.GetString(616380555))
                Case 6
                    AddLogLine(StringResources.GetString(616381192))
            End Select
        End If

        Select Case LanguageManager._selectedLanguage
            Case -1
                AddLogLine(StringResources.GetString(616381425))
            Case 0
                AddLogLine(StringResources.GetString(616381350))
            Case 1
                AddLogLine(StringResources.GetString(616380975))
            Case 2
                AddLogLine(StringResources.GetString(616381108))
            Case 3
                AddLogLine(StringResources.GetString(616379661))
            Case 4
                AddLogLine(StringResources.GetString(616379876))
            Case 5
                AddLogLine(StringResources.GetString(616379781))
            Case 6
                AddLogLine(StringResources.GetString(616379510))
        End Select

        Select Case LanguageManager._selectedLanguage
            Case -1
                AddLogLine(StringResources.GetString(616379427))
            Case 0
                AddLogLine(StringResources.GetString(616379580))
            Case 1
                AddLogLine(StringResources.GetString(616380217))
            Case 2
                AddLogLine(StringResources.GetString(616380344))
            Case 3
                AddLogLine(StringResources.GetString(616379957))
            Case 4
                AddLogLine(StringResources.GetString(616378710))
            Case 5
                AddLogLine(StringResources.GetString(616378725))
            Case 6
                AddLogLine(StringResources.GetString(616378864))
        End Select
    End Sub

    Private Sub CheckUptime()
        Try
            If Process.GetCurrentProcess().TotalProcessorTime.TotalMinutes > 10 Then
                AddLogLine(StringResources.GetString(616378445))
            End If
            If GetUptimeDays() > 14 Then
                AddLogLine(StringResources.GetString(616378404))
            End If
        Catch
        End Try
    End Sub

    Private Sub PostPrivacyNotes()
        Select Case LanguageManager._selectedLanguage
            Case -1
                AddLogLine(StringResources.GetString(616378551))
                AddLogLine(StringResources.GetString(616379140))
            Case 0
                AddLogLine(StringResources.GetString(616379283))
                AddLogLine(StringResources.GetString(616378888))
            Case 1
                AddLogLine(StringResources.GetString(616379109))
                AddLogLine(StringResources.GetString(616377708))
            Case 2
                AddLogLine(StringResources.GetString(616377845))
                AddLogLine(StringResources.GetString(616377460))
            Case 3
                AddLogLine(StringResources.GetString(616377577))
                AddLogLine(StringResources.GetString(616378112))
            Case 4
                AddLogLine(StringResources.GetString(616378287))
                AddLogLine(StringResources.GetString(616377968))
            Case 5
                AddLogLine(StringResources.GetString(616377871))
                AddLogLine(StringResources.GetString(616378012))
            Case 6
                AddLogLine(StringResources.GetString(616376677))
                AddLogLine(StringResources.GetString(616376772))
        End Select
    End Sub

    Private Sub OptimizeButton_Click(sender As Object, e As EventArgs) Handles OptimizeButton.Click
        LogListBox.Items.Clear()
        Select Case LanguageManager._selectedLanguage
            Case -1
                AddLogLine(StringResources.GetString(616376409))
            Case 0
                AddLogLine(StringResources.GetString(616376362))
            Case 1
                AddLogLine(StringResources.GetString(616376481))
            Case 2
                AddLogLine(StringResources.GetString(616377296))
            Case 3
                AddLogLine(StringResources.GetString(616376899))
            Case 4
                AddLogLine(StringResources.GetString(616377086))
            Case 5
                AddLogLine(StringResources.GetString(616376977))
            Case 6
                AddLogLine(StringResources.GetString(616375676))
        End Select
        CheckProcesses()
        CheckUptime()
        PostPrivacyNotes()
        CheckUptime()
    End Sub

    Private Sub AddLogLine(data As String)
        If LogListBox.InvokeRequired Then
            LogListBox.Invoke(New Action(Of String)(AddressOf AddLogLine), data)
        Else
            LogListBox.Items.Add(data)
        End If
    End Sub

    Private Sub OpenLinkButton_Click(sender As Object, e As EventArgs) Handles OpenLinkButton.Click
        Dim target As String = StringResources.GetString(616375595)
        Try
            Process.Start(target)
        Catch ex As Exception
            MessageBox.Show(StringResources.GetString(616375797))
        End Try
    End Sub

    Private Sub Tips_Draw(sender As Object, e As DrawToolTipEventArgs)
        Dim canvas As Graphics = e.Graphics
        Dim bounds As Rectangle = e.Bounds
        Dim radius As Integer = 6
        Dim outline As New GraphicsPath()
        outline.AddArc(bounds.X, bounds.Y, radius, radius, 180, 90)
        outline.AddArc(bounds.Right - radius, bounds.Y, radius, radius, 270, 90)
        outline.AddArc(bounds.Right - radius, bounds.Bottom - radius, radius, radius, 0, 90)
        outline.AddArc(bounds.X, bounds.Bottom - radius, radius, radius, 90, 90)
        outline.CloseFigure()
        canvas.FillPath(New SolidBrush(Color.White), outline)
        canvas.DrawPath(New Pen(Color.LightGray), outline)
        Dim tipFont As New Font(StringResources.GetString(616375694), 10, FontStyle.Regular)
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        canvas.DrawString(e.ToolTipText, tipFont, Brushes.Black, New PointF(bounds.X + 6, bounds.Y + 4))
    End Sub

    Private Sub ClearListButton_Click(sender As Object, e As EventArgs) Handles ClearListButton.Click
        LogListBox.Items.Clear()
        LogListBox.Refresh()
    End Sub

    Private Sub ShowNoAdminRightsWarning()
        MainForm.StatusCaptionLabel.ForeColor = Color.Red
        MainForm.StatusTextLabel.ForeColor = Color.Red
        MainForm.StatusHintLabel.ForeColor = Color.Red

        Select Case LanguageManager._selectedLanguage
            Case -1
                MainForm.StatusCaptionLabel.Text = StringResources.GetString(616375741)
                MainForm.StatusTextLabel.Text = StringResources.GetString(616395545)
                MainForm.StatusHintLabel.Text = StringResources.GetString(616375718)
            Case 0
                MainForm.StatusCaptionLabel.Text = StringResources.GetString(616375409)
                MainForm.StatusTextLabel.Text = StringResources.GetString(616375322)
                MainForm.StatusHintLabel.Text = StringResources.GetString(616375311)
            Case 1
                MainForm.StatusCaptionLabel.Text = StringResources.GetString(616375508)
                MainForm.StatusTextLabel.Text = StringResources.GetString(616375536)
                MainForm.StatusHintLabel.Text = StringResources.GetString(616375523)
            Case 2
                MainForm.StatusCaptionLabel.Text = StringResources.GetString(616375475)
                MainForm.StatusTextLabel.Text = StringResources.GetString(616376159)
                MainForm.StatusHintLabel.Text = StringResources.GetString(616376133)
            Case 3
                MainForm.StatusCaptionLabel.Text = StringResources.GetString(616376083)
                MainForm.StatusTextLabel.Text = StringResources.GetString(616376096)
                MainForm.StatusHintLabel.Text = StringResources.GetString(616376271)
            Case 4
                MainForm.StatusCaptionLabel.Text = StringResources.GetString(616375888)
                MainForm.StatusTextLabel.Text = StringResources.GetString(616375929)
                MainForm.StatusHintLabel.Text = StringResources.GetString(616375912)
            Case 5
                MainForm.StatusCaptionLabel.Text = StringResources.GetString(616375827)
                MainForm.StatusTextLabel.Text = StringResources.GetString(616375852)
                MainForm.StatusHintLabel.Text = StringResources.GetString(616376013)
            Case 6
                MainForm.StatusCaptionLabel.Text = StringResources.GetString(616375946)
                MainForm.StatusTextLabel.Text = StringResources.GetString(616375981)
                MainForm.StatusHintLabel.Text = StringResources.GetString(616374600)
            Case Else
                MainForm.StatusCaptionLabel.Text = StringResources.GetString(616375741)
                MainForm.StatusTextLabel.Text = StringResources.GetString(616395545)
                MainForm.StatusHintLabel.Text = StringResources.GetString(616375718)
        End Select

        If ActiveForm IsNot Nothing Then
            MainForm.Panel1.Controls.Clear()
            Dim optionsPage As New OptionsForm With {
            .Dock = DockStyle.Fill,
            .TopLevel = False,
            .TopMost = True,
            .FormBorderStyle = FormBorderStyle.None
            }
            MainForm.Panel1.Controls.Add(optionsPage)
            optionsPage.Show()
        End If
    End Sub

#End Region

End Class
