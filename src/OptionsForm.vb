Public NotInheritable Class OptionsForm

    Public Options As AppConfig
    Private _selectedIndex As Integer = 0
    Public IsVerbose As Boolean = False
    Private _statusText As String = String.Empty
    Private _title As String
    Private _message As String
    Private _filePath As String
    Private _result As String
    Public ProfileName As String
    Public ServerAddress As String
    Public Port As Integer
    Public UserName As String
    Public Password As String
    Public Timeout As Integer
    Public UseProxy As Boolean
    Public ProxyHost As String
    Public AutoStart As Boolean
    Public LogFolder As String
    Public Language As String
    Public ShowHints As Boolean
    Public Theme As String
    ''' <summary>
    ''' Region and Tag hide the Form members of the same names. Code typed as Form or Control gets
    ''' the base properties instead.
    ''' </summary>
    Public Shadows Region As String
    Public Email As String
    Public Notes As String
    Public Shadows Tag As String
    Public Version As String

    ''' <summary>
    ''' The Load handler is attached here rather than through Handles, so removing this line leaves
    ''' OptionsForm_Load uncalled.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf OptionsForm_Load
    End Sub

End Class
