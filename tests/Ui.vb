Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs window work as the program does: on one thread with a Windows Forms message loop. Mono
''' sends every posted continuation to the thread that first made a synchronization context, and
''' My.Forms' default instances belong to the thread that asks for them, so all window work of the
''' tests goes to one thread; each Run ends by disposing the open windows, so the next one starts
''' with a new main window.
''' </summary>
Friend Module Ui

    Friend ReadOnly LanguageFile As String = Application.StartupPath & StringResources.acl(616332965)
    Private ReadOnly Jobs As New Lazy(Of BlockingCollection(Of Action))(AddressOf StartWorker)

    Private Function StartWorker() As BlockingCollection(Of Action)
        Dim queue As New BlockingCollection(Of Action)()
        Dim worker As New Thread(
            Sub()
                SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                For Each job As Action In queue.GetConsumingEnumerable()
                    job()
                Next
            End Sub) With {.IsBackground = True}
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        Return queue
    End Function

    Friend Sub Run(ByVal action As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            Jobs.Value.Add(
                Sub()
                    Try
                        action()
                    Catch ex As Exception
                        failure = ExceptionDispatchInfo.Capture(ex)
                    Finally
                        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                            form.Dispose()
                        Next
                        Application.DoEvents()
                        done.Set()
                    End Try
                End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Pumps the message loop until the condition holds.</summary>
    Friend Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > deadline Then Throw New TimeoutException("condition not met")
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>Shows the main window and waits until its connection check and public IP are in.</summary>
    Friend Function ShowMainForm() As MainForm
        If File.Exists(LanguageFile) Then File.Delete(LanguageFile)
        Dim home As MainForm = My.Forms.MainForm
        home.Show()
        WaitFor(Function() home.PictureBox_IconGeneralInfo.Image IsNot Nothing AndAlso home.Label_PublicIp.Text <> "")
        Return home
    End Function

    Private Declare Function XOpenDisplay Lib "libX11" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XSetInputFocus Lib "libX11" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal revertTo As Integer, ByVal time As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11" (ByVal display As IntPtr) As Integer

    ''' <summary>
    ''' Gives the window the X input focus, which makes it the active form where no window manager
    ''' runs (Xvfb), as a user's click on it would.
    ''' </summary>
    Friend Sub FocusWindow(ByVal window As Form)
        Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
        XSetInputFocus(display, window.Handle, 2, IntPtr.Zero)
        XCloseDisplay(display)
        WaitFor(Function() Form.ActiveForm Is window, 5)
    End Sub

    ''' <summary>Names the state icons that are showing.</summary>
    Friend Function VisibleIcons(ByVal home As MainForm) As String
        Return String.Join(" ", {home.PictureBox_Green, home.PictureBox_Orange, home.PictureBox_Red, home.PictureBox_Checking, home.PictureBox_Offline}.Where(Function(icon) icon.Visible).Select(Function(icon) icon.Name))
    End Function

    ''' <summary>
    ''' Answers every message box that the action opens with the given result and returns their
    ''' messages, in order (Mono's message box keeps its message in msgbox_text).
    ''' </summary>
    Friend Function AnswerMessageBoxes(ByVal answer As DialogResult, ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)()
        Using watcher As New System.Windows.Forms.Timer() With {.Interval = 50}
            AddHandler watcher.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(form) form.GetType().Name = "MessageBoxForm").ToList()
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                        box.DialogResult = answer
                    Next
                End Sub
            watcher.Start()
            action()
        End Using
        Return texts
    End Function

End Module
