Option Explicit On
Option Strict On

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Backup (Z:)", "", "Local Disk", ""}, -1)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"BD-RE Drive (D:)", "", "CD Drive", ""}, -1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Data (E:)", "", "Local Disk", ""}, -1)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"General_Backup (H:)", "", "Removable Disk", ""}, -1)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Media (M:)", "", "Local Disk", ""}, -1)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Programming (P:)", "", "Local Disk", ""}, -1)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"RAM Disk (F:)", "", "Local Disk", ""}, -1)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"System (C:)", "", "Local Disk", ""}, -1)
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Virtual Machines (V:)", "", "Local Disk", ""}, -1)
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"WZYQ (G:)", "", "Removable Disk", ""}, -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.SplitContainerVertical = New System.Windows.Forms.SplitContainer
        Me.SplitContainerHorizontal = New System.Windows.Forms.SplitContainer
        Me.TreeViewFolders = New DirectoryTreeview.DirectoryTreeview
        Me.ListViewObjects = New System.Windows.Forms.ListView
        Me.ContextMenuListView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuPlay = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuPlayEnding = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuPause = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStop = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ContextMenuRename = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuRenameFromTag = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuCleanupFilename = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.ContextMenuCut = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ContextMenuAddColdEndingIndicator = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuRemoveColdEndingIndicator = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ContextMenuAddDontPlayIndicator = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuRemoveDontPlayIndicator = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.ContextMenuAddLeadingTheToFileName = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuRemoveLeadingTheFromFileName = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ContextMenuOpenFile = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuEditAudioFile = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuSeparatorTop = New System.Windows.Forms.ToolStripSeparator
        Me.ContextMenuProperties = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ContextMenuId3V1Delete = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuId3V2Delete = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageListFile = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripStatusLabelStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.PanelTagInfo = New System.Windows.Forms.Panel
        Me.ButtonSaveAlbumArt = New System.Windows.Forms.Button
        Me.PanelAlbumArt = New System.Windows.Forms.Panel
        Me.PictureBoxAlbumArt = New System.Windows.Forms.PictureBox
        Me.LabelNoImage = New System.Windows.Forms.Label
        Me.TextBoxCopyright = New System.Windows.Forms.TextBox
        Me.LabelCopyright = New System.Windows.Forms.Label
        Me.TextBoxComposer = New System.Windows.Forms.TextBox
        Me.LabelComposer = New System.Windows.Forms.Label
        Me.ButtonAddAlbumArt = New System.Windows.Forms.Button
        Me.ButtonRemoveAlbumArt = New System.Windows.Forms.Button
        Me.ButtonRenameFromTag = New System.Windows.Forms.Button
        Me.TextBoxTag = New System.Windows.Forms.TextBox
        Me.LabelTag = New System.Windows.Forms.Label
        Me.ButtonCopyFromFilename = New System.Windows.Forms.Button
        Me.ButtonAddGenre = New System.Windows.Forms.Button
        Me.ComboBoxGenre = New System.Windows.Forms.ComboBox
        Me.TextBoxYear = New System.Windows.Forms.TextBox
        Me.ButtonSaveTag = New System.Windows.Forms.Button
        Me.TextBoxTrack = New System.Windows.Forms.TextBox
        Me.LabelYear = New System.Windows.Forms.Label
        Me.LabelGenre = New System.Windows.Forms.Label
        Me.LabelTrack = New System.Windows.Forms.Label
        Me.TextBoxTitle = New System.Windows.Forms.TextBox
        Me.TextBoxArtist = New System.Windows.Forms.TextBox
        Me.TextBoxAlbum = New System.Windows.Forms.TextBox
        Me.TextBoxComment = New System.Windows.Forms.TextBox
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.LabelArtist = New System.Windows.Forms.Label
        Me.LabelAlbum = New System.Windows.Forms.Label
        Me.LabelComment = New System.Windows.Forms.Label
        Me.ImageListTreeView = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImageListListView = New System.Windows.Forms.ImageList(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.ImageListIconConverter16 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListIconConverter32 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip
        Me.ToolStripDropDownButtonFile = New System.Windows.Forms.ToolStripDropDownButton
        Me.MenuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripDropDownButtonView = New System.Windows.Forms.ToolStripDropDownButton
        Me.MenuDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuList = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuLargeIcons = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSmallIcons = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripDropDownButtonOptions = New System.Windows.Forms.ToolStripDropDownButton
        Me.MenuAutoSizeColumns = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideColumns = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideFileName = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideSize = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideType = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideDateModified = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideArt = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideArtist = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideDuration = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideAlbum = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideTrack = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideYear = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideGenre = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideComment = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideAudioFormat = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideBitRate = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideFrequency = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideTags = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHideFullName = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSaveViewType = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuCopyFromFileName = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuAssumeArtistTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuAssumeArtistTitleTrack = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuAssumeTrackArtistTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuRenameFromTag = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuIncludeTrackNumber = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuCleanupFileName = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuPreserveColdEndingIndicator = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuSaveID3V1Tags = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuSetAudioEditor = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuPromptToCloseMediaPlayer = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripDropDownButtonHelp = New System.Windows.Forms.ToolStripDropDownButton
        Me.MenuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonRefresh = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonPlay = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonPlayEnding = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonPause = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonStop = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabelTotalTime = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabelSlash = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripLabelPosition = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripTrackBarPosition = New AudioTagEditor.ToolStripTrackBar
        Me.ToolStripButtonIncreaseVolume = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonDecreaseVolume = New System.Windows.Forms.ToolStripButton
        Me.ToolStripLabelVolume = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparatorPosition = New System.Windows.Forms.ToolStripSeparator
        Me.StatusStripMain = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabelPicture = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBarMain = New System.Windows.Forms.ToolStripProgressBar
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.TimerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSave = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.TimerCheckClipboard = New System.Windows.Forms.Timer(Me.components)
        Me.SplitContainerVertical.Panel1.SuspendLayout()
        Me.SplitContainerVertical.Panel2.SuspendLayout()
        Me.SplitContainerVertical.SuspendLayout()
        Me.SplitContainerHorizontal.Panel1.SuspendLayout()
        Me.SplitContainerHorizontal.Panel2.SuspendLayout()
        Me.SplitContainerHorizontal.SuspendLayout()
        Me.ContextMenuListView.SuspendLayout()
        Me.PanelTagInfo.SuspendLayout()
        Me.PanelAlbumArt.SuspendLayout()
        CType(Me.PictureBoxAlbumArt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripMain.SuspendLayout()
        Me.StatusStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainerVertical
        '
        Me.SplitContainerVertical.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainerVertical.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerVertical.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerVertical.IsSplitterFixed = True
        Me.SplitContainerVertical.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerVertical.Name = "SplitContainerVertical"
        Me.SplitContainerVertical.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerVertical.Panel1
        '
        Me.SplitContainerVertical.Panel1.Controls.Add(Me.SplitContainerHorizontal)
        '
        'SplitContainerVertical.Panel2
        '
        Me.SplitContainerVertical.Panel2.Controls.Add(Me.PanelTagInfo)
        Me.SplitContainerVertical.Panel2MinSize = 150
        Me.SplitContainerVertical.Size = New System.Drawing.Size(984, 684)
        Me.SplitContainerVertical.SplitterDistance = 524
        Me.SplitContainerVertical.SplitterWidth = 1
        Me.SplitContainerVertical.TabIndex = 0
        '
        'SplitContainerHorizontal
        '
        Me.SplitContainerHorizontal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerHorizontal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainerHorizontal.Location = New System.Drawing.Point(0, 28)
        Me.SplitContainerHorizontal.Name = "SplitContainerHorizontal"
        '
        'SplitContainerHorizontal.Panel1
        '
        Me.SplitContainerHorizontal.Panel1.Controls.Add(Me.TreeViewFolders)
        '
        'SplitContainerHorizontal.Panel2
        '
        Me.SplitContainerHorizontal.Panel2.Controls.Add(Me.ListViewObjects)
        Me.SplitContainerHorizontal.Size = New System.Drawing.Size(984, 479)
        Me.SplitContainerHorizontal.SplitterDistance = 200
        Me.SplitContainerHorizontal.TabIndex = 8
        '
        'TreeViewFolders
        '
        Me.TreeViewFolders.AllowDrop = True
        Me.TreeViewFolders.AutoScroll = True
        Me.TreeViewFolders.ChildListView = Me.ListViewObjects
        Me.TreeViewFolders.CollapseRoot = False
        Me.TreeViewFolders.Cursor = System.Windows.Forms.Cursors.Default
        Me.TreeViewFolders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewFolders.InitialDirectory = CType(17, DirectoryTreeview.DirectoryTreeview.InitialDir)
        Me.TreeViewFolders.InitialView = DirectoryTreeview.DirectoryTreeview.ViewType.vtComputer
        Me.TreeViewFolders.Location = New System.Drawing.Point(0, 0)
        Me.TreeViewFolders.Name = "TreeViewFolders"
        Me.TreeViewFolders.ShowHiddenFolders = False
        Me.TreeViewFolders.Size = New System.Drawing.Size(200, 479)
        Me.TreeViewFolders.StatusLabel = Me.ToolStripStatusLabelStatus
        Me.TreeViewFolders.TabIndex = 0
        Me.TreeViewFolders.UseLabel = True
        '
        'ListViewObjects
        '
        Me.ListViewObjects.ContextMenuStrip = Me.ContextMenuListView
        Me.ListViewObjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewObjects.FullRowSelect = True
        Me.ListViewObjects.HideSelection = False
        Me.ListViewObjects.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6, ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10})
        Me.ListViewObjects.Location = New System.Drawing.Point(0, 0)
        Me.ListViewObjects.MultiSelect = False
        Me.ListViewObjects.Name = "ListViewObjects"
        Me.ListViewObjects.Size = New System.Drawing.Size(780, 479)
        Me.ListViewObjects.SmallImageList = Me.ImageListFile
        Me.ListViewObjects.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewObjects.TabIndex = 0
        Me.ListViewObjects.UseCompatibleStateImageBehavior = False
        Me.ListViewObjects.View = System.Windows.Forms.View.Details
        '
        'ContextMenuListView
        '
        Me.ContextMenuListView.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuListView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuPlay, Me.ContextMenuPlayEnding, Me.ContextMenuPause, Me.ContextMenuStop, Me.ToolStripSeparator6, Me.ContextMenuRename, Me.ContextMenuRenameFromTag, Me.ContextMenuCleanupFilename, Me.ToolStripSeparator14, Me.ContextMenuCut, Me.ContextMenuCopy, Me.ContextMenuPaste, Me.ContextMenuDelete, Me.ToolStripSeparator8, Me.ContextMenuAddColdEndingIndicator, Me.ContextMenuRemoveColdEndingIndicator, Me.ToolStripSeparator12, Me.ContextMenuAddDontPlayIndicator, Me.ContextMenuRemoveDontPlayIndicator, Me.ToolStripSeparator13, Me.ContextMenuAddLeadingTheToFileName, Me.ContextMenuRemoveLeadingTheFromFileName, Me.ToolStripSeparator2, Me.ContextMenuOpenFile, Me.ContextMenuEditAudioFile, Me.ContextMenuSeparatorTop, Me.ContextMenuProperties, Me.ToolStripSeparator1, Me.ContextMenuId3V1Delete, Me.ContextMenuId3V2Delete})
        Me.ContextMenuListView.Name = "mnuPopup"
        Me.ContextMenuListView.Size = New System.Drawing.Size(348, 536)
        '
        'ContextMenuPlay
        '
        Me.ContextMenuPlay.Enabled = False
        Me.ContextMenuPlay.Image = My.Resources.Resources.Play
        Me.ContextMenuPlay.Name = "ContextMenuPlay"
        Me.ContextMenuPlay.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.ContextMenuPlay.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuPlay.Text = "Play"
        '
        'ContextMenuPlayEnding
        '
        Me.ContextMenuPlayEnding.Enabled = False
        Me.ContextMenuPlayEnding.Image = My.Resources.Resources.Ending
        Me.ContextMenuPlayEnding.Name = "ContextMenuPlayEnding"
        Me.ContextMenuPlayEnding.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.ContextMenuPlayEnding.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuPlayEnding.Text = "Play Ending"
        '
        'ContextMenuPause
        '
        Me.ContextMenuPause.Image = My.Resources.Resources.Pause
        Me.ContextMenuPause.Name = "ContextMenuPause"
        Me.ContextMenuPause.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuPause.Text = "Pause"
        '
        'ContextMenuStop
        '
        Me.ContextMenuStop.Image = My.Resources.Resources._Stop
        Me.ContextMenuStop.Name = "ContextMenuStop"
        Me.ContextMenuStop.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuStop.Text = "Stop"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(344, 6)
        '
        'ContextMenuRename
        '
        Me.ContextMenuRename.Enabled = False
        Me.ContextMenuRename.Name = "ContextMenuRename"
        Me.ContextMenuRename.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ContextMenuRename.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuRename.Text = "Rename"
        '
        'ContextMenuRenameFromTag
        '
        Me.ContextMenuRenameFromTag.Enabled = False
        Me.ContextMenuRenameFromTag.Name = "ContextMenuRenameFromTag"
        Me.ContextMenuRenameFromTag.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuRenameFromTag.Text = "Rename from Tag"
        '
        'ContextMenuCleanupFilename
        '
        Me.ContextMenuCleanupFilename.Enabled = False
        Me.ContextMenuCleanupFilename.Name = "ContextMenuCleanupFilename"
        Me.ContextMenuCleanupFilename.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.ContextMenuCleanupFilename.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuCleanupFilename.Text = "Cleanup Filename"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(344, 6)
        '
        'ContextMenuCut
        '
        Me.ContextMenuCut.Enabled = False
        Me.ContextMenuCut.Image = My.Resources.Resources.Cut
        Me.ContextMenuCut.Name = "ContextMenuCut"
        Me.ContextMenuCut.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuCut.Text = "Cut"
        Me.ContextMenuCut.Visible = False
        '
        'ContextMenuCopy
        '
        Me.ContextMenuCopy.Enabled = False
        Me.ContextMenuCopy.Image = My.Resources.Resources.Copy
        Me.ContextMenuCopy.Name = "ContextMenuCopy"
        Me.ContextMenuCopy.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuCopy.Text = "Copy"
        Me.ContextMenuCopy.Visible = False
        '
        'ContextMenuPaste
        '
        Me.ContextMenuPaste.Enabled = False
        Me.ContextMenuPaste.Image = My.Resources.Resources.Paste
        Me.ContextMenuPaste.Name = "ContextMenuPaste"
        Me.ContextMenuPaste.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuPaste.Text = "Paste"
        Me.ContextMenuPaste.Visible = False
        '
        'ContextMenuDelete
        '
        Me.ContextMenuDelete.Enabled = False
        Me.ContextMenuDelete.Image = My.Resources.Resources.Delete_Red
        Me.ContextMenuDelete.Name = "ContextMenuDelete"
        Me.ContextMenuDelete.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.ContextMenuDelete.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuDelete.Text = "Delete"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(344, 6)
        '
        'ContextMenuAddColdEndingIndicator
        '
        Me.ContextMenuAddColdEndingIndicator.Enabled = False
        Me.ContextMenuAddColdEndingIndicator.Name = "ContextMenuAddColdEndingIndicator"
        Me.ContextMenuAddColdEndingIndicator.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.ContextMenuAddColdEndingIndicator.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuAddColdEndingIndicator.Text = "Add Cold Ending Indicator ""~c"" to File Name"
        '
        'ContextMenuRemoveColdEndingIndicator
        '
        Me.ContextMenuRemoveColdEndingIndicator.Enabled = False
        Me.ContextMenuRemoveColdEndingIndicator.Name = "ContextMenuRemoveColdEndingIndicator"
        Me.ContextMenuRemoveColdEndingIndicator.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuRemoveColdEndingIndicator.Text = "Remove Cold Ending Indicator ""~c"" from File Name"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(344, 6)
        Me.ToolStripSeparator12.Visible = False
        '
        'ContextMenuAddDontPlayIndicator
        '
        Me.ContextMenuAddDontPlayIndicator.Enabled = False
        Me.ContextMenuAddDontPlayIndicator.Name = "ContextMenuAddDontPlayIndicator"
        Me.ContextMenuAddDontPlayIndicator.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuAddDontPlayIndicator.Text = "Add Don't Play Indicator ""!"" to File Name"
        Me.ContextMenuAddDontPlayIndicator.Visible = False
        '
        'ContextMenuRemoveDontPlayIndicator
        '
        Me.ContextMenuRemoveDontPlayIndicator.Enabled = False
        Me.ContextMenuRemoveDontPlayIndicator.Name = "ContextMenuRemoveDontPlayIndicator"
        Me.ContextMenuRemoveDontPlayIndicator.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuRemoveDontPlayIndicator.Text = "Remove Don't Play Indicator ""!"" from File Name"
        Me.ContextMenuRemoveDontPlayIndicator.Visible = False
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(344, 6)
        '
        'ContextMenuAddLeadingTheToFileName
        '
        Me.ContextMenuAddLeadingTheToFileName.Enabled = False
        Me.ContextMenuAddLeadingTheToFileName.Name = "ContextMenuAddLeadingTheToFileName"
        Me.ContextMenuAddLeadingTheToFileName.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuAddLeadingTheToFileName.Text = "Add Leading ""The"" to File Name"
        '
        'ContextMenuRemoveLeadingTheFromFileName
        '
        Me.ContextMenuRemoveLeadingTheFromFileName.Enabled = False
        Me.ContextMenuRemoveLeadingTheFromFileName.Name = "ContextMenuRemoveLeadingTheFromFileName"
        Me.ContextMenuRemoveLeadingTheFromFileName.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuRemoveLeadingTheFromFileName.Text = "Remove Leading ""The"" from File Name"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(344, 6)
        '
        'ContextMenuOpenFile
        '
        Me.ContextMenuOpenFile.Enabled = False
        Me.ContextMenuOpenFile.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuOpenFile.Name = "ContextMenuOpenFile"
        Me.ContextMenuOpenFile.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuOpenFile.Text = "Open File"
        '
        'ContextMenuEditAudioFile
        '
        Me.ContextMenuEditAudioFile.Enabled = False
        Me.ContextMenuEditAudioFile.Name = "ContextMenuEditAudioFile"
        Me.ContextMenuEditAudioFile.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuEditAudioFile.Text = "Edit Audio File"
        '
        'ContextMenuSeparatorTop
        '
        Me.ContextMenuSeparatorTop.Name = "ContextMenuSeparatorTop"
        Me.ContextMenuSeparatorTop.Size = New System.Drawing.Size(344, 6)
        '
        'ContextMenuProperties
        '
        Me.ContextMenuProperties.Enabled = False
        Me.ContextMenuProperties.Name = "ContextMenuProperties"
        Me.ContextMenuProperties.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuProperties.Text = "Properties"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(344, 6)
        '
        'ContextMenuId3V1Delete
        '
        Me.ContextMenuId3V1Delete.Enabled = False
        Me.ContextMenuId3V1Delete.Image = My.Resources.Resources.ID3v1_16x16_trans
        Me.ContextMenuId3V1Delete.Name = "ContextMenuId3V1Delete"
        Me.ContextMenuId3V1Delete.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuId3V1Delete.Text = "Delete ID3v1 Tag"
        '
        'ContextMenuId3V2Delete
        '
        Me.ContextMenuId3V2Delete.Enabled = False
        Me.ContextMenuId3V2Delete.Image = My.Resources.Resources.ID3v2_16x16_trans
        Me.ContextMenuId3V2Delete.Name = "ContextMenuId3V2Delete"
        Me.ContextMenuId3V2Delete.Size = New System.Drawing.Size(347, 22)
        Me.ContextMenuId3V2Delete.Text = "Delete ID3v2 Tag"
        '
        'ImageListFile
        '
        Me.ImageListFile.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListFile.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListFile.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolStripStatusLabelStatus
        '
        Me.ToolStripStatusLabelStatus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripStatusLabelStatus.Name = "ToolStripStatusLabelStatus"
        Me.ToolStripStatusLabelStatus.Size = New System.Drawing.Size(953, 17)
        Me.ToolStripStatusLabelStatus.Spring = True
        Me.ToolStripStatusLabelStatus.Text = """Computer"" 10 Objects"
        Me.ToolStripStatusLabelStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelTagInfo
        '
        Me.PanelTagInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelTagInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelTagInfo.Controls.Add(Me.ButtonSaveAlbumArt)
        Me.PanelTagInfo.Controls.Add(Me.PanelAlbumArt)
        Me.PanelTagInfo.Controls.Add(Me.TextBoxCopyright)
        Me.PanelTagInfo.Controls.Add(Me.LabelCopyright)
        Me.PanelTagInfo.Controls.Add(Me.TextBoxComposer)
        Me.PanelTagInfo.Controls.Add(Me.LabelComposer)
        Me.PanelTagInfo.Controls.Add(Me.ButtonAddAlbumArt)
        Me.PanelTagInfo.Controls.Add(Me.ButtonRemoveAlbumArt)
        Me.PanelTagInfo.Controls.Add(Me.ButtonRenameFromTag)
        Me.PanelTagInfo.Controls.Add(Me.TextBoxTag)
        Me.PanelTagInfo.Controls.Add(Me.LabelTag)
        Me.PanelTagInfo.Controls.Add(Me.ButtonCopyFromFilename)
        Me.PanelTagInfo.Controls.Add(Me.ButtonAddGenre)
        Me.PanelTagInfo.Controls.Add(Me.ComboBoxGenre)
        Me.PanelTagInfo.Controls.Add(Me.TextBoxYear)
        Me.PanelTagInfo.Controls.Add(Me.ButtonSaveTag)
        Me.PanelTagInfo.Controls.Add(Me.TextBoxTrack)
        Me.PanelTagInfo.Controls.Add(Me.LabelYear)
        Me.PanelTagInfo.Controls.Add(Me.LabelGenre)
        Me.PanelTagInfo.Controls.Add(Me.LabelTrack)
        Me.PanelTagInfo.Controls.Add(Me.TextBoxTitle)
        Me.PanelTagInfo.Controls.Add(Me.TextBoxArtist)
        Me.PanelTagInfo.Controls.Add(Me.TextBoxAlbum)
        Me.PanelTagInfo.Controls.Add(Me.TextBoxComment)
        Me.PanelTagInfo.Controls.Add(Me.LabelTitle)
        Me.PanelTagInfo.Controls.Add(Me.LabelArtist)
        Me.PanelTagInfo.Controls.Add(Me.LabelAlbum)
        Me.PanelTagInfo.Controls.Add(Me.LabelComment)
        Me.PanelTagInfo.Location = New System.Drawing.Point(0, 3)
        Me.PanelTagInfo.Name = "PanelTagInfo"
        Me.PanelTagInfo.Size = New System.Drawing.Size(984, 133)
        Me.PanelTagInfo.TabIndex = 0
        '
        'ButtonSaveAlbumArt
        '
        Me.ButtonSaveAlbumArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonSaveAlbumArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSaveAlbumArt.Location = New System.Drawing.Point(133, 0)
        Me.ButtonSaveAlbumArt.Name = "ButtonSaveAlbumArt"
        Me.ButtonSaveAlbumArt.Size = New System.Drawing.Size(72, 24)
        Me.ButtonSaveAlbumArt.TabIndex = 35
        Me.ButtonSaveAlbumArt.Text = "Save"
        Me.ButtonSaveAlbumArt.UseVisualStyleBackColor = True
        '
        'PanelAlbumArt
        '
        Me.PanelAlbumArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelAlbumArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelAlbumArt.Controls.Add(Me.PictureBoxAlbumArt)
        Me.PanelAlbumArt.Controls.Add(Me.LabelNoImage)
        Me.PanelAlbumArt.Location = New System.Drawing.Point(12, 0)
        Me.PanelAlbumArt.Name = "PanelAlbumArt"
        Me.PanelAlbumArt.Size = New System.Drawing.Size(115, 115)
        Me.PanelAlbumArt.TabIndex = 34
        '
        'PictureBoxAlbumArt
        '
        Me.PictureBoxAlbumArt.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxAlbumArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxAlbumArt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBoxAlbumArt.Location = New System.Drawing.Point(0, 0)
        Me.PictureBoxAlbumArt.Name = "PictureBoxAlbumArt"
        Me.PictureBoxAlbumArt.Size = New System.Drawing.Size(113, 113)
        Me.PictureBoxAlbumArt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAlbumArt.TabIndex = 35
        Me.PictureBoxAlbumArt.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxAlbumArt, "Click  for larger image")
        Me.PictureBoxAlbumArt.Visible = False
        '
        'LabelNoImage
        '
        Me.LabelNoImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelNoImage.Location = New System.Drawing.Point(0, 0)
        Me.LabelNoImage.Name = "LabelNoImage"
        Me.LabelNoImage.Size = New System.Drawing.Size(113, 113)
        Me.LabelNoImage.TabIndex = 34
        Me.LabelNoImage.Text = "No Image"
        Me.LabelNoImage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBoxCopyright
        '
        Me.TextBoxCopyright.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCopyright.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxCopyright.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxCopyright.Enabled = False
        Me.TextBoxCopyright.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxCopyright.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxCopyright.Location = New System.Drawing.Point(630, 61)
        Me.TextBoxCopyright.MaxLength = 0
        Me.TextBoxCopyright.Name = "TextBoxCopyright"
        Me.TextBoxCopyright.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBoxCopyright.Size = New System.Drawing.Size(219, 23)
        Me.TextBoxCopyright.TabIndex = 32
        '
        'LabelCopyright
        '
        Me.LabelCopyright.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.BackColor = System.Drawing.Color.Transparent
        Me.LabelCopyright.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelCopyright.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopyright.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelCopyright.Location = New System.Drawing.Point(564, 65)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelCopyright.Size = New System.Drawing.Size(60, 15)
        Me.LabelCopyright.TabIndex = 31
        Me.LabelCopyright.Text = "Copyright"
        Me.LabelCopyright.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBoxComposer
        '
        Me.TextBoxComposer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxComposer.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxComposer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxComposer.Enabled = False
        Me.TextBoxComposer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxComposer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxComposer.Location = New System.Drawing.Point(329, 61)
        Me.TextBoxComposer.MaxLength = 0
        Me.TextBoxComposer.Name = "TextBoxComposer"
        Me.TextBoxComposer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBoxComposer.Size = New System.Drawing.Size(219, 23)
        Me.TextBoxComposer.TabIndex = 30
        '
        'LabelComposer
        '
        Me.LabelComposer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelComposer.AutoSize = True
        Me.LabelComposer.BackColor = System.Drawing.Color.Transparent
        Me.LabelComposer.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelComposer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelComposer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelComposer.Location = New System.Drawing.Point(261, 65)
        Me.LabelComposer.Name = "LabelComposer"
        Me.LabelComposer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelComposer.Size = New System.Drawing.Size(62, 15)
        Me.LabelComposer.TabIndex = 29
        Me.LabelComposer.Text = "Composer"
        Me.LabelComposer.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ButtonAddAlbumArt
        '
        Me.ButtonAddAlbumArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddAlbumArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAddAlbumArt.Enabled = False
        Me.ButtonAddAlbumArt.Location = New System.Drawing.Point(133, 91)
        Me.ButtonAddAlbumArt.Name = "ButtonAddAlbumArt"
        Me.ButtonAddAlbumArt.Size = New System.Drawing.Size(72, 24)
        Me.ButtonAddAlbumArt.TabIndex = 0
        Me.ButtonAddAlbumArt.Text = "Add"
        Me.ToolTip1.SetToolTip(Me.ButtonAddAlbumArt, "Add album art from file")
        Me.ButtonAddAlbumArt.UseVisualStyleBackColor = True
        '
        'ButtonRemoveAlbumArt
        '
        Me.ButtonRemoveAlbumArt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonRemoveAlbumArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRemoveAlbumArt.Enabled = False
        Me.ButtonRemoveAlbumArt.Location = New System.Drawing.Point(132, 45)
        Me.ButtonRemoveAlbumArt.Name = "ButtonRemoveAlbumArt"
        Me.ButtonRemoveAlbumArt.Size = New System.Drawing.Size(72, 24)
        Me.ButtonRemoveAlbumArt.TabIndex = 24
        Me.ButtonRemoveAlbumArt.Text = "Remove"
        Me.ButtonRemoveAlbumArt.UseVisualStyleBackColor = True
        '
        'ButtonRenameFromTag
        '
        Me.ButtonRenameFromTag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRenameFromTag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRenameFromTag.Enabled = False
        Me.ButtonRenameFromTag.Location = New System.Drawing.Point(630, 90)
        Me.ButtonRenameFromTag.Name = "ButtonRenameFromTag"
        Me.ButtonRenameFromTag.Size = New System.Drawing.Size(120, 24)
        Me.ButtonRenameFromTag.TabIndex = 22
        Me.ButtonRenameFromTag.Text = "Rename from Tag"
        Me.ButtonRenameFromTag.UseVisualStyleBackColor = True
        '
        'TextBoxTag
        '
        Me.TextBoxTag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTag.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxTag.Enabled = False
        Me.TextBoxTag.Location = New System.Drawing.Point(905, 1)
        Me.TextBoxTag.Name = "TextBoxTag"
        Me.TextBoxTag.ReadOnly = True
        Me.TextBoxTag.Size = New System.Drawing.Size(65, 23)
        Me.TextBoxTag.TabIndex = 18
        Me.TextBoxTag.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTag
        '
        Me.LabelTag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTag.AutoSize = True
        Me.LabelTag.BackColor = System.Drawing.Color.Transparent
        Me.LabelTag.Location = New System.Drawing.Point(872, 5)
        Me.LabelTag.Name = "LabelTag"
        Me.LabelTag.Size = New System.Drawing.Size(27, 15)
        Me.LabelTag.TabIndex = 17
        Me.LabelTag.Text = "Tag"
        '
        'ButtonCopyFromFilename
        '
        Me.ButtonCopyFromFilename.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCopyFromFilename.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCopyFromFilename.Enabled = False
        Me.ButtonCopyFromFilename.Location = New System.Drawing.Point(756, 90)
        Me.ButtonCopyFromFilename.Name = "ButtonCopyFromFilename"
        Me.ButtonCopyFromFilename.Size = New System.Drawing.Size(136, 24)
        Me.ButtonCopyFromFilename.TabIndex = 19
        Me.ButtonCopyFromFilename.Text = "Copy from File Name"
        Me.ButtonCopyFromFilename.UseVisualStyleBackColor = True
        '
        'ButtonAddGenre
        '
        Me.ButtonAddGenre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddGenre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAddGenre.Enabled = False
        Me.ButtonAddGenre.Location = New System.Drawing.Point(898, 30)
        Me.ButtonAddGenre.Name = "ButtonAddGenre"
        Me.ButtonAddGenre.Size = New System.Drawing.Size(72, 24)
        Me.ButtonAddGenre.TabIndex = 15
        Me.ButtonAddGenre.Text = "Add Genre"
        Me.ButtonAddGenre.UseVisualStyleBackColor = True
        '
        'ComboBoxGenre
        '
        Me.ComboBoxGenre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxGenre.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.ComboBoxGenre.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBoxGenre.Enabled = False
        Me.ComboBoxGenre.FormattingEnabled = True
        Me.ComboBoxGenre.Location = New System.Drawing.Point(794, 31)
        Me.ComboBoxGenre.Name = "ComboBoxGenre"
        Me.ComboBoxGenre.Size = New System.Drawing.Size(98, 23)
        Me.ComboBoxGenre.Sorted = True
        Me.ComboBoxGenre.TabIndex = 11
        '
        'TextBoxYear
        '
        Me.TextBoxYear.AcceptsReturn = True
        Me.TextBoxYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxYear.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxYear.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxYear.Enabled = False
        Me.TextBoxYear.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxYear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxYear.Location = New System.Drawing.Point(703, 31)
        Me.TextBoxYear.MaxLength = 0
        Me.TextBoxYear.Name = "TextBoxYear"
        Me.TextBoxYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBoxYear.Size = New System.Drawing.Size(41, 23)
        Me.TextBoxYear.TabIndex = 9
        Me.TextBoxYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonSaveTag
        '
        Me.ButtonSaveTag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSaveTag.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ButtonSaveTag.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSaveTag.Enabled = False
        Me.ButtonSaveTag.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSaveTag.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonSaveTag.Location = New System.Drawing.Point(898, 90)
        Me.ButtonSaveTag.Name = "ButtonSaveTag"
        Me.ButtonSaveTag.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonSaveTag.Size = New System.Drawing.Size(72, 24)
        Me.ButtonSaveTag.TabIndex = 14
        Me.ButtonSaveTag.Text = "Save Tag"
        Me.ToolTip1.SetToolTip(Me.ButtonSaveTag, "Save tag. Automatically saved in 5 seconds.")
        Me.ButtonSaveTag.UseVisualStyleBackColor = True
        '
        'TextBoxTrack
        '
        Me.TextBoxTrack.AcceptsReturn = True
        Me.TextBoxTrack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTrack.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxTrack.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxTrack.Enabled = False
        Me.TextBoxTrack.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTrack.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxTrack.Location = New System.Drawing.Point(630, 31)
        Me.TextBoxTrack.MaxLength = 0
        Me.TextBoxTrack.Name = "TextBoxTrack"
        Me.TextBoxTrack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBoxTrack.Size = New System.Drawing.Size(31, 23)
        Me.TextBoxTrack.TabIndex = 7
        Me.TextBoxTrack.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelYear
        '
        Me.LabelYear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelYear.AutoSize = True
        Me.LabelYear.BackColor = System.Drawing.Color.Transparent
        Me.LabelYear.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelYear.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelYear.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelYear.Location = New System.Drawing.Point(667, 35)
        Me.LabelYear.Name = "LabelYear"
        Me.LabelYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelYear.Size = New System.Drawing.Size(30, 15)
        Me.LabelYear.TabIndex = 8
        Me.LabelYear.Text = "Year"
        Me.LabelYear.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelGenre
        '
        Me.LabelGenre.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelGenre.AutoSize = True
        Me.LabelGenre.BackColor = System.Drawing.Color.Transparent
        Me.LabelGenre.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelGenre.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGenre.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelGenre.Location = New System.Drawing.Point(750, 35)
        Me.LabelGenre.Name = "LabelGenre"
        Me.LabelGenre.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelGenre.Size = New System.Drawing.Size(38, 15)
        Me.LabelGenre.TabIndex = 10
        Me.LabelGenre.Text = "Genre"
        Me.LabelGenre.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelTrack
        '
        Me.LabelTrack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTrack.AutoSize = True
        Me.LabelTrack.BackColor = System.Drawing.Color.Transparent
        Me.LabelTrack.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTrack.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTrack.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelTrack.Location = New System.Drawing.Point(578, 35)
        Me.LabelTrack.Name = "LabelTrack"
        Me.LabelTrack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTrack.Size = New System.Drawing.Size(46, 15)
        Me.LabelTrack.TabIndex = 6
        Me.LabelTrack.Text = "Track #"
        Me.LabelTrack.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBoxTitle
        '
        Me.TextBoxTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTitle.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxTitle.Enabled = False
        Me.TextBoxTitle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxTitle.Location = New System.Drawing.Point(329, 31)
        Me.TextBoxTitle.MaxLength = 0
        Me.TextBoxTitle.Name = "TextBoxTitle"
        Me.TextBoxTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBoxTitle.Size = New System.Drawing.Size(219, 23)
        Me.TextBoxTitle.TabIndex = 3
        '
        'TextBoxArtist
        '
        Me.TextBoxArtist.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxArtist.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxArtist.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxArtist.Enabled = False
        Me.TextBoxArtist.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxArtist.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxArtist.Location = New System.Drawing.Point(329, 1)
        Me.TextBoxArtist.MaxLength = 0
        Me.TextBoxArtist.Name = "TextBoxArtist"
        Me.TextBoxArtist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBoxArtist.Size = New System.Drawing.Size(219, 23)
        Me.TextBoxArtist.TabIndex = 1
        '
        'TextBoxAlbum
        '
        Me.TextBoxAlbum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAlbum.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAlbum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxAlbum.Enabled = False
        Me.TextBoxAlbum.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAlbum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxAlbum.Location = New System.Drawing.Point(630, 1)
        Me.TextBoxAlbum.MaxLength = 0
        Me.TextBoxAlbum.Name = "TextBoxAlbum"
        Me.TextBoxAlbum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBoxAlbum.Size = New System.Drawing.Size(219, 23)
        Me.TextBoxAlbum.TabIndex = 5
        '
        'TextBoxComment
        '
        Me.TextBoxComment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxComment.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxComment.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxComment.Enabled = False
        Me.TextBoxComment.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxComment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxComment.Location = New System.Drawing.Point(329, 91)
        Me.TextBoxComment.MaxLength = 0
        Me.TextBoxComment.Name = "TextBoxComment"
        Me.TextBoxComment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBoxComment.Size = New System.Drawing.Size(219, 23)
        Me.TextBoxComment.TabIndex = 13
        '
        'LabelTitle
        '
        Me.LabelTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTitle.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelTitle.Location = New System.Drawing.Point(293, 35)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTitle.Size = New System.Drawing.Size(30, 15)
        Me.LabelTitle.TabIndex = 2
        Me.LabelTitle.Text = "Title"
        Me.LabelTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelArtist
        '
        Me.LabelArtist.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelArtist.AutoSize = True
        Me.LabelArtist.BackColor = System.Drawing.Color.Transparent
        Me.LabelArtist.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelArtist.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelArtist.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelArtist.Location = New System.Drawing.Point(288, 5)
        Me.LabelArtist.Name = "LabelArtist"
        Me.LabelArtist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelArtist.Size = New System.Drawing.Size(35, 15)
        Me.LabelArtist.TabIndex = 0
        Me.LabelArtist.Text = "Artist"
        Me.LabelArtist.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelAlbum
        '
        Me.LabelAlbum.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelAlbum.AutoSize = True
        Me.LabelAlbum.BackColor = System.Drawing.Color.Transparent
        Me.LabelAlbum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelAlbum.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAlbum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelAlbum.Location = New System.Drawing.Point(581, 5)
        Me.LabelAlbum.Name = "LabelAlbum"
        Me.LabelAlbum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelAlbum.Size = New System.Drawing.Size(43, 15)
        Me.LabelAlbum.TabIndex = 4
        Me.LabelAlbum.Text = "Album"
        Me.LabelAlbum.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelComment
        '
        Me.LabelComment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelComment.AutoSize = True
        Me.LabelComment.BackColor = System.Drawing.Color.Transparent
        Me.LabelComment.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelComment.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelComment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LabelComment.Location = New System.Drawing.Point(262, 95)
        Me.LabelComment.Name = "LabelComment"
        Me.LabelComment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelComment.Size = New System.Drawing.Size(61, 15)
        Me.LabelComment.TabIndex = 12
        Me.LabelComment.Text = "Comment"
        Me.LabelComment.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ImageListTreeView
        '
        Me.ImageListTreeView.ImageStream = CType(resources.GetObject("ImageListTreeView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListTreeView.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListTreeView.Images.SetKeyName(0, "OpticalDrive.png")
        Me.ImageListTreeView.Images.SetKeyName(1, "FixedDrive.png")
        Me.ImageListTreeView.Images.SetKeyName(2, "RamDrive.png")
        Me.ImageListTreeView.Images.SetKeyName(3, "RemoteDrive.png")
        Me.ImageListTreeView.Images.SetKeyName(4, "FloppyDrive.png")
        Me.ImageListTreeView.Images.SetKeyName(5, "UsbDrive.png")
        Me.ImageListTreeView.Images.SetKeyName(6, "WindowsDrive.png")
        Me.ImageListTreeView.Images.SetKeyName(7, "FolderClosed.png")
        Me.ImageListTreeView.Images.SetKeyName(8, "FolderOpen.png")
        '
        'ImageListListView
        '
        Me.ImageListListView.ImageStream = CType(resources.GetObject("ImageListListView.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListListView.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListListView.Images.SetKeyName(0, "NormalFile.png")
        Me.ImageListListView.Images.SetKeyName(1, "NormalFile.png")
        Me.ImageListListView.Images.SetKeyName(2, "SoundFile.png")
        '
        'ImageListIconConverter16
        '
        Me.ImageListIconConverter16.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListIconConverter16.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListIconConverter16.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageListIconConverter32
        '
        Me.ImageListIconConverter32.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListIconConverter32.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageListIconConverter32.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolStripMain
        '
        Me.ToolStripMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripMain.AutoSize = False
        Me.ToolStripMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripMain.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripMain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButtonFile, Me.ToolStripDropDownButtonView, Me.ToolStripDropDownButtonOptions, Me.ToolStripDropDownButtonHelp, Me.ToolStripSeparator7, Me.ToolStripButtonRefresh, Me.ToolStripSeparator3, Me.ToolStripButtonPlay, Me.ToolStripButtonPlayEnding, Me.ToolStripButtonPause, Me.ToolStripButtonStop, Me.ToolStripSeparator4, Me.ToolStripLabelTotalTime, Me.ToolStripLabelSlash, Me.ToolStripLabelPosition, Me.ToolStripTrackBarPosition, Me.ToolStripButtonIncreaseVolume, Me.ToolStripButtonDecreaseVolume, Me.ToolStripLabelVolume, Me.ToolStripSeparator5})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(984, 25)
        Me.ToolStripMain.TabIndex = 0
        Me.ToolStripMain.Text = "ToolStrip1"
        '
        'ToolStripDropDownButtonFile
        '
        Me.ToolStripDropDownButtonFile.AutoToolTip = False
        Me.ToolStripDropDownButtonFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButtonFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuExit})
        Me.ToolStripDropDownButtonFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButtonFile.Name = "ToolStripDropDownButtonFile"
        Me.ToolStripDropDownButtonFile.Size = New System.Drawing.Size(38, 22)
        Me.ToolStripDropDownButtonFile.Text = "&File"
        '
        'MenuExit
        '
        Me.MenuExit.Name = "MenuExit"
        Me.MenuExit.Size = New System.Drawing.Size(92, 22)
        Me.MenuExit.Text = "E&xit"
        '
        'ToolStripDropDownButtonView
        '
        Me.ToolStripDropDownButtonView.AutoToolTip = False
        Me.ToolStripDropDownButtonView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuDetails, Me.MenuList, Me.MenuLargeIcons, Me.MenuSmallIcons})
        Me.ToolStripDropDownButtonView.Image = My.Resources.Resources.View
        Me.ToolStripDropDownButtonView.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButtonView.Name = "ToolStripDropDownButtonView"
        Me.ToolStripDropDownButtonView.Size = New System.Drawing.Size(61, 22)
        Me.ToolStripDropDownButtonView.Text = "View"
        Me.ToolStripDropDownButtonView.ToolTipText = "Change view of right pane."
        '
        'MenuDetails
        '
        Me.MenuDetails.Name = "MenuDetails"
        Me.MenuDetails.Size = New System.Drawing.Size(134, 22)
        Me.MenuDetails.Text = "&Details"
        '
        'MenuList
        '
        Me.MenuList.Name = "MenuList"
        Me.MenuList.Size = New System.Drawing.Size(134, 22)
        Me.MenuList.Text = "&List"
        '
        'MenuLargeIcons
        '
        Me.MenuLargeIcons.Name = "MenuLargeIcons"
        Me.MenuLargeIcons.Size = New System.Drawing.Size(134, 22)
        Me.MenuLargeIcons.Text = "Large &Icons"
        '
        'MenuSmallIcons
        '
        Me.MenuSmallIcons.Name = "MenuSmallIcons"
        Me.MenuSmallIcons.Size = New System.Drawing.Size(134, 22)
        Me.MenuSmallIcons.Text = "&Small Icons"
        '
        'ToolStripDropDownButtonOptions
        '
        Me.ToolStripDropDownButtonOptions.AutoToolTip = False
        Me.ToolStripDropDownButtonOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuAutoSizeColumns, Me.MenuHideColumns, Me.MenuSaveViewType, Me.ToolStripSeparator9, Me.MenuCopyFromFileName, Me.MenuRenameFromTag, Me.MenuCleanupFileName, Me.ToolStripSeparator10, Me.MenuSaveID3V1Tags, Me.ToolStripSeparator11, Me.MenuSetAudioEditor, Me.MenuPromptToCloseMediaPlayer})
        Me.ToolStripDropDownButtonOptions.Image = My.Resources.Resources.Options
        Me.ToolStripDropDownButtonOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButtonOptions.Name = "ToolStripDropDownButtonOptions"
        Me.ToolStripDropDownButtonOptions.Size = New System.Drawing.Size(78, 22)
        Me.ToolStripDropDownButtonOptions.Text = "&Options"
        Me.ToolStripDropDownButtonOptions.ToolTipText = "Set program options"
        '
        'MenuAutoSizeColumns
        '
        Me.MenuAutoSizeColumns.CheckOnClick = True
        Me.MenuAutoSizeColumns.Name = "MenuAutoSizeColumns"
        Me.MenuAutoSizeColumns.Size = New System.Drawing.Size(231, 22)
        Me.MenuAutoSizeColumns.Text = "&AutoSize Columns"
        '
        'MenuHideColumns
        '
        Me.MenuHideColumns.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuHideFileName, Me.MenuHideSize, Me.MenuHideType, Me.MenuHideDateModified, Me.MenuHideArt, Me.MenuHideArtist, Me.MenuHideTitle, Me.MenuHideDuration, Me.MenuHideAlbum, Me.MenuHideTrack, Me.MenuHideYear, Me.MenuHideGenre, Me.MenuHideComment, Me.MenuHideAudioFormat, Me.MenuHideBitRate, Me.MenuHideFrequency, Me.MenuHideTags, Me.MenuHideFullName})
        Me.MenuHideColumns.Name = "MenuHideColumns"
        Me.MenuHideColumns.Size = New System.Drawing.Size(231, 22)
        Me.MenuHideColumns.Text = "&Hide Columns"
        '
        'MenuHideFileName
        '
        Me.MenuHideFileName.Name = "MenuHideFileName"
        Me.MenuHideFileName.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideFileName.Text = "File Name"
        '
        'MenuHideSize
        '
        Me.MenuHideSize.Name = "MenuHideSize"
        Me.MenuHideSize.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideSize.Text = "Size"
        '
        'MenuHideType
        '
        Me.MenuHideType.Name = "MenuHideType"
        Me.MenuHideType.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideType.Text = "Type"
        '
        'MenuHideDateModified
        '
        Me.MenuHideDateModified.Name = "MenuHideDateModified"
        Me.MenuHideDateModified.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideDateModified.Text = "Date Modified"
        '
        'MenuHideArt
        '
        Me.MenuHideArt.Name = "MenuHideArt"
        Me.MenuHideArt.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideArt.Text = "Art"
        '
        'MenuHideArtist
        '
        Me.MenuHideArtist.Name = "MenuHideArtist"
        Me.MenuHideArtist.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideArtist.Text = "Artist"
        '
        'MenuHideTitle
        '
        Me.MenuHideTitle.Name = "MenuHideTitle"
        Me.MenuHideTitle.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideTitle.Text = "Title"
        '
        'MenuHideDuration
        '
        Me.MenuHideDuration.Name = "MenuHideDuration"
        Me.MenuHideDuration.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideDuration.Text = "Duration"
        '
        'MenuHideAlbum
        '
        Me.MenuHideAlbum.Name = "MenuHideAlbum"
        Me.MenuHideAlbum.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideAlbum.Text = "Album"
        '
        'MenuHideTrack
        '
        Me.MenuHideTrack.Name = "MenuHideTrack"
        Me.MenuHideTrack.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideTrack.Text = "Track"
        '
        'MenuHideYear
        '
        Me.MenuHideYear.Name = "MenuHideYear"
        Me.MenuHideYear.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideYear.Text = "Year"
        '
        'MenuHideGenre
        '
        Me.MenuHideGenre.Name = "MenuHideGenre"
        Me.MenuHideGenre.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideGenre.Text = "Genre"
        '
        'MenuHideComment
        '
        Me.MenuHideComment.Name = "MenuHideComment"
        Me.MenuHideComment.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideComment.Text = "Comment"
        '
        'MenuHideAudioFormat
        '
        Me.MenuHideAudioFormat.Name = "MenuHideAudioFormat"
        Me.MenuHideAudioFormat.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideAudioFormat.Text = "Audio Format"
        '
        'MenuHideBitRate
        '
        Me.MenuHideBitRate.Name = "MenuHideBitRate"
        Me.MenuHideBitRate.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideBitRate.Text = "Bit Rate"
        '
        'MenuHideFrequency
        '
        Me.MenuHideFrequency.Name = "MenuHideFrequency"
        Me.MenuHideFrequency.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideFrequency.Text = "Frequency"
        '
        'MenuHideTags
        '
        Me.MenuHideTags.Name = "MenuHideTags"
        Me.MenuHideTags.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideTags.Text = "Tags"
        '
        'MenuHideFullName
        '
        Me.MenuHideFullName.Name = "MenuHideFullName"
        Me.MenuHideFullName.Size = New System.Drawing.Size(149, 22)
        Me.MenuHideFullName.Text = "Full Name"
        '
        'MenuSaveViewType
        '
        Me.MenuSaveViewType.CheckOnClick = True
        Me.MenuSaveViewType.Name = "MenuSaveViewType"
        Me.MenuSaveViewType.Size = New System.Drawing.Size(231, 22)
        Me.MenuSaveViewType.Text = "&Save View Type"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(228, 6)
        '
        'MenuCopyFromFileName
        '
        Me.MenuCopyFromFileName.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuAssumeArtistTitle, Me.MenuAssumeArtistTitleTrack, Me.MenuAssumeTrackArtistTitle})
        Me.MenuCopyFromFileName.Name = "MenuCopyFromFileName"
        Me.MenuCopyFromFileName.Size = New System.Drawing.Size(231, 22)
        Me.MenuCopyFromFileName.Text = "&Copy from File Name"
        '
        'MenuAssumeArtistTitle
        '
        Me.MenuAssumeArtistTitle.Name = "MenuAssumeArtistTitle"
        Me.MenuAssumeArtistTitle.Size = New System.Drawing.Size(224, 22)
        Me.MenuAssumeArtistTitle.Text = "Assume: &Artist - Title"
        '
        'MenuAssumeArtistTitleTrack
        '
        Me.MenuAssumeArtistTitleTrack.Name = "MenuAssumeArtistTitleTrack"
        Me.MenuAssumeArtistTitleTrack.Size = New System.Drawing.Size(224, 22)
        Me.MenuAssumeArtistTitleTrack.Text = "Assume: &Artist - &Title - Track"
        '
        'MenuAssumeTrackArtistTitle
        '
        Me.MenuAssumeTrackArtistTitle.Name = "MenuAssumeTrackArtistTitle"
        Me.MenuAssumeTrackArtistTitle.Size = New System.Drawing.Size(224, 22)
        Me.MenuAssumeTrackArtistTitle.Text = "Assume: T&rack - Artist - Title"
        '
        'MenuRenameFromTag
        '
        Me.MenuRenameFromTag.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuIncludeTrackNumber})
        Me.MenuRenameFromTag.Name = "MenuRenameFromTag"
        Me.MenuRenameFromTag.Size = New System.Drawing.Size(231, 22)
        Me.MenuRenameFromTag.Text = "&Rename from Tag"
        '
        'MenuIncludeTrackNumber
        '
        Me.MenuIncludeTrackNumber.Name = "MenuIncludeTrackNumber"
        Me.MenuIncludeTrackNumber.Size = New System.Drawing.Size(192, 22)
        Me.MenuIncludeTrackNumber.Text = "Include &Track Number"
        '
        'MenuCleanupFileName
        '
        Me.MenuCleanupFileName.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuPreserveColdEndingIndicator})
        Me.MenuCleanupFileName.Name = "MenuCleanupFileName"
        Me.MenuCleanupFileName.Size = New System.Drawing.Size(231, 22)
        Me.MenuCleanupFileName.Text = "Cleanup &File Name"
        '
        'MenuPreserveColdEndingIndicator
        '
        Me.MenuPreserveColdEndingIndicator.Name = "MenuPreserveColdEndingIndicator"
        Me.MenuPreserveColdEndingIndicator.Size = New System.Drawing.Size(263, 22)
        Me.MenuPreserveColdEndingIndicator.Text = "&Preserve Cold Ending Indicator ""~c"""
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(228, 6)
        '
        'MenuSaveID3V1Tags
        '
        Me.MenuSaveID3V1Tags.Name = "MenuSaveID3V1Tags"
        Me.MenuSaveID3V1Tags.Size = New System.Drawing.Size(231, 22)
        Me.MenuSaveID3V1Tags.Text = "Save &ID3V1 Tags"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(228, 6)
        '
        'MenuSetAudioEditor
        '
        Me.MenuSetAudioEditor.Name = "MenuSetAudioEditor"
        Me.MenuSetAudioEditor.Size = New System.Drawing.Size(231, 22)
        Me.MenuSetAudioEditor.Text = "&Set Audio Editor"
        '
        'MenuPromptToCloseMediaPlayer
        '
        Me.MenuPromptToCloseMediaPlayer.Name = "MenuPromptToCloseMediaPlayer"
        Me.MenuPromptToCloseMediaPlayer.Size = New System.Drawing.Size(231, 22)
        Me.MenuPromptToCloseMediaPlayer.Text = "&Prompt to Close Media Player"
        '
        'ToolStripDropDownButtonHelp
        '
        Me.ToolStripDropDownButtonHelp.AutoToolTip = False
        Me.ToolStripDropDownButtonHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButtonHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuHelp, Me.MenuAbout})
        Me.ToolStripDropDownButtonHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButtonHelp.Name = "ToolStripDropDownButtonHelp"
        Me.ToolStripDropDownButtonHelp.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripDropDownButtonHelp.Text = "&Help"
        '
        'MenuHelp
        '
        Me.MenuHelp.Image = My.Resources.Resources.Help2
        Me.MenuHelp.Name = "MenuHelp"
        Me.MenuHelp.Size = New System.Drawing.Size(107, 22)
        Me.MenuHelp.Text = "&Help"
        '
        'MenuAbout
        '
        Me.MenuAbout.Image = My.Resources.Resources.Help1
        Me.MenuAbout.Name = "MenuAbout"
        Me.MenuAbout.Size = New System.Drawing.Size(107, 22)
        Me.MenuAbout.Text = "&About"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonRefresh
        '
        Me.ToolStripButtonRefresh.AutoToolTip = False
        Me.ToolStripButtonRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonRefresh.Image = My.Resources.Resources.Refresh
        Me.ToolStripButtonRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRefresh.Name = "ToolStripButtonRefresh"
        Me.ToolStripButtonRefresh.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonRefresh.Text = "ToolStripButton1"
        Me.ToolStripButtonRefresh.ToolTipText = "Refresh/Update Display"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonPlay
        '
        Me.ToolStripButtonPlay.AutoToolTip = False
        Me.ToolStripButtonPlay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonPlay.Enabled = False
        Me.ToolStripButtonPlay.Image = My.Resources.Resources.Play
        Me.ToolStripButtonPlay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPlay.Name = "ToolStripButtonPlay"
        Me.ToolStripButtonPlay.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonPlay.Text = "Play"
        Me.ToolStripButtonPlay.ToolTipText = "Play"
        '
        'ToolStripButtonPlayEnding
        '
        Me.ToolStripButtonPlayEnding.AutoToolTip = False
        Me.ToolStripButtonPlayEnding.Enabled = False
        Me.ToolStripButtonPlayEnding.Image = My.Resources.Resources.Ending
        Me.ToolStripButtonPlayEnding.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPlayEnding.Name = "ToolStripButtonPlayEnding"
        Me.ToolStripButtonPlayEnding.Size = New System.Drawing.Size(89, 22)
        Me.ToolStripButtonPlayEnding.Text = "Play Ending"
        Me.ToolStripButtonPlayEnding.ToolTipText = "Play Last 10 Seconds"
        '
        'ToolStripButtonPause
        '
        Me.ToolStripButtonPause.AutoToolTip = False
        Me.ToolStripButtonPause.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonPause.Image = My.Resources.Resources.Pause
        Me.ToolStripButtonPause.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPause.Name = "ToolStripButtonPause"
        Me.ToolStripButtonPause.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonPause.ToolTipText = "Pause"
        '
        'ToolStripButtonStop
        '
        Me.ToolStripButtonStop.AutoToolTip = False
        Me.ToolStripButtonStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonStop.Image = My.Resources.Resources._Stop
        Me.ToolStripButtonStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonStop.Name = "ToolStripButtonStop"
        Me.ToolStripButtonStop.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonStop.ToolTipText = "Stop"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabelTotalTime
        '
        Me.ToolStripLabelTotalTime.ForeColor = System.Drawing.Color.DarkGreen
        Me.ToolStripLabelTotalTime.Name = "ToolStripLabelTotalTime"
        Me.ToolStripLabelTotalTime.Size = New System.Drawing.Size(34, 22)
        Me.ToolStripLabelTotalTime.Text = "00:00"
        Me.ToolStripLabelTotalTime.ToolTipText = "Total Time"
        Me.ToolStripLabelTotalTime.Visible = False
        '
        'ToolStripLabelSlash
        '
        Me.ToolStripLabelSlash.Name = "ToolStripLabelSlash"
        Me.ToolStripLabelSlash.Size = New System.Drawing.Size(12, 22)
        Me.ToolStripLabelSlash.Text = "/"
        Me.ToolStripLabelSlash.Visible = False
        '
        'ToolStripLabelPosition
        '
        Me.ToolStripLabelPosition.ForeColor = System.Drawing.Color.DarkGreen
        Me.ToolStripLabelPosition.Name = "ToolStripLabelPosition"
        Me.ToolStripLabelPosition.Size = New System.Drawing.Size(34, 22)
        Me.ToolStripLabelPosition.Text = "00:00"
        Me.ToolStripLabelPosition.ToolTipText = "Elapsed Time"
        Me.ToolStripLabelPosition.Visible = False
        '
        'ToolStripTrackBarPosition
        '
        Me.ToolStripTrackBarPosition.AutoSize = False
        Me.ToolStripTrackBarPosition.Maximum = 10
        Me.ToolStripTrackBarPosition.Name = "ToolStripTrackBarPosition"
        Me.ToolStripTrackBarPosition.Size = New System.Drawing.Size(204, 20)
        Me.ToolStripTrackBarPosition.ToolTipText = "Position"
        Me.ToolStripTrackBarPosition.Visible = False
        '
        'ToolStripButtonIncreaseVolume
        '
        Me.ToolStripButtonIncreaseVolume.AutoToolTip = False
        Me.ToolStripButtonIncreaseVolume.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonIncreaseVolume.Image = My.Resources.Resources.Plus
        Me.ToolStripButtonIncreaseVolume.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonIncreaseVolume.Name = "ToolStripButtonIncreaseVolume"
        Me.ToolStripButtonIncreaseVolume.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonIncreaseVolume.ToolTipText = "Increase Volume"
        '
        'ToolStripButtonDecreaseVolume
        '
        Me.ToolStripButtonDecreaseVolume.AutoToolTip = False
        Me.ToolStripButtonDecreaseVolume.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDecreaseVolume.Image = My.Resources.Resources.Minus
        Me.ToolStripButtonDecreaseVolume.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDecreaseVolume.Name = "ToolStripButtonDecreaseVolume"
        Me.ToolStripButtonDecreaseVolume.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonDecreaseVolume.ToolTipText = "Decrease Volume"
        '
        'ToolStripLabelVolume
        '
        Me.ToolStripLabelVolume.Name = "ToolStripLabelVolume"
        Me.ToolStripLabelVolume.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabelVolume.Text = "Volume"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparatorPosition
        '
        Me.ToolStripSeparatorPosition.Name = "ToolStripSeparatorPosition"
        Me.ToolStripSeparatorPosition.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparatorPosition.Visible = False
        '
        'StatusStripMain
        '
        Me.StatusStripMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStripMain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelPicture, Me.ToolStripStatusLabelStatus, Me.ToolStripProgressBarMain})
        Me.StatusStripMain.Location = New System.Drawing.Point(0, 662)
        Me.StatusStripMain.Name = "StatusStripMain"
        Me.StatusStripMain.Size = New System.Drawing.Size(984, 22)
        Me.StatusStripMain.TabIndex = 1
        Me.StatusStripMain.Text = "StatusStrip1"
        '
        'ToolStripStatusLabelPicture
        '
        Me.ToolStripStatusLabelPicture.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripStatusLabelPicture.Image = My.Resources.Resources.Audio_Tag_Editor_16x16
        Me.ToolStripStatusLabelPicture.Name = "ToolStripStatusLabelPicture"
        Me.ToolStripStatusLabelPicture.Size = New System.Drawing.Size(16, 17)
        '
        'ToolStripProgressBarMain
        '
        Me.ToolStripProgressBarMain.Name = "ToolStripProgressBarMain"
        Me.ToolStripProgressBarMain.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBarMain.Visible = False
        '
        'TimerUpdate
        '
        Me.TimerUpdate.Interval = 250
        '
        'TimerSave
        '
        Me.TimerSave.Interval = 3000
        '
        'TimerCheckClipboard
        '
        Me.TimerCheckClipboard.Enabled = True
        Me.TimerCheckClipboard.Interval = 1000
        '
        'MainForm
        '
        Me.AcceptButton = Me.ButtonSaveTag
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(984, 684)
        Me.Controls.Add(Me.ToolStripMain)
        Me.Controls.Add(Me.StatusStripMain)
        Me.Controls.Add(Me.SplitContainerVertical)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(1000, 720)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Audio Tag Editor"
        Me.SplitContainerVertical.Panel1.ResumeLayout(False)
        Me.SplitContainerVertical.Panel2.ResumeLayout(False)
        Me.SplitContainerVertical.ResumeLayout(False)
        Me.SplitContainerHorizontal.Panel1.ResumeLayout(False)
        Me.SplitContainerHorizontal.Panel2.ResumeLayout(False)
        Me.SplitContainerHorizontal.ResumeLayout(False)
        Me.ContextMenuListView.ResumeLayout(False)
        Me.PanelTagInfo.ResumeLayout(False)
        Me.PanelTagInfo.PerformLayout()
        Me.PanelAlbumArt.ResumeLayout(False)
        CType(Me.PictureBoxAlbumArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.StatusStripMain.ResumeLayout(False)
        Me.StatusStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
