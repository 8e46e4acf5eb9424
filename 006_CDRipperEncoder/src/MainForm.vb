' Implements the main window of a CD ripper and MP3 encoder that works in two modes, chosen with a
' toolbar toggle. In rip mode it identifies the disc through a FreeDB query and lists one row per
' track. It then rips the checked tracks into 44.1 kHz, 16-bit stereo wave files in the
' ripped-track folder. In encode mode the same list view shows the wave files in that folder and
' converts the checked ones to MP3 files in the encoded-track folder. _Drive reads, locks and
' ejects the disc, while _CDDevice plays tracks and reports durations. During a rip, data flows
' through the WriteWaveData and CdReadProgress callbacks into the shared _Writer. Folder paths and
' options are read from application settings into fields at construction, and are written back and
' saved whenever the form closes.
Imports System.IO

Imports Virtual.MultiMedia
Imports Virtual.MultiMedia.Mp3
Imports Virtual.FreeDB
Imports Virtual.Ripper

Public Class MainForm

    ''' <summary>
    ''' Temporary folder path. Load fills it from the Temp environment variable or the system temp
    ''' path when the setting is empty. FillFreedbTab deletes AlbumArt.jpg from this folder.
    ''' </summary>
    Private _Temp As String
    ''' <summary>
    ''' Rip and RipTo compare this to the exact text "Artist - SongTitle". Any other value,
    ''' including the same words in different case, gives names built from the track number, such as
    ''' track03.wav.
    ''' </summary>
    Private _FileNameTemplate As String
    ''' <summary>
    ''' Rip writes its wave files here, and encode mode lists and reads wave files from here, so
    ''' this folder is the only link between the two modes.
    ''' </summary>
    Private _RippedTrackFolder As String
    ''' <summary>
    ''' The encoder joins this folder, a backslash, the wave file's base name and ".mp3" to form
    ''' each output path.
    ''' </summary>
    Private _EncodedTrackFolder As String
    ''' <summary>
    ''' Executable path chosen in MenuDefaultAudioEditor_Click; FormClosing writes it back to
    ''' settings.
    ''' </summary>
    Private _DefaultAudioEditor As String

    ''' <summary>
    ''' Placed between artist and song title in ripped file names. For example, "Artist" &amp; " - "
    ''' &amp; "Title" &amp; ".wav" gives "Artist - Title.wav".
    ''' </summary>
    Const _Separator As String = " - "
    Const _RipExtension As String = ".wav"

    ''' <summary>
    ''' True while RipTrack runs. FormClosing reads it to refuse closing during a rip, and RipTrack
    ''' resets it in its outer Finally.
    ''' </summary>
    Private _Ripping As Boolean
    ''' <summary>
    ''' FormClosing sets this when the user confirms cancelling. CdReadProgress ORs it into
    ''' CancelRead, and RipTrack closes the form once the read returns with this flag set.
    ''' </summary>
    Private _CancelRipping As Boolean
    ''' <summary>
    ''' Mirrors the menu check mark. When True, loading a CD from the toolbar runs IdentifyTracks
    ''' straight afterwards.
    ''' </summary>
    Private _IdentifyUponLoad As Boolean
    ''' <summary>
    ''' When True, each wave file whose encoding returns True is deleted from the ripped-track
    ''' folder.
    ''' </summary>
    Private _DeleteAfterEncoding As Boolean
    ''' <summary>
    ''' Drive letters are fetched once, in InitializeCDDrive. Combo box entry i holds element i, and
    ''' OpenCDDrive and IdentifyTracks index this array with the combo's SelectedIndex.
    ''' </summary>
    Private _CDDriveLetters() As Char

    ''' <summary>
    ''' The constructor sets this FreeDB client's identity and default site. The setup dialog can
    ''' later replace its site, user name and host name.
    ''' </summary>
    Private _FreeDB As New FreeDBHelper()
    ''' <summary>
    ''' Reading device: it is opened on a drive letter, locked, refreshed, ejected and read track by
    ''' track. InitializeCDDrive creates it, so every method using it depends on Load having reached
    ''' that call.
    ''' </summary>
    Private _Drive As CDDrive

    ''' <summary>
    ''' Playback device, kept apart from _Drive. It plays tracks and supplies the duration shown in
    ''' each row. IdentifyTracks and the drive combo keep it on the same drive index as the reader.
    ''' </summary>
    Private _CDDevice As New Virtual.CDDrive.CDDevice()

    ''' <summary>
    ''' Wave writer for the track being ripped. RipTrack creates it and sets it back to Nothing, so
    ''' WriteWaveData discards any data that arrives outside a rip.
    ''' </summary>
    Private _Writer As WaveWriter
    ''' <summary>
    ''' MP3 settings. EncodeMp3 first builds this from the wave file's own format as a validity
    ''' test, then replaces it with the editor's configuration before encoding.
    ''' </summary>
    Private _Config As Mp3WriterConfig

    ''' <summary>
    ''' Sub-item indices of a rip-mode row. The order must match the column order in
    ''' SetListViewTracksColumns and the order in which CreateRipperListViewItem adds sub-items.
    ''' Track, index 0, is the item's own text and holds the one-based track number.
    ''' </summary>
    Private Enum RipperColumn
        Track
        Artist
        SongTitle
        Album
        Year
        Genre
        ExtendedData
        Duration
        DiskID
        FullPath
        TrackSize
        TrackType
    End Enum

    Private Enum EncoderColumn
        Track
        Artist
        SongTitle
        Album
        Year
        Genre
        ExtendedData
        TrackSize
        TrackType
        EncodingFormat
        EncodedTrackFileName
        EncodedTrackDirectory
        RippedTrackFilePath
    End Enum

    ''' <summary>
    ''' Runs before Load. It sets the FreeDB client identity from the current user, machine name and
    ''' application title and version, then copies settings into fields. The rest of the form works
    ''' on these fields, and FormClosing writes them back in one place.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetListViewTracksColumns()

        'Change Freedb client/version/username
        _FreeDB.UserName = Environment.UserName
        _FreeDB.Hostname = Environment.MachineName
        _FreeDB.ClientName = My.Application.Info.Title.Replace(" ", "")
        _FreeDB.Version = My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString

        ' Reload discards any unsaved in-memory setting values, so the fields below come from the
        ' stored configuration.
        My.Settings.Reload()

        'Set default Freedb.org site address.
        _FreeDB.SetDefaultSiteAddress(My.Settings.MainFreeDBSiteAddress)

        'Assign values from config file to local variables to minimize file IO
        _Temp = My.Settings.Temp
        _FileNameTemplate = My.Settings.FileNameTemplate
        _RippedTrackFolder = My.Settings.RippedTrackFolder
        _EncodedTrackFolder = My.Settings.EncodedTrackFolder
        _DefaultAudioEditor = My.Settings.DefaultAudioEditor
        _IdentifyUponLoad = My.Settings.IdentifyUponLoad
        _DeleteAfterEncoding = My.Settings.DeleteAfterEncoding

    End Sub

    ''' <summary>
    ''' Fills any empty path or template setting with a default before InitializeCDDrive, because
    ''' ripping and encoding later join these fields into file paths. If any step throws, a message
    ''' shows the exception text and the remaining steps are skipped, drive setup included.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            'Set form title
            Me.Text = CompanyInfo.g_DisplayProductTitle & " Version " & InitializeApp._Version & PublicMethods._AppName
            'If evaluation copy, update title bar with trial days remaining
            If Not PublicMethods._Registered Then Me.Text &= " (" & CStr(PublicMethods._TrialDaysRemaining) & " Trial Days Remaining)"

            'Check and set temporary folder
            If String.IsNullOrEmpty(_Temp) Then
                ' If() returns the environment variable when it exists and the system temp path
                ' when it is Nothing. The folder is created only in this default case; a path
                ' already held in settings is not checked here.
                _Temp = If(Environment.GetEnvironmentVariable("Temp"), Path.GetTempPath())
                My.Settings.Temp = _Temp
                If Not Directory.Exists(_Temp) Then Directory.CreateDirectory(_Temp)
            End If

            'Check and set file name template
            If String.IsNullOrEmpty(_FileNameTemplate) Then
                ' This exact text is the only template Rip and RipTo recognise. Changing it here
                ' without changing their Select Case makes every rip fall back to track-number
                ' names.
                _FileNameTemplate = "Artist - SongTitle"
                My.Settings.FileNameTemplate = _FileNameTemplate
            End If

            'Check and set encoded tracks folder
            If String.IsNullOrEmpty(_EncodedTrackFolder) Then
                ' Both default folders sit under the user's Music folder. Each is created when
                ' missing, so the first rip and the first encoder listing find an existing
                ' directory.
                _EncodedTrackFolder = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic) & "\CD Ripper\Encoded Tracks"
                My.Settings.EncodedTrackFolder = _EncodedTrackFolder
                If Not Directory.Exists(_EncodedTrackFolder) Then Directory.CreateDirectory(_EncodedTrackFolder)
            End If

            'Check and set ripped tracks folder
            If String.IsNullOrEmpty(_RippedTrackFolder) Then
                _RippedTrackFolder = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic) & "\CD Ripper\Ripped Tracks"
                My.Settings.RippedTrackFolder = _RippedTrackFolder
                If Not Directory.Exists(_RippedTrackFolder) Then Directory.CreateDirectory(_RippedTrackFolder)
            End If

            ' Menu check marks start from the cached flags; the click handlers keep the marks and
            ' the fields in step afterwards.
            If _IdentifyUponLoad Then
                Me.MenuIdentifyUponLoad.Checked = True
            End If

            If _DeleteAfterEncoding Then
                Me.MenuDeleteWaveFilesAfterEncoding.Checked = True
            End If

            ' Comes last, so the folder fields are settled before the drive combo fills. Filling
            ' it selects entry 0, which opens that drive through SelectedIndexChanged.
            InitializeCDDrive()

        Catch ex As Exception
            MessageBox.Show("An error has occurred in " & My.Application.Info.Title & vbNewLine _
                            & "The system returned the following:" & vbNewLine & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Releases the playback device, then refuses to close while a rip is running. Answering Yes
    ''' only raises the cancel flag; RipTrack closes the form itself once ReadTrack returns.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        _CDDevice.Closing()

        If _Ripping Then
            If MessageBox.Show("Do you want to cancel the current rip?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' CdReadProgress reads this flag on its next progress event and sets CancelRead.
                _CancelRipping = True
            End If
            'Do not allow form to close until rip is finished or user cancels rip
            e.Cancel = True
        End If

        'Save any changes
        My.Settings.Temp = _Temp
        ' Settings are copied and saved on every closing attempt, including one cancelled above,
        ' so the values chosen in the menus persist across runs.
        My.Settings.FileNameTemplate = _FileNameTemplate
        My.Settings.RippedTrackFolder = _RippedTrackFolder
        My.Settings.EncodedTrackFolder = _EncodedTrackFolder
        My.Settings.DefaultAudioEditor = _DefaultAudioEditor
        My.Settings.IdentifyUponLoad = _IdentifyUponLoad
        My.Settings.DeleteAfterEncoding = _DeleteAfterEncoding
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Opens a PDF next to the executable through the shell. The file is checked first; a
    ''' Win32Exception here means no program is associated with the file type.
    ''' </summary>
    Private Sub MenuHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuHelp.Click
        If System.IO.File.Exists(Application.StartupPath & "\DJPro.pdf") Then
            Try
                Dim myProcInfo As New ProcessStartInfo(Application.StartupPath & "\DJPro.pdf")
                myProcInfo.WindowStyle = ProcessWindowStyle.Normal
                Process.Start(myProcInfo)
            Catch ex As ComponentModel.Win32Exception
                MessageBox.Show("The Help file cannot be found, or Adobe Reader is not installed. To install " & _
                                "Adobe Reader, visit Adobe.com.", _
                                CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        Else
            MessageBox.Show("The Help file cannot be found.", _
                            CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub MenuAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuAbout.Click
        'Show About dialog
        AboutDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' One folder dialog object serves all three folder menus, so each handler resets the
    ''' description, root and start path before showing it. Cancel leaves the field unchanged, and
    ''' the new value reaches settings when the form closes.
    ''' </summary>
    Private Sub MenuTempFolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuTempFolder.Click
        'Provide with option to create new folder. Force temp to be on desktop root
        FolderBrowserDialogMain.ShowNewFolderButton = True
        FolderBrowserDialogMain.Description = "Select Or Create Temporary Folder"
        FolderBrowserDialogMain.RootFolder = Environment.SpecialFolder.Desktop
        ' With no temp folder set, browsing starts at the system temp path.
        If String.IsNullOrEmpty(_Temp) Then
            FolderBrowserDialogMain.SelectedPath = System.IO.Path.GetTempPath
        Else
            FolderBrowserDialogMain.SelectedPath = _Temp
        End If
        'Update temp with user specified path
        Dim res As DialogResult = FolderBrowserDialogMain.ShowDialog()
        If res = DialogResult.OK Then
            _Temp = FolderBrowserDialogMain.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' A new folder changes where Rip writes and what encode mode lists the next time it is
    ''' entered. Rows already shown are not refreshed.
    ''' </summary>
    Private Sub MenuRippedTrackFolder_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuRippedTrackFolder.Click
        'Provide with option to create new folder
        FolderBrowserDialogMain.ShowNewFolderButton = True
        FolderBrowserDialogMain.Description = "Select Or Create Folder For Unencoded Ripped Tracks"
        FolderBrowserDialogMain.RootFolder = Environment.SpecialFolder.Desktop
        If String.IsNullOrEmpty(_RippedTrackFolder) Then
            FolderBrowserDialogMain.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
        Else
            FolderBrowserDialogMain.SelectedPath = _RippedTrackFolder
        End If
        'Update ripped track folder with user specified path
        Dim res As DialogResult = FolderBrowserDialogMain.ShowDialog()
        If res = DialogResult.OK Then
            _RippedTrackFolder = FolderBrowserDialogMain.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' The chosen folder applies to the next encode run; files already encoded stay where they are.
    ''' </summary>
    Private Sub MenuEncodedTrackFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuEncodedTrackFolder.Click
        'Provide with option to create new folder
        FolderBrowserDialogMain.ShowNewFolderButton = True
        FolderBrowserDialogMain.Description = "Select Or Create Folder For Encoded Ripped Tracks"
        FolderBrowserDialogMain.RootFolder = Environment.SpecialFolder.Desktop
        If String.IsNullOrEmpty(_EncodedTrackFolder) Then
            FolderBrowserDialogMain.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
        Else
            FolderBrowserDialogMain.SelectedPath = _EncodedTrackFolder
        End If
        'Update encoded track folder with user specified path
        Dim res As DialogResult = FolderBrowserDialogMain.ShowDialog()
        If res = DialogResult.OK Then
            _EncodedTrackFolder = FolderBrowserDialogMain.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' CheckFileExists rejects a typed path that does not exist, and Cancel keeps the previous
    ''' editor path.
    ''' </summary>
    Private Sub MenuDefaultAudioEditor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDefaultAudioEditor.Click
        'Allow user to set default audio editor
        OpenFileDialog.Filter = "Programs (*.exe)|*.exe"
        OpenFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        OpenFileDialog.FileName = ""
        OpenFileDialog.Title = "Set Default Audio Editor"
        OpenFileDialog.CheckFileExists = True
        OpenFileDialog.Multiselect = False
        Dim res As DialogResult = OpenFileDialog.ShowDialog()
        If res = DialogResult.OK Then
            _DefaultAudioEditor = OpenFileDialog.FileName
        End If
    End Sub

    ''' <summary>
    ''' Flips the check mark, the field and the setting together; the setting is stored when
    ''' FormClosing calls Save.
    ''' </summary>
    Private Sub MenuIdentifyUponLoad_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuIdentifyUponLoad.Click
        'Toggle value
        If Me.MenuIdentifyUponLoad.Checked Then
            Me.MenuIdentifyUponLoad.Checked = False
            _IdentifyUponLoad = False
            My.Settings.IdentifyUponLoad = False
        Else
            Me.MenuIdentifyUponLoad.Checked = True
            _IdentifyUponLoad = True
            My.Settings.IdentifyUponLoad = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the identify toggle, only the field changes here; FormClosing copies it into
    ''' settings.
    ''' </summary>
    Private Sub MenuDeleteWaveFilesAfterEncoding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuDeleteWaveFilesAfterEncoding.Click
        'Toggle value
        If Me.MenuDeleteWaveFilesAfterEncoding.Checked Then
            Me.MenuDeleteWaveFilesAfterEncoding.Checked = False
            _DeleteAfterEncoding = False
        Else
            Me.MenuDeleteWaveFilesAfterEncoding.Checked = True
            _DeleteAfterEncoding = True
        End If
    End Sub

    ''' <summary>
    ''' OpenCDDrive returns True even when the drive is open but empty, so IsCDReady chooses the
    ''' branch: a ready disc is ejected, otherwise the tray is loaded. Both branches clear the track
    ''' list and the progress bar first.
    ''' </summary>
    Private Sub ToolStripButtonLoadEjectCD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonLoadEjectCD.Click

        'Check if CD drive can be read
        If OpenCDDrive() Then
            'Check if CD is in tray.
            If _Drive.IsCDReady() Then
                'Eject CD
                Cursor.Current = Cursors.WaitCursor
                'Clear Previous Values
                ListViewRipper.Items.Clear()
                ProgressBar1.Value = 0
                ProgressBar1.Visible = False
                ' DoEvents lets the cleared list and the wait cursor paint before the eject call,
                ' which holds the UI thread until it returns.
                Application.DoEvents()
                _Drive.EjectCD()
                Cursor.Current = Cursors.Default
            Else
                'Load CD
                'Clear Previous Values
                Cursor.Current = Cursors.WaitCursor
                ListViewRipper.Items.Clear()
                ProgressBar1.Value = 0
                ProgressBar1.Visible = False
                Application.DoEvents()
                _Drive.LoadCD()
                Cursor.Current = Cursors.Default
                ' Auto-identify follows a load only, never an eject.
                If _IdentifyUponLoad Then IdentifyTracks()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Play and rip actions are disabled here because IdentifyTracks rebuilds the rows. The check
    ''' and selection handlers enable them again when the user marks a new row.
    ''' </summary>
    Private Sub ToolStripButtonIdentifyTracks_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonIdentifyTracks.Click
        'Load disk info from internet and fill controls.
        Me.ContextMenuTracksPlay.Enabled = False
        Me.ContextMenuTracksRip.Enabled = False
        Me.ContextMenuTracksRipTo.Enabled = False

        Me.ToolStripButtonPlay.Enabled = False
        Me.ToolStripButtonRip.Enabled = False
        Me.ToolStripButtonRipTo.Enabled = False
        IdentifyTracks()
    End Sub

    ''' <summary>
    ''' The dialog receives the FreeDB client, and only OK copies the site, user and host back. User
    ''' and host are not written to settings, so the constructor sets them from the environment
    ''' again at the next start.
    ''' </summary>
    Private Sub ToolStripButtonSetup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonSetup.Click
        'Show select server dialog and allow user to select a different server database
        Dim serverDialog As New SelectServerDialog(_FreeDB)
        Dim diagRes As DialogResult = serverDialog.ShowDialog()
        If diagRes = DialogResult.OK Then
            _FreeDB.CurrentSite = serverDialog.SelectedSite
            _FreeDB.UserName = serverDialog.UserName
            _FreeDB.Hostname = serverDialog.HostName
        End If
    End Sub

    ''' <summary>
    ''' Opens the FreeDB site with the shell's default handler; a Win32Exception is shown as a
    ''' missing browser.
    ''' </summary>
    Private Sub ToolStripButtonFreeDBInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonFreeDBInfo.Click
        ' opens website for FreeDB.org
        Try
            Dim myProcInfo As New ProcessStartInfo("http://www.freedb.org")
            myProcInfo.WindowStyle = ProcessWindowStyle.Normal
            Process.Start(myProcInfo)
        Catch ex As ComponentModel.Win32Exception
            MessageBox.Show("A web browser cannot be found.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Net.WebException
            MessageBox.Show("Unable to open website.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try


    End Sub

    ''' <summary>
    ''' Acts only when exactly one row is selected. From Pause or Resume it sets the track and
    ''' plays. While playing it stops, sets the track and plays again. Any other device status
    ''' leaves playback untouched.
    ''' </summary>
    Private Sub ToolStripButtonPlay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonPlay.Click
        'Play selected track
        If Me.ListViewRipper.SelectedIndices.Count = 1 Then
            ' The track number is parsed from the row's Track column, which is one-based, so a row
            ' showing "4" plays the fourth track.
            If _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Pause Or _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Resume Then
                'Play
                _CDDevice.CurrentTrack = Convert.ToInt32(Me.ListViewRipper.Items.Item(Me.ListViewRipper.SelectedIndices(0)).SubItems(RipperColumn.Track).Text)
                _CDDevice.Play()
            ElseIf _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Play Then
                'Change tracks
                _CDDevice.Stop()
                _CDDevice.CurrentTrack = Convert.ToInt32(Me.ListViewRipper.Items.Item(Me.ListViewRipper.SelectedIndices(0)).SubItems(RipperColumn.Track).Text)
                _CDDevice.Play()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stop is issued only while the device is playing or paused.
    ''' </summary>
    Private Sub ToolStripButtonStop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonStop.Click
        'Stop playing CD
        If _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Play Or _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Pause Then
            _CDDevice.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Playback is stopped first so that playing and ripping do not use the drive at the same time.
    ''' </summary>
    Private Sub ToolStripButtonRip_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonRip.Click
        'Stop CD playing if playing
        If _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Play Then _CDDevice.Stop()
        Rip()
    End Sub

    Private Sub ToolStripButtonRipTo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonRipTo.Click
        'Stop CD playing if playing
        If _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Play Then _CDDevice.Stop()
        RipTo()
    End Sub

    ''' <summary>
    ''' The button text doubles as the mode flag: it starts with "Rip" in rip mode and "Encode" in
    ''' encode mode. ItemChecked, ItemSelectionChanged and ContextMenuTracksPlay test
    ''' StartsWith("Rip"), so any new wording must keep that prefix.
    ''' </summary>
    Private Sub ToolStripButtonMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonMode.Click
        'Change from rip to encode and vice versa

        If Me.ToolStripButtonMode.Text = "Rip (Toggle to Encode)" Then
            'Switch Encode
            Me.ToolStripButtonMode.Text = "Encode (Toggle to Rip)"
            ' Entering encode mode clears the disc rows and fills the list with wave files from
            ' the ripped-track folder.
            Me.ToolStripButtonMode.Image = My.Resources.SoundFile
            'Switch to encoder
            EnableControls(False)
        Else
            'Swith to Rip
            Me.ToolStripButtonMode.Text = "Rip (Toggle to Encode)"
            Me.ToolStripButtonMode.Image = My.Resources.CDRipper_16x16
            ' Returning to rip mode rebuilds the track columns on an empty list, so the disc has
            ' to be identified again to show tracks.
            EnableControls(True)
        End If
    End Sub

    ''' <summary>
    ''' Encodes the checked rows of the encoder listing, whose text is a wave file name. For
    ''' example, "Artist - Title.wav" is read from the ripped folder and written as "Artist -
    ''' Title.mp3" in the encoded folder. An MP3 that already exists under that name is replaced,
    ''' since EncodeMp3 opens it with FileMode.Create.
    ''' </summary>
    Private Sub ToolStripButtonEncodeTracks_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonEncodeTracks.Click
        'Encode all tracks selected
        If Me.ListViewRipper.CheckedItems.Count > 0 Then

            'Give visual feedback and disable certain changes while encoding tracks
            Me.ToolStripButtonEncodeTracks.Enabled = False
            ' The mode switch, options and help are disabled because EncodeMp3 calls DoEvents.
            ' Without this, the user could switch mode or change folders while the loop is still
            ' running.
            Me.ToolStripButtonMode.Enabled = False
            Me.ToolStripDropDownButtonOptions.Enabled = False
            Me.ToolStripDropDownButtonHelp.Enabled = False

            'Encodes tracks
            Dim lvitem As ListViewItem
            Dim inputFilePath, outputFilePath As String
            Dim encodedOK As Boolean
            For Each lvitem In Me.ListViewRipper.CheckedItems
                inputFilePath = _RippedTrackFolder & "\" & lvitem.Text
                outputFilePath = _EncodedTrackFolder & "\" & Path.GetFileNameWithoutExtension(lvitem.Text) & ".mp3"
                encodedOK = EncodeMp3(inputFilePath, outputFilePath)
                'If encoded succesfully then delete wave file
                If encodedOK And _DeleteAfterEncoding Then
                    File.Delete(inputFilePath)
                End If
                Me.ToolStripButtonEncodeTracks.Enabled = True
                Me.ToolStripButtonMode.Enabled = True
                Me.ToolStripDropDownButtonOptions.Enabled = True
                Me.ToolStripDropDownButtonHelp.Enabled = True
            Next

            'Uncheck tracks once encoded and created to avoid re-encoding
            Dim item As ListViewItem
            ' Every row is unchecked after the loop, whatever the result for each file, so the
            ' next click does not encode the same files again.
            For Each item In Me.ListViewRipper.Items
                If item.Checked Then item.Checked = False
            Next

        End If
    End Sub

    ''' <summary>
    ''' Each change in the editor is applied at once. EncodeMp3 reads EditMp3Writer1.Config at the
    ''' start of every file.
    ''' </summary>
    Private Sub EditMp3Writer1_ConfigChange(ByVal sender As Object, ByVal e As EventArgs) Handles EditMp3Writer1.ConfigChange
        EditMp3Writer1.DoApply()
    End Sub

    ''' <summary>
    ''' This handler also runs when InitializeCDDrive selects entry 0, which is how the first drive
    ''' gets opened during Load. The playback device switches only when it reports an available CD.
    ''' </summary>
    Private Sub ToolStripComboBoxDrive_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripComboBoxDrive.SelectedIndexChanged
        OpenCDDrive()
        If _CDDevice.CDAvailable Then
            _CDDevice.ChangeDrive(Me.ToolStripComboBoxDrive.SelectedIndex)
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the toolbar rip button: stop playback, then rip the checked rows.
    ''' </summary>
    Private Sub ContextMenuTracksRip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuTracksRip.Click
        If _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Play Then _CDDevice.Stop()
        Rip()
    End Sub

    Private Sub ContextMenuTracksRipTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuTracksRipTo.Click
        If _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Play Then _CDDevice.Stop()
        RipTo()
    End Sub

    ''' <summary>
    ''' Same logic as the toolbar play button, plus a check that the form is in rip mode.
    ''' </summary>
    Private Sub ContextMenuTracksPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuTracksPlay.Click
        'Play selected track
        If Me.ListViewRipper.SelectedIndices.Count = 1 And Me.ToolStripButtonMode.Text.StartsWith("Rip") Then
            If _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Pause Or _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Resume Then
                'Continue playing current track
                _CDDevice.CurrentTrack = Convert.ToInt32(Me.ListViewRipper.Items.Item(Me.ListViewRipper.SelectedIndices(0)).SubItems(RipperColumn.Track).Text)
                _CDDevice.Play()
            ElseIf _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Play Then
                'Play next track
                _CDDevice.Stop()
                _CDDevice.CurrentTrack = Convert.ToInt32(Me.ListViewRipper.Items.Item(Me.ListViewRipper.SelectedIndices(0)).SubItems(RipperColumn.Track).Text)
                _CDDevice.Play()
            End If
        End If
    End Sub

    Private Sub ContextMenuTracksStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuTracksStop.Click
        'Stop playing CD
        If _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Play Or _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Pause Then
            _CDDevice.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Each row checked here raises ItemChecked, which enables the rip actions in rip mode.
    ''' </summary>
    Private Sub ContextMenuTracksSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuTracksSelectAll.Click
        'Select all items
        Dim item As ListViewItem
        For Each item In ListViewRipper.Items
            item.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' One ListView serves both modes, so the encoder menu's select-all acts on the same rows as
    ''' the track menu's.
    ''' </summary>
    Private Sub ContextMenuEncoderSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuEncoderSelectAll.Click
        'Select all items
        Dim item As ListViewItem
        For Each item In ListViewRipper.Items
            item.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Each uncheck raises ItemChecked with Checked False, which disables the rip and play items.
    ''' </summary>
    Private Sub ContextMenuTracksUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuTracksUnselectAll.Click
        'Unselect all items
        Dim item As ListViewItem
        For Each item In ListViewRipper.Items
            item.Checked = False
        Next
    End Sub

    Private Sub ContextMenuEncoderUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuEncoderUnselectAll.Click
        'Unselect all items
        Dim item As ListViewItem
        For Each item In ListViewRipper.Items
            item.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Runs on every check change. Checking a row enables rip actions only in rip mode, and play
    ''' and stop need exactly one checked row. Unchecking a row disables rip and play without
    ''' looking at how many rows are still checked.
    ''' </summary>
    Private Sub ListViewRipper_ItemChecked(ByVal sender As Object, ByVal e As ItemCheckedEventArgs) Handles ListViewRipper.ItemChecked
        If e.Item.Checked Then
            If Me.ToolStripButtonMode.Text.StartsWith("Rip") Then
                Me.ContextMenuTracksRip.Enabled = True
                Me.ContextMenuTracksRipTo.Enabled = True
                Me.ToolStripButtonRip.Enabled = True
                Me.ToolStripButtonRipTo.Enabled = True
            Else
                Me.ContextMenuTracksRip.Enabled = False
                Me.ContextMenuTracksRipTo.Enabled = False
                Me.ToolStripButtonRip.Enabled = False
                Me.ToolStripButtonRipTo.Enabled = False
            End If

            If Me.ToolStripButtonMode.Text.StartsWith("Rip") Then
                If Me.ListViewRipper.CheckedIndices.Count = 1 Then
                    Me.ContextMenuTracksPlay.Enabled = True
                    Me.ToolStripButtonPlay.Enabled = True
                    Me.ToolStripButtonStop.Enabled = True
                Else
                    Me.ContextMenuTracksPlay.Enabled = False
                    Me.ToolStripButtonPlay.Enabled = False
                    Me.ToolStripButtonStop.Enabled = False
                End If
            Else
                Me.ContextMenuTracksPlay.Enabled = False
                Me.ToolStripButtonPlay.Enabled = False
                Me.ToolStripButtonStop.Enabled = False
            End If
        Else
            Me.ContextMenuTracksRip.Enabled = False
            Me.ContextMenuTracksRipTo.Enabled = False
            Me.ContextMenuTracksPlay.Enabled = False

            Me.ToolStripButtonRip.Enabled = False
            Me.ToolStripButtonRipTo.Enabled = False
            Me.ToolStripButtonPlay.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Selecting a row, as opposed to checking it, also sets play and stop. This handler and
    ''' ItemChecked write the same controls, so the last event to fire decides their state.
    ''' </summary>
    Private Sub ListViewRipper_ItemSelectionChanged(ByVal sender As Object, ByVal e As ListViewItemSelectionChangedEventArgs) Handles ListViewRipper.ItemSelectionChanged
        If e.IsSelected And Me.ToolStripButtonMode.Text.StartsWith("Rip") Then
            Me.ContextMenuTracksPlay.Enabled = True
            Me.ContextMenuTracksStop.Enabled = True
            Me.ToolStripButtonPlay.Enabled = True
            Me.ToolStripButtonStop.Enabled = True
        Else
            Me.ContextMenuTracksPlay.Enabled = False
            Me.ContextMenuTracksStop.Enabled = False
            Me.ToolStripButtonPlay.Enabled = False
            Me.ToolStripButtonStop.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' ReadTrack raises this for progress. BytesRead is widened to Int64 before multiplying,
    ''' because a 700,000,000-byte track times 100 exceeds Int32. For example, 26,460,000 bytes read
    ''' of 52,920,000 gives 50. DoEvents keeps the window responsive, so a close request can set the
    ''' cancel flag during the read.
    ''' </summary>
    Private Sub CdReadProgress(ByVal sender As Object, ByVal ea As Virtual.Ripper.ReadProgressEventArgs)
        ' VB's / operator yields a Double, and CULng rounds it to the nearest whole percent.
        Dim progress As UInt64 = CULng((CType(ea.BytesRead, Int64) * 100) / ea.Bytes2Read)
        ProgressBar1.Value = CInt(progress)
        Application.DoEvents()
        ' OR keeps a cancel that the reader has already set and adds the user's request made in
        ' FormClosing.
        ea.CancelRead = ea.CancelRead Or _CancelRipping
    End Sub

    ''' <summary>
    ''' ReadTrack raises this for each block of data. Each block of ea.DataSize bytes is appended,
    ''' in arrival order, to the wave file of the current rip.
    ''' </summary>
    Private Sub WriteWaveData(ByVal sender As Object, ByVal ea As Virtual.Ripper.DataReadEventArgs)
        ' Write the read data to our wave file
        If Not _Writer Is Nothing Then
            _Writer.Write(ea.Data, 0, CInt(ea.DataSize))
        End If
    End Sub


#Region "EnableControls"

    ''' <summary>
    ''' True selects rip mode and False selects encode mode. Both branches switch the tab, the
    ''' toolbar and the context menus, and rebuild the shared ListView, so rows from one mode never
    ''' stay under the other mode's columns.
    ''' </summary>
    Private Sub EnableControls(ByVal value As Boolean)
        If value Then
            Me.EditMp3Writer1.Enabled = False
            PanelFreeDb.Enabled = True
            TabControlInfo.SelectedTab = TabFreedbInfo
            Me.ToolStripLabelCDDrives.Enabled = True
            ToolStripComboBoxDrive.Enabled = True
            Me.ToolStripButtonIdentifyTracks.Enabled = True
            Me.ToolStripButtonLoadEjectCD.Enabled = True

            ' The checked count is read before the Clear call below.
            If Me.ListViewRipper.CheckedItems.Count > 0 Then
                ToolStripButtonPlay.Enabled = True
                ToolStripButtonStop.Enabled = True
                ToolStripButtonRip.Enabled = True
                ToolStripButtonRipTo.Enabled = True
                ToolStripButtonFreeDBInfo.Enabled = True
            Else
                ToolStripButtonPlay.Enabled = False
                ToolStripButtonStop.Enabled = False
                ToolStripButtonRip.Enabled = False
                ToolStripButtonRipTo.Enabled = False
                ToolStripButtonFreeDBInfo.Enabled = False
            End If

            ToolStripButtonSetup.Enabled = True
            ToolStripButtonEncodeTracks.Enabled = False
            ContextMenuStripTracks.Enabled = True
            ContextMenuStripEncoder.Enabled = False
            ' DoEvents repaints the new toolbar state before the list is cleared and rebuilt.
            Application.DoEvents()
            ' Rows are cleared before the columns are replaced; track rows return only through
            ' IdentifyTracks.
            Me.ListViewRipper.Items.Clear()
            SetListViewTracksColumns()
            ResizeListViewTracksColumns()
            Me.ListViewRipper.ContextMenuStrip = ContextMenuStripTracks
        Else
            Me.EditMp3Writer1.Enabled = True
            PanelFreeDb.Enabled = False
            TabControlInfo.SelectedTab = TabPageEncoder
            Me.ToolStripLabelCDDrives.Enabled = False
            ToolStripComboBoxDrive.Enabled = False
            Me.ToolStripButtonLoadEjectCD.Enabled = False
            Me.ToolStripButtonIdentifyTracks.Enabled = False

            ToolStripButtonPlay.Enabled = False
            ToolStripButtonStop.Enabled = False
            ToolStripButtonRip.Enabled = False
            ToolStripButtonRipTo.Enabled = False
            ToolStripButtonFreeDBInfo.Enabled = False

            ToolStripButtonSetup.Enabled = False
            ToolStripButtonEncodeTracks.Enabled = True
            ContextMenuStripTracks.Enabled = False
            ContextMenuStripEncoder.Enabled = True
            Application.DoEvents()
            ' In encode mode the columns are set first, then rows from the ripped-track folder are
            ' added, and the headers are sized last.
            SetListViewEncoderColumns()
            Me.ListViewRipper.Items.Clear()
            PopulateEncoderListview()
            ResizeListViewEncoderColumns()
            ' Each mode gets its own context menu; the other mode's menu was disabled above.
            Me.ListViewRipper.ContextMenuStrip = ContextMenuStripEncoder
        End If
    End Sub
#End Region

#Region "Encoding"
    ''' <summary>
    ''' Returns True when the wave file was encoded to output, and False after showing a message
    ''' when anything fails. A first pass opens the input only to build a config from its format,
    ''' which rejects files that are not wave data. A second pass encodes with the editor's
    ''' configuration, updating the progress bar and status label after each buffer.
    ''' </summary>
    Private Function EncodeMp3(ByVal input As String, ByVal output As String) As Boolean
        Dim res As Boolean
        Dim resBool As Boolean = False

        Try
            ' This reader is closed straight away; the second WaveStream below reads the file
            ' again from its start.
            Dim wReader As New WaveStream(input)
            Try
                _Config = New Mp3WriterConfig(wReader.Format)
            Finally
                wReader.Close()
            End Try
        Catch
            'In case user changes extension to wav manually on file otherthan wave file.
            MessageBox.Show("Invalid Wave File or Format: " & input, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' This early return happens before the progress bar is shown and before any output
            ' file is created.
            resBool = False
            res = resBool
            Return res
        End Try

        ' Use the formatting from the editmp3writer, so the user can change some formatting
        _Config = CType(EditMp3Writer1.Config, Mp3WriterConfig)

        Try
            ProgressBar1.Value = 0
            ProgressBar1.Visible = True
            Try
                Dim wReader As New WaveStream(input)
                Try
                    ' FileMode.Create truncates an MP3 of the same name. No separate variable
                    ' holds the FileStream, so closing the writer is the only close this method
                    ' issues for it.
                    Dim writer As AudioWriter = New Mp3Writer(New FileStream(output, FileMode.Create), _Config)
                    Try
                        'Declare variables
                        Dim sumBytesOut As Integer
                        ' The buffer is sized to writer.OptimalBufferSize; a VB array bound is the
                        ' last index, hence the minus one.
                        Dim buffer(writer.OptimalBufferSize - 1) As Byte
                        Dim sumBytesIn As Integer = 0
                        sumBytesOut = 0
                        ' The reader's total length is the denominator of the progress percentage.
                        Dim thisWaveLength As Long = wReader.Length
                        Cursor.Current = Cursors.WaitCursor
                        Try
                            'Get Bytes from the readstream
                            sumBytesIn = wReader.Read(buffer, 0, buffer.Length)
                            ' Read returns 0 at the end of the data, which ends the loop. Each
                            ' pass writes exactly the number of bytes just read.
                            While sumBytesIn > 0
                                Application.DoEvents()
                                'Write the Bytes with the specified type
                                writer.Write(buffer, 0, sumBytesIn)
                                sumBytesOut += sumBytesIn

                                ' 100L makes the product a Long, so sumBytesOut × 100 does not
                                ' overflow Int32. For example, 1,000,000 bytes out of 4,000,000
                                ' shows 25.
                                ProgressBar1.Value = CInt((sumBytesOut * 100L) / thisWaveLength)
                                ToolStripStatusLabelStatus.Text = "Encoding wave to MP3: " & String.Format(output & " Progress - {0}%", ProgressBar1.Value)
                                Application.DoEvents()

                                'Get Bytes from the readstream
                                sumBytesIn = wReader.Read(buffer, 0, buffer.Length)
                            End While
                            ToolStripStatusLabelStatus.Text = "Encoding wave to MP3 Done"
                            ProgressBar1.Value = 0
                            ProgressBar1.Visible = False
                        Finally
                            ' The nested Finally blocks close in reverse order of opening, writer
                            ' and then reader, even when encoding throws.
                            Cursor.Current = Cursors.Default
                        End Try
                    Finally
                        writer.Close()
                    End Try
                Finally
                    wReader.Close()
                End Try
            Finally
                ' This Finally runs before the outer Catch, so after an exception the Catch below
                ' replaces this True with False.
                resBool = True
            End Try
        Catch ex As Exception
            MessageBox.Show("An error has ocurred. The system returned the following information:" & vbNewLine & ex.Message, _
                            Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
            resBool = False
        End Try

        Return resBool
    End Function

#End Region

#Region "Private Functions/Subs"

#Region "Freedb Related Code"
    ''' <summary>
    ''' Selects the named tab, which brings it into view, and clears the TextBoxes placed directly
    ''' on it. Controls lists only direct children, so text boxes inside nested containers keep
    ''' their text.
    ''' </summary>
    Private Sub ClearTab(ByVal tabName As String)
        Me.TabControlInfo.SelectTab(tabName)
        Dim ctor As Control
        For Each ctor In Me.TabControlInfo.SelectedTab.Controls
            If TypeOf ctor Is TextBox Then
                ctor.Text = ""
            End If
        Next
    End Sub

    ''' <summary>
    ''' Copies the disc-level fields of a FreeDB entry into the info tab's text boxes, turning the
    ''' track count into text. It first deletes AlbumArt.jpg from the temp folder, so no earlier
    ''' disc's image is left there.
    ''' </summary>
    Private Sub FillFreedbTab(ByVal discEntry As CDEntry)
        'Delete album art if it exists
        If File.Exists(_Temp & "\AlbumArt.jpg") Then File.Delete(_Temp & "\AlbumArt.jpg")

        'Display results
        TextBoxAlbumArtist.Text = discEntry.Artist
        TextBoxAlbumGenre.Text = discEntry.Genre
        TextBoxAlbumTitle.Text = discEntry.Title
        TextBoxAlbumYear.Text = discEntry.Year
        TextBoxDiskID.Text = discEntry.Discid
        TextBoxNumberOfTracks.Text = discEntry.NumberOfTracks.ToString
        TextBoxExtendedData.Text = discEntry.ExtendedData
    End Sub
#End Region

    ''' <summary>
    ''' Removes the characters Path reports as invalid, turns slashes into hyphens and drops ? and
    ''' *. For example, "AC/DC - What?.wav" becomes "AC-DC - What.wav". It is Shared and applied to
    ''' the whole name, extension included.
    ''' </summary>
    Private Shared Function FixFileName(ByVal fileName As String) As String
        Dim invalidChar As Char
        For Each invalidChar In System.IO.Path.GetInvalidPathChars()
            fileName = fileName.Replace(invalidChar, "")
        Next
        fileName = fileName.Replace("\", "-")
        fileName = fileName.Replace("/", "-")
        fileName = fileName.Replace("?", "")
        fileName = fileName.Replace("*", "")
        Return fileName
    End Function

    ''' <summary>
    ''' Rips each checked row, in list order, into the ripped-track folder, naming files by the
    ''' template. The Try surrounds the whole loop, so an exception escaping RipTrack skips all
    ''' later tracks.
    ''' </summary>
    Private Sub Rip()

        Dim trackNumber As Integer = 0
        Dim ripFilePath As String = ""
        Dim ripFileName As String = ""
        Try
            If Me.ListViewRipper.CheckedItems.Count > 0 Then
                Dim item As ListViewItem
                For Each item In Me.ListViewRipper.CheckedItems
                    ' The row text is the one-based track number set by CreateRipperListViewItem.
                    trackNumber = Convert.ToInt32(item.Text)
                    'Saving tracks as wave files. Best to accept the issue that Audio CD tracks over 650MB cannot be written into wave files.
                    'One can rip the track and then encode it into a Windows Media or MP3 audio file later.
                    ' Determine File Name
                    Select Case _FileNameTemplate
                        Case "Artist - SongTitle"
                            ripFileName = FixFileName(item.SubItems(RipperColumn.Artist).Text & _Separator & item.SubItems(RipperColumn.SongTitle).Text & _RipExtension)
                        Case Else
                            ' Any other template gives zero-padded numbers, so track 7 becomes
                            ' "track07.wav".
                            ripFileName = String.Format("track{0:00}.wav", trackNumber)
                    End Select
                    ' A file of the same name is replaced, since RipTrack opens it with
                    ' FileMode.Create.
                    ripFilePath = _RippedTrackFolder & "\" & ripFileName
                    RipTrack(trackNumber, ripFilePath, ToolStripStatusLabelStatus)
                Next
            End If
        Catch ex As Exception
            MessageBox.Show("Unable to rip track. Additional Information:" & Microsoft.VisualBasic.vbCrLf & ex.Message, _
                        My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try

    End Sub

    ''' <summary>
    ''' Rips the single selected row, not the checked rows, to a path the user picks; Cancel does
    ''' nothing. The suggested name follows the same template rules as Rip.
    ''' </summary>
    Private Sub RipTo()
        'Rips track to location selected
        Dim ripFileName As String
        Dim item As ListViewItem

        Try
            Dim trackNumber As Integer
            If Me.ListViewRipper.SelectedItems.Count = 1 Then
                item = Me.ListViewRipper.SelectedItems(0)
                trackNumber = Convert.ToInt32(item.Text)
                'Saving tracks as wave files. Best to accept the issue that Audio CD tracks over 650MB cannot be written into wave files.
                'One can rip the track and then encode it into a Windows Media or MP3 audio file later.
                Select Case _FileNameTemplate
                    Case "Artist - SongTitle"
                        ripFileName = FixFileName(item.SubItems(RipperColumn.Artist).Text & _Separator & item.SubItems(RipperColumn.SongTitle).Text & _RipExtension)
                    Case Else
                        ripFileName = String.Format("track{0:00}.wav", trackNumber)
                End Select

                'Determine the location to save the wave file
                SaveFileDialog.Filter = "Audio PCM Files (*.wav)|*.wav"
                ' The dialog starts in the ripped folder with the suggested name. A file saved
                ' elsewhere will not appear in encode mode, which lists only the ripped folder.
                SaveFileDialog.InitialDirectory = _RippedTrackFolder
                SaveFileDialog.FileName = ripFileName
                If SaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim ripFileSavePath As String = SaveFileDialog.FileName
                    RipTrack(trackNumber, ripFileSavePath, ToolStripStatusLabelStatus)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Unable to rip track. Additional Information:" & Microsoft.VisualBasic.vbCrLf & ex.Message, _
                            My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    ''' <summary>
    ''' Rips one track to filePath as a wave file. It sets _Ripping, locks the drive and disables
    ''' the toolbar and list so no second rip can start. ReadTrack then delivers data through
    ''' WriteWaveData and progress through CdReadProgress. The inner Finally unlocks the drive, and
    ''' the outer Finally restores the flag, cursor and controls, even after an error.
    ''' </summary>
    Private Sub RipTrack(ByVal track As Integer, ByVal filePath As String, ByVal statusLabel As ToolStripStatusLabel)
        ' Rip this track from the chosen driver to disk into a wave file
        _Ripping = True
        Try
            'Lock drive so CD cannot be ejected during ripping
            _Drive.LockCD()
            'Display Progress Bar
            ProgressBar1.Visible = True
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            Me.ToolStripRipper.Enabled = False
            Me.ListViewRipper.Enabled = False
            Try
                ' Create waveformat for a CD data file
                Dim format As New WaveFormat(44100, 16, 2)
                ' Create as a file stream
                Dim outStream As Stream = New FileStream(filePath, FileMode.Create, FileAccess.Write)
                ' The wave header declares CD audio: 44,100 samples per second, 16 bits, two
                ' channels.
                Try
                    ' Use this stream as the source for a wave file
                    _Writer = New WaveWriter(outStream, format)
                    Try
                        'Display status
                        statusLabel.Text = String.Format("Ripping track {0} to {1}", track, filePath)
                        Application.DoEvents()
                        'Rip the track
                        Dim start As DateTime = DateTime.Now
                        ' A ReadTrack result above zero counts as success; zero or less takes the
                        ' error branch.
                        If _Drive.ReadTrack(track, New CDDataReadEventHandler(AddressOf WriteWaveData), New CDReadProgressEventHandler(AddressOf CdReadProgress)) > 0 Then
                            Dim dur As TimeSpan = DateTime.Now - start
                            ' Speed relative to 1x is bytes per second divided by nAvgBytesPerSec.
                            ' For this format that is 44,100 × 2 bytes × 2 channels = 176,400. For
                            ' example, 52,920,000 bytes in 30 s is 1,764,000 B/s, shown as 10.00
                            ' X.
                            Dim ripSpeed As Double = (_Drive.TrackSize(track) / dur.TotalSeconds) / format.nAvgBytesPerSec
                            statusLabel.Text = String.Format("Track {0} ripped at {1:0.00} X to {2}", track, ripSpeed, filePath)
                        Else
                            ' On failure the writer and stream are closed first, so the partial
                            ' file is free to be deleted.
                            statusLabel.Text = String.Format("There was an error ripping track {0}", track)
                            _Writer.Close()
                            outStream.Close()
                            If File.Exists(filePath) Then File.Delete(filePath)
                            ProgressBar1.Value = 0
                            ProgressBar1.Visible = False
                        End If
                        ' _Ripping is cleared before Close so that FormClosing no longer vetoes
                        ' the close requested during the rip.
                        If _CancelRipping Then
                            _Ripping = False
                            Me.Close()
                        End If
                    Finally
                        _Writer.Close()
                        _Writer = Nothing
                    End Try
                Finally
                    outStream.Close()
                End Try
            Catch ex As Exception
                MessageBox.Show("Unable to rip track. Additional Information:" & Microsoft.VisualBasic.vbCrLf & ex.Message, _
                                My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Finally
                ' Unlocking sits in a Finally, so the disc can be ejected after both success and
                ' failure.
                _Drive.UnlockCD()
            End Try

        Finally
            _Ripping = False
            ProgressBar1.Visible = False
            Cursor.Current = Cursors.Default
            Me.ToolStripRipper.Enabled = True
            Me.ListViewRipper.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Full identification sequence: clear the tab and list, stop playback, load the disc, and
    ''' check for audio tracks. It then aligns the playback drive, builds the disc ID, runs the
    ''' FreeDB query and read, and fills the tab and track rows. Most failures show a message, reset
    ''' the cursor and exit. At this level only NullReferenceException is caught.
    ''' </summary>
    Private Sub IdentifyTracks()
        '(Activates during Identify Tracks button on ToolStripButtonIdentifyTracks)

        Dim _freedbData As New CDEntry 'Data structure to carry detailed disk information
        Dim result As String

        Try
            'Clear tab
            ClearTab(TabFreedbInfo.Name)
            ' Old rows are removed before the query, so a failed identification leaves an empty
            ' list.
            ListViewRipper.Items.Clear()

            'Stop playing cd
            If Not _CDDevice Is Nothing AndAlso _CDDevice.Status = Virtual.CDDrive.CDDevice.PlayStatus.Play Then
                _CDDevice.Stop()
            End If

            'Reset cursor
            Cursor.Current = Cursors.WaitCursor

            'Load Drive
            If Not LoadCD() Then
                MessageBox.Show("Unable to load CD.", _
                            My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Cursor.Current = Cursors.Default
                Exit Sub
            End If

            'Check if audio CD : If No Audio tracks found, then exit function
            Dim numAudioTracks As Integer = _Drive.GetNumAudioTracks()
            ' Discs with no audio tracks stop here.
            If numAudioTracks < 1 Then
                MessageBox.Show("The CD contains no audio tracks.", _
                My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Cursor.Current = Cursors.Default
                Exit Sub
            End If

            'Set correct drive letter
            If _CDDevice.CurrentDrive <> Me.ToolStripComboBoxDrive.SelectedIndex Then
                ' Keeps the playback device on the same drive as the reader, so durations fetched
                ' in CreateRipperListViewItem come from this disc.
                _CDDevice.ChangeDrive(Me.ToolStripComboBoxDrive.SelectedIndex)
            End If

            'Get CDDDB Query
            Dim DiscID As String
            Try
                ' The disc ID string passed to the FreeDB query; an exception here means the drive
                ' cannot be read.
                DiscID = _Drive.GetCDDBQuery()
            Catch ex As Exception
                MessageBox.Show("CD Drive is not ready or cannot be read. System Error Information:" & Microsoft.VisualBasic.vbCrLf & ex.Message, _
                      My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Cursor.Current = Cursors.Default
                Exit Sub
            End Try

            'Run Freedb Query
            Dim exactMatch As QueryResult = Nothing
            Dim matches As QueryResultCollection = Nothing
            result = String.Empty
            Try
                ' Query returns a response code as text and fills exactMatch or matches through
                ' its ByRef arguments. If it throws, result is still empty, so the message shows
                ' an empty code.
                result = _FreeDB.Query(DiscID, exactMatch, matches)
            Catch ex As Exception
                MessageBox.Show("Unable to retrieve CD Information." & Microsoft.VisualBasic.vbCrLf & _
                                "Code: " & result & " (" & _FreeDB.ReturnResponseCodeDescription(result) & _
                                "). System Error Information:" & Microsoft.VisualBasic.vbCrLf & ex.Message, _
                                My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Cursor.Current = Cursors.Default
                Exit Sub
            End Try

            ' Codes 210 and 211 open a dialog to pick one of the matches; 200 continues with
            ' exactMatch; any other code ends the method here.
            If result = "210" Or result = "211" Then
                'Multiple entries found
                Dim matchesDialog As New QueryResultDialog(matches)
                Dim diagRes As DialogResult = matchesDialog.ShowDialog()
                If diagRes = Windows.Forms.DialogResult.Cancel Then
                    MessageBox.Show("Please select one of the entries. Press the Load button to try again.", _
                                    My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Cursor.Current = Cursors.Default
                    Exit Sub
                Else
                    ' The picked entry replaces exactMatch for the Read call below.
                    exactMatch = matchesDialog.SelectedQueryResult
                End If
            ElseIf result <> "200" Then
                'Show error message
                MessageBox.Show("Unable to retrieve CD Information." & Microsoft.VisualBasic.vbCrLf & _
                                "Code: " & result & " (" & _FreeDB.ReturnResponseCodeDescription(result) & ")", _
                                My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Cursor.Current = Cursors.Default
                Exit Sub
            End If

            'Run FreeDB Read
            _freedbData = Nothing
            ' Read fills _freedbData through its ByRef argument for the chosen match, and this
            ' code checks for "210" as its success result.
            result = _FreeDB.Read(exactMatch, _freedbData)
            If result <> "210" Then
                'Show error message
                MessageBox.Show("Unable to retrieve CD Information." & Microsoft.VisualBasic.vbCrLf & _
                                "Code: " & result & " (" & _FreeDB.ReturnResponseCodeDescription(result) & ")", _
                                My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Cursor.Current = Cursors.Default
            End If

            'Fill Freedb tab
            FillFreedbTab(_freedbData)

            'Create rip list
            GetCDTracks(_CDDriveLetters(ToolStripComboBoxDrive.SelectedIndex) & ":\", _freedbData)

            ' The cursor is reset only on this path; on a NullReferenceException the Catch below
            ' shows the message without resetting it.
            Cursor.Current = Cursors.Default
        Catch NullEx As System.NullReferenceException
            MessageBox.Show("Error: " & NullEx.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the reader, fetches drive letters on the first call only, and fills the combo box.
    ''' Selecting entry 0 raises SelectedIndexChanged, which opens that drive. With no drives found,
    ''' load and identify are disabled and the load button shows the no-CD image.
    ''' </summary>
    Private Sub InitializeCDDrive()
        _Drive = New CDDrive()

        If _CDDriveLetters Is Nothing Then
            _CDDriveLetters = CDDrive.GetCDDriveLetters()
        End If

        If _CDDriveLetters.Length > 0 Then
            Dim i As Integer = 0
            Dim driveLetter As Char
            For Each driveLetter In _CDDriveLetters
                ' The letter at index i is added, which equals driveLetter, so combo entry i
                ' matches array element i.
                ToolStripComboBoxDrive.Items.Add(_CDDriveLetters(i))
                i += 1
            Next

            'Open the first drive.
            Me.ToolStripComboBoxDrive.SelectedIndex = 0
        Else
            ToolStripButtonLoadEjectCD.Enabled = False
            ToolStripButtonIdentifyTracks.Enabled = False
            ToolStripButtonLoadEjectCD.Image = My.Resources.NoCD
            MessageBox.Show("All features are disabled since no CD drives have been detected.", _
                        My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Opens the drive of the selected combo entry. It returns True whenever Open succeeds, even
    ''' with no disc or an unreadable disc, so callers check IsCDReady themselves. It returns False
    ''' only when Open fails, after disabling load and identify. A selected entry is required, since
    ''' index -1 is outside the array.
    ''' </summary>
    Private Function OpenCDDrive() As Boolean
        Dim driveIndex As Integer = Me.ToolStripComboBoxDrive.SelectedIndex

        If _Drive.Open(_CDDriveLetters(driveIndex)) Then
            If _Drive.IsCDReady() Then
                'Refresh track information
                _Drive.LockCD()
                ' Track information is refreshed between LockCD and UnlockCD.
                _Drive.Refresh()
                _Drive.UnlockCD()

                'Check if CD can be read
                Try
                    ' The query string is discarded; the call only tests whether the disc can be
                    ' read. A failure shows a message, and the method still returns True.
                    _Drive.GetCDDBQuery()
                Catch ex As Exception
                    MessageBox.Show("CD Drive cannot be read. System Error Information:" & Microsoft.VisualBasic.vbCrLf & ex.Message, _
                          My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Cursor.Current = Cursors.Default
                End Try

            End If
        Else
            ToolStripButtonLoadEjectCD.Enabled = False
            ToolStripButtonIdentifyTracks.Enabled = False
            MessageBox.Show("All features are disabled because CD drive cannot be accessed.", _
                            My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        Return True
    End Function

    Private Function LoadCD() As Boolean
        ' Builds on OpenCDDrive and adds a readiness check. It returns True only when the drive
        ' opened and a disc is ready, after refreshing track information once more.
        If Not OpenCDDrive() Then Return False

        'Check to see if CD is available in drive
        If Not _Drive.IsCDReady() Then
            MessageBox.Show("CD Drive is not ready. Please insert a CD into drive: " & _CDDriveLetters(0), _
                            My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If

        'Lock the CD in the drive while playing so it is not ejected while playing
        _Drive.LockCD()
        'Refresh track information
        _Drive.Refresh()
        'Unlock the CD so user can eject.
        _Drive.UnlockCD()

        'CD is loaded
        Return True

    End Function

    ''' <summary>
    ''' Builds one row per .cda file at the drive root, read through the file system. The order
    ''' returned by GetFiles sets the numbering: the i-th file becomes track i + 1. A missing root
    ''' path or a root with no .cda files leaves the list empty without a message.
    ''' </summary>
    Private Sub GetCDTracks(ByVal drivePath As String, ByVal discEntry As CDEntry)
        'Get audio tracks. Mixed mode CDs are allowed
        Dim numAudioTracks As Integer = _Drive.GetNumAudioTracks()

        If numAudioTracks > 0 Then
            If Directory.Exists(drivePath) Then
                Dim info As New DirectoryInfo(drivePath)
                Dim fileInfos() As FileInfo
                ' Only top-level .cda entries are listed.
                fileInfos = info.GetFiles("*.cda", SearchOption.TopDirectoryOnly)
                If fileInfos.Length > 0 Then
                    'Add tracks
                    Dim i As Integer = 0
                    Dim cdaFile As FileInfo
                    Dim trackItem As ListViewItem
                    For Each cdaFile In fileInfos
                        trackItem = CreateRipperListViewItem(cdaFile.Name, i, discEntry)
                        ListViewRipper.Items.Add(trackItem)
                        i += 1
                    Next
                    ' Headers are resized once, after all rows are added.
                    ResizeListViewTracksColumns()
                End If
            End If
        Else
            MessageBox.Show("CD does not contain any audio tracks.", _
                            My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Builds one rip-mode row. The number comes from the row's position, the album fields from
    ''' discEntry, and the title and extended data from the matching track entry. The duration comes
    ''' from the playback device, and the size and type from the reader. Sub-items are added in
    ''' RipperColumn order.
    ''' </summary>
    Private Function CreateRipperListViewItem(ByVal songPath As String, ByVal trackNumber As Integer, ByVal discEntry As CDEntry) As ListViewItem
        ' Calulate the track number
        Dim trackItem As ListViewItem
        ' trackNumber is the zero-based position in the .cda listing and indexes discEntry.Tracks;
        ' the drive and player use the one-based trackNo. Example: index 0 reads Tracks(0) and
        ' drive track 1.
        Dim trackNo As Integer = trackNumber + 1
        ' discEntry.Tracks must hold at least trackNumber + 1 entries for this lookup to succeed.
        Dim trackdat As Track = discEntry.Tracks(trackNumber)

        trackItem = New ListViewItem(trackNo.ToString())

        ' Add the Artist from the album
        trackItem.SubItems.Add(discEntry.Artist)

        ' Add the song title
        trackItem.SubItems.Add(trackdat.Title)

        ' Add the CD Title
        trackItem.SubItems.Add(discEntry.Title)

        'Add Album Year
        trackItem.SubItems.Add(discEntry.Year)

        'Adds Album Genre
        trackItem.SubItems.Add(discEntry.Genre)

        'Adds Extended Data
        trackItem.SubItems.Add(trackdat.ExtendedData)

        ' Get the duration
        _CDDevice.CurrentTrack = trackNo
        ' The duration read next belongs to the device's current track, so CurrentTrack is set
        ' first. DoEvents lets the device update before TrackDuration is read.
        Application.DoEvents()
        trackItem.SubItems.Add(_CDDevice.TrackDuration)

        'Add DiskID
        trackItem.SubItems.Add(discEntry.Discid)

        ' The Song Location should always be displayed last since this data is hidden
        trackItem.SubItems.Add(songPath)
        ' Add the track size in bytes
        trackItem.SubItems.Add(_Drive.TrackSize(trackNo).ToString("###,###"))
        ' The size sub-item above uses group separators, so 52920000 shows as "52,920,000" and
        ' zero shows as an empty string. Mixed-mode discs can hold data tracks, and those rows
        ' read "Other".
        If _Drive.IsAudioTrack(trackNo) Then
            ' Add whether its audio or non-audio track (if it were mixed-mode)
            trackItem.SubItems.Add("Audio")
        Else
            ' Add whether its audio or non-audio track (if it were mixed-mode)
            trackItem.SubItems.Add("Other")
        End If

        Return trackItem
    End Function

    ''' <summary>
    ''' Width -2 sizes each column to its header text. The order of the Add calls must match
    ''' RipperColumn, which other code uses to index sub-items.
    ''' </summary>
    Private Sub SetListViewTracksColumns()
        Me.ListViewRipper.Columns.Clear()

        Me.ListViewRipper.Columns.Add("Track", -2, HorizontalAlignment.Right)
        Me.ListViewRipper.Columns.Add("Artist", -2, HorizontalAlignment.Left)
        Me.ListViewRipper.Columns.Add("Song Title", -2, HorizontalAlignment.Left)
        Me.ListViewRipper.Columns.Add("Album", -2, HorizontalAlignment.Left)
        Me.ListViewRipper.Columns.Add("Year", -2, HorizontalAlignment.Right)
        Me.ListViewRipper.Columns.Add("Genre", -2, HorizontalAlignment.Left)
        Me.ListViewRipper.Columns.Add("Extended Data", -2, HorizontalAlignment.Left)
        Me.ListViewRipper.Columns.Add("Duration", -2, HorizontalAlignment.Right)
        Me.ListViewRipper.Columns.Add("Disk ID", -2, HorizontalAlignment.Left)
        Me.ListViewRipper.Columns.Add("Full Path", -2, HorizontalAlignment.Left)
        Me.ListViewRipper.Columns.Add("Track Size", -2, HorizontalAlignment.Right)
        Me.ListViewRipper.Columns.Add("Track Type", -2, HorizontalAlignment.Left)

        ResizeListViewTracksColumns()
    End Sub

    ''' <summary>
    ''' Sizes each of the twelve RipperColumn columns to its header, not its contents, so long
    ''' titles may be cut off until the user widens the column.
    ''' </summary>
    Private Sub ResizeListViewTracksColumns()

        'Resize Columns Heading
        Me.ListViewRipper.Columns.Item(RipperColumn.Track).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(RipperColumn.Artist).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(RipperColumn.SongTitle).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(RipperColumn.Album).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(RipperColumn.Year).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(RipperColumn.Genre).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(RipperColumn.ExtendedData).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(RipperColumn.Duration).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(RipperColumn.DiskID).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(RipperColumn.FullPath).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(RipperColumn.TrackSize).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(RipperColumn.TrackType).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

    ''' <summary>
    ''' Encode mode's four columns: file name, size, date and time. PopulateEncoderListview adds
    ''' sub-items in the same order, and the row text is the wave file name that the encode handler
    ''' joins with the ripped folder.
    ''' </summary>
    Private Sub SetListViewEncoderColumns()
        Me.ListViewRipper.Columns.Clear()
        Me.ListViewRipper.Columns.Add("Wave File Name", -2, HorizontalAlignment.Right)
        Me.ListViewRipper.Columns.Add("File Size", -2, HorizontalAlignment.Left)
        Me.ListViewRipper.Columns.Add("Date Modified", -2, HorizontalAlignment.Left)
        Me.ListViewRipper.Columns.Add("Time Modified", -2, HorizontalAlignment.Left)
        ResizeListViewEncoderColumns()
    End Sub

    ''' <summary>
    ''' Indices 0 to 3 assume the encoder columns are in place; with fewer than four columns,
    ''' Item(3) would be out of range.
    ''' </summary>
    Private Sub ResizeListViewEncoderColumns()
        'Resize Columns Heading
        Me.ListViewRipper.Columns.Item(0).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(1).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(2).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Me.ListViewRipper.Columns.Item(3).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
    End Sub

    ''' <summary>
    ''' Lists the top-level .wav files in the ripped folder, with size from FormatBytes and the date
    ''' and time of last write. A missing folder shows a message; an existing but empty folder
    ''' leaves the list empty without a message.
    ''' </summary>
    Private Sub PopulateEncoderListview()
        If Directory.Exists(_RippedTrackFolder) Then
            Dim info As New DirectoryInfo(_RippedTrackFolder)
            Dim wavFile As FileInfo
            Dim listViewItemMyComputer As ListViewItem
            For Each wavFile In info.GetFiles("*.wav")
                listViewItemMyComputer = ListViewRipper.Items.Add(wavFile.Name)
                listViewItemMyComputer.SubItems.Add(FormatBytes(wavFile.Length))
                listViewItemMyComputer.SubItems.Add(wavFile.LastWriteTime.ToShortDateString)
                listViewItemMyComputer.SubItems.Add(wavFile.LastWriteTime.ToShortTimeString)
            Next
        Else
            MessageBox.Show("There are no wave files to be encoded in the Ripped Tracks Folder.", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region

#Region "Common Functions"
    ''' <summary>
    ''' Uses binary units with thresholds of 1,024, 1,048,576 and 1,073,741,824. For example, 500
    ''' gives "500 bytes", 1536 gives "1.50 KB", 5,242,880 gives "5.00 MB" and 2,147,483,648 gives
    ''' "2.00 GB". A negative value matches no branch and returns an empty string. N2 formats with
    ''' the current culture's separators.
    ''' </summary>
    Private Shared Function FormatBytes(ByVal bytes As Long) As String
        'Formats bytes into MB, KB, GB as well
        Dim num As Double

        If bytes >= 1073741824L Then
            num = bytes / 1073741824.0R
            Return String.Format("{0:N2}", num) & " GB"
        ElseIf bytes >= 1048576 And bytes <= 1073741823 Then
            num = bytes / 1048576.0R
            Return String.Format("{0:N2}", num) & " MB"
        ElseIf bytes >= 1024 And bytes <= 1048575 Then
            num = bytes / 1024.0R
            Return String.Format("{0:N2}", num) & " KB"
        ElseIf bytes >= 0 And bytes <= 1023 Then
            Return String.Format("{0:N0}", bytes) & " bytes"
        Else
            Return ""
        End If

    End Function

#End Region


End Class
