''' <summary>
''' Tests what the main window shows at start: the info panel and a plain caption with no notes,
''' then the saved notes after a restart, and the help dialog first when ShowBasics is set.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsTheEmptyPanel_ThenTheSavedNotes()
        UI.Run(Sub()
                   UI.Fresh()
                   Dim main = UI.StartMain()
                   Assert.True(main.InfoPanel.Visible)
                   Assert.Equal("OhMemo", main.Text)

                   UI.CreateNote(main, "One")
                   UI.CreateNote(main, "Two")
                   ' A restart after two notes hides the info panel, counts both in the caption
                   ' and lists both.
                   main = UI.StartMain()
                   Assert.False(main.InfoPanel.Visible)
                   Assert.Equal("OhMemo (2)", main.Text)
                   Assert.Equal(2, main.ListNotes.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub FirstStart_OpensTheHelpFirst()
        UI.Run(Sub()
                   ' ShowBasics 1 makes the start open the help, captioned OhMemo Help.
                   UI.Fresh(showBasics:=1)
                   UI.Answer(DialogResult.Cancel)
                   UI.StartMain()
                   Assert.Equal({"OhMemo Help"}, UI.Answered)
               End Sub)
    End Sub

End Class
