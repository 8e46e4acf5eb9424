' Fills the file list with tag and audio details read through the Genie analyzer, and manages the
' genre list, playback with a shared media player, the seek bar and launching an external audio
' editor. GetFiles walks the ListView items built for the folder selected in TreeViewFolders and
' adds one row of columns per item. The playback methods and the _MediaPlayer event handlers share
' the player, g_Volume and TimerUpdate. Open and Play events show the position controls and start
' the timer, and the Stop and Close events undo that. EditFile closes the player and waits for it
' to release the file before the editor runs.
Imports System.IO
Imports System.Collections.Specialized

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Analyzes the sound files listed for the selected folder.
    ''' </summary>
    ''' <param name="folder">The folder.</param>
    Private Sub GetFiles(ByVal folder As String)

        ' Holds the result of AUDIOAnalyzeFile. Every Genie property read below takes no file
        ' argument, so it must follow the analyze call for the same item.
        Dim AudioFormat As AudioFormats
        ' Set only after BeginUpdate succeeds, so the Catch block calls EndUpdate only when it has
        ' a matching BeginUpdate.
        Dim bUpdating As Boolean

        Try
            Me.Cursor = Cursors.WaitCursor
            Me.TreeViewFolders.Cursor = Cursors.WaitCursor
            Me.ListViewObjects.Cursor = Cursors.WaitCursor

            With Me.ToolStripStatusLabelStatus
                ' This marker is appended here and removed near the end with Replace, so both
                ' strings must stay identical.
                .Text &= " Analyzing... "
            End With

            ImageListFile.Images.Clear()

            With ToolStripProgressBarMain

                .Minimum = 0

                ' One progress step per list item. Items whose file is missing add no step, so the
                ' bar may stop short of full.
                .Maximum = Me.ListViewObjects.Items.Count

                .Visible = True

            End With

            ' Lets the status text and progress bar paint before the long loop, which runs inside
            ' BeginUpdate.
            Application.DoEvents()

            Me.ListViewObjects.BeginUpdate()
            bUpdating = True

            ' Editing, album art and play controls stay disabled while rows are rebuilt. No
            ' current image or file is selected afterwards.
            Me.EnableTextBoxes(False)
            Me.EnableButtons(False)
            Me.EnableAlbumArt(False)
            Me.EnablePlayControls(False)

            g_ImageLocation = ""
            g_FileName = ""

            Dim Index As Integer
            Dim File As FileInfo
            Dim FullFileName As String
            For Each lviItem As ListViewItem In Me.ListViewObjects.Items

                ' The path comes from the tree's selected node, not from the folder parameter. The
                ' parameter is used only to find the drive below.
                FullFileName = String.Format("{0}\{1}", Me.TreeViewFolders.SelectedItem.Path, lviItem.Text)

                ' An item whose file no longer exists gets no columns at all and does not advance
                ' the progress index.
                If IO.File.Exists(FullFileName) Then

                    File = New FileInfo(FullFileName)

                    ' Only these four extensions are analyzed, compared in lower case. Any other
                    ' file gets blank columns but still gets its full path.
                    If File.Extension.ToLower = ".mp3" Or _
                        File.Extension.ToLower = ".wma" Or _
                        File.Extension.ToLower = ".wmv" Or _
                        File.Extension.ToLower = ".wav" Then

                        AudioFormat = AudioGenieModule.Genie.AUDIOAnalyzeFile(FullFileName)

                        ' The first added column is a picture flag: "*" when the tag holds at
                        ' least one picture, otherwise blank.
                        If AudioFormat = AudioFormats.Unknown Then

                            lviItem.SubItems.Add("")

                        Else

                            If AudioFormat = AudioFormats.Wav Then

                                lviItem.SubItems.Add("")

                            ElseIf AudioFormat = AudioFormats.Wma Then

                                ' WMA pictures are counted directly. An MPEG file needs an ID3v2
                                ' tag before its pictures are counted, so an ID3v1-only MP3 shows
                                ' no flag.
                                If Genie.WMAGetPictures() > 0 Then
                                    lviItem.SubItems.Add("*")
                                Else
                                    lviItem.SubItems.Add("")
                                End If

                            ElseIf AudioFormat = AudioFormats.Mpeg Then

                                If Genie.ID3V2Exists() Then
                                    If Genie.ID3V2GetPictures() > 0 Then
                                        lviItem.SubItems.Add("*")
                                    Else
                                        lviItem.SubItems.Add("")
                                    End If
                                Else
                                    lviItem.SubItems.Add("")
                                End If

                            Else

                                lviItem.SubItems.Add("")

                            End If

                        End If

                        ' The columns that follow, in order, are artist, title, duration, album,
                        ' track, year, genre, comment, format, bit rate, sample rate and tag
                        ' version, thirteen counting the picture flag.
                        If AudioFormat <> AudioFormats.Unknown Then

                            lviItem.SubItems.Add(Genie.AUDIOArtist)         ' Display artist
                            lviItem.SubItems.Add(Genie.AUDIOTitle)          ' Display title
                            ' AUDIOGetDuration is passed to FormatDuration as whole seconds, the
                            ' same unit the player handlers get by dividing milliseconds by 1000.
                            lviItem.SubItems.Add(FormatDuration(CInt(Genie.AUDIOGetDuration), True))          ' Display duration
                            lviItem.SubItems.Add(Genie.AUDIOAlbum)          ' Display album
                            lviItem.SubItems.Add(Genie.AUDIOTrack)          ' Display track
                            lviItem.SubItems.Add(Genie.AUDIOYear)           ' Display year
                            ' A file with only an ID3v1 tag stores genre as a number, so the name
                            ' comes from TranslateGenre. Otherwise Genie's genre text is shown as
                            ' is.
                            If Genie.ID3V1Exists And Genie.ID3V2Exists = False Then     ' Translate numeric value to genre description
                                lviItem.SubItems.Add(TranslateGenre(Genie.ID3V1GenreID))
                            Else
                                lviItem.SubItems.Add(Genie.AUDIOGenre)
                            End If
                            lviItem.SubItems.Add(Genie.AUDIOComment)        ' Display comment
                            ' g_FileFormat is indexed by the AudioFormats value to get the display
                            ' name.
                            lviItem.SubItems.Add(g_FileFormat(AudioFormat))            ' Display file format 
                            ' The bit rate is multiplied by 1000 before formatting, so a reported
                            ' 128 becomes 128000 bits per second.
                            lviItem.SubItems.Add(FormatBitsPerSecond(Genie.AUDIOGetBitrate * 1000))        ' Actualy bit rate (not necessarily constant rate)
                            lviItem.SubItems.Add(FormatHertz(Genie.AUDIOGetSampleRate))      ' Sample rate
                            ' Both tags give "V1/V2" and a single tag gives its version. A WMA
                            ' with no ID3 tag shows "WMA" only when both its artist and title are
                            ' non-empty.
                            If Genie.ID3V1Exists And Genie.ID3V2Exists Then             ' ID3 version
                                lviItem.SubItems.Add("V1/V2")
                            ElseIf Genie.ID3V1Exists Then
                                lviItem.SubItems.Add("V1")
                            ElseIf Genie.ID3V2Exists Then
                                lviItem.SubItems.Add("V2")
                            ElseIf AudioFormat = AudioFormats.Wma And Not (String.IsNullOrEmpty(Genie.WMAArtist) Or String.IsNullOrEmpty(Genie.WMATitle)) Then
                                lviItem.SubItems.Add("WMA")
                            Else
                                lviItem.SubItems.Add("")
                            End If

                        Else        ' Not able to recognize sound format

                            ' Twelve blanks fill every column after the picture flag for an
                            ' unrecognized format, so the full path still lands in the last
                            ' column.
                            lviItem.SubItems.Add("")
                            lviItem.SubItems.Add("")
                            lviItem.SubItems.Add("")
                            lviItem.SubItems.Add("")
                            lviItem.SubItems.Add("")
                            lviItem.SubItems.Add("")
                            lviItem.SubItems.Add("")
                            lviItem.SubItems.Add("")
                            lviItem.SubItems.Add("")
                            lviItem.SubItems.Add("")
                            lviItem.SubItems.Add("")
                            lviItem.SubItems.Add("")
                            lviItem.SubItems.Add("")

                        End If

                    Else      ' Not a sound file

                        ' Thirteen blanks, one per detail column, keep non-sound rows aligned with
                        ' analyzed ones.
                        lviItem.SubItems.Add("")
                        lviItem.SubItems.Add("")
                        lviItem.SubItems.Add("")
                        lviItem.SubItems.Add("")
                        lviItem.SubItems.Add("")
                        lviItem.SubItems.Add("")
                        lviItem.SubItems.Add("")
                        lviItem.SubItems.Add("")
                        lviItem.SubItems.Add("")
                        lviItem.SubItems.Add("")
                        lviItem.SubItems.Add("")
                        lviItem.SubItems.Add("")
                        lviItem.SubItems.Add("")

                    End If ' End of check for sound files

                    'Adding Full-Path to the Listview
                    lviItem.SubItems.Add(File.FullName)

                    Index += 1

                    ' The value is written only until the bar reaches Maximum, so it never goes
                    ' past its range.
                    If ToolStripProgressBarMain.Value <> ToolStripProgressBarMain.Maximum Then
                        ToolStripProgressBarMain.Value = Index
                    End If

                End If

            Next

            Me.ListViewObjects.EndUpdate()

        Catch ex As Exception

            ' On error the list is taken out of update mode before the message, so the partly
            ' filled rows still paint.
            If bUpdating Then
                Me.ListViewObjects.EndUpdate()
            End If
            MessageBox.Show(String.Format("An error occurred in GetFiles: {0}", ex.Message), CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

        ' Find the drive (local or network mapped)
        Dim DriveInfo As New DriveInfo(System.IO.Path.GetPathRoot(folder))

        ' Free space is read from the root of the folder parameter, which covers local drives and
        ' mapped network drives. This code sits outside the Try, so an error here is not caught by
        ' it.
        Dim sDriveFreeSpace As String = ""

        sDriveFreeSpace = FormatBytes(DriveInfo.AvailableFreeSpace)

        ' Strips the analyzing marker and appends the formatted free space to whatever status text
        ' was there before.
        Me.ToolStripStatusLabelStatus.Text = Me.ToolStripStatusLabelStatus.Text.Replace(" Analyzing... ", "") & " (Disk Free Space: " & sDriveFreeSpace & ")"

        ' These resets run after the Try block, so the cursors and progress bar are restored
        ' whether or not analysis failed.
        Me.Cursor = Cursors.Default
        Me.TreeViewFolders.Cursor = Cursors.Default
        Me.ListViewObjects.Cursor = Cursors.Default
        ToolStripProgressBarMain.Visible = False


    End Sub

    ''' <summary>
    ''' Returns the genre names kept in user settings. Settings are reloaded first, so changes saved
    ''' elsewhere are picked up.
    ''' </summary>
    Private Shared Function ReloadGenreList() As System.Collections.Specialized.StringCollection

        ' Built-in names used only to seed settings the first time. Once a Genres collection
        ' exists, this list is ignored, and a user's edits take its place.
        Dim CustomList() As String = { _
            "A Capela", _
            "Acid Jazz", _
            "Acid Punk", _
            "Acid", _
            "Acoustic", _
            "Alternative", _
            "AlternRock", _
            "Ambient", _
            "Anime", _
            "Avantgarde", _
            "Ballad", _
            "Bass", _
            "Beat", _
            "Bebob", _
            "Big Band", _
            "Black Metal", _
            "Bluegrass", _
            "Blues", _
            "Booty Brass", _
            "Brit Pop", _
            "Cabaret", _
            "Celtic", _
            "Chamber Music", _
            "Chanson", _
            "Chorus", _
            "Christian Rap", _
            "Christian Gangsta Rap", _
            "Christian Rock", _
            "Classic Rock", _
            "Classical", _
            "Club-House", _
            "Club", _
            "Comedy", _
            "ContemporaryChristian", _
            "Country", _
            "Crossover", _
            "Cult", _
            "Dance Hall", _
            "Dance", _
            "Darkwave", _
            "Death Metal", _
            "Disco", _
            "Dream", _
            "Drum Solo", _
            "Drum & Bass", _
            "Duet", _
            "Easy Listening", _
            "Electronic", _
            "Ethnic", _
            "Euro-House", _
            "Euro-Techno", _
            "Eurodance", _
            "Fast Fusion", _
            "Folk-Rock", _
            "Folk", _
            "Folklore", _
            "Freestyle", _
            "Funk", _
            "Fusion", _
            "Game", _
            "Gangsta", _
            "Goa", _
            "Gospel", _
            "Gothic Rock", _
            "Gothic", _
            "Grunge", _
            "Hard Rock", _
            "Hardcore", _
            "Heavy Metal", _
            "Hip-Hop", _
            "House", _
            "Humor", _
            "Indie", _
            "Industrial", _
            "Instrumental Pop", _
            "Instrumental Rock", _
            "Instrumental", _
            "Jazz", _
            "Jazz + Funk", _
            "JPop", _
            "Jungle", _
            "Latin", _
            "Lo-Fi", _
            "Meditative", _
            "Merengue", _
            "Metal", _
            "Musical", _
            "National Folk", _
            "Native American", _
            "Negerpunk", _
            "New Age", _
            "New Wave", _
            "Noise", _
            "Oldies", _
            "Opera", _
            "Other", _
            "Polka", _
            "Polsk Punk", _
            "Pop-Folk", _
            "Pop", _
            "Pop / Funk", _
            "Porn Groove", _
            "Power Ballad", _
            "Pranks", _
            "Primus", _
            "Progressive Rock", _
            "Psychedelic Rock", _
            "Psychedelic", _
            "Punk Rock", _
            "Punk", _
            "R&B", _
            "Rap", _
            "Rave", _
            "Reggae", _
            "Retro", _
            "Revival", _
            "Rhytmic Soul", _
            "Rock & Roll", _
            "Rock", _
            "Salsa", _
            "Samba", _
            "Satire", _
            "Showtunes", _
            "Ska", _
            "Slow Jam", _
            "Slow Rock", _
            "Sonata", _
            "Soul", _
            "Sound Clip", _
            "Soundtrack", _
            "Southern Rock", _
            "Space", _
            "Speech", _
            "Swing", _
            "Symphonic Rock", _
            "Symphony", _
            "Synthpop", _
            "Tango", _
            "Techno-Industrial", _
            "Techno", _
            "Terror", _
            "Thrash Metal", _
            "Top 40 ", _
            "Trailer", _
            "Trance", _
            "Tribal", _
            "Trip-Hop", _
            "Vocal" _
        }
        Dim Index As Integer

        My.Settings.Reload()

        Dim GenresCollection As StringCollection = My.Settings.Genres

        ' Seeding happens only when the setting is Nothing. A saved but empty collection is
        ' returned as empty and not reseeded.
        If GenresCollection Is Nothing Then
            GenresCollection = New StringCollection
            For Index = 0 To CustomList.Length - 1
                GenresCollection.Add(CustomList(Index))
            Next
            My.Settings.Genres = GenresCollection
            My.Settings.Save()
        End If

        Return GenresCollection

    End Function

    ''' <summary>
    ''' Replaces the stored genre collection and saves it at once. A Nothing list is ignored and the
    ''' previous setting is kept.
    ''' </summary>
    Private Shared Sub SaveGenreList(ByVal list As StringCollection)

        If list IsNot Nothing Then
            My.Settings.Genres = list
            My.Settings.Save()
        End If

    End Sub

    ''' <summary>
    ''' Plays the specified sound file.
    ''' </summary>
    ''' <param name="fileName">Filename of the sound file.</param>
    ''' <returns>True for success, False for failure.</returns>
    Public Function PlaySoundFile(ByVal fileName As String) As Boolean

        Try

            ' Any file already playing is stopped and closed first, so only one file is ever open
            ' in the shared player.
            _MediaPlayer.StopPlay()
            _MediaPlayer.Close()

            If IO.File.Exists(fileName) Then
                _MediaPlayer.Open(fileName)
            Else
                ' A missing file returns False, the default value of the function result, with the
                ' previous file already closed.
                Exit Function
            End If

            ' Applies the last volume set by AdjustVolume, so the level carries over from file to
            ' file.
            _MediaPlayer.VolumeAll = g_Volume

            _MediaPlayer.Play()

            PlaySoundFile = True

        Catch ex As Exception

            PlaySoundFile = False

        End Try

    End Function

    ''' <summary>
    ''' Plays the specified sound file, starting with the ending part, and waits until it has finished.
    ''' </summary>
    ''' <param name="fileName">The filename of the sound file.</param>
    ''' <returns>True for success, False for failure.</returns>
    Public Function PlaySoundFileEnding(ByVal fileName As String) As Boolean

        ' Unlike PlaySoundFile, this blocks the caller until playback ends, pumping messages so
        ' the form stays responsive.
        Try

            _MediaPlayer.StopPlay()
            _MediaPlayer.Close()

            If IO.File.Exists(fileName) Then
                _MediaPlayer.Open(fileName)
            Else
                Exit Function
            End If

            _MediaPlayer.VolumeAll = g_Volume

            Dim lDuration As Long

            ' Duration is in milliseconds, as the event handlers divide it by 1000 for display.
            lDuration = _MediaPlayer.Duration()

            _MediaPlayer.Play()

            ' Only files longer than ten seconds are sought, to their last ten seconds. A 25000 ms
            ' file starts at 15000 ms, and a 9000 ms file plays from the start.
            If lDuration > 10000L Then
                _MediaPlayer.Seek(lDuration - 10000)
            End If

            ' Busy-waits with DoEvents. Form events, including other clicks, can run inside this
            ' loop.
            While _MediaPlayer.Playing()
                Application.DoEvents()
            End While

            Application.DoEvents()

            _MediaPlayer.StopPlay()
            _MediaPlayer.Close()

            ' Waits until the player reports the file closed, so a caller can touch the file right
            ' after this returns.
            While _MediaPlayer.Opened
                Application.DoEvents()
            End While

            PlaySoundFileEnding = True

        Catch ex As Exception

            PlaySoundFileEnding = False

        End Try

    End Function

    ''' <summary>
    ''' Stop playing the sound file.
    ''' </summary>
    Public Sub StopPlay()

        Try
            If Not _MediaPlayer Is Nothing Then
                _MediaPlayer.StopPlay()
                _MediaPlayer.Close()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Pauses playing the sound file.
    ''' </summary>
    Public Sub PausePlay()

        Try
            If Not _MediaPlayer Is Nothing Then
                _MediaPlayer.Pause()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Adjusts the volume (louder or softer).
    ''' </summary>
    ''' <param name="increase">True for volume up, False for volume down.</param>
    Public Sub AdjustVolume(ByVal increase As Boolean)

        Try
            ' Reads the player's current volume first, so g_Volume follows any change made outside
            ' this method.
            g_Volume = _MediaPlayer.VolumeAll
            If increase Then
                ' Steps by 50 within 0 to 1000. For example, 980 plus 50 becomes 1030 and is
                ' clamped to 1000, and 30 minus 50 is clamped to 0.
                g_Volume += 50
                If g_Volume > 1000 Then
                    g_Volume = 1000
                    _MediaPlayer.VolumeAll = g_Volume
                Else
                    _MediaPlayer.VolumeAll = g_Volume
                End If
            Else
                g_Volume -= 50
                If g_Volume < 0 Then
                    g_Volume = 0
                    _MediaPlayer.VolumeAll = g_Volume
                Else
                    _MediaPlayer.VolumeAll = g_Volume
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

#Region "_MediaPlayer Event Procedures"

    ''' <summary>
    ''' Hides the position and time controls whenever the player closes a file.
    ''' </summary>
    Private Sub _MediaPlayer_CloseFile(ByVal sender As Object, ByVal e As QuasaZo.CloseFileEventArgs) Handles _MediaPlayer.CloseFile

        Me.ToolStripLabelTotalTime.Visible = False
        Me.ToolStripLabelPosition.Visible = False
        Me.ToolStripLabelSlash.Visible = False
        Me.ToolStripSeparatorPosition.Visible = False
        Me.ToolStripTrackBarPosition.Visible = False

    End Sub

    Private Sub _MediaPlayer_OpenFile(ByVal sender As Object, ByVal e As QuasaZo.OpenFileEventArgs) Handles _MediaPlayer.OpenFile

        Me.ToolStripLabelTotalTime.Visible = True
        Me.ToolStripLabelPosition.Visible = True
        Me.ToolStripLabelSlash.Visible = True
        Me.ToolStripSeparatorPosition.Visible = True

        ' Both labels take whole seconds, from the player's milliseconds divided by 1000.
        Me.ToolStripLabelTotalTime.Text = FormatDuration(CInt(_MediaPlayer.Duration / 1000), True)
        Me.ToolStripLabelPosition.Text = FormatDuration(CInt(_MediaPlayer.CurrentPosition / 1000), True)


        Me.ToolStripTrackBarPosition.Visible = True
        ' The trackbar range is set in milliseconds so its Value can be set straight from
        ' CurrentPosition and passed back to Seek.
        Me.ToolStripTrackBarPosition.Maximum = _MediaPlayer.Duration()
        Me.ToolStripTrackBarPosition.Value = 0

    End Sub

    Private Sub _MediaPlayer_PauseFile(ByVal sender As Object, ByVal e As QuasaZo.PauseFileEventArgs) Handles _MediaPlayer.PauseFile
    End Sub

    Private Sub _MediaPlayer_PlayFile(ByVal sender As Object, ByVal e As QuasaZo.PlayFileEventArgs) Handles _MediaPlayer.PlayFile

        ' Position updates run only while playing. StopFile stops the timer again.
        Me.TimerUpdate.Start()

    End Sub

    Private Sub _MediaPlayer_StopFile(ByVal sender As Object, ByVal e As QuasaZo.StopFileEventArgs) Handles _MediaPlayer.StopFile

        Me.TimerUpdate.Stop()

    End Sub

#Region "TimerUpdate Event Procedures"


    Private Sub TimerUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUpdate.Tick

        ' Each tick copies the player position into the label as seconds and into the trackbar as
        ' milliseconds.
        Me.ToolStripLabelPosition.Text = FormatDuration(CInt(_MediaPlayer.CurrentPosition / 1000), True)

        Me.ToolStripTrackBarPosition.Value = _MediaPlayer.CurrentPosition()


    End Sub

#End Region

#End Region

#Region "TimerSave Event Procedure"


    Private Sub TimerSave_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSave.Tick

        ' Stops itself first, so the save runs once per timer start and not on every interval.
        TimerSave.Stop()
        ' Saves by clicking the button, so the same code runs as a manual save.
        ButtonSaveTag.PerformClick()

    End Sub

#End Region

#Region "ToolStripTrackBarPosition Event Procedures"

    Private Sub ToolStripTrackBarPosition_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStripTrackBarPosition.MouseDown

        ' Pauses timer updates while the user drags, so a tick cannot move the thumb under the
        ' mouse.
        Me.TimerUpdate.Stop()

    End Sub

    Private Sub ToolStripTrackBarPosition_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStripTrackBarPosition.MouseUp

        ' Seeks only when a file is open and its duration still covers the trackbar range, so a
        ' range left from another file is not used. The timer restarts either way.
        If (_MediaPlayer.Opened) AndAlso (_MediaPlayer.Duration >= ToolStripTrackBarPosition.Maximum) Then
            _MediaPlayer.Seek(ToolStripTrackBarPosition.Value)
        End If
        Me.TimerUpdate.Start()


    End Sub

#End Region

    ''' <summary>
    ''' Runs the configured external editor on g_FileName and waits for it to exit. It first frees
    ''' the file from the player and, if the user agrees, lifts its read-only attribute for the
    ''' edit.
    ''' </summary>
    Private Sub EditFile()

        Dim bReadOnlyFlag As Boolean
        Dim sErrorMsg As String = ""

        Try

            If Not File.Exists(_AudioEditor) Then

                MessageBox.Show("The Audio Editor cannot be found. Please reset using Options.", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' The stored editor path is cleared, so the user has to set it again in Options.
                _AudioEditor = ""
                Exit Sub

            Else

                Dim oMsgResponse As DialogResult

                ' The player must give up the file before the editor writes it. With prompting on,
                ' answering No leaves the player open and cancels the edit.
                If _MediaPlayer.Opened Then

                    If _PromptToCloseMediaPlayer Then
                        If MessageBox.Show("The Media Player must be stopped and closed before changes can be made to the file." & ControlChars.CrLf & "Do you want to close the Media Player?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            _MediaPlayer.StopPlay()
                            _MediaPlayer.Close()
                            Me.UseWaitCursor = True
                            Cursor.Current = Cursors.WaitCursor
                            ' Waits with DoEvents until the player's close has taken effect.
                            Do While _MediaPlayer.Opened
                                Application.DoEvents()
                            Loop
                            Me.UseWaitCursor = False
                            Cursor.Current = Cursors.Default
                        Else
                            Exit Sub
                        End If
                    Else
                        _MediaPlayer.StopPlay()
                        _MediaPlayer.Close()
                        Me.UseWaitCursor = True
                        Cursor.Current = Cursors.WaitCursor
                        Do While _MediaPlayer.Opened
                            Application.DoEvents()
                        Loop
                        Me.UseWaitCursor = False
                        Cursor.Current = Cursors.Default
                    End If
                End If

                ' Remembers that the file was read-only, so the attribute can be put back after
                ' the edit.
                If (File.GetAttributes(g_FileName) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                    bReadOnlyFlag = True
                    oMsgResponse = MessageBox.Show("The file is read-only. Do you want to edit it anyway?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If oMsgResponse = Windows.Forms.DialogResult.Yes Then
                        File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) And Not FileAttributes.ReadOnly)
                    Else
                        Exit Sub
                    End If
                End If


                Using p As New Process

                    p.StartInfo.FileName = _AudioEditor
                    ' The file name is quoted so paths with spaces reach the editor as one
                    ' argument.
                    p.StartInfo.Arguments = " """ & g_FileName & """"
                    p.StartInfo.CreateNoWindow = True
                    p.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                    p.Start()

                    ' Polls every 500 ms and pumps messages between polls, so the form repaints
                    ' while the editor runs.
                    While p.WaitForExit(500) = False
                        Application.DoEvents()
                    End While
                End Using

                If _AutoSizeColumns Then
                    ResizeListView()
                End If

                ' Turning the selection off and back on, with DoEvents between, raises the
                ' ListView's selection changes again for the edited item.
                g_ListViewItem.Selected = False
                Application.DoEvents()
                g_ListViewItem.Selected = True

                If bReadOnlyFlag Then
                    File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) Or FileAttributes.ReadOnly)
                End If

            End If

        Catch ex As PathTooLongException

            sErrorMsg = ex.Message

        Catch ex As UnauthorizedAccessException

            sErrorMsg = ex.Message

        Catch ex As ArgumentException

            sErrorMsg = ex.Message

        Catch ex As FileNotFoundException

            sErrorMsg = ex.Message

        Catch ex As DirectoryNotFoundException

            sErrorMsg = ex.Message

        Catch ex As IOException

            sErrorMsg = ex.Message

        Catch ex As NotSupportedException

            sErrorMsg = ex.Message

        Finally

            ' The message names only the file part of g_FileName and adds the exception text.
            If Not String.IsNullOrEmpty(sErrorMsg) Then
                MessageBox.Show("Unable to edit file """ & Path.GetFileName(g_FileName) & ControlChars.CrLf & "Additional information: " & sErrorMsg, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' Puts back a read-only attribute that an error left cleared. It is checked first, so
            ' a restore already done above is not repeated.
            If bReadOnlyFlag AndAlso File.Exists(g_FileName) _
                AndAlso (File.GetAttributes(g_FileName) And FileAttributes.ReadOnly) <> FileAttributes.ReadOnly Then
                File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) Or FileAttributes.ReadOnly)
            End If

        End Try

    End Sub

End Class
