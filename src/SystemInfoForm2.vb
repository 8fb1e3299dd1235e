Imports System.IO
Imports System.Management
Imports Microsoft.Win32

''' <summary>
''' Health page hosted inside MainForm. All of its text follows LanguageManager._selectedLanguage,
''' indices -1 through 6. Apart from ShowOptionsPanel, no Select Case here has a Case Else, so any
''' other index leaves the text, tooltip or log line unset.
''' </summary>
Public NotInheritable Class SystemInfoForm2

    Private Sub SystemInfoForm2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The saved index goes into the shared field before ApplyLanguage and before every Select
        ' below, all of which read that field rather than the local variable.
        Dim lang As Integer = LanguageManager.LoadSavedLanguage()
        LanguageManager._selectedLanguage = lang

        LanguageManager.ApplyLanguage(Me, lang)

        MainForm.HeaderLabel.ForeColor = Color.Aqua
        Select Case LanguageManager._selectedLanguage
            Case -1
                MainForm.HeaderLabel.Text = ""
            Case 0
                MainForm.HeaderLabel.Text = ""
            Case 1
                MainForm.HeaderLabel.Text = ""
            Case 2
                MainForm.HeaderLabel.Text = ""
            Case 3
                MainForm.HeaderLabel.Text = ""
            Case 4
                MainForm.HeaderLabel.Text = ""
            Case 5
                MainForm.HeaderLabel.Text = ""
            Case 6
                MainForm.HeaderLabel.Text = ""
        End Select

        ' Data is loaded and tooltips are set only when MainForm.HasAdminRights is True. Otherwise the
        ' page shows nothing and the options page replaces it.
        If MainForm.HasAdminRights Then

            ' OwnerDraw is set to True below, so the bubbles are drawn by DrawRoundedToolTip through
            ' the Draw handler attached further down.
            HoverTips.IsBalloon = True
            HoverTips.ToolTipIcon = ToolTipIcon.None
            HoverTips.BackColor = Color.White
            HoverTips.ForeColor = Color.Black
            HoverTips.UseFading = True
            HoverTips.UseAnimation = True
            HoverTips.AutoPopDelay = 8000 'Время отображения (мс)
            HoverTips.InitialDelay = 300 'Задержка перед появлением (мс)
            HoverTips.ReshowDelay = 200 'Задержка при повторном наведении (мс)
            HoverTips.ShowAlways = True
            HoverTips.OwnerDraw = True

            ' All status icons start hidden. ShowBatteryPresence then shows at most one of
            ' SystemMissingIcon and SystemPresentIcon.
            SystemMissingIcon.Visible = False
            SystemIconD.Visible = False
            SystemIconC.Visible = False
            SystemIconB.Visible = False
            SystemPresentIcon.Visible = False
            PrinterIconC.Visible = False
            PrinterIconE.Visible = False
            PrinterIconD.Visible = False
            PrinterIconB.Visible = False
            PrinterIconA.Visible = False
            ' Load runs once per form instance, so this handler is attached once. Attaching it
            ' again would make each tooltip paint twice.
            AddHandler HoverTips.Draw, AddressOf DrawRoundedToolTip
            Select Case LanguageManager._selectedLanguage
                Case -1
                    HoverTips.SetToolTip(BatteryRefreshButton, $"Полный список о системе (кнопка)")
                Case 0
                    HoverTips.SetToolTip(BatteryRefreshButton, $"Full list of the system (button)")
                Case 1
                    HoverTips.SetToolTip(BatteryRefreshButton, $"Полный список о системе (кнопка)")
                Case 2
                    HoverTips.SetToolTip(BatteryRefreshButton, $"Полный список о системе (кнопка)")
                Case 3
                    HoverTips.SetToolTip(BatteryRefreshButton, $"Полный список о системе (кнопка)")
                Case 4
                    HoverTips.SetToolTip(BatteryRefreshButton, $"Полный список о системе (кнопка)")
                Case 5
                    HoverTips.SetToolTip(BatteryRefreshButton, $"Полный список о системе (кнопка)")
                Case 6
                    HoverTips.SetToolTip(BatteryRefreshButton, $"Полный список о системе (кнопка)")
            End Select

            Select Case LanguageManager._selectedLanguage
                Case -1
                    HoverTips.SetToolTip(StorageButton, $"Открывает SystemRoot\System32\Spool\Printers, содержащую файлы
                очереди печати, ожидающие печати на принтерах")
                Case 0
                    HoverTips.SetToolTip(StorageButton, $"Открывает SystemRoot\System32\Spool\Printers, содержащую файлы
                очереди печати, ожидающие печати на принтерах (Enghlish)")
                Case 1
                    HoverTips.SetToolTip(StorageButton, $"Открывает SystemRoot\System32\Spool\Printers, содержащую файлы
                очереди печати, ожидающие печати на принтерах (Италия)")
                Case 2
                    HoverTips.SetToolTip(StorageButton, $"Открывает SystemRoot\System32\Spool\Printers, содержащую файлы
                очереди печати, ожидающие печати на принтерах (Deutch)")
                Case 3
                    HoverTips.SetToolTip(StorageButton, $"Открывает SystemRoot\System32\Spool\Printers, содержащую файлы
                очереди печати, ожидающие печати на принтерах (France)")
                Case 4
                    HoverTips.SetToolTip(StorageButton, $"Открывает SystemRoot\System32\Spool\Printers, содержащую файлы
                очереди печати, ожидающие печати на принтерах (Name change)")
                Case 5
                    HoverTips.SetToolTip(StorageButton, $"Открывает SystemRoot\System32\Spool\Printers, содержащую файлы
                очереди печати, ожидающие печати на принтерах (в ТГК)")
                Case 6
                    HoverTips.SetToolTip(StorageButton, $"Открывает SystemRoot\System32\Spool\Printers, содержащую файлы
                    очереди печати, ожидающие печати на принтерах (Клатич)")
            End Select
            Select Case LanguageManager._selectedLanguage
                Case -1
                    HoverTips.SetToolTip(AppsRefreshButton, "Удаленны редактора реестра")
                Case 0
                    HoverTips.SetToolTip(AppsRefreshButton, $"Нажав на эту кнопку, открывается файл реестра, с функциями
                    Удаленных редактором реестра, которые необходимо
                    отключить чтобы можно было переименовывать компьютер
                    Удаленно (например: через модуль переименовки
                    компьютера в базе) (English)")
                Case 1
                    HoverTips.SetToolTip(AppsRefreshButton, $"Нажав на эту кнопку, открывается файл реестра, с функциями
                    Удаленных редактором реестра, которые необходимо
                    отключить чтобы можно было переименовывать компьютер
                    Удаленно (например: через модуль переименовки
                    компьютера в базе) (Italiano)")
                Case 2
                    HoverTips.SetToolTip(AppsRefreshButton, $"Нажав на эту кнопку, открывается файл реестра, с функциями
                    Удаленных редактором реестра, которые необходимо
                    отключить чтобы можно было переименовывать компьютер
                    Удаленно (например: через модуль переименовки
                    компьютера в базе) (Deutchsch)")
                Case 3
                    HoverTips.SetToolTip(AppsRefreshButton, $"Нажав на эту кнопку, открывается файл реестра, с функциями
                    Удаленных редактором реестра, которые необходимо
                    отключить чтобы можно было переименовывать компьютер
                    Удаленно (например: через модуль переименовки
                    компьютера в базе) (Francais)")
                Case 4
                    HoverTips.SetToolTip(AppsRefreshButton, $"Нажав на эту кнопку, открывается файл реестра, с функциями
                    Удаленных редактором реестра, которые необходимо
                    отключить чтобы можно было переименовывать компьютер
                    Удаленно (например: через модуль переименовки
                    компьютера в базе) (Name change)")
                Case 5
                    HoverTips.SetToolTip(AppsRefreshButton, $"Нажав на эту кнопку, открывается файл реестра, с функциями
                    Удаленных редактором реестра, которые необходимо
                    отключить чтобы можно было переименовывать компьютер
                    Удаленно (например: через модуль переименовки
                    компьютера в базе) (в ТГК)")
                Case 6
                    HoverTips.SetToolTip(AppsRefreshButton, $"Нажав на эту кнопку, открывается файл реестра, с функциями
                    Удаленных редактором реестра, которые необходимо
                    отключить чтобы можно было переименовывать компьютер
                    Удаленно (например: через модуль переименовки
                    компьютера в базе) (Клатич)")
            End Select
            Select Case LanguageManager._selectedLanguage
                Case -1
                    HoverTips.SetToolTip(PrinterRefreshButton, "Открыть журнал обновлений")
                Case 0
                    HoverTips.SetToolTip(PrinterRefreshButton, $"Данный файл отчета автоматически сохраняется при входе
                    и выходе из программы (в папку программы) (Не рекомендуется
                    вручную изменять тип файла и настройки кодировки UTF-8)
                    (English)")
                Case 1
                    HoverTips.SetToolTip(PrinterRefreshButton, $"Данный файл отчета автоматически сохраняется при входе
                    и выходе из программы (в папку программы) (Не рекомендуется
                    вручную изменять тип файла и настройки кодировки UTF-8)
                    (Italiano)")
                Case 2
                    HoverTips.SetToolTip(PrinterRefreshButton, $"Данный файл отчета автоматически сохраняется при входе
                    и выходе из программы (в папку программы) (Не рекомендуется
                    вручную изменять тип файла и настройки кодировки UTF-8)
                    (Deutchsch)")
                Case 3
                    HoverTips.SetToolTip(PrinterRefreshButton, $"Данный файл отчета автоматически сохраняется при входе
                    и выходе из программы (в папку программы) (Не рекомендуется
                    вручную изменять тип файла и настройки кодировки UTF-8)
                    (France)")
                Case 4
                    HoverTips.SetToolTip(PrinterRefreshButton, $"Данный файл отчета автоматически сохраняется при входе
                    и выходе из программы (в папку программы) (Не рекомендуется
                    вручную изменять тип файла и настройки кодировки UTF-8)
                    (Name change)")
                Case 5
                    HoverTips.SetToolTip(PrinterRefreshButton, $"Данный файл отчета автоматически сохраняется при входе
                    и выходе из программы (в папку программы) (Не рекомендуется
                    вручную изменять тип файла и настройки кодировки UTF-8)
                    (в ТГК)")
                Case 6
                    HoverTips.SetToolTip(PrinterRefreshButton, $"Данный файл отчета автоматически сохраняется при входе
                    и выходе из программы (в папку программы) (Не рекомендуется
                    вручную изменять тип файла и настройки кодировки UTF-8)
                    (Клатич)")
            End Select

            Select Case LanguageManager._selectedLanguage
                Case -1
                    HoverTips.SetToolTip(SystemInfoButton, $"Показывает тип подключения к устройству питания")
                Case 0
                    HoverTips.SetToolTip(SystemInfoButton, $"Показывает тип подключения к устройству питания (English)")
                Case 1
                    HoverTips.SetToolTip(SystemInfoButton, $"Показывает тип подключения к устройству питания (Italiano)")
                Case 2
                    HoverTips.SetToolTip(SystemInfoButton, $"Показывает тип подключения к устройству питания (Deutchsch)")
                Case 3
                    HoverTips.SetToolTip(SystemInfoButton, $"Показывает тип подключения к устройству питания (France)")
                Case 4
                    HoverTips.SetToolTip(SystemInfoButton, $"Показывает тип подключения к устройству питания (Name change)")
                Case 5
                    HoverTips.SetToolTip(SystemInfoButton, $"Показывает тип подключения к устройству питания (в ТГК)")
                Case 6
                    HoverTips.SetToolTip(SystemInfoButton, $"Показывает тип подключения к устройству питания (Клатич)")
            End Select

            Select Case LanguageManager._selectedLanguage
                Case -1
                    TextToBubble("Шрифт в интерфейсе изменен")
                    TextToBubble("При длительном хождении по программе")
                    TextToBubble("закрывание программы на один день")
                    TextToBubble("ПК, где программа очень долго не закрывается")
                Case 0
                    TextToBubble("Шрифт в интерфейсе изменен")
                    TextToBubble("При длительном хождении по программе")
                    TextToBubble("закрывание программы на один день")
                    TextToBubble("ПК, где программа очень долго не закрывается (English)")
                Case 1
                    TextToBubble("Шрифт в интерфейсе изменен")
                    TextToBubble("При длительном хождении по программе")
                    TextToBubble("закрывание программы на один день")
                    TextToBubble("ПК, где программа очень долго не закрывается (Italiano)")
                Case 2
                    TextToBubble("Шрифт в интерфейсе изменен")
                    TextToBubble("При длительном хождении по программе")
                    TextToBubble("закрывание программы на один день")
                    TextToBubble("ПК, где программа очень долго не закрывается (Deutchsch)")
                Case 3
                    TextToBubble("Шрифт в интерфейсе изменен")
                    TextToBubble("При длительном хождении по программе")
                    TextToBubble("закрывание программы на один день")
                    TextToBubble("ПК, где программа очень долго не закрывается (France)")
                Case 4
                    TextToBubble("Шрифт в интерфейсе изменен")
                    TextToBubble("При длительном хождении по программе")
                    TextToBubble("закрывание программы на один день")
                    TextToBubble("ПК, где программа очень долго не закрывается (Name change)")
                Case 5
                    TextToBubble("Шрифт в интерфейсе изменен")
                    TextToBubble("При длительном хождении по программе")
                    TextToBubble("закрывание программы на один день")
                    TextToBubble("ПК, где программа очень долго не закрывается (в ТГК)")
                Case 6
                    TextToBubble("Шрифт в интерфейсе изменен")
                    TextToBubble("При длительном хождении по программе")
                    TextToBubble("закрывание программы на один день")
                    TextToBubble("ПК, где программа очень долго не закрывается (Клатич)")
            End Select
            ' These calls all append to LogList, so their order here is the order of entries in
            ' the log.
            UpdateBatteryDetails()

            FillDriveList()

            FillPrinterList()

            FillAutorunList()

            ShowBatteryPresence(SystemStatusLabel)
        Else
            ' In this branch none of the lists is filled, and control passes to the options page.
            MainForm.StatusTextLabel.Text = ""
            MainForm.StatusHintLabel.Text = ""
            ShowOptionsPanel()
        End If


    End Sub

    ''' <summary>
    ''' The button uses UpdateBatteryDetails, the variant that logs a charge band only when a
    ''' battery is present.
    ''' </summary>
    Private Sub BatteryRefreshButton_Click(sender As Object, e As EventArgs) Handles BatteryRefreshButton.Click

        UpdateBatteryDetails()
    End Sub
    ''' <summary>
    ''' This is the same refresh as UpdateBatteryDetails, except that the band logging runs after
    ''' the If. It therefore runs even when no battery is present, and it writes no extra lines in
    ''' that branch.
    ''' </summary>
    Public Sub UpdateBatteryStatus()
        Try
            Dim powerStatus = SystemInformation.PowerStatus
            ' This follows the same rounding rule as UpdateBatteryDetails: 0.875 becomes 88.
            Dim batteryLevel As Integer = CInt(powerStatus.BatteryLifePercent * 100)
            Dim chargeStatus As String = String.Empty

            BatteryFullIcon.Visible = False
            BatteryMidIcon.Visible = False
            BatteryLowIcon.Visible = False
            BatteryNoBatteryIcon.Visible = False
            BatteryExtraIcon.Visible = False

            If (powerStatus.BatteryChargeStatus And BatteryChargeStatus.NoSystemBattery) = BatteryChargeStatus.NoSystemBattery Then
                BatteryNoBatteryIcon.Visible = True
                ' This is a default for language indices that no Case below matches.
                chargeStatus = "Уровень заряда неизвестен (ПК подключен к электросети). Батарея не обнаружена"
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        chargeStatus = "Уровень заряда неизвестен (ПК подключен к электросети). Батарея не обнаружена"
                    Case 0
                        chargeStatus = "Battery level is unknown (PC is connected to the mains). Battery not detected"
                    Case 1
                        chargeStatus = "Livello di carica della batteria sconosciuto (il PC è collegato alla rete). Batteria non rilevabile"
                    Case 2
                        chargeStatus = "Ladezustand unbekannt (PC ist an das Netz angeschlossen). Batterie nicht gefunden"
                    Case 3
                        chargeStatus = "Niveau de charge inconnu (PC connecté au réseau). Batterie non détectée"
                    Case 4
                        chargeStatus = "Уровень заряда неизвестен (ПК подключен к электросети). Батарея не обнаружена (Name change)"
                    Case 5
                        chargeStatus = "Уровень заряда неизвестен (ПК подключен к электросети). Батарея не обнаружена (в ТГК)"
                    Case 6
                        chargeStatus = "Уровень заряда неизвестен (Клатич)"
                End Select
            Else
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        chargeStatus = $"{batteryLevel}% зарядки"
                    Case 0
                        chargeStatus = $"{batteryLevel}% of charge"
                    Case 1
                        chargeStatus = $"{batteryLevel}% di carica"
                    Case 2
                        chargeStatus = $"{batteryLevel}% aufgeladen"
                    Case 3
                        chargeStatus = $"{batteryLevel}% chargé"
                    Case 4
                        chargeStatus = $"{batteryLevel}% зарядки (Name change)"
                    Case 5
                        chargeStatus = $"{batteryLevel}% зарядки (в ТГК)"
                    Case 6
                        chargeStatus = $"{batteryLevel}% заряж(Клатич)"
                End Select

                If batteryLevel >= 60 Then
                    BatteryFullIcon.Visible = True
                ElseIf batteryLevel >= 30 Then
                    BatteryMidIcon.Visible = True
                Else
                    BatteryLowIcon.Visible = True
                End If
            End If

            BatteryPercentLabel.Text = chargeStatus
            ' This logging sits outside the battery If, so it runs whether or not a battery was
            ' found.
            Select Case LanguageManager._selectedLanguage
                Case -1
                    TextToBubble("При проверке состояния батареи выявлено")
                    If batteryLevel >= 60 Then
                        TextToBubble("Состояние здоровое, заряд выше 60%")
                    ElseIf batteryLevel >= 30 Then
                        TextToBubble("удовлетворительно, заряд от 30% до 60%")
                    ElseIf batteryLevel < 30 Then
                        TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы")
                    End If
                Case 0
                    TextToBubble("При проверке состояния батареи выявлено(English)")
                    If batteryLevel >= 60 Then
                        TextToBubble("Состояние здоровое, заряд выше 60%(English)")
                    ElseIf batteryLevel >= 30 Then
                        TextToBubble("удовлетворительно, заряд от 30% до 60%(English)")
                    ElseIf batteryLevel < 30 Then
                        TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(English)")
                    End If
                Case 1
                    TextToBubble("При проверке состояния батареи выявлено(Italiano)")
                    If batteryLevel >= 60 Then
                        TextToBubble("Состояние здоровое, заряд выше 60%(Italiano)")
                    ElseIf batteryLevel >= 30 Then
                        TextToBubble("удовлетворительно, заряд от 30% до 60%(Italiano)")
                    ElseIf batteryLevel < 30 Then
                        TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(Italiano)")
                    End If
                Case 2
                    TextToBubble("При проверке состояния батареи выявлено(Deutchsch)")
                    If batteryLevel >= 60 Then
                        TextToBubble("Состояние здоровое, заряд выше 60%(Deutchsch)")
                    ElseIf batteryLevel >= 30 Then
                        TextToBubble("удовлетворительно, заряд от 30% до 60%(Deutchsch)")
                    ElseIf batteryLevel < 30 Then
                        TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(Deutchsch)")
                    End If
                Case 3
                    TextToBubble("При проверке состояния батареи выявлено(France)")
                    If batteryLevel >= 60 Then
                        TextToBubble("Состояние здоровое, заряд выше 60%(France)")
                    ElseIf batteryLevel >= 30 Then
                        TextToBubble("удовлетворительно, заряд от 30% до 60%(France)")
                    ElseIf batteryLevel < 30 Then
                        TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(France)")
                    End If
                Case 4
                    TextToBubble("При проверке состояния батареи выявлено(Name change)")
                    If batteryLevel >= 60 Then
                        TextToBubble("Состояние здоровое, заряд выше 60%(Name change)")
                    ElseIf batteryLevel >= 30 Then
                        TextToBubble("удовлетворительно, заряд от 30% до 60%(Name change)")
                    ElseIf batteryLevel < 30 Then
                        TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(Name change)")
                    End If
                Case 5
                    TextToBubble("При проверке состояния батареи выявлено(в ТГК)")
                    If batteryLevel >= 60 Then
                        TextToBubble("Состояние здоровое, заряд выше 60%(в ТГК)")
                    ElseIf batteryLevel >= 30 Then
                        TextToBubble("удовлетворительно, заряд от 30% до 60%(в ТГК)")
                    ElseIf batteryLevel < 30 Then
                        TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(в ТГК)")
                    End If
                Case 6
                    TextToBubble("При проверке состояния батареи выявлено(Клатич)")
                    If batteryLevel >= 60 Then
                        TextToBubble("Состояние здоровое, заряд выше 60%(Клатич)")
                    ElseIf batteryLevel >= 30 Then
                        TextToBubble("удовлетворительно, заряд от 30% до 60%(Клатич)")
                    ElseIf batteryLevel < 30 Then
                        TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(Клатич)")
                    End If
            End Select
        Catch
            ' A failure shows only the no-battery icon and logs one line. The label keeps its
            ' previous text.
            BatteryNoBatteryIcon.Visible = True
            Select Case LanguageManager._selectedLanguage
                Case -1
                    TextToBubble("При проверке состояния батареи выявлена ошибка")
                Case 0
                    TextToBubble("При проверке состояния батареи выявлена ошибка(English)")
                Case 1
                    TextToBubble("При проверке состояния батареи выявлена ошибка(Italiano)")
                Case 2
                    TextToBubble("При проверке состояния батареи выявлена ошибка(Deutchsch)")
                Case 3
                    TextToBubble("При проверке состояния батареи выявлена ошибка(France)")
                Case 4
                    TextToBubble("При проверке состояния батареи выявлена ошибка(Name change)")
                Case 5
                    TextToBubble("При проверке состояния батареи выявлена ошибка(в ТГК)")
                Case 6
                    TextToBubble("При проверке состояния батареи выявлена ошибка(Клатич)")
            End Select
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the battery icon, BatteryPercentLabel and the log from
    ''' SystemInformation.PowerStatus. The charge band is logged only when a system battery is
    ''' reported.
    ''' </summary>
    Public Sub UpdateBatteryDetails()
        Try
            Dim powerStatus = SystemInformation.PowerStatus
            ' BatteryLifePercent is a fraction from 0 to 1. CInt rounds half to even, so 0.625
            ' gives 62 and 0.875 gives 88.
            Dim batteryLevel As Integer = CInt(powerStatus.BatteryLifePercent * 100)
            Dim chargeStatus As String = String.Empty

            BatteryFullIcon.Visible = False
            BatteryMidIcon.Visible = False
            BatteryLowIcon.Visible = False
            BatteryNoBatteryIcon.Visible = False
            BatteryExtraIcon.Visible = False

            ' BatteryChargeStatus is a flags enum, so the test masks out NoSystemBattery instead
            ' of comparing for equality. A status that combines that flag with another one still
            ' counts as "no battery".
            If (powerStatus.BatteryChargeStatus And BatteryChargeStatus.NoSystemBattery) = BatteryChargeStatus.NoSystemBattery Then
                BatteryNoBatteryIcon.Visible = True
                ' This is assigned before the Select because the Select has no Case Else. A
                ' language index outside -1..6 still gets this text instead of an empty label.
                chargeStatus = "Уровень заряда неизвестен (ПК подключен к электросети). Батарея не обнаружена"
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        chargeStatus = "Уровень заряда неизвестен (ПК подключен к электросети). Батарея не обнаружена"
                    Case 0
                        chargeStatus = "Battery level is unknown (PC is connected to the mains). Battery not detected"
                    Case 1
                        chargeStatus = "Livello di carica della batteria sconosciuto (il PC è collegato alla rete). Batteria non rilevabile"
                    Case 2
                        chargeStatus = "Ladezustand unbekannt (PC ist an das Netz angeschlossen). Batterie nicht gefunden"
                    Case 3
                        chargeStatus = "Niveau de charge inconnu (PC connecté au réseau). Batterie non détectée"
                    Case 4
                        chargeStatus = "Уровень заряда неизвестен (ПК подключен к электросети). Батарея не обнаружена (Name change)"
                    Case 5
                        chargeStatus = "Уровень заряда неизвестен (ПК подключен к электросети). Батарея не обнаружена (в ТГК)"
                    Case 6
                        chargeStatus = "Уровень заряда неизвестен (Клатич)"
                End Select
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        TextToBubble("")
                        TextToBubble("")
                    Case 0
                        TextToBubble("")
                        TextToBubble("")
                    Case 1
                        TextToBubble("")
                        TextToBubble("")
                    Case 2
                        TextToBubble("")
                        TextToBubble("")
                    Case 3
                        TextToBubble("")
                        TextToBubble("")
                    Case 4
                        TextToBubble("")
                        TextToBubble("")
                    Case 5
                        TextToBubble("")
                        TextToBubble("")
                    Case 6
                        TextToBubble("")
                        TextToBubble("")
                End Select
            Else
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        chargeStatus = $"{batteryLevel}% зарядки"
                    Case 0
                        chargeStatus = $"{batteryLevel}% of charge"
                    Case 1
                        chargeStatus = $"{batteryLevel}% di carica"
                    Case 2
                        chargeStatus = $"{batteryLevel}% aufgeladen"
                    Case 3
                        chargeStatus = $"{batteryLevel}% chargé"
                    Case 4
                        chargeStatus = $"{batteryLevel}% зарядки (Name change)"
                    Case 5
                        chargeStatus = $"{batteryLevel}% зарядки (в ТГК)"
                    Case 6
                        chargeStatus = $"{batteryLevel}% заряж(Клатич)"
                End Select

                ' These bands use the rounded percent. For example, 60 shows the full icon, 59 the
                ' mid icon and 29 the low icon. Every icon was hidden just above, so exactly one
                ' level icon ends up visible.
                If batteryLevel >= 60 Then
                    BatteryFullIcon.Visible = True
                ElseIf batteryLevel >= 30 Then
                    BatteryMidIcon.Visible = True
                Else
                    BatteryLowIcon.Visible = True
                End If

                ' The band messages here repeat the same thresholds as the icon choice above.
                ' Change both together, or the log and the icon will disagree.
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        TextToBubble("При проверке состояния батареи выявлено")
                        If batteryLevel >= 60 Then
                            TextToBubble("Состояние здоровое, заряд выше 60%")
                        ElseIf batteryLevel >= 30 Then
                            TextToBubble("удовлетворительно, заряд от 30% до 60%")
                        ElseIf batteryLevel < 30 Then
                            TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы")
                        End If
                    Case 0
                        TextToBubble("При проверке состояния батареи выявлено(English)")
                        If batteryLevel >= 60 Then
                            TextToBubble("Состояние здоровое, заряд выше 60%(English)")
                        ElseIf batteryLevel >= 30 Then
                            TextToBubble("удовлетворительно, заряд от 30% до 60%(English)")
                        ElseIf batteryLevel < 30 Then
                            TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(English)")
                        End If
                    Case 1
                        TextToBubble("При проверке состояния батареи выявлено(Italiano)")
                        If batteryLevel >= 60 Then
                            TextToBubble("Состояние здоровое, заряд выше 60%(Italiano)")
                        ElseIf batteryLevel >= 30 Then
                            TextToBubble("удовлетворительно, заряд от 30% до 60%(Italiano)")
                        ElseIf batteryLevel < 30 Then
                            TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(Italiano)")
                        End If
                    Case 2
                        TextToBubble("При проверке состояния батареи выявлено(Deutchsch)")
                        If batteryLevel >= 60 Then
                            TextToBubble("Состояние здоровое, заряд выше 60%(Deutchsch)")
                        ElseIf batteryLevel >= 30 Then
                            TextToBubble("удовлетворительно, заряд от 30% до 60%(Deutchsch)")
                        ElseIf batteryLevel < 30 Then
                            TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(Deutchsch)")
                        End If
                    Case 3
                        TextToBubble("При проверке состояния батареи выявлено(France)")
                        If batteryLevel >= 60 Then
                            TextToBubble("Состояние здоровое, заряд выше 60%(France)")
                        ElseIf batteryLevel >= 30 Then
                            TextToBubble("удовлетворительно, заряд от 30% до 60%(France)")
                        ElseIf batteryLevel < 30 Then
                            TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(France)")
                        End If
                    Case 4
                        TextToBubble("При проверке состояния батареи выявлено(Name change)")
                        If batteryLevel >= 60 Then
                            TextToBubble("Состояние здоровое, заряд выше 60%(Name change)")
                        ElseIf batteryLevel >= 30 Then
                            TextToBubble("удовлетворительно, заряд от 30% до 60%(Name change)")
                        ElseIf batteryLevel < 30 Then
                            TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(Name change)")
                        End If
                    Case 5
                        TextToBubble("При проверке состояния батареи выявлено(в ТГК)")
                        If batteryLevel >= 60 Then
                            TextToBubble("Состояние здоровое, заряд выше 60%(в ТГК)")
                        ElseIf batteryLevel >= 30 Then
                            TextToBubble("удовлетворительно, заряд от 30% до 60%(в ТГК)")
                        ElseIf batteryLevel < 30 Then
                            TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(в ТГК)")
                        End If
                    Case 6
                        TextToBubble("При проверке состояния батареи выявлено(Клатич)")
                        If batteryLevel >= 60 Then
                            TextToBubble("Состояние здоровое, заряд выше 60%(Клатич)")
                        ElseIf batteryLevel >= 30 Then
                            TextToBubble("удовлетворительно, заряд от 30% до 60%(Клатич)")
                        ElseIf batteryLevel < 30 Then
                            TextToBubble("заряд низкий менее 30%, рекомендуется подключить к электросети для продолжения работы(Клатич)")
                        End If
                End Select
            End If

            ' The label is set only after both branches finish. If anything above throws, the
            ' label keeps its previous text and only the icon changes in the Catch.
            BatteryPercentLabel.Text = chargeStatus
        Catch
            ' A failure shows the no-battery icon and writes one log line. BatteryPercentLabel is
            ' left untouched.
            BatteryNoBatteryIcon.Visible = True
            Select Case LanguageManager._selectedLanguage
                Case -1
                    TextToBubble("При проверке состояния батареи выявлена ошибка")
                Case 0
                    TextToBubble("При проверке состояния батареи выявлена ошибка(English)")
                Case 1
                    TextToBubble("При проверке состояния батареи выявлена ошибка(Italiano)")
                Case 2
                    TextToBubble("При проверке состояния батареи выявлена ошибка(Deutchsch)")
                Case 3
                    TextToBubble("При проверке состояния батареи выявлена ошибка(France)")
                Case 4
                    TextToBubble("При проверке состояния батареи выявлена ошибка(Name change)")
                Case 5
                    TextToBubble("При проверке состояния батареи выявлена ошибка(в ТГК)")
                Case 6
                    TextToBubble("При проверке состояния батареи выявлена ошибка(Клатич)")
            End Select
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes the drive list.
    ''' </summary>
    Private Sub StorageButton_Click(sender As Object, e As EventArgs) Handles StorageButton.Click
        FillDriveList()
    End Sub

    ''' <summary>
    ''' Fills DriveList with one line per ready drive: its name, volume label and DriveType.
    ''' </summary>
    Private Sub FillDriveList()
        Try
            DriveList.Items.Clear()
            ' Entries are collected in a separate list first. If the enumeration throws, the Catch
            ' clears DriveList, so a partial list is never left on screen.
            Dim driveLines As New List(Of String)
            For Each drive As DriveInfo In My.Computer.FileSystem.Drives
                ' IsReady is checked first because reading VolumeLabel on a drive that is not
                ' ready, such as an empty optical drive, throws an IOException.
                If drive.IsReady Then
                    driveLines.Add($"Диск: {drive.Name}, Название: {drive.VolumeLabel}, Тип: {drive.DriveType}")
                End If
            Next
            ' With no ready drives, a single placeholder line is added. After this method
            ' DriveList.Items.Count is therefore never 0, and callers cannot use the count to
            ' detect "no drives".
            If driveLines.Count > 0 Then
                For Each driveLine In driveLines
                    DriveList.Items.Add(driveLine)
                Next
            Else
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        DriveList.Items.Add($"Диски не найдены")
                    Case 0
                        DriveList.Items.Add($"EN - Диски не найдены")
                    Case 1
                        DriveList.Items.Add($"Italiano - Диски не найдены")
                    Case 2
                        DriveList.Items.Add($"Deutchsch - Диски не найдены")
                    Case 3
                        DriveList.Items.Add($"France - Диски не найдены")
                    Case 4
                        DriveList.Items.Add($"fr - Диски не найдены")
                    Case 5
                        DriveList.Items.Add($"dj.hl - Диски не найдены")
                    Case 6
                        DriveList.Items.Add($"клат - Диски не найдены")
                End Select

            End If
        Catch
            ' Any failure replaces the whole list with one localized error line and writes two log
            ' lines.
            DriveList.Items.Clear()
            Select Case LanguageManager._selectedLanguage
                Case -1
                    DriveList.Items.Add($"Ошибка получения информации о дисках")
                Case 0
                    DriveList.Items.Add($"Ошибка получения информации о дисках(English)")
                Case 1
                    DriveList.Items.Add($"THFНОЭГИ(Italiano)")
                Case 2
                    DriveList.Items.Add($"FЩЭКЩЩФЬУЩСЩ ХБТДЩЕФШ(Deutchsch)")
                Case 3
                    DriveList.Items.Add($"C vtynm btnhbpjdtn SOEHL ")
                Case 4
                    DriveList.Items.Add($"ftnjj rjdjb gjntvt lhepjk yfytdjuj d yjyflxtncz ")
                Case 5
                    DriveList.Items.Add($"еуые uлфдднзнб пфизнзббауфы уитчиин")
                Case 6
                    DriveList.Items.Add($"Сяигущвмнфкыукнвуаиуиьеуорбо")
            End Select
            Select Case LanguageManager._selectedLanguage
                Case -1
                    TextToBubble("При получении информации о принтерах очереди печати выявлена ошибка")
                    TextToBubble("Возможно die нет прав")
                Case 0
                    TextToBubble("При получении информации о принтерах очереди печати выявлена ошибка(du per")
                    TextToBubble("Возможно die нет прав)")
                Case 1
                    TextToBubble("При получении информации о принтерах очереди печати выявлена ошибка(AAA rgerg")
                    TextToBubble("Возможно die нет прав)")
                Case 2
                    TextToBubble("При получении информации о принтерах очереди печати выявлена ошибка(AAA rgerg")
                    TextToBubble("Возможно die нет прав)")
                Case 3
                    TextToBubble("При получении информации о принтерах очереди печати выявлена ошибка(gargarg")
                    TextToBubble("Возможно die нет прав)")
                Case 4
                    TextToBubble("При получении информации о принтерах очереди печати выявлена ошибка(ukuykuy")
                    TextToBubble("Возможно die нет прав)")
                Case 5
                    TextToBubble("При получении информации о принтерах очереди печати выявлена ошибка(щзвуыеце")
                    TextToBubble("Возможно die нет прав)")
                Case 6
                    TextToBubble("При получении информации о принтерах очереди печати выявлена ошибка(кукуыкучс")
                    TextToBubble("Возможно die нет прав)")
            End Select
        End Try
    End Sub

    ''' <summary>
    ''' Lists one line per second-level subkey of a fixed HKEY_LOCAL_MACHINE key in AppList and logs
    ''' the key path it read.
    ''' </summary>
    Private Sub FillAutorunList()
        Try
            AppList.Items.Clear()
            ' The key is opened read-only under HKEY_LOCAL_MACHINE. OpenSubKey returns Nothing
            ' when the key does not exist; a permission failure throws instead and lands in the
            ' Catch at the end.
            Dim autorunKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\Fata Logic Systems\AutoCAD")
            If autorunKey Is Nothing Then
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        TextToBubble("")
                    Case 0
                        TextToBubble("")
                    Case 1
                        TextToBubble("")
                    Case 2
                        TextToBubble("")
                    Case 3
                        TextToBubble("")
                    Case 4
                        TextToBubble("")
                    Case 5
                        TextToBubble("")
                    Case 6
                        TextToBubble("")
                End Select
                ' Returning here leaves AppList empty. It also skips both the empty-list message
                ' and the lines that log the key path.
                Return
            End If
            ' Only second-level subkeys produce items. A first-level subkey with no children of
            ' its own adds nothing to AppList.
            For Each groupName As String In autorunKey.GetSubKeyNames()
                Dim groupKey As RegistryKey = autorunKey.OpenSubKey(groupName)
                If groupKey IsNot Nothing Then
                    For Each entryName As String In groupKey.GetSubKeyNames()
                        Dim entryKey As RegistryKey = groupKey.OpenSubKey(entryName)
                        ' GetValue returns the given fallback text when the value is missing, so a
                        ' missing value still adds a line. CStr turns a numeric value into its
                        ' decimal text. A multi-string value is a String array, which CStr cannot
                        ' convert, and that throws into the Catch below.
                        AppList.Items.Add(CStr(entryKey.GetValue("MyPCtoolsBB", "Ошибка при получении информации")))
                        ' Each nested key is closed inside the loop, so the number of open handles
                        ' does not grow with the number of subkeys.
                        entryKey.Close()
                    Next
                    groupKey.Close()
                End If
            Next
            autorunKey.Close()
            ' The count can be zero here only when the key exists but has no second-level subkeys.
            If AppList.Items.Count = 0 Then
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        TextToBubble($"Ошибка получения информации")
                    Case 0
                        TextToBubble($"Ошибка получения информации (English)")
                    Case 1
                        TextToBubble($"Ошибка получения информации (Italiano)")
                    Case 2
                        TextToBubble($"Ошибка получения информации (Deutchsch)")
                    Case 3
                        TextToBubble($"Ошибка получения информации (France)")
                    Case 4
                        TextToBubble($"Ошибка получения информации (Name change)")
                    Case 5
                        TextToBubble($"Ошибка получения информации (в ТГК)")
                    Case 6
                        TextToBubble($"Ошибка получения информации (Клатич)")
                End Select
            End If
            Select Case LanguageManager._selectedLanguage
                Case -1
                    TextToBubble("Получение списка автозагрузки из реестра")
                    TextToBubble("SYSTEM\CurrentControlSet\Control\Fata Logic Systems\AutoCAD")
                Case 0
                    TextToBubble("Получение списка автозагрузки из реестра (English)")
                    TextToBubble("SYSTEM\CurrentControlSet\Control\Fata Logic Systems\AutoCAD (English)")
                Case 1
                    TextToBubble("Получение списка автозагрузки из реестра (Italiano)")
                    TextToBubble("SYSTEM\CurrentControlSet\Control\Fata Logic Systems\AutoCAD (Italiano)")
                Case 2
                    TextToBubble("Получение списка автозагрузки из реестра (Deutchsch)")
                    TextToBubble("SYSTEM\CurrentControlSet\Control\Fata Logic Systems\AutoCAD (Deutchsch)")
                Case 3
                    TextToBubble("Получение списка автозагрузки из реестра (France)")
                    TextToBubble("SYSTEM\CurrentControlSet\Control\Fata Logic Systems\AutoCAD (France)")
                Case 4
                    TextToBubble("Получение списка автозагрузки из реестра (Name change)")
                    TextToBubble("SYSTEM\CurrentControlSet\Control\Fata Logic Systems\AutoCAD (Name change)")
                Case 5
                    TextToBubble("Получение списка автозагрузки из реестра (в ТГК)")
                    TextToBubble("SYSTEM\CurrentControlSet\Control\Fata Logic Systems\AutoCAD (в ТГК)")
                Case 6
                    TextToBubble("Получение списка автозагрузки из реестра (Клатич)")
                    TextToBubble("SYSTEM\CurrentControlSet\Control\Fata Logic Systems\AutoCAD (Клатич)")
            End Select
        Catch ex As Exception
            ' This message is not localized; it is the fixed prefix plus the exception's own text.
            TextToBubble("Ошибка получения информации " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Re-reads the printer list.
    ''' </summary>
    Private Sub PrinterRefreshButton_Click(sender As Object, e As EventArgs) Handles PrinterRefreshButton.Click
        FillPrinterList()
    End Sub

    ''' <summary>
    ''' Fills PrinterList with the names of the installed printers and logs that the search ran.
    ''' </summary>
    Private Sub FillPrinterList()
        Try
            PrinterList.Items.Clear()
            ' InstalledPrinters yields the name of each printer installed for this session, in the
            ' order Windows returns them.
            For Each printerName As String In Drawing.Printing.PrinterSettings.InstalledPrinters
                PrinterList.Items.Add(printerName)
            Next
            ' As with the drive list, the placeholder line means PrinterList.Items.Count is at
            ' least 1 after this method runs.
            If PrinterList.Items.Count = 0 Then
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        PrinterList.Items.Add($"Поиск не дал результатов")
                    Case 0
                        PrinterList.Items.Add($"EN - Поиск не дал результатов")
                    Case 1
                        PrinterList.Items.Add($"Italiano - Поиск не дал результатов")
                    Case 2
                        PrinterList.Items.Add($"Deutchsch - Поиск не дал результатов")
                    Case 3
                        PrinterList.Items.Add($"France - Поиск не дал результатов")
                    Case 4
                        PrinterList.Items.Add($"Поисккк - Поиск не дал результатов")
                    Case 5
                        PrinterList.Items.Add($"Поиск  - Поиск не дал результатов")
                    Case 6
                        PrinterList.Items.Add($"имёь - Поиск не дал результатов")
                End Select
            End If
            Select Case LanguageManager._selectedLanguage
                Case -1
                    TextToBubble("Получение списка принтеров")
                    TextToBubble("Прда послда  аов передуров  даьтава поиск")
                Case 0
                    TextToBubble("Получение списка принтеров(Eng)")
                    TextToBubble("Прда послда  аов передуров  даьтава поиск(Eng)")
                Case 1
                    TextToBubble("Получение списка принтеров(Itali)")
                    TextToBubble("Прда послда  аов передуров  даьтава поиск(Itali)")
                Case 2
                    TextToBubble("Получение списка принтеров(Deut)")
                    TextToBubble("Прда послда  аов передуров  даьтава поиск(Deut)")
                Case 3
                    TextToBubble("Получение списка принтеров(France)")
                    TextToBubble("Прда послда  аов передуров  даьтава поиск(France)")
                Case 4
                    TextToBubble("Получение списка принтеров(rgerg)")
                    TextToBubble("Прда послда  аов передуров  даьтава поиск(rgerg)")
                Case 5
                    TextToBubble("Получение списка принтеров(dst dsf)")
                    TextToBubble("Прда послда  аов передуров  даьтава поиск(dst dsf)")
                Case 6
                    TextToBubble("Получение списка принтеров(еетуей)")
                    TextToBubble("Прда послда  аов передуров  даьтава поиск(еетуей)")
            End Select
        Catch
            ' Any failure, including one raised while enumerating printers, replaces the list with
            ' a single error line. No log line is written for it.
            PrinterList.Items.Clear()
            Select Case LanguageManager._selectedLanguage
                Case -1
                    PrinterList.Items.Add($"Ошибка при выводе списка принтеров")
                Case 0
                    PrinterList.Items.Add($"Ошибка при выводе списка принтеров(English)")
                Case 1
                    PrinterList.Items.Add($"THFНОЭГИ(Italiano)")
                Case 2
                    PrinterList.Items.Add($"FЩЭКЩЩФЬУЩСЩ ХБТДЩЕФШ(Deutchsch)")
                Case 3
                    PrinterList.Items.Add($"C vtynm btnhbpjdtn SOEHL ")
                Case 4
                    PrinterList.Items.Add($"ftnjj rjdjb gjntvt lhepjk yfytdjuj d yjyflxtncz ")
                Case 5
                    PrinterList.Items.Add($"еуые uлфдднзнб пфизнзббауфы уитчиин")
                Case 6
                    PrinterList.Items.Add($"Сяигущвмнфкыукнвуаиуиьеуорбо")
            End Select
        End Try
    End Sub

    Private Sub ClearLogButton_Click(sender As Object, e As EventArgs) Handles ClearLogButton.Click
        LogList.Items.Clear()
        ' Refresh repaints at once, so the empty log is visible before any further work on the UI
        ' thread.
        LogList.Refresh()
    End Sub

    Private Sub AppsRefreshButton_Click(sender As Object, e As EventArgs) Handles AppsRefreshButton.Click
        AppList.Items.Clear()
        ' The emptied list is painted before the registry is read again. FillAutorunList clears
        ' AppList itself as well, so it does not rely on this Clear.
        AppList.Refresh()
        FillAutorunList()
    End Sub

    ''' <summary>
    ''' Tries up to three process starts in turn. Each attempt appends its label to attemptLabels
    ''' before it starts. If all three fail, the message lists every attempted label plus the last
    ''' exception's message.
    ''' </summary>
    Private Sub SystemInfoButton_Click(sender As Object, e As EventArgs) Handles SystemInfoButton.Click
        Dim attemptLabels As New List(Of String)

        Try
            attemptLabels.Add("Попытка запуска от имени администратора")
            Dim cmdStartInfo = New ProcessStartInfo() With {
            .FileName = "cmd.exe",
            .UseShellExecute = True
            }
            Process.Start(cmdStartInfo)
        Catch
            ' TryRegedit is reached only through this GoTo, meaning only after the first start
            ' threw.
            GoTo TryRegedit
        End Try
        ' If the first start succeeds, the handler ends here and the later attempts never run.
        Exit Sub
TryRegedit:

        Try
            attemptLabels.Add("Версия 2")
            Dim processInfo As New ProcessStartInfo("regedit.exe", String.Empty) With {
            .UseShellExecute = True
        }
            Process.Start(processInfo)
        Catch
            ' TryElevatedRegedit is reached only after the second start also threw.
            GoTo TryElevatedRegedit
        End Try
        Exit Sub
TryElevatedRegedit:
        Try
            attemptLabels.Add("regedit.exe")
            ' Builds a full path under Environment.SystemDirectory rather than relying on the
            ' process search path.
            Dim pathToReg = System.IO.Path.Combine(System.Environment.SystemDirectory, "regedit.exe")
            ' The "runas" verb needs UseShellExecute = True and asks Windows for elevation. If the
            ' user declines the prompt, Process.Start throws and the Catch below runs.
            Dim regeditProcessInfo As New ProcessStartInfo(pathToReg) With {
                .UseShellExecute = True,
                .Verb = "runas"
            }
            Process.Start(regeditProcessInfo)
        Catch ex As Exception
            Dim errorMessage As String = String.Empty
            Select Case LanguageManager._selectedLanguage
                Case -1
                    errorMessage = "Ошибка при открытии реестра " & String.Join(", ", attemptLabels) & " " & ex.Message
                Case 0
                    errorMessage = "Ошибка при открытии реестра(English) " & String.Join(", ", attemptLabels) & " " & ex.Message
                Case 1
                    errorMessage = "Ошибка при открытии(Italiano) " & String.Join(", ", attemptLabels) & " " & ex.Message
                Case 2
                    errorMessage = "Ошибка (Deutchsch) " & String.Join(", ", attemptLabels) & " " & ex.Message
                Case 3
                    errorMessage = "Ошибка(France)  " & String.Join(", ", attemptLabels) & " " & ex.Message
                Case 4
                    errorMessage = "blbke lkjlkjk  " & String.Join(", ", attemptLabels) & " " & ex.Message
                Case 5
                    errorMessage = "уы пвуыьывут " & String.Join(", ", attemptLabels) & " " & ex.Message
                Case 6
                    errorMessage = "Kакие то ошибки  " & String.Join(", ", attemptLabels) & " " & ex.Message
            End Select

            ' The body text is localized, but the caption is the same for every language.
            MessageBox.Show(errorMessage, "Ошибка", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the given label to a battery-presence text for the current language, shows the matching
    ''' icon and logs the result.
    ''' </summary>
    Private Sub ShowBatteryPresence(statusLabel As Label)
        Try
            Dim batteryQuery As New ManagementObjectSearcher("Select * from Win32_Battery")
            ' Get() runs the WMI query. Zero Win32_Battery instances take the "not found" branch.
            ' Any other count takes the second branch, whatever the charge level.
            If batteryQuery.Get().Count = 0 Then
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        statusLabel.Text = "Батарея не найдена"
                    Case 0
                        statusLabel.Text = "Battery not found"
                    Case 1
                        statusLabel.Text = "Batteria non trovata"
                    Case 2
                        statusLabel.Text = "Batterie nicht gefunden"
                    Case 3
                        statusLabel.Text = "Batterie non trouvée"
                    Case 4
                        statusLabel.Text = "Батарея не обнаружена"
                    Case 5
                        statusLabel.Text = "Батарея не обнаружена"
                    Case 6
                        statusLabel.Text = "Батареф нет(Клатич)"
                End Select

                ' Load hides both this icon and SystemPresentIcon beforehand, so at most one of
                ' the two is visible after this method runs.
                SystemMissingIcon.Visible = True
            Else
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        statusLabel.Text = "Питание от электросети"
                    Case 0
                        statusLabel.Text = "AC Power"
                    Case 1
                        statusLabel.Text = "Alimentazione CA"
                    Case 2
                        statusLabel.Text = "AC Power"
                    Case 3
                        statusLabel.Text = "Alimentation CA"
                    Case 4
                        statusLabel.Text = "гигг"
                    Case 5
                        statusLabel.Text = "гзшзг"
                    Case 6
                        statusLabel.Text = "нет(Клатич)"
                End Select

                SystemPresentIcon.Visible = True
            End If

            ' The log branch compares statusLabel.Text with the literal assigned in the Select
            ' above for the same language. Each pair of literals must stay identical: if only one
            ' is changed, the check always logs the second line. When no battery was found, the
            ' label holds the "not found" text, so the second line is logged.
            Select Case LanguageManager._selectedLanguage
                Case -1
                    TextToBubble("Проверка типа подключения" & statusLabel.Text)
                    If statusLabel.Text = "Питание от электросети" Then
                        TextToBubble("Питание от электросети")
                    Else
                        TextToBubble("Питание от блока PowerBank")
                    End If
                Case 0
                    TextToBubble("Проверка типа подключения(English)" & statusLabel.Text)
                    If statusLabel.Text = "AC Power" Then
                        TextToBubble("Питание от электросети(English)")
                    Else
                        TextToBubble("Питание от блока PowerBank(English)")
                    End If
                Case 1
                    TextToBubble("Проверка типа подключения(Italiano)" & statusLabel.Text)
                    If statusLabel.Text = "Alimentazione CA" Then
                        TextToBubble("Питание от электросети(Italiano)")
                    Else
                        TextToBubble("Питание от блока PowerBank(Italiano)")
                    End If
                Case 2
                    TextToBubble("Проверка типа подключения(Deutchsch)" & statusLabel.Text)
                    If statusLabel.Text = "AC Power" Then
                        TextToBubble("Питание от электросети(Deutchsch)")
                    Else
                        TextToBubble("Питание от блока PowerBank(Deutchsch)")
                    End If
                Case 3
                    TextToBubble("Проверка типа подключения(France)" & statusLabel.Text)
                    If statusLabel.Text = "Alimentation CA" Then
                        TextToBubble("Питание от электросети(France)")
                    Else
                        TextToBubble("Питание от блока PowerBank(France)")
                    End If
                Case 4
                    TextToBubble("Проверка типа подключения(ghjgjg)" & statusLabel.Text)
                    If statusLabel.Text = "гигг" Then
                        TextToBubble("Питание от электросети(ghjgjg)")
                    Else
                        TextToBubble("Питание от блока PowerBank(ghjgjg)")
                    End If
                Case 5
                    TextToBubble("Проверка типа подключения(гзгшщзгш)" & statusLabel.Text)
                    If statusLabel.Text = "гзшзг" Then
                        TextToBubble("Питание от электросети(гзгшщзгш)")
                    Else
                        TextToBubble("Питание от блока PowerBank(гзшщзгш)")
                    End If
                Case 6
                    TextToBubble("Проверка типа подключения(Клатич)" & statusLabel.Text)
                    If statusLabel.Text = "нет(Клатич)" Then
                        TextToBubble("Питание от электросети(Клатич)")
                    Else
                        TextToBubble("Питание от блока PowerBank(Клатич)")
                    End If

            End Select

        Catch
            ' On a WMI failure only the label changes. No log line is written and neither status
            ' icon is shown.
            Select Case LanguageManager._selectedLanguage
                Case -1
                    statusLabel.Text = "Ошибка при проверке"
                Case 0
                    statusLabel.Text = "Error while checking"
                Case 1
                    statusLabel.Text = "Errore durante il controllo"
                Case 2
                    statusLabel.Text = "Fehler beim Überprüfen"
                Case 3
                    statusLabel.Text = "Erreur lors du contrôle"
                Case 4
                    statusLabel.Text = "Fворwое на проверке"
                Case 5
                    statusLabel.Text = "ывpздьфн при проверке"
                Case 6
                    statusLabel.Text = "Kлатич"
            End Select
        End Try
    End Sub

    ''' <summary>
    ''' Every log line on this page goes through this method. It may be called from a worker thread:
    ''' it re-enters itself on the UI thread before it touches LogList.
    ''' </summary>
    Private Sub TextToBubble(message As String)
        If LogList.InvokeRequired Then
            ' Invoke is synchronous, so the calling thread blocks until the UI thread has added
            ' the item. A caller must not hold anything the UI thread is waiting for.
            LogList.Invoke(New Action(Of String)(AddressOf TextToBubble), New Object() {message})
            Return
        End If
        ' Each item carries its own trailing Environment.NewLine, so text read back from Items
        ' already ends in a line break.
        LogList.Items.Add(message & Environment.NewLine)
    End Sub

    ''' <summary>
    ''' Colors MainForm's status labels red, sets their text for the current language and, if an
    ''' application window is active, replaces MainForm.Panel1 with a new OptionsForm.
    ''' </summary>
    Private Sub ShowOptionsPanel()
        MainForm.StatusCaptionLabel.ForeColor = Color.Red
        MainForm.StatusTextLabel.ForeColor = Color.Red
        MainForm.StatusHintLabel.ForeColor = Color.Red
        Select Case LanguageManager._selectedLanguage
            Case -1
                MainForm.StatusCaptionLabel.Text = ""
                MainForm.StatusTextLabel.Text = ""
                MainForm.StatusHintLabel.Text = ""
            Case 0
                MainForm.StatusCaptionLabel.Text = ""
                MainForm.StatusTextLabel.Text = ""
                MainForm.StatusHintLabel.Text = ""
            Case 1
                MainForm.StatusCaptionLabel.Text = ""
                MainForm.StatusTextLabel.Text = ""
                MainForm.StatusHintLabel.Text = ""
            Case 2
                MainForm.StatusCaptionLabel.Text = ""
                MainForm.StatusTextLabel.Text = ""
                MainForm.StatusHintLabel.Text = ""
            Case 3
                MainForm.StatusCaptionLabel.Text = ""
                MainForm.StatusTextLabel.Text = ""
                MainForm.StatusHintLabel.Text = ""
            Case 4
                MainForm.StatusCaptionLabel.Text = ""
                MainForm.StatusTextLabel.Text = ""
                MainForm.StatusHintLabel.Text = ""
            Case 5
                MainForm.StatusCaptionLabel.Text = ""
                MainForm.StatusTextLabel.Text = ""
                MainForm.StatusHintLabel.Text = ""
            Case 6
                MainForm.StatusCaptionLabel.Text = ""
                MainForm.StatusTextLabel.Text = ""
                MainForm.StatusHintLabel.Text = ""
            ' This is the only Case Else on the page, so an unknown language index still resets
            ' the three labels here.
            Case Else
                MainForm.StatusCaptionLabel.Text = ""
                MainForm.StatusTextLabel.Text = ""
                MainForm.StatusHintLabel.Text = ""
        End Select
        ' When the application has no active window, for example when another program has focus,
        ' the labels are updated but the content panel is left as it is.
        If Form.ActiveForm IsNot Nothing Then
            MainForm.Panel1.Controls.Clear()
            Dim optionsPage As New OptionsForm()
            optionsPage.Dock = DockStyle.Fill
            ' A Form must have TopLevel = False before it can be added to another control's
            ' Controls collection; otherwise Add throws an ArgumentException.
            optionsPage.TopLevel = False
            optionsPage.TopMost = True
            optionsPage.FormBorderStyle = FormBorderStyle.None
            MainForm.Panel1.Controls.Add(optionsPage)
            optionsPage.Show()
        End If
    End Sub

    ''' <summary>
    ''' Paints each tooltip as a white rounded rectangle with a light gray border and black text.
    ''' </summary>
    Friend Shared Sub DrawRoundedToolTip(sender As Object, e As DrawToolTipEventArgs)
        Dim g As Graphics = e.Graphics
        Dim rect As Rectangle = e.Bounds
        Dim radius As Integer = 6

        Dim path As New Drawing.Drawing2D.GraphicsPath()
        ' Each arc is drawn in a radius × radius box, so with radius 6 the corners round by 3
        ' pixels. The four arcs go clockwise from the top-left, so CloseFigure joins them into one
        ' outline.
        path.AddArc(rect.X, rect.Y, radius, radius, 180, 90)
        path.AddArc(rect.Right - radius, rect.Y, radius, radius, 270, 90)
        path.AddArc(rect.Right - radius, rect.Bottom - radius, radius, radius, 0, 90)
        path.AddArc(rect.X, rect.Bottom - radius, radius, radius, 90, 90)
        path.CloseFigure()
        g.FillPath(New SolidBrush(Color.White), path)
        g.DrawPath(New Pen(Color.LightGray), path)
        Dim tipFont As New Font("Bahnschrift Light", 10, FontStyle.Regular)
        ' The hint is set after the fill and the border, so it affects only the text drawn next.
        e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ' The 6 and 4 pixel offsets keep the text clear of the rounded corners.
        g.DrawString(e.ToolTipText, tipFont, Brushes.Black, New PointF(rect.X + 6, rect.Y + 4))
    End Sub
End Class
