<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
                If Not _Drive Is Nothing Then _Drive.Dispose()
                If Not _Writer Is Nothing Then _Writer.Close()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.StatusStripMain = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabelStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.ProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.SplitContainerHorizontal2 = New System.Windows.Forms.SplitContainer
        Me.ListViewRipper = New System.Windows.Forms.ListView
        Me.ContextMenuStripTracks = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuTracksRip = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuTracksRipTo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.ContextMenuTracksPlay = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuTracksStop = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ContextMenuTracksSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuTracksUnselectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.TabControlInfo = New System.Windows.Forms.TabControl
        Me.TabFreedbInfo = New System.Windows.Forms.TabPage
        Me.PanelFreeDb = New System.Windows.Forms.Panel
        Me.TextBoxAlbumGenre = New System.Windows.Forms.TextBox
        Me.LabelAlbumGenre = New System.Windows.Forms.Label
        Me.TextBoxAlbumYear = New System.Windows.Forms.TextBox
        Me.LabelAlbumYear = New System.Windows.Forms.Label
        Me.TextBoxNumberOfTracks = New System.Windows.Forms.TextBox
        Me.LabelNumberOfTracks = New System.Windows.Forms.Label
        Me.TextBoxExtendedData = New System.Windows.Forms.TextBox
        Me.TextBoxDiskID = New System.Windows.Forms.TextBox
        Me.TextBoxAlbumTitle = New System.Windows.Forms.TextBox
        Me.TextBoxAlbumArtist = New System.Windows.Forms.TextBox
        Me.LabelExtendedData = New System.Windows.Forms.Label
        Me.LabelDiskID = New System.Windows.Forms.Label
        Me.labelAlbumTitle = New System.Windows.Forms.Label
        Me.LabelAlbumArtist = New System.Windows.Forms.Label
        Me.TabPageEncoder = New System.Windows.Forms.TabPage
        Me.EditMp3Writer1 = New Virtual.MultiMedia.Mp3.EditMp3Writer
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.FolderBrowserDialogMain = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButtonOptions = New System.Windows.Forms.ToolStripDropDownButton
        Me.MenuIdentifyUponLoad = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuTempFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuRippedTrackFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuEncodedTrackFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuDefaultAudioEditor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuDeleteWaveFilesAfterEncoding = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabelCDDrives = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripComboBoxDrive = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripButtonLoadEjectCD = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonIdentifyTracks = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonPlay = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonStop = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonRip = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonRipTo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonFreeDBInfo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonSetup = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButtonHelp = New System.Windows.Forms.ToolStripDropDownButton
        Me.MenuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripRipper = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonMode = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonEncodeTracks = New System.Windows.Forms.ToolStripButton
        Me.ContextMenuStripEncoder = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuEncoderSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuEncoderUnselectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.StatusStripMain.SuspendLayout()
        Me.SplitContainerHorizontal2.Panel1.SuspendLayout()
        Me.SplitContainerHorizontal2.Panel2.SuspendLayout()
        Me.SplitContainerHorizontal2.SuspendLayout()
        Me.ContextMenuStripTracks.SuspendLayout()
        Me.TabControlInfo.SuspendLayout()
        Me.TabFreedbInfo.SuspendLayout()
        Me.PanelFreeDb.SuspendLayout()
        Me.TabPageEncoder.SuspendLayout()
        Me.ToolStripRipper.SuspendLayout()
        Me.ContextMenuStripEncoder.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStripMain
        '
        Me.StatusStripMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelStatus, Me.ProgressBar1})
        Me.StatusStripMain.Location = New System.Drawing.Point(0, 662)
        Me.StatusStripMain.Name = "StatusStripMain"
        Me.StatusStripMain.Size = New System.Drawing.Size(984, 22)
        Me.StatusStripMain.TabIndex = 15
        Me.StatusStripMain.Text = "statusStrip1"
        '
        'ToolStripStatusLabelStatus
        '
        Me.ToolStripStatusLabelStatus.Name = "ToolStripStatusLabelStatus"
        Me.ToolStripStatusLabelStatus.Size = New System.Drawing.Size(969, 17)
        Me.ToolStripStatusLabelStatus.Spring = True
        Me.ToolStripStatusLabelStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 16)
        Me.ProgressBar1.Visible = False
        '
        'SplitContainerHorizontal2
        '
        Me.SplitContainerHorizontal2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerHorizontal2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerHorizontal2.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainerHorizontal2.Name = "SplitContainerHorizontal2"
        Me.SplitContainerHorizontal2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerHorizontal2.Panel1
        '
        Me.SplitContainerHorizontal2.Panel1.Controls.Add(Me.ListViewRipper)
        '
        'SplitContainerHorizontal2.Panel2
        '
        Me.SplitContainerHorizontal2.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainerHorizontal2.Panel2.Controls.Add(Me.TabControlInfo)
        Me.SplitContainerHorizontal2.Size = New System.Drawing.Size(984, 637)
        Me.SplitContainerHorizontal2.SplitterDistance = 469
        Me.SplitContainerHorizontal2.TabIndex = 16
        '
        'ListViewRipper
        '
        Me.ListViewRipper.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewRipper.CheckBoxes = True
        Me.ListViewRipper.ContextMenuStrip = Me.ContextMenuStripTracks
        Me.ListViewRipper.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewRipper.FullRowSelect = True
        Me.ListViewRipper.Location = New System.Drawing.Point(0, 0)
        Me.ListViewRipper.Name = "ListViewRipper"
        Me.ListViewRipper.Size = New System.Drawing.Size(984, 469)
        Me.ListViewRipper.TabIndex = 10
        Me.ListViewRipper.UseCompatibleStateImageBehavior = False
        Me.ListViewRipper.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStripTracks
        '
        Me.ContextMenuStripTracks.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStripTracks.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuTracksRip, Me.ContextMenuTracksRipTo, Me.ToolStripSeparator7, Me.ContextMenuTracksPlay, Me.ContextMenuTracksStop, Me.ToolStripSeparator1, Me.ContextMenuTracksSelectAll, Me.ContextMenuTracksUnselectAll})
        Me.ContextMenuStripTracks.Name = "contextMenuStripRipper"
        Me.ContextMenuStripTracks.Size = New System.Drawing.Size(137, 148)
        '
        'ContextMenuTracksRip
        '
        Me.ContextMenuTracksRip.Enabled = False
        Me.ContextMenuTracksRip.Image = My.Resources.Rip
        Me.ContextMenuTracksRip.Name = "ContextMenuTracksRip"
        Me.ContextMenuTracksRip.Size = New System.Drawing.Size(136, 22)
        Me.ContextMenuTracksRip.Text = "Rip"
        '
        'ContextMenuTracksRipTo
        '
        Me.ContextMenuTracksRipTo.Enabled = False
        Me.ContextMenuTracksRipTo.Image = My.Resources.Rip
        Me.ContextMenuTracksRipTo.Name = "ContextMenuTracksRipTo"
        Me.ContextMenuTracksRipTo.Size = New System.Drawing.Size(136, 22)
        Me.ContextMenuTracksRipTo.Text = "Rip to ..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(133, 6)
        '
        'ContextMenuTracksPlay
        '
        Me.ContextMenuTracksPlay.Enabled = False
        Me.ContextMenuTracksPlay.Image = My.Resources.Play
        Me.ContextMenuTracksPlay.Name = "ContextMenuTracksPlay"
        Me.ContextMenuTracksPlay.Size = New System.Drawing.Size(136, 22)
        Me.ContextMenuTracksPlay.Text = "Play"
        '
        'ContextMenuTracksStop
        '
        Me.ContextMenuTracksStop.Image = My.Resources._Stop
        Me.ContextMenuTracksStop.Name = "ContextMenuTracksStop"
        Me.ContextMenuTracksStop.Size = New System.Drawing.Size(136, 22)
        Me.ContextMenuTracksStop.Text = "Stop"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(133, 6)
        '
        'ContextMenuTracksSelectAll
        '
        Me.ContextMenuTracksSelectAll.Name = "ContextMenuTracksSelectAll"
        Me.ContextMenuTracksSelectAll.Size = New System.Drawing.Size(136, 22)
        Me.ContextMenuTracksSelectAll.Text = "&Select All"
        '
        'ContextMenuTracksUnselectAll
        '
        Me.ContextMenuTracksUnselectAll.Name = "ContextMenuTracksUnselectAll"
        Me.ContextMenuTracksUnselectAll.Size = New System.Drawing.Size(136, 22)
        Me.ContextMenuTracksUnselectAll.Text = "&Unselect All"
        '
        'TabControlInfo
        '
        Me.TabControlInfo.Controls.Add(Me.TabFreedbInfo)
        Me.TabControlInfo.Controls.Add(Me.TabPageEncoder)
        Me.TabControlInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlInfo.Location = New System.Drawing.Point(0, 0)
        Me.TabControlInfo.Name = "TabControlInfo"
        Me.TabControlInfo.SelectedIndex = 0
        Me.TabControlInfo.Size = New System.Drawing.Size(984, 164)
        Me.TabControlInfo.TabIndex = 0
        '
        'TabFreedbInfo
        '
        Me.TabFreedbInfo.BackColor = System.Drawing.Color.White
        Me.TabFreedbInfo.Controls.Add(Me.PanelFreeDb)
        Me.TabFreedbInfo.Location = New System.Drawing.Point(4, 24)
        Me.TabFreedbInfo.Name = "TabFreedbInfo"
        Me.TabFreedbInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFreedbInfo.Size = New System.Drawing.Size(976, 136)
        Me.TabFreedbInfo.TabIndex = 0
        Me.TabFreedbInfo.Text = "freedb Information"
        Me.TabFreedbInfo.UseVisualStyleBackColor = True
        '
        'PanelFreeDb
        '
        Me.PanelFreeDb.Controls.Add(Me.TextBoxAlbumGenre)
        Me.PanelFreeDb.Controls.Add(Me.LabelAlbumGenre)
        Me.PanelFreeDb.Controls.Add(Me.TextBoxAlbumYear)
        Me.PanelFreeDb.Controls.Add(Me.LabelAlbumYear)
        Me.PanelFreeDb.Controls.Add(Me.TextBoxNumberOfTracks)
        Me.PanelFreeDb.Controls.Add(Me.LabelNumberOfTracks)
        Me.PanelFreeDb.Controls.Add(Me.TextBoxExtendedData)
        Me.PanelFreeDb.Controls.Add(Me.TextBoxDiskID)
        Me.PanelFreeDb.Controls.Add(Me.TextBoxAlbumTitle)
        Me.PanelFreeDb.Controls.Add(Me.TextBoxAlbumArtist)
        Me.PanelFreeDb.Controls.Add(Me.LabelExtendedData)
        Me.PanelFreeDb.Controls.Add(Me.LabelDiskID)
        Me.PanelFreeDb.Controls.Add(Me.labelAlbumTitle)
        Me.PanelFreeDb.Controls.Add(Me.LabelAlbumArtist)
        Me.PanelFreeDb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFreeDb.Location = New System.Drawing.Point(3, 3)
        Me.PanelFreeDb.Name = "PanelFreeDb"
        Me.PanelFreeDb.Size = New System.Drawing.Size(970, 130)
        Me.PanelFreeDb.TabIndex = 0
        '
        'TextBoxAlbumGenre
        '
        Me.TextBoxAlbumGenre.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAlbumGenre.Location = New System.Drawing.Point(834, 40)
        Me.TextBoxAlbumGenre.Name = "TextBoxAlbumGenre"
        Me.TextBoxAlbumGenre.ReadOnly = True
        Me.TextBoxAlbumGenre.Size = New System.Drawing.Size(122, 23)
        Me.TextBoxAlbumGenre.TabIndex = 30
        '
        'LabelAlbumGenre
        '
        Me.LabelAlbumGenre.AutoSize = True
        Me.LabelAlbumGenre.Location = New System.Drawing.Point(751, 44)
        Me.LabelAlbumGenre.Name = "LabelAlbumGenre"
        Me.LabelAlbumGenre.Size = New System.Drawing.Size(77, 15)
        Me.LabelAlbumGenre.TabIndex = 29
        Me.LabelAlbumGenre.Text = "Album Genre"
        Me.LabelAlbumGenre.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBoxAlbumYear
        '
        Me.TextBoxAlbumYear.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAlbumYear.Location = New System.Drawing.Point(834, 10)
        Me.TextBoxAlbumYear.Name = "TextBoxAlbumYear"
        Me.TextBoxAlbumYear.ReadOnly = True
        Me.TextBoxAlbumYear.Size = New System.Drawing.Size(122, 23)
        Me.TextBoxAlbumYear.TabIndex = 28
        '
        'LabelAlbumYear
        '
        Me.LabelAlbumYear.AutoSize = True
        Me.LabelAlbumYear.Location = New System.Drawing.Point(759, 14)
        Me.LabelAlbumYear.Name = "LabelAlbumYear"
        Me.LabelAlbumYear.Size = New System.Drawing.Size(69, 15)
        Me.LabelAlbumYear.TabIndex = 27
        Me.LabelAlbumYear.Text = "Album Year"
        Me.LabelAlbumYear.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBoxNumberOfTracks
        '
        Me.TextBoxNumberOfTracks.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxNumberOfTracks.Location = New System.Drawing.Point(834, 68)
        Me.TextBoxNumberOfTracks.Name = "TextBoxNumberOfTracks"
        Me.TextBoxNumberOfTracks.ReadOnly = True
        Me.TextBoxNumberOfTracks.Size = New System.Drawing.Size(122, 23)
        Me.TextBoxNumberOfTracks.TabIndex = 26
        '
        'LabelNumberOfTracks
        '
        Me.LabelNumberOfTracks.AutoSize = True
        Me.LabelNumberOfTracks.Location = New System.Drawing.Point(757, 72)
        Me.LabelNumberOfTracks.Name = "LabelNumberOfTracks"
        Me.LabelNumberOfTracks.Size = New System.Drawing.Size(71, 15)
        Me.LabelNumberOfTracks.TabIndex = 25
        Me.LabelNumberOfTracks.Text = "Total Tracks"
        Me.LabelNumberOfTracks.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TextBoxExtendedData
        '
        Me.TextBoxExtendedData.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxExtendedData.Location = New System.Drawing.Point(103, 97)
        Me.TextBoxExtendedData.Name = "TextBoxExtendedData"
        Me.TextBoxExtendedData.ReadOnly = True
        Me.TextBoxExtendedData.Size = New System.Drawing.Size(853, 23)
        Me.TextBoxExtendedData.TabIndex = 24
        '
        'TextBoxDiskID
        '
        Me.TextBoxDiskID.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxDiskID.Location = New System.Drawing.Point(103, 68)
        Me.TextBoxDiskID.Name = "TextBoxDiskID"
        Me.TextBoxDiskID.ReadOnly = True
        Me.TextBoxDiskID.Size = New System.Drawing.Size(489, 23)
        Me.TextBoxDiskID.TabIndex = 23
        '
        'TextBoxAlbumTitle
        '
        Me.TextBoxAlbumTitle.AcceptsReturn = True
        Me.TextBoxAlbumTitle.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAlbumTitle.Location = New System.Drawing.Point(103, 40)
        Me.TextBoxAlbumTitle.Name = "TextBoxAlbumTitle"
        Me.TextBoxAlbumTitle.ReadOnly = True
        Me.TextBoxAlbumTitle.Size = New System.Drawing.Size(489, 23)
        Me.TextBoxAlbumTitle.TabIndex = 22
        '
        'TextBoxAlbumArtist
        '
        Me.TextBoxAlbumArtist.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAlbumArtist.Location = New System.Drawing.Point(103, 10)
        Me.TextBoxAlbumArtist.Name = "TextBoxAlbumArtist"
        Me.TextBoxAlbumArtist.ReadOnly = True
        Me.TextBoxAlbumArtist.Size = New System.Drawing.Size(489, 23)
        Me.TextBoxAlbumArtist.TabIndex = 21
        '
        'LabelExtendedData
        '
        Me.LabelExtendedData.AutoSize = True
        Me.LabelExtendedData.Location = New System.Drawing.Point(15, 101)
        Me.LabelExtendedData.Name = "LabelExtendedData"
        Me.LabelExtendedData.Size = New System.Drawing.Size(82, 15)
        Me.LabelExtendedData.TabIndex = 20
        Me.LabelExtendedData.Text = "Extended Data"
        '
        'LabelDiskID
        '
        Me.LabelDiskID.AutoSize = True
        Me.LabelDiskID.Location = New System.Drawing.Point(16, 72)
        Me.LabelDiskID.Name = "LabelDiskID"
        Me.LabelDiskID.Size = New System.Drawing.Size(81, 15)
        Me.LabelDiskID.TabIndex = 19
        Me.LabelDiskID.Text = "freeDB Disc ID"
        Me.LabelDiskID.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'labelAlbumTitle
        '
        Me.labelAlbumTitle.AutoSize = True
        Me.labelAlbumTitle.Location = New System.Drawing.Point(28, 44)
        Me.labelAlbumTitle.Name = "labelAlbumTitle"
        Me.labelAlbumTitle.Size = New System.Drawing.Size(69, 15)
        Me.labelAlbumTitle.TabIndex = 18
        Me.labelAlbumTitle.Text = "Album Title"
        Me.labelAlbumTitle.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelAlbumArtist
        '
        Me.LabelAlbumArtist.AutoSize = True
        Me.LabelAlbumArtist.Location = New System.Drawing.Point(23, 14)
        Me.LabelAlbumArtist.Name = "LabelAlbumArtist"
        Me.LabelAlbumArtist.Size = New System.Drawing.Size(74, 15)
        Me.LabelAlbumArtist.TabIndex = 17
        Me.LabelAlbumArtist.Text = "Album Artist"
        Me.LabelAlbumArtist.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPageEncoder
        '
        Me.TabPageEncoder.BackColor = System.Drawing.Color.White
        Me.TabPageEncoder.Controls.Add(Me.EditMp3Writer1)
        Me.TabPageEncoder.Location = New System.Drawing.Point(4, 24)
        Me.TabPageEncoder.Name = "TabPageEncoder"
        Me.TabPageEncoder.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageEncoder.Size = New System.Drawing.Size(976, 136)
        Me.TabPageEncoder.TabIndex = 1
        Me.TabPageEncoder.Text = "Encode Information"
        Me.TabPageEncoder.UseVisualStyleBackColor = True
        '
        'EditMp3Writer1
        '
        Me.EditMp3Writer1.BackColor = System.Drawing.Color.White
        Me.EditMp3Writer1.Config = CType(resources.GetObject("EditMp3Writer1.Config"), Virtual.MultiMedia.AudioWriterConfig)
        Me.EditMp3Writer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditMp3Writer1.Enabled = False
        Me.EditMp3Writer1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EditMp3Writer1.Location = New System.Drawing.Point(3, 3)
        Me.EditMp3Writer1.Name = "EditMp3Writer1"
        Me.EditMp3Writer1.Size = New System.Drawing.Size(970, 130)
        Me.EditMp3Writer1.TabIndex = 0
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripDropDownButtonOptions
        '
        Me.ToolStripDropDownButtonOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButtonOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuIdentifyUponLoad, Me.ToolStripSeparator11, Me.MenuTempFolder, Me.MenuRippedTrackFolder, Me.MenuEncodedTrackFolder, Me.MenuDefaultAudioEditor, Me.ToolStripSeparator10, Me.MenuDeleteWaveFilesAfterEncoding})
        Me.ToolStripDropDownButtonOptions.Image = CType(resources.GetObject("ToolStripDropDownButtonOptions.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButtonOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButtonOptions.Name = "ToolStripDropDownButtonOptions"
        Me.ToolStripDropDownButtonOptions.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripDropDownButtonOptions.Text = "&Options"
        '
        'MenuIdentifyUponLoad
        '
        Me.MenuIdentifyUponLoad.Name = "MenuIdentifyUponLoad"
        Me.MenuIdentifyUponLoad.Size = New System.Drawing.Size(247, 22)
        Me.MenuIdentifyUponLoad.Text = "&Identify Upon Load"
        Me.MenuIdentifyUponLoad.ToolTipText = "Identifies tracks as soon as CD is loaded with Load/Eject CD button"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(244, 6)
        '
        'MenuTempFolder
        '
        Me.MenuTempFolder.Name = "MenuTempFolder"
        Me.MenuTempFolder.Size = New System.Drawing.Size(247, 22)
        Me.MenuTempFolder.Text = "&Temp Folder"
        Me.MenuTempFolder.ToolTipText = "Change temporary folder used for ripping tracks"
        '
        'MenuRippedTrackFolder
        '
        Me.MenuRippedTrackFolder.Name = "MenuRippedTrackFolder"
        Me.MenuRippedTrackFolder.Size = New System.Drawing.Size(247, 22)
        Me.MenuRippedTrackFolder.Text = "&Ripped Track Folder"
        Me.MenuRippedTrackFolder.ToolTipText = "Set folder where ripped track wav files are saved by default."
        '
        'MenuEncodedTrackFolder
        '
        Me.MenuEncodedTrackFolder.Name = "MenuEncodedTrackFolder"
        Me.MenuEncodedTrackFolder.Size = New System.Drawing.Size(247, 22)
        Me.MenuEncodedTrackFolder.Text = "&Encoded Track Folder"
        '
        'MenuDefaultAudioEditor
        '
        Me.MenuDefaultAudioEditor.Name = "MenuDefaultAudioEditor"
        Me.MenuDefaultAudioEditor.Size = New System.Drawing.Size(247, 22)
        Me.MenuDefaultAudioEditor.Text = "&Default Audio Editor"
        Me.MenuDefaultAudioEditor.ToolTipText = "Set default audio editing application."
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(244, 6)
        '
        'MenuDeleteWaveFilesAfterEncoding
        '
        Me.MenuDeleteWaveFilesAfterEncoding.Name = "MenuDeleteWaveFilesAfterEncoding"
        Me.MenuDeleteWaveFilesAfterEncoding.Size = New System.Drawing.Size(247, 22)
        Me.MenuDeleteWaveFilesAfterEncoding.Text = "Delete &Wave Files After Encoding"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabelCDDrives
        '
        Me.ToolStripLabelCDDrives.Name = "ToolStripLabelCDDrives"
        Me.ToolStripLabelCDDrives.Size = New System.Drawing.Size(56, 22)
        Me.ToolStripLabelCDDrives.Text = "CD Drive:"
        Me.ToolStripLabelCDDrives.ToolTipText = "Select CD drive"
        '
        'ToolStripComboBoxDrive
        '
        Me.ToolStripComboBoxDrive.AutoSize = False
        Me.ToolStripComboBoxDrive.DropDownWidth = 20
        Me.ToolStripComboBoxDrive.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.ToolStripComboBoxDrive.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripComboBoxDrive.Name = "ToolStripComboBoxDrive"
        Me.ToolStripComboBoxDrive.Size = New System.Drawing.Size(35, 23)
        '
        'ToolStripButtonLoadEjectCD
        '
        Me.ToolStripButtonLoadEjectCD.Image = My.Resources.DataCD
        Me.ToolStripButtonLoadEjectCD.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonLoadEjectCD.Name = "ToolStripButtonLoadEjectCD"
        Me.ToolStripButtonLoadEjectCD.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripButtonLoadEjectCD.Text = "Load/Eject &CD"
        Me.ToolStripButtonLoadEjectCD.ToolTipText = "Click to load or eject CD"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonIdentifyTracks
        '
        Me.ToolStripButtonIdentifyTracks.Image = My.Resources.ReadCD
        Me.ToolStripButtonIdentifyTracks.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonIdentifyTracks.Name = "ToolStripButtonIdentifyTracks"
        Me.ToolStripButtonIdentifyTracks.Size = New System.Drawing.Size(75, 22)
        Me.ToolStripButtonIdentifyTracks.Text = "ID &Tracks"
        Me.ToolStripButtonIdentifyTracks.ToolTipText = "Click to identify CD tracks"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonPlay
        '
        Me.ToolStripButtonPlay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonPlay.Enabled = False
        Me.ToolStripButtonPlay.Image = My.Resources.Play
        Me.ToolStripButtonPlay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPlay.Name = "ToolStripButtonPlay"
        Me.ToolStripButtonPlay.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonPlay.Text = "&Play"
        Me.ToolStripButtonPlay.ToolTipText = "Play selected track"
        '
        'ToolStripButtonStop
        '
        Me.ToolStripButtonStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButtonStop.Image = My.Resources._Stop
        Me.ToolStripButtonStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonStop.Name = "ToolStripButtonStop"
        Me.ToolStripButtonStop.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonStop.Text = "&Stop"
        Me.ToolStripButtonStop.ToolTipText = "Stop playing track"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonRip
        '
        Me.ToolStripButtonRip.Enabled = False
        Me.ToolStripButtonRip.Image = My.Resources.Rip
        Me.ToolStripButtonRip.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRip.Name = "ToolStripButtonRip"
        Me.ToolStripButtonRip.Size = New System.Drawing.Size(44, 22)
        Me.ToolStripButtonRip.Text = "&Rip"
        Me.ToolStripButtonRip.ToolTipText = "Rip selected track to default folder"
        '
        'ToolStripButtonRipTo
        '
        Me.ToolStripButtonRipTo.Enabled = False
        Me.ToolStripButtonRipTo.Image = My.Resources.Rip
        Me.ToolStripButtonRipTo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonRipTo.Name = "ToolStripButtonRipTo"
        Me.ToolStripButtonRipTo.Size = New System.Drawing.Size(70, 22)
        Me.ToolStripButtonRipTo.Text = "Rip To..."
        Me.ToolStripButtonRipTo.ToolTipText = "Rip selected track to specified folder"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonFreeDBInfo
        '
        Me.ToolStripButtonFreeDBInfo.Image = My.Resources.FreeDBLogo_51x16
        Me.ToolStripButtonFreeDBInfo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonFreeDBInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFreeDBInfo.Name = "ToolStripButtonFreeDBInfo"
        Me.ToolStripButtonFreeDBInfo.Size = New System.Drawing.Size(83, 22)
        Me.ToolStripButtonFreeDBInfo.Text = "&Info"
        '
        'ToolStripButtonSetup
        '
        Me.ToolStripButtonSetup.Image = My.Resources.Server
        Me.ToolStripButtonSetup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSetup.Name = "ToolStripButtonSetup"
        Me.ToolStripButtonSetup.Size = New System.Drawing.Size(57, 22)
        Me.ToolStripButtonSetup.Text = "&Setup"
        Me.ToolStripButtonSetup.ToolTipText = "Click to select FreeDB.org default server"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripDropDownButtonHelp
        '
        Me.ToolStripDropDownButtonHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButtonHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuHelp, Me.MenuAbout})
        Me.ToolStripDropDownButtonHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButtonHelp.Name = "ToolStripDropDownButtonHelp"
        Me.ToolStripDropDownButtonHelp.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripDropDownButtonHelp.Text = "&Help"
        Me.ToolStripDropDownButtonHelp.ToolTipText = "Help Menu"
        '
        'MenuHelp
        '
        Me.MenuHelp.Image = My.Resources.Help2
        Me.MenuHelp.Name = "MenuHelp"
        Me.MenuHelp.ShortcutKeyDisplayString = "F1"
        Me.MenuHelp.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MenuHelp.Size = New System.Drawing.Size(152, 22)
        Me.MenuHelp.Text = "&Help"
        Me.MenuHelp.ToolTipText = "Click for help using this application"
        '
        'MenuAbout
        '
        Me.MenuAbout.Image = My.Resources.About
        Me.MenuAbout.Name = "MenuAbout"
        Me.MenuAbout.Size = New System.Drawing.Size(152, 22)
        Me.MenuAbout.Text = "&About"
        Me.MenuAbout.ToolTipText = "Click for information about this application"
        '
        'ToolStripRipper
        '
        Me.ToolStripRipper.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripRipper.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripRipper.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonMode, Me.ToolStripSeparator9, Me.ToolStripDropDownButtonOptions, Me.ToolStripSeparator5, Me.ToolStripButtonEncodeTracks, Me.ToolStripLabelCDDrives, Me.ToolStripComboBoxDrive, Me.ToolStripButtonLoadEjectCD, Me.ToolStripSeparator4, Me.ToolStripButtonIdentifyTracks, Me.ToolStripSeparator2, Me.ToolStripButtonPlay, Me.ToolStripButtonStop, Me.ToolStripSeparator8, Me.ToolStripButtonRip, Me.ToolStripButtonRipTo, Me.ToolStripSeparator6, Me.ToolStripButtonFreeDBInfo, Me.ToolStripButtonSetup, Me.ToolStripSeparator3, Me.ToolStripDropDownButtonHelp})
        Me.ToolStripRipper.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripRipper.Name = "ToolStripRipper"
        Me.ToolStripRipper.Size = New System.Drawing.Size(984, 25)
        Me.ToolStripRipper.TabIndex = 14
        Me.ToolStripRipper.Text = "toolStrip1"
        '
        'ToolStripButtonMode
        '
        Me.ToolStripButtonMode.Image = My.Resources.CDRipper_16x16
        Me.ToolStripButtonMode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonMode.Name = "ToolStripButtonMode"
        Me.ToolStripButtonMode.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripButtonMode.Text = "Rip (Toggle to Encode)"
        Me.ToolStripButtonMode.ToolTipText = "Toggle between Rip and Encode"
        '
        'ToolStripButtonEncodeTracks
        '
        Me.ToolStripButtonEncodeTracks.Enabled = False
        Me.ToolStripButtonEncodeTracks.Image = My.Resources.SoundFile
        Me.ToolStripButtonEncodeTracks.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonEncodeTracks.Name = "ToolStripButtonEncodeTracks"
        Me.ToolStripButtonEncodeTracks.Size = New System.Drawing.Size(66, 22)
        Me.ToolStripButtonEncodeTracks.Text = "Encode"
        Me.ToolStripButtonEncodeTracks.ToolTipText = "Encode checked tracks"
        '
        'ContextMenuStripEncoder
        '
        Me.ContextMenuStripEncoder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuEncoderSelectAll, Me.ContextMenuEncoderUnselectAll})
        Me.ContextMenuStripEncoder.Name = "contextMenuStrip2"
        Me.ContextMenuStripEncoder.Size = New System.Drawing.Size(137, 48)
        '
        'ContextMenuEncoderSelectAll
        '
        Me.ContextMenuEncoderSelectAll.Name = "ContextMenuEncoderSelectAll"
        Me.ContextMenuEncoderSelectAll.Size = New System.Drawing.Size(136, 22)
        Me.ContextMenuEncoderSelectAll.Text = "&Select All"
        '
        'ContextMenuEncoderUnselectAll
        '
        Me.ContextMenuEncoderUnselectAll.Name = "ContextMenuEncoderUnselectAll"
        Me.ContextMenuEncoderUnselectAll.Size = New System.Drawing.Size(136, 22)
        Me.ContextMenuEncoderUnselectAll.Text = "&Unselect All"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(984, 684)
        Me.Controls.Add(Me.SplitContainerHorizontal2)
        Me.Controls.Add(Me.StatusStripMain)
        Me.Controls.Add(Me.ToolStripRipper)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1000, 720)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CD Ripper / Encoder"
        Me.StatusStripMain.ResumeLayout(False)
        Me.StatusStripMain.PerformLayout()
        Me.SplitContainerHorizontal2.Panel1.ResumeLayout(False)
        Me.SplitContainerHorizontal2.Panel2.ResumeLayout(False)
        Me.SplitContainerHorizontal2.ResumeLayout(False)
        Me.ContextMenuStripTracks.ResumeLayout(False)
        Me.TabControlInfo.ResumeLayout(False)
        Me.TabFreedbInfo.ResumeLayout(False)
        Me.PanelFreeDb.ResumeLayout(False)
        Me.PanelFreeDb.PerformLayout()
        Me.TabPageEncoder.ResumeLayout(False)
        Me.ToolStripRipper.ResumeLayout(False)
        Me.ToolStripRipper.PerformLayout()
        Me.ContextMenuStripEncoder.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents StatusStripMain As System.Windows.Forms.StatusStrip
    Private WithEvents ToolStripStatusLabelStatus As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents ProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Private WithEvents SplitContainerHorizontal2 As System.Windows.Forms.SplitContainer
    Private WithEvents TabControlInfo As System.Windows.Forms.TabControl
    Private WithEvents TabFreedbInfo As System.Windows.Forms.TabPage
    Private WithEvents TabPageEncoder As System.Windows.Forms.TabPage
    Private WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Private WithEvents FolderBrowserDialogMain As System.Windows.Forms.FolderBrowserDialog
    Private WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents ContextMenuStripTracks As System.Windows.Forms.ContextMenuStrip
    Private WithEvents ContextMenuTracksRip As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ContextMenuTracksRipTo As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ContextMenuTracksPlay As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ContextMenuTracksStop As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ListViewRipper As System.Windows.Forms.ListView
    Private WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripDropDownButtonOptions As System.Windows.Forms.ToolStripDropDownButton
    Private WithEvents MenuIdentifyUponLoad As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents MenuTempFolder As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MenuRippedTrackFolder As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MenuDefaultAudioEditor As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripLabelCDDrives As System.Windows.Forms.ToolStripLabel
    Private WithEvents ToolStripComboBoxDrive As System.Windows.Forms.ToolStripComboBox
    Private WithEvents ToolStripButtonLoadEjectCD As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripButtonIdentifyTracks As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripButtonPlay As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripButtonStop As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripButtonRip As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripButtonRipTo As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripButtonFreeDBInfo As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripButtonSetup As System.Windows.Forms.ToolStripButton
    Private WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents ToolStripDropDownButtonHelp As System.Windows.Forms.ToolStripDropDownButton
    Private WithEvents MenuHelp As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MenuAbout As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ToolStripRipper As System.Windows.Forms.ToolStrip
    Friend WithEvents MenuEncodedTrackFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButtonMode As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelFreeDb As System.Windows.Forms.Panel
    Private WithEvents TextBoxAlbumGenre As System.Windows.Forms.TextBox
    Private WithEvents LabelAlbumGenre As System.Windows.Forms.Label
    Private WithEvents TextBoxAlbumYear As System.Windows.Forms.TextBox
    Private WithEvents LabelAlbumYear As System.Windows.Forms.Label
    Private WithEvents TextBoxNumberOfTracks As System.Windows.Forms.TextBox
    Private WithEvents LabelNumberOfTracks As System.Windows.Forms.Label
    Private WithEvents TextBoxExtendedData As System.Windows.Forms.TextBox
    Private WithEvents TextBoxDiskID As System.Windows.Forms.TextBox
    Private WithEvents TextBoxAlbumTitle As System.Windows.Forms.TextBox
    Private WithEvents TextBoxAlbumArtist As System.Windows.Forms.TextBox
    Private WithEvents LabelExtendedData As System.Windows.Forms.Label
    Private WithEvents LabelDiskID As System.Windows.Forms.Label
    Private WithEvents labelAlbumTitle As System.Windows.Forms.Label
    Private WithEvents LabelAlbumArtist As System.Windows.Forms.Label
    Friend WithEvents EditMp3Writer1 As Virtual.MultiMedia.Mp3.EditMp3Writer
    Friend WithEvents ToolStripButtonEncodeTracks As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuTracksSelectAll As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ContextMenuStripEncoder As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuEncoderSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuTracksUnselectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuEncoderUnselectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuDeleteWaveFilesAfterEncoding As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

End Class
