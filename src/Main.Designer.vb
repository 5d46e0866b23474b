<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Normal", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Important", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup3 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Normal", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup4 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("Important", System.Windows.Forms.HorizontalAlignment.Left)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tNoteTitle = New System.Windows.Forms.ToolStripTextBox
        Me.CNotes = New System.Windows.Forms.ToolStripDropDownButton
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionUpdates = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.HowToUseOhMemoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip8 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SetPriorityNormalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetPriorityImportantToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip4 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewLarge = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewCompact = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator
        Me.cShowGroups = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.NDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ListNotes = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.iList = New System.Windows.Forms.ImageList(Me.components)
        Me.TempRTF = New System.Windows.Forms.RichTextBox
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TextStylesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextStyles = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Heading1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Heading2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Heading3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.BoldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ItalicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnderlineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StrikeoutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip5 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenOhMemoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip6 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ContextMenuStrip7 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.AttachedFiles = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.AFile = New System.Windows.Forms.OpenFileDialog
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ResetToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.AttachNewFileToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.UpdatePanel = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.iList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.InfoPanel = New System.Windows.Forms.Panel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.ContextMenuStrip8.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip4.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.TextStyles.SuspendLayout()
        Me.ContextMenuStrip5.SuspendLayout()
        Me.ContextMenuStrip6.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.UpdatePanel.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InfoPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tNoteTitle, Me.CNotes})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(234, 37)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tNoteTitle
        '
        Me.tNoteTitle.AutoSize = False
        Me.tNoteTitle.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Italic)
        Me.tNoteTitle.ForeColor = System.Drawing.Color.Gray
        Me.tNoteTitle.Margin = New System.Windows.Forms.Padding(7, 0, 1, 0)
        Me.tNoteTitle.Name = "tNoteTitle"
        Me.tNoteTitle.Size = New System.Drawing.Size(185, 37)
        Me.tNoteTitle.Text = "Type a note"
        Me.tNoteTitle.ToolTipText = "Enter the note title then press enter." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please dont use the \/:*?""<>| chracters."
        '
        'CNotes
        '
        Me.CNotes.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.CNotes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CNotes.DropDown = Me.ContextMenuStrip3
        Me.CNotes.Image = CType(resources.GetObject("CNotes.Image"), System.Drawing.Image)
        Me.CNotes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CNotes.Margin = New System.Windows.Forms.Padding(0, 5, 4, 5)
        Me.CNotes.Name = "CNotes"
        Me.CNotes.Size = New System.Drawing.Size(29, 27)
        Me.CNotes.Text = "Show Menu"
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.OptionUpdates, Me.ToolStripMenuItem4, Me.HowToUseOhMemoToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.OwnerItem = Me.CNotes
        Me.ContextMenuStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(207, 76)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(206, 22)
        Me.ToolStripMenuItem2.Text = "Delete All"
        '
        'OptionUpdates
        '
        Me.OptionUpdates.Checked = True
        Me.OptionUpdates.CheckOnClick = True
        Me.OptionUpdates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OptionUpdates.Name = "OptionUpdates"
        Me.OptionUpdates.Size = New System.Drawing.Size(206, 22)
        Me.OptionUpdates.Text = "Check updates on start"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(203, 6)
        '
        'HowToUseOhMemoToolStripMenuItem
        '
        Me.HowToUseOhMemoToolStripMenuItem.DropDown = Me.ContextMenuStrip8
        Me.HowToUseOhMemoToolStripMenuItem.Name = "HowToUseOhMemoToolStripMenuItem"
        Me.HowToUseOhMemoToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.HowToUseOhMemoToolStripMenuItem.Text = "Help"
        '
        'ContextMenuStrip8
        '
        Me.ContextMenuStrip8.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem16, Me.ToolStripSeparator2, Me.ToolStripMenuItem19, Me.ToolStripMenuItem18, Me.ToolStripMenuItem20})
        Me.ContextMenuStrip8.Name = "ContextMenuStrip8"
        Me.ContextMenuStrip8.OwnerItem = Me.HowToUseOhMemoToolStripMenuItem
        Me.ContextMenuStrip8.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip8.ShowCheckMargin = True
        Me.ContextMenuStrip8.ShowImageMargin = False
        Me.ContextMenuStrip8.ShowItemToolTips = False
        Me.ContextMenuStrip8.Size = New System.Drawing.Size(171, 98)
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItem16.Text = "OhMemo Help "
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(167, 6)
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItem19.Text = "Check for Updates"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItem18.Text = "Report a Bug"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(170, 22)
        Me.ToolStripMenuItem20.Text = "About OhMemo"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetPriorityNormalToolStripMenuItem, Me.SetPriorityImportantToolStripMenuItem, Me.ToolStripMenuItem13, Me.ToolStripMenuItem15, Me.ToolStripSeparator1, Me.NDelete})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(146, 104)
        '
        'SetPriorityNormalToolStripMenuItem
        '
        Me.SetPriorityNormalToolStripMenuItem.Name = "SetPriorityNormalToolStripMenuItem"
        Me.SetPriorityNormalToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.SetPriorityNormalToolStripMenuItem.Text = "Set Normal"
        '
        'SetPriorityImportantToolStripMenuItem
        '
        Me.SetPriorityImportantToolStripMenuItem.Name = "SetPriorityImportantToolStripMenuItem"
        Me.SetPriorityImportantToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.SetPriorityImportantToolStripMenuItem.Text = "Set Important"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(142, 6)
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.DropDown = Me.ContextMenuStrip4
        Me.ToolStripMenuItem15.Image = CType(resources.GetObject("ToolStripMenuItem15.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(145, 22)
        Me.ToolStripMenuItem15.Text = "View"
        '
        'ContextMenuStrip4
        '
        Me.ContextMenuStrip4.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewLarge, Me.ViewCompact, Me.ToolStripMenuItem21, Me.cShowGroups})
        Me.ContextMenuStrip4.Name = "ContextMenuStrip4"
        Me.ContextMenuStrip4.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip4.ShowCheckMargin = True
        Me.ContextMenuStrip4.ShowImageMargin = False
        Me.ContextMenuStrip4.ShowItemToolTips = False
        Me.ContextMenuStrip4.Size = New System.Drawing.Size(145, 76)
        '
        'ViewLarge
        '
        Me.ViewLarge.Checked = True
        Me.ViewLarge.CheckOnClick = True
        Me.ViewLarge.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ViewLarge.Name = "ViewLarge"
        Me.ViewLarge.Size = New System.Drawing.Size(144, 22)
        Me.ViewLarge.Text = "Large"
        '
        'ViewCompact
        '
        Me.ViewCompact.CheckOnClick = True
        Me.ViewCompact.Name = "ViewCompact"
        Me.ViewCompact.Size = New System.Drawing.Size(144, 22)
        Me.ViewCompact.Text = "Compact"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(141, 6)
        '
        'cShowGroups
        '
        Me.cShowGroups.Checked = True
        Me.cShowGroups.CheckOnClick = True
        Me.cShowGroups.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cShowGroups.Name = "cShowGroups"
        Me.cShowGroups.Size = New System.Drawing.Size(144, 22)
        Me.cShowGroups.Text = "Show Groups"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(142, 6)
        '
        'NDelete
        '
        Me.NDelete.Image = CType(resources.GetObject("NDelete.Image"), System.Drawing.Image)
        Me.NDelete.Name = "NDelete"
        Me.NDelete.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.NDelete.Size = New System.Drawing.Size(145, 22)
        Me.NDelete.Text = "Delete"
        '
        'ListNotes
        '
        Me.ListNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.ListNotes.BackColor = System.Drawing.Color.White
        Me.ListNotes.BackgroundImage = CType(resources.GetObject("ListNotes.BackgroundImage"), System.Drawing.Image)
        Me.ListNotes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListNotes.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader1})
        Me.ListNotes.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListNotes.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListNotes.FullRowSelect = True
        ListViewGroup1.Header = "Normal"
        ListViewGroup1.Name = "ListViewGroup1"
        ListViewGroup2.Header = "Important"
        ListViewGroup2.Name = "ListViewGroup2"
        Me.ListNotes.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2})
        Me.ListNotes.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListNotes.LargeImageList = Me.iList
        Me.ListNotes.Location = New System.Drawing.Point(3, 39)
        Me.ListNotes.Margin = New System.Windows.Forms.Padding(10)
        Me.ListNotes.MultiSelect = False
        Me.ListNotes.Name = "ListNotes"
        Me.ListNotes.ShowItemToolTips = True
        Me.ListNotes.Size = New System.Drawing.Size(231, 321)
        Me.ListNotes.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListNotes.TabIndex = 3
        Me.ListNotes.TileSize = New System.Drawing.Size(209, 42)
        Me.ListNotes.UseCompatibleStateImageBehavior = False
        Me.ListNotes.View = System.Windows.Forms.View.Tile
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Title"
        Me.ColumnHeader3.Width = 226
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Date"
        Me.ColumnHeader1.Width = 0
        '
        'iList
        '
        Me.iList.ImageStream = CType(resources.GetObject("iList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iList.TransparentColor = System.Drawing.Color.Transparent
        Me.iList.Images.SetKeyName(0, "0")
        Me.iList.Images.SetKeyName(1, "1")
        '
        'TempRTF
        '
        Me.TempRTF.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TempRTF.Location = New System.Drawing.Point(208, 344)
        Me.TempRTF.Name = "TempRTF"
        Me.TempRTF.Size = New System.Drawing.Size(26, 18)
        Me.TempRTF.TabIndex = 5
        Me.TempRTF.Text = ""
        Me.TempRTF.Visible = False
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextStylesToolStripMenuItem, Me.ToolStripSeparator5, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripSeparator4, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripSeparator3, Me.ToolStripMenuItem12})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip2.ShowImageMargin = False
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(128, 198)
        '
        'TextStylesToolStripMenuItem
        '
        Me.TextStylesToolStripMenuItem.DropDown = Me.TextStyles
        Me.TextStylesToolStripMenuItem.Name = "TextStylesToolStripMenuItem"
        Me.TextStylesToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.TextStylesToolStripMenuItem.Text = "Style"
        '
        'TextStyles
        '
        Me.TextStyles.BackColor = System.Drawing.Color.White
        Me.TextStyles.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Heading1ToolStripMenuItem, Me.Heading2ToolStripMenuItem, Me.Heading3ToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripMenuItem3, Me.BoldToolStripMenuItem, Me.ItalicToolStripMenuItem, Me.UnderlineToolStripMenuItem, Me.StrikeoutToolStripMenuItem})
        Me.TextStyles.Name = "TextStyles"
        Me.TextStyles.OwnerItem = Me.ToolStripDropDownButton2
        Me.TextStyles.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TextStyles.ShowImageMargin = False
        Me.TextStyles.Size = New System.Drawing.Size(178, 202)
        '
        'Heading1ToolStripMenuItem
        '
        Me.Heading1ToolStripMenuItem.Image = CType(resources.GetObject("Heading1ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Heading1ToolStripMenuItem.Name = "Heading1ToolStripMenuItem"
        Me.Heading1ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.Heading1ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.Heading1ToolStripMenuItem.Text = "Heading 1"
        '
        'Heading2ToolStripMenuItem
        '
        Me.Heading2ToolStripMenuItem.Image = CType(resources.GetObject("Heading2ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Heading2ToolStripMenuItem.Name = "Heading2ToolStripMenuItem"
        Me.Heading2ToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.Heading2ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.Heading2ToolStripMenuItem.Text = "Heading 2"
        '
        'Heading3ToolStripMenuItem
        '
        Me.Heading3ToolStripMenuItem.Image = CType(resources.GetObject("Heading3ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Heading3ToolStripMenuItem.Name = "Heading3ToolStripMenuItem"
        Me.Heading3ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.Heading3ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.Heading3ToolStripMenuItem.Text = "Heading 3"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItem1.Text = "Code"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.BackColor = System.Drawing.Color.Yellow
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripMenuItem3.Text = "Highlight"
        '
        'BoldToolStripMenuItem
        '
        Me.BoldToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BoldToolStripMenuItem.Image = CType(resources.GetObject("BoldToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BoldToolStripMenuItem.Name = "BoldToolStripMenuItem"
        Me.BoldToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BoldToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.BoldToolStripMenuItem.Text = "Bold"
        '
        'ItalicToolStripMenuItem
        '
        Me.ItalicToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic)
        Me.ItalicToolStripMenuItem.Image = CType(resources.GetObject("ItalicToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ItalicToolStripMenuItem.Name = "ItalicToolStripMenuItem"
        Me.ItalicToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ItalicToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.ItalicToolStripMenuItem.Text = "Italic"
        '
        'UnderlineToolStripMenuItem
        '
        Me.UnderlineToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline)
        Me.UnderlineToolStripMenuItem.Image = CType(resources.GetObject("UnderlineToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UnderlineToolStripMenuItem.Name = "UnderlineToolStripMenuItem"
        Me.UnderlineToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.UnderlineToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.UnderlineToolStripMenuItem.Text = "Underline"
        '
        'StrikeoutToolStripMenuItem
        '
        Me.StrikeoutToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Strikeout)
        Me.StrikeoutToolStripMenuItem.Image = CType(resources.GetObject("StrikeoutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StrikeoutToolStripMenuItem.Name = "StrikeoutToolStripMenuItem"
        Me.StrikeoutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.StrikeoutToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.StrikeoutToolStripMenuItem.Text = "Strikeout"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(124, 6)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem5.Text = "Undo"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem6.Text = "Redo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(101, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem7.Text = "Cut"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem8.Text = "Copy"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem9.Text = "Paste"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(101, 6)
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(104, 22)
        Me.ToolStripMenuItem12.Text = "Clear"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton2.DropDown = Me.TextStyles
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Margin = New System.Windows.Forms.Padding(5, 1, 0, 4)
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(45, 19)
        Me.ToolStripDropDownButton2.Text = "Style"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.AcceptsTab = True
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.RichTextBox1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(242, 70)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(5)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox1.Size = New System.Drawing.Size(0, 283)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.Filter = "JPEG (*.jpg|*.jpg|GIF (*.gif|*.gif|PNG (*.png|*.png|Bitmap (*.bmp|*.bmp|All files " & _
            "(*.*)|*.*"
        Me.OpenFileDialog2.Title = "Select file to open"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Rich Text Format (*.rtf)|*.rtf|All files (*.*)|*.*"
        Me.OpenFileDialog1.Title = "Select file to open"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip5
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "OhMemo"
        '
        'ContextMenuStrip5
        '
        Me.ContextMenuStrip5.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenOhMemoToolStripMenuItem, Me.ToolStripMenuItem14, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip5.Name = "ContextMenuStrip5"
        Me.ContextMenuStrip5.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip5.ShowImageMargin = False
        Me.ContextMenuStrip5.ShowItemToolTips = False
        Me.ContextMenuStrip5.Size = New System.Drawing.Size(79, 54)
        '
        'OpenOhMemoToolStripMenuItem
        '
        Me.OpenOhMemoToolStripMenuItem.Name = "OpenOhMemoToolStripMenuItem"
        Me.OpenOhMemoToolStripMenuItem.Size = New System.Drawing.Size(78, 22)
        Me.OpenOhMemoToolStripMenuItem.Text = "Open"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(75, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(78, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ContextMenuStrip6
        '
        Me.ContextMenuStrip6.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton8, Me.ToolStripButton7, Me.ToolStripButton5})
        Me.ContextMenuStrip6.Name = "ContextMenuStrip6"
        Me.ContextMenuStrip6.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip6.ShowImageMargin = False
        Me.ContextMenuStrip6.ShowItemToolTips = False
        Me.ContextMenuStrip6.Size = New System.Drawing.Size(189, 154)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Margin = New System.Windows.Forms.Padding(0, 1, 0, 4)
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(95, 20)
        Me.ToolStripButton2.Text = "Bold (Ctrl+B)"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Margin = New System.Windows.Forms.Padding(0, 1, 0, 4)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(92, 20)
        Me.ToolStripButton3.Text = "Italic (Ctrl+I)"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Margin = New System.Windows.Forms.Padding(0, 1, 0, 4)
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(123, 20)
        Me.ToolStripButton4.Text = "Underline (Ctrl+U)"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Margin = New System.Windows.Forms.Padding(0, 1, 0, 4)
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(117, 20)
        Me.ToolStripButton8.Text = "Strikeout (Ctrl+S)"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Margin = New System.Windows.Forms.Padding(0, 1, 0, 4)
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(95, 20)
        Me.ToolStripButton7.Text = "Code (Alt+C)"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Margin = New System.Windows.Forms.Padding(0, 1, 0, 4)
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(153, 20)
        Me.ToolStripButton5.Text = "Highlight (Ctrl+Shift+Y)"
        '
        'ContextMenuStrip7
        '
        Me.ContextMenuStrip7.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip7.Name = "ContextMenuStrip7"
        Me.ContextMenuStrip7.OwnerItem = Me.ToolStripDropDownButton3
        Me.ContextMenuStrip7.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuStrip7.ShowImageMargin = False
        Me.ContextMenuStrip7.ShowItemToolTips = False
        Me.ContextMenuStrip7.Size = New System.Drawing.Size(36, 4)
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripDropDownButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton3.DropDown = Me.ContextMenuStrip7
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(29, 20)
        Me.ToolStripDropDownButton3.Text = "Attached Files"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem10.Text = "Text from Clipboard"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripMenuItem17.Text = "Image From Clipboard"
        '
        'AttachedFiles
        '
        Me.AttachedFiles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.AttachedFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.AttachedFiles.ContextMenuStrip = Me.ContextMenuStrip1
        Me.AttachedFiles.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AttachedFiles.FullRowSelect = True
        ListViewGroup3.Header = "Normal"
        ListViewGroup3.Name = "ListViewGroup1"
        ListViewGroup4.Header = "Important"
        ListViewGroup4.Name = "ListViewGroup2"
        Me.AttachedFiles.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup3, ListViewGroup4})
        Me.AttachedFiles.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.AttachedFiles.LargeImageList = Me.iList
        Me.AttachedFiles.Location = New System.Drawing.Point(240, 110)
        Me.AttachedFiles.Margin = New System.Windows.Forms.Padding(10)
        Me.AttachedFiles.MultiSelect = False
        Me.AttachedFiles.Name = "AttachedFiles"
        Me.AttachedFiles.ShowItemToolTips = True
        Me.AttachedFiles.Size = New System.Drawing.Size(229, 233)
        Me.AttachedFiles.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.AttachedFiles.TabIndex = 11
        Me.AttachedFiles.TileSize = New System.Drawing.Size(209, 42)
        Me.AttachedFiles.UseCompatibleStateImageBehavior = False
        Me.AttachedFiles.View = System.Windows.Forms.View.Tile
        Me.AttachedFiles.Visible = False
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "File"
        '
        'AFile
        '
        Me.AFile.Title = "Select file to attach"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox2.Location = New System.Drawing.Point(234, 64)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(26, 1)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip2.BackgroundImage = CType(resources.GetObject("ToolStrip2.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton2, Me.ToolStripSeparator6, Me.ResetToolStripButton, Me.ToolStripButton9, Me.AttachNewFileToolStripButton, Me.ToolStripDropDownButton3})
        Me.ToolStrip2.Location = New System.Drawing.Point(235, 39)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(0, 26)
        Me.ToolStrip2.TabIndex = 9
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 20)
        '
        'ResetToolStripButton
        '
        Me.ResetToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ResetToolStripButton.Image = CType(resources.GetObject("ResetToolStripButton.Image"), System.Drawing.Image)
        Me.ResetToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResetToolStripButton.Margin = New System.Windows.Forms.Padding(0, 1, 0, 4)
        Me.ResetToolStripButton.Name = "ResetToolStripButton"
        Me.ResetToolStripButton.Size = New System.Drawing.Size(39, 19)
        Me.ResetToolStripButton.Text = "Reset"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 18)
        Me.ToolStripButton9.Text = "Delete Attached File..."
        '
        'AttachNewFileToolStripButton
        '
        Me.AttachNewFileToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.AttachNewFileToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AttachNewFileToolStripButton.Image = CType(resources.GetObject("AttachNewFileToolStripButton.Image"), System.Drawing.Image)
        Me.AttachNewFileToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AttachNewFileToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AttachNewFileToolStripButton.Margin = New System.Windows.Forms.Padding(0, 1, 5, 2)
        Me.AttachNewFileToolStripButton.Name = "AttachNewFileToolStripButton"
        Me.AttachNewFileToolStripButton.Size = New System.Drawing.Size(23, 20)
        Me.AttachNewFileToolStripButton.Text = "Attach New File"
        '
        'UpdatePanel
        '
        Me.UpdatePanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdatePanel.AutoSize = False
        Me.UpdatePanel.BackgroundImage = CType(resources.GetObject("UpdatePanel.BackgroundImage"), System.Drawing.Image)
        Me.UpdatePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.UpdatePanel.CanOverflow = False
        Me.UpdatePanel.Dock = System.Windows.Forms.DockStyle.None
        Me.UpdatePanel.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.UpdatePanel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripButton1})
        Me.UpdatePanel.Location = New System.Drawing.Point(0, 336)
        Me.UpdatePanel.Name = "UpdatePanel"
        Me.UpdatePanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.UpdatePanel.Size = New System.Drawing.Size(234, 30)
        Me.UpdatePanel.TabIndex = 8
        Me.UpdatePanel.Visible = False
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.ActiveLinkColor = System.Drawing.Color.Black
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripLabel1.Image = CType(resources.GetObject("ToolStripLabel1.Image"), System.Drawing.Image)
        Me.ToolStripLabel1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel1.IsLink = True
        Me.ToolStripLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.ToolStripLabel1.LinkColor = System.Drawing.Color.Black
        Me.ToolStripLabel1.Margin = New System.Windows.Forms.Padding(7, 1, 0, 3)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(149, 26)
        Me.ToolStripLabel1.Text = "A new version is out!"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Margin = New System.Windows.Forms.Padding(0, 1, 2, 2)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 27)
        Me.ToolStripButton1.Text = "Close"
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackColor = System.Drawing.Color.Gainsboro
        Me.PictureBox3.Location = New System.Drawing.Point(234, 35)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(1, 409)
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Silver
        Me.PictureBox1.Location = New System.Drawing.Point(0, 36)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 3)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'iList2
        '
        Me.iList2.ImageStream = CType(resources.GetObject("iList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iList2.TransparentColor = System.Drawing.Color.Transparent
        Me.iList2.Images.SetKeyName(0, "0")
        Me.iList2.Images.SetKeyName(1, "1")
        '
        'InfoPanel
        '
        Me.InfoPanel.BackColor = System.Drawing.Color.Transparent
        Me.InfoPanel.Controls.Add(Me.LinkLabel1)
        Me.InfoPanel.Controls.Add(Me.Label1)
        Me.InfoPanel.Location = New System.Drawing.Point(3, 45)
        Me.InfoPanel.Name = "InfoPanel"
        Me.InfoPanel.Size = New System.Drawing.Size(228, 80)
        Me.InfoPanel.TabIndex = 12
        Me.InfoPanel.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.LinkLabel1.Image = CType(resources.GetObject("LinkLabel1.Image"), System.Drawing.Image)
        Me.LinkLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(19, 35)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(131, 15)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "       How i create notes?"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(5, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "There are no notes to show."
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(234, 364)
        Me.Controls.Add(Me.InfoPanel)
        Me.Controls.Add(Me.AttachedFiles)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.UpdatePanel)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.TempRTF)
        Me.Controls.Add(Me.ListNotes)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(250, 402)
        Me.MinimumSize = New System.Drawing.Size(250, 402)
        Me.Name = "Main"
        Me.Opacity = 0.95
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OhMemo"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ContextMenuStrip8.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip4.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.TextStyles.ResumeLayout(False)
        Me.ContextMenuStrip5.ResumeLayout(False)
        Me.ContextMenuStrip6.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.UpdatePanel.ResumeLayout(False)
        Me.UpdatePanel.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InfoPanel.ResumeLayout(False)
        Me.InfoPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tNoteTitle As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents CNotes As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ListNotes As System.Windows.Forms.ListView
    Friend WithEvents iList As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TempRTF As System.Windows.Forms.RichTextBox
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HowToUseOhMemoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextStyles As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Heading1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Heading2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Heading3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoldToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItalicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnderlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StrikeoutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetPriorityNormalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetPriorityImportantToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextStylesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip5 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenOhMemoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdatePanel As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents OptionUpdates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ResetToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuStrip6 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip7 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttachedFiles As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents AFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents AttachNewFileToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton3 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuStrip4 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ViewLarge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewCompact As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents iList2 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuStrip8 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cShowGroups As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoPanel As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator


End Class
