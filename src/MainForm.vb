' Implements the main window, which checks network connectivity, shows the result with coloured
' icons and localized text, and opens other pages inside Panel1. On Load it applies the saved
' language, records whether the process has the administrator role, then starts RefreshStatus and
' FetchPublicIp without waiting for either. RefreshStatus runs two quick local checks, runs
' GetConnectionState on a worker thread, then sets the status label, the icons and the two check
' labels, and passes an overall level to SetStatusLevel. Every visible text comes from
' StringResources by numeric id, chosen by LanguageManager._selectedLanguage.
Imports System.Data.OleDb
Imports System.Management
Imports System.Drawing.Drawing2D
Imports System.Net
Imports System.Net.Http
Imports System.Text
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Threading
Imports System.IO.Pipes
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public NotInheritable Class MainForm
    Inherits Form

    Private _currentStatus As String
    ''' <summary>
    ''' One HttpClient instance is kept for the form's lifetime and reused by every FetchPublicIp
    ''' call, including the ones started from the Refresh button.
    ''' </summary>
    Private ReadOnly httpClient As New HttpClient()
    Dim Verif_Results_BatteryInfo As Boolean = False
    Dim Label_Went_Wrong As Label = New Label
    Private _appConfig As AppConfig
    Public _startTime As DateTime
    Public _endTime As DateTime
    Public _elapsed As TimeSpan
    ''' <summary>
    ''' The host name is read once, when the form is constructed, and IsSecondCheckOk resolves that
    ''' same stored name on every refresh.
    ''' </summary>
    Dim Dev_Name As String = Dns.GetHostName
    Public _targetHost As String
    Public _dnsServer As String
    Public _gatewayAddress As String
    Public _routerAddress As String
    Public _internetAddress As String
    Public _lastResult As String
    Public _lastError As String
    Public _connection As OleDbConnection
    Dim _pingers As Dictionary(Of String, Ping) = New Dictionary(Of String, Ping)()
    Public _reader As OleDbDataReader
    Private Dad As OleDbDataAdapter
    Dim ds As DataSet
    Dim rk As Integer
    Dim gk As Integer
    Dim sk As Integer
    Dim ik As Integer
    Dim ak As Integer
    Dim Ls As List(Of PingTarget) = New List(Of PingTarget)()
    Public _logPath As String
    Dim Charcode As String
    Private CLIENT As TcpClient
    Private ServerStream As NetworkStream
    Private _is_Connected As Boolean
    Dim DockerThread As Thread
    Private AnonymousPipeServerStream1 As AnonymousPipeServerStream
    Private PiperForFastDataCollector As String
    ''' <summary>
    ''' True when the program runs with the Windows administrator role; the pages load their data
    ''' only then. Set in MainForm_Load.
    ''' </summary>
    Public HasAdminRights As Boolean
    Public Poli As String

    Private Thread_Ended_Job_CheckHealthy As AutoResetEvent = New AutoResetEvent(False)

    Public Sub New()
        InitializeComponent()
        ' The Load handler is attached here instead of with Handles, so MainForm_Load runs once,
        ' when the form is first shown, after InitializeComponent has created the controls it
        ' uses.
        AddHandler Load, AddressOf MainForm_Load
    End Sub

    ''' <summary>
    ''' Parts of this run before and after the Await: the two local checks and the "checking" state
    ''' are set at once, and the rest after GetConnectionState returns. Being Async Sub, callers
    ''' cannot await it, and exceptions thrown after the Await surface on the UI thread's context.
    ''' </summary>
    Private Async Sub RefreshStatus()
        ' Both local checks run synchronously on the UI thread before the Await, so their results
        ' are fixed before the slower connection test starts.
        Dim firstCheckPassed As Boolean = IsFirstCheckOk()
        Dim secondCheckPassed As Boolean = IsSecondCheckOk()
        ' Eight language values, -1 through 6, are handled; any other value leaves the label's
        ' previous text unchanged, and the same holds for every language switch below.
        Select Case LanguageManager._selectedLanguage
            Case -1
                Label_Status.Text = StringResources.GetString(616406448)
            Case 0
                Label_Status.Text = StringResources.GetString(616406099)
            Case 1
                Label_Status.Text = StringResources.GetString(616406112)
            Case 2
                Label_Status.Text = StringResources.GetString(616406064)
            Case 3
                Label_Status.Text = StringResources.GetString(616406214)
            Case 4
                Label_Status.Text = StringResources.GetString(616406205)
            Case 5
                Label_Status.Text = StringResources.GetString(616406858)
            Case 6
                Label_Status.Text = StringResources.GetString(616406795)
        End Select
        ' The font family name is also looked up by id, and the same family, size 12 and bold are
        ' used for every label this method sets.
        Label_Status.Font = New Font(StringResources.GetString(616397218), 12.0F, FontStyle.Bold)
        Label_Status.ForeColor = Color.Gray
        PictureBox_Red.Visible = False
        PictureBox_Orange.Visible = False
        PictureBox_Green.Visible = False
        ' While the connection test runs, only the checking icon is visible and the status text is
        ' grey.
        PictureBox_Checking.Visible = True
        PictureBox_Offline.Visible = False

        ' Task.Run keeps the interface scan and the ping, which can block for up to 2000 ms, off
        ' the UI thread; the code after the Await resumes on the UI thread through the Windows
        ' Forms context, so it can set controls directly.
        Dim state As CheckState = Await Task.Run(Function() GetConnectionState())
        Dim isOk As Boolean = False
        ' All five icons are hidden first, so each branch below only needs to turn on its own
        ' icon.
        PictureBox_Red.Visible = False
        PictureBox_Orange.Visible = False
        PictureBox_Green.Visible = False
        PictureBox_Checking.Visible = False
        PictureBox_Offline.Visible = False

        ' Connected turns the label green and sets isOk; NoNetwork, NoGateway and NoInternet each
        ' show the orange icon and the Troubleshoot button and leave isOk False.
        Select Case state
            Case CheckState.Connected
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        Label_Status.Text = StringResources.GetString(616406994)
                    Case 0
                        Label_Status.Text = StringResources.GetString(616406983)
                    Case 1
                        Label_Status.Text = StringResources.GetString(616407010)
                    Case 2
                        Label_Status.Text = StringResources.GetString(616406913)
                    Case 3
                        Label_Status.Text = StringResources.GetString(616406944)
                    Case 4
                        Label_Status.Text = StringResources.GetString(616406651)
                    Case 5
                        Label_Status.Text = StringResources.GetString(616406630)
                    Case 6
                        Label_Status.Text = StringResources.GetString(616406533)
                End Select
                Label_Status.Font = New Font(StringResources.GetString(616397218), 12.0F, FontStyle.Bold)
                Label_Status.ForeColor = Color.Green
                isOk = True
                PictureBox_Green.Visible = True
            Case CheckState.NoNetwork
                Button_Troubleshoot.Visible = True
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        Label_Status.Text = StringResources.GetString(616406566)
                    Case 0
                        Label_Status.Text = StringResources.GetString(616406727)
                    Case 1
                        Label_Status.Text = StringResources.GetString(616406672)
                    Case 2
                        Label_Status.Text = StringResources.GetString(616406701)
                    Case 3
                        Label_Status.Text = StringResources.GetString(616405370)
                    Case 4
                        Label_Status.Text = StringResources.GetString(616405307)
                    Case 5
                        Label_Status.Text = StringResources.GetString(616405470)
                    Case 6
                        Label_Status.Text = StringResources.GetString(616405485)
                End Select
                Label_Status.Font = New Font(StringResources.GetString(616397218), 12.0F, FontStyle.Bold)
                Label_Status.ForeColor = Color.Orange
                isOk = False
                PictureBox_Orange.Visible = True
            Case CheckState.NoGateway
                Button_Troubleshoot.Visible = True
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        Label_Status.Text = StringResources.GetString(616405424)
                    Case 0
                        Label_Status.Text = StringResources.GetString(616405086)
                    Case 1
                        Label_Status.Text = StringResources.GetString(616405108)
                    Case 2
                        Label_Status.Text = StringResources.GetString(616405005)
                    Case 3
                        Label_Status.Text = StringResources.GetString(616405031)
                    Case 4
                        Label_Status.Text = StringResources.GetString(616405140)
                    Case 5
                        Label_Status.Text = StringResources.GetString(616405161)
                    Case 6
                        Label_Status.Text = StringResources.GetString(616405876)
                End Select
                Label_Status.Font = New Font(StringResources.GetString(616397218), 12.0F, FontStyle.Bold)
                Label_Status.ForeColor = Color.Orange
                isOk = False
                PictureBox_Orange.Visible = True
            Case CheckState.NoInternet
                Button_Troubleshoot.Visible = True
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        Label_Status.Text = StringResources.GetString(616405765)
                    Case 0
                        Label_Status.Text = StringResources.GetString(616405980)
                    Case 1
                        Label_Status.Text = StringResources.GetString(616405996)
                    Case 2
                        Label_Status.Text = StringResources.GetString(616405938)
                    Case 3
                        Label_Status.Text = StringResources.GetString(616405573)
                    Case 4
                        Label_Status.Text = StringResources.GetString(616405538)
                    Case 5
                        Label_Status.Text = StringResources.GetString(616405753)
                    Case 6
                        Label_Status.Text = StringResources.GetString(616405680)
                End Select
                Label_Status.Font = New Font(StringResources.GetString(616397218), 12.0F, FontStyle.Bold)
                Label_Status.ForeColor = Color.Orange
                isOk = False
                PictureBox_Orange.Visible = True
            ' Case Else sets no new text and shows the checking icon again, with isOk False.
            Case Else
                Label_Status.Font = New Font(StringResources.GetString(616397218), 12.0F, FontStyle.Bold)
                Label_Status.ForeColor = Color.Orange
                isOk = False
                PictureBox_Checking.Visible = True
        End Select

        Select Case LanguageManager._selectedLanguage
            Case -1
                Label_FirstCheck.Text = StringResources.GetString(616404347)
            Case 0
                Label_FirstCheck.Text = StringResources.GetString(616404322)
            Case 1
                Label_FirstCheck.Text = StringResources.GetString(616404233)
            Case 2
                Label_FirstCheck.Text = StringResources.GetString(616404275)
            Case 3
                Label_FirstCheck.Text = StringResources.GetString(616404442)
            Case 4
                Label_FirstCheck.Text = StringResources.GetString(616404469)
            Case 5
                Label_FirstCheck.Text = StringResources.GetString(616404370)
            Case 6
                Label_FirstCheck.Text = StringResources.GetString(616404397)
        End Select
        Label_FirstCheck.Font = New Font(StringResources.GetString(616397218), 12.0F, FontStyle.Bold)
        ' The label text depends only on the language; the pass or fail result shows only through
        ' the colour, green or red.
        Label_FirstCheck.ForeColor = If(firstCheckPassed, Color.Green, Color.Red)

        Select Case LanguageManager._selectedLanguage
            Case -1
                ' Languages -1, 0, 1 and 2 all use the same text id here.
                Label_SecondCheck.Text = StringResources.GetString(616404088)
            Case 0
                Label_SecondCheck.Text = StringResources.GetString(616404088)
            Case 1
                Label_SecondCheck.Text = StringResources.GetString(616404088)
            Case 2
                Label_SecondCheck.Text = StringResources.GetString(616404088)
            Case 3
                Label_SecondCheck.Text = StringResources.GetString(616404072)
            Case 4
                Label_SecondCheck.Text = StringResources.GetString(616403985)
            Case 5
                Label_SecondCheck.Text = StringResources.GetString(616403970)
            Case 6
                Label_SecondCheck.Text = StringResources.GetString(616404005)
        End Select
        Label_SecondCheck.Font = New Font(StringResources.GetString(616397218), 12.0F, FontStyle.Bold)
        Label_SecondCheck.ForeColor = If(secondCheckPassed, Color.Green, Color.Red)

        ' Level is the worst result: a failed local check gives 2, a non-Connected state gives at
        ' least 1. For example, both checks pass and the state is NoGateway, giving 1 and orange;
        ' the first check fails and the state is Connected, giving 2 and red.
        Dim level As Integer = 0
        If Not firstCheckPassed Then
            level = Math.Max(level, 2)
        End If
        If Not secondCheckPassed Then
            level = Math.Max(level, 2)
        End If
        If Not isOk Then
            level = Math.Max(level, 1)
        End If
        ' The report and hint picture boxes are hidden on every refresh.
        PictureBox_ReportFromWindows.Visible = False
        PictureBox_Hint1.Visible = False
        PictureBox_Hint2.Visible = False
        PictureBox_Hint3.Visible = False
        PictureBox_Hint4.Visible = False
        SetStatusLevel(PictureBox_IconGeneralInfo, level)
    End Sub

    ''' <summary>
    ''' Downloads the text at a URL from StringResources and shows it, trimmed of surrounding
    ''' whitespace such as a trailing newline, as the public address; being Async Sub, it returns to
    ''' Load at the first Await.
    ''' </summary>
    Private Async Sub FetchPublicIp()
        Try
            Dim response As String = Await httpClient.GetStringAsync(StringResources.GetString(616406502))
            Label_PublicIp.Text = response.Trim()
        Catch ex As Exception
            ' Any exception, including a network failure or a non-success HTTP status, puts a
            ' looked-up prefix followed by the exception message into the same label.
            Label_PublicIp.Text = StringResources.GetString(616406402) & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' A plain value type holding a name, an address and a description; the Ls list holds values of
    ''' it.
    ''' </summary>
    Public Structure PingTarget
        Public _name As String
        Public _address As String
        Public _description As String
    End Structure

    ''' <summary>
    ''' The connection states that GetConnectionState tells apart. Nested here, so inside MainForm
    ''' the name hides the Windows Forms CheckState enumeration.
    ''' </summary>
    Public Enum CheckState
        Connected
        NoNetwork
        NoGateway
        NoInternet
    End Enum

    Private Sub MainForm_Load(sender As Object, e As EventArgs)
        ' The language is loaded and stored before RefreshStatus starts, because RefreshStatus
        ' selects every text by LanguageManager._selectedLanguage.
        Dim language As Integer = LanguageManager.LoadSavedLanguage()
        LanguageManager._selectedLanguage = language
        LanguageManager.ApplyLanguage(Me, language)
        ' Read from the current Windows identity once per load; HasAdminRights is not updated
        ' afterwards.
        HasAdminRights = New System.Security.Principal.WindowsPrincipal(System.Security.Principal.WindowsIdentity.GetCurrent()).IsInRole(System.Security.Principal.WindowsBuiltInRole.Administrator)
        ' Neither call is awaited: both start, return at their first Await, and finish later, so
        ' the form appears before the connection test and the download finish.
        RefreshStatus()
        FetchPublicIp()
    End Sub

    Private Sub Button_Refresh_Click(sender As Object, e As EventArgs) Handles Button_Refresh.Click
        ' Each click starts a new, independent run of both methods, the same way Load does.
        RefreshStatus()
        FetchPublicIp()
    End Sub

    ''' <summary>
    ''' NoNetwork when no interface but loopback is up, NoGateway when none of them has a gateway,
    ''' NoInternet when the ping address (AppConfig.PingHost) does not answer, else Connected.
    ''' </summary>
    Friend Function GetConnectionState() As CheckState
        ' Loopback and interfaces not in the Up state are dropped, so a machine with only loopback
        ' gives NoNetwork.
        Dim upInterfaces As List(Of NetworkInterface) = NetworkInterface.GetAllNetworkInterfaces().Where(Function(adapter) adapter.OperationalStatus = OperationalStatus.Up AndAlso adapter.NetworkInterfaceType <> NetworkInterfaceType.Loopback).ToList()
        If upInterfaces.Count = 0 Then
            Return CheckState.NoNetwork
        End If
        ' Only the interfaces already known to be up are checked; if none of them lists a gateway,
        ' NoGateway is returned without any ping.
        If Not upInterfaces.Any(Function(adapter) adapter.GetIPProperties().GatewayAddresses.Count > 0) Then
            Return CheckState.NoGateway
        End If
        Try
            ' The ping waits at most 2000 ms, and Using disposes the Ping object on every path,
            ' including the early Return.
            Using pinger As New Ping()
                If pinger.Send(AppConfig.PingHost, 2000).Status = IPStatus.Success Then
                    Return CheckState.Connected
                End If
            End Using
        Catch ex As PingException
        Catch ex As SocketException
        End Try
        ' A reply with any status other than Success also ends here, which makes NoInternet.
        Return CheckState.NoInternet
    End Function

    ''' <summary>
    ''' Local check: a network adapter is up.
    ''' </summary>
    Private Function IsFirstCheckOk() As Boolean
        ' This asks the framework whether any network connection is available; unlike
        ' GetConnectionState, it sends nothing over the network.
        Return NetworkInterface.GetIsNetworkAvailable()
    End Function

    ''' <summary>
    ''' Local check: this machine's name resolves to an address.
    ''' </summary>
    Private Function IsSecondCheckOk() As Boolean
        Try
            ' True when the stored host name resolves to at least one address; a SocketException
            ' from the lookup counts as failure.
            Return Dns.GetHostAddresses(Dev_Name).Length > 0
        Catch ex As SocketException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows level 0, 1 or 2 on the picture box with the green, orange or red icon's image.
    ''' </summary>
    Private Sub SetStatusLevel(ByVal target As PictureBox, ByVal level As Integer)
        ' Level 0 uses the green image and 1 the orange; every other value, including 2, negatives
        ' or larger numbers, falls to the red image.
        Select Case level
            Case 0
                target.Image = PictureBox_Green.Image
            Case 1
                target.Image = PictureBox_Orange.Image
            Case Else
                target.Image = PictureBox_Red.Image
        End Select
    End Sub

    ''' <summary>
    ''' Opens a page in Panel1 by the steps the pages' own error paths take.
    ''' </summary>
    Friend Sub OpenPage(ByVal page As Form)
        ' Clearing first means only one page is shown in Panel1 at a time.
        Panel1.Controls.Clear()
        ' A Form must stop being top-level before it can be added as a child control; Windows
        ' Forms rejects adding a top-level control.
        page.TopLevel = False
        ' Fill makes the page resize with Panel1, and removing the border hides its own title bar
        ' inside the panel.
        page.Dock = DockStyle.Fill
        page.FormBorderStyle = FormBorderStyle.None
        Panel1.Controls.Add(page)
        page.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Each click creates a new page instance and passes it to OpenPage, and the three handlers
        ' below do the same with their pages.
        OpenPage(New OptionsForm())
    End Sub

    Private Sub Button_OpenBatteryCalculator_Click(sender As Object, e As EventArgs) Handles Button_OpenBatteryCalculator.Click
        OpenPage(New SystemInfoForm2())
    End Sub

    Private Sub Button_SearchServices_Click(sender As Object, e As EventArgs) Handles Button_SearchServices.Click
        OpenPage(New SystemInfoForm())
    End Sub

    Private Sub Button_Troubleshoot_Click(sender As Object, e As EventArgs) Handles Button_Troubleshoot.Click
        OpenPage(New MainForm2())
    End Sub

End Class
