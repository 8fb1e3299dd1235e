' Fills a diagnostics page on Load. It picks localized texts by the saved language, sets up hint
' tooltips and then runs a chain of checks that write into LogList and ChoiceList. Without admin
' rights the page instead shows red localized error texts and embeds an OptionsForm in MainForm's
' panel. Two scores make one combined value: QueryDeviceScore maps a WMI flag to 30, 90 or a
' neutral 50, and MeasureDiskSpeed times a 50 MB write and read of a temp file and caps the result
' at 100. RunChecks and the benchmark button both average these with integer division before
' passing the result to AddScoreLine. Every language switch here reads
' LanguageManager._selectedLanguage, so that field must be set before any of them run.
Imports System.Management
Imports System.IO

Partial Public NotInheritable Class MainForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' As the Load handler, this runs before the form is first shown, so all of it, including
    ''' RunChecks and its disk benchmark, finishes before the page appears. The saved language index
    ''' is copied into LanguageManager._selectedLanguage first because every Select Case below, and
    ''' those in the methods called from here, read that field rather than the local.
    ''' </summary>
    Public Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim savedLanguage As Integer = LanguageManager.LoadSavedLanguage()
        LanguageManager._selectedLanguage = savedLanguage
        LanguageManager.ApplyLanguage(Me, savedLanguage)

        ' The header text is chosen from eight language indexes, -1 through 6. A value outside
        ' that range matches no Case and leaves the header text as it was, while the colour is
        ' still set.
        MainForm.HeaderLabel.ForeColor = Color.Aqua
        Select Case LanguageManager._selectedLanguage
            Case -1 : MainForm.HeaderLabel.Text = StringResources.GetString(616365306)
            Case 0 : MainForm.HeaderLabel.Text = StringResources.GetString(616365283)
            Case 1 : MainForm.HeaderLabel.Text = StringResources.GetString(616365184)
            Case 2 : MainForm.HeaderLabel.Text = StringResources.GetString(616365227)
            Case 3 : MainForm.HeaderLabel.Text = StringResources.GetString(616365896)
            Case 4 : MainForm.HeaderLabel.Text = StringResources.GetString(616365845)
            Case 5 : MainForm.HeaderLabel.Text = StringResources.GetString(616365880)
            Case 6 : MainForm.HeaderLabel.Text = StringResources.GetString(616366023)
        End Select

        ' Without admin rights only the error state is shown: there is no status reset, no tooltip
        ' setup, no opening output line and no check run.
        If Not MainForm.HasAdminRights Then
            ShowErrorState()
        Else
            ' The status labels are emptied so no earlier status text stays visible over the page.
            MainForm.StatusCaptionLabel.Text = String.Empty
            MainForm.StatusTextLabel.Text = String.Empty
            MainForm.StatusHintLabel.Text = String.Empty
            MainForm.StatusTextLabel.Text = String.Empty
            ' All choice, status, footer and detail icons start hidden here. OnBenchmarkClick
            ' later hides only ChoiceIcon A to E again before it measures.
            ChoiceIconF.Visible = False
            ChoiceIconJ.Visible = False
            ChoiceIconI.Visible = False
            ChoiceIconH.Visible = False
            ChoiceIconG.Visible = False
            ChoiceIconC.Visible = False
            ChoiceIconA.Visible = False
            ChoiceIconB.Visible = False
            ChoiceIconD.Visible = False
            ChoiceIconE.Visible = False
            StatusIconC.Visible = False
            StatusIconE.Visible = False
            StatusIconD.Visible = False
            StatusIconB.Visible = False
            StatusIconA.Visible = False
            FooterIconC.Visible = False
            FooterIconE.Visible = False
            FooterIconD.Visible = False
            FooterIconB.Visible = False
            FooterIconA.Visible = False
            DetailIconF.Visible = False
            DetailIconD.Visible = False
            DetailIconB.Visible = False
            DetailIconE.Visible = False
            DetailIconC.Visible = False
            DetailIcon.Visible = False
            Dim tooltip As ToolTip
            If MainForm.HasAdminRights = True Then
                ' With OwnerDrawFixed the list no longer paints its items itself. It raises
                ' DrawItem for each visible item at a fixed item height, so item text appears only
                ' as that event's handler draws it.
                LogList.DrawMode = DrawMode.OwnerDrawFixed
                ' tooltip and HintToolTip name the same component, so settings made through the
                ' local apply to every tip set below.
                tooltip = HintToolTip
                tooltip.IsBalloon = True
                tooltip.ToolTipIcon = ToolTipIcon.None
                tooltip.BackColor = Color.White
                tooltip.ForeColor = Color.Black
                tooltip.UseFading = True
                tooltip.UseAnimation = True
                ' Delays are in milliseconds. A tip appears 300 ms after the pointer rests on a
                ' control and stays 8 seconds, and moving to another control reshows after 200 ms.
                ' ShowAlways keeps tips working while the form isn't the active window.
                tooltip.AutoPopDelay = 8000
                tooltip.InitialDelay = 300
                tooltip.ReshowDelay = 200
                tooltip.ShowAlways = True
                ' With OwnerDraw set, the tip is painted by SystemInfoForm2's DrawRoundedToolTip, which
                ' is attached on the next line.
                tooltip.OwnerDraw = True
                AddHandler HintToolTip.Draw, New DrawToolTipEventHandler(AddressOf SystemInfoForm2.DrawRoundedToolTip)

                ' Each of the eight Selects below gives one button its tip in the selected
                ' language. None has a Case Else, so a language index outside -1 to 6 leaves that
                ' button without a hint.
                Select Case LanguageManager._selectedLanguage
                    Case -1 : HintToolTip.SetToolTip(FullCleanupButton, StringResources.GetString(616365982))
                    Case 0 : HintToolTip.SetToolTip(FullCleanupButton, StringResources.GetString(616365999))
                    Case 1 : HintToolTip.SetToolTip(FullCleanupButton, StringResources.GetString(616365598))
                    Case 2 : HintToolTip.SetToolTip(FullCleanupButton, StringResources.GetString(616365606))
                    Case 3 : HintToolTip.SetToolTip(FullCleanupButton, StringResources.GetString(616365801))
                    Case 4 : HintToolTip.SetToolTip(FullCleanupButton, StringResources.GetString(616364382))
                    Case 5 : HintToolTip.SetToolTip(FullCleanupButton, StringResources.GetString(616364403))
                    Case 6 : HintToolTip.SetToolTip(FullCleanupButton, StringResources.GetString(616364334))
                End Select
                Select Case LanguageManager._selectedLanguage
                    Case -1 : HintToolTip.SetToolTip(DeepAnalysisButton, StringResources.GetString(616364435))
                    Case 0 : HintToolTip.SetToolTip(DeepAnalysisButton, StringResources.GetString(616364457))
                    Case 1 : HintToolTip.SetToolTip(DeepAnalysisButton, StringResources.GetString(616364155))
                    Case 2 : HintToolTip.SetToolTip(DeepAnalysisButton, StringResources.GetString(616364035))
                    Case 3 : HintToolTip.SetToolTip(DeepAnalysisButton, StringResources.GetString(616364241))
                    Case 4 : HintToolTip.SetToolTip(DeepAnalysisButton, StringResources.GetString(616364210))
                    Case 5 : HintToolTip.SetToolTip(DeepAnalysisButton, StringResources.GetString(616364871))
                    Case 6 : HintToolTip.SetToolTip(DeepAnalysisButton, StringResources.GetString(616364848))
                End Select
                Select Case LanguageManager._selectedLanguage
                    Case -1 : HintToolTip.SetToolTip(WebsiteButton, StringResources.GetString(616365047))
                    Case 0 : HintToolTip.SetToolTip(WebsiteButton, StringResources.GetString(616364941))
                    Case 1 : HintToolTip.SetToolTip(WebsiteButton, StringResources.GetString(616364634))
                    Case 2 : HintToolTip.SetToolTip(WebsiteButton, StringResources.GetString(616364655))
                    Case 3 : HintToolTip.SetToolTip(WebsiteButton, StringResources.GetString(616364545))
                    Case 4 : HintToolTip.SetToolTip(WebsiteButton, StringResources.GetString(616364782))
                    Case 5 : HintToolTip.SetToolTip(WebsiteButton, StringResources.GetString(616364681))
                    Case 6 : HintToolTip.SetToolTip(WebsiteButton, StringResources.GetString(616363328))
                End Select
                Select Case LanguageManager._selectedLanguage
                    Case -1 : HintToolTip.SetToolTip(CloseButton, StringResources.GetString(616363267))
                    Case 0 : HintToolTip.SetToolTip(CloseButton, StringResources.GetString(616363484))
                    Case 1 : HintToolTip.SetToolTip(CloseButton, StringResources.GetString(616363501))
                    Case 2 : HintToolTip.SetToolTip(CloseButton, StringResources.GetString(616363445))
                    Case 3 : HintToolTip.SetToolTip(CloseButton, StringResources.GetString(616363076))
                    Case 4 : HintToolTip.SetToolTip(CloseButton, StringResources.GetString(616363229))
                    Case 5 : HintToolTip.SetToolTip(CloseButton, StringResources.GetString(616363254))
                    Case 6 : HintToolTip.SetToolTip(CloseButton, StringResources.GetString(616363869))
                End Select
                Select Case LanguageManager._selectedLanguage
                    Case -1 : HintToolTip.SetToolTip(BenchmarkButton, StringResources.GetString(616363796))
                    Case 0 : HintToolTip.SetToolTip(BenchmarkButton, StringResources.GetString(616363810))
                    Case 1 : HintToolTip.SetToolTip(BenchmarkButton, StringResources.GetString(616364011))
                    Case 2 : HintToolTip.SetToolTip(BenchmarkButton, StringResources.GetString(616363944))
                    Case 3 : HintToolTip.SetToolTip(BenchmarkButton, StringResources.GetString(616363642))
                    Case 4 : HintToolTip.SetToolTip(BenchmarkButton, StringResources.GetString(616363723))
                    Case 5 : HintToolTip.SetToolTip(BenchmarkButton, StringResources.GetString(616363754))
                    Case 6 : HintToolTip.SetToolTip(BenchmarkButton, StringResources.GetString(616362331))
                End Select
                Select Case LanguageManager._selectedLanguage
                    Case -1 : HintToolTip.SetToolTip(RerunChecksButton, StringResources.GetString(616362248))
                    Case 0 : HintToolTip.SetToolTip(RerunChecksButton, StringResources.GetString(616362278))
                    Case 1 : HintToolTip.SetToolTip(RerunChecksButton, StringResources.GetString(616362480))
                    Case 2 : HintToolTip.SetToolTip(RerunChecksButton, StringResources.GetString(616362379))
                    Case 3 : HintToolTip.SetToolTip(RerunChecksButton, StringResources.GetString(616362407))
                    Case 4 : HintToolTip.SetToolTip(RerunChecksButton, StringResources.GetString(616362004))
                    Case 5 : HintToolTip.SetToolTip(RerunChecksButton, StringResources.GetString(616362045))
                    Case 6 : HintToolTip.SetToolTip(RerunChecksButton, StringResources.GetString(616362228))
                End Select
                Select Case LanguageManager._selectedLanguage
                    Case -1 : HintToolTip.SetToolTip(RefreshButton, StringResources.GetString(616362169))
                    Case 0 : HintToolTip.SetToolTip(RefreshButton, StringResources.GetString(616362831))
                    Case 1 : HintToolTip.SetToolTip(RefreshButton, StringResources.GetString(616362766))
                    Case 2 : HintToolTip.SetToolTip(RefreshButton, StringResources.GetString(616362957))
                    Case 3 : HintToolTip.SetToolTip(RefreshButton, StringResources.GetString(616362895))
                    Case 4 : HintToolTip.SetToolTip(RefreshButton, StringResources.GetString(616362520))
                    Case 5 : HintToolTip.SetToolTip(RefreshButton, StringResources.GetString(616362555))
                    Case 6 : HintToolTip.SetToolTip(RefreshButton, StringResources.GetString(616362750))
                End Select
                Select Case LanguageManager._selectedLanguage
                    Case -1 : HintToolTip.SetToolTip(ResetButton, StringResources.GetString(616362659))
                    Case 0 : HintToolTip.SetToolTip(ResetButton, StringResources.GetString(616361339))
                    Case 1 : HintToolTip.SetToolTip(ResetButton, StringResources.GetString(616361238))
                    Case 2 : HintToolTip.SetToolTip(ResetButton, StringResources.GetString(616361262))
                    Case 3 : HintToolTip.SetToolTip(ResetButton, StringResources.GetString(616361466))
                    Case 4 : HintToolTip.SetToolTip(ResetButton, StringResources.GetString(616361393))
                    Case 5 : HintToolTip.SetToolTip(ResetButton, StringResources.GetString(616361052))
                    Case 6 : HintToolTip.SetToolTip(ResetButton, StringResources.GetString(616360977))
                End Select

                ' Unlike the tooltip blocks, this Select has a Case Else that falls back to the -1
                ' text, so an opening line is appended for any language value.
                Dim TextMemBox = String.Empty
                Select Case LanguageManager._selectedLanguage
                    Case -1 : TextMemBox = StringResources.GetString(616360996)
                    Case 0 : TextMemBox = StringResources.GetString(616361167)
                    Case 1 : TextMemBox = StringResources.GetString(616361186)
                    Case 2 : TextMemBox = StringResources.GetString(616361091)
                    Case 3 : TextMemBox = StringResources.GetString(616361133)
                    Case 4 : TextMemBox = StringResources.GetString(616361850)
                    Case 5 : TextMemBox = StringResources.GetString(616361825)
                    Case 6 : TextMemBox = StringResources.GetString(616361730)
                    Case Else
                        TextMemBox = StringResources.GetString(616360996)
                End Select

                ' The opening line goes to the output before RunChecks, so it comes before every
                ' check result.
                AppendOutput(TextMemBox)
                RunChecks()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs the page's checks, from Load and again from Refresh.
    ''' </summary>
    Private Sub RunChecks()
        ' Both scores are computed first, on the UI thread. MeasureDiskSpeed writes and reads 50
        ' MB, so the form doesn't respond until it returns.
        Dim deviceScore As Integer = QueryDeviceScore()
        Dim diskScore As Integer = MeasureDiskSpeed()

        ' Integer division truncates: device 90 and disk 45 give 135 \ 2 = 67, and the fallback
        ' pair 50 and 50 gives 50.
        Dim midScore As Integer = (deviceScore + diskScore) \ 2

        ' The checks run one after another. CheckWmiStatus catches its own exceptions, so a WMI
        ' failure adds a line to the output instead of stopping the calls that follow it.
        CheckWmiStatus()
        AddScoreLine(midScore)
        CheckNetworkStatus()
        ReadNetworkConfig()
        UpdateDriveTotals()
        ListDrives()
        CheckFiles()
    End Sub

    ''' <summary>
    ''' Marks the page as unusable without admin rights. The three MainForm status labels turn red
    ''' and get localized texts, and Case Else reuses the -1 texts so some text appears for any
    ''' language index.
    ''' </summary>
    Private Sub ShowErrorState()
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

        ' Form.ActiveForm is Nothing when no form of the application is active. In that case the
        ' panel keeps its current content and no OptionsForm is embedded.
        If Not Form.ActiveForm Is Nothing Then
            ' The panel's existing controls are removed first, so the OptionsForm fills the panel
            ' alone.
            MainForm.Panel1.Controls.Clear()
            Dim f As New OptionsForm()
            f.Dock = DockStyle.Fill
            ' A Form can be added to a Controls collection only once TopLevel is False; adding a
            ' top-level form throws ArgumentException. That is why this is set before
            ' Controls.Add.
            f.TopLevel = False
            f.TopMost = True
            ' Having no border and Dock set to Fill makes the embedded form look like part of the
            ' panel.
            f.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            MainForm.Panel1.Controls.Add(f)
            ' A child form added to Controls stays hidden until Show is called.
            f.Show()
        End If
    End Sub

    ''' <summary>
    ''' Returns the caption label to its normal look: aqua text and a single resource string that
    ''' doesn't depend on the selected language.
    ''' </summary>
    Public Sub ResetStatus()
        MainForm.StatusCaptionLabel.Text = String.Empty
        MainForm.StatusCaptionLabel.ForeColor = Color.Aqua
        MainForm.StatusCaptionLabel.Text = StringResources.GetString(616361767)
    End Sub

    Private Sub OnRerunChecksClick(ByVal sender As Object, ByVal e As EventArgs) Handles RerunChecksButton.Click
        ' Refresh repaints the emptied list before RunChecks starts.
        LogList.Items.Clear()
        LogList.Refresh()
        ' Only LogList is cleared here. ChoiceList isn't, so the line QueryDeviceScore adds during
        ' RunChecks goes after the lines already in ChoiceList.
        RunChecks()
    End Sub

    ''' <summary>
    ''' Appends one output line per object the WMI query returns, choosing between two messages by
    ''' converting one property to Boolean. The scope, the query and the property name all come from
    ''' StringResources. An empty result appends nothing. Any exception while querying or converting
    ''' appends a third message, placed after any lines the loop already wrote.
    ''' </summary>
    Private Sub CheckWmiStatus()
        Try
            ' The searcher and the result collection share one Using, so both are disposed whether
            ' the loop finishes or throws.
            Using searcher As New ManagementObjectSearcher(StringResources.GetString(616361921), StringResources.GetString(616361968)), queryResults As ManagementObjectCollection = searcher.Get
                For Each queryObject As ManagementObject In queryResults
                    If CBool(queryObject(StringResources.GetString(616361910))) Then
                        AppendOutput(StringResources.GetString(616361563))
                    Else
                        AppendOutput(StringResources.GetString(616361534))
                    End If
                Next
            End Using
        Catch
            AppendOutput(StringResources.GetString(616361508))
        End Try
    End Sub

    ''' <summary>
    ''' Measures the combined score again without running the other checks. ChoiceList is emptied
    ''' first because QueryDeviceScore adds a fresh line to it.
    ''' </summary>
    Private Sub OnBenchmarkClick(ByVal sender As Object, ByVal e As EventArgs) Handles BenchmarkButton.Click
        ChoiceList.Items.Clear()
        ChoiceIconC.Visible = False
        ChoiceIconA.Visible = False
        ChoiceIconB.Visible = False
        ChoiceIconD.Visible = False
        ChoiceIconE.Visible = False
        ' DoEvents lets the cleared list and the hidden icons repaint before the measurement
        ' starts, since the measurement blocks the UI thread.
        Application.DoEvents()
        Dim deviceScore As Integer = QueryDeviceScore()
        Dim diskScore As Integer = MeasureDiskSpeed()
        ' This is the same average as in RunChecks: device 30 and disk 100 give 130 \ 2 = 65.
        Dim midScore As Integer = (deviceScore + diskScore) \ 2
        AddScoreLine(midScore)
    End Sub

    ''' <summary>
    ''' Looks only at the first object the WMI query returns. A true flag gives 30 and a false flag
    ''' gives 90, and each adds a localized line to ChoiceList. An exception adds a third line and
    ''' gives 50. An empty result adds no line and also gives 50. The flag is read through the same
    ''' property-name resource as in CheckWmiStatus.
    ''' </summary>
    Private Function QueryDeviceScore() As Integer
        Try
            Using diskDriveSearcher As New ManagementObjectSearcher(StringResources.GetString(616361719), StringResources.GetString(616361702)), diskDrives As ManagementObjectCollection = diskDriveSearcher.Get
                For Each queryObjectDiskDrive As ManagementObject In diskDrives
                    If CBool(queryObjectDiskDrive(StringResources.GetString(616361910))) Then
                        Select Case LanguageManager._selectedLanguage
                            Case -1 : ChoiceList.Items.Add(StringResources.GetString(616359997))
                            Case 0 : ChoiceList.Items.Add(StringResources.GetString(616360158))
                            Case 1 : ChoiceList.Items.Add(StringResources.GetString(616360191))
                            Case 2 : ChoiceList.Items.Add(StringResources.GetString(616360081))
                            Case 3 : ChoiceList.Items.Add(StringResources.GetString(616360117))
                            Case 4 : ChoiceList.Items.Add(StringResources.GetString(616360830))
                            Case 5 : ChoiceList.Items.Add(StringResources.GetString(616360729))
                            Case 6 : ChoiceList.Items.Add(StringResources.GetString(616360736))
                        End Select
                        ' Returning from inside the loop still disposes both Using objects; any
                        ' later objects in the collection are never read.
                        Return 30
                    Else
                        Select Case LanguageManager._selectedLanguage
                            Case -1 : ChoiceList.Items.Add(StringResources.GetString(616361647))
                            Case 0 : ChoiceList.Items.Add(StringResources.GetString(616360270))
                            Case 1 : ChoiceList.Items.Add(StringResources.GetString(616360288))
                            Case 2 : ChoiceList.Items.Add(StringResources.GetString(616360197))
                            Case 3 : ChoiceList.Items.Add(StringResources.GetString(616360409))
                            Case 4 : ChoiceList.Items.Add(StringResources.GetString(616360420))
                            Case 5 : ChoiceList.Items.Add(StringResources.GetString(616360335))
                            Case 6 : ChoiceList.Items.Add(StringResources.GetString(616360054))
                        End Select
                        Return 90
                    End If
                Next
            End Using
        Catch
            Select Case LanguageManager._selectedLanguage
                Case -1 : ChoiceList.Items.Add(StringResources.GetString(616360953))
                Case 0 : ChoiceList.Items.Add(StringResources.GetString(616360863))
                Case 1 : ChoiceList.Items.Add(StringResources.GetString(616360867))
                Case 2 : ChoiceList.Items.Add(StringResources.GetString(616360563))
                Case 3 : ChoiceList.Items.Add(StringResources.GetString(616360455))
                Case 4 : ChoiceList.Items.Add(StringResources.GetString(616360684))
                Case 5 : ChoiceList.Items.Add(StringResources.GetString(616360595))
                Case 6 : ChoiceList.Items.Add(StringResources.GetString(616359258))
            End Select
        End Try
        ' Reached only when the collection is empty or after the Catch has run.
        Return 50
    End Function

    ''' <summary>
    ''' Gives a score of 0 to 100 from how fast a temp file takes 50 writes of a 1 MB buffer and
    ''' then a full read back. Each rate is in megabytes per second, and the score is their sum
    ''' divided by 6, capped at 100.
    ''' </summary>
    Private Function MeasureDiskSpeed() As Integer
        Dim tempFile As String = Nothing
        Try
            ' GetTempFileName creates a unique empty file and returns its path. Keeping that path
            ' in tempFile, which is declared outside the Try, lets the Catch delete the file.
            tempFile = Path.GetTempFileName()
            ' The buffer's contents are never filled in; only its length of 1,048,576 bytes
            ' matters to the timing.
            Dim testData(1024 * 1024 - 1) As Byte ' 1 MB
            Dim sw As New Stopwatch()

            ' The timed span includes opening and closing the stream, so the final flush on close
            ' counts toward the write time.
            sw.Start()
            ' FileMode.Create truncates the empty file GetTempFileName made, and FileShare.None
            ' keeps other processes from opening it during the test.
            Using fs As New FileStream(tempFile, FileMode.Create, FileAccess.Write, FileShare.None)
                For i = 1 To 50 ' write 50 MB of data
                    fs.Write(testData, 0, testData.Length)
                Next
            End Using
            sw.Stop()


            ' This is a rate, not a time. Fifty megabytes divided by seconds
            ' gives MB/s, so 50 MB written in 0.25 s gives 200.
            Dim writeRate As Double = 50 / sw.Elapsed.TotalSeconds

            ' Restart sets the elapsed time back to zero and starts timing again, so the read rate
            ' covers only the read pass.
            sw.Restart()
            Using fs As New FileStream(tempFile, FileMode.Open, FileAccess.Read, FileShare.None)
                Dim data(testData.Length - 1) As Byte
                ' Reads in 1 MB chunks until Read returns 0 at end of file. The data is thrown
                ' away because only the time counts.
                While fs.Read(data, 0, data.Length) > 0
                    ' DO NOTHING
                End While
            End Using
            sw.Stop()


            ' The rate assumes 50 MB instead of counting the bytes read; the file holds exactly
            ' the 50 MB written above.
            Dim readRate As Double = 50 / sw.Elapsed.TotalSeconds


            ' If this delete throws, the Catch returns 50 and the rates already measured are
            ' discarded.
            File.Delete(tempFile)


            ' For example, a write rate of 120 and a read rate of 180 give 300 / 6 = 50, and 200
            ' and 400 give 100. Any sum above 600 is capped at 100. A pass timed at zero seconds
            ' yields a Double infinity, which Math.Min also turns into 100. CInt rounds halves to
            ' even, so 50.5 becomes 50.
            Return CInt(Math.Min(100, (readRate + writeRate) / 6))
        Catch
            ' Any exception, from creating the temp file to deleting it, gives the neutral 50, the
            ' same fallback value QueryDeviceScore uses. A test file already made is deleted first,
            ' where it can be.
            Try
                ' The empty inner Catch keeps a failed delete from escaping, so the fallback 50 is
                ' still returned.
                If tempFile IsNot Nothing Then File.Delete(tempFile)
            Catch
            End Try
            Return 50
        End Try
    End Function

End Class
