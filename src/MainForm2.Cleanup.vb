' Implements two button handlers on the main form. The first lists the files under the user temp
' path and under a folder inside the Windows directory, totals their size, shows one of four icons
' for the count and writes a localized summary. It then asks for confirmation before awaiting
' DeleteFilesAsync. The second runs an executable from the Windows directory on a worker thread
' and reads its standard output. It picks one line from the tail of that output and appends the
' text after its first colon. Every user-visible string is chosen by
' LanguageManager._selectedLanguage, which matches cases -1 through 6; any other value produces no
' text at that point.
Imports System.IO

Partial Public Class MainForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scans the temp folders synchronously on the UI thread, reports the count and size, and asks
    ''' before calling DeleteFilesAsync. With zero files found, no prompt is shown.
    ''' </summary>
    Private Async Sub OnFullCleanupClick(sender As Object, e As EventArgs) Handles FullCleanupButton.Click
        ' All five choice icons are hidden before J alone is shown. Refresh and Update force J to
        ' paint now, because the scan below runs on the UI thread and blocks painting until it
        ' finishes.
        ChoiceIconF.Visible = False
        ChoiceIconJ.Visible = False
        ChoiceIconI.Visible = False
        ChoiceIconH.Visible = False
        ChoiceIconG.Visible = False
        ChoiceIconJ.Visible = True
        ChoiceIconJ.Refresh()
        ChoiceIconJ.Update()
        HeaderTitle.Visible = False

        ' There are two scan roots: the user temp path, and a subfolder of the Windows directory
        ' whose name comes from the resource table.
        Dim cleanupDirectories As String()
        cleanupDirectories = {
            IO.Path.GetTempPath(),
            IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), StringResources.acl(616309951))
        }

        ' The field is replaced on every click, so the results of an earlier scan are discarded
        ' rather than merged. It stays filled after this handler returns.
        _fileList = New List(Of FileInfo)

        ' A root that does not exist is skipped. An exception thrown while listing a root is
        ' swallowed, and the loop moves on to the next root.
        For Each directory As String In cleanupDirectories
            If IO.Directory.Exists(directory) Then
                Try
                    ' A subfolder that cannot be listed adds no files, and the rest of the tree
                    ' still does. Paths whose FileInfo cannot be built become Nothing and are
                    ' filtered out.
                    _fileList.AddRange(ListFilesBelow(directory, StringResources.acl(616309930)).Select(Function(f)
                                                                                                                                                  Try
                                                                                                                                                      Return New FileInfo(f)
                                                                                                                                                  Catch
                                                                                                                                                      Return Nothing
                                                                                                                                                  End Try
                                                                                                                                              End Function).Where(Function(f) f IsNot Nothing))
                Catch
                End Try
            End If
        Next

        ' Reading Length can fail if a file vanished or became unreadable after it was listed.
        ' Such a file adds 0 to the total but is still counted. For example, three files where one
        ' was deleted give a count of 3 and the size of only two.
        Dim totalSizeBytes As Long = _fileList.Sum(Function(f)
                                                       Try
                                                           Return f.Length
                                                       Catch
                                                           Return 0L
                                                       End Try
                                                   End Function)
        Dim totalFilesCount As Integer = _fileList.Count
        ' Bytes are converted to megabytes and rounded to two places. For example, 1,500,000 bytes
        ' gives 1.430511… MB, shown as 1.43.
        Dim totalSizeMB As Double = Math.Round(totalSizeBytes / 1024.0 / 1024.0, 2)

        ' J marked the scan in progress. The result icon is chosen by count: 0 shows G, 1–99 shows
        ' H, 100–499 shows I, and 500 or more shows F. For example, 250 files show I.
        ChoiceIconJ.Visible = False
        If totalFilesCount = 0 Then
            ChoiceIconG.Visible = True
        ElseIf totalFilesCount < 100 Then
            ChoiceIconH.Visible = True
        ElseIf totalFilesCount < 500 Then
            ChoiceIconI.Visible = True
        Else
            ChoiceIconF.Visible = True
        End If

        ' Each language case formats the same two values, file count then size in MB, into its own
        ' template. An index outside -1..6 writes no summary line.
        Select Case LanguageManager._selectedLanguage
            Case -1
                AppendOutput(String.Format(StringResources.acl(616309924), totalFilesCount, totalSizeMB) + Environment.NewLine)
            Case 0
                AppendOutput(String.Format(StringResources.acl(616310624), totalFilesCount, totalSizeMB) + Environment.NewLine)
            Case 1
                AppendOutput(String.Format(StringResources.acl(616309241), totalFilesCount, totalSizeMB) + Environment.NewLine)
            Case 2
                AppendOutput(String.Format(StringResources.acl(616310672), totalFilesCount, totalSizeMB) + Environment.NewLine)
            Case 3
                AppendOutput(String.Format(StringResources.acl(616310345), totalFilesCount, totalSizeMB) + Environment.NewLine)
            Case 4
                AppendOutput(String.Format(StringResources.acl(616310476), totalFilesCount, totalSizeMB) + Environment.NewLine)
            Case 5
                AppendOutput(String.Format(StringResources.acl(616310423), totalFilesCount, totalSizeMB) + Environment.NewLine)
            Case 6
                AppendOutput(String.Format(StringResources.acl(616309102), totalFilesCount, totalSizeMB) + Environment.NewLine)
        End Select

        ' The confirmation prompt appears only when at least one file was found.
        If totalFilesCount > 0 Then
            ' userChoice starts as DialogResult.None. If the language index matches no case, no
            ' dialog is shown, the result is not Yes, and the else branch runs. That branch also
            ' writes nothing for that index.
            Dim userChoice As DialogResult
            Select Case LanguageManager._selectedLanguage
                Case -1
                    userChoice = MessageBox.Show(StringResources.acl(616309171), StringResources.acl(616308806), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case 0
                    userChoice = MessageBox.Show(StringResources.acl(616308852), StringResources.acl(616308795), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case 1
                    userChoice = MessageBox.Show(StringResources.acl(616308779), StringResources.acl(616308988), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case 2
                    userChoice = MessageBox.Show(StringResources.acl(616308971), StringResources.acl(616308920), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case 3
                    userChoice = MessageBox.Show(StringResources.acl(616308918), StringResources.acl(616309529), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case 4
                    userChoice = MessageBox.Show(StringResources.acl(616309518), StringResources.acl(616309549), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case 5
                    userChoice = MessageBox.Show(StringResources.acl(616309720), StringResources.acl(616309663), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Case 6
                    userChoice = MessageBox.Show(StringResources.acl(616309632), StringResources.acl(616309367), MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            End Select

            ' The icons are reset only after DeleteFilesAsync completes, leaving G as the final
            ' state.
            If userChoice = System.Windows.Forms.DialogResult.Yes Then
                ' Awaiting hands control back to the message loop while deletion runs. This
                ' handler touches no icon until the task completes.
                Await DeleteFilesAsync()
                ChoiceIconF.Visible = False
                ChoiceIconJ.Visible = False
                ChoiceIconI.Visible = False
                ChoiceIconH.Visible = False
                ChoiceIconG.Visible = True
            Else
                ' A No answer deletes nothing and writes only a localized notice.
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        AppendOutput(StringResources.acl(616309272) + Environment.NewLine)
                    Case 0
                        AppendOutput(StringResources.acl(616309292) + Environment.NewLine)
                    Case 1
                        AppendOutput(StringResources.acl(616309474) + Environment.NewLine)
                    Case 2
                        AppendOutput(StringResources.acl(616309413) + Environment.NewLine)
                    Case 3
                        AppendOutput(StringResources.acl(616308067) + Environment.NewLine)
                    Case 4
                        AppendOutput(StringResources.acl(616308220) + Environment.NewLine)
                    Case 5
                        AppendOutput(StringResources.acl(616308125) + Environment.NewLine)
                    Case 6
                        AppendOutput(StringResources.acl(616307838) + Environment.NewLine)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs a system utility and reports one line of its output. Detail icons track the outcome: D
    ''' at start and when output is too short, B when a value was extracted, and F when the tool is
    ''' missing or anything throws.
    ''' </summary>
    Private Async Sub OnDeepAnalysisClick(sender As Object, e As EventArgs) Handles DeepAnalysisButton.Click
        DetailIconF.Visible = False
        DetailIconD.Visible = True
        DetailIconB.Visible = False

        ' Everything below, including starting the process, is inside this Try. Any failure
        ' therefore ends in the localized error path rather than escaping the Async Sub.
        Try
            Dim powerUtilityPath As String

            ' An unmatched language index leaves the initial String.Empty in place, and that value
            ' is still appended with a newline.
            Dim selectedPlan As String = String.Empty
            Select Case LanguageManager._selectedLanguage
                Case -1
                    selectedPlan = StringResources.acl(616303976)
                Case 0
                    selectedPlan = StringResources.acl(616303881)
                Case 1
                    selectedPlan = StringResources.acl(616303906)
                Case 2
                    selectedPlan = StringResources.acl(616304070)
                Case 3
                    selectedPlan = StringResources.acl(616304016)
                Case 4
                    selectedPlan = StringResources.acl(616304039)
                Case 5
                    selectedPlan = StringResources.acl(616303730)
                Case 6
                    selectedPlan = StringResources.acl(616303837)
            End Select
            AppendOutput(selectedPlan + Environment.NewLine)

            ' Process bitness picks between two subfolders of the Windows directory. Both paths
            ' use the same file name resource.
            If System.Environment.Is64BitProcess Then
                powerUtilityPath = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), StringResources.acl(616303772), StringResources.acl(616303755))
            Else
                powerUtilityPath = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), StringResources.acl(616303805), StringResources.acl(616303755))
            End If
            ' When the executable is absent, no process is started. A message goes to the output,
            ' the header text is replaced, F is shown, and the handler returns early.
            If Not File.Exists(powerUtilityPath) Then
                Dim msx As String = String.Empty
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        msx = StringResources.acl(616303789)
                    Case 0
                        msx = StringResources.acl(616304458)
                    Case 1
                        msx = StringResources.acl(616304489)
                    Case 2
                        msx = StringResources.acl(616304395)
                    Case 3
                        msx = StringResources.acl(616304426)
                    Case 4
                        msx = StringResources.acl(616304637)
                    Case 5
                        msx = StringResources.acl(616304532)
                    Case 6
                        msx = StringResources.acl(616304215)
                End Select
                AppendOutput(msx + Environment.NewLine)
                Dim notfindtxt As String = String.Empty
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        notfindtxt = StringResources.acl(616304230)
                    Case 0
                        notfindtxt = StringResources.acl(616304128)
                    Case 1
                        notfindtxt = StringResources.acl(616304171)
                    Case 2
                        notfindtxt = StringResources.acl(616304342)
                    Case 3
                        notfindtxt = StringResources.acl(616304369)
                    Case 4
                        notfindtxt = StringResources.acl(616304262)
                    Case 5
                        notfindtxt = StringResources.acl(616302937)
                    Case 6
                        notfindtxt = StringResources.acl(616302962)
                End Select
                ' Only the header's text is set here. Its visibility is left as it was, and the
                ' full-cleanup handler hides it.
                HeaderTitle.Text = notfindtxt
                DetailIconF.Visible = True
                Return
            End If

            ' The process runs inside Task.Run so that the blocking read of its output does not
            ' freeze the form. The awaited result is the whole standard output as one string.
            Dim output As String = Await Task.Run(Function()
                                                      ' UseShellExecute must be False for
                                                      ' RedirectStandardOutput to work. CreateNoWindow
                                                      ' keeps a console window from appearing. Standard
                                                      ' error is not redirected.
                                                      Dim psi As New ProcessStartInfo() With {
                                                          .FileName = powerUtilityPath,
                                                          .Arguments = StringResources.acl(616304241),
                                                          .UseShellExecute = False,
                                                          .RedirectStandardOutput = True,
                                                          .WindowStyle = ProcessWindowStyle.Normal,
                                                          .CreateNoWindow = True
                                                      }

                                                      ' ReadToEnd returns once the process closes its
                                                      ' output stream. Using disposes the Process object
                                                      ' afterwards.
                                                      Using proc As New Process() With {.StartInfo = psi}
                                                          proc.Start()
                                                          Return proc.StandardOutput.ReadToEnd()
                                                      End Using
                                                  End Function)

            ' The output is split on Environment.NewLine with empty entries dropped, so blank
            ' lines never take a slot in the tail below.
            Dim lines As String() = output.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)

            ' Lines containing a fixed marker string from the resource table are removed before
            ' the tail is taken.
            Dim efficiencyLines = lines.Where(Function(l) Not l.Contains(StringResources.acl(616301039))).ToList()

            ' Keeps at most the last five remaining lines. With 8 lines it skips 3 and keeps items
            ' 3–7. With 4 lines, Max(0, -1) is 0 and all 4 are kept.
            Dim lastFive = efficiencyLines.Skip(Math.Max(0, efficiencyLines.Count - 5)).ToList()

            ' The wanted line is the third of the kept tail. For example, with 8 filtered lines
            ' that is item 5, and with exactly 3 lines it is the last one. Fewer than 3 lines take
            ' the localized "not enough output" branch.
            If lastFive.Count >= 3 Then
                Dim significantLine As String = lastFive(2)

                ' Only the first colon matters, so any later colons remain part of the extracted
                ' value.
                Dim colonPos As Integer = significantLine.IndexOf(":"c)

                ' Requires a colon that is not the final character. For "Name: Value", the colon
                ' is at 4 and the length is 11, so the trimmed text from index 5 is "Value". With
                ' no colon, or a trailing colon, nothing is appended and the icons stay as set at
                ' the start.
                If colonPos >= 0 AndAlso colonPos < significantLine.Length - 1 Then
                    Dim desc As String = significantLine.Substring(colonPos + 1).Trim()
                    AppendOutput(desc + Environment.NewLine)
                    DetailIconB.Visible = True
                    DetailIconF.Visible = False
                    DetailIconD.Visible = False
                End If
            Else
                ' This branch runs when the output had fewer than three usable lines. A localized
                ' message is written, and D is the only detail icon left visible.
                Dim msx As String = String.Empty
                Select Case LanguageManager._selectedLanguage
                    Case -1
                        msx = StringResources.acl(616302871)
                    Case 0
                        msx = StringResources.acl(616302895)
                    Case 1
                        msx = StringResources.acl(616303103)
                    Case 2
                        msx = StringResources.acl(616302980)
                    Case 3
                        msx = StringResources.acl(616302678)
                    Case 4
                        msx = StringResources.acl(616302607)
                    Case 5
                        msx = StringResources.acl(616302808)
                    Case 6
                        msx = StringResources.acl(616302761)
                End Select

                AppendOutput(msx + Environment.NewLine)
                DetailIconD.Visible = True
                DetailIconF.Visible = False
                DetailIconB.Visible = False
            End If

            ' This closing localized line is appended after either parsing outcome, but not on the
            ' early return for a missing executable.
            Dim currentpath As String = String.Empty
            Select Case LanguageManager._selectedLanguage
                Case -1
                    currentpath = StringResources.acl(616303458)
                Case 0
                    currentpath = StringResources.acl(616303412)
                Case 1
                    currentpath = StringResources.acl(616303601)
                Case 2
                    currentpath = StringResources.acl(616303550)
                Case 3
                    currentpath = StringResources.acl(616303228)
                Case 4
                    currentpath = StringResources.acl(616303325)
                Case 5
                    currentpath = StringResources.acl(616303336)
                Case 6
                    currentpath = StringResources.acl(616301895)
            End Select
            AppendOutput(currentpath + Environment.NewLine)

        Catch ex As Exception
            ' The error text is appended without a newline. The detail line built next, a
            ' localized prefix plus ex.Message, therefore continues on the same output line.
            Dim errmsg As String = String.Empty
            Select Case LanguageManager._selectedLanguage
                Case -1
                    errmsg = StringResources.acl(616301886)
                Case 0
                    errmsg = StringResources.acl(616302033)
                Case 1
                    errmsg = StringResources.acl(616301973)
                Case 2
                    errmsg = StringResources.acl(616301990)
                Case 3
                    errmsg = StringResources.acl(616301668)
                Case 4
                    errmsg = StringResources.acl(616301821)
                Case 5
                    errmsg = StringResources.acl(616301798)
                Case 6
                    errmsg = StringResources.acl(616302409)
            End Select
            AppendOutput(errmsg)
            Dim errdetail As String = String.Empty
            Select Case LanguageManager._selectedLanguage
                Case -1
                    errdetail = StringResources.acl(616302352) & ex.Message
                Case 0
                    errdetail = StringResources.acl(616302371) & ex.Message
                Case 1
                    errdetail = StringResources.acl(616302491) & ex.Message
                Case 2
                    errdetail = StringResources.acl(616302503) & ex.Message
                Case 3
                    errdetail = StringResources.acl(616302111) & ex.Message
                Case 4
                    errdetail = StringResources.acl(616302314) & ex.Message
                Case 5
                    errdetail = StringResources.acl(616302215) & ex.Message
                Case 6
                    errdetail = StringResources.acl(616300810) & ex.Message
            End Select
            AppendOutput(errdetail + Environment.NewLine)
            ' Any exception leaves F as the only visible detail icon, whatever state the icons
            ' were in when the exception occurred.
            DetailIconF.Visible = True
            DetailIconD.Visible = False
            DetailIconB.Visible = False
        End Try
    End Sub

End Class
