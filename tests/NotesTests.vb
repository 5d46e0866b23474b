''' <summary>
''' Tests of creating, editing, grouping, deleting and viewing notes, each started from no notes on
''' the shared UI thread. A note is created by typing a title and pressing Enter. Each test checks
''' the main window's list and the files under the data folder: one folder per note holding
''' &lt;title&gt;.memo, and CommonList.mem for the list. Several tests call UI.StartMain again
''' partway through, which shows that a change was saved and not only displayed.
''' </summary>
Public Class NotesTests

    ''' <summary>
    ''' A note's text lives in a folder named after its title, as &lt;title&gt;.memo.
    ''' </summary>
    Private Shared Function MemoOf(ByVal title As String) As String
        Return Path.Combine(UI.DataDir, title, title & ".memo")
    End Function

    <Fact>
    Public Sub CreateNote_IsListedUnderNormal_Selected_AndSaved()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   ' TextFocusLose followed by a click on the title box must leave the box empty,
                   ' so nothing the lost focus put there is taken as a title.
                   main.TextFocusLose()
                   UI.Raise(main.tNoteTitle.TextBox, "OnClick", EventArgs.Empty)
                   Assert.Equal("", main.tNoteTitle.Text)
                   UI.CreateNote(main, "Shopping")
                   ' A new note goes in the first group, is selected, and has a second column that
                   ' begins with on.
                   Dim item = main.ListNotes.Items(0)
                   Assert.Equal("Shopping", item.Text)
                   Assert.StartsWith("on ", item.SubItems(1).Text)
                   Assert.Same(main.ListNotes.Groups(0), item.Group)
                   Assert.True(item.Selected)
                   ' The window is 661 wide with a note open; the delete-all test shows it
                   ' narrowing to 250 when none are left.
                   Assert.Equal(661, main.Width)
                   Assert.True(File.Exists(MemoOf("Shopping")))
                   Assert.True(File.Exists(Path.Combine(UI.DataDir, "CommonList.mem")))
                   ' The caption counts the notes in parentheses; with no notes it is plain
                   ' OhMemo.
                   Assert.Equal("OhMemo (1)", main.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub CreateNote_WithAnEmptyOrAnExistingTitle_CreatesNone()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   ' An empty title creates no note.
                   UI.CreateNote(main, "")
                   Assert.Equal(0, main.ListNotes.Items.Count)

                   UI.CreateNote(main, "Shopping")
                   ' The second Shopping opens the Note Exists dialog, which is answered with OK,
                   ' and the list keeps one item.
                   UI.Answer(DialogResult.OK)
                   UI.CreateNote(main, "Shopping")
                   Assert.Equal({"Note Exists"}, UI.Answered)
                   Assert.Equal(1, main.ListNotes.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditNote_SavesTheTextWithItsFormatting()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   UI.CreateNote(main, "Shopping")
                   UI.CreateNote(main, "Work")
                   ' Shopping is selected again after Work is created; the text inserted after
                   ' Milk, with no explicit save, is already on disk as RTF.
                   UI.SelectNote(main, "Shopping")
                   main.RichTextBox1.AppendText("Milk")
                   main.RichTextBox1.Select(0, 4)
                   main.BoldToolStripMenuItem.PerformClick()
                   main.RichTextBox1.Select(4, 0)
                   main.RichTextBox1.SelectedText = " and bread"
                   Assert.StartsWith("{\rtf", File.ReadAllText(MemoOf("Shopping")))

                   ' Work shows empty, and going back to Shopping reloads the RTF with Milk still
                   ' bold.
                   UI.SelectNote(main, "Work")
                   Assert.Equal("", main.RichTextBox1.Text)
                   UI.SelectNote(main, "Shopping")
                   ' Mono's RichTextBox reads RTF with a line break at its end.
                   Assert.Equal("Milk and bread", main.RichTextBox1.Text.TrimEnd())
                   main.RichTextBox1.Select(0, 4)
                   Assert.True(main.RichTextBox1.SelectionFont.Bold)
               End Sub)
    End Sub

    <Fact>
    Public Sub Restart_ShowsTheSameNotes_InTheirGroups_WithTheirTexts()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   UI.CreateNote(main, "Shopping")
                   main.RichTextBox1.AppendText("Milk")
                   UI.CreateNote(main, "Work")
                   ' The priority item acts on Work, the note just created and selected.
                   main.SetPriorityImportantToolStripMenuItem.PerformClick()

                   ' After the restart, group 0 holds the normal note and group 1 the important
                   ' one, and Shopping's text is read back from its memo.
                   main = UI.StartMain()
                   Assert.Equal("OhMemo (2)", main.Text)
                   Assert.Equal("Shopping", main.ListNotes.Groups(0).Items(0).Text)
                   Assert.Equal("Work", main.ListNotes.Groups(1).Items(0).Text)
                   UI.SelectNote(main, "Shopping")
                   Assert.Equal("Milk", main.RichTextBox1.Text.TrimEnd())
               End Sub)
    End Sub

    <Fact>
    Public Sub Restart_WithADamagedList_SaysSo_AndKeepsItAside()
        UI.Run(Sub()
                   UI.Fresh()
                   ' The list file holds text that is not a valid list before the first start.
                   Dim list = Path.Combine(UI.DataDir, "CommonList.mem")
                   Directory.CreateDirectory(UI.DataDir)
                   File.WriteAllText(list, "damaged")
                   ' The load error shows a box captioned Error; once a note is created, the
                   ' damaged content is found in CommonList.mem.bak.
                   UI.Answer(DialogResult.OK)
                   Dim main = UI.StartMain()
                   Assert.Equal({"Error"}, UI.Answered)
                   UI.CreateNote(main, "Shopping")
                   Assert.Equal("damaged", File.ReadAllText(list & ".bak"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Priority_MovesTheNoteBetweenTheGroups_AndIsKept()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   UI.CreateNote(main, "Work")
                   ' Important moves the note to group 1 with image key 1; normal returns it to
                   ' group 0 with key 0, and each change survives a restart.
                   main.SetPriorityImportantToolStripMenuItem.PerformClick()
                   Assert.Same(main.ListNotes.Groups(1), main.ListNotes.Items(0).Group)
                   Assert.Equal("1", main.ListNotes.Items(0).ImageKey)

                   main = UI.StartMain()
                   Assert.Same(main.ListNotes.Groups(1), main.ListNotes.Items(0).Group)
                   UI.SelectNote(main, "Work")
                   main.SetPriorityNormalToolStripMenuItem.PerformClick()
                   main = UI.StartMain()
                   Assert.Same(main.ListNotes.Groups(0), main.ListNotes.Items(0).Group)
                   Assert.Equal("0", main.ListNotes.Items(0).ImageKey)
               End Sub)
    End Sub

    <Fact>
    Public Sub Delete_RemovesTheNoteAndItsFolder_OnlyOnYes()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   UI.CreateNote(main, "Shopping")
                   UI.CreateNote(main, "Work")
                   ' Answered No, the Delete Note question keeps both notes; answered Yes, it
                   ' deletes the selected note, Work, with its folder, and a restart lists one
                   ' note.
                   UI.Answer(DialogResult.No)
                   main.NDelete.PerformClick()
                   Assert.Equal({"Delete Note"}, UI.Answered)
                   Assert.Equal(2, main.ListNotes.Items.Count)

                   UI.Answer(DialogResult.Yes)
                   main.NDelete.PerformClick()
                   Assert.Equal("Shopping", main.ListNotes.Items(0).Text)
                   Assert.Equal(1, main.ListNotes.Items.Count)
                   Assert.False(Directory.Exists(Path.Combine(UI.DataDir, "Work")))
                   Assert.Equal(1, UI.StartMain().ListNotes.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAll_RemovesEveryNote_AndNarrowsTheWindow()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   ' Before the data folder exists, as at a first start.
                   UI.Answer(DialogResult.Yes)
                   ' The question is still asked and answered Yes, and the click must not fail
                   ' with no data folder.
                   main.ToolStripMenuItem2.PerformClick()
                   Assert.True(main.InfoPanel.Visible)
                   UI.CreateNote(main, "Shopping")
                   UI.CreateNote(main, "Work")
                   main.ToolStripMenuItem2.PerformClick()
                   ' Both clicks asked the question, because the timer answers every modal dialog
                   ' with Yes and Answered gathers captions until the next Answer or StartMain.
                   Assert.Equal({"Delete All Notes", "Delete All Notes"}, UI.Answered)
                   Assert.Equal(0, main.ListNotes.Items.Count)
                   Assert.True(main.InfoPanel.Visible)
                   ' With no notes left, the window narrows to 250 and the notes' folders are gone
                   ' from disk.
                   Assert.Equal(250, main.Width)
                   Assert.False(Directory.Exists(Path.Combine(UI.DataDir, "Shopping")))
                   Assert.Equal(0, UI.StartMain().ListNotes.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub View_CompactAndNoGroups_AreKeptForTheNextStart()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   ' The list starts in tile view with groups; compact switches to details view,
                   ' the groups button toggles ShowGroups, and each setting is kept across
                   ' restarts.
                   Assert.Equal(View.Tile, main.ListNotes.View)
                   main.ViewCompact.PerformClick()
                   main.cShowGroups.PerformClick()
                   Assert.Equal(View.Details, main.ListNotes.View)
                   Assert.False(main.ListNotes.ShowGroups)

                   main = UI.StartMain()
                   Assert.Equal(View.Details, main.ListNotes.View)
                   Assert.False(main.ListNotes.ShowGroups)
                   main.ViewLarge.PerformClick()
                   main.cShowGroups.PerformClick()
                   main = UI.StartMain()
                   Assert.Equal(View.Tile, main.ListNotes.View)
                   Assert.True(main.ListNotes.ShowGroups)
               End Sub)
    End Sub

End Class
