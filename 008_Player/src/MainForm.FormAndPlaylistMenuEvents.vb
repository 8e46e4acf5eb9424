Imports Player.PlayerSettings
Imports WMPLib
Imports KA
Imports CoreAudioApi
Imports System.IO
Imports System.Runtime.InteropServices

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

    Private WithEvents LabelRightPeak As System.Windows.Forms.Label
    Private WithEvents LabelLeftPeak As System.Windows.Forms.Label
    Private WithEvents TimerUpdate As System.Windows.Forms.Timer

    ''' <summary>
    ''' Each array has upper bound 1, so two slots, one per player; any index into these must be 0
    ''' or 1.
    ''' </summary>
    Private _CurrentPosition(1) As Double
    Private _Duration(1) As Double
    Private _TimeRemaining(1) As Double
    Private _AlbumArt(1) As System.Drawing.Image
    Private _Overlap(1) As Double

    Public Sub New()

        InitializeComponent()

        ' Enable the peak meters on Vista and later.
        If Environment.OSVersion.Version.Major >= 6 Then
            ' The meters read from the default playback endpoint for the multimedia role, found
            ' once here; if the user switches output device later, this device is not looked up
            ' again.
            Dim _DeviceEnumerator As New MMDeviceEnumerator()
            _Device = _DeviceEnumerator.GetDefaultAudioEndpoint(EDataFlow.eRender, ERole.eMultimedia)
            ' In the code shown, the update timer, both meters, their labels and the silence
            ' detector label are only turned on when the major version is 6 or later. On older
            ' systems they stay as the designer left them.
            TimerUpdate.Enabled = True
            VuMeterPeakLeft.Visible = True
            VuMeterPeakRight.Visible = True
            LabelLeftPeak.Visible = True
            LabelRightPeak.Visible = True
            ToolStripLabelSilenceDetector.Visible = True
        End If

    End Sub

#Region " Player Events "

    Private Sub MainForm_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' Mono runs Load again when the hidden form is shown again; the players made below mark
        ' that this one-time work has run.
        If _MediaPlayer1 IsNot Nothing Then Exit Sub

        Try

            ' Set the Program Priority
            PublicMethods.SetPriority(g_SoundPlayer.Priority)

            ' Set the Title Bar Text
            Me.Text = CompanyInfo.g_DisplayProductTitle & " Version " & g_Version & "  Player"

            ' When unregistered, the trial day count is appended to the title built just above, so
            ' the base title must be set first.
            If g_Registered = False Then
                Me.Text = Me.Text & " (" & g_TrialDaysRemaining.ToString & " Trial Days Remaining)"
            End If

            ' Set the status label image
            Me.StatusLabelFileName.Image = My.Resources.DJPro

            ' Set the group box headers
            Me.LabelPlayer1Header.Text = "       Player 1"
            Me.LabelPlayer1Header.ForeColor = Color.White
            Me.LabelPlayer2Header.Text = "       Player 2"
            Me.LabelPlayer2Header.ForeColor = Color.White
            Me.LabelPlaylistHeader.Text = "       Current Playlist"
            Me.LabelTimePanelHeader.Text = "       Current Time"

            ' Disable the AudioGenie popup
            Try
                ' A COMException is reported as the component not being registered. Any other
                ' exception is reported as the license not being accepted. Either way, loading
                ' continues.
                g_Genie.DisablePopupKey("YOUR_AUDIOGENIE_KEY")
            Catch com As COMException
                MessageBox.Show("AudioGenie2 is not registered.", CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As Exception
                MessageBox.Show("Audio Genie license not accepted.", CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            SetOptions()

            ' A temperature row of the first playlist needs the temperature before the main loop
            ' reads it.
            ReadWeather.ReadTWCWeather()

            ' Set the default display length
            g_DisplayLength = 120

            ' Set up the listview
            With Me.ListViewPlaylist
                .Visible = True
                .AutoArrange = False
                .BackColor = Color.FromKnownColor(Drawing.KnownColor.Window)
                .BorderStyle = BorderStyle.Fixed3D
                .CheckBoxes = False
                .Enabled = True
                .ForeColor = Color.Black
                .FullRowSelect = True
                ' Version 5.1 gets no grid lines. Both parts of the test are always evaluated
                ' because this uses And, not AndAlso.
                If Environment.OSVersion.Version.Major = 5 And Environment.OSVersion.Version.Minor = 1 Then
                    ' XP - Do Not Supports Flat Style
                    .GridLines = False
                Else
                    .GridLines = True
                End If
                .HideSelection = False
                .LabelEdit = False
                .MultiSelect = False
                .View = View.Details
                .LargeImageList = ImageListCategoryLargeIcons
                .SmallImageList = ImageListCategorySmallIcons
                ' Column order is a contract. The code reads SubItems by position, with 5 as the
                ' path and 8 as the total seconds, so inserting or reordering columns breaks those
                ' reads. Artist, Title and Category take 21%, 26% and 21% of the list width. For a
                ' width of 800 that is 168, 208 and 168 pixels.
                .Columns.Add("Start Time (est)", 100, HorizontalAlignment.Right)
                .Columns.Add("Time", 55, HorizontalAlignment.Right)
                .Columns.Add("Artist", CInt(0.21 * ListViewPlaylist.Width), HorizontalAlignment.Left)
                .Columns.Add("Title", CInt(0.26 * ListViewPlaylist.Width), HorizontalAlignment.Left)
                .Columns.Add("Category", CInt(0.21 * ListViewPlaylist.Width), HorizontalAlignment.Left)
                ' The zero-width columns from Path onward are hidden data fields, not display
                ' columns.
                .Columns.Add("Path", 0, HorizontalAlignment.Left)
                .Columns.Add("Number", 0, HorizontalAlignment.Left)
                .Columns.Add("Seconds", 0, HorizontalAlignment.Left)
                .Columns.Add("Total Seconds", 0, HorizontalAlignment.Left)
                .Columns.Add("Special", 0, HorizontalAlignment.Left)
                .Columns.Add("Icon Index", 0, HorizontalAlignment.Left)
                .Columns.Add("Ends Cold", 0, HorizontalAlignment.Left)
            End With

            ' The tag reader is created before Initialize and the playlist load, which may depend
            ' on it.
            g_SoundTag = New AudioGenie

            My.Settings.Reload()

            _MediaPlayer1 = New WindowsMediaPlayer
            _MediaPlayer2 = New WindowsMediaPlayer
            ' With autoStart off, assigning a URL to either player does not begin playback, so
            ' only explicit play calls start audio.
            _MediaPlayer1.settings.autoStart = False
            _MediaPlayer2.settings.autoStart = False

            ' Initialize Program Parameters
            Initialize()

            ' The tray choice is made before the playlist loads, so a tray start can still begin
            ' playing without a visible form.
            If g_SoundPlayer.StartInTray Then
                ' Unload the Player Form
                HidePlayerForm()
                NoTimedImages()
            Else
                ' Show the Player Form
                ShowPlayerForm()
            End If

            ' Disable the Player Controls
            SetPlayListNotLoaded()
            ' Both player displays start disabled, and nothing is re-enabled here unless the
            ' playlist loads.
            DisablePlayerDisplay(PlayerNo.One)
            DisablePlayerDisplay(PlayerNo.Two)
        Catch ex As Exception
            ' Startup errors are only logged. The form still appears, possibly part-initialised.
            ErrorLog.LogError(CompanyInfo.g_ProgramName, "Form_Load", ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Playback starts once the window is shown: MainLoop keeps running here, pumping messages, so
    ''' the window is visible and responsive while it plays (Load runs before the window is mapped).
    ''' </summary>
    Private Sub MainForm_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        Try
            ' Load the current Start playlist.
            If g_SoundPlayer.LoadNoStart = False Then
                ' MainLoop only runs when LoadNoStart is off and the load reports success.
                ' Otherwise the form stays idle with players disabled.
                If LoadCurrentPlaylist() = True Then
                    ' Set the playlist text.
                    Me.LabelPlaylistHeader.Text = "       Current Playlist: " & FormatPlayListName(_PlayerPlaylist, True)

                    ' Start the player.
                    MainLoop()
                End If
            End If
        Catch ex As Exception
            ErrorLog.LogError(CompanyInfo.g_ProgramName, "Form_Shown", ex.Message)
        End Try

    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If e.CloseReason = CloseReason.UserClosing Then
            ' Closing to the tray only happens from a Normal window. Closing while maximized or
            ' minimized goes to the exit prompt instead.
            If g_SoundPlayer.CloseToNotifyArea = True And Me.WindowState = FormWindowState.Normal Then
                e.Cancel = True
                HidePlayerForm()
                NoTimedImages()
            Else
                ' Only Yes lets the form close. No and Cancel both keep it open.
                Select Case QueryExitApplication()
                    Case DialogResult.Cancel
                        e.Cancel = True
                    Case DialogResult.Yes
                        e.Cancel = False
                    Case DialogResult.No
                        e.Cancel = True
                End Select
            End If
        ElseIf e.CloseReason = CloseReason.TaskManagerClosing Or e.CloseReason = CloseReason.WindowsShutDown Then
            ' Check if the task manager is closing - if so, it will try to shutdown the program.
            e.Cancel = False
            ' Task Manager and shutdown closes are never cancelled, and the quick-exit flag is set
            ' for them.
            _QuickExit = True
        Else
            ' Every other close reason, such as an owner or application exit, closes without
            ' asking.
            e.Cancel = False
        End If

    End Sub

    Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Set the minimize to notify area options.
        If Me.WindowState = FormWindowState.Minimized Then
            ' Minimizing goes to the tray only when MinToNotifyArea is set. Otherwise the window
            ' stays on the taskbar.
            If g_SoundPlayer.MinToNotifyArea = True Then
                ' Minimize to the system tray
                HidePlayerForm()
                NoTimedImages()
            Else
                ' Minimize to the taskbar
                NoImage()
            End If
        ElseIf Me.WindowState = FormWindowState.Normal Then
            NoImage()
        ElseIf Me.WindowState = FormWindowState.Maximized Then
            NoImage()
        End If

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' Procedure 	: 	Form_FormClosed
    ''' Description	: 	Form Closed event
    '''                 Writes the registry and settings and does a quick cleanup when the player is closed. 
    ''' -----------------------------------------------------------------------------
    Private Sub MainForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Dim _ErrMessage As String = ""

        Try
            ' Both flags are cleared and the list is emptied before the players are stopped.
            _PlayListLoaded = False
            _Started = False
            ListViewPlaylist.Items.Clear()
            ' Each player is stopped before it is closed.
            _MediaPlayer1.controls.stop()
            _MediaPlayer1.close()
            _MediaPlayer2.controls.stop()
            _MediaPlayer2.close()
            ' The icon is hidden before disposal so it is removed from the notification area right
            ' away.
            Me.NotifyIconTray.Visible = False
            Me.NotifyIconTray.Dispose()
            g_SoundTag = Nothing
            ' The registry and settings are written before the status files are deleted. That way
            ' a failed delete cannot lose them.
            WriteRegistry()
            SavePlayerSettings()
            ' File.Delete does not throw for a missing file, but a missing RDS folder does throw.
            ' That skips the album art delete and the log line, and shows the error box instead.
            File.Delete(g_Location.RDSFolder & "\RDS.txt")
            File.Delete(g_Location.RDSFolder & "\AlbumArt.jpg")
            ' End terminates the process, so nothing after it in the Try runs on the normal path.
            LogProgram("Program Ended")
            End
        Catch ex As Exception
            _ErrMessage = ex.Message
        Finally
            ' The message box only appears when a step before End threw.
            If Not String.IsNullOrEmpty(_ErrMessage) Then
                MessageBox.Show("An error occurred while closing the application." & vbCrLf & _ErrMessage, CompanyInfo.g_DisplayProductTitle & " Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' Procedure 	: 	ButtonSkipSelection_Click
    ''' Description	: 	Skip Selection Button Click event
    '''                 Skips the selection when it is playing, and just before it starts playing.
    ''' -----------------------------------------------------------------------------
    Private Sub ButtonSkipSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSkipSelection.Click

        ' The skip is logged and the flag is set before SkipSelection runs.
        System.Threading.Thread.Sleep(100)
        ErrorLog.LogError(CompanyInfo.g_ProgramName, "ButtonSkipSelection", "Skipped selection.")
        Application.DoEvents()
        _Skip = True
        SkipSelection()

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' Procedure 	: 	ButtonRestartPlaylist_Click
    ''' Description	: 	Restart Playlist Button Click event
    '''                 If the playlist is started again this reloads the current playlist.
    ''' -----------------------------------------------------------------------------
    Private Sub ButtonRestartPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRestartPlaylist.Click

        System.Threading.Thread.Sleep(100)
        Application.DoEvents()
        ErrorLog.LogError(CompanyInfo.g_ProgramName, "ButtonRestartPlaylist", "Restarted playlist.")
        ' This reloads the playlist only. Unlike startup, it neither updates the playlist header
        ' nor calls MainLoop.
        LoadCurrentPlaylist()

    End Sub

#End Region

#Region " Listview Element Events "

    ''' -----------------------------------------------------------------------------
    ''' Procedure 	: 	ContextMenuDelete_Click
    ''' Description	: 	Listview Context Menu Delete Click event
    ''' -----------------------------------------------------------------------------
    Private Sub ContextMenuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuDelete.Click
        ' Delete the indexed item.
        ListViewPlaylist.Items.RemoveAt(ListViewPlaylist.FocusedItem.Index)

        ' Update the item start times.
        UpdateListviewTimes()

        ' Update the item colors.
        UpdateListviewColors()
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' Procedure 	: 	ContextMenuInsertFile_Click
    ''' Description	: 	Listview Context Menu Insert (File) Click event
    ''' -----------------------------------------------------------------------------
    Private Sub ContextMenuInsertFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuInsertFile.Click

        ' An empty or missing last folder falls back to the user's Music folder.
        If Not String.IsNullOrEmpty(g_SoundPlayer.LastOpenFolder) Then
            OpenFileDialog.InitialDirectory = g_SoundPlayer.LastOpenFolder
        Else
            OpenFileDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
        End If
        OpenFileDialog.Title = "Browse for Sound File"
        OpenFileDialog.ShowReadOnly = False
        OpenFileDialog.CheckPathExists = True
        OpenFileDialog.Multiselect = False
        OpenFileDialog.Filter = "Sound Files (*.mp3;*.wav;*.wma)|*.mp3;*.wav;*.wma"
        Dim _Result As DialogResult = OpenFileDialog.ShowDialog()
        If _Result = DialogResult.OK Then
            ' When the focused item is the first one there is no previous item, and the seed is 0.
            ' The Total Seconds text of the previous item must parse as an integer.
            Dim previousIndex As Integer = ListViewPlaylist.FocusedItem.Index - 1
            Dim previousTotalSeconds As Integer = 0
            If previousIndex >= 0 Then previousTotalSeconds = CInt(ListViewPlaylist.Items.Item(previousIndex).SubItems.Item(8).Text)
            ' The new entry goes after the focused item and is seeded from the item above it. For
            ' example, focused index 5 reads the total seconds of item 4 and inserts at 6.
            InsertListViewItem(ListViewPlaylist.FocusedItem.Index + 1, OpenFileDialog.FileName, previousTotalSeconds)

            ' Update the item start times.
            UpdateListviewTimes()

            ' Update the item colors.
            UpdateListviewColors()
        End If

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' Procedure 	: 	ContextMenuInsertFavorite_Click
    ''' Description	: 	Listview Context Menu Insert (Favorite) Click event
    ''' -----------------------------------------------------------------------------
    Private Sub ContextMenuInsertFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuInsertFavorite.Click

        ' Show the favorites dialog.
        Dim _Result As DialogResult = FavoritesDialog.ShowDialog()

        ' Check if the value is correct: OK with no file selected inserts nothing.
        If _Result = DialogResult.OK AndAlso g_FavoriteFileName <> "" Then
            ' Get the previous item total seconds.
            Dim previousIndex As Integer = ListViewPlaylist.FocusedItem.Index - 1
            ' This uses the same rules as the file insert: with no item above the focused one the
            ' seed is 0, and otherwise its column 8 must be numeric.
            Dim previousTotalSeconds As Integer = 0
            If previousIndex >= 0 Then previousTotalSeconds = CInt(ListViewPlaylist.Items.Item(previousIndex).SubItems.Item(8).Text)
            ' TimeCheck and TemperatureCheck are passed on as the special value as well as the
            ' file name. Every other favourite is inserted with no special value.
            If g_FavoriteFileName = "TimeCheck" Then
                InsertListViewItem(ListViewPlaylist.FocusedItem.Index + 1, PublicMethods.g_FavoriteFileName, previousTotalSeconds, "TimeCheck")
            ElseIf g_FavoriteFileName = "TemperatureCheck" Then
                InsertListViewItem(ListViewPlaylist.FocusedItem.Index + 1, PublicMethods.g_FavoriteFileName, previousTotalSeconds, "TemperatureCheck")
            Else
                InsertListViewItem(ListViewPlaylist.FocusedItem.Index + 1, PublicMethods.g_FavoriteFileName, previousTotalSeconds)
            End If

            ' Update the item start times.
            UpdateListviewTimes()

            ' Update the item colors.
            UpdateListviewColors()
        End If

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' Procedure 	: 	ContextMenuMoveUp_Click
    ''' Description	: 	Listview Context Menu Move Up Click event
    ''' -----------------------------------------------------------------------------
    Private Sub ContextMenuMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuMoveUp.Click

        ' Get the selected index. 
        Dim _Index As Integer = ListViewPlaylist.FocusedItem.Index
        ' Only allow to move up if it will not 
        ' change the current item once its moved.
        If _Index - 1 > g_ListViewIndex + 1 Then
            ' Get the indexed item.
            Dim _ListViewItem As ListViewItem = ListViewPlaylist.FocusedItem
            ' Remove the indexed item.
            ListViewPlaylist.Items.RemoveAt(_Index)
            ' Insert the item one place up in the listview.
            ListViewPlaylist.Items.Insert(_Index - 1, _ListViewItem)

            ' Update the item start times.
            UpdateListviewTimes()
        End If

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' Procedure 	: 	ContextMenuMoveDown_Click
    ''' Description	: 	Listview Context Menu Move Down Click event
    ''' -----------------------------------------------------------------------------
    Private Sub ContextMenuMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuMoveDown.Click
        ' Get the selected index.
        Dim _Index As Integer = ListViewPlaylist.FocusedItem.Index
        ' Only allow to move down if its not at the end of the playlist.
        If _Index + 1 < ListViewPlaylist.Items.Count Then
            ' Get the indexed item.
            Dim _ListViewItem As ListViewItem = ListViewPlaylist.FocusedItem
            ' Remove the selected item.
            ListViewPlaylist.Items.RemoveAt(_Index)
            ' Insert the item one place down in the listview.
            ListViewPlaylist.Items.Insert(_Index + 1, _ListViewItem)

            ' Update the item start times.
            UpdateListviewTimes()
        End If
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' Procedure 	: 	ContextMenuTagInfo_Click
    ''' Description	: 	Listview Context Menu Tag Info Click event
    ''' -----------------------------------------------------------------------------
    Private Sub ContextMenuTagInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuTagInfo.Click
        ' Get the selected index.
        Dim _Index As Integer = ListViewPlaylist.FocusedItem.Index
        ' Column 5 is the hidden Path column.
        g_TagInfoFilename = ListViewPlaylist.Items.Item(_Index).SubItems.Item(5).Text
        ' The tag dialog only opens for a file that still exists on disk.
        If File.Exists(g_TagInfoFilename) Then
            ' Show the tag information dialog.
            TagForm.ShowDialog()
        Else
            ' For a missing file the name is cleared and nothing is shown to the user.
            g_TagInfoFilename = ""
        End If
    End Sub

#End Region

End Class
