Imports System.IO.Directory
Imports System.IO.File
Imports CoreAudioApi
Imports System.Threading
Imports System.ComponentModel
Imports System.Threading.Timer
Imports System.Runtime.InteropServices
Imports System.Management


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Only the explicit Dispose path releases components. On the finalizer path other managed
        ' objects may already have been collected, so touching them there could throw.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' This runs on both paths, so the base Form always releases its window handle, even when
        ' Disposing is False.
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' For WithEvents fields, assigning a new control moves its Handles-clause handlers to the new
    ''' instance, and setting the field to Nothing detaches them. Because these fields are Public,
    ''' code outside the form can do either.
    ''' </summary>
    Public WithEvents StatusLabelFileName As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBarMain As System.Windows.Forms.StatusStrip
    Public WithEvents ToolStripButtonSeparator5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ToolStripButtonTagInfo As System.Windows.Forms.ToolStripButton
    Public WithEvents ToolStripButtonSeparator6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ToolStripMain As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so handlers can update controls directly.
    ''' A slow handler stalls the form and delays the ticks of every other timer on it.
    ''' </summary>
    Public WithEvents TimerMain As System.Windows.Forms.Timer
    Public WithEvents LabelSlogan As System.Windows.Forms.Label
    Public WithEvents MenuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuResume As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuPauseNow As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents PanelTime As System.Windows.Forms.Panel
    Public WithEvents PanelTimeHeader As System.Windows.Forms.Panel
    Public WithEvents PanelPlaylist As System.Windows.Forms.Panel
    Public WithEvents PanelPlaylistHeader As System.Windows.Forms.Panel
    Public WithEvents ProgressBarPlaylist As System.Windows.Forms.ProgressBar
    Public WithEvents PanelPlayer1 As System.Windows.Forms.Panel
    Public WithEvents PanelPlayer1Header As System.Windows.Forms.Panel
    Public WithEvents ProgressBarPlayer1 As System.Windows.Forms.ProgressBar
    Public WithEvents PanelPlayer2 As System.Windows.Forms.Panel
    Public WithEvents PanelPlayer2Header As System.Windows.Forms.Panel
    Public WithEvents ProgressBarPlayer2 As System.Windows.Forms.ProgressBar
    Public WithEvents ImageListCategorySmallIcons As System.Windows.Forms.ImageList
    Public WithEvents ToolStripLabelWeatherStatus As System.Windows.Forms.ToolStripLabel
    Public WithEvents ToolStripButtonSeparatorWeather As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ImageListCategoryLargeIcons As System.Windows.Forms.ImageList
    Public WithEvents NotifyIconTray As System.Windows.Forms.NotifyIcon
    Public WithEvents BrowseDialog As System.Windows.Forms.FolderBrowserDialog
    Public WithEvents ContextMenuTray As System.Windows.Forms.ContextMenuStrip
    Public WithEvents DeleteMeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ListViewPlaylist As System.Windows.Forms.ListView
    Public WithEvents LabelCategoryPlayer2 As System.Windows.Forms.Label
    Public WithEvents LabelCategoryPlayer1 As System.Windows.Forms.Label
    Public WithEvents MenuSetDefaultOptionSettings As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separate from TimerFade2, so stopping or retiming one leaves the other running.
    ''' </summary>
    Public WithEvents TimerFade1 As System.Windows.Forms.Timer
    Public WithEvents TimerFade2 As System.Windows.Forms.Timer
    Public WithEvents MenuClearProgramLogAtStartup As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuClearErrorLogAtStartup As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents StatusLabelAlert As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents PictureBoxPlayer2AlbumArt As System.Windows.Forms.PictureBox
    Public WithEvents PictureBoxPlayer1AlbumArt As System.Windows.Forms.PictureBox
    Public WithEvents LabelAlbumPlayer1 As System.Windows.Forms.Label
    Public WithEvents LabelAlbumPlayer2 As System.Windows.Forms.Label
    Public WithEvents ContextMenuListview As System.Windows.Forms.ContextMenuStrip
    Public WithEvents ContextMenuDelete As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ContextMenuInsertFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ContextMenuInsertFavorite As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ContextMenuMoveUp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ContextMenuMoveDown As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Public WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ContextMenuTagInfo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuAppearance As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuBlue As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuCharcoal As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuTeal As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MenuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents PictureBoxPauseNow As System.Windows.Forms.PictureBox
    Public WithEvents PictureBoxResume As System.Windows.Forms.PictureBox
    Public WithEvents VuMeterPeakLeft As KA.Audio.VUMeter
    Public WithEvents VuMeterPeakRight As KA.Audio.VUMeter
    Public WithEvents TimerPlayState As System.Windows.Forms.Timer
    Public WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents TimerOverlap As System.Windows.Forms.Timer
    Public WithEvents ToolStripLabelOverlap As System.Windows.Forms.ToolStripLabel
    Public WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents ButtonRestartPlaylist As System.Windows.Forms.Button
    Public WithEvents ButtonSkipSelection As System.Windows.Forms.Button
    Public WithEvents TimerSilence As System.Windows.Forms.Timer
    Public WithEvents ToolStripLabelSilenceDetector As System.Windows.Forms.ToolStripLabel
    Public WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator

    Dim _PlayListLoaded As Boolean     ' True if Playlist is loaded
    Dim _QuickExit As Boolean          ' True if Exitmodule in process
    Dim _Skip As Boolean                 ' True is skipping to next track 
    Dim _Started As Boolean              ' At Startup transistion to False for cold start
    Dim _StartNewPlaylist As Boolean     ' Tommorrow load new playlist
    Dim _UpcomingDisplayed As Boolean
    ''' <summary>
    ''' Until assigned this holds Date.MinValue, so any comparison with the current time treats it
    ''' as already past.
    ''' </summary>
    Dim _EndTime As Date
    Dim _StartHour As Integer            ' Hour(actually 12*HourSetting in options.xml) for end of day.
    Dim _PlayerPlaylist As String        ' OptionsName.Lstfilename as string
    ''' <summary>
    ''' Also starts at Date.MinValue, so a span measured from it before assignment comes out at more
    ''' than two thousand years instead of failing.
    ''' </summary>
    Dim _PlaylistStartTime As Date
    ''' <summary>
    ''' Starts at 0 until assigned.
    ''' </summary>
    Dim _Volume As Integer               ' Not Implemented 
End Class
