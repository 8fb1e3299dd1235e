' Reports on disk space, network state and a free-space score in the main form, writing lines to
' LogList, ItemList and ChoiceList and switching status icons. Drive data comes from
' System.IO.DriveInfo. Network data comes from NetworkInformation, a Ping to AppConfig.PingHost
' and the text output of netsh. Every user-visible string is chosen by a Select Case on
' LanguageManager._selectedLanguage, where -1 and 0 give the Arabic texts and 1 to 6 give the
' other languages. ListDrives and UpdateDriveTotals both overwrite InfoLabelF, InfoLabelE and
' InfoLabelD, so the label style depends on whichever of them ran last.
Imports System.Net.NetworkInformation

Partial Public NotInheritable Class MainForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns a percentage into a colour band and a ChoiceList line. Values below 40 are red, 40 to
    ''' 59 yellow, 60 to 79 green, and 80 or more blue. Nothing clamps the input, so a negative
    ''' value falls into red and anything over 100 into blue. For example, 59 is yellow and shows
    ''' ChoiceIconB, while 60 is green and shows ChoiceIconD.
    ''' </summary>
    Private Sub AddScoreLine(filterValue As Integer)
        ' Processes pending window messages before building the line, so the form can repaint if
        ' the caller has been busy.
        Application.DoEvents()

        Dim colorName As String
        Dim setDate As String

        ' Each language case repeats the same three thresholds and only the words differ. Cases
        ' -1, 0 and Case Else give identical Arabic text, so an unknown language index falls back
        ' to Arabic rather than leaving colorName unset.
        Select Case LanguageManager._selectedLanguage
            Case Is = -1
                If filterValue < 40 Then
                    colorName = "أحمر" ' Red
                ElseIf filterValue < 60 Then
                    colorName = "أصفر" ' Yellow
                ElseIf filterValue < 80 Then
                    colorName = "أخضر" ' Green
                Else
                    colorName = "أزرق" ' Blue
                End If
                setDate = "  : تاريخ التلوين  "
            Case Is = 0
                If filterValue < 40 Then
                    colorName = "أحمر" ' Red
                ElseIf filterValue < 60 Then
                    colorName = "أصفر" ' Yellow
                ElseIf filterValue < 80 Then
                    colorName = "أخضر" ' Green
                Else
                    colorName = "أزرق" ' Blue
                End If
                setDate = "  : تاريخ التلوين  "
            Case Is = 1
                If filterValue < 40 Then
                    colorName = "red" ' Red
                ElseIf filterValue < 60 Then
                    colorName = "yellow" ' Yellow
                ElseIf filterValue < 80 Then
                    colorName = "green" ' Green
                Else
                    colorName = "blue" ' Blue
                End If
                setDate = "color date:"
            Case Is = 2
                If filterValue < 40 Then
                    colorName = "Rojo" ' Red
                ElseIf filterValue < 60 Then
                    colorName = "amarillo" ' Yellow
                ElseIf filterValue < 80 Then
                    colorName = "verde" ' Green
                Else
                    colorName = "azul" ' Blue
                End If
                setDate = "Fecha de coloración:"
            Case Is = 3
                If filterValue < 40 Then
                    colorName = "rouge" ' Red
                ElseIf filterValue < 60 Then
                    colorName = "jaune" ' Yellow
                ElseIf filterValue < 80 Then
                    colorName = "vert" ' Green
                Else
                    colorName = "bleu" ' Blue
                End If
                setDate = "Date de coloration:"

            Case Is = 4
                If filterValue < 40 Then
                    colorName = "rot" ' Red
                ElseIf filterValue < 60 Then
                    colorName = "Gelb" ' Yellow
                ElseIf filterValue < 80 Then
                    colorName = "Grün" ' Green
                Else
                    colorName = "Blau" ' Blue
                End If
                setDate = "Farbdatum:"

            Case Is = 5
                If filterValue < 40 Then
                    colorName = "vermelho" ' Red
                ElseIf filterValue < 60 Then
                    colorName = "amarelo" ' Yellow
                ElseIf filterValue < 80 Then
                    colorName = "verde" ' Green
                Else
                    colorName = "azul" ' Blue
                End If
                setDate = "Data de coloração:"


            Case Is = 6
                If filterValue < 40 Then
                    colorName = "rosu" ' Red
                ElseIf filterValue < 60 Then
                    colorName = "galben" ' Yellow
                ElseIf filterValue < 80 Then
                    colorName = "verde" ' Green
                Else
                    colorName = "albastru" ' Blue
                End If
                setDate = "Data coloranta:"

            Case Else
                If filterValue < 40 Then
                    colorName = "أحمر" ' Red
                ElseIf filterValue < 60 Then
                    colorName = "أصفر" ' Yellow
                ElseIf filterValue < 80 Then
                    colorName = "أخضر" ' Green
                Else
                    colorName = "أزرق" ' Blue
                End If
                setDate = "  : تاريخ التلوين  "


        End Select

        ' The same bands choose an icon. This only ever sets Visible to True and never hides the
        ' other three icons, so repeated calls with different values can leave several icons
        ' showing at once.
        If filterValue < 40 Then
            ChoiceIconA.Visible = True
        ElseIf filterValue < 60 Then
            ChoiceIconB.Visible = True
        ElseIf filterValue < 80 Then
            ChoiceIconD.Visible = True
        Else
            ChoiceIconE.Visible = True
        End If

        ' The text is the date label, then the colour word, two spaces and the number with a
        ' percent sign. With language 1 and a value of 72 the line reads "color date:green  72%".
        ' The date label is static text; no actual date is added here.
        ChoiceList.Items.Add(setDate & colorName & "  " & filterValue & "%")

    End Sub

    ''' <summary>
    ''' Rebuilds the per-drive list and the three total labels on demand.
    ''' </summary>
    Private Sub OnRefreshDrivesClick(sender As Object, e As EventArgs) Handles RefreshButton.Click
        ListDrives()
    End Sub

    ''' <summary>
    ''' Sums TotalSize and TotalFreeSpace over every ready drive into Long counters, then writes the
    ''' totals to the three info labels in 24-point Tahoma. ListDrives uses the same labels at 18
    ''' points, so the size on screen shows which method updated them last.
    ''' </summary>
    Private Sub UpdateDriveTotals()

        LogList.Items.Clear() ' Clear any previous data

        ' Variables to store total and free space summed across all drives
        Dim totalSpaceSum As Long = 0
        Dim totalFreeSpaceSum As Long = 0

        ' Get all drives on the system

        ' Loop through all drives

        ' Get the total space and free space in GB (1 GB = 1,073,741,824 bytes)
        ' Convert bytes to GB

        ' Add to the overall sum
        Dim d As System.IO.DriveInfo
        Dim driveLetter As String
        Dim totalSpaceGB As Integer
        Dim freeSpaceGB As Integer
        Dim freeSpacePercentage As Integer
        Dim totalSpaceSumGB As Integer
        Dim totalFreeSpaceSumGB As Integer
        Dim overallFreeSpacePercentage As Integer

        ' Drives that are not ready, such as an empty removable slot, are skipped entirely because
        ' TotalSize would throw on them. They add nothing to either sum.
        For Each d In System.IO.DriveInfo.GetDrives
            If d.IsReady Then
                totalSpaceSum += d.TotalSize
                totalFreeSpaceSum += d.TotalFreeSpace

                driveLetter = d.Name
                ' Dividing a Long with / yields a Double, which is rounded to an Integer. For
                ' example, 500,107,862,016 bytes / 1,073,741,824 is about 465.76, which becomes
                ' 466 GB.
                totalSpaceGB = d.TotalSize / 1073741824
                freeSpaceGB = d.TotalFreeSpace / 1073741824

                ' Calculate free space percentage
                freeSpacePercentage = CInt(d.TotalFreeSpace / d.TotalSize * 100)

            End If
        Next

        ' Convert the total sizes to GB
        totalSpaceSumGB = CInt(totalSpaceSum / 1073741824)
        totalFreeSpaceSumGB = CInt(totalFreeSpaceSum / 1073741824)

        ' Calculate the overall free space percentage across all drives
        overallFreeSpacePercentage = 0
        ' If no drive was ready, both sums stay 0 and this guard keeps the percentage at 0 instead
        ' of dividing zero by zero.
        If totalSpaceSum > 0 Then
            overallFreeSpacePercentage = CInt(totalFreeSpaceSum / totalSpaceSum * 100)
        End If

        ' Display the total available and used space across all drives in the label with a specific color

        InfoLabelF.Text = $"{totalSpaceSumGB}GB "
        ' The colours mark each figure: blue for total size, green for free space and gray for the
        ' overall free percentage.
        InfoLabelF.Font = New Font("Tahoma", 24, FontStyle.Bold) ' Set font size to 24 and style to Bold
        InfoLabelF.ForeColor = Color.DodgerBlue

        InfoLabelE.Text = $"{totalFreeSpaceSumGB}GB "
        InfoLabelE.Font = New Font("Tahoma", 24, FontStyle.Bold) ' Set font size to 24 and style to Bold
        InfoLabelE.ForeColor = Color.ForestGreen


        InfoLabelD.Text = $"({overallFreeSpacePercentage}%)"
        InfoLabelD.Font = New Font("Tahoma", 24, FontStyle.Bold) ' Set font size to 24 and style to Bold
        InfoLabelD.ForeColor = Color.Gray

    End Sub

    ''' <summary>
    ''' For each ready drive, builds one message with a free-space recommendation, the drive name,
    ''' total GB, free GB and free percentage, and passes it to AppendOutput. It then sums all
    ''' drives and writes the totals to the three info labels in 18-point Tahoma. LogList is cleared
    ''' first so repeated refreshes do not accumulate old entries there.
    ''' </summary>
    Private Sub ListDrives()

        LogList.Items.Clear() ' Clear any previous data

        ' Variables to store total and free space summed across all drives
        Dim totalSpaceSum As Long = 0
        Dim totalFreeSpaceSum As Long = 0

        ' Get all drives on the system
        Dim drives() As System.IO.DriveInfo = System.IO.DriveInfo.GetDrives()
        ' Declared outside the loop, but reset for each drive below so that one drive's
        ' recommendation never carries over to the next.
        Dim driveRecommendation As String
        ' Loop through all drives
        For Each drive As System.IO.DriveInfo In drives
            ' Only ready drives produce a message or count toward the totals; the others are
            ' silently skipped.
            If drive.IsReady Then

                ' Get the total space and free space in GB (1 GB = 1,073,741,824 bytes)
                ' Convert bytes to GB

                ' Add to the overall sum
                totalSpaceSum += drive.TotalSize
                totalFreeSpaceSum += drive.TotalFreeSpace

                Dim driveLetter As String = drive.Name
                ' GB values are rounded, not truncated. For example, 1,000,204,886,016 bytes is
                ' about 931.51 GB and shows as 932 GB.
                Dim totalSpaceGB As Integer = drive.TotalSize / 1073741824
                Dim freeSpaceGB As Integer = drive.TotalFreeSpace / 1073741824

                ' Calculate free space percentage
                Dim freeSpacePercentage As Integer = CInt((drive.TotalFreeSpace / drive.TotalSize) * 100)

                ' Determine recommendation for this drive
                driveRecommendation = String.Empty ' Initialize to empty string
                ' These thresholds (20 and 60) are separate from the colour bands in
                ' AddScoreLine (40, 60 and 80). For example, 250,000,000,000 bytes free out of
                ' 1,000,204,886,016 is 24.995%, which rounds to 25 and selects the middle message.
                If freeSpacePercentage < 20 Then
                    driveRecommendation = "نفاد مساحة النظام - يجب حذف المزيد من الملفات"

                ElseIf freeSpacePercentage < 60 Then
                    driveRecommendation = "مساحة النظام متوسطة - يوصى بتنظيف بعض الملفات"

                Else
                    driveRecommendation = "You must fill in the blank with the selected language, such as: "

                End If

                Dim finalMessage As String = String.Empty
                ' Cases -1, 0 and Case Else build the same Arabic layout. The recommendation text
                ' always comes first, followed by the drive line, a line break and the totals.
                Select Case LanguageManager._selectedLanguage
                    Case Is = -1
                        finalMessage = driveRecommendation &
                        $"  : القرص {driveLetter}     " & vbCrLf &
                        $" الكلي {totalSpaceGB}GB   -      " &
                        $" المتاح {freeSpaceGB}GB   -     " &
                        $"  ({freeSpacePercentage}%)" & vbNewLine
                    Case Is = 0
                        finalMessage = driveRecommendation &
                        $"  : القرص {driveLetter}     " & vbCrLf &
                        $" الكلي {totalSpaceGB}GB   -      " &
                        $" المتاح {freeSpaceGB}GB   -     " &
                        $"  ({freeSpacePercentage}%)" & vbNewLine
                    Case Is = 1
                        finalMessage = driveRecommendation &
                       $"  drive  : {driveLetter}     " & vbCrLf &
                       $"Total: {totalSpaceGB}GB   -      " &
                       $"Available: {freeSpaceGB}GB   -     " &
                       $" ({freeSpacePercentage}%)" & vbNewLine
                    Case Is = 2
                        finalMessage = driveRecommendation &
                       $"  Drive  : {driveLetter}     " & vbCrLf &
                       $"Total: {totalSpaceGB}GB   -      " &
                       $"Disponible : {freeSpaceGB}GB   -     " &
                       $" ({freeSpacePercentage}%)" & vbNewLine

                    Case Is = 3
                        finalMessage = driveRecommendation &
                       $"Disque  : {driveLetter}     " & vbCrLf &
                       $"Total: {totalSpaceGB}GB   -      " &
                       $"Disponible: {freeSpaceGB}GB   Available:    " &
                       $" ({freeSpacePercentage}%)" & vbNewLine
                    Case Is = 4
                        finalMessage = driveRecommendation &
                       $"Laufwerk  : {driveLetter}     " & vbCrLf &
                      $"Insgesamt: {totalSpaceGB}GB   -      " &
                       $"Verfügbar: {freeSpaceGB}GB   -     " &
                       $" ({freeSpacePercentage}%)" & vbNewLine
                    Case Is = 5
                        finalMessage = driveRecommendation &
                       $"Unidade  : {driveLetter}     " & vbCrLf &
                      $"Total: {totalSpaceGB}GB   -      " &
                       $" Disponível: {freeSpaceGB}GB   -     " &
                       $" ({freeSpacePercentage}%)" & vbNewLine
                    Case Is = 6
                        finalMessage = driveRecommendation &
                       $"Disk  : {driveLetter}     " & vbCrLf &
                      $" Total: {totalSpaceGB}GB   -      " &
                       $"Available: {freeSpaceGB}GB   - free     " &
                       $" ({freeSpacePercentage}%)" & vbNewLine
                    Case Else
                        finalMessage = driveRecommendation &
                    $"  : القرص {driveLetter}     " & vbCrLf &
                    $" الكلي {totalSpaceGB}GB   -      " &
                    $" المتاح {freeSpaceGB}GB   -     " &
                    $"  ({freeSpacePercentage}%)" & vbNewLine


                End Select

                ' Called once per ready drive, so the number of messages equals the number of
                ' ready drives.
                AppendOutput(finalMessage)

            End If
        Next

        ' Convert the total sizes to GB
        Dim totalSpaceSumGB As Integer = totalSpaceSum / 1073741824
        Dim totalFreeSpaceSumGB As Integer = totalFreeSpaceSum / 1073741824

        ' Calculate the overall free space percentage across all drives
        Dim overallFreeSpacePercentage As Integer = 0
        ' The same zero guard as in UpdateDriveTotals. With two drives of 500 GB and 250 GB
        ' holding 100 GB and 150 GB free, the result is 250/750 × 100 = 33.3, which shows as 33%.
        If totalSpaceSum > 0 Then
            overallFreeSpacePercentage = CInt(totalFreeSpaceSum / totalSpaceSum * 100)
        End If

        ' Display the total available and used space across all drives in the label with a specific color

        InfoLabelF.Text = $"{totalSpaceSumGB}GB "
        ' Unlike UpdateDriveTotals, this uses 18 points, so the label size changes depending on
        ' which method ran last.
        InfoLabelF.Font = New Font("Tahoma", 18, FontStyle.Bold) ' Set font size to 18 and style to Bold
        InfoLabelF.ForeColor = Color.DodgerBlue

        InfoLabelE.Text = $"{totalFreeSpaceSumGB}GB "
        InfoLabelE.Font = New Font("Tahoma", 18, FontStyle.Bold) ' Set font size to 18 and style to Bold
        InfoLabelE.ForeColor = Color.ForestGreen


        InfoLabelD.Text = $"({overallFreeSpacePercentage}%)"
        InfoLabelD.Font = New Font("Tahoma", 18, FontStyle.Bold) ' Set font size to 18 and style to Bold
        InfoLabelD.ForeColor = Color.Gray
    End Sub



    ''' <summary>
    ''' Opens a fixed support web page through the shell and reports the result through AppendOutput
    ''' in Arabic, whatever the selected language.
    ''' </summary>
    Private Sub OnOpenWebsiteClicked(sender As Object, e As EventArgs) Handles WebsiteButton.Click
        Try
            Dim psi As New System.Diagnostics.ProcessStartInfo("https://support.microsoft.com/windows") With {
        .UseShellExecute = True
    }
            ' UseShellExecute set to True is what lets a web address be opened by the default
            ' handler. Any failure to start is caught and reported with the exception message
            ' instead of being raised.
            System.Diagnostics.Process.Start(psi)
            AppendOutput("تم فتح صفحة دعم Windows بنجاح.")
        Catch ex As Exception
            AppendOutput("فشل في فتح الصفحة: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs netsh through cmd with no window, captures its text output, and pulls the SSID, radio
    ''' type and receive rate out of lines of the form "Label : value". It then adds one summary
    ''' line to ItemList. If no SSID line is found, a "not found" line is added instead. Any
    ''' exception, including from starting the process or parsing, produces a "failed" line. Label
    ''' matching uses only the English labels given here.
    ''' </summary>
    Private Sub ReadNetworkConfig()

        Try
            Dim output As String
            Using proc As New Process()
                proc.StartInfo.FileName = "cmd.exe"
                proc.StartInfo.Arguments = "/c netsh wlan show interfaces"
                ' Redirecting standard output requires UseShellExecute to be False.
                proc.StartInfo.UseShellExecute = False
                proc.StartInfo.RedirectStandardOutput = True
                proc.StartInfo.CreateNoWindow = True
                proc.Start()

                ' The whole output is read before WaitForExit. This lets the child finish writing
                ' even when its output is larger than the pipe buffer.
                output = proc.StandardOutput.ReadToEnd()
                proc.WaitForExit()
            End Using

            Dim ssid As String = String.Empty
            Dim connectionType As String = String.Empty
            Dim rate As String = String.Empty

            ' Splitting on Environment.NewLine with RemoveEmptyEntries drops blank lines. Each
            ' remaining line is trimmed before its label is tested.
            Dim lines As String() = output.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)

            For Each line As String In lines
                ' Only the first SSID line is kept. The BSSID line does not match, because after
                ' trimming it starts with "B". The value is whatever lies between the first and
                ' second colon, so "    SSID   : Lab" gives "Lab". A matching line with no colon
                ' throws and lands in the Catch below.
                If line.Trim().StartsWith("SSID", StringComparison.OrdinalIgnoreCase) AndAlso ssid = String.Empty Then
                    ssid = line.Split(":"c)(1).Trim()
                ElseIf line.Trim().StartsWith("Type", StringComparison.OrdinalIgnoreCase) Then
                    connectionType = line.Split(":"c)(1).Trim()
                ElseIf line.Trim().StartsWith("Receive rate", StringComparison.OrdinalIgnoreCase) Then
                    ' The last Receive rate line wins, and the Arabic unit text is appended
                    ' regardless of the selected language.
                    rate = line.Split(":"c)(1).Trim() & " ميجابت/ثانية"
                End If
            Next

            If ssid <> String.Empty Then
                ' No Case Else is present here or in the other network messages, so a language
                ' index outside -1 to 6 adds nothing to ItemList.
                Select Case LanguageManager._selectedLanguage
                    Case Is = 0
                        ItemList.Items.Add($"     --- تم العثور على شبكة واي فاي --- {ssid}     - النوع: {connectionType}     - معدل الاستقبال: {rate}")
                    Case Is = 1
                        ItemList.Items.Add($"     --- Wi-Fi NETWORK FOUND --- {ssid}      - TYPE: {connectionType}     - RATE: {rate}")
                    Case Is = 2
                        ItemList.Items.Add($"     --- RÉSEAU WI-FI DETECTE--- {ssid}       - TIPO: {connectionType}     - VELOCIDAD: {rate}")
                    Case Is = 3
                        ItemList.Items.Add($"     --- RÉSEAU WI-FI DETECTE --- {ssid}       - TYPE: {connectionType}     - VITESSE: {rate}")
                    Case Is = 4
                        ItemList.Items.Add($"     --- WLAN-NETZWERK GEFUNDEN --- {ssid}     - TYPEN: {connectionType}      - GESCHWINDIGKEIT: {rate}")
                    Case Is = 5
                        ItemList.Items.Add($"      --- REDE WI-FI ENCONTRADA--- {ssid}     - TYPE: {connectionType}     - SPEED: {rate}")
                    Case Is = 6
                        ItemList.Items.Add($"     --- A fost găsită o rețea Wi-Fi --- {ssid}     - TYPE: {connectionType}     - VIZIE: {rate}")
                    Case Is = -1
                        ItemList.Items.Add($"     --- تم العثور على شبكة واي فاي --- {ssid}     - النوع: {connectionType}     - معدل الاستقبال: {rate}")
                End Select
            Else
                Select Case LanguageManager._selectedLanguage
                    Case Is = -1
                        ItemList.Items.Add("لم يتم العثور على شبكة واي فاي")
                    Case Is = 0
                        ItemList.Items.Add("لم يتم العثور على شبكة واي فاي")

                    Case Is = 1
                        ItemList.Items.Add("NO Wi-Fi NETWORK FOUND")
                    Case Is = 2
                        ItemList.Items.Add("NO SE ENCUENTRA RED WI-FI")
                    Case Is = 3
                        ItemList.Items.Add("NO RÉSEAU WI-FI TROUVÉ")
                    Case Is = 4
                        ItemList.Items.Add("KEIN WLAN-NETZWERK GEFUNDEN")
                    Case Is = 5
                        ItemList.Items.Add("NÃO ENCONTRADA REDE WI-FI")
                    Case Is = 6
                        ItemList.Items.Add("NU sa găsit nicio rețea WI-FI")


                End Select

            End If
        Catch
            ' The bare Catch swallows every exception type and reports only a fixed message,
            ' without the exception text.
            Select Case LanguageManager._selectedLanguage
                Case Is = -1
                    ItemList.Items.Add("فشل في الحصول على اسم الشبكة")
                Case Is = 0
                    ItemList.Items.Add("فشل في الحصول على اسم الشبكة")

                Case Is = 1
                    ItemList.Items.Add("Fa     Failed to get the network name")
                Case Is = 2
                    ItemList.Items.Add("No se pudo obtener el nombre de la red")
                Case Is = 3
                    ItemList.Items.Add("Échec de l'obtention du nom du réseau")
                Case Is = 4
                    ItemList.Items.Add("Netzwerkname konnte nicht abgerufen werden")
                Case Is = 5
                    ItemList.Items.Add("Falha ao obter o nome da rede")
                Case Is = 6
                    ItemList.Items.Add("Nu s-a reușit obținerea numelui rețelei")

            End Select

        End Try



    End Sub


    ''' <summary>
    ''' Clears ItemList and checks each interface that is Up and is either Wi-Fi or Ethernet. It
    ''' reports each of the two kinds once, sets an icon according to whether an IPv4 address is
    ''' present, and lists each Wi-Fi adapter's Description. It then pings AppConfig.PingHost with a
    ''' 1000 ms timeout and reports whether the internet is reachable. Icons are only ever made
    ''' visible here, except FooterIconE, which serves as a pending marker.
    ''' </summary>
    Private Sub CheckNetworkStatus()

        ' The flags are reset on every call so each run reports Wi-Fi and LAN afresh. Within a run
        ' they make sure several adapters of one kind produce a single message.
        _ethernetReported = False
        _wifiReported = False
        ' FooterIconE is shown while checking and is hidden once any interface or ping result
        ' arrives. If there are no matching interfaces and Ping throws, it stays visible.
        FooterIconE.Visible = True

        Try
            ItemList.Items.Clear()
            ' الحصول على قائمة بجميع واجهات الشبكة التي قيد الاستخدام حالياً
            Dim activeInterfaces = NetworkInterface.GetAllNetworkInterfaces().Where(Function(nic) nic.OperationalStatus = OperationalStatus.Up AndAlso
                         (nic.NetworkInterfaceType = NetworkInterfaceType.Wireless80211 OrElse
                          nic.NetworkInterfaceType = NetworkInterfaceType.Ethernet))
            ' Interfaces of other types and interfaces that are not Up are excluded by the filter
            ' above, so loopback and tunnel adapters never reach this loop.
            For Each nic As NetworkInterface In activeInterfaces

                ' Uses the non-short-circuit And. Both operands are simple Booleans here, so the
                ' result is the same as AndAlso.
                If nic.NetworkInterfaceType = NetworkInterfaceType.Wireless80211 And _wifiReported = False Then


                    Select Case LanguageManager._selectedLanguage

                        Case Is = -1
                            ItemList.Items.Add("لديك شبكة واي فاي نشطة")
                        Case Is = 0
                            ItemList.Items.Add("لديك شبكة واي فاي نشطة")
                        Case Is = 1
                            ItemList.Items.Add(("You have an active Wi-Fi network"))
                        Case Is = 2
                            ItemList.Items.Add(("Tienes una red Wi-Fi activa"))
                        Case Is = 3
                            ItemList.Items.Add(("Avez-vous un réseau wi-fi actif"))
                        Case Is = 4
                            ItemList.Items.Add(("Sie haben eine aktive WLAN-Netzwerkverbindung"))
                        Case Is = 5

                            ItemList.Items.Add(("Você tem uma rede WI-FI ativa"))
                        Case Is = 6
                            ItemList.Items.Add(("Aveti o retea activa WI-FI"))

                    End Select
                    _wifiReported = True
                End If

                If nic.NetworkInterfaceType = NetworkInterfaceType.Ethernet And _ethernetReported = False Then
                    Select Case LanguageManager._selectedLanguage

                        Case Is = -1
                            ItemList.Items.Add("لديك LAN نشط")
                        Case Is = 0
                            ItemList.Items.Add("لديك LAN نشط")
                        Case Is = 1
                            ItemList.Items.Add(("You have an active LAN network"))
                        Case Is = 2
                            ItemList.Items.Add(("Tienes una red LAN activa"))
                        Case Is = 3
                            ItemList.Items.Add(("Avez-vous un réseau LAN actif"))
                        Case Is = 4
                            ItemList.Items.Add(("Sie haben ein aktives LAN-Netzwerk"))
                        Case Is = 5

                            ItemList.Items.Add(("Você tem uma rede LAN ativa"))
                        Case Is = 6
                            ItemList.Items.Add(("Aveți o rețea LAN activă"))

                    End Select

                    _ethernetReported = True

                End If

                ' Checks for any unicast IPv4 (InterNetwork) address. One Up interface with IPv4
                ' shows StatusIconA, and one without shows StatusIconC. Because neither is hidden
                ' again, a mix of interfaces can leave both visible.
                If nic.GetIPProperties().UnicastAddresses.FirstOrDefault(Function(ip) ip.Address.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork) IsNot Nothing Then

                    FooterIconE.Visible = False
                    StatusIconA.Visible = True
                Else

                    FooterIconE.Visible = False
                    StatusIconC.Visible = True
                End If

                ' Runs for every Up Wi-Fi adapter, not just the first. Description is the
                ' adapter's description from the operating system, not the network's SSID.
                If nic.NetworkInterfaceType = NetworkInterfaceType.Wireless80211 Then

                    Select Case LanguageManager._selectedLanguage
                        Case Is = -1
                            ItemList.Items.Add("اسم شبكة الواي فاي" & nic.Description)
                        Case Is = 0
                            ItemList.Items.Add("اسم شبكة الواي فاي" & nic.Description)
                        Case Is = 1
                            ItemList.Items.Add("Wi-Fi name" & nic.Description)
                        Case Is = 2
                            ItemList.Items.Add("Nombre de la red de Wi-Fi: " & nic.Description)
                        Case Is = 3
                            ItemList.Items.Add("Nom du réseau wi-fi" & nic.Description)
                        Case Is = 4
                            ItemList.Items.Add("WLAN-Netzwerkname" & nic.Description)
                        Case Is = 5
                            ItemList.Items.Add("Nome da rede Wi-Fi" & nic.Description)
                        Case Is = 6
                            ItemList.Items.Add("Numele retelei WIFI" & nic.Description)

                    End Select

                End If

            Next


            ' فحص الاتصال بالإنترنت
            Dim reply As PingReply
            Using pinger As New Ping()
                ' Send waits up to 1000 ms. A timeout returns a reply whose Status is not Success.
                ' Errors such as an unresolvable host name throw instead, which skips to the
                ' Catch.
                reply = pinger.Send(AppConfig.PingHost, 1000)
            End Using
            ' Only Success counts as connected. Every other IPStatus, including TimedOut, takes
            ' the "no internet" branch.
            If reply.Status = IPStatus.Success Then


                ' الاتصال شغال

                Select Case LanguageManager._selectedLanguage
                    Case Is = -1
                        ItemList.Items.Add("الاتصال بالإنترنت يعمل")
                    Case Is = 0
                        ItemList.Items.Add("الاتصال بالإنترنت يعمل")
                    Case Is = 1
                        ItemList.Items.Add("Ok internet connection")
                    Case Is = 2
                        ItemList.Items.Add("La conexión a Internet está funcionando")
                    Case Is = 3
                        ItemList.Items.Add("La connexion internet est ok")
                    Case Is = 4
                        ItemList.Items.Add("Internetverbindung funktioniert")
                    Case Is = 5
                        ItemList.Items.Add("A conexão com a Internet funciona")
                    Case Is = 6
                        ItemList.Items.Add("Internetul este OK")

                End Select

                ' FooterIconA marks a working connection and FooterIconC, below, marks a failed
                ' ping. Neither clears the other, so both can show across repeated checks.
                FooterIconE.Visible = False
                FooterIconA.Visible = True

            Else
                ' الاتصال بالإنترنت غير متاح

                Select Case LanguageManager._selectedLanguage

                    Case Is = -1
                        ItemList.Items.Add("لا يوجد اتصال بالإنترنت")
                    Case Is = 0
                        ItemList.Items.Add("لا يوجد اتصال بالإنترنت")
                    Case Is = 1
                        ItemList.Items.Add("No internet connection available")
                    Case Is = 2
                        ItemList.Items.Add("No hay conexión a Internet")
                    Case Is = 3
                        ItemList.Items.Add("Aucune connexion internet disponible")
                    Case Is = 4
                        ItemList.Items.Add("Keine Internetverbindung verfügbar")
                    Case Is = 5
                        ItemList.Items.Add("Não há conexão com a Internet")
                    Case Is = 6
                        ItemList.Items.Add("Nu este nicio conexiune la internet")


                End Select

                FooterIconE.Visible = False
                FooterIconC.Visible = True
            End If
        Catch ex As Exception
            ' التعامل مع الأخطاء إذا حدثت

            Select Case LanguageManager._selectedLanguage
                Case Is = -1
                    AppendOutput("حدث خطأ: " & ex.Message)
                Case Is = 0
                    AppendOutput("حدث خطأ: " & ex.Message)
                Case Is = 1

                    AppendOutput("An error occurred:" & ex.Message)
                Case Is = 2

                    AppendOutput("Se produjo un error:" & ex.Message)
                Case Is = 3
                    AppendOutput("Une erreur s'est produite:" & ex.Message)
                Case Is = 4
                    AppendOutput("Ein fehler ist aufgetreten:" & ex.Message)
                Case Is = 5
                    AppendOutput("Ocorreu um erro:" & ex.Message)
                Case Is = 6
                    AppendOutput("A apărut o eroare:" & ex.Message)

            End Select

            ' The error text goes through AppendOutput rather than ItemList, and StatusIconC is
            ' shown to flag the failure. Any items added to ItemList before the exception stay in
            ' place.
            StatusIconC.Visible = True


        End Try

    End Sub
    ''' <summary>
    ''' Empties the log and repaints it, then rebuilds the drive list. ListDrives clears LogList
    ''' again itself before adding new lines.
    ''' </summary>
    Private Sub OnClearClicked(sender As Object, e As EventArgs) Handles ClearLogButton.Click
        LogList.Items.Clear()
        ' Refresh repaints the emptied list right away, before ListDrives runs.
        LogList.Refresh()
        ListDrives()
    End Sub
End Class
