Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTES: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBoxPauseNow = New System.Windows.Forms.PictureBox
        Me.PictureBoxResume = New System.Windows.Forms.PictureBox
        Me.LabelPlayer2Header = New System.Windows.Forms.Label
        Me.LabelPlayer1Header = New System.Windows.Forms.Label
        Me.StatusBarMain = New System.Windows.Forms.StatusStrip
        Me.StatusLabelFileName = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusLabelAlert = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip
        Me.ToolStripButtonMute = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonTagInfo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonManager = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonOptions = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripButtonMenuGeneralOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButtonMenuOverlapAdjust = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButtonMenuAdvanced = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButtonSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonAbout = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonHelp = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButtonSeparatorStart = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabelWeatherStatus = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButtonSeparatorWeather = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabelSilenceDetector = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripLabelOverlap = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButtonStart = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TimerMain = New System.Windows.Forms.Timer(Me.components)
        Me.LabelSlogan = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.MenuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuOperation = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuResume = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuPauseNow = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuMute = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuVolume = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSoundTag = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuMiscellaneous = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuRunManager = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuLogs = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuProgramLog = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuErrorLog = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuClearProgramLogAtStartup = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuClearErrorLogAtStartup = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuGeneralOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuOverlapAdjust = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuAdvanced = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuSetDefaultOptionSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuAppearance = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuBlue = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuCharcoal = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuTeal = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuHelpIndex = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuTrayPauseNow = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuTrayResumePlay = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuTrayMute = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuTrayShow = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuTrayExit = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageListCategorySmallIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelPlayer2 = New System.Windows.Forms.Panel
        Me.LabelTitlePlayer2 = New System.Windows.Forms.Label
        Me.LabelAlbumPlayer2 = New System.Windows.Forms.Label
        Me.PictureBoxPlayer2AlbumArt = New System.Windows.Forms.PictureBox
        Me.LabelCategoryPlayer2 = New System.Windows.Forms.Label
        Me.LabelFormatPlayer2 = New System.Windows.Forms.Label
        Me.LabelBitRatePlayer2 = New System.Windows.Forms.Label
        Me.LabelTimePlayer2 = New System.Windows.Forms.Label
        Me.LabelTimeRemainingPlayer2 = New System.Windows.Forms.Label
        Me.PanelPlayer2Header = New System.Windows.Forms.Panel
        Me.LabelArtistPlayer2 = New System.Windows.Forms.Label
        Me.LabelTotalPlayer2 = New System.Windows.Forms.Label
        Me.LabelRemainingPlayer2 = New System.Windows.Forms.Label
        Me.LabelChannelsPlayer2 = New System.Windows.Forms.Label
        Me.ProgressBarPlayer2 = New System.Windows.Forms.ProgressBar
        Me.LabelSampleRatePlayer2 = New System.Windows.Forms.Label
        Me.PanelPlayer1 = New System.Windows.Forms.Panel
        Me.LabelTitlePlayer1 = New System.Windows.Forms.Label
        Me.LabelAlbumPlayer1 = New System.Windows.Forms.Label
        Me.PictureBoxPlayer1AlbumArt = New System.Windows.Forms.PictureBox
        Me.LabelCategoryPlayer1 = New System.Windows.Forms.Label
        Me.LabelTimeRemainingPlayer1 = New System.Windows.Forms.Label
        Me.LabelTimePlayer1 = New System.Windows.Forms.Label
        Me.PanelPlayer1Header = New System.Windows.Forms.Panel
        Me.LabelArtistPlayer1 = New System.Windows.Forms.Label
        Me.LabelChannelsPlayer1 = New System.Windows.Forms.Label
        Me.LabelFormatPlayer1 = New System.Windows.Forms.Label
        Me.LabelBitRatePlayer1 = New System.Windows.Forms.Label
        Me.LabelRemainingPlayer1 = New System.Windows.Forms.Label
        Me.LabelTotalPlayer1 = New System.Windows.Forms.Label
        Me.LabelSampleRatePlayer1 = New System.Windows.Forms.Label
        Me.ProgressBarPlayer1 = New System.Windows.Forms.ProgressBar
        Me.PanelPlaylist = New System.Windows.Forms.Panel
        Me.LabelPlaylistTime = New System.Windows.Forms.Label
        Me.PanelPlaylistHeader = New System.Windows.Forms.Panel
        Me.LabelPlaylistHeader = New System.Windows.Forms.Label
        Me.ProgressBarPlaylist = New System.Windows.Forms.ProgressBar
        Me.LabelElapsedTime = New System.Windows.Forms.Label
        Me.LabelPlaylistTimeRemaining = New System.Windows.Forms.Label
        Me.LabelTotalPlaylist = New System.Windows.Forms.Label
        Me.LabelElapsed = New System.Windows.Forms.Label
        Me.LabelRemainingPlaylist = New System.Windows.Forms.Label
        Me.PanelTime = New System.Windows.Forms.Panel
        Me.PanelTimeHeader = New System.Windows.Forms.Panel
        Me.LabelTimePanelHeader = New System.Windows.Forms.Label
        Me.LabelDate = New System.Windows.Forms.Label
        Me.LabelTemperature = New System.Windows.Forms.Label
        Me.LabelTime = New System.Windows.Forms.Label
        Me.ImageListCategoryLargeIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.NotifyIconTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BrowseDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.DeleteMeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ListViewPlaylist = New System.Windows.Forms.ListView
        Me.ContextMenuListview = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuInsertFile = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuInsertFavorite = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuMoveUp = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuMoveDown = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ContextMenuTagInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.TimerFade1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerFade2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.VuMeterPeakLeft = New KA.Audio.VUMeter
        Me.VuMeterPeakRight = New KA.Audio.VUMeter
        Me.LabelRightPeak = New System.Windows.Forms.Label
        Me.LabelLeftPeak = New System.Windows.Forms.Label
        Me.TimerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPlayState = New System.Windows.Forms.Timer(Me.components)
        Me.TimerOverlap = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonRestartPlaylist = New System.Windows.Forms.Button
        Me.ButtonSkipSelection = New System.Windows.Forms.Button
        Me.TimerSilence = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBoxPauseNow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxResume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBarMain.SuspendLayout()
        Me.ToolStripMain.SuspendLayout()
        Me.MainMenu1.SuspendLayout()
        Me.PanelPlayer2.SuspendLayout()
        CType(Me.PictureBoxPlayer2AlbumArt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPlayer2Header.SuspendLayout()
        Me.PanelPlayer1.SuspendLayout()
        CType(Me.PictureBoxPlayer1AlbumArt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPlayer1Header.SuspendLayout()
        Me.PanelPlaylist.SuspendLayout()
        Me.PanelPlaylistHeader.SuspendLayout()
        Me.PanelTime.SuspendLayout()
        Me.PanelTimeHeader.SuspendLayout()
        Me.ContextMenuTray.SuspendLayout()
        Me.ContextMenuListview.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBoxPauseNow
        '
        Me.PictureBoxPauseNow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxPauseNow.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPauseNow.Image = Global.Player.My.Resources.Resources.PauseNowButton
        Me.PictureBoxPauseNow.Location = New System.Drawing.Point(668, 631)
        Me.PictureBoxPauseNow.Name = "PictureBoxPauseNow"
        Me.PictureBoxPauseNow.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxPauseNow.TabIndex = 74
        Me.PictureBoxPauseNow.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxPauseNow, "Pause Now")
        '
        'PictureBoxResume
        '
        Me.PictureBoxResume.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxResume.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxResume.Enabled = False
        Me.PictureBoxResume.Image = Global.Player.My.Resources.Resources.ResumeButton
        Me.PictureBoxResume.Location = New System.Drawing.Point(630, 631)
        Me.PictureBoxResume.Name = "PictureBoxResume"
        Me.PictureBoxResume.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxResume.TabIndex = 76
        Me.PictureBoxResume.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxResume, "Resume")
        '
        'LabelPlayer2Header
        '
        Me.LabelPlayer2Header.BackColor = System.Drawing.Color.Transparent
        Me.LabelPlayer2Header.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelPlayer2Header.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelPlayer2Header.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlayer2Header.ForeColor = System.Drawing.Color.White
        Me.LabelPlayer2Header.Image = Global.Player.My.Resources.Resources.Cold
        Me.LabelPlayer2Header.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelPlayer2Header.Location = New System.Drawing.Point(0, 0)
        Me.LabelPlayer2Header.Name = "LabelPlayer2Header"
        Me.LabelPlayer2Header.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelPlayer2Header.Size = New System.Drawing.Size(350, 20)
        Me.LabelPlayer2Header.TabIndex = 54
        Me.LabelPlayer2Header.Tag = ""
        Me.LabelPlayer2Header.Text = "       Player 2"
        Me.ToolTip1.SetToolTip(Me.LabelPlayer2Header, "Speaker is overlap indicator")
        '
        'LabelPlayer1Header
        '
        Me.LabelPlayer1Header.BackColor = System.Drawing.Color.Transparent
        Me.LabelPlayer1Header.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelPlayer1Header.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelPlayer1Header.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlayer1Header.ForeColor = System.Drawing.Color.White
        Me.LabelPlayer1Header.Image = Global.Player.My.Resources.Resources.Cold
        Me.LabelPlayer1Header.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelPlayer1Header.Location = New System.Drawing.Point(0, 0)
        Me.LabelPlayer1Header.Name = "LabelPlayer1Header"
        Me.LabelPlayer1Header.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelPlayer1Header.Size = New System.Drawing.Size(350, 20)
        Me.LabelPlayer1Header.TabIndex = 54
        Me.LabelPlayer1Header.Tag = ""
        Me.LabelPlayer1Header.Text = "       Player 1"
        Me.LabelPlayer1Header.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.LabelPlayer1Header, "Speaker is overlap indicator")
        '
        'StatusBarMain
        '
        Me.StatusBarMain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBarMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabelFileName, Me.StatusLabelAlert})
        Me.StatusBarMain.Location = New System.Drawing.Point(0, 670)
        Me.StatusBarMain.Name = "StatusBarMain"
        Me.StatusBarMain.Size = New System.Drawing.Size(992, 22)
        Me.StatusBarMain.TabIndex = 53
        Me.StatusBarMain.Tag = ""
        '
        'StatusLabelFileName
        '
        Me.StatusLabelFileName.AutoSize = False
        Me.StatusLabelFileName.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.StatusLabelFileName.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me.StatusLabelFileName.Image = Global.Player.My.Resources.Resources.DJPro
        Me.StatusLabelFileName.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StatusLabelFileName.Margin = New System.Windows.Forms.Padding(0)
        Me.StatusLabelFileName.Name = "StatusLabelFileName"
        Me.StatusLabelFileName.Size = New System.Drawing.Size(755, 22)
        Me.StatusLabelFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StatusLabelFileName.ToolTipText = "File Location of Current Selection"
        '
        'StatusLabelAlert
        '
        Me.StatusLabelAlert.Name = "StatusLabelAlert"
        Me.StatusLabelAlert.Size = New System.Drawing.Size(222, 17)
        Me.StatusLabelAlert.Spring = True
        '
        'ToolStripMain
        '
        Me.ToolStripMain.CanOverflow = False
        Me.ToolStripMain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonMute, Me.ToolStripButtonSeparator5, Me.ToolStripButtonTagInfo, Me.ToolStripButtonSeparator6, Me.ToolStripButtonManager, Me.ToolStripButtonSeparator9, Me.ToolStripButtonOptions, Me.ToolStripButtonSeparator11, Me.ToolStripButtonAbout, Me.ToolStripButtonSeparator12, Me.ToolStripButtonHelp, Me.ToolStripButtonSeparatorStart, Me.ToolStripLabelWeatherStatus, Me.ToolStripButtonSeparatorWeather, Me.ToolStripLabelSilenceDetector, Me.ToolStripSeparator4, Me.ToolStripLabelOverlap, Me.ToolStripSeparator2, Me.ToolStripButtonStart, Me.ToolStripSeparator1})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 24)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(992, 25)
        Me.ToolStripMain.TabIndex = 0
        '
        'ToolStripButtonMute
        '
        Me.ToolStripButtonMute.Image = Global.Player.My.Resources.Resources.UnMuted
        Me.ToolStripButtonMute.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonMute.Name = "ToolStripButtonMute"
        Me.ToolStripButtonMute.Size = New System.Drawing.Size(55, 22)
        Me.ToolStripButtonMute.Text = "Mute"
        Me.ToolStripButtonMute.ToolTipText = "Toggles mutting of sound"
        '
        'ToolStripButtonSeparator5
        '
        Me.ToolStripButtonSeparator5.Name = "ToolStripButtonSeparator5"
        Me.ToolStripButtonSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonTagInfo
        '
        Me.ToolStripButtonTagInfo.Image = Global.Player.My.Resources.Resources.Note
        Me.ToolStripButtonTagInfo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonTagInfo.Name = "ToolStripButtonTagInfo"
        Me.ToolStripButtonTagInfo.Size = New System.Drawing.Size(71, 22)
        Me.ToolStripButtonTagInfo.Text = "Tag Info"
        Me.ToolStripButtonTagInfo.ToolTipText = "Displays sound tag information if present"
        '
        'ToolStripButtonSeparator6
        '
        Me.ToolStripButtonSeparator6.Name = "ToolStripButtonSeparator6"
        Me.ToolStripButtonSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonManager
        '
        Me.ToolStripButtonManager.Image = Global.Player.My.Resources.Resources.PlaylistManager_16x16
        Me.ToolStripButtonManager.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonManager.Name = "ToolStripButtonManager"
        Me.ToolStripButtonManager.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripButtonManager.Text = "Manager"
        Me.ToolStripButtonManager.ToolTipText = "Runs Playlist Manager"
        '
        'ToolStripButtonSeparator9
        '
        Me.ToolStripButtonSeparator9.Name = "ToolStripButtonSeparator9"
        Me.ToolStripButtonSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonOptions
        '
        Me.ToolStripButtonOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonMenuGeneralOptions, Me.ToolStripButtonMenuOverlapAdjust, Me.ToolStripButtonMenuAdvanced})
        Me.ToolStripButtonOptions.Image = Global.Player.My.Resources.Resources.Options
        Me.ToolStripButtonOptions.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonOptions.Name = "ToolStripButtonOptions"
        Me.ToolStripButtonOptions.Size = New System.Drawing.Size(78, 22)
        Me.ToolStripButtonOptions.Text = "Options"
        Me.ToolStripButtonOptions.ToolTipText = "Set or view options"
        '
        'ToolStripButtonMenuGeneralOptions
        '
        Me.ToolStripButtonMenuGeneralOptions.Name = "ToolStripButtonMenuGeneralOptions"
        Me.ToolStripButtonMenuGeneralOptions.Size = New System.Drawing.Size(238, 22)
        Me.ToolStripButtonMenuGeneralOptions.Text = "General Options"
        '
        'ToolStripButtonMenuOverlapAdjust
        '
        Me.ToolStripButtonMenuOverlapAdjust.Name = "ToolStripButtonMenuOverlapAdjust"
        Me.ToolStripButtonMenuOverlapAdjust.Size = New System.Drawing.Size(238, 22)
        Me.ToolStripButtonMenuOverlapAdjust.Text = "Sound File Overlap Adjustment"
        '
        'ToolStripButtonMenuAdvanced
        '
        Me.ToolStripButtonMenuAdvanced.Name = "ToolStripButtonMenuAdvanced"
        Me.ToolStripButtonMenuAdvanced.Size = New System.Drawing.Size(238, 22)
        Me.ToolStripButtonMenuAdvanced.Text = "Advanced"
        '
        'ToolStripButtonSeparator11
        '
        Me.ToolStripButtonSeparator11.Name = "ToolStripButtonSeparator11"
        Me.ToolStripButtonSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonAbout
        '
        Me.ToolStripButtonAbout.Image = Global.Player.My.Resources.Resources.About
        Me.ToolStripButtonAbout.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonAbout.Name = "ToolStripButtonAbout"
        Me.ToolStripButtonAbout.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonAbout.ToolTipText = "About your computer and this program"
        '
        'ToolStripButtonSeparator12
        '
        Me.ToolStripButtonSeparator12.Name = "ToolStripButtonSeparator12"
        Me.ToolStripButtonSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonHelp
        '
        Me.ToolStripButtonHelp.Image = Global.Player.My.Resources.Resources.Help
        Me.ToolStripButtonHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonHelp.Name = "ToolStripButtonHelp"
        Me.ToolStripButtonHelp.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButtonHelp.ToolTipText = "Help for using this program"
        '
        'ToolStripButtonSeparatorStart
        '
        Me.ToolStripButtonSeparatorStart.Name = "ToolStripButtonSeparatorStart"
        Me.ToolStripButtonSeparatorStart.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabelWeatherStatus
        '
        Me.ToolStripLabelWeatherStatus.Image = Global.Player.My.Resources.Resources.WeatherBad
        Me.ToolStripLabelWeatherStatus.Name = "ToolStripLabelWeatherStatus"
        Me.ToolStripLabelWeatherStatus.Size = New System.Drawing.Size(102, 22)
        Me.ToolStripLabelWeatherStatus.Text = "Weather Status"
        '
        'ToolStripButtonSeparatorWeather
        '
        Me.ToolStripButtonSeparatorWeather.Name = "ToolStripButtonSeparatorWeather"
        Me.ToolStripButtonSeparatorWeather.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabelSilenceDetector
        '
        Me.ToolStripLabelSilenceDetector.Image = Global.Player.My.Resources.Resources.SilenceBad
        Me.ToolStripLabelSilenceDetector.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripLabelSilenceDetector.Name = "ToolStripLabelSilenceDetector"
        Me.ToolStripLabelSilenceDetector.Size = New System.Drawing.Size(108, 22)
        Me.ToolStripLabelSilenceDetector.Text = "Silence Detector"
        Me.ToolStripLabelSilenceDetector.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabelOverlap
        '
        Me.ToolStripLabelOverlap.Image = CType(resources.GetObject("ToolStripLabelOverlap.Image"), System.Drawing.Image)
        Me.ToolStripLabelOverlap.Name = "ToolStripLabelOverlap"
        Me.ToolStripLabelOverlap.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabelOverlap.Text = "Overlap"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonStart
        '
        Me.ToolStripButtonStart.Image = Global.Player.My.Resources.Resources._Resume
        Me.ToolStripButtonStart.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButtonStart.Name = "ToolStripButtonStart"
        Me.ToolStripButtonStart.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripButtonStart.Text = "Start"
        Me.ToolStripButtonStart.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TimerMain
        '
        Me.TimerMain.Interval = 50
        Me.TimerMain.Tag = "was 150 was Enabled false"
        '
        'LabelSlogan
        '
        Me.LabelSlogan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSlogan.BackColor = System.Drawing.Color.Transparent
        Me.LabelSlogan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSlogan.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelSlogan.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSlogan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.LabelSlogan.Location = New System.Drawing.Point(361, 52)
        Me.LabelSlogan.Name = "LabelSlogan"
        Me.LabelSlogan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSlogan.Size = New System.Drawing.Size(627, 30)
        Me.LabelSlogan.TabIndex = 8
        Me.LabelSlogan.Tag = ""
        Me.LabelSlogan.Text = "Station One - Your Music"
        Me.LabelSlogan.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MainMenu1
        '
        Me.MainMenu1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuFile, Me.MenuOperation, Me.MenuMiscellaneous, Me.MenuLogs, Me.MenuOptions, Me.MenuAppearance, Me.MenuHelpMenu})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(992, 24)
        Me.MainMenu1.TabIndex = 60
        '
        'MenuFile
        '
        Me.MenuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuExit})
        Me.MenuFile.Name = "MenuFile"
        Me.MenuFile.Size = New System.Drawing.Size(37, 20)
        Me.MenuFile.Text = "&File"
        '
        'MenuExit
        '
        Me.MenuExit.Image = Global.Player.My.Resources.Resources.ExitNow
        Me.MenuExit.Name = "MenuExit"
        Me.MenuExit.Size = New System.Drawing.Size(92, 22)
        Me.MenuExit.Text = "E&xit"
        '
        'MenuOperation
        '
        Me.MenuOperation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuResume, Me.MenuPauseNow, Me.MenuMute, Me.MenuVolume, Me.MenuSoundTag})
        Me.MenuOperation.Name = "MenuOperation"
        Me.MenuOperation.Size = New System.Drawing.Size(107, 20)
        Me.MenuOperation.Text = "&Player Operation"
        '
        'MenuResume
        '
        Me.MenuResume.Image = Global.Player.My.Resources.Resources._Resume
        Me.MenuResume.Name = "MenuResume"
        Me.MenuResume.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.MenuResume.Size = New System.Drawing.Size(218, 22)
        Me.MenuResume.Text = "&Resume"
        '
        'MenuPauseNow
        '
        Me.MenuPauseNow.Image = Global.Player.My.Resources.Resources.PauseNow
        Me.MenuPauseNow.Name = "MenuPauseNow"
        Me.MenuPauseNow.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.MenuPauseNow.Size = New System.Drawing.Size(218, 22)
        Me.MenuPauseNow.Text = "&Pause Now"
        '
        'MenuMute
        '
        Me.MenuMute.Image = Global.Player.My.Resources.Resources.Mute
        Me.MenuMute.Name = "MenuMute"
        Me.MenuMute.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.MenuMute.Size = New System.Drawing.Size(218, 22)
        Me.MenuMute.Text = "&Mute"
        '
        'MenuVolume
        '
        Me.MenuVolume.Image = Global.Player.My.Resources.Resources.Volume
        Me.MenuVolume.Name = "MenuVolume"
        Me.MenuVolume.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.MenuVolume.Size = New System.Drawing.Size(218, 22)
        Me.MenuVolume.Text = "&Volume"
        '
        'MenuSoundTag
        '
        Me.MenuSoundTag.Image = Global.Player.My.Resources.Resources.Note
        Me.MenuSoundTag.Name = "MenuSoundTag"
        Me.MenuSoundTag.Size = New System.Drawing.Size(218, 22)
        Me.MenuSoundTag.Text = "Sound File &Tag Information"
        '
        'MenuMiscellaneous
        '
        Me.MenuMiscellaneous.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuRunManager})
        Me.MenuMiscellaneous.Name = "MenuMiscellaneous"
        Me.MenuMiscellaneous.Size = New System.Drawing.Size(94, 20)
        Me.MenuMiscellaneous.Text = "&Miscellaneous"
        '
        'MenuRunManager
        '
        Me.MenuRunManager.Image = Global.Player.My.Resources.Resources.PlaylistManager_16x16
        Me.MenuRunManager.Name = "MenuRunManager"
        Me.MenuRunManager.Size = New System.Drawing.Size(145, 22)
        Me.MenuRunManager.Text = "Run &Manager"
        '
        'MenuLogs
        '
        Me.MenuLogs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuProgramLog, Me.MenuErrorLog, Me.MenuClearProgramLogAtStartup, Me.MenuClearErrorLogAtStartup})
        Me.MenuLogs.Name = "MenuLogs"
        Me.MenuLogs.Size = New System.Drawing.Size(44, 20)
        Me.MenuLogs.Text = "&Logs"
        '
        'MenuProgramLog
        '
        Me.MenuProgramLog.Enabled = False
        Me.MenuProgramLog.Image = Global.Player.My.Resources.Resources.Notepad
        Me.MenuProgramLog.Name = "MenuProgramLog"
        Me.MenuProgramLog.Size = New System.Drawing.Size(229, 22)
        Me.MenuProgramLog.Text = "View &Program Log"
        '
        'MenuErrorLog
        '
        Me.MenuErrorLog.Enabled = False
        Me.MenuErrorLog.Image = Global.Player.My.Resources.Resources.Notepad
        Me.MenuErrorLog.Name = "MenuErrorLog"
        Me.MenuErrorLog.Size = New System.Drawing.Size(229, 22)
        Me.MenuErrorLog.Text = "View &Error Log"
        '
        'MenuClearProgramLogAtStartup
        '
        Me.MenuClearProgramLogAtStartup.Name = "MenuClearProgramLogAtStartup"
        Me.MenuClearProgramLogAtStartup.Size = New System.Drawing.Size(229, 22)
        Me.MenuClearProgramLogAtStartup.Text = "&Clear Program Log At Startup"
        '
        'MenuClearErrorLogAtStartup
        '
        Me.MenuClearErrorLogAtStartup.Name = "MenuClearErrorLogAtStartup"
        Me.MenuClearErrorLogAtStartup.Size = New System.Drawing.Size(229, 22)
        Me.MenuClearErrorLogAtStartup.Text = "Clear Error &Log At Startup"
        '
        'MenuOptions
        '
        Me.MenuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuGeneralOptions, Me.MenuOverlapAdjust, Me.MenuAdvanced, Me.MenuSetDefaultOptionSettings})
        Me.MenuOptions.Name = "MenuOptions"
        Me.MenuOptions.Size = New System.Drawing.Size(61, 20)
        Me.MenuOptions.Text = "&Options"
        '
        'MenuGeneralOptions
        '
        Me.MenuGeneralOptions.Name = "MenuGeneralOptions"
        Me.MenuGeneralOptions.Size = New System.Drawing.Size(238, 22)
        Me.MenuGeneralOptions.Text = "&General Options"
        '
        'MenuOverlapAdjust
        '
        Me.MenuOverlapAdjust.Name = "MenuOverlapAdjust"
        Me.MenuOverlapAdjust.Size = New System.Drawing.Size(238, 22)
        Me.MenuOverlapAdjust.Text = "Sound File Overlap &Adjustment"
        '
        'MenuAdvanced
        '
        Me.MenuAdvanced.Name = "MenuAdvanced"
        Me.MenuAdvanced.Size = New System.Drawing.Size(238, 22)
        Me.MenuAdvanced.Text = "&Advanced"
        '
        'MenuSetDefaultOptionSettings
        '
        Me.MenuSetDefaultOptionSettings.Name = "MenuSetDefaultOptionSettings"
        Me.MenuSetDefaultOptionSettings.Size = New System.Drawing.Size(238, 22)
        Me.MenuSetDefaultOptionSettings.Text = "Set &Default Option Settings"
        '
        'MenuAppearance
        '
        Me.MenuAppearance.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuBlue, Me.MenuCharcoal, Me.MenuTeal})
        Me.MenuAppearance.Name = "MenuAppearance"
        Me.MenuAppearance.Size = New System.Drawing.Size(82, 20)
        Me.MenuAppearance.Text = "&Appearance"
        '
        'MenuBlue
        '
        Me.MenuBlue.Name = "MenuBlue"
        Me.MenuBlue.Size = New System.Drawing.Size(121, 22)
        Me.MenuBlue.Text = "Blu&e"
        '
        'MenuCharcoal
        '
        Me.MenuCharcoal.Name = "MenuCharcoal"
        Me.MenuCharcoal.Size = New System.Drawing.Size(121, 22)
        Me.MenuCharcoal.Text = "&Charcoal"
        '
        'MenuTeal
        '
        Me.MenuTeal.Name = "MenuTeal"
        Me.MenuTeal.Size = New System.Drawing.Size(121, 22)
        Me.MenuTeal.Text = "&Teal"
        '
        'MenuHelpMenu
        '
        Me.MenuHelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuHelp, Me.AboutToolStripMenuItem})
        Me.MenuHelpMenu.Name = "MenuHelpMenu"
        Me.MenuHelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.MenuHelpMenu.Text = "&Help"
        '
        'MenuHelp
        '
        Me.MenuHelp.Name = "MenuHelp"
        Me.MenuHelp.Size = New System.Drawing.Size(107, 22)
        Me.MenuHelp.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'MenuHelpIndex
        '
        Me.MenuHelpIndex.Image = Global.Player.My.Resources.Resources.Help
        Me.MenuHelpIndex.Name = "MenuHelpIndex"
        Me.MenuHelpIndex.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MenuHelpIndex.Size = New System.Drawing.Size(152, 22)
        Me.MenuHelpIndex.Text = "&Help"
        '
        'MenuAbout
        '
        Me.MenuAbout.Image = Global.Player.My.Resources.Resources.About
        Me.MenuAbout.Name = "MenuAbout"
        Me.MenuAbout.Size = New System.Drawing.Size(152, 22)
        Me.MenuAbout.Text = "&About"
        '
        'ContextMenuTrayPauseNow
        '
        Me.ContextMenuTrayPauseNow.Image = Global.Player.My.Resources.Resources.PauseNow
        Me.ContextMenuTrayPauseNow.Name = "ContextMenuTrayPauseNow"
        Me.ContextMenuTrayPauseNow.Size = New System.Drawing.Size(141, 22)
        Me.ContextMenuTrayPauseNow.Text = "Pause"
        '
        'ContextMenuTrayResumePlay
        '
        Me.ContextMenuTrayResumePlay.Image = Global.Player.My.Resources.Resources._Resume
        Me.ContextMenuTrayResumePlay.Name = "ContextMenuTrayResumePlay"
        Me.ContextMenuTrayResumePlay.Size = New System.Drawing.Size(141, 22)
        Me.ContextMenuTrayResumePlay.Text = "Resume Play"
        '
        'ContextMenuTrayMute
        '
        Me.ContextMenuTrayMute.Image = Global.Player.My.Resources.Resources.UnMuted
        Me.ContextMenuTrayMute.Name = "ContextMenuTrayMute"
        Me.ContextMenuTrayMute.Size = New System.Drawing.Size(141, 22)
        Me.ContextMenuTrayMute.Text = "Mute"
        '
        'ContextMenuTrayShow
        '
        Me.ContextMenuTrayShow.Name = "ContextMenuTrayShow"
        Me.ContextMenuTrayShow.Size = New System.Drawing.Size(141, 22)
        Me.ContextMenuTrayShow.Text = "Show Player"
        '
        'ContextMenuTrayExit
        '
        Me.ContextMenuTrayExit.Image = Global.Player.My.Resources.Resources.ExitNow
        Me.ContextMenuTrayExit.Name = "ContextMenuTrayExit"
        Me.ContextMenuTrayExit.Size = New System.Drawing.Size(141, 22)
        Me.ContextMenuTrayExit.Text = "Exit"
        '
        'ImageListCategorySmallIcons
        '
        Me.ImageListCategorySmallIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListCategorySmallIcons.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListCategorySmallIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'PanelPlayer2
        '
        Me.PanelPlayer2.BackgroundImage = Global.Player.My.Resources.Resources.DarkGrayGradient
        Me.PanelPlayer2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPlayer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPlayer2.Controls.Add(Me.LabelTitlePlayer2)
        Me.PanelPlayer2.Controls.Add(Me.LabelAlbumPlayer2)
        Me.PanelPlayer2.Controls.Add(Me.PictureBoxPlayer2AlbumArt)
        Me.PanelPlayer2.Controls.Add(Me.LabelCategoryPlayer2)
        Me.PanelPlayer2.Controls.Add(Me.LabelFormatPlayer2)
        Me.PanelPlayer2.Controls.Add(Me.LabelBitRatePlayer2)
        Me.PanelPlayer2.Controls.Add(Me.LabelTimePlayer2)
        Me.PanelPlayer2.Controls.Add(Me.LabelTimeRemainingPlayer2)
        Me.PanelPlayer2.Controls.Add(Me.PanelPlayer2Header)
        Me.PanelPlayer2.Controls.Add(Me.LabelArtistPlayer2)
        Me.PanelPlayer2.Controls.Add(Me.LabelTotalPlayer2)
        Me.PanelPlayer2.Controls.Add(Me.LabelRemainingPlayer2)
        Me.PanelPlayer2.Controls.Add(Me.LabelChannelsPlayer2)
        Me.PanelPlayer2.Controls.Add(Me.ProgressBarPlayer2)
        Me.PanelPlayer2.Controls.Add(Me.LabelSampleRatePlayer2)
        Me.PanelPlayer2.Location = New System.Drawing.Point(3, 437)
        Me.PanelPlayer2.Name = "PanelPlayer2"
        Me.PanelPlayer2.Size = New System.Drawing.Size(352, 183)
        Me.PanelPlayer2.TabIndex = 68
        '
        'LabelTitlePlayer2
        '
        Me.LabelTitlePlayer2.AutoEllipsis = True
        Me.LabelTitlePlayer2.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitlePlayer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTitlePlayer2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitlePlayer2.ForeColor = System.Drawing.Color.White
        Me.LabelTitlePlayer2.Location = New System.Drawing.Point(11, 51)
        Me.LabelTitlePlayer2.Name = "LabelTitlePlayer2"
        Me.LabelTitlePlayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTitlePlayer2.Size = New System.Drawing.Size(238, 15)
        Me.LabelTitlePlayer2.TabIndex = 82
        Me.LabelTitlePlayer2.Tag = ""
        Me.LabelTitlePlayer2.Text = "Title -"
        Me.LabelTitlePlayer2.UseMnemonic = False
        '
        'LabelAlbumPlayer2
        '
        Me.LabelAlbumPlayer2.AutoEllipsis = True
        Me.LabelAlbumPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.LabelAlbumPlayer2.ForeColor = System.Drawing.Color.White
        Me.LabelAlbumPlayer2.Location = New System.Drawing.Point(11, 71)
        Me.LabelAlbumPlayer2.Name = "LabelAlbumPlayer2"
        Me.LabelAlbumPlayer2.Size = New System.Drawing.Size(238, 15)
        Me.LabelAlbumPlayer2.TabIndex = 81
        Me.LabelAlbumPlayer2.Text = "Album - "
        '
        'PictureBoxPlayer2AlbumArt
        '
        Me.PictureBoxPlayer2AlbumArt.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPlayer2AlbumArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxPlayer2AlbumArt.Location = New System.Drawing.Point(255, 31)
        Me.PictureBoxPlayer2AlbumArt.Name = "PictureBoxPlayer2AlbumArt"
        Me.PictureBoxPlayer2AlbumArt.Size = New System.Drawing.Size(84, 84)
        Me.PictureBoxPlayer2AlbumArt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPlayer2AlbumArt.TabIndex = 80
        Me.PictureBoxPlayer2AlbumArt.TabStop = False
        '
        'LabelCategoryPlayer2
        '
        Me.LabelCategoryPlayer2.AutoEllipsis = True
        Me.LabelCategoryPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.LabelCategoryPlayer2.ForeColor = System.Drawing.Color.White
        Me.LabelCategoryPlayer2.Location = New System.Drawing.Point(11, 91)
        Me.LabelCategoryPlayer2.Name = "LabelCategoryPlayer2"
        Me.LabelCategoryPlayer2.Size = New System.Drawing.Size(238, 15)
        Me.LabelCategoryPlayer2.TabIndex = 77
        Me.LabelCategoryPlayer2.Text = "Category - "
        '
        'LabelFormatPlayer2
        '
        Me.LabelFormatPlayer2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelFormatPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.LabelFormatPlayer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelFormatPlayer2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFormatPlayer2.ForeColor = System.Drawing.Color.Yellow
        Me.LabelFormatPlayer2.Location = New System.Drawing.Point(225, 136)
        Me.LabelFormatPlayer2.Name = "LabelFormatPlayer2"
        Me.LabelFormatPlayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelFormatPlayer2.Size = New System.Drawing.Size(55, 15)
        Me.LabelFormatPlayer2.TabIndex = 68
        Me.LabelFormatPlayer2.Tag = ""
        Me.LabelFormatPlayer2.Text = "WMA"
        Me.LabelFormatPlayer2.Visible = False
        '
        'LabelBitRatePlayer2
        '
        Me.LabelBitRatePlayer2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelBitRatePlayer2.BackColor = System.Drawing.Color.Transparent
        Me.LabelBitRatePlayer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBitRatePlayer2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBitRatePlayer2.ForeColor = System.Drawing.Color.Yellow
        Me.LabelBitRatePlayer2.Location = New System.Drawing.Point(281, 136)
        Me.LabelBitRatePlayer2.Name = "LabelBitRatePlayer2"
        Me.LabelBitRatePlayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelBitRatePlayer2.Size = New System.Drawing.Size(58, 15)
        Me.LabelBitRatePlayer2.TabIndex = 65
        Me.LabelBitRatePlayer2.Tag = ""
        Me.LabelBitRatePlayer2.Text = "160 kBps"
        Me.LabelBitRatePlayer2.Visible = False
        '
        'LabelTimePlayer2
        '
        Me.LabelTimePlayer2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTimePlayer2.BackColor = System.Drawing.Color.Transparent
        Me.LabelTimePlayer2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelTimePlayer2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTimePlayer2.ForeColor = System.Drawing.Color.Lime
        Me.LabelTimePlayer2.Location = New System.Drawing.Point(11, 130)
        Me.LabelTimePlayer2.Name = "LabelTimePlayer2"
        Me.LabelTimePlayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTimePlayer2.Size = New System.Drawing.Size(68, 22)
        Me.LabelTimePlayer2.TabIndex = 73
        Me.LabelTimePlayer2.Tag = ""
        Me.LabelTimePlayer2.Text = "00:00"
        '
        'LabelTimeRemainingPlayer2
        '
        Me.LabelTimeRemainingPlayer2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTimeRemainingPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.LabelTimeRemainingPlayer2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelTimeRemainingPlayer2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTimeRemainingPlayer2.ForeColor = System.Drawing.Color.Lime
        Me.LabelTimeRemainingPlayer2.Location = New System.Drawing.Point(90, 130)
        Me.LabelTimeRemainingPlayer2.Name = "LabelTimeRemainingPlayer2"
        Me.LabelTimeRemainingPlayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTimeRemainingPlayer2.Size = New System.Drawing.Size(68, 22)
        Me.LabelTimeRemainingPlayer2.TabIndex = 72
        Me.LabelTimeRemainingPlayer2.Tag = ""
        Me.LabelTimeRemainingPlayer2.Text = "00:00"
        '
        'PanelPlayer2Header
        '
        Me.PanelPlayer2Header.BackgroundImage = Global.Player.My.Resources.Resources.DarkGrayGradient
        Me.PanelPlayer2Header.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPlayer2Header.Controls.Add(Me.LabelPlayer2Header)
        Me.PanelPlayer2Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPlayer2Header.Location = New System.Drawing.Point(0, 0)
        Me.PanelPlayer2Header.Name = "PanelPlayer2Header"
        Me.PanelPlayer2Header.Size = New System.Drawing.Size(350, 20)
        Me.PanelPlayer2Header.TabIndex = 75
        '
        'LabelArtistPlayer2
        '
        Me.LabelArtistPlayer2.AutoEllipsis = True
        Me.LabelArtistPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.LabelArtistPlayer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelArtistPlayer2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelArtistPlayer2.ForeColor = System.Drawing.Color.White
        Me.LabelArtistPlayer2.Location = New System.Drawing.Point(11, 31)
        Me.LabelArtistPlayer2.Name = "LabelArtistPlayer2"
        Me.LabelArtistPlayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelArtistPlayer2.Size = New System.Drawing.Size(238, 15)
        Me.LabelArtistPlayer2.TabIndex = 69
        Me.LabelArtistPlayer2.Tag = ""
        Me.LabelArtistPlayer2.Text = "Artist -"
        Me.LabelArtistPlayer2.UseMnemonic = False
        '
        'LabelTotalPlayer2
        '
        Me.LabelTotalPlayer2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalPlayer2.AutoSize = True
        Me.LabelTotalPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalPlayer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTotalPlayer2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalPlayer2.ForeColor = System.Drawing.Color.White
        Me.LabelTotalPlayer2.Location = New System.Drawing.Point(11, 114)
        Me.LabelTotalPlayer2.Name = "LabelTotalPlayer2"
        Me.LabelTotalPlayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTotalPlayer2.Size = New System.Drawing.Size(35, 15)
        Me.LabelTotalPlayer2.TabIndex = 71
        Me.LabelTotalPlayer2.Tag = ""
        Me.LabelTotalPlayer2.Text = "Total"
        Me.LabelTotalPlayer2.Visible = False
        '
        'LabelRemainingPlayer2
        '
        Me.LabelRemainingPlayer2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRemainingPlayer2.AutoSize = True
        Me.LabelRemainingPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.LabelRemainingPlayer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelRemainingPlayer2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemainingPlayer2.ForeColor = System.Drawing.Color.White
        Me.LabelRemainingPlayer2.Location = New System.Drawing.Point(90, 114)
        Me.LabelRemainingPlayer2.Name = "LabelRemainingPlayer2"
        Me.LabelRemainingPlayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelRemainingPlayer2.Size = New System.Drawing.Size(66, 15)
        Me.LabelRemainingPlayer2.TabIndex = 70
        Me.LabelRemainingPlayer2.Tag = ""
        Me.LabelRemainingPlayer2.Text = "Remaining"
        Me.LabelRemainingPlayer2.Visible = False
        '
        'LabelChannelsPlayer2
        '
        Me.LabelChannelsPlayer2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelChannelsPlayer2.BackColor = System.Drawing.Color.Transparent
        Me.LabelChannelsPlayer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelChannelsPlayer2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelChannelsPlayer2.ForeColor = System.Drawing.Color.Yellow
        Me.LabelChannelsPlayer2.Location = New System.Drawing.Point(225, 121)
        Me.LabelChannelsPlayer2.Name = "LabelChannelsPlayer2"
        Me.LabelChannelsPlayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelChannelsPlayer2.Size = New System.Drawing.Size(55, 15)
        Me.LabelChannelsPlayer2.TabIndex = 66
        Me.LabelChannelsPlayer2.Tag = ""
        Me.LabelChannelsPlayer2.Text = "Stereo"
        Me.LabelChannelsPlayer2.Visible = False
        '
        'ProgressBarPlayer2
        '
        Me.ProgressBarPlayer2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarPlayer2.Location = New System.Drawing.Point(11, 157)
        Me.ProgressBarPlayer2.Name = "ProgressBarPlayer2"
        Me.ProgressBarPlayer2.Size = New System.Drawing.Size(328, 13)
        Me.ProgressBarPlayer2.TabIndex = 74
        '
        'LabelSampleRatePlayer2
        '
        Me.LabelSampleRatePlayer2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSampleRatePlayer2.BackColor = System.Drawing.Color.Transparent
        Me.LabelSampleRatePlayer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelSampleRatePlayer2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSampleRatePlayer2.ForeColor = System.Drawing.Color.Yellow
        Me.LabelSampleRatePlayer2.Location = New System.Drawing.Point(281, 121)
        Me.LabelSampleRatePlayer2.Name = "LabelSampleRatePlayer2"
        Me.LabelSampleRatePlayer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSampleRatePlayer2.Size = New System.Drawing.Size(58, 15)
        Me.LabelSampleRatePlayer2.TabIndex = 67
        Me.LabelSampleRatePlayer2.Tag = ""
        Me.LabelSampleRatePlayer2.Text = "44.1 kHz"
        Me.LabelSampleRatePlayer2.Visible = False
        '
        'PanelPlayer1
        '
        Me.PanelPlayer1.BackgroundImage = Global.Player.My.Resources.Resources.DarkGrayGradient
        Me.PanelPlayer1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPlayer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPlayer1.Controls.Add(Me.LabelTitlePlayer1)
        Me.PanelPlayer1.Controls.Add(Me.LabelAlbumPlayer1)
        Me.PanelPlayer1.Controls.Add(Me.PictureBoxPlayer1AlbumArt)
        Me.PanelPlayer1.Controls.Add(Me.LabelCategoryPlayer1)
        Me.PanelPlayer1.Controls.Add(Me.LabelTimeRemainingPlayer1)
        Me.PanelPlayer1.Controls.Add(Me.LabelTimePlayer1)
        Me.PanelPlayer1.Controls.Add(Me.PanelPlayer1Header)
        Me.PanelPlayer1.Controls.Add(Me.LabelArtistPlayer1)
        Me.PanelPlayer1.Controls.Add(Me.LabelChannelsPlayer1)
        Me.PanelPlayer1.Controls.Add(Me.LabelFormatPlayer1)
        Me.PanelPlayer1.Controls.Add(Me.LabelBitRatePlayer1)
        Me.PanelPlayer1.Controls.Add(Me.LabelRemainingPlayer1)
        Me.PanelPlayer1.Controls.Add(Me.LabelTotalPlayer1)
        Me.PanelPlayer1.Controls.Add(Me.LabelSampleRatePlayer1)
        Me.PanelPlayer1.Controls.Add(Me.ProgressBarPlayer1)
        Me.PanelPlayer1.Location = New System.Drawing.Point(3, 250)
        Me.PanelPlayer1.Name = "PanelPlayer1"
        Me.PanelPlayer1.Size = New System.Drawing.Size(352, 183)
        Me.PanelPlayer1.TabIndex = 67
        '
        'LabelTitlePlayer1
        '
        Me.LabelTitlePlayer1.AutoEllipsis = True
        Me.LabelTitlePlayer1.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitlePlayer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTitlePlayer1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitlePlayer1.ForeColor = System.Drawing.Color.White
        Me.LabelTitlePlayer1.Location = New System.Drawing.Point(11, 51)
        Me.LabelTitlePlayer1.Name = "LabelTitlePlayer1"
        Me.LabelTitlePlayer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTitlePlayer1.Size = New System.Drawing.Size(238, 15)
        Me.LabelTitlePlayer1.TabIndex = 81
        Me.LabelTitlePlayer1.Tag = ""
        Me.LabelTitlePlayer1.Text = "Title -"
        Me.LabelTitlePlayer1.UseMnemonic = False
        '
        'LabelAlbumPlayer1
        '
        Me.LabelAlbumPlayer1.AutoEllipsis = True
        Me.LabelAlbumPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.LabelAlbumPlayer1.ForeColor = System.Drawing.Color.White
        Me.LabelAlbumPlayer1.Location = New System.Drawing.Point(11, 71)
        Me.LabelAlbumPlayer1.Name = "LabelAlbumPlayer1"
        Me.LabelAlbumPlayer1.Size = New System.Drawing.Size(238, 15)
        Me.LabelAlbumPlayer1.TabIndex = 80
        Me.LabelAlbumPlayer1.Text = "Album - "
        '
        'PictureBoxPlayer1AlbumArt
        '
        Me.PictureBoxPlayer1AlbumArt.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPlayer1AlbumArt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxPlayer1AlbumArt.Location = New System.Drawing.Point(255, 31)
        Me.PictureBoxPlayer1AlbumArt.Name = "PictureBoxPlayer1AlbumArt"
        Me.PictureBoxPlayer1AlbumArt.Size = New System.Drawing.Size(84, 84)
        Me.PictureBoxPlayer1AlbumArt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPlayer1AlbumArt.TabIndex = 79
        Me.PictureBoxPlayer1AlbumArt.TabStop = False
        '
        'LabelCategoryPlayer1
        '
        Me.LabelCategoryPlayer1.AutoEllipsis = True
        Me.LabelCategoryPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.LabelCategoryPlayer1.ForeColor = System.Drawing.Color.White
        Me.LabelCategoryPlayer1.Location = New System.Drawing.Point(11, 91)
        Me.LabelCategoryPlayer1.Name = "LabelCategoryPlayer1"
        Me.LabelCategoryPlayer1.Size = New System.Drawing.Size(238, 15)
        Me.LabelCategoryPlayer1.TabIndex = 78
        Me.LabelCategoryPlayer1.Text = "Category - "
        '
        'LabelTimeRemainingPlayer1
        '
        Me.LabelTimeRemainingPlayer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTimeRemainingPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.LabelTimeRemainingPlayer1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelTimeRemainingPlayer1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTimeRemainingPlayer1.ForeColor = System.Drawing.Color.Lime
        Me.LabelTimeRemainingPlayer1.Location = New System.Drawing.Point(90, 130)
        Me.LabelTimeRemainingPlayer1.Name = "LabelTimeRemainingPlayer1"
        Me.LabelTimeRemainingPlayer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTimeRemainingPlayer1.Size = New System.Drawing.Size(68, 22)
        Me.LabelTimeRemainingPlayer1.TabIndex = 65
        Me.LabelTimeRemainingPlayer1.Tag = ""
        Me.LabelTimeRemainingPlayer1.Text = "00:00"
        '
        'LabelTimePlayer1
        '
        Me.LabelTimePlayer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTimePlayer1.BackColor = System.Drawing.Color.Transparent
        Me.LabelTimePlayer1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelTimePlayer1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTimePlayer1.ForeColor = System.Drawing.Color.Lime
        Me.LabelTimePlayer1.Location = New System.Drawing.Point(11, 130)
        Me.LabelTimePlayer1.Name = "LabelTimePlayer1"
        Me.LabelTimePlayer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTimePlayer1.Size = New System.Drawing.Size(68, 22)
        Me.LabelTimePlayer1.TabIndex = 64
        Me.LabelTimePlayer1.Tag = ""
        Me.LabelTimePlayer1.Text = "00:00"
        '
        'PanelPlayer1Header
        '
        Me.PanelPlayer1Header.BackgroundImage = Global.Player.My.Resources.Resources.DarkGrayGradient
        Me.PanelPlayer1Header.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPlayer1Header.Controls.Add(Me.LabelPlayer1Header)
        Me.PanelPlayer1Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPlayer1Header.Location = New System.Drawing.Point(0, 0)
        Me.PanelPlayer1Header.Name = "PanelPlayer1Header"
        Me.PanelPlayer1Header.Size = New System.Drawing.Size(350, 20)
        Me.PanelPlayer1Header.TabIndex = 74
        '
        'LabelArtistPlayer1
        '
        Me.LabelArtistPlayer1.AutoEllipsis = True
        Me.LabelArtistPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.LabelArtistPlayer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelArtistPlayer1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelArtistPlayer1.ForeColor = System.Drawing.Color.White
        Me.LabelArtistPlayer1.Location = New System.Drawing.Point(11, 31)
        Me.LabelArtistPlayer1.Name = "LabelArtistPlayer1"
        Me.LabelArtistPlayer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelArtistPlayer1.Size = New System.Drawing.Size(238, 15)
        Me.LabelArtistPlayer1.TabIndex = 68
        Me.LabelArtistPlayer1.Tag = ""
        Me.LabelArtistPlayer1.Text = "Artist -"
        Me.LabelArtistPlayer1.UseMnemonic = False
        '
        'LabelChannelsPlayer1
        '
        Me.LabelChannelsPlayer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelChannelsPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.LabelChannelsPlayer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelChannelsPlayer1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelChannelsPlayer1.ForeColor = System.Drawing.Color.Yellow
        Me.LabelChannelsPlayer1.Location = New System.Drawing.Point(225, 121)
        Me.LabelChannelsPlayer1.Name = "LabelChannelsPlayer1"
        Me.LabelChannelsPlayer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelChannelsPlayer1.Size = New System.Drawing.Size(55, 15)
        Me.LabelChannelsPlayer1.TabIndex = 71
        Me.LabelChannelsPlayer1.Tag = ""
        Me.LabelChannelsPlayer1.Text = "Stereo"
        Me.LabelChannelsPlayer1.Visible = False
        '
        'LabelFormatPlayer1
        '
        Me.LabelFormatPlayer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelFormatPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.LabelFormatPlayer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelFormatPlayer1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFormatPlayer1.ForeColor = System.Drawing.Color.Yellow
        Me.LabelFormatPlayer1.Location = New System.Drawing.Point(225, 136)
        Me.LabelFormatPlayer1.Name = "LabelFormatPlayer1"
        Me.LabelFormatPlayer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelFormatPlayer1.Size = New System.Drawing.Size(55, 15)
        Me.LabelFormatPlayer1.TabIndex = 69
        Me.LabelFormatPlayer1.Tag = ""
        Me.LabelFormatPlayer1.Text = "WMA"
        Me.LabelFormatPlayer1.Visible = False
        '
        'LabelBitRatePlayer1
        '
        Me.LabelBitRatePlayer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelBitRatePlayer1.BackColor = System.Drawing.Color.Transparent
        Me.LabelBitRatePlayer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelBitRatePlayer1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBitRatePlayer1.ForeColor = System.Drawing.Color.Yellow
        Me.LabelBitRatePlayer1.Location = New System.Drawing.Point(281, 136)
        Me.LabelBitRatePlayer1.Name = "LabelBitRatePlayer1"
        Me.LabelBitRatePlayer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelBitRatePlayer1.Size = New System.Drawing.Size(58, 15)
        Me.LabelBitRatePlayer1.TabIndex = 72
        Me.LabelBitRatePlayer1.Tag = ""
        Me.LabelBitRatePlayer1.Text = "160 kBps"
        Me.LabelBitRatePlayer1.Visible = False
        '
        'LabelRemainingPlayer1
        '
        Me.LabelRemainingPlayer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelRemainingPlayer1.AutoSize = True
        Me.LabelRemainingPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.LabelRemainingPlayer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelRemainingPlayer1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemainingPlayer1.ForeColor = System.Drawing.Color.White
        Me.LabelRemainingPlayer1.Location = New System.Drawing.Point(90, 114)
        Me.LabelRemainingPlayer1.Name = "LabelRemainingPlayer1"
        Me.LabelRemainingPlayer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelRemainingPlayer1.Size = New System.Drawing.Size(66, 15)
        Me.LabelRemainingPlayer1.TabIndex = 67
        Me.LabelRemainingPlayer1.Tag = ""
        Me.LabelRemainingPlayer1.Text = "Remaining"
        Me.LabelRemainingPlayer1.Visible = False
        '
        'LabelTotalPlayer1
        '
        Me.LabelTotalPlayer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelTotalPlayer1.AutoSize = True
        Me.LabelTotalPlayer1.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalPlayer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTotalPlayer1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalPlayer1.ForeColor = System.Drawing.Color.White
        Me.LabelTotalPlayer1.Location = New System.Drawing.Point(11, 114)
        Me.LabelTotalPlayer1.Name = "LabelTotalPlayer1"
        Me.LabelTotalPlayer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTotalPlayer1.Size = New System.Drawing.Size(35, 15)
        Me.LabelTotalPlayer1.TabIndex = 66
        Me.LabelTotalPlayer1.Tag = ""
        Me.LabelTotalPlayer1.Text = "Total"
        Me.LabelTotalPlayer1.Visible = False
        '
        'LabelSampleRatePlayer1
        '
        Me.LabelSampleRatePlayer1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSampleRatePlayer1.BackColor = System.Drawing.Color.Transparent
        Me.LabelSampleRatePlayer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelSampleRatePlayer1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSampleRatePlayer1.ForeColor = System.Drawing.Color.Yellow
        Me.LabelSampleRatePlayer1.Location = New System.Drawing.Point(281, 121)
        Me.LabelSampleRatePlayer1.Name = "LabelSampleRatePlayer1"
        Me.LabelSampleRatePlayer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSampleRatePlayer1.Size = New System.Drawing.Size(58, 15)
        Me.LabelSampleRatePlayer1.TabIndex = 70
        Me.LabelSampleRatePlayer1.Tag = ""
        Me.LabelSampleRatePlayer1.Text = "44.1 kHz"
        Me.LabelSampleRatePlayer1.Visible = False
        '
        'ProgressBarPlayer1
        '
        Me.ProgressBarPlayer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarPlayer1.Location = New System.Drawing.Point(11, 157)
        Me.ProgressBarPlayer1.Name = "ProgressBarPlayer1"
        Me.ProgressBarPlayer1.Size = New System.Drawing.Size(328, 13)
        Me.ProgressBarPlayer1.TabIndex = 73
        '
        'PanelPlaylist
        '
        Me.PanelPlaylist.BackgroundImage = Global.Player.My.Resources.Resources.DarkGrayGradient
        Me.PanelPlaylist.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPlaylist.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelPlaylist.Controls.Add(Me.LabelPlaylistTime)
        Me.PanelPlaylist.Controls.Add(Me.PanelPlaylistHeader)
        Me.PanelPlaylist.Controls.Add(Me.ProgressBarPlaylist)
        Me.PanelPlaylist.Controls.Add(Me.LabelElapsedTime)
        Me.PanelPlaylist.Controls.Add(Me.LabelPlaylistTimeRemaining)
        Me.PanelPlaylist.Controls.Add(Me.LabelTotalPlaylist)
        Me.PanelPlaylist.Controls.Add(Me.LabelElapsed)
        Me.PanelPlaylist.Controls.Add(Me.LabelRemainingPlaylist)
        Me.PanelPlaylist.Location = New System.Drawing.Point(3, 146)
        Me.PanelPlaylist.Name = "PanelPlaylist"
        Me.PanelPlaylist.Size = New System.Drawing.Size(352, 100)
        Me.PanelPlaylist.TabIndex = 66
        '
        'LabelPlaylistTime
        '
        Me.LabelPlaylistTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelPlaylistTime.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelPlaylistTime.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlaylistTime.ForeColor = System.Drawing.Color.Lime
        Me.LabelPlaylistTime.Location = New System.Drawing.Point(11, 45)
        Me.LabelPlaylistTime.Name = "LabelPlaylistTime"
        Me.LabelPlaylistTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelPlaylistTime.Size = New System.Drawing.Size(68, 22)
        Me.LabelPlaylistTime.TabIndex = 65
        Me.LabelPlaylistTime.Tag = ""
        Me.LabelPlaylistTime.Text = "00:00"
        '
        'PanelPlaylistHeader
        '
        Me.PanelPlaylistHeader.BackgroundImage = Global.Player.My.Resources.Resources.DarkGrayGradient
        Me.PanelPlaylistHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelPlaylistHeader.Controls.Add(Me.LabelPlaylistHeader)
        Me.PanelPlaylistHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPlaylistHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelPlaylistHeader.Name = "PanelPlaylistHeader"
        Me.PanelPlaylistHeader.Size = New System.Drawing.Size(350, 20)
        Me.PanelPlaylistHeader.TabIndex = 71
        '
        'LabelPlaylistHeader
        '
        Me.LabelPlaylistHeader.BackColor = System.Drawing.Color.Transparent
        Me.LabelPlaylistHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelPlaylistHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelPlaylistHeader.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlaylistHeader.ForeColor = System.Drawing.Color.White
        Me.LabelPlaylistHeader.Image = Global.Player.My.Resources.Resources.PlaylistCreator
        Me.LabelPlaylistHeader.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelPlaylistHeader.Location = New System.Drawing.Point(0, 0)
        Me.LabelPlaylistHeader.Name = "LabelPlaylistHeader"
        Me.LabelPlaylistHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelPlaylistHeader.Size = New System.Drawing.Size(350, 20)
        Me.LabelPlaylistHeader.TabIndex = 54
        Me.LabelPlaylistHeader.Tag = ""
        Me.LabelPlaylistHeader.Text = "       Current Playlist"
        Me.LabelPlaylistHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBarPlaylist
        '
        Me.ProgressBarPlaylist.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarPlaylist.Location = New System.Drawing.Point(11, 73)
        Me.ProgressBarPlaylist.Name = "ProgressBarPlaylist"
        Me.ProgressBarPlaylist.Size = New System.Drawing.Size(328, 13)
        Me.ProgressBarPlaylist.TabIndex = 70
        '
        'LabelElapsedTime
        '
        Me.LabelElapsedTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelElapsedTime.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelElapsedTime.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelElapsedTime.ForeColor = System.Drawing.Color.Lime
        Me.LabelElapsedTime.Location = New System.Drawing.Point(243, 45)
        Me.LabelElapsedTime.Name = "LabelElapsedTime"
        Me.LabelElapsedTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelElapsedTime.Size = New System.Drawing.Size(96, 22)
        Me.LabelElapsedTime.TabIndex = 67
        Me.LabelElapsedTime.Tag = ""
        Me.LabelElapsedTime.Text = "00:00:00"
        Me.LabelElapsedTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelPlaylistTimeRemaining
        '
        Me.LabelPlaylistTimeRemaining.BackColor = System.Drawing.Color.Transparent
        Me.LabelPlaylistTimeRemaining.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.LabelPlaylistTimeRemaining.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPlaylistTimeRemaining.ForeColor = System.Drawing.Color.Lime
        Me.LabelPlaylistTimeRemaining.Location = New System.Drawing.Point(126, 45)
        Me.LabelPlaylistTimeRemaining.Name = "LabelPlaylistTimeRemaining"
        Me.LabelPlaylistTimeRemaining.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelPlaylistTimeRemaining.Size = New System.Drawing.Size(68, 22)
        Me.LabelPlaylistTimeRemaining.TabIndex = 66
        Me.LabelPlaylistTimeRemaining.Tag = ""
        Me.LabelPlaylistTimeRemaining.Text = "00:00"
        '
        'LabelTotalPlaylist
        '
        Me.LabelTotalPlaylist.AutoSize = True
        Me.LabelTotalPlaylist.BackColor = System.Drawing.Color.Transparent
        Me.LabelTotalPlaylist.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTotalPlaylist.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTotalPlaylist.ForeColor = System.Drawing.Color.White
        Me.LabelTotalPlaylist.Location = New System.Drawing.Point(11, 29)
        Me.LabelTotalPlaylist.Name = "LabelTotalPlaylist"
        Me.LabelTotalPlaylist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTotalPlaylist.Size = New System.Drawing.Size(35, 15)
        Me.LabelTotalPlaylist.TabIndex = 63
        Me.LabelTotalPlaylist.Tag = ""
        Me.LabelTotalPlaylist.Text = "Total"
        '
        'LabelElapsed
        '
        Me.LabelElapsed.AutoSize = True
        Me.LabelElapsed.BackColor = System.Drawing.Color.Transparent
        Me.LabelElapsed.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelElapsed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelElapsed.ForeColor = System.Drawing.Color.White
        Me.LabelElapsed.Location = New System.Drawing.Point(281, 29)
        Me.LabelElapsed.Name = "LabelElapsed"
        Me.LabelElapsed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelElapsed.Size = New System.Drawing.Size(48, 15)
        Me.LabelElapsed.TabIndex = 68
        Me.LabelElapsed.Tag = ""
        Me.LabelElapsed.Text = "Elapsed"
        '
        'LabelRemainingPlaylist
        '
        Me.LabelRemainingPlaylist.AutoSize = True
        Me.LabelRemainingPlaylist.BackColor = System.Drawing.Color.Transparent
        Me.LabelRemainingPlaylist.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelRemainingPlaylist.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRemainingPlaylist.ForeColor = System.Drawing.Color.White
        Me.LabelRemainingPlaylist.Location = New System.Drawing.Point(126, 29)
        Me.LabelRemainingPlaylist.Name = "LabelRemainingPlaylist"
        Me.LabelRemainingPlaylist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelRemainingPlaylist.Size = New System.Drawing.Size(66, 15)
        Me.LabelRemainingPlaylist.TabIndex = 64
        Me.LabelRemainingPlaylist.Tag = ""
        Me.LabelRemainingPlaylist.Text = "Remaining"
        '
        'PanelTime
        '
        Me.PanelTime.BackgroundImage = Global.Player.My.Resources.Resources.DarkGrayGradient
        Me.PanelTime.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelTime.Controls.Add(Me.PanelTimeHeader)
        Me.PanelTime.Controls.Add(Me.LabelDate)
        Me.PanelTime.Controls.Add(Me.LabelTemperature)
        Me.PanelTime.Controls.Add(Me.LabelTime)
        Me.PanelTime.Location = New System.Drawing.Point(3, 57)
        Me.PanelTime.Name = "PanelTime"
        Me.PanelTime.Size = New System.Drawing.Size(352, 85)
        Me.PanelTime.TabIndex = 65
        '
        'PanelTimeHeader
        '
        Me.PanelTimeHeader.BackgroundImage = Global.Player.My.Resources.Resources.DarkGrayGradient
        Me.PanelTimeHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PanelTimeHeader.Controls.Add(Me.LabelTimePanelHeader)
        Me.PanelTimeHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTimeHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelTimeHeader.Name = "PanelTimeHeader"
        Me.PanelTimeHeader.Size = New System.Drawing.Size(350, 20)
        Me.PanelTimeHeader.TabIndex = 57
        '
        'LabelTimePanelHeader
        '
        Me.LabelTimePanelHeader.BackColor = System.Drawing.Color.Transparent
        Me.LabelTimePanelHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTimePanelHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelTimePanelHeader.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTimePanelHeader.ForeColor = System.Drawing.Color.White
        Me.LabelTimePanelHeader.Image = Global.Player.My.Resources.Resources.HeaderClock
        Me.LabelTimePanelHeader.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelTimePanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.LabelTimePanelHeader.Name = "LabelTimePanelHeader"
        Me.LabelTimePanelHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTimePanelHeader.Size = New System.Drawing.Size(350, 20)
        Me.LabelTimePanelHeader.TabIndex = 54
        Me.LabelTimePanelHeader.Tag = ""
        Me.LabelTimePanelHeader.Text = "       Current Time and Temperature"
        Me.LabelTimePanelHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelDate
        '
        Me.LabelDate.BackColor = System.Drawing.Color.Transparent
        Me.LabelDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelDate.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDate.ForeColor = System.Drawing.Color.Yellow
        Me.LabelDate.Location = New System.Drawing.Point(47, 51)
        Me.LabelDate.Name = "LabelDate"
        Me.LabelDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelDate.Size = New System.Drawing.Size(256, 18)
        Me.LabelDate.TabIndex = 53
        Me.LabelDate.Tag = ""
        Me.LabelDate.Text = "Wednesday September 24, 2005"
        Me.LabelDate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LabelDate.Visible = False
        '
        'LabelTemperature
        '
        Me.LabelTemperature.BackColor = System.Drawing.Color.Transparent
        Me.LabelTemperature.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTemperature.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTemperature.ForeColor = System.Drawing.Color.Yellow
        Me.LabelTemperature.Location = New System.Drawing.Point(239, 28)
        Me.LabelTemperature.Name = "LabelTemperature"
        Me.LabelTemperature.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTemperature.Size = New System.Drawing.Size(100, 23)
        Me.LabelTemperature.TabIndex = 50
        Me.LabelTemperature.Tag = ""
        Me.LabelTemperature.Text = "100.9°F"
        Me.LabelTemperature.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelTemperature.Visible = False
        '
        'LabelTime
        '
        Me.LabelTime.BackColor = System.Drawing.Color.Transparent
        Me.LabelTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTime.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTime.ForeColor = System.Drawing.Color.Lime
        Me.LabelTime.Location = New System.Drawing.Point(11, 28)
        Me.LabelTime.Name = "LabelTime"
        Me.LabelTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTime.Size = New System.Drawing.Size(137, 23)
        Me.LabelTime.TabIndex = 47
        Me.LabelTime.Tag = ""
        Me.LabelTime.Text = "12:00:00 AM"
        Me.LabelTime.Visible = False
        '
        'ImageListCategoryLargeIcons
        '
        Me.ImageListCategoryLargeIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListCategoryLargeIcons.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageListCategoryLargeIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'NotifyIconTray
        '
        Me.NotifyIconTray.ContextMenuStrip = Me.ContextMenuTray
        Me.NotifyIconTray.Icon = CType(resources.GetObject("NotifyIconTray.Icon"), System.Drawing.Icon)
        Me.NotifyIconTray.Text = "NotifyIcon1"
        '
        'ContextMenuTray
        '
        Me.ContextMenuTray.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuTrayPauseNow, Me.ContextMenuTrayResumePlay, Me.ContextMenuTrayMute, Me.ContextMenuTrayShow, Me.ContextMenuTrayExit})
        Me.ContextMenuTray.Name = "ContextMenuTray"
        Me.ContextMenuTray.Size = New System.Drawing.Size(142, 114)
        '
        'DeleteMeToolStripMenuItem
        '
        Me.DeleteMeToolStripMenuItem.Name = "DeleteMeToolStripMenuItem"
        Me.DeleteMeToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.DeleteMeToolStripMenuItem.Text = "Delete Me"
        '
        'ListViewPlaylist
        '
        Me.ListViewPlaylist.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListViewPlaylist.ContextMenuStrip = Me.ContextMenuListview
        Me.ListViewPlaylist.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewPlaylist.LargeImageList = Me.ImageListCategoryLargeIcons
        Me.ListViewPlaylist.Location = New System.Drawing.Point(361, 85)
        Me.ListViewPlaylist.Name = "ListViewPlaylist"
        Me.ListViewPlaylist.Size = New System.Drawing.Size(627, 535)
        Me.ListViewPlaylist.SmallImageList = Me.ImageListCategorySmallIcons
        Me.ListViewPlaylist.TabIndex = 70
        Me.ListViewPlaylist.UseCompatibleStateImageBehavior = False
        Me.ListViewPlaylist.View = System.Windows.Forms.View.Details
        '
        'ContextMenuListview
        '
        Me.ContextMenuListview.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuDelete, Me.ContextMenuInsertFile, Me.ContextMenuInsertFavorite, Me.ContextMenuMoveUp, Me.ContextMenuMoveDown, Me.ToolStripSeparator3, Me.ContextMenuTagInfo})
        Me.ContextMenuListview.Name = "ContextMenuListview"
        Me.ContextMenuListview.Size = New System.Drawing.Size(149, 142)
        '
        'ContextMenuDelete
        '
        Me.ContextMenuDelete.Image = Global.Player.My.Resources.Resources.Delete
        Me.ContextMenuDelete.Name = "ContextMenuDelete"
        Me.ContextMenuDelete.Size = New System.Drawing.Size(148, 22)
        Me.ContextMenuDelete.Text = "Delete"
        '
        'ContextMenuInsertFile
        '
        Me.ContextMenuInsertFile.Name = "ContextMenuInsertFile"
        Me.ContextMenuInsertFile.Size = New System.Drawing.Size(148, 22)
        Me.ContextMenuInsertFile.Text = "Insert File"
        '
        'ContextMenuInsertFavorite
        '
        Me.ContextMenuInsertFavorite.Name = "ContextMenuInsertFavorite"
        Me.ContextMenuInsertFavorite.Size = New System.Drawing.Size(148, 22)
        Me.ContextMenuInsertFavorite.Text = "Insert Favorite"
        '
        'ContextMenuMoveUp
        '
        Me.ContextMenuMoveUp.Image = Global.Player.My.Resources.Resources.MoveUp
        Me.ContextMenuMoveUp.Name = "ContextMenuMoveUp"
        Me.ContextMenuMoveUp.Size = New System.Drawing.Size(148, 22)
        Me.ContextMenuMoveUp.Text = "Move Up"
        '
        'ContextMenuMoveDown
        '
        Me.ContextMenuMoveDown.Image = Global.Player.My.Resources.Resources.MoveDown
        Me.ContextMenuMoveDown.Name = "ContextMenuMoveDown"
        Me.ContextMenuMoveDown.Size = New System.Drawing.Size(148, 22)
        Me.ContextMenuMoveDown.Text = "Move Down"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(145, 6)
        '
        'ContextMenuTagInfo
        '
        Me.ContextMenuTagInfo.Image = Global.Player.My.Resources.Resources.Note
        Me.ContextMenuTagInfo.Name = "ContextMenuTagInfo"
        Me.ContextMenuTagInfo.Size = New System.Drawing.Size(148, 22)
        Me.ContextMenuTagInfo.Text = "Tag Info"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'VuMeterPeakLeft
        '
        Me.VuMeterPeakLeft.AnalogMeter = False
        Me.VuMeterPeakLeft.DialBackground = System.Drawing.Color.White
        Me.VuMeterPeakLeft.DialTextNegative = System.Drawing.Color.Red
        Me.VuMeterPeakLeft.DialTextPositive = System.Drawing.Color.Black
        Me.VuMeterPeakLeft.DialTextZero = System.Drawing.Color.DarkGreen
        Me.VuMeterPeakLeft.Led1ColorOff = System.Drawing.Color.DarkGreen
        Me.VuMeterPeakLeft.Led1ColorOn = System.Drawing.Color.LimeGreen
        Me.VuMeterPeakLeft.Led1Count = 6
        Me.VuMeterPeakLeft.Led2ColorOff = System.Drawing.Color.Olive
        Me.VuMeterPeakLeft.Led2ColorOn = System.Drawing.Color.Yellow
        Me.VuMeterPeakLeft.Led2Count = 6
        Me.VuMeterPeakLeft.Led3ColorOff = System.Drawing.Color.Maroon
        Me.VuMeterPeakLeft.Led3ColorOn = System.Drawing.Color.Red
        Me.VuMeterPeakLeft.Led3Count = 4
        Me.VuMeterPeakLeft.LedSize = New System.Drawing.Size(6, 14)
        Me.VuMeterPeakLeft.LedSpace = 3
        Me.VuMeterPeakLeft.Level = 0
        Me.VuMeterPeakLeft.LevelMax = CType(100, Long)
        Me.VuMeterPeakLeft.Location = New System.Drawing.Point(102, 626)
        Me.VuMeterPeakLeft.MeterScale = KA.Audio.MeterScale.dB
        Me.VuMeterPeakLeft.Name = "VuMeterPeakLeft"
        Me.VuMeterPeakLeft.NeedleColor = System.Drawing.Color.Black
        Me.VuMeterPeakLeft.PeakHold = False
        Me.VuMeterPeakLeft.Peakms = 1000
        Me.VuMeterPeakLeft.PeakNeedleColor = System.Drawing.Color.Red
        Me.VuMeterPeakLeft.ShowDialOnly = False
        Me.VuMeterPeakLeft.ShowLedPeak = False
        Me.VuMeterPeakLeft.ShowTextInDial = False
        Me.VuMeterPeakLeft.Size = New System.Drawing.Size(147, 20)
        Me.VuMeterPeakLeft.TabIndex = 80
        Me.VuMeterPeakLeft.TextInDial = New String() {"-40", "-20", "-10", "-5", "0", "+6"}
        Me.VuMeterPeakLeft.UseLedLight = False
        Me.VuMeterPeakLeft.VerticalBar = False
        Me.VuMeterPeakLeft.Visible = False
        Me.VuMeterPeakLeft.VUText = "VU"
        '
        'VuMeterPeakRight
        '
        Me.VuMeterPeakRight.AnalogMeter = False
        Me.VuMeterPeakRight.DialBackground = System.Drawing.Color.White
        Me.VuMeterPeakRight.DialTextNegative = System.Drawing.Color.Red
        Me.VuMeterPeakRight.DialTextPositive = System.Drawing.Color.Black
        Me.VuMeterPeakRight.DialTextZero = System.Drawing.Color.DarkGreen
        Me.VuMeterPeakRight.Led1ColorOff = System.Drawing.Color.DarkGreen
        Me.VuMeterPeakRight.Led1ColorOn = System.Drawing.Color.LimeGreen
        Me.VuMeterPeakRight.Led1Count = 6
        Me.VuMeterPeakRight.Led2ColorOff = System.Drawing.Color.Olive
        Me.VuMeterPeakRight.Led2ColorOn = System.Drawing.Color.Yellow
        Me.VuMeterPeakRight.Led2Count = 6
        Me.VuMeterPeakRight.Led3ColorOff = System.Drawing.Color.Maroon
        Me.VuMeterPeakRight.Led3ColorOn = System.Drawing.Color.Red
        Me.VuMeterPeakRight.Led3Count = 4
        Me.VuMeterPeakRight.LedSize = New System.Drawing.Size(6, 14)
        Me.VuMeterPeakRight.LedSpace = 3
        Me.VuMeterPeakRight.Level = 0
        Me.VuMeterPeakRight.LevelMax = CType(100, Long)
        Me.VuMeterPeakRight.Location = New System.Drawing.Point(102, 645)
        Me.VuMeterPeakRight.MeterScale = KA.Audio.MeterScale.dB
        Me.VuMeterPeakRight.Name = "VuMeterPeakRight"
        Me.VuMeterPeakRight.NeedleColor = System.Drawing.Color.Black
        Me.VuMeterPeakRight.PeakHold = False
        Me.VuMeterPeakRight.Peakms = 1000
        Me.VuMeterPeakRight.PeakNeedleColor = System.Drawing.Color.Red
        Me.VuMeterPeakRight.ShowDialOnly = False
        Me.VuMeterPeakRight.ShowLedPeak = False
        Me.VuMeterPeakRight.ShowTextInDial = False
        Me.VuMeterPeakRight.Size = New System.Drawing.Size(147, 20)
        Me.VuMeterPeakRight.TabIndex = 79
        Me.VuMeterPeakRight.TextInDial = New String() {"-40", "-20", "-10", "-5", "0", "+6"}
        Me.VuMeterPeakRight.UseLedLight = False
        Me.VuMeterPeakRight.VerticalBar = False
        Me.VuMeterPeakRight.Visible = False
        Me.VuMeterPeakRight.VUText = "VU"
        '
        'LabelRightPeak
        '
        Me.LabelRightPeak.AutoSize = True
        Me.LabelRightPeak.Location = New System.Drawing.Point(61, 648)
        Me.LabelRightPeak.Name = "LabelRightPeak"
        Me.LabelRightPeak.Size = New System.Drawing.Size(35, 15)
        Me.LabelRightPeak.TabIndex = 77
        Me.LabelRightPeak.Text = "Right"
        Me.LabelRightPeak.Visible = False
        '
        'LabelLeftPeak
        '
        Me.LabelLeftPeak.AutoSize = True
        Me.LabelLeftPeak.Location = New System.Drawing.Point(69, 629)
        Me.LabelLeftPeak.Name = "LabelLeftPeak"
        Me.LabelLeftPeak.Size = New System.Drawing.Size(27, 15)
        Me.LabelLeftPeak.TabIndex = 78
        Me.LabelLeftPeak.Text = "Left"
        Me.LabelLeftPeak.Visible = False
        '
        'TimerUpdate
        '
        Me.TimerUpdate.Interval = 150
        '
        'TimerPlayState
        '
        Me.TimerPlayState.Enabled = True
        Me.TimerPlayState.Interval = 50
        '
        'TimerOverlap
        '
        Me.TimerOverlap.Enabled = True
        '
        'ButtonRestartPlaylist
        '
        Me.ButtonRestartPlaylist.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonRestartPlaylist.Location = New System.Drawing.Point(477, 636)
        Me.ButtonRestartPlaylist.Name = "ButtonRestartPlaylist"
        Me.ButtonRestartPlaylist.Size = New System.Drawing.Size(110, 23)
        Me.ButtonRestartPlaylist.TabIndex = 82
        Me.ButtonRestartPlaylist.Text = "Restart Playlist"
        Me.ButtonRestartPlaylist.UseVisualStyleBackColor = True
        '
        'ButtonSkipSelection
        '
        Me.ButtonSkipSelection.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSkipSelection.Location = New System.Drawing.Point(744, 636)
        Me.ButtonSkipSelection.Name = "ButtonSkipSelection"
        Me.ButtonSkipSelection.Size = New System.Drawing.Size(110, 23)
        Me.ButtonSkipSelection.TabIndex = 83
        Me.ButtonSkipSelection.Text = "Skip Selection"
        Me.ButtonSkipSelection.UseVisualStyleBackColor = True
        '
        'TimerSilence
        '
        Me.TimerSilence.Interval = 15000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(992, 692)
        Me.Controls.Add(Me.ButtonSkipSelection)
        Me.Controls.Add(Me.ButtonRestartPlaylist)
        Me.Controls.Add(Me.VuMeterPeakLeft)
        Me.Controls.Add(Me.LabelRightPeak)
        Me.Controls.Add(Me.LabelLeftPeak)
        Me.Controls.Add(Me.VuMeterPeakRight)
        Me.Controls.Add(Me.ListViewPlaylist)
        Me.Controls.Add(Me.PanelPlayer2)
        Me.Controls.Add(Me.PanelPlayer1)
        Me.Controls.Add(Me.PanelPlaylist)
        Me.Controls.Add(Me.PictureBoxResume)
        Me.Controls.Add(Me.PanelTime)
        Me.Controls.Add(Me.StatusBarMain)
        Me.Controls.Add(Me.PictureBoxPauseNow)
        Me.Controls.Add(Me.ToolStripMain)
        Me.Controls.Add(Me.LabelSlogan)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(242, 257)
        Me.MinimumSize = New System.Drawing.Size(950, 694)
        Me.Name = "MainForm"
        Me.Opacity = 0
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "* Player"
        CType(Me.PictureBoxPauseNow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxResume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBarMain.ResumeLayout(False)
        Me.StatusBarMain.PerformLayout()
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.PanelPlayer2.ResumeLayout(False)
        Me.PanelPlayer2.PerformLayout()
        CType(Me.PictureBoxPlayer2AlbumArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPlayer2Header.ResumeLayout(False)
        Me.PanelPlayer1.ResumeLayout(False)
        Me.PanelPlayer1.PerformLayout()
        CType(Me.PictureBoxPlayer1AlbumArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPlayer1Header.ResumeLayout(False)
        Me.PanelPlaylist.ResumeLayout(False)
        Me.PanelPlaylist.PerformLayout()
        Me.PanelPlaylistHeader.ResumeLayout(False)
        Me.PanelTime.ResumeLayout(False)
        Me.PanelTimeHeader.ResumeLayout(False)
        Me.ContextMenuTray.ResumeLayout(False)
        Me.ContextMenuListview.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
