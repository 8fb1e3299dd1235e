Public Class OptionsPageTests

    <Fact>
    Public Sub Button2ShowsOptionsAndChoosingALanguageSavesAndSwitchesTheMainWindow()
        Ui.Run(Sub()
                   Dim home As MainForm = Ui.ShowMainForm()
                   home.Button2.PerformClick()
                   Dim page As OptionsForm = home.Panel1.Controls.OfType(Of OptionsForm)().Single()
                   Assert.True(page.Visible)
                   Dim languages As ComboBox = page.Controls.OfType(Of ComboBox)().Single()
                   Assert.Equal(-1, languages.SelectedIndex)
                   Assert.False(File.Exists(Ui.LanguageFile))
                   languages.SelectedIndex = 3
                   Assert.Equal(3, LanguageManager.LoadSavedLanguage())
                   Assert.Equal("616404072", home.Label_SecondCheck.Text)
               End Sub)
        File.Delete(Ui.LanguageFile)
        LanguageManager._selectedLanguage = -1
    End Sub

End Class
