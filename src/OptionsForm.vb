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

    ''' <summary>
    ''' Applies the saved language as the other pages do and selects it in ComboBox1; only then is
    ''' the choice handler attached, so that showing the page saves nothing.
    ''' </summary>
    Private Sub OptionsForm_Load(sender As Object, e As EventArgs)
        Dim language As Integer = LanguageManager.LoadSavedLanguage()
        LanguageManager._selectedLanguage = language
        LanguageManager.ApplyLanguage(Me, language)
        ComboBox1.SelectedIndex = language
        AddHandler ComboBox1.SelectedIndexChanged, AddressOf ComboBox1_SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Saves the chosen language and switches the main window and this page to it; pages opened
    ''' later read the saved choice at their Load.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)
        Language = ComboBox1.Text
        LanguageManager.SaveLanguage(ComboBox1.SelectedIndex)
        LanguageManager.ApplyLanguage(MainForm, ComboBox1.SelectedIndex)
        LanguageManager.ApplyLanguage(Me, ComboBox1.SelectedIndex)
    End Sub

End Class
