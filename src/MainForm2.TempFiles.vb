' Scans two folders, the user's temp folder and a named subfolder of the Windows directory, for
' files matching a pattern, reports their count and total size, and deletes them on a later call
' while logging each outcome. CheckFiles rebuilds the shared _fileList through the recursive
' ListFilesBelow, and DeleteFilesAsync reads that same list, so CheckFiles must run first or the
' delete returns without doing anything. Both methods choose every user-facing string by
' LanguageManager._selectedLanguage and write it through AppendOutput. They also toggle
' HeaderTitle and the ChoiceIcon controls to show which stage is on screen. Deletion appends its
' results to a log file in the application's startup folder.
Imports System.Globalization
Imports System.IO

Partial Public NotInheritable Class MainForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works through _fileList one file at a time. A file is counted, and its size added to the
    ''' totals, only when File.Delete returns without throwing. Failures are sorted by exception
    ''' type into access denied, I/O errors and anything else, and each type gets its own message on
    ''' screen and in the log. A failed file never stops the loop.
    ''' </summary>
    Private Async Function DeleteFilesAsync() As Task
        ' This is set before the Try, so G is visible even when the method returns early because
        ' there is nothing to delete.
        ChoiceIconG.Visible = True
        Try
            ' Nothing means CheckFiles has not run, and an empty list means it found no files. In
            ' both cases the method returns before the log file is opened, so nothing is written.
            If _fileList Is Nothing OrElse _fileList.Count = 0 Then
                Return
            End If
            HeaderTitle.Visible = True
            Dim deletedCount As Integer = 0
            Dim deletedBytes As Long = 0L
            ' The log sits beside the executable under a file name taken from the string
            ' resources.
            Dim logPath As String = Path.Combine(Application.StartupPath, StringResources.GetString(616307751))
            ' The True argument opens the file for appending and creates it if absent, so each run
            ' adds to earlier runs instead of replacing them. The Using keeps the file open across
            ' every Await in the loop and closes it before the summary is shown.
            Using logWriter As New StreamWriter(logPath, True)
                ' The run header embeds the current time, formatted by a resource format string
                ' under the current culture.
                logWriter.WriteLine(StringResources.GetString(616307904) & DateTime.Now.ToString(StringResources.GetString(616307946), CultureInfo.CurrentCulture) & StringResources.GetString(616307938))
                For Each fi As FileInfo In _fileList
                    Try
                        ' File.Delete does not throw when the file is already gone, so a file
                        ' removed since the scan still counts as deleted here.
                        File.Delete(fi.FullName)
                        deletedCount += 1
                        ' Length is read after the delete, from the state the FileInfo already
                        ' holds. CheckFiles reads Length on every entry while summing sizes, which
                        ' loads that state while the file still exists.
                        deletedBytes += fi.Length
                        ' The cases cover language indexes -1 through 6. With any other index no
                        ' Case matches, so the file is still deleted and counted, but nothing is
                        ' shown or logged for it.
                        Select Case LanguageManager._selectedLanguage
                            Case -1
                                AppendOutput(StringResources.GetString(616307869) & fi.FullName & Environment.NewLine)
                                ' In VB, / always yields a Double, so the size in kilobytes keeps
                                ' its fraction and is rounded to two places. For example, 1536
                                ' bytes gives 1.5 and 1000 bytes gives 0.98.
                                logWriter.WriteLine(String.Format(StringResources.GetString(616307854), fi.FullName, Math.Round(fi.Length / 1024, 2)))
                            Case 0
                                AppendOutput(StringResources.GetString(616307883) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616308573), fi.FullName, Math.Round(fi.Length / 1024, 2)))
                            Case 1
                                AppendOutput(StringResources.GetString(616308603) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616308590), fi.FullName, Math.Round(fi.Length / 1024, 2)))
                            Case 2
                                AppendOutput(StringResources.GetString(616308493) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616308528), fi.FullName, Math.Round(fi.Length / 1024, 2)))
                            Case 3
                                AppendOutput(StringResources.GetString(616308703) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616308730), fi.FullName, Math.Round(fi.Length / 1024, 2)))
                            Case 4
                                AppendOutput(StringResources.GetString(616308621) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616308656), fi.FullName, Math.Round(fi.Length / 1024, 2)))
                            Case 5
                                AppendOutput(StringResources.GetString(616308299) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616308328), fi.FullName, Math.Round(fi.Length / 1024, 2)))
                            Case 6
                                AppendOutput(StringResources.GetString(616308265) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616308446), fi.FullName, Math.Round(fi.Length / 1024, 2)))
                        End Select
                    Catch ex As UnauthorizedAccessException
                        ' Access was denied for this file, so deletedCount and deletedBytes stay
                        ' unchanged and the loop moves to the next file.
                        Select Case LanguageManager._selectedLanguage
                            Case -1
                                AppendOutput(StringResources.GetString(616308459) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616308363), fi.FullName))
                            Case 0
                                AppendOutput(StringResources.GetString(616308398) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616307021), fi.FullName))
                            Case 1
                                AppendOutput(StringResources.GetString(616307055) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616306945), fi.FullName))
                            Case 2
                                AppendOutput(StringResources.GetString(616306982) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616307192), fi.FullName))
                            Case 3
                                AppendOutput(StringResources.GetString(616307101) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616306772), fi.FullName))
                            Case 4
                                AppendOutput(StringResources.GetString(616306689) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616306720), fi.FullName))
                            Case 5
                                AppendOutput(StringResources.GetString(616306885) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616306824), fi.FullName))
                            Case 6
                                AppendOutput(StringResources.GetString(616307537) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616307564), fi.FullName))
                        End Select
                    Catch ex As IOException
                        ' File.Delete raises IOException for cases such as a file held open by
                        ' another process. Like access denial, this leaves the totals untouched.
                        Select Case LanguageManager._selectedLanguage
                            Case -1
                                AppendOutput(StringResources.GetString(616307517) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616307494), fi.FullName))
                            Case 0
                                AppendOutput(StringResources.GetString(616307650) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616307611), fi.FullName))
                            Case 1
                                AppendOutput(StringResources.GetString(616307639) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616307280), fi.FullName))
                            Case 2
                                AppendOutput(StringResources.GetString(616307324) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616307302), fi.FullName))
                            Case 3
                                AppendOutput(StringResources.GetString(616307203) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616307406), fi.FullName))
                            Case 4
                                AppendOutput(StringResources.GetString(616307343) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616307370), fi.FullName))
                            Case 5
                                AppendOutput(StringResources.GetString(616305995) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616305950), fi.FullName))
                            Case 6
                                AppendOutput(StringResources.GetString(616305959) & fi.FullName & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616306170), fi.FullName))
                        End Select
                    Catch ex As Exception
                        ' Any other failure also reports ex.Message, placed after the path and a
                        ' separator string that every language shares.
                        Select Case LanguageManager._selectedLanguage
                            Case -1
                                AppendOutput(StringResources.GetString(616306067) & fi.FullName & StringResources.GetString(616306050) & ex.Message & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616306107), fi.FullName, ex.Message))
                            Case 0
                                AppendOutput(StringResources.GetString(616305748) & fi.FullName & StringResources.GetString(616306050) & ex.Message & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616305732), fi.FullName, ex.Message))
                            Case 1
                                AppendOutput(StringResources.GetString(616306067) & fi.FullName & StringResources.GetString(616306050) & ex.Message & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616306107), fi.FullName, ex.Message))
                            Case 2
                                AppendOutput(StringResources.GetString(616305695) & fi.FullName & StringResources.GetString(616306050) & ex.Message & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616305679), fi.FullName, ex.Message))
                            Case 3
                                AppendOutput(StringResources.GetString(616305882) & fi.FullName & StringResources.GetString(616306050) & ex.Message & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616305859), fi.FullName, ex.Message))
                            Case 4
                                AppendOutput(StringResources.GetString(616305822) & fi.FullName & StringResources.GetString(616306050) & ex.Message & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616305807), fi.FullName, ex.Message))
                            Case 5
                                AppendOutput(StringResources.GetString(616305826) & fi.FullName & StringResources.GetString(616306050) & ex.Message & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616306517), fi.FullName, ex.Message))
                            Case 6
                                AppendOutput(StringResources.GetString(616306538) & fi.FullName & StringResources.GetString(616306050) & ex.Message & Environment.NewLine)
                                logWriter.WriteLine(String.Format(StringResources.GetString(616306449), fi.FullName, ex.Message))
                        End Select
                    End Try
                    ' Awaiting after each file returns control to the WinForms message loop, so
                    ' the output appears as the loop runs. The continuation resumes on the UI
                    ' thread, so AppendOutput and logWriter are only ever used from that one
                    ' thread. The delay adds a short pause per file.
                    Await Task.Delay(1)
                Next
                ' The closing log line gives the count and the size in megabytes. For example,
                ' 5,242,880 deleted bytes gives 5.0, and 1,500,000 bytes gives 1.43.
                logWriter.WriteLine(String.Format(StringResources.GetString(616306474), deletedCount, Math.Round(deletedBytes / 1024 / 1024, 2)))
                ' The blank line separates this run from the next one appended to the same log.
                logWriter.WriteLine()
            End Using
            ' This runs after the Using block has closed the log, so the log on disk is complete
            ' by the time its path is shown. An unmatched language index prints no summary.
            Select Case LanguageManager._selectedLanguage
                Case -1
                    AppendOutput(StringResources.GetString(616306681) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616306657), deletedCount) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616306570), Math.Round(deletedBytes / 1024 / 1024, 2)) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616306611), logPath) & Environment.NewLine)
                Case 0
                    AppendOutput(StringResources.GetString(616306257) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616306297), deletedCount) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616306200), Math.Round(deletedBytes / 1024 / 1024, 2)) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616306181), logPath) & Environment.NewLine)
                Case 1
                    AppendOutput(StringResources.GetString(616306395) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616306373), deletedCount) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616306404), Math.Round(deletedBytes / 1024 / 1024, 2)) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616306307), logPath) & Environment.NewLine)
                Case 2
                    AppendOutput(StringResources.GetString(616304986) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616304963), deletedCount) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616305005), Math.Round(deletedBytes / 1024 / 1024, 2)) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616304907), logPath) & Environment.NewLine)
                Case 3
                    AppendOutput(StringResources.GetString(616304939) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616305092), deletedCount) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616305041), Math.Round(deletedBytes / 1024 / 1024, 2)) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616304730), logPath) & Environment.NewLine)
                Case 4
                    AppendOutput(StringResources.GetString(616304745) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616304664), deletedCount) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616304645), Math.Round(deletedBytes / 1024 / 1024, 2)) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616304676), logPath) & Environment.NewLine)
                Case 5
                    AppendOutput(StringResources.GetString(616304845) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616304878), deletedCount) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616304831), Math.Round(deletedBytes / 1024 / 1024, 2)) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616305520), logPath) & Environment.NewLine)
                Case 6
                    AppendOutput(StringResources.GetString(616305429) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616305458), deletedCount) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616305611), Math.Round(deletedBytes / 1024 / 1024, 2)) & Environment.NewLine)
                    AppendOutput(String.Format(StringResources.GetString(616305634), logPath) & Environment.NewLine)
            End Select
            ' The header text is chosen per language, and like the other Selects it is left
            ' unchanged for an index outside -1 to 6.
            Select Case LanguageManager._selectedLanguage
                Case -1
                    HeaderTitle.Text = StringResources.GetString(616305541)
                Case 0
                    HeaderTitle.Text = StringResources.GetString(616305582)
                Case 1
                    HeaderTitle.Text = StringResources.GetString(616305219)
                Case 2
                    HeaderTitle.Text = StringResources.GetString(616305176)
                Case 3
                    HeaderTitle.Text = StringResources.GetString(616305208)
                Case 4
                    HeaderTitle.Text = StringResources.GetString(616305357)
                Case 5
                    HeaderTitle.Text = StringResources.GetString(616305394)
                Case 6
                    HeaderTitle.Text = StringResources.GetString(616305285)
            End Select
            ' The final icon state leaves G as the only one of the five that is shown.
            ChoiceIconF.Visible = False
            ChoiceIconJ.Visible = False
            ChoiceIconI.Visible = False
            ChoiceIconH.Visible = False
            ChoiceIconG.Visible = True
        Catch ex As Exception
            ' Control reaches this handler only for failures outside the per-file handlers, such
            ' as the log file failing to open or a write to it failing. If opening fails, no file
            ' is deleted. The message and header here come from fixed resource strings that do not
            ' depend on the selected language.
            AppendOutput(StringResources.GetString(616303952) & ex.Message & Environment.NewLine)
            HeaderTitle.Text = StringResources.GetString(616303949)
        End Try
    End Function

    ''' <summary>
    ''' Contains no Await, so the whole scan and report run on the calling thread before this
    ''' returns. It replaces _fileList, which DeleteFilesAsync later consumes.
    ''' </summary>
    Private Async Sub CheckFiles()
        ' All five icons and the header are hidden before J alone is shown.
        HeaderTitle.Visible = False
        ChoiceIconF.Visible = False
        ChoiceIconJ.Visible = False
        ChoiceIconI.Visible = False
        ChoiceIconH.Visible = False
        ChoiceIconG.Visible = False
        ChoiceIconJ.Visible = True
        ' Refresh and Update repaint J right away, because the scan that follows keeps the message
        ' loop busy until it finishes.
        ChoiceIconJ.Refresh()
        ChoiceIconJ.Update()
        ' Each root is searched below with the same resource pattern. A root that does not exist
        ' is skipped by the check that follows.
        Dim folders As String() = {Path.GetTempPath(), Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), StringResources.GetString(616309951))}
        ' A new list on every call means repeated checks never accumulate duplicate entries.
        _fileList = New List(Of FileInfo)()
        For Each folder As String In folders
            If Directory.Exists(folder) Then
                ' Any exception that still escapes ends the work on this root only, and the loop
                ' continues with the next root.
                Try
                    ' A subfolder that cannot be listed adds no files, and the rest of the root
                    ' still does.
                    _fileList.AddRange(ListFilesBelow(folder, StringResources.GetString(616309930)).Select(
                        Function(filePath As String) As FileInfo
                            ' The FileInfo constructor can throw for a path it rejects. Such a
                            ' path becomes Nothing, and the Where filter drops it.
                            Dim info As FileInfo
                            Try
                                info = New FileInfo(filePath)
                            Catch ex As Exception
                                info = Nothing
                            End Try
                            Return info
                        End Function).Where(Function(info As FileInfo) info IsNot Nothing))
                Catch ex As Exception
                End Try
            End If
        Next
        ' Reading Length can throw, for example when a file vanished after it was listed. Such a
        ' file counts as zero bytes but stays in _fileList and in the count. This read also loads
        ' each FileInfo's state, which DeleteFilesAsync relies on later.
        Dim totalBytes As Long = _fileList.Sum(
            Function(info As FileInfo) As Long
                Dim size As Long
                Try
                    size = info.Length
                Catch ex As Exception
                    size = 0L
                End Try
                Return size
            End Function)
        ' Every listed file is counted, including any whose size could not be read.
        Dim fileCount As Integer = _fileList.Count
        ' The total is in megabytes rounded to two places. For example, 3,145,728 bytes gives 3.0,
        ' and 1,500,000 bytes gives 1.43.
        Dim sizeMb As Double = Math.Round(totalBytes / 1024 / 1024, 2)
        ' The same two values are formatted with each language's own resource string. An unmatched
        ' index prints nothing.
        Select Case LanguageManager._selectedLanguage
            Case -1
                AppendOutput(String.Format(StringResources.GetString(616309924), fileCount, sizeMb) & Environment.NewLine)
            Case 0
                AppendOutput(String.Format(StringResources.GetString(616310624), fileCount, sizeMb) & Environment.NewLine)
            Case 1
                AppendOutput(String.Format(StringResources.GetString(616310566), fileCount, sizeMb) & Environment.NewLine)
            Case 2
                AppendOutput(String.Format(StringResources.GetString(616310672), fileCount, sizeMb) & Environment.NewLine)
            Case 3
                AppendOutput(String.Format(StringResources.GetString(616310345), fileCount, sizeMb) & Environment.NewLine)
            Case 4
                AppendOutput(String.Format(StringResources.GetString(616310476), fileCount, sizeMb) & Environment.NewLine)
            Case 5
                AppendOutput(String.Format(StringResources.GetString(616310423), fileCount, sizeMb) & Environment.NewLine)
            Case 6
                AppendOutput(String.Format(StringResources.GetString(616309102), fileCount, sizeMb) & Environment.NewLine)
        End Select
    End Sub

    ''' <summary>
    ''' Lists the files under folder that match pattern one folder at a time, so that a subfolder
    ''' that cannot be listed, being unreadable or locked, adds no files and the rest of the tree
    ''' still does.
    ''' </summary>
    Private Shared Function ListFilesBelow(ByVal folder As String, ByVal pattern As String) As List(Of String)
        ' The list is built fresh on each call, so the result is never Nothing and may be empty.
        Dim files As New List(Of String)()
        ' If GetFiles throws, this folder and everything below it add nothing. If GetDirectories
        ' throws after GetFiles succeeded, this folder's own files are kept but its subfolders are
        ' lost.
        Try
            ' GetFiles with only a pattern searches just this folder's top level, and the
            ' recursion below covers the subfolders.
            files.AddRange(Directory.GetFiles(folder, pattern))
            ' The search is depth-first, and each subfolder runs in its own call with its own Try.
            ' A failure deep in one branch therefore loses only that branch, and this loop
            ' continues with its siblings.
            For Each subfolder As String In Directory.GetDirectories(folder)
                files.AddRange(ListFilesBelow(subfolder, pattern))
            Next
        Catch ex As Exception
        End Try
        ' The list holds full paths as GetFiles returned them, with this folder's files first and
        ' each subfolder's files after them.
        Return files
    End Function

End Class
