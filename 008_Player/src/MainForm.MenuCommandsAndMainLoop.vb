Imports System.IO
Imports System.ComponentModel
Imports System.Threading
Imports System.Globalization

Imports CoreAudioApi

Partial Class MainForm
    Inherits Form

    'Main Program Code
#Region "Main Program Code"

#Region "Playing Selection"

    ' Display selection selected by user in playlist treeview control
    Private Sub ListViewPlaylist_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewPlaylist.ItemSelectionChanged

        ' Only items past the next queued one (index above g_ListViewIndex + 1) can be deleted,
        ' moved or inserted around. The playing item and the one already loaded for the overlap
        ' keep tag info only.
        If e.IsSelected Then

            ' Note: User can select a Selection only - Identify user selected Selection ListViewItem
            If e.Item.ForeColor = Color.Black Then

                ' Enable context menu options to work with selection that is not playing 
                If e.ItemIndex > g_ListViewIndex + 1 Then

                    EnableContextMenuItems(True)

                    Return

                Else

                    EnableContextMenuItems(False)
                    ' EnableContextMenuItems(False) also disables ContextMenuTagInfo, so it has to
                    ' be re-enabled after that call, not before.
                    ContextMenuTagInfo.Enabled = True

                    Return

                End If

            Else

                ' Disable all context menu options that work with selection contained in playlist
                EnableContextMenuItems(False)
                ' Items drawn in any colour other than black still allow tag info, even though
                ' every other option is off.
                ContextMenuTagInfo.Enabled = True

                Return

            End If
        Else

            ' Disable all context menu options that work with selection contained in playlist
            EnableContextMenuItems(False)

        End If

    End Sub

    ' Enable or disable the context menu options that work with a playlist selection
    Private Sub EnableContextMenuItems(ByVal value As Boolean)

        ContextMenuDelete.Enabled = value
        ContextMenuInsertFavorite.Enabled = value
        ContextMenuInsertFile.Enabled = value
        ContextMenuMoveDown.Enabled = value
        ContextMenuMoveUp.Enabled = value
        ContextMenuTagInfo.Enabled = value

    End Sub

#End Region

#Region "Insert Selection into Playlist"

    ' Create function to insert a playlist item into playlist
    Private Sub InsertListViewItem(ByVal index As Integer, _
                                    ByVal filename As String, _
                                    ByVal totalseconds As Integer)

        Dim clickOnPlayListItem As Boolean
        Dim fullyCuedItem As Boolean
        Dim itemImageIndex As Integer

        ' Step 1: Get time format information from local computer
        Dim m_DateTimeFormatInfo As DateTimeFormatInfo = New CultureInfo( _
                  CultureInfo.CurrentCulture.LCID).DateTimeFormat

        ' Step 2: Retrieve information about file by using visual basic updated shell component 
        g_SoundTag.FileName = filename

        Dim playListitem As ListViewItem

        Dim cueArrow As Integer = 0
        Dim seconds As Integer
        Dim playListName As String
        Dim playListItemFileName As String

        fullyCuedItem = False

        ' Step 3: Initialize image index 
        itemImageIndex = 0

        ' Step 4: After selection has been selected, get file information  
        seconds = g_SoundTag.Seconds
        ' Artist, title and length come from the shared g_SoundTag, which reads the FileName set
        ' above. Each call overwrites it, so the values must be read before another file is
        ' assigned.
        playListItemFileName = g_SoundTag.Artist
        Dim playListTitle As String = g_SoundTag.Title
        ' The category shown is the name of the file's last folder.
        playListName = StringLibrary.GetLastFolderName(filename)

        ' Step 5: Display local time if playlist is local - otherwise display network times from configuration file 
        If g_SoundPlayer.LocalTime Then

            ' The shown start time is the playlist start plus the running total before this item.
            ' For example, totalseconds = 600 with a 14:00:00 start shows 14:10:00 in the
            ' culture's long time pattern.
            playListitem = New ListViewItem(" " & DateAdd(DateInterval.Second, totalseconds, _PlaylistStartTime).ToString( _
                                                 m_DateTimeFormatInfo.LongTimePattern))
            playListitem.ForeColor = Color.Black

        ElseIf Not g_SoundPlayer.LocalTime Then

            playListitem = New ListViewItem(" " & DateAdd(DateInterval.Second, totalseconds, _PlaylistStartTime).ToString( _
                                                 m_DateTimeFormatInfo.LongTimePattern))
            playListitem.ForeColor = Color.Black

        Else

            playListitem = New ListViewItem(" ")
            playListitem.ForeColor = Color.Black

        End If

        ' Step 6: Total up seconds to display a running playlist start time 
        totalseconds = totalseconds + seconds

        ' Step 7: Add columns to playlist listview 
        playListitem.ImageIndex = itemImageIndex
        ' After the time text the column order is: 1 length, 2 artist, 3 title, 4 category, 5 full
        ' path, 6 cue arrow, 7 seconds, 8 running total, 9 fully cued, 10 image index, 11 checked.
        ' Tag editing reads SubItems(5), and the announcement overload writes the same layout, so
        ' both must change together.
        playListitem.SubItems.Add(StringLibrary.FormatDuration(seconds, True))        'Item Length
        playListitem.SubItems.Add(playListItemFileName)                               'Playlist Item Author
        playListitem.SubItems.Add(playListTitle)                                      'Playlist Item Title
        playListitem.SubItems.Add(playListName)                                       'playlist listview item Category
        playListitem.SubItems.Add(filename)                                           'playlist listview item filename
        playListitem.SubItems.Add(cueArrow.ToString)                                  'playlist listview item cuearrow
        playListitem.SubItems.Add(seconds.ToString)                                   'playlist listview item duration in seconds
        ' totalseconds is passed ByVal, so the updated running total reaches nothing outside
        ' except this column. For example, 600 + 215 stores 815.
        playListitem.SubItems.Add(totalseconds.ToString)                              'playlist listview totalseconds
        playListitem.SubItems.Add(fullyCuedItem.ToString)                             'playlist listview item fully cued
        playListitem.SubItems.Add(itemImageIndex.ToString)                            'playlist listview item imageindex
        ' A file name ending in "~c" before the extension, such as "Intro~c.mp3", is marked
        ' checked like a fully cued item. fullyCuedItem is always False in this overload, so only
        ' the suffix decides.
        If fullyCuedItem Then

            clickOnPlayListItem = True

        ElseIf Path.GetFileNameWithoutExtension(filename).EndsWith("~c") Then

            clickOnPlayListItem = True

        Else

            clickOnPlayListItem = False

        End If

        playListitem.SubItems.Add(clickOnPlayListItem.ToString)                       'playlist listview item checked

        ' Step 8: Add listview item to playlist listview control 
        ListViewPlaylist.Items.Insert(index, playListitem)

    End Sub

    ' Create function to insert a playlist item into playlist
    Private Sub InsertListViewItem(ByVal index As Integer, _
                                    ByVal filename As String, _
                                    ByVal totalseconds As Integer, _
                                    ByVal itemType As String)

        Dim clickOnPlayListItem As Boolean
        Dim fullyCuedItem As Boolean
        Dim playListName As String
        Dim itemText As String
        Dim itemName As String
        Dim itemImageIndex As Integer
        Dim cueArrow As Integer
        Dim fileLength As Integer

        ' Step 1: Get time format information from local computer
        Dim m_DateTimeFormatInfo As DateTimeFormatInfo = New CultureInfo( _
               CultureInfo.CurrentCulture.LCID).DateTimeFormat

        ' Step 2: Determine the announcement item information
        If itemType = "TimeCheck" Then

            ' Any itemType other than "TimeCheck" is treated as a temperature announcement.
            ' Lengths come from the stored file times in g_SoundPlayer, not from reading the
            ' file's tags.
            If g_SoundPlayer.AnnLocalTime Then

                itemName = "Time12"
                playListName = ":Time12"
                itemImageIndex = 7
                fileLength = g_SoundPlayer.Time12FileTime

            Else

                itemName = "Time24"
                playListName = ":Time24"
                itemImageIndex = 7
                fileLength = g_SoundPlayer.Time24FileTime

            End If

        Else

            If g_SoundPlayer.DisplayFahrenheit Then

                itemName = "Fahrenheit"
                playListName = ":Fahrenheit"
                itemImageIndex = 2
                fileLength = g_SoundPlayer.FahrenheitFileTime

            Else

                itemName = "Celsius"
                playListName = ":Celsius"
                itemImageIndex = 1
                fileLength = g_SoundPlayer.CelsiusFileTime

            End If

        End If

        cueArrow = 0
        ' Announcements are always stored as fully cued and checked, with an empty artist column
        ' and the announcement name in the title column.
        fullyCuedItem = True

        itemText = ""

        clickOnPlayListItem = True

        Dim playListitem As ListViewItem

        ' Step 6: Display local time if playlist is local - otherwise display network times from configuration file 
        If g_SoundPlayer.LocalTime Then

            playListitem = New ListViewItem(" " & DateAdd(DateInterval.Second, totalseconds, _PlaylistStartTime).ToString( _
                                                 m_DateTimeFormatInfo.LongTimePattern))

            playListitem.ForeColor = Color.Black

        ElseIf Not g_SoundPlayer.LocalTime Then

            playListitem = New ListViewItem(" " & DateAdd(DateInterval.Second, totalseconds, _PlaylistStartTime).ToString( _
                                                 m_DateTimeFormatInfo.LongTimePattern))

            playListitem.ForeColor = Color.Black

        Else

            playListitem = New ListViewItem(" ")
            playListitem.ForeColor = Color.Black

        End If

        ' Step 7: Total up seconds to display a running playlist start time
        totalseconds = totalseconds + fileLength

        ' Step 8: Add columns to playlist listview
        playListitem.ImageIndex = itemImageIndex
        ' This uses the same column layout as the music overload, with fileLength added into the
        ' running total. For example, totalseconds = 3300 plus a 12-second announcement stores
        ' 3312.
        playListitem.SubItems.Add(StringLibrary.FormatDuration(fileLength, True))
        playListitem.SubItems.Add(itemText)
        playListitem.SubItems.Add(itemName)
        playListitem.SubItems.Add(playListName)
        ' The path column holds the special token (":Time12"...), which LoadSelection plays; this
        ' overload never reads tags.
        playListitem.SubItems.Add(playListName)
        playListitem.SubItems.Add(cueArrow.ToString)
        playListitem.SubItems.Add(fileLength.ToString)
        playListitem.SubItems.Add(totalseconds.ToString)
        playListitem.SubItems.Add(fullyCuedItem.ToString)
        playListitem.SubItems.Add(itemImageIndex.ToString)
        clickOnPlayListItem = True
        playListitem.SubItems.Add(clickOnPlayListItem.ToString)

        ' Step 9: Add listview item to playlist listview control
        ListViewPlaylist.Items.Insert(index, playListitem)

    End Sub

#End Region

    Public Sub MenuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAbout.Click

        ' Display About form
        AboutDialog.ShowDialog()

    End Sub

    ' Display advanced options
    Public Sub MenuFile_Click(ByVal sender As Object, _
                            ByVal e As System.EventArgs) _
                            Handles MenuAdvanced.Click

        OpenOptions(_OpenOption.Advanced)

    End Sub

    ' Display error log dialogbox
    Public Sub MenuErrorLog_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) _
                                    Handles MenuErrorLog.Click

        DisplayErrorLog()

    End Sub

    ' Exit player 
    Public Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click

        ' Close the player
        Me.Close()

    End Sub

    ' Display general options
    Public Sub MenuGeneralOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGeneralOptions.Click

        OpenOptions(_OpenOption.GeneralOptions)

    End Sub

    Private Sub MenuHelp_Click(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles MenuHelp.Click

        ' Determine if help file exists - if not display error message
        If File.Exists(Application.StartupPath & "\" & "DJPro.pdf") Then

            ' Process.Start opens the .pdf with the viewer associated with that file type. A
            ' Win32Exception is raised when no viewer is associated, which is why this message
            ' mentions the reader.
            Try

                Dim helpFile As New ProcessStartInfo( _
                    Application.StartupPath & "\" & "DJPro.pdf")

                helpFile.WindowStyle = ProcessWindowStyle.Normal

                ' Display help file
                Process.Start(helpFile)

            Catch ex As Win32Exception

                MessageBox.Show("The Help file cannot be found, or Adobe Reader is not installed. " & _
                    "To install Adobe Reader, visit Adobe.com.", g_DisplayProductTitle & " Player", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End Try


        Else

            MessageBox.Show("The Help file cannot be found.", g_DisplayProductTitle & " Player", MessageBoxButtons.OK, MessageBoxIcon.Warning)

        End If

    End Sub

    ' Display About dialog box
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click

        ' Display About dialog box
        AboutDialog.ShowDialog(Me)

    End Sub

    ' Mute/Resume music
    Public Sub MenuMute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuMute.Click

        ToggleMute()

    End Sub

    ' Display overlap adjustment dialog box
    Public Sub MenuOverlapAdjust_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuOverlapAdjust.Click

        OpenOptions(_OpenOption.OverlapAdjust)

    End Sub

    ' Pause playing now
    Public Sub MenuPauseNow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuPauseNow.Click

        PauseNow()

    End Sub

    ' Display playlist errors found during creation of playlist
    Public Sub MenuProgramLog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuProgramLog.Click
        ' Display playlist errors found during creation of playlist
        DisplayProgramLog()

    End Sub

    ' Resume playing
    Public Sub MenuResume_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuResume.Click

        ResumePlay()

    End Sub

    ' Start the manager
    Public Sub MenuRunManager_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuRunManager.Click

        ' Start the manager
        If File.Exists(My.Application.Info.DirectoryPath & "\Manager.exe") Then

            ' Child form should keep this player form up, then disappear, leaving this
            ' form visible.
            Call Shell(My.Application.Info.DirectoryPath & "\Manager.exe", AppWinStyle.NormalFocus, False, -1)

        End If

    End Sub

    ' Edit or View tag information on current playing item
    Public Sub MenuSoundTag_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSoundTag.Click

        ' Display tag information for selected file 
        g_TagInfoFilename = _
            ListViewPlaylist.Items(g_ListViewIndex).SubItems(5).Text

        ' Edit Sound Tag information for user's client computer (for in-house computer)
        If File.Exists(g_TagInfoFilename) Then

            ' Open tag information only if file is found
            TagForm.ShowDialog()

        Else

            ' Reset tag information variable
            g_TagInfoFilename = ""

        End If

    End Sub

    Public Sub MenuVolume_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuVolume.Click


        ' Set volume mixer on computer per user version of operating system
        If Environment.OSVersion.Version.Major = 5 Then

            ' Windows XP
            If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\sndvol32.exe") Then

                ' Major version 5 uses sndvol32.exe, and 6 or later uses sndvol.exe. The existence
                ' check looks in the System folder, but Shell gets only the file name and relies
                ' on the search path. Wait is False, so the -1 timeout has no effect.
                Shell("sndvol32.exe", AppWinStyle.NormalFocus, False, -1)

            End If

        ElseIf Environment.OSVersion.Version.Major >= 6 Then

            ' Windows Vista or greater
            If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\sndvol.exe") Then

                Shell("sndvol.exe", AppWinStyle.NormalFocus, False, -1)

            End If

        End If

    End Sub

    ' Menu item to confirm exit of player with default setting items activated.
    Private Sub MenuSetDefaultOptionSettings_Click(ByVal sender As Object, _
                                                    ByVal e As System.EventArgs) _
                                                    Handles MenuSetDefaultOptionSettings.Click

        ' Display dialog box to confirm exit of player with default setting items activated.
        Dim response As DialogResult = MessageBox.Show("Caution: ALL settings and options " & _
                                                        "will be reset to default values. " & _
                                                        "This application will then close " & _
                                                        "and you will need to manually " & _
                                                        "restart it. " & _
                                                        "Are you sure you wish to proceed?", _
                                                        g_DisplayProductTitle & " Player", _
                                                        MessageBoxButtons.YesNo, _
                                                        MessageBoxIcon.Exclamation, _
                                                         MessageBoxDefaultButton.Button2)

        ' Exit player if user selects yes
        If response = Windows.Forms.DialogResult.Yes Then

            ' The defaults are written before Close. Because the dialog's default button is No
            ' (Button2), pressing Enter keeps the current settings.
            SetPlayerDefaultSettings()

            ' Close the player
            Me.Close()

        End If

    End Sub

    Private Sub MenuClearProgramLogAtStartup_Click(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) _
                                                    Handles MenuClearProgramLogAtStartup.Click


        ' Toggle ClearProgramLogAtStartup setting
        If MenuClearProgramLogAtStartup.Checked Then

            ' The menu check mark and the g_SoundPlayer setting are always flipped together, so
            ' they stay in step.
            MenuClearProgramLogAtStartup.Checked = False
            g_SoundPlayer.ClearProgramLogAtStartup = False

        Else

            MenuClearProgramLogAtStartup.Checked = True
            g_SoundPlayer.ClearProgramLogAtStartup = True

        End If

    End Sub

    Private Sub MenuClearErrorLogAtStartup_Click(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) _
                                                    Handles MenuClearErrorLogAtStartup.Click


        ' Toggle ClearErrorLogAtStartup setting
        If MenuClearErrorLogAtStartup.Checked Then

            ' The menu check mark and the g_SoundPlayer setting are always flipped together, so
            ' they stay in step.
            MenuClearErrorLogAtStartup.Checked = False
            g_SoundPlayer.ClearErrorLogAtStartup = False

        Else

            MenuClearErrorLogAtStartup.Checked = True
            g_SoundPlayer.ClearErrorLogAtStartup = True

        End If

    End Sub

    Private Sub MenuBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                    Handles MenuBlue.Click

        ' Set menu appearance 
        MenuBlue.Checked = True
        ' Exactly one theme item stays checked. The stored Appearance string is the same name
        ' passed to SetColor.
        MenuCharcoal.Checked = False
        MenuTeal.Checked = False

        ' Set player appearance
        g_SoundPlayer.Appearance = "Blue"
        SetColor("Blue")

    End Sub

    Private Sub MenuCharcoal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                 Handles MenuCharcoal.Click

        ' Set menu appearance 
        MenuBlue.Checked = False
        MenuCharcoal.Checked = True
        MenuTeal.Checked = False

        ' Set player appearance
        g_SoundPlayer.Appearance = "Charcoal"
        SetColor("Charcoal")

    End Sub

    Private Sub MenuTeal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                    Handles MenuTeal.Click

        ' Set menu appearance 
        MenuBlue.Checked = False
        MenuCharcoal.Checked = False
        MenuTeal.Checked = True

        ' Set player appearance
        g_SoundPlayer.Appearance = "Teal"
        SetColor("Teal")

    End Sub

    Private Sub NotifyIconTray_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIconTray.DoubleClick

        ' Display form
        ShowPlayerForm()

    End Sub

    ' Mute/Resume music
    Public Sub ContextMenuTrayMute_Click(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles ContextMenuTrayMute.Click

        ToggleMute()

    End Sub

    ' Exit program
    Public Sub ContextMenuTrayExit_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles ContextMenuTrayExit.Click

        ' Close the player
        Me.Close()

    End Sub

    ' Pause playing now
    Public Sub ContextMenuTrayPauseNow_Click(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) Handles ContextMenuTrayPauseNow.Click

        PauseNow()

    End Sub

    ' Resume playing
    Public Sub ContextMenuTrayResumePlay_Click(ByVal sender As Object, _
                                                ByVal e As System.EventArgs) Handles ContextMenuTrayResumePlay.Click

        ResumePlay()

    End Sub

    ' Open player form
    Public Sub ContextMenuTrayShow_Click(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) Handles ContextMenuTrayShow.Click

        ' Display form
        ShowPlayerForm()

    End Sub

    ' Display album art 
    Private Sub PictureBoxPlayer1AlbumArt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxPlayer1AlbumArt.Click

        ' Index 0 holds player 1's art and index 1 player 2's. g_AlbumArtImage is shared, so it is
        ' set right before the dialog opens.
        If _AlbumArt(0) IsNot Nothing Then

            ' Assign album art to public variable
            g_AlbumArtImage = _AlbumArt(0)

            ' Display album art
            AlbumArtForm.ShowDialog()

        Else

            ' Assign null value to album art image variable
            _AlbumArt(0) = Nothing
            ' Clearing the shared image stops it from still holding art from the other player.
            g_AlbumArtImage = Nothing

        End If

    End Sub

    ' Display album art 
    Private Sub PictureBoxPlayer2AlbumArt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxPlayer2AlbumArt.Click

        If _AlbumArt(1) IsNot Nothing Then

            ' Assign album art to public variable
            g_AlbumArtImage = _AlbumArt(1)

            ' Display album art
            AlbumArtForm.ShowDialog()

        Else

            ' Assign null value to album art image variable
            _AlbumArt(1) = Nothing
            g_AlbumArtImage = Nothing

        End If

    End Sub

    Private Sub PictureBoxResume_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxResume.Click

        ' Resume selected, not selected or paused playlist
        ResumePlay()

    End Sub

    Private Sub PictureBoxResume_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxResume.MouseDown

        ' This is the pressed-state highlight; MouseUp restores Transparent.
        PictureBoxResume.BackColor = Color.DodgerBlue

    End Sub

    Private Sub PictureBoxResume_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxResume.MouseUp

        PictureBoxResume.BackColor = Color.Transparent

    End Sub

    Private Sub PictureBoxPauseNow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxPauseNow.Click

        ' Pause playing player 
        PauseNow()

    End Sub

    Private Sub PictureBoxPauseNow_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxPauseNow.MouseDown

        ' This is the pressed-state highlight; MouseUp restores Transparent.
        PictureBoxPauseNow.BackColor = Color.DodgerBlue

    End Sub

    Private Sub PictureBoxPauseNow_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxPauseNow.MouseUp

        PictureBoxPauseNow.BackColor = Color.Transparent

    End Sub

#End Region

#Region "Playlist Management"

    ' Sub which controls the playing of the playlist
    '
    ' Notes:
    '   To start a new playlist set startNewPlaylist to True
    '   Playlists should be refreshed every hour. startNewPlaylist will also equal True
    '   every hour
    Private Sub MainLoop()

        ' Play music until playlist has ended
        While _Started

            ' Each pass runs on the UI thread. The Thread.Sleep(100) and Application.DoEvents
            ' pairs keep the form responsive and set the pace of the loop. Every GoTo WaitToEnd
            ' jumps to the end of this Try block, so only one branch below acts per pass, and the
            ' housekeeping Try further down still runs. An exception here is only logged, and the
            ' loop carries on with the next pass.
            Try

                ' Populate the playlist array
                If _StartNewPlaylist Then

                    ' Do not start a new playlist if another is playing
                    If _Player1Playing AndAlso _TimeRemaining(0) > 0 Then

                        ' A running track is never cut off by the hourly refresh.
                        ' _StartNewPlaylist stays True, so this check repeats on every pass until
                        ' no player has time remaining.
                        GoTo WaitToEnd

                    ElseIf _Player2Playing AndAlso _TimeRemaining(1) > 0 Then

                        GoTo WaitToEnd

                    End If

                    ' Reset flag
                    _StartNewPlaylist = False

                    ' Stop and close both media engines
                    _MediaPlayer1.controls.stop()
                    _MediaPlayer2.controls.stop()

                    ' Disable player and pressplay displays
                    DisablePlayerDisplay(PlayerNo.One)
                    DisablePlayerDisplay(PlayerNo.Two)

                    ' Retrieve the starting hour
                    _StartHour = Date.Now.Hour

                    ' Set the end time for the current playlist
                    _EndTime = _
                            Date.Now.AddHours(1).AddMinutes(-Date.Now.Minute). _
                            AddSeconds(-Date.Now.Second)

                    ' Create a playlist and display the playlist
                    If LoadCurrentPlaylist() Then

                        ' The flag was already cleared above, so this header and the log entry
                        ' appear only for a playlist that loaded.
                        LabelPlaylistHeader.Text = "       Current Playlist: " & _
                                                        FormatPlayListName(_PlayerPlaylist, True)

                        ' Log status messages
                        LogProgram( _
                            "Started New Playlist: " & _
                            FormatPlayListName(_PlayerPlaylist, False) & _
                            ".")

                        ' Sleep system
                        Thread.Sleep(100)
                        Application.DoEvents()

                        ' Following line is necessary
                        ' Go process playlist
                        GoTo WaitToEnd

                    End If

                    ' Playlist was not loaded - wait for the next pass
                    GoTo WaitToEnd

                End If

                ' Loop until paused
                If _Paused Then

                    ' Sleep system
                    Thread.Sleep(100)
                    ' While paused, none of the branches below run, so neither player is started.
                    Application.DoEvents()

                    GoTo WaitToEnd

                End If

                ' Loop while music is playing
                If _Player1Playing And _Player2Playing Then

                    ' Sleep system
                    Thread.Sleep(100)
                    ' Both players playing means an overlap is in progress, so no further track is
                    ' queued until one of them stops.
                    Application.DoEvents()

                    GoTo WaitToEnd

                End If

                ' Reset player if not playing a song
                If Not _Player1Playing And Not _Player2Playing And Not _
                    _Paused Then

                    'Not Playing and Not Paused, so RestartTheSelection 

                    ' Sleep system
                    Thread.Sleep(100)
                    ' With neither player playing and not paused, RestartSelection is called on
                    ' every such pass, after the sleep.
                    Application.DoEvents()

                    ' Restart the selection
                    RestartSelection()

                    GoTo WaitToEnd

                End If

                ' Play file in second player
                If _Player1Playing AndAlso _TimeRemaining(0) <= _
                    _Overlap(0) Then

                    ' Sleep system
                    Thread.Sleep(100)
                    ' This is the overlap trigger. Once player 1's remaining time falls to its
                    ' overlap value, the next playlist item starts in player 2 while player 1
                    ' finishes. For example, with _Overlap(0) = 5, player 2 starts on the first
                    ' pass where _TimeRemaining(0) is 5 or less.
                    Application.DoEvents()

                    ' Is player 1 playing?
                    ' Does player 1 have less time remaining than the overlap for that play?
                    ' Is so, start playing player 2
                    If g_ListViewIndex >= ListViewPlaylist.Items.Count - 1 Then

                        ' Sleep system
                        Thread.Sleep(100)
                        Application.DoEvents()

                        ' The player has completed its playlist for the day, start a new playlist
                        LogError(g_ProgramName, "MainLoop", "Restarted because playlist was too short or user has skipped too many selections.")
                        ' Running past the last item reloads the playlist instead of stopping
                        ' playback.
                        LoadCurrentPlaylist()

                        GoTo WaitToEnd

                    Else

                        ' g_ListViewIndex is advanced before loading, so it always points at the
                        ' item most recently handed to a player.
                        g_ListViewIndex += 1

                    End If

                    ' Both Do Until loops retry with no limit. They end only when LoadSelection
                    ' and then PlaySelection report True, and they pump messages between attempts.
                    Do Until LoadSelection(g_ListViewIndex, PlayerNo.Two)

                        Application.DoEvents()

                    Loop

                    Do Until PlaySelection(PlayerNo.Two)

                        Application.DoEvents()

                    Loop

                    GoTo WaitToEnd

                End If

                ' Play file in first player
                If _Player2Playing AndAlso _TimeRemaining(1) <= _
                    _Overlap(1) Then

                    ' Sleep system
                    Thread.Sleep(100)
                    ' This mirrors the block above with the players swapped: player 2 nearing its
                    ' end starts the next item in player 1.
                    Application.DoEvents()

                    ' Is player 2 playing?
                    ' Does player 2 have less time remaining than the overlap for that play?
                    ' Is so, start playing player 1
                    If g_ListViewIndex >= ListViewPlaylist.Items.Count - 1 Then

                        ' Sleep system
                        Thread.Sleep(100)
                        Application.DoEvents()

                        ' The player has completed its playlist for the day, start a new playlist
                        LogError(g_ProgramName, "MainLoop", "Restarted because playlist was too short or user has skipped too many selections.")
                        LoadCurrentPlaylist()

                        GoTo WaitToEnd

                    Else

                        g_ListViewIndex += 1

                    End If

                    Do Until LoadSelection(g_ListViewIndex, PlayerNo.One)

                        Application.DoEvents()

                    Loop

                    Do Until PlaySelection(PlayerNo.One)

                        Application.DoEvents()

                    Loop

                End If

WaitToEnd:
            Catch ex As Exception

                ' Log any errors
                LogError(" " & "Player", "MainLoop", ex.Message)

            End Try

            'Sleep system
            Try

                ' An engine is closed on each pass where its remaining time is exactly zero. A
                ' positive value leaves it open.
                If _TimeRemaining(0) = 0 Then

                    _MediaPlayer1.close()

                End If

                If _TimeRemaining(1) = 0 Then

                    _MediaPlayer2.close()

                End If

                UpdateMainDisplay()

                UpdateUpcomingDisplay()

                CheckWeather()

                ' Check the size and datetime of the program and error logs
                CheckLogs()

                ' Currently, start a new playlist every hour

                ' Set start music every hour
                If Date.Now.Minute = 0 Then

                    ' Set to start new playlist
                    If Date.Now.Second = 0 Then

                        ' Passes are about 100 ms apart, so several passes can see second 0 and
                        ' set the flag again. Because it is a Boolean, the repeats do no harm. The
                        ' new playlist is built at the top of the next pass, and only once no
                        ' player still has time remaining.
                        _StartNewPlaylist = True

                        ' Sleep system
                        Thread.Sleep(100)
                        Application.DoEvents()

                    End If

                End If

                ' Sleep system
                Thread.Sleep(100)
                Application.DoEvents()

            Catch ex As Exception

                ' Log any errors
                LogError(" " & "Player", "MainLoop(end)", ex.Message)

            End Try

        End While

    End Sub

    ' Set up a button press event
    Private Sub ToolStripMain_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonStart.Click, ToolStripButtonTagInfo.Click, ToolStripButtonMute.Click, ToolStripButtonAbout.Click, ToolStripButtonHelp.Click, ToolStripButtonManager.Click

        ' Initialize variables
        Dim item As ToolStripItem = DirectCast(sender, ToolStripItem)
        ' The branch key is the button name without its "ToolStripButton" prefix; for example,
        ' ToolStripButtonTagInfo gives "TagInfo". Renaming a button disconnects it from its branch
        ' without any error.
        Dim formName As String

        ' Get the name of the form to be displayed
        formName = item.Name.Replace("ToolStripButton", "")

        ' Branch based upon the form name
        If formName = "Manager" Then

            ' Start the manager form
            If File.Exists(My.Application.Info.DirectoryPath & "\Manager.exe") Then

                ' Child form should keep this player form up, then disappear, leaving this
                ' form visible.
                Call Shell(My.Application.Info.DirectoryPath & "\Manager.exe", AppWinStyle.NormalFocus, False, -1)


            End If

        ElseIf formName = "About" Then

            ' Display About dialog box
            AboutDialog.ShowDialog()

        ElseIf formName = "Help" Then

            ' Determine if help file exists - if not display error message
            If File.Exists(Application.StartupPath & "\" & "DJPro.pdf") Then

                ' This path behaves the same as the Help menu: a Win32Exception means the .pdf
                ' could not be opened with an associated viewer.
                Try

                    Dim helpFile As New ProcessStartInfo( _
                        Application.StartupPath & "\" & "DJPro.pdf")

                    helpFile.WindowStyle = ProcessWindowStyle.Normal

                    ' Display help file
                    Process.Start(helpFile)

                Catch ex As Win32Exception

                    MessageBox.Show("The Help file cannot be found, or Adobe Reader is not installed. " & _
                        "To install Adobe Reader, visit Adobe.com.", g_DisplayProductTitle & " Player", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                End Try


            Else

                MessageBox.Show("The Help file cannot be found.", g_DisplayProductTitle & " Player", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If

        ElseIf formName = "Start" Then

            ' Select start music
            If LoadCurrentPlaylist() Then

                LabelPlaylistHeader.Text = "       Current Playlist: " & _
                                            FormatPlayListName(_PlayerPlaylist, True)

                ' MainLoop does not return while _Started is True. This handler therefore
                ' stays on the stack for the whole session, and the two lines that hide the
                ' Start button run only after the loop ends.
                MainLoop()

            End If

            ToolStripButtonStart.Visible = False
            ToolStripButtonSeparatorStart.Visible = False

        ElseIf formName = "TagInfo" Then

            ' Display tag information for selected file 
            g_TagInfoFilename = _
                ListViewPlaylist.Items(g_ListViewIndex).SubItems(5).Text

            ' Edit Sound Tag information for user's client computer (for in-house computer)
            If File.Exists(g_TagInfoFilename) Then

                ' Open tag information only if file is found
                TagForm.ShowDialog()

            Else

                ' Reset tag info filename variable
                g_TagInfoFilename = ""

            End If

        ElseIf formName = "Mute" Then

            ' Open mute on volume
            ToggleMute()

        End If

    End Sub

    Private Sub ToolStripButtonMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonMenuOverlapAdjust.Click, ToolStripButtonMenuGeneralOptions.Click, ToolStripButtonMenuAdvanced.Click


        ' Initialize variables
        Dim item As ToolStripItem = DirectCast(sender, ToolStripItem)
        ' The key here drops the longer "ToolStripButtonMenu" prefix; for example,
        ' ToolStripButtonMenuOverlapAdjust gives "OverlapAdjust". These buttons are handled here,
        ' not in the handler above.
        Dim formName As String

        ' Get the name of the form to be displayed
        formName = item.Name.Replace("ToolStripButtonMenu", "")

        ' Branch based upon the form name
        If formName = "GeneralOptions" Then

            OpenOptions(_OpenOption.GeneralOptions)

        ElseIf formName = "OverlapAdjust" Then

            OpenOptions(_OpenOption.OverlapAdjust)

        ElseIf formName = "Advanced" Then

            ' Display Advanced 
            OpenOptions(_OpenOption.Advanced)

        End If

    End Sub

    Private Sub EnablePlayerDisplay(ByVal playerNumber As PlayerNo)


        If playerNumber = PlayerNo.One Then
            ' Display progressbar 
            ProgressBarPlayer1.Visible = True

            ' Reset foreground ForeColor 
            LabelArtistPlayer1.Visible = True
            LabelArtistPlayer1.ForeColor = Color.White
            LabelTitlePlayer1.Visible = True
            LabelTitlePlayer1.ForeColor = Color.White
            LabelAlbumPlayer1.Visible = True
            LabelAlbumPlayer1.ForeColor = Color.White
            LabelCategoryPlayer1.Visible = True
            LabelCategoryPlayer1.ForeColor = Color.White

            PictureBoxPlayer1AlbumArt.Visible = True
            PictureBoxPlayer1AlbumArt.Enabled = True

            ' Show time and counter labels
            LabelTimePlayer1.Visible = True
            LabelTimePlayer1.ForeColor = Color.Lime
            LabelTimeRemainingPlayer1.Visible = True
            LabelTimeRemainingPlayer1.ForeColor = Color.Lime

            ' Reset foreground color
            LabelFormatPlayer1.ForeColor = Color.Yellow
            LabelFormatPlayer1.Visible = True
            LabelChannelsPlayer1.ForeColor = Color.Yellow
            LabelChannelsPlayer1.Visible = True
            LabelSampleRatePlayer1.ForeColor = Color.Yellow
            LabelSampleRatePlayer1.Visible = True
            LabelBitRatePlayer1.ForeColor = Color.Yellow
            LabelBitRatePlayer1.Visible = True

        ElseIf playerNumber = PlayerNo.Two Then
            ' Display progressbar 
            ProgressBarPlayer2.Visible = True

            ' Reset foreground ForeColor 
            LabelArtistPlayer2.Visible = True
            LabelArtistPlayer2.ForeColor = Color.White
            LabelTitlePlayer2.Visible = True
            LabelTitlePlayer2.ForeColor = Color.White
            LabelAlbumPlayer2.Visible = True
            LabelAlbumPlayer2.ForeColor = Color.White
            LabelCategoryPlayer2.Visible = True
            LabelCategoryPlayer2.ForeColor = Color.White

            PictureBoxPlayer2AlbumArt.Visible = True
            PictureBoxPlayer2AlbumArt.Enabled = True

            ' Show time and counter labels
            LabelTimePlayer2.Visible = True
            LabelTimePlayer2.ForeColor = Color.Lime
            LabelTimeRemainingPlayer2.Visible = True
            LabelTimeRemainingPlayer2.ForeColor = Color.Lime

            ' Reset foreground color
            LabelFormatPlayer2.ForeColor = Color.Yellow
            LabelFormatPlayer2.Visible = True
            LabelChannelsPlayer2.ForeColor = Color.Yellow
            LabelChannelsPlayer2.Visible = True
            LabelSampleRatePlayer2.ForeColor = Color.Yellow
            LabelSampleRatePlayer2.Visible = True
            LabelBitRatePlayer2.ForeColor = Color.Yellow
            LabelBitRatePlayer2.Visible = True

        End If

        ' Display player header
        If playerNumber = PlayerNo.One Then

            LabelPlayer1Header.Text = "       Player 1 - Now Playing"
            LabelPlayer1Header.ForeColor = Color.White
            LabelTotalPlayer1.ForeColor = Color.White
            LabelTotalPlayer1.Visible = True
            LabelRemainingPlayer1.ForeColor = Color.White
            LabelRemainingPlayer1.Visible = True

        ElseIf playerNumber = PlayerNo.Two Then

            LabelPlayer2Header.Text = "       Player 2 - Now Playing"
            LabelPlayer2Header.ForeColor = Color.White
            LabelTotalPlayer2.Visible = True
            LabelTotalPlayer2.ForeColor = Color.White
            LabelRemainingPlayer2.ForeColor = Color.White
            LabelRemainingPlayer2.Visible = True

        End If

        ' This flag is reset every time a player display is enabled, so the upcoming items are
        ' treated as not yet shown.
        _UpcomingDisplayed = False

    End Sub

#End Region

End Class
