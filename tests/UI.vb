' Test helpers: one UI thread for every test, as the program has one; starting the main window
' as the program does; answering the dialogs and message boxes that it opens.

Public Module UI

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly UiThread As Thread = StartUiThread()
    Private WithEvents DialogTimer As Windows.Forms.Timer
    Private AnswerWith As DialogResult
    Private AnswerAction As Action(Of Form)

    ''' <summary>Captions of the modal dialogs answered since the last StartMain or Answer.</summary>
    Public ReadOnly Answered As New List(Of String)

    Public ReadOnly DataDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "OhMemo", "Data")

    Private Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                For Each item In Work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>Runs body on the UI thread and waits for it; what it throws fails the test.</summary>
    Public Sub Run(ByVal body As Action)
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>No notes, and the settings at their defaults but for the Help and the update check at start.</summary>
    Public Sub Fresh(Optional ByVal showBasics As Integer = 0, Optional ByVal checkUpdates As Integer = 0)
        If Directory.Exists(DataDir) Then Directory.Delete(DataDir, True)
        OhMemo.My.Settings.Reset()
        OhMemo.My.Settings.ShowBasics = showBasics
        OhMemo.My.Settings.CheckUpdates = checkUpdates
        OhMemo.My.Settings.Save()
    End Sub

    ''' <summary>Closes the program's windows and starts the main window again, as a new start does.</summary>
    Public Function StartMain() As OhMemo.Main
        Answered.Clear()
        With OhMemo.My.MyProject.Forms
            .Main = Nothing
            .Basics = Nothing
            .About = Nothing
            .NoteExists = Nothing
            .DeleteAttachedFile = Nothing
        End With
        OhMemo.My.Settings.Reload()
        Dim main = OhMemo.My.MyProject.Forms.Main
        ' Mono's finalizer of a ToolStripTextBox lays out its disposed strip, and throws at exit.
        GC.SuppressFinalize(main.tNoteTitle)
        main.Show()
        Pump()
        Return main
    End Function

    ''' <summary>From now on, each modal dialog that opens is answered with result, after act if given.</summary>
    Public Sub Answer(ByVal result As DialogResult, Optional ByVal act As Action(Of Form) = Nothing)
        Answered.Clear()
        AnswerWith = result
        AnswerAction = act
        If DialogTimer Is Nothing Then
            DialogTimer = New Windows.Forms.Timer With {.Interval = 100}
            DialogTimer.Start()
        End If
    End Sub

    Private Sub DialogTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles DialogTimer.Tick
        For Each form As Form In Application.OpenForms
            If form.Modal Then
                Answered.Add(form.Text)
                If AnswerAction IsNot Nothing Then AnswerAction(form)
                If Not form.IsDisposed Then form.DialogResult = AnswerWith
                Exit For
            End If
        Next
    End Sub

    Public Sub Pump()
        For i = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>Pumps until done holds, for at most five seconds: the window manager answers in its own time.</summary>
    Public Sub PumpUntil(ByVal done As Func(Of Boolean))
        Dim limit = Date.Now.AddSeconds(5)
        Do Until done() OrElse Date.Now > limit
            Thread.Sleep(50)
            Pump()
        Loop
    End Sub

    ''' <summary>Raises an event the way its control does, through its protected On... method.</summary>
    Public Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal args As EventArgs)
        Dim t = target.GetType()
        Dim m As MethodInfo = Nothing
        Do While m Is Nothing
            m = t.GetMethod(onMethod, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing)
            t = t.BaseType
        Loop
        m.Invoke(target, {args})
        Pump()
    End Sub

    ''' <summary>Types text into control, a WM_CHAR message a character, as the keyboard does.</summary>
    Public Sub Type(ByVal control As Control, ByVal text As String)
        Dim wndProc = GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each c In text
            wndProc.Invoke(control, {Message.Create(control.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
        Pump()
    End Sub

    ''' <summary>Types a title in "Type a note" and presses Enter.</summary>
    Public Sub CreateNote(ByVal main As OhMemo.Main, ByVal title As String)
        main.tNoteTitle.Text = title
        Raise(main.tNoteTitle.TextBox, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    Public Sub SelectNote(ByVal main As OhMemo.Main, ByVal title As String)
        main.ListNotes.FindItemWithText(title).Selected = True
        Pump()
    End Sub

End Module
