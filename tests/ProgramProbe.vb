''' <summary>
''' Started by MainWindowTests as a process of its own (in a network namespace of its own where a
''' test asks): starts the program as its users do and prints the main window's state text, the
''' state icons, the level icon and both check labels once its connection check is in. Started
''' with a job's name by SystemInfoPageTests, it runs that job of SystemInfoPageJobs instead.
''' </summary>
Module ProgramProbe

    <STAThread>
    Sub Main(ByVal args As String())
        If args.Length > 0 Then
            SystemInfoPageJobs.Run(args(0))
            Return
        End If
        If File.Exists(Ui.LanguageFile) Then File.Delete(Ui.LanguageFile)
        Dim home As MainForm = My.Forms.MainForm
        AddHandler Application.Idle,
            Sub()
                If home.PictureBox_IconGeneralInfo.Image Is Nothing OrElse Not home.Visible Then Return
                Dim level As PictureBox = {home.PictureBox_Green, home.PictureBox_Orange, home.PictureBox_Red}.First(Function(icon) icon.Image Is home.PictureBox_IconGeneralInfo.Image)
                Console.WriteLine(String.Join(" ", home.Label_Status.Text, Ui.VisibleIcons(home), "level", level.Name, home.Label_FirstCheck.Text, home.Label_SecondCheck.Text))
                home.Close()
            End Sub
        Dim program As New My.MyApplication()
        program.Run(New String() {})
    End Sub

End Module
