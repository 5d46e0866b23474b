''' <summary>
''' Tests of attaching files to notes, driven through the main window on the shared UI thread. Each
''' test starts with no notes, creates one, and attaches files made in its own temp folder by
''' presetting the file dialog's FileName and pressing its Open button. The tests then check the
''' menu ContextMenuStrip7, read as the list of the selected note's attachments, and the note's .att
''' file on disk. They also cover opening a listed file, a file that is gone, and removal.
''' </summary>
Public Class AttachedFilesTests

    ' A folder of their own: Mono's file dialog hangs when Open is clicked while it still makes
    ' thumbnails of a large folder.
    Private Shared ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    ''' <summary>
    ''' Every attachment file goes in the private folder, holding the text attached unless a test
    ''' rewrites it.
    ''' </summary>
    Private Shared Function NewFile(ByVal name As String) As String
        Dim file = Path.Combine(Folder, name)
        System.IO.File.WriteAllText(file, "attached")
        Return file
    End Function

    ''' <summary>
    ''' The answer is set before the toolbar click because the click opens the modal file dialog;
    ''' the timer then presses Open, which accepts the preset FileName, and closes the dialog with
    ''' OK.
    ''' </summary>
    Private Shared Sub Attach(ByVal main As OhMemo.Main, ByVal file As String)
        main.AFile.FileName = file
        UI.Answer(DialogResult.OK, Sub(dialog) dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick())
        main.AttachNewFileToolStripButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Raises ItemClicked for the first entry, as a user click on the first listed file would.
    ''' </summary>
    Private Shared Sub ClickListed(ByVal main As OhMemo.Main)
        UI.Raise(main.ContextMenuStrip7, "OnItemClicked", New ToolStripItemClickedEventArgs(main.ContextMenuStrip7.Items(0)))
    End Sub

    ''' <summary>
    ''' The menu's item texts are the full paths of the attached files.
    ''' </summary>
    Private Shared Function Listed(ByVal main As OhMemo.Main) As String()
        Return (From item As ToolStripItem In main.ContextMenuStrip7.Items Select item.Text).ToArray()
    End Function

    <Fact>
    Public Sub AttachFile_IsListedForItsNoteOnly_AndOpensFromTheList()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   UI.CreateNote(main, "Trip")
                   ' The marker proves the attachment was opened, since the script touches it when
                   ' run; one left by an earlier run is deleted first.
                   Dim marker = Path.Combine(Folder, "opened")
                   If File.Exists(marker) Then File.Delete(marker)
                   Dim script = NewFile("open-me.sh")
                   File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & marker & "'" & vbLf)
                   ' chmod makes the script executable so that opening it runs it, which needs a
                   ' Unix-like system with sh.
                   Process.Start("chmod", "+x " & script).WaitForExit()
                   Attach(main, script)
                   Assert.Equal({script}, Listed(main))
                   ' The attachment list is saved at once, into the note's folder as Trip.att.
                   Assert.True(File.Exists(Path.Combine(UI.DataDir, "Trip", "Trip.att")))

                   ClickListed(main)
                   ' The script runs in another process, so the test pumps until the marker
                   ' appears, for at most five seconds.
                   UI.PumpUntil(Function() File.Exists(marker))
                   Assert.True(File.Exists(marker))

                   ' The new note Work is selected, and both its menu and the AttachedFiles
                   ' control start empty; selecting Trip again loads its list back.
                   UI.CreateNote(main, "Work")
                   Assert.Empty(Listed(main))
                   Assert.Equal(0, main.AttachedFiles.Items.Count)
                   UI.SelectNote(main, "Trip")
                   Assert.Equal({script}, Listed(main))

                   ' A note whose files are gone starts with none either.
                   Dim work = Path.Combine(UI.DataDir, "Work", "Work")
                   ' With both the .memo and .att of Work gone, selecting Work still shows no
                   ' attachments and writes a fresh .att file.
                   File.Delete(work & ".memo")
                   File.Delete(work & ".att")
                   UI.SelectNote(main, "Work")
                   Assert.Empty(Listed(main))
                   Assert.True(File.Exists(work & ".att"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AttachedFileGone_ShowsTheErrorMessage()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   UI.CreateNote(main, "Trip")
                   Dim file = NewFile("gone.txt")
                   Attach(main, file)
                   ' The file is deleted after it is attached, so the listed path is stale when
                   ' clicked, and the program shows a message box captioned Error.
                   System.IO.File.Delete(file)
                   UI.Answer(DialogResult.OK)
                   ClickListed(main)
                   Assert.Equal({"Error"}, UI.Answered)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAttachedFile_RemovesTheDoubleClickedFile_OrSaysThereAreNone()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   UI.CreateNote(main, "Trip")
                   ' With nothing attached, the remove button shows a box captioned Attached Files
                   ' instead of the removal dialog.
                   UI.Answer(DialogResult.OK)
                   main.ToolStripButton9.PerformClick()
                   Assert.Equal({"Attached Files"}, UI.Answered)

                   Dim first = NewFile("first.txt")
                   Dim second = NewFile("second.txt")
                   Attach(main, first)
                   Attach(main, second)
                   ' The answer selects the first entry and double-clicks it, which removes
                   ' first.txt; the dialog is then closed with Cancel, so the removal comes from
                   ' the double-click.
                   UI.Answer(DialogResult.Cancel,
                             Sub(form)
                                 Dim dialog = DirectCast(form, OhMemo.DeleteAttachedFile)
                                 dialog.ListFiles.Items(0).Selected = True
                                 UI.Raise(dialog.ListFiles, "OnDoubleClick", EventArgs.Empty)
                             End Sub)
                   main.ToolStripButton9.PerformClick()
                   Assert.Equal({"Remove Attached File"}, UI.Answered)
                   Assert.Equal({second}, Listed(main))

                   ' A new start reloads the note from disk, which shows that the removal was
                   ' saved.
                   main = UI.StartMain()
                   UI.SelectNote(main, "Trip")
                   Assert.Equal({second}, Listed(main))
               End Sub)
    End Sub

End Class
