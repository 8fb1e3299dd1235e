Public Class MainWindowTests

    ''' <summary>
    ''' Each case starts the program in a process of its own: as it is, it is Connected with only
    ''' the green icon; in a network namespace of its own with no interface up, with interfaces up
    ''' but no gateway, or with a gateway and a ping address that does not answer, it shows the
    ''' orange icon and level. Windows Forms under Mono needs the loopback interface up.
    ''' </summary>
    <Theory>
    <InlineData("", "616406994 PictureBox_Green level PictureBox_Green")>
    <InlineData("ip link set lo up && ", "616406566 PictureBox_Orange level PictureBox_Orange")>
    <InlineData("ip link set lo up && mount -t sysfs sysfs /sys && ip link add v0 type veth peer name v1 && ip link set v0 up && ip link set v1 up && ", "616405424 PictureBox_Orange level PictureBox_Orange")>
    <InlineData("ip link set lo up && mount -t sysfs sysfs /sys && ip link add v0 type veth peer name v1 && ip link set v0 up && ip link set v1 up && ip addr add 10.77.0.1/24 dev v0 && ip addr add 10.77.0.2/24 dev v1 && ip route add default via 10.77.0.2 && sysctl -q -w net.ipv4.icmp_echo_ignore_all=1 && ", "616405765 PictureBox_Orange level PictureBox_Orange")>
    Public Sub StartsAndShowsTheConnectionStateChecksAndLevel(ByVal network As String, ByVal state As String)
        Dim probe As New ProcessStartInfo("sh", "-c '" & network & "exec mono App.Tests.exe'") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        If network <> "" Then probe = New ProcessStartInfo("unshare", "-n -m " & probe.FileName & " " & probe.Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using child As Process = Process.Start(probe)
            If Not child.WaitForExit(60000) Then child.Kill()
            Assert.Equal(state & " 616404347 616404088", child.StandardOutput.ReadToEnd().Trim())
        End Using
    End Sub

    <Fact>
    Public Sub PublicIpShowsTheErrorPrefixAndMessage()
        Ui.Run(Sub()
                   Dim home As MainForm = Ui.ShowMainForm()
                   Assert.StartsWith("616406402", home.Label_PublicIp.Text)
                   Assert.True(home.Label_PublicIp.Text.Length > "616406402".Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub RefreshRunsBothChecksAgain()
        Ui.Run(Sub()
                   Dim home As MainForm = Ui.ShowMainForm()
                   home.Label_PublicIp.Text = ""
                   home.PictureBox_IconGeneralInfo.Image = Nothing
                   home.Button_Refresh.PerformClick()
                   Ui.WaitFor(Function() home.PictureBox_IconGeneralInfo.Image IsNot Nothing AndAlso home.Label_PublicIp.Text <> "")
                   Assert.Equal("PictureBox_Green", Ui.VisibleIcons(home))
               End Sub)
    End Sub

    ''' <summary>
    ''' Without admin rights each page, opened from its button, colours the main window's status
    ''' labels red with its texts and puts the options page in the panel instead; it does so only
    ''' while a window of the program is active, so the main window takes the input focus first.
    ''' </summary>
    <Theory>
    <InlineData("Button_SearchServices", "616375741 616395545 616375718")>
    <InlineData("Button_OpenBatteryCalculator", "  ")>
    <InlineData("Button_Troubleshoot", "616375741 616395545 616375718")>
    Public Sub WithoutAdminRightsAPageShowsRedStatusLabelsAndTheOptionsPage(ByVal button As String, ByVal texts As String)
        Ui.Run(Sub()
                   Dim home As MainForm = Ui.ShowMainForm()
                   home.HasAdminRights = False
                   Ui.FocusWindow(home)
                   CType(home.Controls(button), Button).PerformClick()
                   Dim labels As Label() = {home.StatusCaptionLabel, home.StatusTextLabel, home.StatusHintLabel}
                   Assert.Equal(texts, String.Join(" ", labels.Select(Function(label) label.Text)))
                   Assert.All(labels, Sub(label) Assert.Equal(Color.Red, label.ForeColor))
                   Assert.IsType(Of OptionsForm)(home.Panel1.Controls.Cast(Of Control)().Single())
               End Sub)
    End Sub

End Class
