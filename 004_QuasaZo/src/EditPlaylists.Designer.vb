<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPlaylists
    Inherits TaskPanelBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If

            If _MediaPlayer IsNot Nothing Then
                _MediaPlayer.Close()
            End If

        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private WithEvents LabelSummary As System.Windows.Forms.Label
    Private WithEvents LabelSeparator As System.Windows.Forms.Label
    Private WithEvents LabelTitle As System.Windows.Forms.Label
    Private WithEvents PictureBoxPanel As System.Windows.Forms.PictureBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPlaylists))
        Me.LabelSummary = New System.Windows.Forms.Label()
        Me.LabelSeparator = New System.Windows.Forms.Label()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelPlaylistEditor = New System.Windows.Forms.Panel()
        Me.ListViewEditor = New System.Windows.Forms.ListView()
        Me.ContextMenuStripListView = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuPausePlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStopPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuInsertBlankLineAbove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuInsertBlankLineBelow = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuOpenAndInsertSoundFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuBrowseCategoriesAndInsertSoundFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageListLargeIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListSmallIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStripEditorTop = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonNewPlaylist = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonOpenPlaylist = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSaveAsPlaylist = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabelPlaylist = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButtonPreviousPlaylist = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonNextPlaylist = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonCut = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonCopy = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonInsertBlankLineAbove = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonInsertBlankLineBelow = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonOpenAndInsertSoundFile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonBrowseCategoriesAndInsertSoundFile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonPlay = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPause = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonStop = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonIncreaseVolume = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonDecreaseVolume = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabelVolume = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButtonOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItemAutoResizeColumns = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStripEditor = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelPlaylistImage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelFileName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelDateTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelSpacer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelTotalTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBarUpdate = New System.Windows.Forms.ToolStripProgressBar()
        Me.OpenFileDialogSelection = New System.Windows.Forms.OpenFileDialog()
        Me.PictureBoxPanel = New System.Windows.Forms.PictureBox()
        Me.TimerCheckListView = New System.Windows.Forms.Timer(Me.components)
        Me.LabelDateTime = New System.Windows.Forms.Label()
        Me.LabelRefresh = New System.Windows.Forms.Label()
        Me.PanelPlaylistEditor.SuspendLayout()
        Me.ContextMenuStripListView.SuspendLayout()
        Me.ToolStripEditorTop.SuspendLayout()
        Me.StatusStripEditor.SuspendLayout()
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelSummary
        '
        Me.LabelSummary.AutoSize = True
        Me.LabelSummary.BackColor = System.Drawing.Color.Transparent
        Me.LabelSummary.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSummary.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelSummary.Location = New System.Drawing.Point(87, 76)
        Me.LabelSummary.Name = "LabelSummary"
        Me.LabelSummary.Size = New System.Drawing.Size(155, 17)
        Me.LabelSummary.TabIndex = 1
        Me.LabelSummary.Text = "Edit and create playlists"
        '
        'LabelSeparator
        '
        Me.LabelSeparator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSeparator.BackColor = System.Drawing.Color.Black
        Me.LabelSeparator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSeparator.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LabelSeparator.Location = New System.Drawing.Point(87, 98)
        Me.LabelSeparator.Name = "LabelSeparator"
        Me.LabelSeparator.Size = New System.Drawing.Size(640, 3)
        Me.LabelSeparator.TabIndex = 0
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelTitle.Location = New System.Drawing.Point(87, 32)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(133, 25)
        Me.LabelTitle.TabIndex = 3
        Me.LabelTitle.Text = "Playlist Editor"
        '
        'PanelPlaylistEditor
        '
        Me.PanelPlaylistEditor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelPlaylistEditor.BackColor = System.Drawing.SystemColors.Control
        Me.PanelPlaylistEditor.Controls.Add(Me.ListViewEditor)
        Me.PanelPlaylistEditor.Controls.Add(Me.ToolStripEditorTop)
        Me.PanelPlaylistEditor.Controls.Add(Me.StatusStripEditor)
        Me.PanelPlaylistEditor.Location = New System.Drawing.Point(0, 125)
        Me.PanelPlaylistEditor.Name = "PanelPlaylistEditor"
        Me.PanelPlaylistEditor.Size = New System.Drawing.Size(748, 513)
        Me.PanelPlaylistEditor.TabIndex = 43
        '
        'ListViewEditor
        '
        Me.ListViewEditor.ContextMenuStrip = Me.ContextMenuStripListView
        Me.ListViewEditor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewEditor.GridLines = True
        Me.ListViewEditor.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewEditor.LargeImageList = Me.ImageListLargeIcons
        Me.ListViewEditor.Location = New System.Drawing.Point(0, 25)
        Me.ListViewEditor.MultiSelect = False
        Me.ListViewEditor.Name = "ListViewEditor"
        Me.ListViewEditor.Size = New System.Drawing.Size(748, 466)
        Me.ListViewEditor.SmallImageList = Me.ImageListSmallIcons
        Me.ListViewEditor.TabIndex = 1
        Me.ListViewEditor.UseCompatibleStateImageBehavior = False
        Me.ListViewEditor.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStripListView
        '
        Me.ContextMenuStripListView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuPlay, Me.ContextMenuPausePlay, Me.ContextMenuStopPlay, Me.ToolStripSeparator8, Me.ContextMenuCut, Me.ContextMenuCopy, Me.ContextMenuPaste, Me.ContextMenuDelete, Me.ToolStripSeparator9, Me.ContextMenuInsertBlankLineAbove, Me.ContextMenuInsertBlankLineBelow, Me.ToolStripSeparator10, Me.ContextMenuOpenAndInsertSoundFile, Me.ContextMenuBrowseCategoriesAndInsertSoundFile})
        Me.ContextMenuStripListView.Name = "ContextMenuStripListView"
        Me.ContextMenuStripListView.Size = New System.Drawing.Size(285, 264)
        '
        'ContextMenuPlay
        '
        Me.ContextMenuPlay.Enabled = False
        Me.ContextMenuPlay.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuPlay.Image = My.Resources.Resources.Play
        Me.ContextMenuPlay.Name = "ContextMenuPlay"
        Me.ContextMenuPlay.Size = New System.Drawing.Size(284, 22)
        Me.ContextMenuPlay.Text = "Play Selection"
        '
        'ContextMenuPausePlay
        '
        Me.ContextMenuPausePlay.Enabled = False
        Me.ContextMenuPausePlay.Image = My.Resources.Resources.Pause
        Me.ContextMenuPausePlay.Name = "ContextMenuPausePlay"
        Me.ContextMenuPausePlay.Size = New System.Drawing.Size(284, 22)
        Me.ContextMenuPausePlay.Text = "Pause Play"
        '
        'ContextMenuStopPlay
        '
        Me.ContextMenuStopPlay.Enabled = False
        Me.ContextMenuStopPlay.Image = My.Resources.Resources._Stop
        Me.ContextMenuStopPlay.Name = "ContextMenuStopPlay"
        Me.ContextMenuStopPlay.Size = New System.Drawing.Size(284, 22)
        Me.ContextMenuStopPlay.Text = "Stop Play"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(281, 6)
        '
        'ContextMenuCut
        '
        Me.ContextMenuCut.Enabled = False
        Me.ContextMenuCut.Image = My.Resources.Resources.Cut
        Me.ContextMenuCut.Name = "ContextMenuCut"
        Me.ContextMenuCut.Size = New System.Drawing.Size(284, 22)
        Me.ContextMenuCut.Text = "Cut"
        '
        'ContextMenuCopy
        '
        Me.ContextMenuCopy.Enabled = False
        Me.ContextMenuCopy.Image = My.Resources.Resources.Copy
        Me.ContextMenuCopy.Name = "ContextMenuCopy"
        Me.ContextMenuCopy.Size = New System.Drawing.Size(284, 22)
        Me.ContextMenuCopy.Text = "Copy"
        '
        'ContextMenuPaste
        '
        Me.ContextMenuPaste.Enabled = False
        Me.ContextMenuPaste.Image = My.Resources.Resources.Paste
        Me.ContextMenuPaste.Name = "ContextMenuPaste"
        Me.ContextMenuPaste.Size = New System.Drawing.Size(284, 22)
        Me.ContextMenuPaste.Text = "Paste"
        '
        'ContextMenuDelete
        '
        Me.ContextMenuDelete.Enabled = False
        Me.ContextMenuDelete.Image = My.Resources.Resources.Delete
        Me.ContextMenuDelete.Name = "ContextMenuDelete"
        Me.ContextMenuDelete.Size = New System.Drawing.Size(284, 22)
        Me.ContextMenuDelete.Text = "Delete"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(281, 6)
        '
        'ContextMenuInsertBlankLineAbove
        '
        Me.ContextMenuInsertBlankLineAbove.Enabled = False
        Me.ContextMenuInsertBlankLineAbove.Image = My.Resources.Resources.Above
        Me.ContextMenuInsertBlankLineAbove.Name = "ContextMenuInsertBlankLineAbove"
        Me.ContextMenuInsertBlankLineAbove.Size = New System.Drawing.Size(284, 22)
        Me.ContextMenuInsertBlankLineAbove.Text = "Insert Blank Line Above"
        '
        'ContextMenuInsertBlankLineBelow
        '
        Me.ContextMenuInsertBlankLineBelow.Enabled = False
        Me.ContextMenuInsertBlankLineBelow.Image = My.Resources.Resources.Below
        Me.ContextMenuInsertBlankLineBelow.Name = "ContextMenuInsertBlankLineBelow"
        Me.ContextMenuInsertBlankLineBelow.Size = New System.Drawing.Size(284, 22)
        Me.ContextMenuInsertBlankLineBelow.Text = "Insert Blank Line Below"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(281, 6)
        '
        'ContextMenuOpenAndInsertSoundFile
        '
        Me.ContextMenuOpenAndInsertSoundFile.Enabled = False
        Me.ContextMenuOpenAndInsertSoundFile.Image = My.Resources.Resources.Open
        Me.ContextMenuOpenAndInsertSoundFile.Name = "ContextMenuOpenAndInsertSoundFile"
        Me.ContextMenuOpenAndInsertSoundFile.Size = New System.Drawing.Size(284, 22)
        Me.ContextMenuOpenAndInsertSoundFile.Text = "Open and Insert Sound File"
        '
        'ContextMenuBrowseCategoriesAndInsertSoundFile
        '
        Me.ContextMenuBrowseCategoriesAndInsertSoundFile.Enabled = False
        Me.ContextMenuBrowseCategoriesAndInsertSoundFile.Image = My.Resources.Resources.Categories_16x16
        Me.ContextMenuBrowseCategoriesAndInsertSoundFile.Name = "ContextMenuBrowseCategoriesAndInsertSoundFile"
        Me.ContextMenuBrowseCategoriesAndInsertSoundFile.Size = New System.Drawing.Size(284, 22)
        Me.ContextMenuBrowseCategoriesAndInsertSoundFile.Text = "Browse Categories and Insert Sound File"
        '
        'ImageListLargeIcons
        '
        Me.ImageListLargeIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListLargeIcons.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListLargeIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageListSmallIcons
        '
        Me.ImageListSmallIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListSmallIcons.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListSmallIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'ToolStripEditorTop
        '
        Me.ToolStripEditorTop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonNewPlaylist, Me.ToolStripButtonOpenPlaylist, Me.ToolStripButtonSaveAsPlaylist, Me.ToolStripButtonSave, Me.ToolStripSeparator7, Me.ToolStripLabelPlaylist, Me.ToolStripButtonPreviousPlaylist, Me.ToolStripButtonNextPlaylist, Me.ToolStripSeparator1, Me.ToolStripButtonCut, Me.ToolStripButtonCopy, Me.ToolStripButtonPaste, Me.ToolStripButtonDelete, Me.ToolStripButtonInsertBlankLineAbove, Me.ToolStripButtonInsertBlankLineBelow, Me.ToolStripSeparator2, Me.ToolStripButtonOpenAndInsertSoundFile, Me.ToolStripButtonBrowseCategoriesAndInsertSoundFile, Me.ToolStripSeparator3, Me.ToolStripButtonPlay, Me.ToolStripButtonPause, Me.ToolStripButtonStop, Me.ToolStripSeparator4, Me.ToolStripButtonIncreaseVolume, Me.ToolStripButtonDecreaseVolume, Me.ToolStripLabelVolume, Me.ToolStripSeparator5, Me.ToolStripButtonRefresh, Me.ToolStripSeparator6, Me.ToolStripDropDownButtonOptions})
        Me.ToolStripEditorTop.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripEditorTop.Name = "ToolStripEditorTop"
        Me.ToolStripEditorTop.Size = New System.Drawing.Size(748, 25)
        Me.ToolStripEditorTop.TabIndex = 0
        Me.ToolStripEditorTop.Text = "ToolStrip1"
        '
        'ToolStripButtonNewPlaylist
        '
        Me.ToolStripButtonNewPlaylist.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonNewPlaylist.Image = My.Resources.Resources.NewPlaylist
        Me.ToolStripButtonNewPlaylist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonNewPlaylist.Name = "ToolStripButtonNewPlaylist"
        Me.ToolStripButtonNewPlaylist.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonNewPlaylist.Text = "New"
        Me.ToolStripButtonNewPlaylist.ToolTipText = "New Playlist"
        '
        'ToolStripButtonOpenPlaylist
        '
        Me.ToolStripButtonOpenPlaylist.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonOpenPlaylist.Image = My.Resources.Resources.OpenPlaylist
        Me.ToolStripButtonOpenPlaylist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonOpenPlaylist.Name = "ToolStripButtonOpenPlaylist"
        Me.ToolStripButtonOpenPlaylist.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonOpenPlaylist.Text = "Open"
        Me.ToolStripButtonOpenPlaylist.ToolTipText = "Open Playlist"
        '
        'ToolStripButtonSaveAsPlaylist
        '
        Me.ToolStripButtonSaveAsPlaylist.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSaveAsPlaylist.Enabled = False
        Me.ToolStripButtonSaveAsPlaylist.Image = My.Resources.Resources.SaveAsPlaylist
        Me.ToolStripButtonSaveAsPlaylist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSaveAsPlaylist.Name = "ToolStripButtonSaveAsPlaylist"
        Me.ToolStripButtonSaveAsPlaylist.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonSaveAsPlaylist.Text = "Save As"
        Me.ToolStripButtonSaveAsPlaylist.ToolTipText = "Save As Playlist"
        '
        'ToolStripButtonSave
        '
        Me.ToolStripButtonSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonSave.Enabled = False
        Me.ToolStripButtonSave.Image = My.Resources.Resources.Save
        Me.ToolStripButtonSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSave.Name = "ToolStripButtonSave"
        Me.ToolStripButtonSave.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonSave.Text = "Save"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabelPlaylist
        '
        Me.ToolStripLabelPlaylist.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripLabelPlaylist.Image = My.Resources.Resources.Playlist_16x16
        Me.ToolStripLabelPlaylist.Name = "ToolStripLabelPlaylist"
        Me.ToolStripLabelPlaylist.Size = New System.Drawing.Size(16, 22)
        Me.ToolStripLabelPlaylist.Text = "Playlist"
        Me.ToolStripLabelPlaylist.ToolTipText = "Playlist"
        '
        'ToolStripButtonPreviousPlaylist
        '
        Me.ToolStripButtonPreviousPlaylist.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonPreviousPlaylist.Enabled = False
        Me.ToolStripButtonPreviousPlaylist.Image = CType(resources.GetObject("ToolStripButtonPreviousPlaylist.Image"), System.Drawing.Image)
        Me.ToolStripButtonPreviousPlaylist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPreviousPlaylist.Name = "ToolStripButtonPreviousPlaylist"
        Me.ToolStripButtonPreviousPlaylist.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripButtonPreviousPlaylist.Text = "Previous"
        Me.ToolStripButtonPreviousPlaylist.ToolTipText = "Previous Playlist"
        '
        'ToolStripButtonNextPlaylist
        '
        Me.ToolStripButtonNextPlaylist.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButtonNextPlaylist.Enabled = False
        Me.ToolStripButtonNextPlaylist.Image = CType(resources.GetObject("ToolStripButtonNextPlaylist.Image"), System.Drawing.Image)
        Me.ToolStripButtonNextPlaylist.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonNextPlaylist.Name = "ToolStripButtonNextPlaylist"
        Me.ToolStripButtonNextPlaylist.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripButtonNextPlaylist.Text = "Next"
        Me.ToolStripButtonNextPlaylist.ToolTipText = "Next Playlist"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonCut
        '
        Me.ToolStripButtonCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonCut.Enabled = False
        Me.ToolStripButtonCut.Image = My.Resources.Resources.Cut
        Me.ToolStripButtonCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCut.Name = "ToolStripButtonCut"
        Me.ToolStripButtonCut.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonCut.Text = "ToolStripButton1"
        '
        'ToolStripButtonCopy
        '
        Me.ToolStripButtonCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonCopy.Enabled = False
        Me.ToolStripButtonCopy.Image = My.Resources.Resources.Copy
        Me.ToolStripButtonCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCopy.Name = "ToolStripButtonCopy"
        Me.ToolStripButtonCopy.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonCopy.Text = "ToolStripButton1"
        '
        'ToolStripButtonPaste
        '
        Me.ToolStripButtonPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonPaste.Enabled = False
        Me.ToolStripButtonPaste.Image = My.Resources.Resources.Paste
        Me.ToolStripButtonPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPaste.Name = "ToolStripButtonPaste"
        Me.ToolStripButtonPaste.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonPaste.Text = "ToolStripButton1"
        '
        'ToolStripButtonDelete
        '
        Me.ToolStripButtonDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDelete.Enabled = False
        Me.ToolStripButtonDelete.Image = My.Resources.Resources.Delete
        Me.ToolStripButtonDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDelete.Name = "ToolStripButtonDelete"
        Me.ToolStripButtonDelete.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonDelete.Text = "ToolStripButton1"
        '
        'ToolStripButtonInsertBlankLineAbove
        '
        Me.ToolStripButtonInsertBlankLineAbove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonInsertBlankLineAbove.Enabled = False
        Me.ToolStripButtonInsertBlankLineAbove.Image = My.Resources.Resources.Above
        Me.ToolStripButtonInsertBlankLineAbove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonInsertBlankLineAbove.Name = "ToolStripButtonInsertBlankLineAbove"
        Me.ToolStripButtonInsertBlankLineAbove.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonInsertBlankLineAbove.Text = "Insert Blank Line Above"
        '
        'ToolStripButtonInsertBlankLineBelow
        '
        Me.ToolStripButtonInsertBlankLineBelow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonInsertBlankLineBelow.Enabled = False
        Me.ToolStripButtonInsertBlankLineBelow.Image = My.Resources.Resources.Below
        Me.ToolStripButtonInsertBlankLineBelow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonInsertBlankLineBelow.Name = "ToolStripButtonInsertBlankLineBelow"
        Me.ToolStripButtonInsertBlankLineBelow.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonInsertBlankLineBelow.Text = "Insert Blank Line Below"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonOpenAndInsertSoundFile
        '
        Me.ToolStripButtonOpenAndInsertSoundFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonOpenAndInsertSoundFile.Enabled = False
        Me.ToolStripButtonOpenAndInsertSoundFile.Image = My.Resources.Resources.Open
        Me.ToolStripButtonOpenAndInsertSoundFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonOpenAndInsertSoundFile.Name = "ToolStripButtonOpenAndInsertSoundFile"
        Me.ToolStripButtonOpenAndInsertSoundFile.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonOpenAndInsertSoundFile.Text = "Open and Insert Sound File"
        '
        'ToolStripButtonBrowseCategoriesAndInsertSoundFile
        '
        Me.ToolStripButtonBrowseCategoriesAndInsertSoundFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonBrowseCategoriesAndInsertSoundFile.Enabled = False
        Me.ToolStripButtonBrowseCategoriesAndInsertSoundFile.Image = My.Resources.Resources.Categories_16x16
        Me.ToolStripButtonBrowseCategoriesAndInsertSoundFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonBrowseCategoriesAndInsertSoundFile.Name = "ToolStripButtonBrowseCategoriesAndInsertSoundFile"
        Me.ToolStripButtonBrowseCategoriesAndInsertSoundFile.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonBrowseCategoriesAndInsertSoundFile.Text = "Browse Categories and Insert Sound File"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonPlay
        '
        Me.ToolStripButtonPlay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonPlay.Enabled = False
        Me.ToolStripButtonPlay.Image = My.Resources.Resources.Play
        Me.ToolStripButtonPlay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPlay.Name = "ToolStripButtonPlay"
        Me.ToolStripButtonPlay.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonPlay.Text = "Play"
        '
        'ToolStripButtonPause
        '
        Me.ToolStripButtonPause.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonPause.Image = My.Resources.Resources.Pause
        Me.ToolStripButtonPause.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPause.Name = "ToolStripButtonPause"
        Me.ToolStripButtonPause.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonPause.Text = "Pause"
        '
        'ToolStripButtonStop
        '
        Me.ToolStripButtonStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonStop.Image = My.Resources.Resources._Stop
        Me.ToolStripButtonStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonStop.Name = "ToolStripButtonStop"
        Me.ToolStripButtonStop.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonStop.Text = "Stop"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonIncreaseVolume
        '
        Me.ToolStripButtonIncreaseVolume.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonIncreaseVolume.Enabled = False
        Me.ToolStripButtonIncreaseVolume.Image = My.Resources.Resources.Plus
        Me.ToolStripButtonIncreaseVolume.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonIncreaseVolume.Name = "ToolStripButtonIncreaseVolume"
        Me.ToolStripButtonIncreaseVolume.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonIncreaseVolume.Text = "Increase Volume"
        '
        'ToolStripButtonDecreaseVolume
        '
        Me.ToolStripButtonDecreaseVolume.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonDecreaseVolume.Enabled = False
        Me.ToolStripButtonDecreaseVolume.Image = My.Resources.Resources.Minus
        Me.ToolStripButtonDecreaseVolume.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonDecreaseVolume.Name = "ToolStripButtonDecreaseVolume"
        Me.ToolStripButtonDecreaseVolume.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonDecreaseVolume.Text = "Decrease Volume"
        '
        'ToolStripLabelVolume
        '
        Me.ToolStripLabelVolume.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabelVolume.Enabled = False
        Me.ToolStripLabelVolume.Name = "ToolStripLabelVolume"
        Me.ToolStripLabelVolume.Size = New System.Drawing.Size(48, 22)
        Me.ToolStripLabelVolume.Text = "Volume"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonRefresh
        '
        Me.ToolStripButtonRefresh.Enabled = False
        Me.ToolStripButtonRefresh.Image = My.Resources.Resources.Refresh
        Me.ToolStripButtonRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRefresh.Name = "ToolStripButtonRefresh"
        Me.ToolStripButtonRefresh.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripButtonRefresh.Text = "Refresh"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripDropDownButtonOptions
        '
        Me.ToolStripDropDownButtonOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButtonOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemAutoResizeColumns})
        Me.ToolStripDropDownButtonOptions.Image = My.Resources.Resources.Options
        Me.ToolStripDropDownButtonOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButtonOptions.Name = "ToolStripDropDownButtonOptions"
        Me.ToolStripDropDownButtonOptions.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripDropDownButtonOptions.Text = "Options"
        '
        'ToolStripMenuItemAutoResizeColumns
        '
        Me.ToolStripMenuItemAutoResizeColumns.Name = "ToolStripMenuItemAutoResizeColumns"
        Me.ToolStripMenuItemAutoResizeColumns.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripMenuItemAutoResizeColumns.Text = "Auto Resize Columns"
        '
        'StatusStripEditor
        '
        Me.StatusStripEditor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelPlaylistImage, Me.ToolStripStatusLabelFileName, Me.ToolStripStatusLabelDateTime, Me.ToolStripStatusLabelSpacer, Me.ToolStripStatusLabelTotalTime, Me.ToolStripProgressBarUpdate})
        Me.StatusStripEditor.Location = New System.Drawing.Point(0, 491)
        Me.StatusStripEditor.Name = "StatusStripEditor"
        Me.StatusStripEditor.Size = New System.Drawing.Size(748, 22)
        Me.StatusStripEditor.TabIndex = 2
        Me.StatusStripEditor.Text = "StatusStrip1"
        '
        'ToolStripStatusLabelPlaylistImage
        '
        Me.ToolStripStatusLabelPlaylistImage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripStatusLabelPlaylistImage.Image = My.Resources.Resources.Playlist_16x16
        Me.ToolStripStatusLabelPlaylistImage.Name = "ToolStripStatusLabelPlaylistImage"
        Me.ToolStripStatusLabelPlaylistImage.Size = New System.Drawing.Size(16, 17)
        '
        'ToolStripStatusLabelFileName
        '
        Me.ToolStripStatusLabelFileName.Name = "ToolStripStatusLabelFileName"
        Me.ToolStripStatusLabelFileName.Size = New System.Drawing.Size(0, 17)
        Me.ToolStripStatusLabelFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabelFileName.ToolTipText = "Playlist File Name"
        '
        'ToolStripStatusLabelDateTime
        '
        Me.ToolStripStatusLabelDateTime.Name = "ToolStripStatusLabelDateTime"
        Me.ToolStripStatusLabelDateTime.Size = New System.Drawing.Size(623, 17)
        Me.ToolStripStatusLabelDateTime.Spring = True
        Me.ToolStripStatusLabelDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabelSpacer
        '
        Me.ToolStripStatusLabelSpacer.Name = "ToolStripStatusLabelSpacer"
        Me.ToolStripStatusLabelSpacer.Size = New System.Drawing.Size(19, 17)
        Me.ToolStripStatusLabelSpacer.Text = "    "
        '
        'ToolStripStatusLabelTotalTime
        '
        Me.ToolStripStatusLabelTotalTime.AutoSize = False
        Me.ToolStripStatusLabelTotalTime.Image = My.Resources.Resources.Time
        Me.ToolStripStatusLabelTotalTime.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabelTotalTime.Name = "ToolStripStatusLabelTotalTime"
        Me.ToolStripStatusLabelTotalTime.Size = New System.Drawing.Size(75, 17)
        Me.ToolStripStatusLabelTotalTime.Text = "0:00:00"
        Me.ToolStripStatusLabelTotalTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripProgressBarUpdate
        '
        Me.ToolStripProgressBarUpdate.Name = "ToolStripProgressBarUpdate"
        Me.ToolStripProgressBarUpdate.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBarUpdate.Visible = False
        '
        'OpenFileDialogSelection
        '
        Me.OpenFileDialogSelection.Filter = """Sound Files|*.mp3;*.wma;*.wav"""
        '
        'PictureBoxPanel
        '
        Me.PictureBoxPanel.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPanel.Image = My.Resources.Resources.PlaylistEditor_48x48
        Me.PictureBoxPanel.Location = New System.Drawing.Point(22, 20)
        Me.PictureBoxPanel.Name = "PictureBoxPanel"
        Me.PictureBoxPanel.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxPanel.TabIndex = 18
        Me.PictureBoxPanel.TabStop = False
        '
        'TimerCheckListView
        '
        Me.TimerCheckListView.Enabled = True
        Me.TimerCheckListView.Interval = 500
        '
        'LabelDateTime
        '
        Me.LabelDateTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelDateTime.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDateTime.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelDateTime.Location = New System.Drawing.Point(398, 76)
        Me.LabelDateTime.Name = "LabelDateTime"
        Me.LabelDateTime.Size = New System.Drawing.Size(329, 18)
        Me.LabelDateTime.TabIndex = 2
        Me.LabelDateTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelRefresh
        '
        Me.LabelRefresh.AutoSize = True
        Me.LabelRefresh.BackColor = System.Drawing.Color.Transparent
        Me.LabelRefresh.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRefresh.ForeColor = System.Drawing.Color.Red
        Me.LabelRefresh.Location = New System.Drawing.Point(531, 51)
        Me.LabelRefresh.Name = "LabelRefresh"
        Me.LabelRefresh.Size = New System.Drawing.Size(196, 17)
        Me.LabelRefresh.TabIndex = 44
        Me.LabelRefresh.Text = "Refresh before saving changes"
        Me.LabelRefresh.Visible = False
        '
        'EditPlaylists
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.LabelDateTime)
        Me.Controls.Add(Me.LabelRefresh)
        Me.Controls.Add(Me.PanelPlaylistEditor)
        Me.Controls.Add(Me.LabelSummary)
        Me.Controls.Add(Me.LabelSeparator)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.PictureBoxPanel)
        Me.Name = "EditPlaylists"
        Me.Size = New System.Drawing.Size(748, 637)
        Me.PanelPlaylistEditor.ResumeLayout(False)
        Me.PanelPlaylistEditor.PerformLayout()
        Me.ContextMenuStripListView.ResumeLayout(False)
        Me.ToolStripEditorTop.ResumeLayout(False)
        Me.ToolStripEditorTop.PerformLayout()
        Me.StatusStripEditor.ResumeLayout(False)
        Me.StatusStripEditor.PerformLayout()
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelPlaylistEditor As System.Windows.Forms.Panel
    Friend WithEvents ListViewEditor As System.Windows.Forms.ListView
    Friend WithEvents ToolStripEditorTop As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusStripEditor As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripButtonNewPlaylist As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonOpenPlaylist As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSaveAsPlaylist As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonInsertBlankLineAbove As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonInsertBlankLineBelow As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageListSmallIcons As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuStripListView As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenFileDialogSelection As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripButtonOpenAndInsertSoundFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonBrowseCategoriesAndInsertSoundFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonPlay As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPause As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonIncreaseVolume As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonDecreaseVolume As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabelVolume As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabelPlaylist As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButtonPreviousPlaylist As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonNextPlaylist As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabelPlaylistImage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelFileName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelDateTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelTotalTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBarUpdate As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ImageListLargeIcons As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerCheckListView As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuPausePlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStopPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuInsertBlankLineAbove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuInsertBlankLineBelow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuOpenAndInsertSoundFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuBrowseCategoriesAndInsertSoundFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButtonOptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItemAutoResizeColumns As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents LabelDateTime As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabelSpacer As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents LabelRefresh As System.Windows.Forms.Label
End Class
