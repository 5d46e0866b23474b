''' <summary>
''' Tests of the update check, the help dialog, the About dialog and the tray icon. Update checks go
''' to the local update server run from this class. ServeVersion writes the update list with a given
''' version number into the served folder and, on its first call, starts the server on a free port
''' and makes it the default web proxy. StopServer stops the server so that the next check fails. A
''' list offering the program's own version gives No updates found, and a higher number gives A new
''' version is out!
''' </summary>
Public Class UpdatesAndHelpTests

    ' The update server stand-in on 127.0.0.1, reached as the HTTP proxy, as start.sh does.
    Private Shared ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' Set by UpdateServer.Start through its ByRef argument; Nothing means no server runs, so
    ''' ServeVersion starts one.
    ''' </summary>
    Private Shared Server As TcpListener

    ''' <summary>
    ''' The list is rewritten on every call and the server reads it afresh for each request, so
    ''' changing the version needs no server restart.
    ''' </summary>
    Private Shared Sub ServeVersion(ByVal verNumber As String)
        File.WriteAllText(Path.Combine(Folder, "ohmemo-updates.xml"),
            "<version><ver><changes>Fixes</changes><vernumber>" & verNumber & "</vernumber><outdate>2026-12-01</outdate></ver></version>")
        If Server Is Nothing Then
            ' Port 0 lets the system choose a free port, which is read back from LocalEndpoint for
            ' the proxy address.
            UpdateServer.UpdateServer.Start(0, Folder, Server)
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & CType(Server.LocalEndpoint, IPEndPoint).Port)
        End If
    End Sub

    Private Shared Sub StopServer()
        Server.Stop()
        Server = Nothing
    End Sub

    ''' <summary>
    ''' The version that About sets in its constructor, read without showing the dialog.
    ''' </summary>
    Private Shared ReadOnly Property Version As String
        Get
            Return OhMemo.My.MyProject.Forms.About.Ver.Text
        End Get
    End Property

    <Fact>
    Public Sub CheckForUpdates_ShowsNoUpdateOrNewVersion_OrTheErrorWhenUnreachable()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   ' Serving the program's own version gives the no-update text; ToolStripButton1
                   ' hides the panel again.
                   ServeVersion(Version)
                   main.ToolStripMenuItem19.PerformClick()
                   Assert.True(main.UpdatePanel.Visible)
                   Assert.Equal("No updates found.", main.ToolStripLabel1.Text)
                   main.ToolStripButton1.PerformClick()
                   Assert.False(main.UpdatePanel.Visible)

                   ServeVersion("9.9.9.9")
                   main.ToolStripMenuItem19.PerformClick()
                   Assert.True(main.UpdatePanel.Visible)
                   Assert.Equal("A new version is out!", main.ToolStripLabel1.Text)

                   ' With the server stopped, the manual check shows a message box captioned
                   ' Error.
                   StopServer()
                   UI.Answer(DialogResult.OK)
                   main.ToolStripMenuItem19.PerformClick()
                   Assert.Equal({"Error"}, UI.Answered)
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckAtStart_ShowsOnlyANewVersion_AndTheOptionIsKept()
        UI.Run(Sub()
                   ' CheckUpdates 1 runs the check at start, and a check that finds no update
                   ' leaves the panel hidden.
                   UI.Fresh(checkUpdates:=1)
                   ServeVersion(Version)
                   Dim main = UI.StartMain()
                   Assert.True(main.OptionUpdates.Checked)
                   Assert.False(main.UpdatePanel.Visible)

                   ServeVersion("9.9.9.9")
                   main = UI.StartMain()
                   Assert.True(main.UpdatePanel.Visible)
                   Assert.Equal("A new version is out!", main.ToolStripLabel1.Text)

                   ' The unchecked option is kept; the next start makes no check, so the stopped
                   ' server brings no error box and Answered stays empty.
                   main.OptionUpdates.PerformClick()
                   StopServer()
                   main = UI.StartMain()
                   Assert.False(main.OptionUpdates.Checked)
                   Assert.False(main.UpdatePanel.Visible)
                   Assert.Empty(UI.Answered)
               End Sub)
    End Sub

    <Fact>
    Public Sub Help_ShowsAPictureForEachTopic_AndDontShowAgainDecidesTheStart()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   ' The answer walks all six topics, each showing a picture different from the
                   ' one before, then unchecks the box; the next start then opens the help again.
                   UI.Answer(DialogResult.Cancel,
                             Sub(form)
                                 Dim help = DirectCast(form, OhMemo.Basics)
                                 Assert.Equal(6, help.HelpItems.Items.Count)
                                 For Each topic As ListViewItem In help.HelpItems.Items
                                     Dim before = help.HelpImage.Image
                                     topic.Selected = True
                                     Assert.NotNull(help.HelpImage.Image)
                                     If topic.Index > 0 Then Assert.NotSame(before, help.HelpImage.Image)
                                 Next
                                 help.CheckBox1.Checked = False
                             End Sub)
                   main.ToolStripMenuItem16.PerformClick()
                   Assert.Equal({"OhMemo Help"}, UI.Answered)

                   main = UI.StartMain()
                   Assert.Equal({"OhMemo Help"}, UI.Answered)

                   UI.Answer(DialogResult.Cancel, Sub(form) DirectCast(form, OhMemo.Basics).CheckBox1.Checked = True)
                   ' The info panel's link also opens the help, and checking the box there stops
                   ' the help at the next start.
                   UI.Raise(main.LinkLabel1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.LinkLabel1.Links(0)))
                   Assert.Equal({"OhMemo Help"}, UI.Answered)
                   UI.StartMain()
                   Assert.Empty(UI.Answered)
               End Sub)
    End Sub

    <Fact>
    Public Sub About_ShowsTheProgramsVersion()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   UI.Answer(DialogResult.OK)
                   main.ToolStripMenuItem20.PerformClick()
                   Assert.Equal({"About OhMemo"}, UI.Answered)
                   ' The About label holds the assembly's version.
                   Assert.Equal(GetType(OhMemo.Main).Assembly.GetName().Version.ToString(), Version)
               End Sub)
    End Sub

    <Fact>
    Public Sub Tray_TheIconOrItsOpenBringsTheWindowBack()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   ' Minimizing hides the window and shows the icon (Main_Resize); test.sh runs a window manager to minimize.
                   Dim minimize = Sub()
                                      main.WindowState = FormWindowState.Minimized
                                      UI.PumpUntil(Function() Not main.Visible)
                                      Assert.True(main.NotifyIcon1.Visible)
                                  End Sub
                   Dim assertRestored = Sub()
                                            UI.PumpUntil(Function() main.WindowState <> FormWindowState.Minimized)
                                            Assert.True(main.Visible)
                                            Assert.Equal(FormWindowState.Normal, main.WindowState)
                                            Assert.False(main.NotifyIcon1.Visible)
                                        End Sub
                   minimize()
                   ' A left mouse-down on the tray icon restores the window to Normal, shown, with
                   ' the icon hidden; the tray menu's open item does the same.
                   UI.Raise(main.NotifyIcon1, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                   assertRestored()

                   minimize()
                   main.OpenOhMemoToolStripMenuItem.PerformClick()
                   assertRestored()
               End Sub)
    End Sub

End Class
