Imports System.Text.RegularExpressions

''' <summary>
''' The optimizer page, opened from the main window as its users open it. The program runs as
''' root here, so the page has admin rights unless a test takes them away.
''' </summary>
Public Class OptimizerPageTests

    Private Shared ReadOnly NL As String = Environment.NewLine

    Private Declare Function chmod Lib "libc" (ByVal path As String, ByVal mode As Integer) As Integer
    Private Declare Function setfsuid Lib "libc" (ByVal fsuid As Integer) As Integer

    Private Shared Function OpenOptimizer() As MainForm2
        Dim home As MainForm = Ui.ShowMainForm()
        home.Button_Troubleshoot.PerformClick()
        Return home.Panel1.Controls.OfType(Of MainForm2)().Single()
    End Function

    Private Shared Function Lines(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of Object)().Select(Function(item) CStr(item)).ToArray()
    End Function

    ''' <summary>One block a ready drive, as the Load and the drive buttons write them.</summary>
    Private Shared Sub AssertDriveBlocks(ByVal blocks As IEnumerable(Of String))
        Dim ready As String() = DriveInfo.GetDrives().Where(Function(drive) drive.IsReady).Select(Function(drive) drive.Name).ToArray()
        Assert.Equal(ready, blocks.Select(Function(block) Regex.Match(block, "  : القرص (\S+)     \r\n الكلي \d+GB").Groups(1).Value).ToArray())
    End Sub

    ''' <summary>The device score's error line (WMI does not answer here), then one score line whose colour band's icon shows.</summary>
    Private Shared Sub AssertScoreLines(ByVal page As MainForm2)
        Dim score As Match = Regex.Match(Lines(page.ChoiceList).Last(), "^  : تاريخ التلوين  (أحمر|أصفر|أخضر|أزرق)  (\d+)%$")
        Assert.True(score.Success)
        Assert.Equal({"616360953", score.Value}, Lines(page.ChoiceList))
        Dim band As Integer = {40, 60, 80, 101}.ToList().FindIndex(Function(limit) CInt(score.Groups(2).Value) < limit)
        Assert.Equal({"أحمر", "أصفر", "أخضر", "أزرق"}(band), score.Groups(1).Value)
        Dim icons As PictureBox() = {page.ChoiceIconA, page.ChoiceIconB, page.ChoiceIconD, page.ChoiceIconE}
        Assert.Same(icons(band), icons.Single(Function(icon) icon.Visible))
    End Sub

    <Fact>
    Public Sub LoadFillsTheLogScoreItemsAndDriveTotals()
        Ui.Run(Sub()
                   Dim page As MainForm2 = OpenOptimizer()
                   Assert.Equal("616365306", My.Forms.MainForm.HeaderLabel.Text)
                   Dim log As String() = Lines(page.LogList)
                   AssertDriveBlocks(log.Take(log.Length - 1))
                   Assert.Equal("616309924" & NL, log.Last())
                   AssertScoreLines(page)
                   Assert.Equal({"لديك LAN نشط", "الاتصال بالإنترنت يعمل", "لم يتم العثور على شبكة واي فاي"}, Lines(page.ItemList))
                   Assert.True(page.FooterIconA.Visible)
                   Dim total As Long = DriveInfo.GetDrives().Where(Function(drive) drive.IsReady).Sum(Function(drive) drive.TotalSize)
                   Assert.Equal(CInt(total / 1073741824) & "GB ", page.InfoLabelF.Text)
                   Assert.Matches("^\d+GB $", page.InfoLabelE.Text)
                   Assert.Matches("^\(\d+%\)$", page.InfoLabelD.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BenchmarkReplacesTheScoreLines()
        Ui.Run(Sub()
                   Dim page As MainForm2 = OpenOptimizer()
                   page.ChoiceList.Items.Add("earlier")
                   page.BenchmarkButton.PerformClick()
                   AssertScoreLines(page)
               End Sub)
    End Sub

    ''' <summary>Its designer hides RerunChecksButton and nothing shows it: the test shows it to click it.</summary>
    <Fact>
    Public Sub RefreshRunsTheChecksAgain()
        Ui.Run(Sub()
                   Dim page As MainForm2 = OpenOptimizer()
                   Dim log As String() = Lines(page.LogList)
                   Dim items As String() = Lines(page.ItemList)
                   page.LogList.Items.Add("earlier")
                   page.ItemList.Items.Clear()
                   page.RerunChecksButton.Visible = True
                   page.RerunChecksButton.PerformClick()
                   Assert.Equal(log, Lines(page.LogList))
                   Assert.Equal(items, Lines(page.ItemList))
                   Assert.Equal(4, page.ChoiceList.Items.Count)
               End Sub)
    End Sub

    ''' <summary>
    ''' The scan pattern is a hidden text, so it matches files named by its id, in the temp folder
    ''' and below it. On Yes they are deleted and the log beside the program tells of each; on No
    ''' they stay. On No the scan runs with the file rights of user nobody, who cannot read the
    ''' locked folder beside them (as root, this thread's file user id is switched).
    ''' </summary>
    <Theory>
    <InlineData(DialogResult.Yes)>
    <InlineData(DialogResult.No)>
    Public Sub FullCleanupDeletesTheScannedTempFilesOnYesOnly(ByVal answer As DialogResult)
        Dim files As String() = {Path.Combine(Path.GetTempPath(), "616309930"), Path.Combine(Path.GetTempPath(), "cache", "616309930")}
        Directory.CreateDirectory(Path.GetDirectoryName(files(1)))
        chmod(Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "locked")).FullName, 0)
        For Each name As String In files
            File.WriteAllText(name, "temp")
        Next
        Dim logPath As String = Path.Combine(Application.StartupPath, "616307751")
        File.Delete(logPath)
        Ui.Run(Sub()
                   Dim page As MainForm2 = OpenOptimizer()
                   page.LogList.Items.Clear()
                   If answer = DialogResult.No Then setfsuid(65534)
                   Try
                       Assert.Equal({"616309171"}, Ui.AnswerMessageBoxes(answer, Sub() page.FullCleanupButton.PerformClick()))
                   Finally
                       setfsuid(0)
                   End Try
                   If answer = DialogResult.Yes Then
                       Ui.WaitFor(Function() page.HeaderTitle.Text = "616305541")
                       Assert.Equal({"616309924" & NL}.Concat(files.Select(Function(name) "616307869" & Path.GetFullPath(name) & NL)).Concat({"616306681", "616306657", "616306570", "616306611"}.Select(Function(id) id & NL)), Lines(page.LogList))
                       Assert.Equal("616307904616307946616307938" & NL & "616307854" & NL & "616307854" & NL & "616306474" & NL & NL, File.ReadAllText(logPath))
                       Assert.Same(page.ChoiceIconG, {page.ChoiceIconF, page.ChoiceIconG, page.ChoiceIconH, page.ChoiceIconI, page.ChoiceIconJ}.Single(Function(icon) icon.Visible))
                   Else
                       Assert.Equal({"616309924" & NL, "616309272" & NL}, Lines(page.LogList))
                       Assert.True(page.ChoiceIconH.Visible)
                   End If
               End Sub)
        Assert.Equal(answer = DialogResult.No, files.All(AddressOf File.Exists))
        Assert.Equal(answer = DialogResult.Yes, File.Exists(logPath))
    End Sub

    <Fact>
    Public Sub DeepAnalysisReportsThatThePowerUtilityIsMissing()
        Ui.Run(Sub()
                   Dim page As MainForm2 = OpenOptimizer()
                   page.LogList.Items.Clear()
                   page.DeepAnalysisButton.PerformClick()
                   Assert.Equal({"616303976" & NL, "616303789" & NL}, Lines(page.LogList))
                   Assert.Equal("616304230", page.HeaderTitle.Text)
                   Assert.True(page.DetailIconF.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub DriveRefreshAndClearListEachReadyDrive()
        Ui.Run(Sub()
                   Dim page As MainForm2 = OpenOptimizer()
                   For Each button As Button In {page.RefreshButton, page.ClearLogButton}
                       page.LogList.Items.Add("earlier")
                       button.PerformClick()
                       AssertDriveBlocks(Lines(page.LogList))
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub WebsiteButtonWritesItsErrorLine()
        Ui.Run(Sub()
                   Dim page As MainForm2 = OpenOptimizer()
                   page.WebsiteButton.PerformClick()
                   Assert.StartsWith("فشل في فتح الصفحة: ", Lines(page.LogList).Last())
               End Sub)
    End Sub

End Class
