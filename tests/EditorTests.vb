''' <summary>
''' Tests of a note's rich-text editor: the styles menu, the reset button and the edit commands,
''' each run by clicking the main window's menu items. Each test opens a fresh note, Styles, holding
''' Title, a line break and Body, so positions 0 to 5 select Title and 6 to 10 select Body. The
''' style test checks each item's effect on the selection's font and back color. The save test
''' restarts the window to show that styles reach the disk with nothing typed afterwards.
''' </summary>
Public Class EditorTests

    ''' <summary>
    ''' Starts from no notes; AppendText fills the box without going through the keyboard.
    ''' </summary>
    Private Shared Function OpenNote() As OhMemo.Main
        UI.Fresh()
        Dim main = UI.StartMain()
        UI.CreateNote(main, "Styles")
        main.RichTextBox1.AppendText("Title" & vbLf & "Body")
        Return main
    End Function

    <Fact>
    Public Sub Styles_ApplyToTheSelection_AndTheMenuIsDisabledWithNothingSelected()
        UI.Run(Sub()
                   Dim main = OpenNote()
                   Dim box = main.RichTextBox1
                   ' With an empty selection at the end, the styles menu is disabled when the
                   ' drop-down opens; it is closed again before items are clicked directly.
                   box.Select(box.TextLength, 0)
                   main.ToolStripDropDownButton2.ShowDropDown()
                   Assert.False(main.TextStyles.Enabled)
                   main.TextStyles.Close()

                   box.Select(0, 5)
                   main.ToolStripDropDownButton2.ShowDropDown()
                   Assert.True(main.TextStyles.Enabled)
                   main.TextStyles.Close()
                   ' The headings set the size alone: 24, 20 and 16 points for headings 1, 2 and
                   ' 3.
                   main.Heading1ToolStripMenuItem.PerformClick()
                   Assert.Equal(24, box.SelectionFont.Size)
                   main.Heading2ToolStripMenuItem.PerformClick()
                   Assert.Equal(20, box.SelectionFont.Size)
                   main.Heading3ToolStripMenuItem.PerformClick()
                   Assert.Equal(16, box.SelectionFont.Size)
                   ' Bold, italic, underline and strikeout each replace the style rather than add
                   ' to it, as each assert expects one style only.
                   main.BoldToolStripMenuItem.PerformClick()
                   Assert.Equal(FontStyle.Bold, box.SelectionFont.Style)
                   main.ItalicToolStripMenuItem.PerformClick()
                   Assert.Equal(FontStyle.Italic, box.SelectionFont.Style)
                   main.UnderlineToolStripMenuItem.PerformClick()
                   Assert.Equal(FontStyle.Underline, box.SelectionFont.Style)
                   main.StrikeoutToolStripMenuItem.PerformClick()
                   Assert.Equal(FontStyle.Strikeout, box.SelectionFont.Style)
                   ' ToolStripMenuItem1 returns the selection to a regular 10-point font, and
                   ' ToolStripMenuItem3 gives it a yellow back color.
                   main.ToolStripMenuItem1.PerformClick()
                   Assert.Equal(10, box.SelectionFont.Size)
                   Assert.Equal(FontStyle.Regular, box.SelectionFont.Style)
                   main.ToolStripMenuItem3.PerformClick()
                   Assert.Equal(Color.Yellow.ToArgb(), box.SelectionBackColor.ToArgb())

                   ' Body was never styled and keeps the 10-point size.
                   box.Select(6, 4)
                   Assert.Equal(10, box.SelectionFont.Size)

                   ' A selection over two fonts.
                   box.Select(6, 2)
                   ' Making Bo italic leaves Body over two fonts, for which a RichTextBox's
                   ' SelectionFont can be Nothing; bold must still apply to the whole selection.
                   main.ItalicToolStripMenuItem.PerformClick()
                   box.Select(6, 4)
                   main.BoldToolStripMenuItem.PerformClick()
                   Assert.True(box.SelectionFont.Bold)
               End Sub)
    End Sub

    ''' <summary>
    ''' Starts the window anew and selects Styles, so the box is loaded from the saved note, then
    ''' selects Title for the asserts.
    ''' </summary>
    Private Shared Function Reopen() As OhMemo.Main
        Dim main = UI.StartMain()
        UI.SelectNote(main, "Styles")
        main.RichTextBox1.Select(0, 5)
        Return main
    End Function

    <Fact>
    Public Sub StyleAndReset_AreSavedAtOnce_WithNothingTypedAfterwards()
        UI.Run(Sub()
                   Dim main = OpenNote()
                   Dim box = main.RichTextBox1
                   ' Heading 1 and yellow are applied with nothing typed afterwards, so the reopen
                   ' shows whether the style change alone was saved.
                   box.Select(0, 5)
                   main.Heading1ToolStripMenuItem.PerformClick()
                   main.ToolStripMenuItem3.PerformClick()
                   main = Reopen()
                   box = main.RichTextBox1
                   Assert.Equal(24, box.SelectionFont.Size)

                   ' Reset gives a regular style, a white back color and black text, and the
                   ' 10-point size is still found after another reopen.
                   main.ResetToolStripButton.PerformClick()
                   Assert.Equal(FontStyle.Regular, box.SelectionFont.Style)
                   Assert.Equal(Color.White.ToArgb(), box.SelectionBackColor.ToArgb())
                   Assert.Equal(Color.Black.ToArgb(), box.SelectionColor.ToArgb())
                   Assert.Equal(10, Reopen().RichTextBox1.SelectionFont.Size)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditCommands_CutCopyPasteClearUndo()
        UI.Run(Sub()
                   Dim main = OpenNote()
                   Dim box = main.RichTextBox1
                   ' UI.Type sends each character as a WM_CHAR message, so the text arrives as
                   ' typed and can be undone.
                   box.Select(box.TextLength, 0)
                   UI.Type(box, "!!")
                   Assert.Equal("Title" & vbLf & "Body!!", box.Text)
                   ' ToolStripMenuItem5 undoes the two typed characters at once, and
                   ' ToolStripMenuItem6 redoes them.
                   main.ToolStripMenuItem5.PerformClick()
                   Assert.Equal("Title" & vbLf & "Body", box.Text)
                   main.ToolStripMenuItem6.PerformClick()
                   Assert.Equal("Title" & vbLf & "Body!!", box.Text)
                   ' Cut with ToolStripMenuItem7 removes Title and its line break, six characters,
                   ' and paste with ToolStripMenuItem9 puts them at the end.
                   box.Select(0, 6)
                   main.ToolStripMenuItem7.PerformClick()
                   Assert.Equal("Body!!", box.Text)
                   box.Select(box.TextLength, 0)
                   main.ToolStripMenuItem9.PerformClick()
                   Assert.Equal("Body!!Title" & vbLf, box.Text)
                   ' Copying Body with ToolStripMenuItem8 leaves the plain text Body on the
                   ' clipboard; after those four characters are made bold, paste with
                   ' ToolStripMenuItem10 adds Body at the end, and the first four stay bold.
                   box.Select(0, 4)
                   main.ToolStripMenuItem8.PerformClick()
                   Assert.Equal("Body", Clipboard.GetText())
                   main.BoldToolStripMenuItem.PerformClick()
                   main.ToolStripMenuItem10.PerformClick()
                   Assert.Equal("Body!!Title" & vbLf & "Body", box.Text)
                   box.Select(0, 4)
                   Assert.True(box.SelectionFont.Bold)
                   ' ToolStripMenuItem12 clears all the text, not only the selection.
                   main.ToolStripMenuItem12.PerformClick()
                   Assert.Equal("", box.Text)
               End Sub)
    End Sub

End Class
