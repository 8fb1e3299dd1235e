''' <summary>
''' The system information page, opened from the main window. Its Load pings a hidden host whose
''' id reads as an IPv4 address outside this machine, so each job that loads its data runs in a
''' process of its own (ProgramProbe) in a network namespace of its own with no route out:
''' loopback, and an Ethernet pair with 10.77.0.1 on v0 and no IPv4 address on v1.
''' </summary>
Public Class SystemInfoPageTests

    <Theory>
    <InlineData(NameOf(SystemInfoPageJobs.LoadShowsCaptionsMemoryAdaptersAndEndsInTheDriveCheck))>
    <InlineData(NameOf(SystemInfoPageJobs.DiagnosticsLogsItsError))>
    <InlineData(NameOf(SystemInfoPageJobs.ProcessListLogsItsError))>
    <InlineData(NameOf(SystemInfoPageJobs.RunCheckLogsEveryProgramItTried))>
    <InlineData(NameOf(SystemInfoPageJobs.OptimizeLogsProcessUptimeAndPrivacyLines))>
    <InlineData(NameOf(SystemInfoPageJobs.NetworkScanEndsInTheDriveCheck))>
    <InlineData(NameOf(SystemInfoPageJobs.ClearListEmptiesTheLog))>
    <InlineData(NameOf(SystemInfoPageJobs.OpenLinkShowsItsMessage))>
    Public Sub Job(ByVal name As String)
        Dim network As String = "ip link set lo up && mount -t sysfs sysfs /sys && ip link add v0 type veth peer name v1 && ip link set v0 up && ip link set v1 up && ip addr add 10.77.0.1/24 dev v0 && "
        Using child As Process = Process.Start(New ProcessStartInfo("unshare", "-n -m sh -c '" & network & "exec mono App.Tests.exe " & name & "'") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            If Not child.WaitForExit(60000) Then child.Kill()
            Assert.Equal("ok", child.StandardOutput.ReadToEnd().Trim())
        End Using
    End Sub

    ''' <summary>
    ''' Load stops before the page's data. OptionsForm takes the panel only while an application
    ''' window is active: under Xvfb, with no window manager, none is, so the page stays.
    ''' </summary>
    <Fact>
    Public Sub WithoutAdminRightsShowsTheRedStatusLabels()
        Ui.Run(Sub()
                   Dim home As MainForm = Ui.ShowMainForm()
                   home.HasAdminRights = False
                   home.Button_SearchServices.PerformClick()
                   Assert.Equal({"616396777", "616375741", "616395545", "616375718"}, {home.HeaderLabel.Text, home.StatusCaptionLabel.Text, home.StatusTextLabel.Text, home.StatusHintLabel.Text})
                   Assert.All({home.StatusCaptionLabel, home.StatusTextLabel, home.StatusHintLabel}, Sub(label) Assert.Equal(Color.Red, label.ForeColor))
                   Assert.Null(Form.ActiveForm)
                   Assert.Empty(home.Panel1.Controls.OfType(Of SystemInfoForm)().Single().LogListBox.Items)
               End Sub)
    End Sub

End Class

''' <summary>The jobs SystemInfoPageTests runs in a process of their own; Run prints "ok" or the failure.</summary>
Public Module SystemInfoPageJobs

    Private ReadOnly LoadFailures As New List(Of Exception)()

    Friend Sub Run(ByVal job As String)
        Try
            GetType(SystemInfoPageJobs).GetMethod(job).Invoke(Nothing, Nothing)
            Console.WriteLine("ok")
        Catch ex As Reflection.TargetInvocationException
            Console.WriteLine(ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the page from the main window and runs the job on it. Mono's Form hands an exception
    ''' from Load to Application.ThreadException (with no handler it closes every window): it is
    ''' kept here.
    ''' </summary>
    Private Sub OnPage(ByVal job As Action(Of MainForm, SystemInfoForm))
        Ui.Run(Sub()
                   Dim home As MainForm = Ui.ShowMainForm()
                   AddHandler Application.ThreadException, Sub(sender, e) LoadFailures.Add(e.Exception)
                   home.Button_SearchServices.PerformClick()
                   job(home, home.Panel1.Controls.OfType(Of SystemInfoForm)().Single())
               End Sub)
    End Sub

    Private Function Log(ByVal page As SystemInfoForm) As String()
        Return page.LogListBox.Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' WMI (uptime, CPU) and the system-drive name are hidden: the captions show their error
    ''' texts. The ping throws into its Catch (neither ping icon shows; its log line is cleared
    ''' before the last one), and the health score's system drive throws, ending Load.
    ''' </summary>
    Public Sub LoadShowsCaptionsMemoryAdaptersAndEndsInTheDriveCheck()
        OnPage(Sub(home, page)
                   Assert.True(page.Visible)
                   Assert.Equal(Color.Aqua, home.HeaderLabel.ForeColor)
                   Assert.Equal({"616396777", "616391420", "616394354", "616391420", "616390106"}, {home.HeaderLabel.Text, page.CaptionLabelOne.Text, page.CaptionLabelTwo.Text, page.DetailLabel.Text, page.MemoryLabel.Text})
                   Assert.Equal({"616390555", "616390555", "61639039110.77.0.1"}, page.NetworkListBox.Items.Cast(Of String)().ToArray())
                   Assert.Equal({True, True, False, False, False}, {page.HardwareIconOne.Visible, page.HardwareIconThree.Visible, page.PingOkIcon.Visible, page.ErrorIcon.Visible, page.StatusIconTwo.Visible})
                   Assert.Equal({"616394339"}, Log(page))
                   Assert.IsType(Of ArgumentException)(Assert.Single(LoadFailures))
                   Assert.Contains("SystemInfoForm.VerifyHumanMemoryToday", LoadFailures(0).StackTrace)
               End Sub)
    End Sub

    Public Sub DiagnosticsLogsItsError()
        OnPage(Sub(home, page)
                   page.DiagnosticsButton.PerformClick()
                   Assert.Equal({"616386561"}, Log(page))
               End Sub)
    End Sub

    ''' <summary>The designer hides the process-list button; the test shows it to click it.</summary>
    Public Sub ProcessListLogsItsError()
        OnPage(Sub(home, page)
                   page.ProcessListButton.Visible = True
                   page.ProcessListButton.PerformClick()
                   Assert.Equal({"616386165"}, Log(page))
               End Sub)
    End Sub

    Public Sub RunCheckLogsEveryProgramItTried()
        OnPage(Sub(home, page)
                   page.RunCheckButton.PerformClick()
                   Assert.Equal("616394339", Log(page)(0))
                   Assert.StartsWith("616387133616387152616387284616387196616387284616387103616387277", Log(page)(1))
                   Assert.Equal(2, Log(page).Length)
               End Sub)
    End Sub

    Public Sub OptimizeLogsProcessUptimeAndPrivacyLines()
        OnPage(Sub(home, page)
                   page.OptimizeButton.PerformClick()
                   Dim expected As New List(Of String) From {"616376409", "616381425", "616379427", "616378551", "616379140"}
                   If Process.GetProcesses().Length > 150 Then expected.Insert(1, "616382015")
                   Assert.Equal(expected.ToArray(), Log(page))
               End Sub)
    End Sub

    Public Sub NetworkScanEndsInTheDriveCheck()
        OnPage(Sub(home, page)
                   Assert.Throws(Of ArgumentException)(Sub() page.NetworkScanButton.PerformClick())
                   Assert.Equal({"616381551"}, Log(page))
               End Sub)
    End Sub

    Public Sub ClearListEmptiesTheLog()
        OnPage(Sub(home, page)
                   Assert.NotEmpty(Log(page))
                   page.ClearListButton.PerformClick()
                   Assert.Empty(Log(page))
               End Sub)
    End Sub

    Public Sub OpenLinkShowsItsMessage()
        OnPage(Sub(home, page)
                   Assert.Equal({"616375797"}, Ui.AnswerMessageBoxes(DialogResult.OK, Sub() page.OpenLinkButton.PerformClick()))
               End Sub)
    End Sub

End Module
