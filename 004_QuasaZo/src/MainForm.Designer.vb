<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
		Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
		Me.ToolStripDropDownButtonFile = New System.Windows.Forms.ToolStripDropDownButton()
		Me.ToolStripMenuItemExit = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButtonOpen = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButtonSaveAs = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripButtonCut = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButtonCopy = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButtonPaste = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButtonDelete = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButtonSelectAll = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripButtonRedo = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButtonUndo = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripDropDownButtonOptions = New System.Windows.Forms.ToolStripDropDownButton()
		Me.ToolStripMenuItemEnableDragAndDrop = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItemDisableStartupCategoryCheck = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripDropDownButtonLogs = New System.Windows.Forms.ToolStripDropDownButton()
		Me.ToolStripMenuItemDisplayLog = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
		Me.ToolStripButtonHelp = New System.Windows.Forms.ToolStripButton()
		Me.ToolStripButtonAbout = New System.Windows.Forms.ToolStripButton()
		Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
		Me.NavigationPanePlaylistManager = New Ascend.Windows.Forms.NavigationPane()
		Me.NavigationPanePageClocks = New Ascend.Windows.Forms.NavigationPanePage()
		Me.LinkLabelCancelClocks = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelDeleteHourlyClock = New System.Windows.Forms.LinkLabel()
		Me.LabelClocksTasks = New System.Windows.Forms.Label()
		Me.LinkLabelSaveHourlyClock = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelOpenHourlyClock = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelSaveDefaultClock = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelOpenDefaultClock = New System.Windows.Forms.LinkLabel()
		Me.NavigationPanePageCategories = New Ascend.Windows.Forms.NavigationPanePage()
		Me.LabelCategoriesTasks = New System.Windows.Forms.Label()
		Me.LinkLabelCreateNewCategory = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelManageCategories = New System.Windows.Forms.LinkLabel()
		Me.NavigationPanePagePlaylists = New Ascend.Windows.Forms.NavigationPanePage()
		Me.LabelPlaylistsTasks = New System.Windows.Forms.Label()
		Me.LinkLabelEditPlaylists = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelCreatePlaylists = New System.Windows.Forms.LinkLabel()
		Me.NavigationPanePageBackupRestore = New Ascend.Windows.Forms.NavigationPanePage()
		Me.LabelTasksBackupRestore = New System.Windows.Forms.Label()
		Me.LinkLabelRestore = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelBackup = New System.Windows.Forms.LinkLabel()
		Me.NavigationPanePageReports = New Ascend.Windows.Forms.NavigationPanePage()
		Me.LinkLabelCreateCategoryReport = New System.Windows.Forms.LinkLabel()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.LinkLabelCreateSelectionReport = New System.Windows.Forms.LinkLabel()
		Me.LinkLabelCreateArtistReport = New System.Windows.Forms.LinkLabel()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
		Me.ImageListCategorySmallIcons = New System.Windows.Forms.ImageList(Me.components)
		Me.ImageListCategoryLargeIcons = New System.Windows.Forms.ImageList(Me.components)
		Me.ToolStripMenuItemClearLog = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMain.SuspendLayout()
		Me.SplitContainer1.Panel1.SuspendLayout()
		Me.SplitContainer1.SuspendLayout()
		Me.NavigationPanePlaylistManager.SuspendLayout()
		Me.NavigationPanePageClocks.SuspendLayout()
		Me.NavigationPanePageCategories.SuspendLayout()
		Me.NavigationPanePagePlaylists.SuspendLayout()
		Me.NavigationPanePageBackupRestore.SuspendLayout()
		Me.NavigationPanePageReports.SuspendLayout()
		Me.SuspendLayout()
		'
		'ToolStripMain
		'
		Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButtonFile, Me.ToolStripSeparator1, Me.ToolStripButtonNew, Me.ToolStripButtonOpen, Me.ToolStripButtonSave, Me.ToolStripButtonSaveAs, Me.ToolStripSeparator2, Me.ToolStripButtonCut, Me.ToolStripButtonCopy, Me.ToolStripButtonPaste, Me.ToolStripButtonDelete, Me.ToolStripButtonSelectAll, Me.ToolStripSeparator5, Me.ToolStripButtonRedo, Me.ToolStripButtonUndo, Me.ToolStripSeparator3, Me.ToolStripDropDownButtonOptions, Me.ToolStripSeparator4, Me.ToolStripDropDownButtonLogs, Me.ToolStripSeparator6, Me.ToolStripButtonHelp, Me.ToolStripButtonAbout})
		Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
		Me.ToolStripMain.Name = "ToolStripMain"
		Me.ToolStripMain.Size = New System.Drawing.Size(944, 25)
		Me.ToolStripMain.TabIndex = 1
		'
		'ToolStripDropDownButtonFile
		'
		Me.ToolStripDropDownButtonFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripDropDownButtonFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemExit})
		Me.ToolStripDropDownButtonFile.Image = CType(resources.GetObject("ToolStripDropDownButtonFile.Image"), System.Drawing.Image)
		Me.ToolStripDropDownButtonFile.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripDropDownButtonFile.Name = "ToolStripDropDownButtonFile"
		Me.ToolStripDropDownButtonFile.Size = New System.Drawing.Size(38, 22)
		Me.ToolStripDropDownButtonFile.Text = "&File"
		'
		'ToolStripMenuItemExit
		'
		Me.ToolStripMenuItemExit.Name = "ToolStripMenuItemExit"
		Me.ToolStripMenuItemExit.Size = New System.Drawing.Size(92, 22)
		Me.ToolStripMenuItemExit.Text = "E&xit"
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripButtonNew
		'
		Me.ToolStripButtonNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonNew.Enabled = False
		Me.ToolStripButtonNew.Image = My.Resources.Resources._New
		Me.ToolStripButtonNew.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
		Me.ToolStripButtonNew.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonNew.Text = "New"
		'
		'ToolStripButtonOpen
		'
		Me.ToolStripButtonOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonOpen.Enabled = False
		Me.ToolStripButtonOpen.Image = My.Resources.Resources.Open
		Me.ToolStripButtonOpen.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonOpen.Name = "ToolStripButtonOpen"
		Me.ToolStripButtonOpen.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonOpen.Text = "Open"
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
		'ToolStripButtonSaveAs
		'
		Me.ToolStripButtonSaveAs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonSaveAs.Enabled = False
		Me.ToolStripButtonSaveAs.Image = My.Resources.Resources.SaveAs
		Me.ToolStripButtonSaveAs.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonSaveAs.Name = "ToolStripButtonSaveAs"
		Me.ToolStripButtonSaveAs.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonSaveAs.Text = "Save As"
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripButtonCut
		'
		Me.ToolStripButtonCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonCut.Enabled = False
		Me.ToolStripButtonCut.Image = My.Resources.Resources.Cut
		Me.ToolStripButtonCut.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonCut.Name = "ToolStripButtonCut"
		Me.ToolStripButtonCut.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonCut.Text = "Cut"
		'
		'ToolStripButtonCopy
		'
		Me.ToolStripButtonCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonCopy.Enabled = False
		Me.ToolStripButtonCopy.Image = My.Resources.Resources.Copy
		Me.ToolStripButtonCopy.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonCopy.Name = "ToolStripButtonCopy"
		Me.ToolStripButtonCopy.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonCopy.Text = "Copy"
		'
		'ToolStripButtonPaste
		'
		Me.ToolStripButtonPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonPaste.Enabled = False
		Me.ToolStripButtonPaste.Image = My.Resources.Resources.Paste
		Me.ToolStripButtonPaste.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonPaste.Name = "ToolStripButtonPaste"
		Me.ToolStripButtonPaste.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonPaste.Text = "Paste"
		'
		'ToolStripButtonDelete
		'
		Me.ToolStripButtonDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonDelete.Enabled = False
		Me.ToolStripButtonDelete.Image = My.Resources.Resources.Delete
		Me.ToolStripButtonDelete.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonDelete.Name = "ToolStripButtonDelete"
		Me.ToolStripButtonDelete.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonDelete.Text = "Delete"
		'
		'ToolStripButtonSelectAll
		'
		Me.ToolStripButtonSelectAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonSelectAll.Enabled = False
		Me.ToolStripButtonSelectAll.Image = My.Resources.Resources.SelectAll
		Me.ToolStripButtonSelectAll.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonSelectAll.Name = "ToolStripButtonSelectAll"
		Me.ToolStripButtonSelectAll.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonSelectAll.Text = "Select All"
		'
		'ToolStripSeparator5
		'
		Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
		Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripButtonRedo
		'
		Me.ToolStripButtonRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonRedo.Enabled = False
		Me.ToolStripButtonRedo.Image = My.Resources.Resources.Redo
		Me.ToolStripButtonRedo.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonRedo.Name = "ToolStripButtonRedo"
		Me.ToolStripButtonRedo.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonRedo.Text = "Redoes last operation in the edit box."
		'
		'ToolStripButtonUndo
		'
		Me.ToolStripButtonUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonUndo.Enabled = False
		Me.ToolStripButtonUndo.Image = My.Resources.Resources.Undo
		Me.ToolStripButtonUndo.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonUndo.Name = "ToolStripButtonUndo"
		Me.ToolStripButtonUndo.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonUndo.Text = "Undoes the last opearation in the edit box."
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripDropDownButtonOptions
		'
		Me.ToolStripDropDownButtonOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripDropDownButtonOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemEnableDragAndDrop, Me.ToolStripMenuItemDisableStartupCategoryCheck})
		Me.ToolStripDropDownButtonOptions.Image = CType(resources.GetObject("ToolStripDropDownButtonOptions.Image"), System.Drawing.Image)
		Me.ToolStripDropDownButtonOptions.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripDropDownButtonOptions.Name = "ToolStripDropDownButtonOptions"
		Me.ToolStripDropDownButtonOptions.Size = New System.Drawing.Size(62, 22)
		Me.ToolStripDropDownButtonOptions.Text = "&Options"
		'
		'ToolStripMenuItemEnableDragAndDrop
		'
		Me.ToolStripMenuItemEnableDragAndDrop.Name = "ToolStripMenuItemEnableDragAndDrop"
		Me.ToolStripMenuItemEnableDragAndDrop.Size = New System.Drawing.Size(355, 22)
		Me.ToolStripMenuItemEnableDragAndDrop.Text = "&Enable Drag and Drop"
		Me.ToolStripMenuItemEnableDragAndDrop.ToolTipText = "Enables drag and drop on Clocks panel."
		'
		'ToolStripMenuItemDisableStartupCategoryCheck
		'
		Me.ToolStripMenuItemDisableStartupCategoryCheck.Name = "ToolStripMenuItemDisableStartupCategoryCheck"
		Me.ToolStripMenuItemDisableStartupCategoryCheck.Size = New System.Drawing.Size(355, 22)
		Me.ToolStripMenuItemDisableStartupCategoryCheck.Text = "&Disable Startup Category Check (Not Recommended)"
		'
		'ToolStripSeparator4
		'
		Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
		Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripDropDownButtonLogs
		'
		Me.ToolStripDropDownButtonLogs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.ToolStripDropDownButtonLogs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemDisplayLog, Me.ToolStripMenuItemClearLog})
		Me.ToolStripDropDownButtonLogs.Image = CType(resources.GetObject("ToolStripDropDownButtonLogs.Image"), System.Drawing.Image)
		Me.ToolStripDropDownButtonLogs.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripDropDownButtonLogs.Name = "ToolStripDropDownButtonLogs"
		Me.ToolStripDropDownButtonLogs.Size = New System.Drawing.Size(45, 22)
		Me.ToolStripDropDownButtonLogs.Text = "&Logs"
		'
		'ToolStripMenuItemDisplayLog
		'
		Me.ToolStripMenuItemDisplayLog.Name = "ToolStripMenuItemDisplayLog"
		Me.ToolStripMenuItemDisplayLog.Size = New System.Drawing.Size(152, 22)
		Me.ToolStripMenuItemDisplayLog.Text = "&Display Log"
		Me.ToolStripMenuItemDisplayLog.ToolTipText = "Display log showing errors and some operation details."
		'
		'ToolStripSeparator6
		'
		Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
		Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripButtonHelp
		'
		Me.ToolStripButtonHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonHelp.Image = My.Resources.Resources.Help
		Me.ToolStripButtonHelp.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonHelp.Name = "ToolStripButtonHelp"
		Me.ToolStripButtonHelp.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonHelp.Text = "Help"
		'
		'ToolStripButtonAbout
		'
		Me.ToolStripButtonAbout.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButtonAbout.Image = My.Resources.Resources.About
		Me.ToolStripButtonAbout.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButtonAbout.Name = "ToolStripButtonAbout"
		Me.ToolStripButtonAbout.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButtonAbout.Text = "About"
		'
		'SplitContainer1
		'
		Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
		Me.SplitContainer1.IsSplitterFixed = True
		Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
		Me.SplitContainer1.Name = "SplitContainer1"
		'
		'SplitContainer1.Panel1
		'
		Me.SplitContainer1.Panel1.Controls.Add(Me.NavigationPanePlaylistManager)
		'
		'SplitContainer1.Panel2
		'
		Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
		Me.SplitContainer1.Size = New System.Drawing.Size(944, 639)
		Me.SplitContainer1.SplitterDistance = 192
		Me.SplitContainer1.SplitterWidth = 1
		Me.SplitContainer1.TabIndex = 2
		'
		'NavigationPanePlaylistManager
		'
		Me.NavigationPanePlaylistManager.AllowAddOrRemove = False
		Me.NavigationPanePlaylistManager.ButtonActiveGradientHighColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(155, Byte), Integer))
		Me.NavigationPanePlaylistManager.ButtonActiveGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePlaylistManager.ButtonBorderColor = System.Drawing.SystemColors.MenuHighlight
		Me.NavigationPanePlaylistManager.ButtonFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
		Me.NavigationPanePlaylistManager.ButtonForeColor = System.Drawing.SystemColors.ControlText
		Me.NavigationPanePlaylistManager.ButtonGradientHighColor = System.Drawing.SystemColors.ButtonHighlight
		Me.NavigationPanePlaylistManager.ButtonGradientLowColor = System.Drawing.SystemColors.GradientActiveCaption
		Me.NavigationPanePlaylistManager.ButtonHighlightGradientHighColor = System.Drawing.Color.White
		Me.NavigationPanePlaylistManager.ButtonHighlightGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePlaylistManager.CaptionBorderColor = System.Drawing.SystemColors.ActiveCaption
		Me.NavigationPanePlaylistManager.CaptionFont = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
		Me.NavigationPanePlaylistManager.CaptionForeColor = System.Drawing.SystemColors.ActiveCaptionText
		Me.NavigationPanePlaylistManager.CaptionGradientHighColor = System.Drawing.SystemColors.GradientActiveCaption
		Me.NavigationPanePlaylistManager.CaptionGradientLowColor = System.Drawing.SystemColors.ActiveCaption
		Me.NavigationPanePlaylistManager.Controls.Add(Me.NavigationPanePagePlaylists)
		Me.NavigationPanePlaylistManager.Controls.Add(Me.NavigationPanePageClocks)
		Me.NavigationPanePlaylistManager.Controls.Add(Me.NavigationPanePageCategories)
		Me.NavigationPanePlaylistManager.Controls.Add(Me.NavigationPanePageBackupRestore)
		Me.NavigationPanePlaylistManager.Controls.Add(Me.NavigationPanePageReports)
		Me.NavigationPanePlaylistManager.Cursor = System.Windows.Forms.Cursors.Default
		Me.NavigationPanePlaylistManager.Dock = System.Windows.Forms.DockStyle.Fill
		Me.NavigationPanePlaylistManager.FooterGradientHighColor = System.Drawing.SystemColors.ButtonHighlight
		Me.NavigationPanePlaylistManager.FooterGradientLowColor = System.Drawing.SystemColors.GradientActiveCaption
		Me.NavigationPanePlaylistManager.FooterHeight = 30
		Me.NavigationPanePlaylistManager.FooterHighlightGradientHighColor = System.Drawing.Color.White
		Me.NavigationPanePlaylistManager.FooterHighlightGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePlaylistManager.Location = New System.Drawing.Point(0, 0)
		Me.NavigationPanePlaylistManager.Name = "NavigationPanePlaylistManager"
		Me.NavigationPanePlaylistManager.NavigationPages.AddRange(New Ascend.Windows.Forms.NavigationPanePage() {Me.NavigationPanePagePlaylists, Me.NavigationPanePageCategories, Me.NavigationPanePageClocks, Me.NavigationPanePageBackupRestore, Me.NavigationPanePageReports})
		Me.NavigationPanePlaylistManager.Size = New System.Drawing.Size(192, 639)
		Me.NavigationPanePlaylistManager.TabIndex = 0
		Me.NavigationPanePlaylistManager.VisibleButtonCount = 5
		'
		'NavigationPanePageClocks
		'
		Me.NavigationPanePageClocks.ActiveGradientHighColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(155, Byte), Integer))
		Me.NavigationPanePageClocks.ActiveGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePageClocks.AutoScroll = True
		Me.NavigationPanePageClocks.ButtonFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
		Me.NavigationPanePageClocks.ButtonForeColor = System.Drawing.SystemColors.ControlText
		Me.NavigationPanePageClocks.Controls.Add(Me.LinkLabelCancelClocks)
		Me.NavigationPanePageClocks.Controls.Add(Me.LinkLabelDeleteHourlyClock)
		Me.NavigationPanePageClocks.Controls.Add(Me.LabelClocksTasks)
		Me.NavigationPanePageClocks.Controls.Add(Me.LinkLabelSaveHourlyClock)
		Me.NavigationPanePageClocks.Controls.Add(Me.LinkLabelOpenHourlyClock)
		Me.NavigationPanePageClocks.Controls.Add(Me.LinkLabelSaveDefaultClock)
		Me.NavigationPanePageClocks.Controls.Add(Me.LinkLabelOpenDefaultClock)
		Me.NavigationPanePageClocks.GradientHighColor = System.Drawing.SystemColors.ButtonHighlight
		Me.NavigationPanePageClocks.GradientLowColor = System.Drawing.SystemColors.GradientActiveCaption
		Me.NavigationPanePageClocks.HighlightGradientHighColor = System.Drawing.Color.White
		Me.NavigationPanePageClocks.HighlightGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePageClocks.Image = My.Resources.Resources.Clocks
		Me.NavigationPanePageClocks.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.NavigationPanePageClocks.ImageFooter = Nothing
		Me.NavigationPanePageClocks.ImageIndex = -1
		Me.NavigationPanePageClocks.ImageIndexFooter = -1
		Me.NavigationPanePageClocks.ImageKey = ""
		Me.NavigationPanePageClocks.ImageKeyFooter = ""
		Me.NavigationPanePageClocks.ImageList = Nothing
		Me.NavigationPanePageClocks.ImageListFooter = Nothing
		Me.NavigationPanePageClocks.Key = "Clocks"
		Me.NavigationPanePageClocks.Location = New System.Drawing.Point(1, 27)
		Me.NavigationPanePageClocks.Name = "NavigationPanePageClocks"
		Me.NavigationPanePageClocks.Size = New System.Drawing.Size(190, 414)
		Me.NavigationPanePageClocks.TabIndex = 1
		Me.NavigationPanePageClocks.Text = "Clocks"
		Me.NavigationPanePageClocks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.NavigationPanePageClocks.ToolTipText = Nothing
		'
		'LinkLabelCancelClocks
		'
		Me.LinkLabelCancelClocks.Image = My.Resources.Resources.Cancel
		Me.LinkLabelCancelClocks.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelCancelClocks.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelCancelClocks.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelCancelClocks.Location = New System.Drawing.Point(29, 233)
		Me.LinkLabelCancelClocks.Name = "LinkLabelCancelClocks"
		Me.LinkLabelCancelClocks.Size = New System.Drawing.Size(140, 17)
		Me.LinkLabelCancelClocks.TabIndex = 12
		Me.LinkLabelCancelClocks.TabStop = True
		Me.LinkLabelCancelClocks.Text = "      Cancel"
		Me.ToolTip1.SetToolTip(Me.LinkLabelCancelClocks, "Cancel")
		'
		'LinkLabelDeleteHourlyClock
		'
		Me.LinkLabelDeleteHourlyClock.Image = My.Resources.Resources.Delete
		Me.LinkLabelDeleteHourlyClock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelDeleteHourlyClock.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelDeleteHourlyClock.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelDeleteHourlyClock.Location = New System.Drawing.Point(29, 199)
		Me.LinkLabelDeleteHourlyClock.Name = "LinkLabelDeleteHourlyClock"
		Me.LinkLabelDeleteHourlyClock.Size = New System.Drawing.Size(140, 17)
		Me.LinkLabelDeleteHourlyClock.TabIndex = 11
		Me.LinkLabelDeleteHourlyClock.TabStop = True
		Me.LinkLabelDeleteHourlyClock.Text = "      Delete hourly clock"
		Me.ToolTip1.SetToolTip(Me.LinkLabelDeleteHourlyClock, "Delete hourly clock")
		'
		'LabelClocksTasks
		'
		Me.LabelClocksTasks.AutoSize = True
		Me.LabelClocksTasks.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelClocksTasks.ForeColor = System.Drawing.Color.DarkGreen
		Me.LabelClocksTasks.Location = New System.Drawing.Point(29, 29)
		Me.LabelClocksTasks.Name = "LabelClocksTasks"
		Me.LabelClocksTasks.Size = New System.Drawing.Size(42, 17)
		Me.LabelClocksTasks.TabIndex = 10
		Me.LabelClocksTasks.Text = "Tasks"
		'
		'LinkLabelSaveHourlyClock
		'
		Me.LinkLabelSaveHourlyClock.Image = My.Resources.Resources.SaveAsHourlyClock
		Me.LinkLabelSaveHourlyClock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelSaveHourlyClock.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelSaveHourlyClock.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelSaveHourlyClock.Location = New System.Drawing.Point(29, 165)
		Me.LinkLabelSaveHourlyClock.Name = "LinkLabelSaveHourlyClock"
		Me.LinkLabelSaveHourlyClock.Size = New System.Drawing.Size(140, 17)
		Me.LinkLabelSaveHourlyClock.TabIndex = 9
		Me.LinkLabelSaveHourlyClock.TabStop = True
		Me.LinkLabelSaveHourlyClock.Text = "      Save as hourly clock"
		Me.ToolTip1.SetToolTip(Me.LinkLabelSaveHourlyClock, "Save as hourly clock")
		'
		'LinkLabelOpenHourlyClock
		'
		Me.LinkLabelOpenHourlyClock.Image = My.Resources.Resources.OpenHourlyClock
		Me.LinkLabelOpenHourlyClock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelOpenHourlyClock.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelOpenHourlyClock.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelOpenHourlyClock.Location = New System.Drawing.Point(29, 131)
		Me.LinkLabelOpenHourlyClock.Name = "LinkLabelOpenHourlyClock"
		Me.LinkLabelOpenHourlyClock.Size = New System.Drawing.Size(140, 17)
		Me.LinkLabelOpenHourlyClock.TabIndex = 8
		Me.LinkLabelOpenHourlyClock.TabStop = True
		Me.LinkLabelOpenHourlyClock.Text = "      Open hourly clock"
		Me.ToolTip1.SetToolTip(Me.LinkLabelOpenHourlyClock, "Open hourly clock")
		'
		'LinkLabelSaveDefaultClock
		'
		Me.LinkLabelSaveDefaultClock.Image = My.Resources.Resources.SaveAsDefaultClock
		Me.LinkLabelSaveDefaultClock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelSaveDefaultClock.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelSaveDefaultClock.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelSaveDefaultClock.Location = New System.Drawing.Point(29, 97)
		Me.LinkLabelSaveDefaultClock.Name = "LinkLabelSaveDefaultClock"
		Me.LinkLabelSaveDefaultClock.Size = New System.Drawing.Size(140, 17)
		Me.LinkLabelSaveDefaultClock.TabIndex = 7
		Me.LinkLabelSaveDefaultClock.TabStop = True
		Me.LinkLabelSaveDefaultClock.Text = "      Save as default clock"
		Me.ToolTip1.SetToolTip(Me.LinkLabelSaveDefaultClock, "Save as default clock")
		'
		'LinkLabelOpenDefaultClock
		'
		Me.LinkLabelOpenDefaultClock.Image = My.Resources.Resources.OpenDefaultClock
		Me.LinkLabelOpenDefaultClock.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelOpenDefaultClock.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelOpenDefaultClock.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelOpenDefaultClock.Location = New System.Drawing.Point(29, 63)
		Me.LinkLabelOpenDefaultClock.Name = "LinkLabelOpenDefaultClock"
		Me.LinkLabelOpenDefaultClock.Size = New System.Drawing.Size(140, 17)
		Me.LinkLabelOpenDefaultClock.TabIndex = 6
		Me.LinkLabelOpenDefaultClock.TabStop = True
		Me.LinkLabelOpenDefaultClock.Text = "      Open default clock"
		Me.ToolTip1.SetToolTip(Me.LinkLabelOpenDefaultClock, "      Open default clock")
		'
		'NavigationPanePageCategories
		'
		Me.NavigationPanePageCategories.ActiveGradientHighColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(155, Byte), Integer))
		Me.NavigationPanePageCategories.ActiveGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePageCategories.AutoScroll = True
		Me.NavigationPanePageCategories.ButtonFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
		Me.NavigationPanePageCategories.ButtonForeColor = System.Drawing.SystemColors.ControlText
		Me.NavigationPanePageCategories.Controls.Add(Me.LabelCategoriesTasks)
		Me.NavigationPanePageCategories.Controls.Add(Me.LinkLabelCreateNewCategory)
		Me.NavigationPanePageCategories.Controls.Add(Me.LinkLabelManageCategories)
		Me.NavigationPanePageCategories.GradientHighColor = System.Drawing.SystemColors.ButtonHighlight
		Me.NavigationPanePageCategories.GradientLowColor = System.Drawing.SystemColors.GradientActiveCaption
		Me.NavigationPanePageCategories.HighlightGradientHighColor = System.Drawing.Color.White
		Me.NavigationPanePageCategories.HighlightGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePageCategories.Image = My.Resources.Resources.Categories
		Me.NavigationPanePageCategories.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.NavigationPanePageCategories.ImageFooter = Nothing
		Me.NavigationPanePageCategories.ImageIndex = -1
		Me.NavigationPanePageCategories.ImageIndexFooter = 1
		Me.NavigationPanePageCategories.ImageKey = ""
		Me.NavigationPanePageCategories.ImageKeyFooter = ""
		Me.NavigationPanePageCategories.ImageList = Nothing
		Me.NavigationPanePageCategories.ImageListFooter = Nothing
		Me.NavigationPanePageCategories.Key = "Categories"
		Me.NavigationPanePageCategories.Location = New System.Drawing.Point(1, 27)
		Me.NavigationPanePageCategories.Name = "NavigationPanePageCategories"
		Me.NavigationPanePageCategories.Size = New System.Drawing.Size(190, 414)
		Me.NavigationPanePageCategories.TabIndex = 0
		Me.NavigationPanePageCategories.Text = "Categories"
		Me.NavigationPanePageCategories.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.NavigationPanePageCategories.ToolTipText = Nothing
		'
		'LabelCategoriesTasks
		'
		Me.LabelCategoriesTasks.AutoSize = True
		Me.LabelCategoriesTasks.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelCategoriesTasks.ForeColor = System.Drawing.Color.DarkGreen
		Me.LabelCategoriesTasks.Location = New System.Drawing.Point(29, 29)
		Me.LabelCategoriesTasks.Name = "LabelCategoriesTasks"
		Me.LabelCategoriesTasks.Size = New System.Drawing.Size(42, 17)
		Me.LabelCategoriesTasks.TabIndex = 11
		Me.LabelCategoriesTasks.Text = "Tasks"
		'
		'LinkLabelCreateNewCategory
		'
		Me.LinkLabelCreateNewCategory.Image = My.Resources.Resources.NewCategory_16x16
		Me.LinkLabelCreateNewCategory.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelCreateNewCategory.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelCreateNewCategory.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelCreateNewCategory.Location = New System.Drawing.Point(29, 97)
		Me.LinkLabelCreateNewCategory.Name = "LinkLabelCreateNewCategory"
		Me.LinkLabelCreateNewCategory.Size = New System.Drawing.Size(140, 17)
		Me.LinkLabelCreateNewCategory.TabIndex = 5
		Me.LinkLabelCreateNewCategory.TabStop = True
		Me.LinkLabelCreateNewCategory.Text = "      Create new category"
		'
		'LinkLabelManageCategories
		'
		Me.LinkLabelManageCategories.Image = My.Resources.Resources.Categories_16x16
		Me.LinkLabelManageCategories.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelManageCategories.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelManageCategories.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelManageCategories.Location = New System.Drawing.Point(29, 62)
		Me.LinkLabelManageCategories.Name = "LinkLabelManageCategories"
		Me.LinkLabelManageCategories.Size = New System.Drawing.Size(140, 17)
		Me.LinkLabelManageCategories.TabIndex = 4
		Me.LinkLabelManageCategories.TabStop = True
		Me.LinkLabelManageCategories.Text = "      Manage categories"
		'
		'NavigationPanePagePlaylists
		'
		Me.NavigationPanePagePlaylists.ActiveGradientHighColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(155, Byte), Integer))
		Me.NavigationPanePagePlaylists.ActiveGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePagePlaylists.AutoScroll = True
		Me.NavigationPanePagePlaylists.BackColor = System.Drawing.Color.White
		Me.NavigationPanePagePlaylists.ButtonFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
		Me.NavigationPanePagePlaylists.ButtonForeColor = System.Drawing.SystemColors.ControlText
		Me.NavigationPanePagePlaylists.Controls.Add(Me.LabelPlaylistsTasks)
		Me.NavigationPanePagePlaylists.Controls.Add(Me.LinkLabelEditPlaylists)
		Me.NavigationPanePagePlaylists.Controls.Add(Me.LinkLabelCreatePlaylists)
		Me.NavigationPanePagePlaylists.GradientHighColor = System.Drawing.SystemColors.ButtonHighlight
		Me.NavigationPanePagePlaylists.GradientLowColor = System.Drawing.SystemColors.GradientActiveCaption
		Me.NavigationPanePagePlaylists.HighlightGradientHighColor = System.Drawing.Color.White
		Me.NavigationPanePagePlaylists.HighlightGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePagePlaylists.Image = My.Resources.Resources.Playlist
		Me.NavigationPanePagePlaylists.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.NavigationPanePagePlaylists.ImageFooter = Nothing
		Me.NavigationPanePagePlaylists.ImageIndex = -1
		Me.NavigationPanePagePlaylists.ImageIndexFooter = 0
		Me.NavigationPanePagePlaylists.ImageKey = ""
		Me.NavigationPanePagePlaylists.ImageKeyFooter = ""
		Me.NavigationPanePagePlaylists.ImageList = Nothing
		Me.NavigationPanePagePlaylists.ImageListFooter = Nothing
		Me.NavigationPanePagePlaylists.Key = "Playlists"
		Me.NavigationPanePagePlaylists.Location = New System.Drawing.Point(1, 27)
		Me.NavigationPanePagePlaylists.Name = "NavigationPanePagePlaylists"
		Me.NavigationPanePagePlaylists.Size = New System.Drawing.Size(190, 414)
		Me.NavigationPanePagePlaylists.TabIndex = 2
		Me.NavigationPanePagePlaylists.Text = "Playlists"
		Me.NavigationPanePagePlaylists.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.NavigationPanePagePlaylists.ToolTipText = Nothing
		'
		'LabelPlaylistsTasks
		'
		Me.LabelPlaylistsTasks.AutoSize = True
		Me.LabelPlaylistsTasks.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelPlaylistsTasks.ForeColor = System.Drawing.Color.DarkGreen
		Me.LabelPlaylistsTasks.Location = New System.Drawing.Point(29, 29)
		Me.LabelPlaylistsTasks.Name = "LabelPlaylistsTasks"
		Me.LabelPlaylistsTasks.Size = New System.Drawing.Size(42, 17)
		Me.LabelPlaylistsTasks.TabIndex = 14
		Me.LabelPlaylistsTasks.Text = "Tasks"
		'
		'LinkLabelEditPlaylists
		'
		Me.LinkLabelEditPlaylists.Image = My.Resources.Resources.PlaylistEditor_16x16
		Me.LinkLabelEditPlaylists.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelEditPlaylists.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelEditPlaylists.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelEditPlaylists.Location = New System.Drawing.Point(29, 97)
		Me.LinkLabelEditPlaylists.Name = "LinkLabelEditPlaylists"
		Me.LinkLabelEditPlaylists.Size = New System.Drawing.Size(108, 17)
		Me.LinkLabelEditPlaylists.TabIndex = 13
		Me.LinkLabelEditPlaylists.TabStop = True
		Me.LinkLabelEditPlaylists.Text = "      Edit Playlists"
		'
		'LinkLabelCreatePlaylists
		'
		Me.LinkLabelCreatePlaylists.Image = My.Resources.Resources.Playlist_16x16
		Me.LinkLabelCreatePlaylists.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelCreatePlaylists.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelCreatePlaylists.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelCreatePlaylists.Location = New System.Drawing.Point(29, 62)
		Me.LinkLabelCreatePlaylists.Name = "LinkLabelCreatePlaylists"
		Me.LinkLabelCreatePlaylists.Size = New System.Drawing.Size(108, 17)
		Me.LinkLabelCreatePlaylists.TabIndex = 12
		Me.LinkLabelCreatePlaylists.TabStop = True
		Me.LinkLabelCreatePlaylists.Text = "      Create Playlists"
		'
		'NavigationPanePageBackupRestore
		'
		Me.NavigationPanePageBackupRestore.ActiveGradientHighColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(155, Byte), Integer))
		Me.NavigationPanePageBackupRestore.ActiveGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePageBackupRestore.AutoScroll = True
		Me.NavigationPanePageBackupRestore.ButtonFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
		Me.NavigationPanePageBackupRestore.ButtonForeColor = System.Drawing.SystemColors.ControlText
		Me.NavigationPanePageBackupRestore.Controls.Add(Me.LabelTasksBackupRestore)
		Me.NavigationPanePageBackupRestore.Controls.Add(Me.LinkLabelRestore)
		Me.NavigationPanePageBackupRestore.Controls.Add(Me.LinkLabelBackup)
		Me.NavigationPanePageBackupRestore.GradientHighColor = System.Drawing.SystemColors.ButtonHighlight
		Me.NavigationPanePageBackupRestore.GradientLowColor = System.Drawing.SystemColors.GradientActiveCaption
		Me.NavigationPanePageBackupRestore.HighlightGradientHighColor = System.Drawing.Color.White
		Me.NavigationPanePageBackupRestore.HighlightGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePageBackupRestore.Image = My.Resources.Resources.USBDrive
		Me.NavigationPanePageBackupRestore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.NavigationPanePageBackupRestore.ImageFooter = Nothing
		Me.NavigationPanePageBackupRestore.ImageIndex = -1
		Me.NavigationPanePageBackupRestore.ImageIndexFooter = -1
		Me.NavigationPanePageBackupRestore.ImageKey = ""
		Me.NavigationPanePageBackupRestore.ImageKeyFooter = ""
		Me.NavigationPanePageBackupRestore.ImageList = Nothing
		Me.NavigationPanePageBackupRestore.ImageListFooter = Nothing
		Me.NavigationPanePageBackupRestore.Key = "BackupRestore"
		Me.NavigationPanePageBackupRestore.Location = New System.Drawing.Point(1, 27)
		Me.NavigationPanePageBackupRestore.Name = "NavigationPanePageBackupRestore"
		Me.NavigationPanePageBackupRestore.Size = New System.Drawing.Size(190, 414)
		Me.NavigationPanePageBackupRestore.TabIndex = 3
		Me.NavigationPanePageBackupRestore.Text = "Backup/Restore"
		Me.NavigationPanePageBackupRestore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.NavigationPanePageBackupRestore.ToolTipText = Nothing
		'
		'LabelTasksBackupRestore
		'
		Me.LabelTasksBackupRestore.AutoSize = True
		Me.LabelTasksBackupRestore.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelTasksBackupRestore.ForeColor = System.Drawing.Color.DarkGreen
		Me.LabelTasksBackupRestore.Location = New System.Drawing.Point(29, 29)
		Me.LabelTasksBackupRestore.Name = "LabelTasksBackupRestore"
		Me.LabelTasksBackupRestore.Size = New System.Drawing.Size(42, 17)
		Me.LabelTasksBackupRestore.TabIndex = 14
		Me.LabelTasksBackupRestore.Text = "Tasks"
		'
		'LinkLabelRestore
		'
		Me.LinkLabelRestore.Image = My.Resources.Resources.Restore
		Me.LinkLabelRestore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelRestore.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelRestore.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelRestore.Location = New System.Drawing.Point(29, 97)
		Me.LinkLabelRestore.Name = "LinkLabelRestore"
		Me.LinkLabelRestore.Size = New System.Drawing.Size(140, 17)
		Me.LinkLabelRestore.TabIndex = 13
		Me.LinkLabelRestore.TabStop = True
		Me.LinkLabelRestore.Text = "      Restore"
		'
		'LinkLabelBackup
		'
		Me.LinkLabelBackup.Image = My.Resources.Resources.Backup
		Me.LinkLabelBackup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelBackup.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelBackup.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelBackup.Location = New System.Drawing.Point(29, 62)
		Me.LinkLabelBackup.Name = "LinkLabelBackup"
		Me.LinkLabelBackup.Size = New System.Drawing.Size(140, 17)
		Me.LinkLabelBackup.TabIndex = 12
		Me.LinkLabelBackup.TabStop = True
		Me.LinkLabelBackup.Text = "      Backup"
		'
		'NavigationPanePageReports
		'
		Me.NavigationPanePageReports.ActiveGradientHighColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(155, Byte), Integer))
		Me.NavigationPanePageReports.ActiveGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePageReports.AutoScroll = True
		Me.NavigationPanePageReports.ButtonFont = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
		Me.NavigationPanePageReports.ButtonForeColor = System.Drawing.SystemColors.ControlText
		Me.NavigationPanePageReports.Controls.Add(Me.LinkLabelCreateCategoryReport)
		Me.NavigationPanePageReports.Controls.Add(Me.Label1)
		Me.NavigationPanePageReports.Controls.Add(Me.LinkLabelCreateSelectionReport)
		Me.NavigationPanePageReports.Controls.Add(Me.LinkLabelCreateArtistReport)
		Me.NavigationPanePageReports.GradientHighColor = System.Drawing.SystemColors.ButtonHighlight
		Me.NavigationPanePageReports.GradientLowColor = System.Drawing.SystemColors.GradientActiveCaption
		Me.NavigationPanePageReports.HighlightGradientHighColor = System.Drawing.Color.White
		Me.NavigationPanePageReports.HighlightGradientLowColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(78, Byte), Integer))
		Me.NavigationPanePageReports.Image = My.Resources.Resources.Report3_24x24
		Me.NavigationPanePageReports.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.NavigationPanePageReports.ImageFooter = Nothing
		Me.NavigationPanePageReports.ImageIndex = -1
		Me.NavigationPanePageReports.ImageIndexFooter = -1
		Me.NavigationPanePageReports.ImageKey = ""
		Me.NavigationPanePageReports.ImageKeyFooter = ""
		Me.NavigationPanePageReports.ImageList = Nothing
		Me.NavigationPanePageReports.ImageListFooter = Nothing
		Me.NavigationPanePageReports.Key = "Reports"
		Me.NavigationPanePageReports.Location = New System.Drawing.Point(1, 27)
		Me.NavigationPanePageReports.Name = "NavigationPanePageReports"
		Me.NavigationPanePageReports.Size = New System.Drawing.Size(190, 414)
		Me.NavigationPanePageReports.TabIndex = 4
		Me.NavigationPanePageReports.Text = "Reports"
		Me.NavigationPanePageReports.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.ToolTip1.SetToolTip(Me.NavigationPanePageReports, "Create reports on artist, selection, and category scheduling.")
		Me.NavigationPanePageReports.ToolTipText = Nothing
		'
		'LinkLabelCreateCategoryReport
		'
		Me.LinkLabelCreateCategoryReport.Image = My.Resources.Resources.Categories_16x16
		Me.LinkLabelCreateCategoryReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelCreateCategoryReport.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelCreateCategoryReport.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelCreateCategoryReport.Location = New System.Drawing.Point(29, 132)
		Me.LinkLabelCreateCategoryReport.Name = "LinkLabelCreateCategoryReport"
		Me.LinkLabelCreateCategoryReport.Size = New System.Drawing.Size(158, 17)
		Me.LinkLabelCreateCategoryReport.TabIndex = 18
		Me.LinkLabelCreateCategoryReport.TabStop = True
		Me.LinkLabelCreateCategoryReport.Text = "      Create Category Report"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.DarkGreen
		Me.Label1.Location = New System.Drawing.Point(29, 29)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(42, 17)
		Me.Label1.TabIndex = 17
		Me.Label1.Text = "Tasks"
		'
		'LinkLabelCreateSelectionReport
		'
		Me.LinkLabelCreateSelectionReport.Image = My.Resources.Resources.Selection_16x16
		Me.LinkLabelCreateSelectionReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelCreateSelectionReport.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelCreateSelectionReport.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelCreateSelectionReport.Location = New System.Drawing.Point(29, 97)
		Me.LinkLabelCreateSelectionReport.Name = "LinkLabelCreateSelectionReport"
		Me.LinkLabelCreateSelectionReport.Size = New System.Drawing.Size(158, 17)
		Me.LinkLabelCreateSelectionReport.TabIndex = 16
		Me.LinkLabelCreateSelectionReport.TabStop = True
		Me.LinkLabelCreateSelectionReport.Text = "      Create Selection Report"
		'
		'LinkLabelCreateArtistReport
		'
		Me.LinkLabelCreateArtistReport.Image = My.Resources.Resources.Artist_16x16
		Me.LinkLabelCreateArtistReport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LinkLabelCreateArtistReport.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
		Me.LinkLabelCreateArtistReport.LinkColor = System.Drawing.SystemColors.ControlText
		Me.LinkLabelCreateArtistReport.Location = New System.Drawing.Point(29, 62)
		Me.LinkLabelCreateArtistReport.Name = "LinkLabelCreateArtistReport"
		Me.LinkLabelCreateArtistReport.Size = New System.Drawing.Size(158, 17)
		Me.LinkLabelCreateArtistReport.TabIndex = 15
		Me.LinkLabelCreateArtistReport.TabStop = True
		Me.LinkLabelCreateArtistReport.Text = "      Create Artist Report"
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'ImageListCategorySmallIcons
		'
		Me.ImageListCategorySmallIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.ImageListCategorySmallIcons.ImageSize = New System.Drawing.Size(16, 16)
		Me.ImageListCategorySmallIcons.TransparentColor = System.Drawing.Color.Transparent
		'
		'ImageListCategoryLargeIcons
		'
		Me.ImageListCategoryLargeIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
		Me.ImageListCategoryLargeIcons.ImageSize = New System.Drawing.Size(16, 16)
		Me.ImageListCategoryLargeIcons.TransparentColor = System.Drawing.Color.Transparent
		'
		'ClearLogToolStripMenuItem
		'
		Me.ToolStripMenuItemClearLog.Name = "ClearLogToolStripMenuItem"
		Me.ToolStripMenuItemClearLog.Size = New System.Drawing.Size(152, 22)
		Me.ToolStripMenuItemClearLog.Text = "&Clear Log"
		'
		'MainForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.ClientSize = New System.Drawing.Size(944, 664)
		Me.Controls.Add(Me.SplitContainer1)
		Me.Controls.Add(Me.ToolStripMain)
		Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.MinimumSize = New System.Drawing.Size(960, 700)
		Me.Name = "MainForm"
		Me.Opacity = 0.0R
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Playlist Manager"
		Me.ToolStripMain.ResumeLayout(False)
		Me.ToolStripMain.PerformLayout()
		Me.SplitContainer1.Panel1.ResumeLayout(False)
		Me.SplitContainer1.ResumeLayout(False)
		Me.NavigationPanePlaylistManager.ResumeLayout(False)
		Me.NavigationPanePageClocks.ResumeLayout(False)
		Me.NavigationPanePageClocks.PerformLayout()
		Me.NavigationPanePageCategories.ResumeLayout(False)
		Me.NavigationPanePageCategories.PerformLayout()
		Me.NavigationPanePagePlaylists.ResumeLayout(False)
		Me.NavigationPanePagePlaylists.PerformLayout()
		Me.NavigationPanePageBackupRestore.ResumeLayout(False)
		Me.NavigationPanePageBackupRestore.PerformLayout()
		Me.NavigationPanePageReports.ResumeLayout(False)
		Me.NavigationPanePageReports.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents ToolStripMain As System.Windows.Forms.ToolStrip
	Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
	Friend WithEvents NavigationPanePlaylistManager As Ascend.Windows.Forms.NavigationPane
	Friend WithEvents NavigationPanePageCategories As Ascend.Windows.Forms.NavigationPanePage
	Friend WithEvents NavigationPanePageClocks As Ascend.Windows.Forms.NavigationPanePage
	Friend WithEvents NavigationPanePagePlaylists As Ascend.Windows.Forms.NavigationPanePage
	Friend WithEvents NavigationPanePageBackupRestore As Ascend.Windows.Forms.NavigationPanePage
	Friend WithEvents LinkLabelCreateNewCategory As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelManageCategories As System.Windows.Forms.LinkLabel
	Friend WithEvents ToolStripDropDownButtonFile As System.Windows.Forms.ToolStripDropDownButton
	Friend WithEvents ToolStripMenuItemExit As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStripButtonNew As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStripButtonCopy As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButtonCut As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButtonPaste As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButtonDelete As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStripButtonHelp As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButtonAbout As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButtonOpen As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButtonSave As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButtonSaveAs As System.Windows.Forms.ToolStripButton
	Friend WithEvents LinkLabelSaveHourlyClock As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelOpenHourlyClock As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelSaveDefaultClock As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelOpenDefaultClock As System.Windows.Forms.LinkLabel
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents ToolStripButtonSelectAll As System.Windows.Forms.ToolStripButton
	Friend WithEvents LabelClocksTasks As System.Windows.Forms.Label
	Friend WithEvents LabelCategoriesTasks As System.Windows.Forms.Label
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
	Friend WithEvents ImageListCategorySmallIcons As System.Windows.Forms.ImageList
	Friend WithEvents ImageListCategoryLargeIcons As System.Windows.Forms.ImageList
	Friend WithEvents ToolStripDropDownButtonOptions As System.Windows.Forms.ToolStripDropDownButton
	Friend WithEvents ToolStripMenuItemEnableDragAndDrop As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStripButtonRedo As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButtonUndo As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStripDropDownButtonLogs As System.Windows.Forms.ToolStripDropDownButton
	Friend WithEvents ToolStripMenuItemDisplayLog As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents LinkLabelDeleteHourlyClock As System.Windows.Forms.LinkLabel
	Friend WithEvents LabelPlaylistsTasks As System.Windows.Forms.Label
	Friend WithEvents LinkLabelEditPlaylists As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelCreatePlaylists As System.Windows.Forms.LinkLabel
	Friend WithEvents LabelTasksBackupRestore As System.Windows.Forms.Label
	Friend WithEvents LinkLabelRestore As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelBackup As System.Windows.Forms.LinkLabel
	Friend WithEvents ToolStripMenuItemDisableStartupCategoryCheck As System.Windows.Forms.ToolStripMenuItem
	Friend WithEvents NavigationPanePageReports As Ascend.Windows.Forms.NavigationPanePage
	Friend WithEvents LinkLabelCreateCategoryReport As System.Windows.Forms.LinkLabel
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents LinkLabelCreateSelectionReport As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelCreateArtistReport As System.Windows.Forms.LinkLabel
	Friend WithEvents LinkLabelCancelClocks As System.Windows.Forms.LinkLabel
	Friend WithEvents ToolStripMenuItemClearLog As System.Windows.Forms.ToolStripMenuItem
End Class
