Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

''' <summary>
''' Keeps a list of notes in a ListView, stores each note as a rich-text file in its own folder
''' under the user's Documents, and saves the list itself and each note's attachments as
''' binary-serialized ArrayLists of ListViewItem. A note's title is the item text and also the
''' folder and file name, as in MyDocuments\OhMemo\Data\Title\Title.memo and Title.att, so renaming
''' or matching anything by title ties the list, the folders and the files together. Pressing Enter
''' in the title box creates the folder and a starting .memo from TempRTF, adds and selects the item
''' and calls Save. Selecting an item widens the form and loads its text and attachment list, and
''' RichTextBox1_TextChanged writes the note back on each change. Startup runs LoadNotes and then
''' CountNotes, applies the saved view and group settings, and may check an XML feed for a newer
''' version; minimizing hides the form behind NotifyIcon1 until it is clicked.
''' </summary>
Public Class Main

#Region " Themes "


    ''' <summary>
    ''' Win32 SetWindowTheme from uxtheme; Main_Load passes "explorer" with a Nothing id list to
    ''' give ListNotes and Basics.HelpItems the Explorer list style.
    ''' </summary>
    <DllImport("uxtheme", CharSet:=CharSet.Unicode)> _
    Public Shared Function SetWindowTheme(ByVal hWnd As IntPtr, _
    ByVal textSubAppName As String, _
    ByVal textSubIdList As String) As Integer
    End Function

#End Region

#Region " Variables "

    ''' <summary>
    ''' Holds the title just typed, because tNoteTitle is cleared before the new item is looked up
    ''' again by this text.
    ''' </summary>
    Dim LastItem As String
    ''' <summary>
    ''' One formatter is shared by every read and write of CommonList.mem and the per-note .att
    ''' files, which all hold an ArrayList of ListViewItem.
    ''' </summary>
    Dim BinFormatter As New BinaryFormatter

    ''' <summary>
    ''' The vernumber of the last ver node read by CheckUpdates, compared as a string with
    ''' About.Ver.Text.
    ''' </summary>
    Dim LastVersion As String
    ''' <summary>
    ''' Set by the caller just before CheckUpdates: "ProgramLoad" keeps a check that finds no update
    ''' silent, while "Manual" shows the result.
    ''' </summary>
    Dim UpdateSender As String

#End Region

#Region " COMMON "

    ''' <summary>
    ''' Replaces every item in ListNotes with the items read from CommonList.mem; when the file is
    ''' absent nothing is cleared, so the current items stay. Under On Error Resume Next a failing
    ''' step is passed over and the next line runs.
    ''' </summary>
    Public Sub LoadNotes()
        On Error Resume Next

        If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\CommonList.mem") = True Then

            On Error Resume Next
            ListNotes.Items.Clear()
            ' The stream stays open while the items are read and regrouped, and is closed after
            ' they are added.
            Dim s As FileStream = New FileStream(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\CommonList.mem", FileMode.Open)
            ' Save wrote the list as an ArrayList; ToArray(GetType(ListViewItem)) turns it back
            ' into a typed array for AddRange.
            Dim items As ListViewItem() = BinFormatter.Deserialize(s).ToArray(GetType(ListViewItem))
            ' Each item comes back with its own copy of its group: point it at ListNotes' group of that name.
            For Each item As ListViewItem In items
                item.Group = ListNotes.Groups(item.Group.Name)
            Next
            ' The list was cleared first, so calling LoadNotes again, as NDelete_Click does,
            ' rebuilds the list rather than duplicating it.
            ListNotes.Items.AddRange(items)

            s.Close()
            ' A list that can't be read is kept aside, so that the next save does not lose its notes.
            If items Is Nothing Then
                ' The True argument lets a later copy overwrite an earlier CommonList.mem.bak.
                System.IO.File.Copy(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\CommonList.mem", My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\CommonList.mem.bak", True)
                MsgBox("The list of notes could not be read. It is kept as CommonList.mem.bak.", MsgBoxStyle.Exclamation, "Error")
            End If

        Else

        End If

    End Sub

    ''' <summary>
    ''' Switches between the empty-state panel and the list and puts the count in the title bar,
    ''' e.g. three notes give "OhMemo (3)" and zero gives plain "OhMemo"; every add, delete and
    ''' reload calls it afterwards.
    ''' </summary>
    Public Sub CountNotes()

        On Error Resume Next

        If ListNotes.Items.Count = 0 Then
            InfoPanel.Visible = True
            ListNotes.Visible = False
            Me.Text = "OhMemo"
        Else
            InfoPanel.Visible = False
            ListNotes.Visible = True
            Me.Text = "OhMemo (" & ListNotes.Items.Count & ")"
        End If

    End Sub

    ''' <summary>
    ''' Writes all ListNotes items to CommonList.mem, replacing the whole file through
    ''' FileMode.Create. The Data folder is created first when missing, since a FileStream cannot
    ''' create its directory; both branches then write the same data.
    ''' </summary>
    Public Sub Save()

        On Error Resume Next

        If System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data") Then

            Dim s As FileStream = New FileStream(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\CommonList.mem", FileMode.Create)
            ' New ArrayList copies the item collection into the serializable shape that LoadNotes
            ' reads back.
            BinFormatter.Serialize(s, New ArrayList(ListNotes.Items))
            s.Close()

        Else

            System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data")
            Dim s As FileStream = New FileStream(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\CommonList.mem", FileMode.Create)
            BinFormatter.Serialize(s, New ArrayList(ListNotes.Items))
            s.Close()

        End If

    End Sub

#End Region

#Region " Main Events "

    ''' <summary>
    ''' Hides the tray icon on close so it does not stay in the notification area after exit; Exit
    ''' in the tray menu reaches here through Me.Close.
    ''' </summary>
    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        NotifyIcon1.Visible = False

    End Sub

    ''' <summary>
    ''' Loads the update XML from the web and reads vernumber from each version/ver node, showing
    ''' UpdatePanel when it differs from About.Ver.Text. Showing the panel shrinks ListNotes and
    ''' RichTextBox1 to make room; ToolStripLabel1_Click and ToolStripButton1_Click put the sizes
    ''' back. Any exception, such as no network or a malformed file, ends in a single message box.
    ''' </summary>
    Public Sub CheckUpdates()

        Try

            'Load xml file that is had on site
            Dim UpdateXml As New System.Xml.XmlDocument
            UpdateXml.XmlResolver = Nothing
            UpdateXml.Load("http://updates.example/ohmemo/ohmemo-updates.xml")
            ' The loop runs once per ver node, so with several nodes the panel text left by the
            ' last node is what the user sees.
            Dim Updates As System.Xml.XmlNodeList = UpdateXml.SelectNodes("version/ver")

            For Each Item As System.Xml.XmlNode In Updates
                ' A ver node without a changes, outdate or vernumber child makes SelectSingleNode
                ' return Nothing, and reading InnerText then throws, so the whole check reports an
                ' error.
                Dim dChanges = Item.SelectSingleNode("changes").InnerText
                Dim dOutDate = Item.SelectSingleNode("outdate").InnerText

                LastVersion = Item.SelectSingleNode("vernumber").InnerText

                ' Exact text comparison: a feed value of "1.2.0" against a shown version of "1.2"
                ' counts as a new version.
                If LastVersion = About.Ver.Text Then
                    'No update avaible'

                    If UpdateSender = "ProgramLoad" Then

                    Else
                        Me.Cursor = Cursors.Default
                        ' The panel takes 29 pixels from the list (321 down to 292) and 20 from
                        ' the editor (290 down to 270).
                        ListNotes.Size = New Size(226, 292)
                        RichTextBox1.Size = New Size(RichTextBox1.Width, 270)
                        ToolStripLabel1.Text = "No updates found."
                        UpdatePanel.Show()

                    End If

                Else
                    Me.Cursor = Cursors.Default
                    ListNotes.Size = New Size(226, 292)
                    RichTextBox1.Size = New Size(RichTextBox1.Width, 270)

                    UpdatePanel.Show()

                    ToolStripLabel1.Text = "A new version is out!"

                End If

            Next

        Catch ex As Exception

            MsgBox("And error occured while checking updates.", MsgBoxStyle.Exclamation, "Error")

        End Try

    End Sub

    ''' <summary>
    ''' Widths follow the form's width; at a width of 661 the title box becomes 596, the editor 401
    ''' and ToolStrip2 410. The NotifyIcon1.Visible test keeps a second resize while minimized from
    ''' repeating the move to the tray.
    ''' </summary>
    Private Sub Main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        On Error Resume Next

        PictureBox1.Width = Me.Width
        tNoteTitle.Width = Me.Width - 65
        RichTextBox1.Width = Me.Width - 260
        ToolStrip2.Width = Me.Width - 251

        If Me.WindowState = FormWindowState.Minimized And Not NotifyIcon1.Visible Then
            NotifyIcon1.Visible = True
            Me.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Notes are loaded and counted before the view settings are applied, so the chosen view and
    ''' grouping act on the loaded items. A ViewStyle other than "Large" or "Compact", or a
    ''' ShowGroups other than "Yes" or "No", leaves the designer's settings in place.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetWindowTheme(ListNotes.Handle, "explorer", Nothing)
        SetWindowTheme(Basics.HelpItems.Handle, "explorer", Nothing)
        ' Mono does not pass a click in the box on to tNoteTitle.Click.
        AddHandler tNoteTitle.TextBox.Click, AddressOf tNoteTitle_Click

        ' LoadNotes must run before CountNotes, or the count and the empty panel would reflect the
        ' list before loading.
        LoadNotes()

        Call CountNotes()

        ' Loads view
        If My.Settings.ViewStyle = "Large" Then
            ViewCompact.Checked = False
            ViewLarge.Checked = True
            ListNotes.LargeImageList = iList
            ListNotes.View = View.Tile
            My.Settings.ViewStyle = "Large"
            My.Settings.Save()
        ElseIf My.Settings.ViewStyle = "Compact" Then
            ViewLarge.Checked = False
            ViewCompact.Checked = True
            ListNotes.LargeImageList = Nothing
            ListNotes.SmallImageList = iList2
            ' In compact details view column 0 holds the title at 195 pixels and column 1, the
            ' date sub-item, is given zero width so it is hidden.
            ListNotes.Columns(0).Width = 195
            ListNotes.Columns(1).Width = 0
            ListNotes.View = View.Details
            My.Settings.ViewStyle = "Compact"
            My.Settings.Save()
        End If

        ' Loads show groups
        If My.Settings.ShowGroups = "Yes" Then
            ListNotes.ShowGroups = True
            My.Settings.ShowGroups = "Yes"
            My.Settings.Save()
            cShowGroups.Checked = True
        ElseIf My.Settings.ShowGroups = "No" Then
            ListNotes.ShowGroups = False
            My.Settings.ShowGroups = "No"
            My.Settings.Save()
            cShowGroups.Checked = False
        End If

        ' Focus starts in the title box so a new note can be typed at once.
        tNoteTitle.Select()
        tNoteTitle.Focus()

        If My.Settings.ShowBasics = 1 Then

            ' ShowDialog is modal, so Main_Load waits here and the update check runs only after
            ' the Basics dialog is closed.
            Basics.ShowDialog()

        ElseIf My.Settings.ShowBasics = 0 Then

        End If

        'Check Updates

        If My.Settings.CheckUpdates = 1 Then

            ' UpdateSender is set before the call so that a startup check with no update stays
            ' silent.
            UpdateSender = "ProgramLoad"
            CheckUpdates()
            OptionUpdates.Checked = True

        Else

            OptionUpdates.Checked = False

        End If

    End Sub

    ''' <summary>
    ''' Makes sure a folder named after the typed title exists under Data; CreateDirectory also
    ''' creates OhMemo and Data when they are missing. The title text is used unchanged as the
    ''' folder name, and a failure is passed over by On Error Resume Next.
    ''' </summary>
    Public Sub CheckDataDirs()

        On Error Resume Next

        If System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & tNoteTitle.Text) = True Then

        Else

            System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & tNoteTitle.Text)

        End If
    End Sub

#End Region

#Region "tNoteTitle "

    ''' <summary>
    ''' Clears the "Type a note" placeholder when the box is entered, and in either case switches to
    ''' black regular text for typing.
    ''' </summary>
    Public Sub TextFocus()

        If tNoteTitle.Text = "Type a note" Then
            tNoteTitle.Text = ""
            tNoteTitle.ForeColor = Color.Black
            tNoteTitle.Font = New Font("Segoe UI", 10, FontStyle.Regular)
        Else
            tNoteTitle.ForeColor = Color.Black
            tNoteTitle.Font = New Font("Segoe UI", 10, FontStyle.Regular)
        End If

    End Sub

    ''' <summary>
    ''' Puts the gray italic placeholder back and replaces any text in the box, not only empty text;
    ''' tNoteTitle_Leave checks for empty first, but the list and editor handlers call it directly.
    ''' </summary>
    Public Sub TextFocusLose()

        tNoteTitle.Text = "Type a note"
        tNoteTitle.ForeColor = Color.Gray
        tNoteTitle.Font = New Font("Segoe UI", 10, FontStyle.Italic)

    End Sub

    Private Sub tNoteTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tNoteTitle.Click

        Call TextFocus()

    End Sub

    ''' <summary>
    ''' Enter with an empty box only keeps focus there. Otherwise the title becomes a note: its
    ''' folder is made, a title whose .memo already exists is refused through NoteExists, and a new
    ''' title gets an item, a starting file and a saved list.
    ''' </summary>
    Private Sub tNoteTitle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tNoteTitle.KeyDown

        If e.KeyCode = Keys.Enter Then
            If tNoteTitle.Text = "" Then
                tNoteTitle.Focus()
            Else
                On Error Resume Next

                LastItem = tNoteTitle.Text
                Call CheckDataDirs()

                ' An existing .memo file means a note of this title exists, so no second item is
                ' added.
                If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & LastItem & "\" & LastItem & ".memo") = True Then

                    NoteExists.ShowDialog()

                Else

                    ' A new note gets image 0, the first group and a sub-item with its creation
                    ' time, e.g. "on " followed by DateTime.Now in the current culture's format.
                    Dim NoteItem As New ListViewItem(tNoteTitle.Text, 0)
                    Dim NoteDate As New ListViewItem.ListViewSubItem(NoteItem, "on " & System.DateTime.Now)
                    NoteItem.Group = ListNotes.Groups.Item(0)
                    ' Turning off UseItemStyleForSubItems lets the date sub-item keep its own
                    ' 9-point font.
                    NoteItem.UseItemStyleForSubItems = False
                    NoteItem.SubItems.Add(NoteDate)
                    NoteDate.Font = New Font("Segoe UI", 9)
                    ListNotes.Items.Add(NoteItem)

                    ' TempRTF's content becomes the note's first saved text, which the selection
                    ' handler loads straight afterwards.
                    TempRTF.SaveFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & LastItem & "\" & LastItem & ".memo")

                    tNoteTitle.Text = ""

                    ' Selecting the new item raises SelectedIndexChanged, which widens the form
                    ' and loads the note into RichTextBox1.
                    ListNotes.FindItemWithText(LastItem).Selected = True

                    RichTextBox1.Select()
                    ' The placeholder is restored, the title bar count updated, and only then is
                    ' the list written to disk.
                    Call TextFocusLose()
                    Call CountNotes()
                    Call Save()

                End If

            End If
        End If


    End Sub

    ''' <summary>
    ''' Leaving an empty box shows the placeholder again; leaving typed text keeps it in the typing
    ''' style.
    ''' </summary>
    Private Sub tNoteTitle_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tNoteTitle.Leave
        If tNoteTitle.Text = "" Then
            Call TextFocusLose()
        Else
            Call TextFocus()
        End If

    End Sub

    ''' <summary>
    ''' The priority and delete entries are enabled only when the first selected item has text.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        On Error Resume Next
        If ListNotes.SelectedItems.Item(0).Text = "" Then

            SetPriorityNormalToolStripMenuItem.Enabled = False
            SetPriorityImportantToolStripMenuItem.Enabled = False
            NDelete.Enabled = False

        Else

            SetPriorityNormalToolStripMenuItem.Enabled = True
            SetPriorityImportantToolStripMenuItem.Enabled = True
            NDelete.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' After a confirmation that defaults to No, deletes the note's whole folder recursively, with
    ''' its .memo, .att and anything else inside, then removes the item.
    ''' </summary>
    Private Sub NDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NDelete.Click

        On Error Resume Next
        If MessageBox.Show("Are you sure want to delete ''" & ListNotes.SelectedItems.Item(0).Text & "''?", "Delete Note", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            System.IO.Directory.Delete(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text, True)
            ListNotes.SelectedItems.Item(0).Remove()

            Call Save()
            ' Reloading right after Save rebuilds ListNotes from the file just written, so the
            ' list matches what is on disk.
            Call LoadNotes()
            Call CountNotes()

        End If

    End Sub

#End Region

#Region "ListNotes "

    ''' <summary>
    ''' Runs on every change of selection. An item with empty text narrows the form to the list
    ''' alone; otherwise the form widens to 661 by 402, the .memo is loaded (first created from
    ''' TempRTF if missing), and the attachment list is read from the .att or written as an empty
    ''' one. In every branch ContextMenuStrip7 ends with one entry per attachment path.
    ''' </summary>
    Private Sub ListNotes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListNotes.SelectedIndexChanged

        Call TextFocusLose()

        On Error Resume Next

        If ListNotes.SelectedItems.Item(0).Text = "" Then
            ' At 251 pixels only the list column is visible and the editor is off the form.
            Me.MaximumSize = New Size(251, 802)
            Me.Width = 251 ' Mono leaves the form wider than its new MaximumSize
        Else

            If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".memo") = True Then
                ' MaximumSize is raised before Size, since a width of 661 would otherwise be
                ' capped by the narrower limit.
                Me.MaximumSize = New Size(661, 802)
                Me.Size = New Size(661, 402)
                RichTextBox1.LoadFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".memo")
                ' Puts the caret after the last character, so typing continues the note.
                RichTextBox1.SelectionLength = 0
                RichTextBox1.SelectionStart = RichTextBox1.TextLength
                RichTextBox1.Select()

                If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".att") = True Then

                    On Error Resume Next
                    AttachedFiles.Items.Clear()
                    Dim s As FileStream = New FileStream(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".att", FileMode.Open)
                    ' The .att file holds an ArrayList of ListViewItem, read back the same way as
                    ' CommonList.mem.
                    AttachedFiles.Items.AddRange(BinFormatter.Deserialize(s).ToArray(GetType(ListViewItem)))
                    s.Close()


                    ' The menu is rebuilt from the loaded items so its entries match this note;
                    ' ContextMenuStrip7_ItemClicked opens an entry by its text.
                    ContextMenuStrip7.Items.Clear()

                    For Each itm As ListViewItem In AttachedFiles.Items

                        ContextMenuStrip7.Items.Add(itm.Text, Nothing)

                    Next


                Else

                    ' A note without attachments starts with none.
                    AttachedFiles.Items.Clear()
                    ContextMenuStrip7.Items.Clear()
                    If System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data") Then
                        ' Writing an empty list ensures the .att exists before
                        ' ToolStripButton9_Click or AttachNewFileToolStripButton_Click use it.
                        Dim s As FileStream = New FileStream(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".att", FileMode.Create)
                        BinFormatter.Serialize(s, New ArrayList(AttachedFiles.Items))
                        s.Close()


                    Else

                        System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data")
                        Dim s As FileStream = New FileStream(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".att", FileMode.Create)
                        BinFormatter.Serialize(s, New ArrayList(AttachedFiles.Items))
                        s.Close()

                    End If

                End If


            Else
                ' A listed note with no .memo gets one from TempRTF first, so LoadFile below has a
                ' file to read.
                TempRTF.SaveFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".memo")
                Me.MaximumSize = New Size(661, 802)
                Me.Size = New Size(661, 402)
                RichTextBox1.LoadFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".memo")
                RichTextBox1.SelectionLength = 0
                RichTextBox1.SelectionStart = RichTextBox1.TextLength
                RichTextBox1.Select()

                If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".att") = True Then

                    AttachedFiles.Items.Clear()

                    On Error Resume Next
                    AttachedFiles.Items.Clear()
                    Dim s As FileStream = New FileStream(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".att", FileMode.Open)
                    AttachedFiles.Items.AddRange(BinFormatter.Deserialize(s).ToArray(GetType(ListViewItem)))
                    s.Close()


                    ContextMenuStrip7.Items.Clear()

                    For Each itm As ListViewItem In AttachedFiles.Items

                        ContextMenuStrip7.Items.Add(itm.Text, Nothing)

                    Next

                Else

                    AttachedFiles.Items.Clear()
                    ContextMenuStrip7.Items.Clear()
                    If System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data") Then
                        Dim s As FileStream = New FileStream(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".att", FileMode.Create)
                        BinFormatter.Serialize(s, New ArrayList(AttachedFiles.Items))
                        s.Close()


                    Else

                        System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data")
                        Dim s As FileStream = New FileStream(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".att", FileMode.Create)
                        BinFormatter.Serialize(s, New ArrayList(AttachedFiles.Items))
                        s.Close()

                    End If

                End If
            End If

        End If
        ' Focus always ends in the editor, whichever branch ran.
        RichTextBox1.Select()
    End Sub

#End Region


#Region " RichTextBox1 "

    ''' <summary>
    ''' Clicking the editor resets the title box to its placeholder.
    ''' </summary>
    Private Sub RichTextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.Click
        Call TextFocusLose()
    End Sub
    ''' <summary>
    ''' Opens the clicked link with the shell's default handler for that link.
    ''' </summary>
    Private Sub RichTextBox1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
        Process.Start(e.LinkText)
    End Sub

    ''' <summary>
    ''' Saves the whole note as RTF to the selected item's .memo on every change. The formatting
    ''' handlers call it directly so a style change is saved too; with no selected item Item(0)
    ''' throws and On Error Resume Next drops the save.
    ''' </summary>
    Private Sub RichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        On Error Resume Next
        Call TextFocusLose()
        RichTextBox1.SaveFile(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".memo", RichTextBoxStreamType.RichText)
    End Sub

#End Region

#Region " MenuItems "

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.Paste()
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.Clear()
    End Sub

    ''' <summary>
    ''' Sets 24 points while keeping name and style. SelectionFont is Nothing when the selection
    ''' mixes fonts, so If(..., RichTextBox1.Font) falls back to the box's font; the other two
    ''' headings do the same at 20 and 16 points.
    ''' </summary>
    Private Sub Heading1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Heading1ToolStripMenuItem.Click
        RichTextBox1.SelectionFont = New Font(If(RichTextBox1.SelectionFont, RichTextBox1.Font).Name, 24, If(RichTextBox1.SelectionFont, RichTextBox1.Font).Style)
        Call RichTextBox1_TextChanged(sender, e)
    End Sub

    Private Sub Heading2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Heading2ToolStripMenuItem.Click
        RichTextBox1.SelectionFont = New Font(If(RichTextBox1.SelectionFont, RichTextBox1.Font).Name, 20, If(RichTextBox1.SelectionFont, RichTextBox1.Font).Style)
        Call RichTextBox1_TextChanged(sender, e)
    End Sub

    Private Sub Heading3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Heading3ToolStripMenuItem.Click
        RichTextBox1.SelectionFont = New Font(If(RichTextBox1.SelectionFont, RichTextBox1.Font).Name, 16, If(RichTextBox1.SelectionFont, RichTextBox1.Font).Style)
        Call RichTextBox1_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The new style replaces the whole style, so italic text made bold becomes bold only, not bold
    ''' italic; italic, underline and strikeout behave alike.
    ''' </summary>
    Private Sub BoldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldToolStripMenuItem.Click
        RichTextBox1.SelectionFont = New Font(If(RichTextBox1.SelectionFont, RichTextBox1.Font).Name, If(RichTextBox1.SelectionFont, RichTextBox1.Font).Size, FontStyle.Bold)
        Call RichTextBox1_TextChanged(sender, e)
    End Sub

    Private Sub ItalicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalicToolStripMenuItem.Click
        RichTextBox1.SelectionFont = New Font(If(RichTextBox1.SelectionFont, RichTextBox1.Font).Name, If(RichTextBox1.SelectionFont, RichTextBox1.Font).Size, FontStyle.Italic)
        Call RichTextBox1_TextChanged(sender, e)
    End Sub

    Private Sub UnderlineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderlineToolStripMenuItem.Click
        RichTextBox1.SelectionFont = New Font(If(RichTextBox1.SelectionFont, RichTextBox1.Font).Name, If(RichTextBox1.SelectionFont, RichTextBox1.Font).Size, FontStyle.Underline)
        Call RichTextBox1_TextChanged(sender, e)
    End Sub

    Private Sub StrikeoutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrikeoutToolStripMenuItem.Click
        RichTextBox1.SelectionFont = New Font(If(RichTextBox1.SelectionFont, RichTextBox1.Font).Name, If(RichTextBox1.SelectionFont, RichTextBox1.Font).Size, FontStyle.Strikeout)
        Call RichTextBox1_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Resets the selection to Segoe UI 10 regular, black on white; unlike
    ''' ResetToolStripButton_Click it does not save.
    ''' </summary>
    Private Sub HightligtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionFont = New Font("Segoe UI", 10, FontStyle.Regular)
        RichTextBox1.SelectionBackColor = Color.White
        RichTextBox1.SelectionColor = Color.Black
    End Sub

    ''' <summary>
    ''' Marks the selection as code in Consolas 10 regular and saves.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        RichTextBox1.SelectionFont = New Font("Consolas", 10, FontStyle.Regular)
        Call RichTextBox1_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Yellow highlight with black text, then saves.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        RichTextBox1.SelectionBackColor = Color.Yellow
        RichTextBox1.SelectionColor = Color.Black
        Call RichTextBox1_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' With no selected text the whole style menu is disabled, so its entries appear grayed.
    ''' </summary>
    Private Sub TextStyles_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextStyles.Opening
        If RichTextBox1.SelectedText = "" Then
            TextStyles.Enabled = False
        Else
            TextStyles.Enabled = True
        End If
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        RichTextBox1.Undo()
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        RichTextBox1.Redo()
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        RichTextBox1.Cut()
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        RichTextBox1.Copy()
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        RichTextBox1.Paste()
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        RichTextBox1.Clear()
    End Sub

    ''' <summary>
    ''' Deletes the whole Data folder, list file and every note folder included, clears the list,
    ''' then Save recreates Data with an empty CommonList.mem that LoadNotes reads back. The form
    ''' shrinks to the 250-pixel list-only width.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        If MessageBox.Show("Are you want to delete all notes?", "Delete All Notes", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

            If System.IO.Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\") Then System.IO.Directory.Delete(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\", True)
            ListNotes.Items.Clear()

            Call Save()
            Call LoadNotes()
            Call CountNotes()

            Me.MaximumSize = New Size(250, 402)
            Me.Size = New Size(250, 402)

        End If

    End Sub

    ''' <summary>
    ''' LoadFile with only a path expects RTF; a file it cannot read throws and the message shows
    ''' Err.Description.
    ''' </summary>
    Private Sub ImportFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                RichTextBox1.LoadFile(OpenFileDialog1.FileName)
            Catch ex As Exception

                MsgBox("Oooupa! An error occured, sorry." & vbNewLine & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "Error")

            End Try

        End If
    End Sub

#End Region

#Region " ContextmenuItems "

    Private Sub tNoteTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tNoteTitle.TextChanged

    End Sub

    ''' <summary>
    ''' Moves the note to group 0, the normal group, and saves the list so the group survives a
    ''' restart; LoadNotes maps items back to groups by name.
    ''' </summary>
    Private Sub SetPriorityNormalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPriorityNormalToolStripMenuItem.Click
        On Error Resume Next
        ListNotes.SelectedItems.Item(0).Group = ListNotes.Groups.Item(0)
        ListNotes.SelectedItems.Item(0).ImageKey = 0
        Call Save()
    End Sub

    ''' <summary>
    ''' Same as normal priority but with group 1 and image key 1.
    ''' </summary>
    Private Sub SetPriorityImportantToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPriorityImportantToolStripMenuItem.Click
        ListNotes.SelectedItems.Item(0).Group = ListNotes.Groups.Item(1)
        ListNotes.SelectedItems.Item(0).ImageKey = 1
        Call Save()
    End Sub

#End Region

#Region " RightClickMenu "
    Private Sub AboutOhMemoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        About.ShowDialog()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        Me.Close()

    End Sub


    ''' <summary>
    ''' Restores the form from the tray, the same steps as a left click on NotifyIcon1.
    ''' </summary>
    Private Sub OpenOhMemoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenOhMemoToolStripMenuItem.Click
        Me.Visible = True
        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
        End If
        NotifyIcon1.Visible = False
    End Sub
#End Region


#Region " Update Events "
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        Basics.ShowDialog()

    End Sub

    ''' <summary>
    ''' When a new version was reported the project site is opened; either way the panel is hidden
    ''' and the list and editor go back to 321 and 290 pixels, undoing CheckUpdates' sizes.
    ''' </summary>
    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel1.Click
        If ToolStripLabel1.Text = "A new version is out!" Then
            Process.Start("http://ohmemo.example")
            UpdatePanel.Visible = False
            ListNotes.Size = New Size(226, 321)
            RichTextBox1.Size = New Size(RichTextBox1.Width, 290)
        Else
            UpdatePanel.Visible = False
            ListNotes.Size = New Size(226, 321)
            RichTextBox1.Size = New Size(RichTextBox1.Width, 290)
        End If

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        UpdatePanel.Visible = False
        ListNotes.Size = New Size(226, 321)
        RichTextBox1.Size = New Size(RichTextBox1.Width, 290)
    End Sub

    ''' <summary>
    ''' Reads Checked after the click and stores 1 or 0; Main_Load reads the setting at the next
    ''' start to decide whether to check for updates.
    ''' </summary>
    Private Sub OptionUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionUpdates.Click

        If OptionUpdates.Checked = True Then
            My.Settings.CheckUpdates = 1
            My.Settings.Save()
        ElseIf OptionUpdates.Checked = False Then
            My.Settings.CheckUpdates = 0
            My.Settings.Save()
        End If

    End Sub


#End Region


#Region " ToolStrip2 "

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont.Name, RichTextBox1.SelectionFont.Size, FontStyle.Bold)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont.Name, RichTextBox1.SelectionFont.Size, FontStyle.Italic)
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont.Name, RichTextBox1.SelectionFont.Size, FontStyle.Underline)
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionFont = New Font("Consolas", 10, FontStyle.Regular)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionBackColor = Color.Yellow
        RichTextBox1.SelectionColor = Color.Black
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont.Name, RichTextBox1.SelectionFont.Size, FontStyle.Strikeout)
    End Sub

    ''' <summary>
    ''' Takes its style from the form's own Font, not from the selection.
    ''' </summary>
    Private Sub Heading1ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont.Name, 24, Font.Style)
    End Sub

    Private Sub Heading2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont.Name, 20, Font.Style)
    End Sub

    Private Sub Heading3ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RichTextBox1.SelectionFont = New Font(RichTextBox1.SelectionFont.Name, 16, Font.Style)
    End Sub

    ''' <summary>
    ''' Resets the selection to Segoe UI 10 regular, black on white, and saves the note.
    ''' </summary>
    Private Sub ResetToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetToolStripButton.Click
        RichTextBox1.SelectionFont = New Font("Segoe UI", 10, FontStyle.Regular)
        RichTextBox1.SelectionBackColor = Color.White
        RichTextBox1.SelectionColor = Color.Black
        Call RichTextBox1_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Collapses the selection to the end of the text and inserts the clipboard's plain text there,
    ''' so existing text is never replaced, then leaves the caret at the end.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        RichTextBox1.Select(RichTextBox1.TextLength, 0)
        RichTextBox1.SelectedText = Clipboard.GetText
        RichTextBox1.SelectionLength = 0
        RichTextBox1.SelectionStart = RichTextBox1.TextLength
        RichTextBox1.Select()
    End Sub


    ''' <summary>
    ''' Moves the caret to the end of the note and focuses the editor.
    ''' </summary>
    Private Sub ToolStripMenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem17.Click
        RichTextBox1.SelectionLength = 0
        RichTextBox1.SelectionStart = RichTextBox1.TextLength
        RichTextBox1.Select()
    End Sub


    Private Sub Main_QueryAccessibilityHelp(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryAccessibilityHelpEventArgs) Handles Me.QueryAccessibilityHelp

    End Sub

#End Region


#Region " Attached Files "

    ''' <summary>
    ''' The chosen path becomes the text of a new ListViewItem, and the whole list is written over
    ''' the note's .att. The menu is rebuilt after the dialog whether or not a file was chosen.
    ''' </summary>
    Private Sub AttachNewFileToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttachNewFileToolStripButton.Click

        If AFile.ShowDialog = Windows.Forms.DialogResult.OK Then

            AttachedFiles.Items.Add(AFile.FileName)

            Dim s As FileStream = New FileStream(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".att", FileMode.Create)
            BinFormatter.Serialize(s, New ArrayList(AttachedFiles.Items))
            s.Close()

        End If

        ContextMenuStrip7.Items.Clear()

        For Each itm As ListViewItem In AttachedFiles.Items

            ContextMenuStrip7.Items.Add(itm.Text, Nothing)

        Next

    End Sub

    ''' <summary>
    ''' Entries are full paths, so the file is opened directly by its stored path if it still
    ''' exists.
    ''' </summary>
    Private Sub ContextMenuStrip7_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ContextMenuStrip7.ItemClicked
        If System.IO.File.Exists(e.ClickedItem.Text) Then

            Process.Start(e.ClickedItem.Text)

        Else
            MsgBox("Error: " & vbNewLine & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "Error")

        End If
    End Sub

    Private Sub ContextMenuStrip7_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip7.Opening

    End Sub

    ''' <summary>
    ''' Reads the .att fresh from disk into DeleteAttachedFile's list and puts its path in
    ''' DeleteAttachedFile.fname before showing that dialog.
    ''' </summary>
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click

        If AttachedFiles.Items.Count = 0 Then

            MsgBox("No files to be attached.", MsgBoxStyle.Information, "Attached Files")

        Else


            DeleteAttachedFile.ListFiles.Items.Clear()

            DeleteAttachedFile.fname.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".att"

            Dim s As FileStream = New FileStream(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\OhMemo\Data\" & ListNotes.SelectedItems.Item(0).Text & "\" & ListNotes.SelectedItems.Item(0).Text & ".att", FileMode.Open)
            DeleteAttachedFile.ListFiles.Items.AddRange(BinFormatter.Deserialize(s).ToArray(GetType(ListViewItem)))
            s.Close()

            DeleteAttachedFile.ShowDialog()

        End If

    End Sub

#End Region

#Region " iList View "

    ''' <summary>
    ''' Switches to tile view with iList and stores "Large" for Main_Load; clicking while unchecked
    ''' changes nothing.
    ''' </summary>
    Private Sub ViewLarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewLarge.Click
        If ViewLarge.Checked = True Then
            ViewCompact.Checked = False
            ListNotes.LargeImageList = iList
            ListNotes.View = View.Tile
            My.Settings.ViewStyle = "Large"
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Compact details view with iList2, date column hidden, stored as "Compact".
    ''' </summary>
    Private Sub ViewCompact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewCompact.Click
        If ViewCompact.Checked = True Then
            ViewLarge.Checked = False
            ListNotes.LargeImageList = Nothing
            ListNotes.SmallImageList = iList2
            ListNotes.Columns(0).Width = 195
            ListNotes.Columns(1).Width = 0
            ListNotes.View = View.Details
            My.Settings.ViewStyle = "Compact"
            My.Settings.Save()
        End If
    End Sub

#End Region


#Region " ContextMenuHelp "

    ''' <summary>
    ''' Opens the help dialog at its first topic with that topic's picture.
    ''' </summary>
    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click

        Basics.HelpItems.Items(0).Selected = True
        Basics.HelpImage.Image = My.Resources._01
        Basics.ShowDialog()

    End Sub

    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        Process.Start("http://ohmemo.example/workitem/list/basic")
    End Sub

    ''' <summary>
    ''' Marked "Manual" so that a check finding no update still reports "No updates found."
    ''' </summary>
    Private Sub ToolStripMenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem19.Click

        UpdateSender = "Manual"
        CheckUpdates()

    End Sub

    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click
        About.ShowDialog()
    End Sub

#End Region

    ''' <summary>
    ''' Only the left button restores the form from the tray.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Me.Visible = True
            If Me.WindowState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Normal
            End If
            NotifyIcon1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Applies grouping at once and stores "Yes" or "No", the values Main_Load reads.
    ''' </summary>
    Private Sub cShowGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cShowGroups.Click

        If cShowGroups.Checked = True Then
            ListNotes.ShowGroups = True
            My.Settings.ShowGroups = "Yes"
            My.Settings.Save()
        ElseIf cShowGroups.Checked = False Then
            ListNotes.ShowGroups = False
            My.Settings.ShowGroups = "No"
            My.Settings.Save()
        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Basics.ShowDialog()
    End Sub
End Class
