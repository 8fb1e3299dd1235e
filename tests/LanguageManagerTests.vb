Public Class LanguageManagerTests
    Implements IDisposable

    Public Sub New()
        LanguageManager._selectedLanguage = -1
        If File.Exists(Ui.LanguageFile) Then File.Delete(Ui.LanguageFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        LanguageManager._selectedLanguage = -1
        If File.Exists(Ui.LanguageFile) Then File.Delete(Ui.LanguageFile)
    End Sub

    <Fact>
    Public Sub SavedIndexIsReloaded()
        LanguageManager.SaveLanguage(4)
        LanguageManager._selectedLanguage = -1
        Assert.Equal(4, LanguageManager.LoadSavedLanguage())
        Assert.Equal(4, LanguageManager._selectedLanguage)
    End Sub

    <Theory>
    <InlineData(Nothing)>
    <InlineData("two")>
    <InlineData("7")>
    Public Sub MissingNonNumericOrOutOfRangeFileGivesMinusOneAndKeepsTheChoice(ByVal content As String)
        If content IsNot Nothing Then File.WriteAllText(Ui.LanguageFile, content)
        LanguageManager._selectedLanguage = 2
        Assert.Equal(-1, LanguageManager.LoadSavedLanguage())
        Assert.Equal(2, LanguageManager._selectedLanguage)
    End Sub

    <Fact>
    Public Sub TranslateControlSwitchesKeysAndListItemsAndLeavesMinusOneAlone()
        Ui.Run(Sub()
                   Dim panel As New Panel()
                   Dim caption As New Label() With {.Text = "616404088"}
                   Dim list As New ListBox()
                   list.Items.AddRange(New Object() {"616406994", "not a key"})
                   panel.Controls.AddRange(New Control() {caption, list})

                   LanguageManager._selectedLanguage = -1
                   LanguageManager.TranslateControl(panel)
                   Assert.Equal("616404088", caption.Text)
                   Assert.Equal("616406994", list.Items(0))

                   LanguageManager._selectedLanguage = 3
                   LanguageManager.TranslateControl(panel)
                   Assert.Equal("616404072", caption.Text)
                   Assert.Equal({"616406944", "not a key"}, list.Items.Cast(Of String)().ToArray())
               End Sub)
    End Sub

    <Theory>
    <InlineData(5, RightToLeft.Yes, True)>
    <InlineData(6, RightToLeft.Yes, True)>
    <InlineData(0, RightToLeft.No, False)>
    <InlineData(-1, RightToLeft.No, False)>
    Public Sub ApplyLanguageLaysOutFiveAndSixRightToLeft(ByVal index As Integer, ByVal direction As RightToLeft, ByVal mirrored As Boolean)
        Ui.Run(Sub()
                   Dim form As New Form() With {.RightToLeft = RightToLeft.Yes, .RightToLeftLayout = Not mirrored}
                   LanguageManager.ApplyLanguage(form, index)
                   Assert.Equal(direction, form.RightToLeft)
                   Assert.Equal(mirrored, form.RightToLeftLayout)
                   form.Dispose()
               End Sub)
    End Sub

End Class
