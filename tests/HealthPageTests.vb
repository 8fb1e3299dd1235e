Imports Microsoft.Win32

''' <summary>
''' The health page as the main window opens it. The log's lines end in a line break; with no
''' language chosen the page writes its Russian texts.
''' </summary>
Public Class HealthPageTests

    Private Const AutorunKey As String = "SYSTEM\CurrentControlSet\Control\Fata Logic Systems\AutoCAD"

    Private Shared Function OpenHealthPage(ByVal home As MainForm) As SystemInfoForm2
        home.Button_OpenBatteryCalculator.PerformClick()
        Return home.Panel1.Controls.OfType(Of SystemInfoForm2)().Single()
    End Function

    Private Shared Function Lines(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of String)().Select(Function(line) line.Replace(Environment.NewLine, "")).ToArray()
    End Function

    ''' <summary>
    ''' Mono has no PowerStatus, so the battery check logs its error line; the WMI stand-in finds no
    ''' battery in /sys/class/power_supply; no printer is installed and the autorun key is missing.
    ''' </summary>
    <Fact>
    Public Sub LoadLogsItsIntroAndFillsTheLists()
        Ui.Run(Sub()
                   Dim page As SystemInfoForm2 = OpenHealthPage(Ui.ShowMainForm())
                   Assert.Equal({"Шрифт в интерфейсе изменен", "При длительном хождении по программе", "закрывание программы на один день", "ПК, где программа очень долго не закрывается",
                                 "При проверке состояния батареи выявлена ошибка", "Получение списка принтеров", "Прда послда  аов передуров  даьтава поиск", "",
                                 "Проверка типа подключенияБатарея не найдена", "Питание от блока PowerBank"}, Lines(page.LogList))
                   Assert.Equal(DriveInfo.GetDrives().Where(Function(drive) drive.IsReady).Select(Function(drive) "Диск: " & drive.Name & ","),
                                Lines(page.DriveList).Select(Function(line) line.Substring(0, line.IndexOf(","c) + 1)))
                   Assert.Equal({"Поиск не дал результатов"}, Lines(page.PrinterList))
                   Assert.Empty(page.AppList.Items)
                   Assert.Equal("Батарея не найдена", page.SystemStatusLabel.Text)
                   Assert.True(page.SystemMissingIcon.Visible)
                   Assert.False(page.SystemPresentIcon.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub StorageRefreshesTheDrives()
        Ui.Run(Sub()
                   Dim page As SystemInfoForm2 = OpenHealthPage(Ui.ShowMainForm())
                   Dim drives As String() = Lines(page.DriveList)
                   page.DriveList.Items.Clear()
                   page.StorageButton.PerformClick()
                   Assert.Equal(drives, Lines(page.DriveList))
               End Sub)
    End Sub

    ''' <summary>Adds two printers to CUPS (lpadmin; the scheduler must run) and removes them.</summary>
    <Fact>
    Public Sub PrinterRefreshRereadsThePrinters()
        Ui.Run(Sub()
                   Dim page As SystemInfoForm2 = OpenHealthPage(Ui.ShowMainForm())
                   Try
                       For Each name As String In {"HealthTestA", "HealthTestB"}
                           Process.Start("lpadmin", "-p " & name & " -E -v usb://HealthTest/" & name).WaitForExit()
                       Next
                       page.PrinterRefreshButton.PerformClick()
                       Assert.Equal({"HealthTestA", "HealthTestB"}, Lines(page.PrinterList).OrderBy(Function(name) name))
                   Finally
                       Process.Start("lpadmin", "-x HealthTestA").WaitForExit()
                       Process.Start("lpadmin", "-x HealthTestB").WaitForExit()
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' The autorun key's subkeys ("" makes the key alone, Nothing none) with the lines the refresh
    ''' lists and logs: one line per second-level subkey, its MyPCtoolsBB value or an error text.
    ''' </summary>
    <Theory>
    <InlineData(Nothing, "", "")>
    <InlineData("", "", "Ошибка получения информации|Получение списка автозагрузки из реестра|" & AutorunKey)>
    <InlineData("A\x=one,A\y,B", "one|Ошибка при получении информации", "Получение списка автозагрузки из реестра|" & AutorunKey)>
    Public Sub AppsRefreshListsTheAutorunSubkeys(ByVal subkeys As String, ByVal apps As String, ByVal log As String)
        Ui.Run(Sub()
                   Dim page As SystemInfoForm2 = OpenHealthPage(Ui.ShowMainForm())
                   Dim logged As Integer = page.LogList.Items.Count
                   Try
                       If subkeys IsNot Nothing Then Registry.LocalMachine.CreateSubKey(AutorunKey).Close()
                       For Each subkey As String In If(subkeys, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries)
                           Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(AutorunKey & "\" & subkey.Split("="c)(0))
                               If subkey.Contains("=") Then key.SetValue("MyPCtoolsBB", subkey.Split("="c)(1))
                           End Using
                       Next
                       page.AppsRefreshButton.PerformClick()
                       Assert.Equal(apps, String.Join("|", Lines(page.AppList)))
                       Assert.Equal(log, String.Join("|", Lines(page.LogList).Skip(logged)))
                   Finally
                       Registry.LocalMachine.DeleteSubKeyTree("SYSTEM\CurrentControlSet\Control\Fata Logic Systems", False)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearLogEmptiesTheLog()
        Ui.Run(Sub()
                   Dim page As SystemInfoForm2 = OpenHealthPage(Ui.ShowMainForm())
                   page.ClearLogButton.PerformClick()
                   Assert.Empty(page.LogList.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub BatteryRefreshReachesItsErrorLineWithoutPowerStatus()
        Ui.Run(Sub()
                   Dim page As SystemInfoForm2 = OpenHealthPage(Ui.ShowMainForm())
                   page.ClearLogButton.PerformClick()
                   page.BatteryNoBatteryIcon.Visible = False
                   page.BatteryRefreshButton.PerformClick()
                   Assert.Equal({"При проверке состояния батареи выявлена ошибка"}, Lines(page.LogList))
                   Assert.True(page.BatteryNoBatteryIcon.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' The cmd.exe stand-in sits in the working directory; without it the other two starts fail as
    ''' well and a message box names the three attempts.
    ''' </summary>
    <Theory>
    <InlineData(True, "")>
    <InlineData(False, "Ошибка при открытии реестра Попытка запуска от имени администратора, Версия 2, regedit.exe ")>
    Public Sub SystemInfoStartsCmd(ByVal withCmd As Boolean, ByVal message As String)
        If Not withCmd Then File.Move("cmd.exe", "cmd.off")
        Try
            Ui.Run(Sub()
                       Dim page As SystemInfoForm2 = OpenHealthPage(Ui.ShowMainForm())
                       Dim boxes As List(Of String) = Ui.AnswerMessageBoxes(DialogResult.OK, Sub() page.SystemInfoButton.PerformClick())
                       Assert.Equal(If(withCmd, 0, 1), boxes.Count)
                       If Not withCmd Then Assert.StartsWith(message, boxes(0))
                   End Sub)
        Finally
            If Not withCmd Then File.Move("cmd.off", "cmd.exe")
        End Try
    End Sub

End Class
