''' <summary>
''' The system information page, opened from the main window. Its uptime and CPU queries, its
''' programs, its link and its system-drive name are hidden strings, so those jobs reach their own
''' error paths here; the drive name ends Load and Network scan in an exception.
''' </summary>
Public Class SystemInfoPageTests

    ''' <summary>
    ''' Opens the page from the main window and runs the job on it. Mono's Form hands an exception
    ''' from Load to Application.ThreadException: the failures are kept for the job.
    ''' </summary>
    Private Shared Sub OnPage(ByVal job As Action(Of MainForm, SystemInfoForm, List(Of Exception)))
        Ui.Run(Sub()
                   Dim home As MainForm = Ui.ShowMainForm()
                   Dim failures As New List(Of Exception)()
                   Dim keep As Threading.ThreadExceptionEventHandler = Sub(sender, e) failures.Add(e.Exception)
                   AddHandler Application.ThreadException, keep
                   Try
                       home.Button_SearchServices.PerformClick()
                       job(home, home.Panel1.Controls.OfType(Of SystemInfoForm)().Single(), failures)
                   Finally
                       RemoveHandler Application.ThreadException, keep
                   End Try
               End Sub)
    End Sub

    Private Shared Function Log(ByVal page As SystemInfoForm) As String()
        Return page.LogListBox.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' Captions show the WMI error texts, the network list has one block per adapter that is up,
    ''' the ping to PING_HOST answers, and the hidden system-drive name ends Load.
    ''' </summary>
    <Fact>
    Public Sub LoadShowsCaptionsMemoryAdaptersAndEndsInTheDriveCheck()
        OnPage(Sub(home, page, failures)
                   Assert.True(page.Visible)
                   Assert.Equal(Color.Aqua, home.HeaderLabel.ForeColor)
                   Assert.Equal({"616396777", "616391420", "616394354", "616391420", "616390106"}, {home.HeaderLabel.Text, page.CaptionLabelOne.Text, page.CaptionLabelTwo.Text, page.DetailLabel.Text, page.MemoryLabel.Text})
                   Dim upAdapters As Integer = Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Count(Function(adapter) adapter.OperationalStatus = Net.NetworkInformation.OperationalStatus.Up)
                   Assert.Equal(upAdapters, page.NetworkListBox.Items.Cast(Of String)().Count(Function(line) line = "616390555"))
                   Assert.True(page.PingOkIcon.Visible)
                   Assert.Equal({"616394339"}, Log(page))
                   Assert.IsType(Of ArgumentException)(Assert.Single(failures))
                   Assert.Contains("SystemInfoForm.ShowHealthRating", failures(0).StackTrace)
               End Sub)
    End Sub

    ''' <summary>Each button's program is hidden, so each logs its own error line.</summary>
    <Fact>
    Public Sub DiagnosticsProcessListAndRunCheckLogTheirErrors()
        OnPage(Sub(home, page, failures)
                   page.DiagnosticsButton.PerformClick()
                   Assert.Equal({"616386561"}, Log(page))
                   ' The designer hides the process-list button; it is shown to be clicked.
                   page.ProcessListButton.Visible = True
                   page.ProcessListButton.PerformClick()
                   Assert.Equal({"616386165"}, Log(page))
                   page.ClearListButton.PerformClick()
                   Assert.Empty(Log(page))
                   page.RunCheckButton.PerformClick()
                   Assert.StartsWith("616387133616387152616387284616387196616387284616387103616387277", Assert.Single(Log(page)))
               End Sub)
    End Sub

    <Fact>
    Public Sub OptimizeLogsProcessUptimeAndPrivacyLines()
        OnPage(Sub(home, page, failures)
                   page.ClearListButton.PerformClick()
                   page.OptimizeButton.PerformClick()
                   Dim expected As New List(Of String) From {"616376409", "616381425", "616379427", "616378551", "616379140"}
                   If Process.GetProcesses().Length > 150 Then expected.Insert(1, "616382015")
                   Assert.Equal(expected.ToArray(), Log(page))
               End Sub)
    End Sub

    <Fact>
    Public Sub NetworkScanEndsInTheDriveCheck()
        OnPage(Sub(home, page, failures)
                   page.ClearListButton.PerformClick()
                   Assert.Throws(Of ArgumentException)(Sub() page.NetworkScanButton.PerformClick())
                   Assert.Equal({"616381551"}, Log(page))
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenLinkShowsItsMessage()
        OnPage(Sub(home, page, failures)
                   Assert.Equal({"616375797"}, Ui.AnswerMessageBoxes(DialogResult.OK, Sub() page.OpenLinkButton.PerformClick()))
               End Sub)
    End Sub

End Class
