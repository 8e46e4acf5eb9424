' Declares part of the main window form. It holds the form's state fields: list-view column
' sizing, sorting and cut flags, drive and folder selection, persisted user options and per-column
' visibility flags. It also holds a media player object and a set of menu items, separators and a
' timer. The constructor runs InitializeComponent, which is what populates the WithEvents control
' fields. Dispose releases the designer's component container before handing off to the base Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Constants and Variables"
#Region "Constants"
    'Set Column Width
    Private Const AUTO_SIZE_HEADER As Integer = -2 'Columns width will be resized to fit column header width.
    ''' <summary>
    ''' Both values are negative, so they are not pixel widths; a WinForms ListView column treats -1
    ''' and -2 as sizing requests, and the real width is only known after it is applied.
    ''' </summary>
    Private Const AUTO_SIZE_DATA As Integer = -1  'Columns width will be resized to data
#End Region

#Region ".Net Source"
    Private _AutoSizeColumns As Boolean
    Private _ColumnSorter As ListViewColumnSorter
    Private _Cut As Boolean
    Private _CurrentFolder As String
    Private _Ascending As Boolean
    Private _DriveImageIndex As Integer
    Private _DriveSelectedImageIndex As Integer
    Private _DriveLabel As String

    Private _LastSelectedDrive As String
    Private _LastSelectedFolder As String

    Private _Loading As Boolean
    ''' <summary>
    ''' The type is the ViewType enum nested in the DirectoryTreeview class, which lives in a
    ''' namespace of the same name, hence the doubled name.
    ''' </summary>
    Private _View As DirectoryTreeview.DirectoryTreeview.ViewType
#End Region

#Region "Save Settings"
    Private _SaveViewType As Boolean
    Private _AssumeArtistTitle As Boolean
    Private _AssumeTrackArtistTitle As Boolean
    Private _AssumeArtistTitleTrack As Boolean
    Private _IncludeTrackNumber As Boolean
    Private _PreserveColdEndingIndicator As Boolean
    Private _SaveId3v2Tags As Boolean
    Private _AudioEditor As String
    Private _PromptToCloseMediaPlayer As Boolean
    Private _AlbumArtFolder As String
    Private _Initialized As Boolean

#Region "Column Header Visibility"
    ''' <summary>
    ''' Each _Hide flag has a MenuHide menu item with the same suffix, eighteen pairs in all, from
    ''' FileName through FullName.
    ''' </summary>
    Private _HideFileName As Boolean
    Private _HideSize As Boolean
    Private _HideType As Boolean
    Private _HideDateModified As Boolean

    Private _HideArt As Boolean
    Private _HideArtist As Boolean
    Private _HideTitle As Boolean
    Private _HideDuration As Boolean
    Private _HideAlbum As Boolean
    Private _HideTrack As Boolean
    Private _HideYear As Boolean
    Private _HideGenre As Boolean
    Private _HideComment As Boolean
    Private _HideAudioFormat As Boolean
    Private _HideBitRate As Boolean
    Private _HideFrequency As Boolean
    Private _HideTags As Boolean

    Private _HideFullName As Boolean
#End Region
#End Region
#End Region

    ''' <summary>
    ''' As a field initializer, this runs after the base Form constructor and before
    ''' InitializeComponent in New. WithEvents lets Handles clauses bind to the player's events.
    ''' </summary>
    Private WithEvents _MediaPlayer As New QuasaZo.MediaPlayer(0)

    ''' <summary>
    ''' InitializeComponent must run before any control field is read, because until then every
    ''' Friend WithEvents field below is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees MyBase.Dispose runs even if disposing the component
        ' container throws.
        Try
            ' Managed components are released only on the explicit Dispose path; when disposing is
            ' False the container is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a WithEvents field detaches Handles-bound handlers from the old object and
    ''' attaches them to the new one, so replacing a control keeps its event wiring.
    ''' </summary>
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuSaveID3V1Tags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuAddLeadingTheToFileName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuRemoveLeadingTheFromFileName As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' MenuHideColumns is the only MenuHide item with no matching _Hide flag.
    ''' </summary>
    Friend WithEvents MenuHideColumns As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideFileName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideDateModified As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideArt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideArtist As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideDuration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideAlbum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideTrack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideGenre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideComment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideAudioFormat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideBitRate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideFrequency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideTags As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHideFullName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAssumeArtistTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPaste As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch controls and
    ''' the clipboard without marshalling.
    ''' </summary>
    Friend WithEvents TimerCheckClipboard As System.Windows.Forms.Timer

End Class
