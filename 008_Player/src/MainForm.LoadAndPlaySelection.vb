' Loads the playlist for the current hour from an XML file, shows its items in ListViewPlaylist,
' cues the first two rows into the two media players and starts player one. LoadCurrentPlaylist
' drives the sequence: it clears both player panels, fills the list through
' LoadXmlPopulateListView, then calls LoadSelection for each player and PlaySelection for player
' one. LoadSelection works out the real file for a row, reads its tag through the shared
' g_SoundTag, may write an RDS file, and then passes the file to LoadPlayerOne or LoadPlayerTwo.
' Those two fill the labels and album art, set the cold flag, and give the file to the player
' without starting it. The list view's sub-items carry row data between these methods: 4 category,
' 5 path, 9 special, 10 icon index and 11 cold marker.
Imports System.Globalization
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms.Application
Imports System.Xml
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.Win32
Imports Microsoft.VisualBasic

Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Form Functions & Routines "

    ''' <summary>
    ''' Returns one player's panel to its idle look. Every progress, tag, time and format control is
    ''' emptied and hidden, the colours go back to their defaults, and the header reads "Not
    ''' Active". Any value other than One or Two changes nothing.
    ''' </summary>
    Private Sub DisablePlayerDisplay(ByVal playerNumber As PlayerNo)
        If playerNumber = PlayerNo.One Then
            ProgressBarPlayer1.Value = 0
            ProgressBarPlayer1.Visible = False
            LabelArtistPlayer1.Text = ""
            LabelArtistPlayer1.Visible = False
            LabelTitlePlayer1.Text = ""
            LabelTitlePlayer1.Visible = False
            LabelAlbumPlayer1.Text = ""
            LabelAlbumPlayer1.Visible = False
            LabelCategoryPlayer1.Text = ""
            LabelCategoryPlayer1.Visible = False
            PictureBoxPlayer1AlbumArt.Visible = False
            PictureBoxPlayer1AlbumArt.Image = Nothing
            LabelTimePlayer1.Text = ""
            LabelTimePlayer1.ForeColor = Color.Lime
            LabelTimePlayer1.Visible = False
            LabelTimeRemainingPlayer1.Text = ""
            LabelFormatPlayer1.ForeColor = Color.Yellow
            LabelFormatPlayer1.Visible = False
            LabelChannelsPlayer1.ForeColor = Color.Yellow
            LabelChannelsPlayer1.Visible = False
            LabelSampleRatePlayer1.ForeColor = Color.Yellow
            LabelSampleRatePlayer1.Visible = False
            LabelBitRatePlayer1.ForeColor = Color.Yellow
            LabelBitRatePlayer1.Visible = False
        ElseIf playerNumber = PlayerNo.Two Then
            ProgressBarPlayer2.Value = 0
            ProgressBarPlayer2.Visible = False
            LabelArtistPlayer2.Text = ""
            LabelArtistPlayer2.Visible = False
            LabelTitlePlayer2.Text = ""
            LabelTitlePlayer2.Visible = False
            LabelAlbumPlayer2.Text = ""
            LabelAlbumPlayer2.Visible = False
            LabelCategoryPlayer2.Text = ""
            LabelCategoryPlayer2.Visible = False
            PictureBoxPlayer2AlbumArt.Visible = False
            PictureBoxPlayer2AlbumArt.Image = Nothing
            LabelTimePlayer2.Text = ""
            LabelTimePlayer2.ForeColor = Color.Lime
            LabelTimePlayer2.Visible = False
            LabelTimeRemainingPlayer2.Text = ""
            LabelFormatPlayer2.ForeColor = Color.Yellow
            LabelFormatPlayer2.Visible = False
            LabelChannelsPlayer2.ForeColor = Color.Yellow
            LabelChannelsPlayer2.Visible = False
            LabelSampleRatePlayer2.ForeColor = Color.Yellow
            LabelSampleRatePlayer2.Visible = False
            LabelBitRatePlayer2.ForeColor = Color.Yellow
            LabelBitRatePlayer2.Visible = False
        End If

        If playerNumber = PlayerNo.One Then
            LabelPlayer1Header.Text = "       Player 1 - Not Active"
            LabelPlayer1Header.ForeColor = Color.LightGray
            LabelTotalPlayer1.Visible = False
            LabelRemainingPlayer1.Visible = False
        ElseIf playerNumber = PlayerNo.Two Then
            LabelPlayer2Header.Text = "       Player 2 - Not Active"
            LabelPlayer2Header.ForeColor = Color.LightGray
            LabelTotalPlayer2.Visible = False
            LabelRemainingPlayer2.Visible = False
        End If

        ' Pumps messages so the cleared panel is repainted before the slower loading work that
        ' follows.
        DoEvents()
    End Sub

    ''' <summary>
    ''' Returns True only when the list was filled and player one was cued and started.
    ''' _PlayListLoaded records the same outcome on the non-exception paths. When an exception is
    ''' caught, the method returns False and leaves _PlayListLoaded as it was.
    ''' </summary>
    Private Function LoadCurrentPlaylist() As Boolean

        Try
            Dim year, month, day, hour, minute As String

            year = System.DateTime.Now.Year.ToString("0000")
            month = System.DateTime.Now.Month.ToString("00")
            day = System.DateTime.Now.Day.ToString("00")
            hour = System.DateTime.Now.Hour.ToString("00")
            ' The minutes are fixed at "00", so any time within an hour points to the same file.
            ' At 14:37 the name is "E" plus the four-digit year, two-digit month and two-digit
            ' day, then "1400.xml".
            minute = "00"

            _PlayerPlaylist =
                g_Location.PlaylistFolder & "\" & "E" & year & month & day & hour & minute & ".xml"

            ' The pause controls stay disabled for the whole load. They are turned on again only
            ' on the success path, so after any failure they remain off.
            PictureBoxPauseNow.Enabled = False
            ContextMenuTrayPauseNow.Enabled = False
            MenuPauseNow.Enabled = False
            _StartHour = System.DateTime.Now.Hour
            ' Gives the next top of the hour. At 14:37:25, adding one hour gives 15:37:25, then
            ' subtracting 37 minutes and 25 seconds gives 15:00:00. Sub-second parts of Now are
            ' not removed.
            _EndTime =
                System.DateTime.Now.AddHours(1.0).AddMinutes(0 - System.DateTime.Now.Minute) _
                    .AddSeconds(0 - System.DateTime.Now.Second)

            DisablePlayerDisplay(PlayerNo.One)
            DisablePlayerDisplay(PlayerNo.Two)

            ' Only the first playlist of the session is logged here, because _Started is set
            ' straight afterwards and never cleared in this file.
            If Not _Started Then _
                LogProgram("First Playlist Started: " & FormatPlayListName(_PlayerPlaylist, False))
            _Started = True

            ' This base time must be set before the list is filled, because each row's displayed
            ' start time is this value plus the seconds of all rows above it.
            If g_SoundPlayer.LocalTime Then
                _PlaylistStartTime = System.DateTime.Now
            Else
                _PlaylistStartTime = System.DateTime.UtcNow
            End If

            If LoadXmlPopulateListView() Then
                ' The row at g_ListViewIndex goes to player one and the next row to player two,
                ' then player one is started. If player one cannot be cued, the playlist is not
                ' loaded. Player two is tried once. Starting is repeated until it returns True,
                ' with messages pumped between tries.
                If Not LoadSelection(g_ListViewIndex, PlayerNo.One) Then
                    _PlayListLoaded = False
                    Return False
                End If
                DoEvents()

                ' The result for player two is ignored. For a one-row playlist the index is past
                ' the end, LoadSelection returns False and player two stays uncued.
                LoadSelection(g_ListViewIndex + 1, PlayerNo.Two)
                DoEvents()

                While Not PlaySelection(PlayerNo.One)
                    DoEvents()
                End While

                UpdateListviewColors()
                UpdateListviewTimes()

                PictureBoxPauseNow.Enabled = True
                ContextMenuTrayPauseNow.Enabled = True
                MenuPauseNow.Enabled = True
                DoEvents()

                _PlayListLoaded = True
                Return True
            Else
                _PlayListLoaded = False
                Return False
            End If
        Catch ex As FileNotFoundException
            ' XmlDocument.Load throws this exception when the hour's file does not exist. Only
            ' this case shows a message to the user; every other failure is just logged.
            MessageBox.Show(
                "The playlist file for the current hour cannot be located in " & g_Location.PlaylistFolder & "." & vbCrLf & vbCrLf & "Please run Manager.",
                CompanyInfo.g_DisplayProductTitle & " Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Catch ex As XmlException
            LogError(CompanyInfo.g_ProgramName, "LoadCurrentPlaylist", ex.Message)
            Return False
        Catch ex As InvalidCastException
            LogError(CompanyInfo.g_ProgramName, "LoadCurrentPlaylist", ex.Message)
            Return False
        Catch ex As Exception
            LogError(CompanyInfo.g_ProgramName, "LoadCurrentPlaylist", ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills ListViewPlaylist from the file named by _PlayerPlaylist and resets g_ListViewIndex to
    ''' the first row. It reads child elements of a root node called "playlist", matched in any
    ''' letter case. Every item must contain Number, Special, IconIndex, Seconds, Artist, Title,
    ''' Category and Path. A missing element or a value that cannot be converted throws an
    ''' exception, which the caller catches.
    ''' </summary>
    Private Function LoadXmlPopulateListView() As Boolean
        ' The culture's LongTimePattern is used so row start times match the user's regional time
        ' format.
        Dim format As DateTimeFormatInfo = New CultureInfo(CultureInfo.CurrentCulture.LCID).DateTimeFormat

        ListViewPlaylist.Items.Clear()
        g_ListViewIndex = 0

        Dim listViewItem As ListViewItem
        Dim index As Integer

        Dim xmlDocument As XmlDocument = New XmlDocument()
        xmlDocument.Load(_PlayerPlaylist)

        Dim seconds, totalSeconds As Integer
        Dim special As Boolean

        Dim artist, title, category, filePath As String

        Dim count As Integer = 0
        For Each playlistNode As XmlNode In xmlDocument.ChildNodes
            If playlistNode.Name.ToLower() = "playlist" Then
                Dim itemNode As XmlNode
                ' Each child element of the playlist node becomes one list row, in file order. The
                ' row order is the play order, because players are cued by row index.
                For Each itemNode In playlistNode
                    index = CInt(itemNode.Item("Number").InnerText())
                    special = CBool(itemNode.Item("Special").InnerText())
                    Dim iconIndex As Integer = CInt((itemNode.Item("IconIndex").InnerText()))

                    seconds = CInt(itemNode.Item("Seconds").InnerText())
                    artist = itemNode.Item("Artist").InnerText.Trim()
                    title = itemNode.Item("Title").InnerText.Trim()
                    category = itemNode.Item("Category").InnerText.Trim()
                    filePath = itemNode.Item("Path").InnerText.Trim()

                    ' Worked example for two items of 180 and 240 seconds. Row 0 shows the start
                    ' time plus 0 and has total 180. Row 1 shows the start time plus 180 and has
                    ' total 420. The start time is formatted before totalSeconds is increased, so
                    ' column 8 holds each row's end offset.
                    With ListViewPlaylist.Items
                        ' Local or UTC time is already built into _PlaylistStartTime, so every
                        ' branch formats the start time the same way.
                        If g_SoundPlayer.LocalTime Then
                            listViewItem = .Add(" " &
                                                DateAdd(DateInterval.Second, totalSeconds, _PlaylistStartTime) _
                                                    .ToString(format.LongTimePattern))
                            listViewItem.ForeColor = Color.Black
                        ElseIf Not g_SoundPlayer.LocalTime Then
                            listViewItem = .Add(" " &
                                                DateAdd(DateInterval.Second, totalSeconds, _PlaylistStartTime) _
                                                    .ToString(format.LongTimePattern))
                            listViewItem.ForeColor = Color.Black
                        Else
                            listViewItem = .Add(" ")
                            listViewItem.ForeColor = Color.Black
                        End If
                        ' The icon index is used for the row image and also stored as text in
                        ' column 10. LoadSelection reads that column back to pick the status-bar
                        ' icon.
                        listViewItem.ImageIndex = iconIndex
                        totalSeconds += seconds
                        listViewItem.SubItems.Add(StringLibrary.FormatDuration(seconds, True))
                        listViewItem.SubItems.Add(artist)
                        listViewItem.SubItems.Add(title)
                        listViewItem.SubItems.Add(category)
                        listViewItem.SubItems.Add(filePath)
                        listViewItem.SubItems.Add(index.ToString())
                        listViewItem.SubItems.Add(seconds.ToString())
                        listViewItem.SubItems.Add(totalSeconds.ToString())
                        listViewItem.SubItems.Add(special.ToString())
                        listViewItem.SubItems.Add(iconIndex.ToString())

                        ' Column 11 is the cold marker. It is True for special rows and for files
                        ' whose name without extension ends in "~c". LoadPlayerOne and
                        ' LoadPlayerTwo turn it into the player's cold flag.
                        If special Then
                            listViewItem.SubItems.Add(True.ToString())
                        ElseIf Path.GetFileNameWithoutExtension(filePath).EndsWith("~c") Then
                            listViewItem.SubItems.Add(True.ToString())
                        Else
                            listViewItem.SubItems.Add(False.ToString())
                        End If
                    End With

                    count += 1
                Next
            End If
        Next

        ' A file with no playlist node, or an empty one, counts as a failed load. The caller then
        ' marks the playlist as not loaded.
        If count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Prepares one row for the given player without starting playback. It returns False when the
    ''' index is past the last row, when the file is missing, when the player load fails, or on any
    ''' exception. Exceptions are logged.
    ''' </summary>
    Private Function LoadSelection(ByVal listViewIndex As Integer, ByVal playerNumber As PlayerNo) As Boolean
        Dim filename As String = ""
        Dim category As Integer

        Try
            If listViewIndex > ListViewPlaylist.Items.Count - 1 Then Return False

            ' The cold flag is cleared first. That way, any early return leaves it False rather
            ' than carrying over from the previous item.
            If playerNumber = PlayerNo.One Then
                _Player1ColdFlag = False
            ElseIf playerNumber = PlayerNo.Two Then
                _Player2ColdFlag = False
            End If

            filename = ListViewPlaylist.Items(listViewIndex).SubItems(5).Text.Trim()
            ' Paths that begin with ":" skip this existence check. Special rows get a second check
            ' after their file has been resolved below.
            If Not filename.StartsWith(":") AndAlso Not File.Exists(filename) Then
                Return False
            End If

            category = CInt(ListViewPlaylist.Items(listViewIndex).SubItems(10).Text)
            ' The icon index is shown only when it falls within the image list. A larger index
            ' leaves the previous status-bar icon in place.
            If category <= ImageListCategorySmallIcons.Images.Count - 1 Then
                StatusLabelFileName.Image = ImageListCategorySmallIcons.Images(category)
            End If

            ' For special rows, the category text picks a generated time or temperature file. A
            ' category that matches none of the cases keeps the path from column 5. In both cases
            ' the resolved file must exist.
            If CBool(ListViewPlaylist.Items(listViewIndex).SubItems(9).Text) Then
                Select Case ListViewPlaylist.Items(listViewIndex).SubItems(4).Text.Trim()
                    Case ":Time12"
                        filename = Return12HrFilename()
                    Case ":Time24"
                        filename = Return24HrFilename()
                    Case ":Celsius"
                        filename = ReturnCelsiusFilename()
                    Case ":Fahrenheit"
                        filename = ReturnFahrenheitFilename()
                End Select
                StatusLabelFileName.Text = filename
                If Not File.Exists(filename) Then Return False
            Else
                ' Ordinary files show a path shortened to g_DisplayLength. Special rows show the
                ' full resolved path.
                StatusLabelFileName.Text = StringLibrary.ShortenPath(filename, g_DisplayLength)
            End If

            ' g_SoundTag is shared state. Setting FileName here determines what every later tag
            ' read returns, including the reads in LoadPlayerOne and LoadPlayerTwo, so it must not
            ' point to another file before those run.
            g_SoundTag.FileName = filename

            If playerNumber = PlayerNo.One Then
                LabelTimePlayer1.Text = StringLibrary.FormatDuration(g_SoundTag.Seconds, True).Trim()
                LabelFormatPlayer1.Text = g_SoundTag.FileType()
                LabelChannelsPlayer1.Text = g_SoundTag.Channels()
                LabelSampleRatePlayer1.Text = g_SoundTag.SampleRate()
                LabelBitRatePlayer1.Text = g_SoundTag.BitRate()
            ElseIf playerNumber = PlayerNo.Two Then
                LabelTimePlayer2.Text = StringLibrary.FormatDuration(g_SoundTag.Seconds, True).Trim()
                LabelFormatPlayer2.Text = g_SoundTag.FileType()
                LabelChannelsPlayer2.Text = g_SoundTag.Channels()
                LabelSampleRatePlayer2.Text = g_SoundTag.SampleRate()
                LabelBitRatePlayer2.Text = g_SoundTag.BitRate()
            End If

            Dim artist As String = g_SoundTag.Artist.Trim()
            Dim title As String = g_SoundTag.Title.Trim()
            Dim album As String = g_SoundTag.Album.Trim()
            Dim track As String = g_SoundTag.Track

            ' The tag-info menu and button are enabled only when the file has a tag type other
            ' than "none".
            If g_SoundTag.TagType.ToLower() <> "none" Then
                MenuSoundTag.Enabled = True
                ToolStripButtonTagInfo.Enabled = True
            Else
                MenuSoundTag.Enabled = False
                ToolStripButtonTagInfo.Enabled = False
            End If

            If g_SoundPlayer.EnableBalloonTips Then DisplayBalloonTip(filename)

            ' RDS output is written only when RDS support is on and the row is not special. Tagged
            ' files get full metadata. Untagged files get the default title when that option is
            ' on, and empty fields otherwise.
            If g_SoundPlayer.EnableRDSSupport = True And CBool(ListViewPlaylist.Items(listViewIndex).SubItems(9).Text) =
               False Then
                If g_SoundTag.TagType.ToLower() <> "none" Then
                    Dim playlist As String = Path.GetFileNameWithoutExtension(_PlayerPlaylist)
                    Dim remaining As String = LabelPlaylistTimeRemaining.Text
                    ' Counts this row and all rows after it. In a 12-row list at index 3,
                    ' songsQueued is "9" and songPosition is "4".
                    Dim songsQueued As String =
                        (ListViewPlaylist.Items.Count - 1 - listViewIndex + 1).ToString()
                    Dim songPosition As String = (listViewIndex + 1).ToString()
                    Dim time As String = ""

                    If g_SoundPlayer.LocalTime Then
                        time = System.DateTime.Now.ToLongTimeString()
                    Else
                        time = System.DateTime.UtcNow.ToLongTimeString()
                    End If

                    Dim length As String = g_SoundTag.Duration()
                    Dim albumArtist As String = g_SoundTag.AlbumArtist

                    ' The album art is written to a fixed file in the RDS folder. If no art can be
                    ' extracted, that file is deleted and an empty path is passed, so no earlier
                    ' item's picture is sent.
                    Dim rdsFile As String = g_Location.RDSFolder & "\AlbumArt.jpg"
                    Dim result As Boolean = ReturnAlbumArtFile(filename, rdsFile)
                    If Not result Then
                        File.Delete(g_Location.RDSFolder & "\AlbumArt.jpg")
                        rdsFile = ""
                    End If

                    CreateRDSFile(artist, title, albumArtist, album, track, length, playlist, remaining, songsQueued,
                                  songPosition, rdsFile, time)
                ElseIf g_SoundPlayer.EnableRDSSupport = True And g_SoundPlayer.UseDefaultRDSTitle = True Then
                    CreateRDSFile(g_SoundPlayer.DefaultRDSTitle, g_SoundPlayer.DefaultRDSTitle, "", "", "", "", "", "",
                                  "0", "0", "", "")
                Else
                    CreateRDSFile("", "", "", "", "", "", "", "", "0", "0", "", "")
                End If
            End If

            ' The player receives the resolved filename. For special rows this is the generated
            ' announcement file, not the path stored in column 5.
            Select Case playerNumber
                Case PlayerNo.One
                    If Not LoadPlayerOne(filename, listViewIndex) Then Return False
                Case PlayerNo.Two
                    If Not LoadPlayerTwo(filename, listViewIndex) Then Return False
            End Select

            Return True
        Catch ex As Exception
            LogError(CompanyInfo.g_ProgramName, "LoadSelection", ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills player one's panel from g_SoundTag, which LoadSelection has just pointed at fileName.
    ''' It then cues the file in _MediaPlayer1 without playing it. Slot 0 of the _AlbumArt,
    ''' _CurrentPosition and _Duration arrays belongs to player one.
    ''' </summary>
    Private Function LoadPlayerOne(ByVal fileName As String, ByVal listViewIndex As Integer) As Boolean
        Try
            Dim artist As String = g_SoundTag.Artist.Trim()
            Dim title As String = g_SoundTag.Title.Trim()
            Dim album As String = g_SoundTag.Album.Trim()

            LabelArtistPlayer1.Text = artist
            LabelTitlePlayer1.Text = title

            Dim category As String = ListViewPlaylist.Items(listViewIndex).SubItems(4).Text.Trim()
            Dim comment As String = g_SoundTag.Comment.Trim()
            album = g_SoundTag.Album.Trim()

            ' The picture box is detached from the old image before the image is disposed, so the
            ' control never holds a disposed image.
            If _AlbumArt(0) IsNot Nothing Then
                PictureBoxPlayer1AlbumArt.Image = Nothing
                _AlbumArt(0).Dispose()
            End If
            _AlbumArt(0) = Nothing
            _AlbumArt(0) = ReturnAlbumArtImage(fileName)
            If _AlbumArt(0) Is Nothing Then
                PictureBoxPlayer1AlbumArt.Image = Nothing
                PictureBoxPlayer1AlbumArt.Visible = False
                PictureBoxPlayer1AlbumArt.Enabled = False
            Else
                Try
                    PictureBoxPlayer1AlbumArt.Image = _AlbumArt(0)
                    PictureBoxPlayer1AlbumArt.Visible = True
                    PictureBoxPlayer1AlbumArt.Enabled = True
                Catch ex As Exception
                    PictureBoxPlayer1AlbumArt.Image = Nothing
                    PictureBoxPlayer1AlbumArt.Visible = False
                    PictureBoxPlayer1AlbumArt.Enabled = False
                End Try
            End If

            ' The row's category takes precedence over the tag's comment, and only one of them is
            ' shown.
            If Not String.IsNullOrEmpty(category) Then
                LabelCategoryPlayer1.Text = "Category - " & category
            ElseIf Not String.IsNullOrEmpty(comment) Then
                LabelCategoryPlayer1.Text = "Comment - " & comment
            Else
                LabelCategoryPlayer1.Text = ""
            End If

            If Not String.IsNullOrEmpty(album) Then
                LabelAlbumPlayer1.Text = "Album - " & album
            Else
                LabelAlbumPlayer1.Text = ""
            End If

            ' The cold flag is True for special rows and for rows whose column 11 marker is True.
            ' Any other row sets it to False.
            If CBool(ListViewPlaylist.Items(listViewIndex).SubItems(9).Text) Then
                _Player1ColdFlag = True
            ElseIf CBool(ListViewPlaylist.Items(listViewIndex).SubItems(11).Text) Then
                _Player1ColdFlag = True
            Else
                _Player1ColdFlag = False
            End If

            ' The previous media is stopped and closed before the new URL is set. With autoStart
            ' off, setting the URL only cues the file, and PlaySelection starts it later. The
            ' position is reset to 0 for the new item.
            _MediaPlayer1.controls.stop()
            _MediaPlayer1.close()
            _CurrentPosition(0) = 0
            _MediaPlayer1.settings.autoStart = False
            _MediaPlayer1.URL = fileName
            _Duration(0) = _MediaPlayer1.currentMedia.duration
            Return True
        Catch ex As Exception
            LogError(CompanyInfo.g_ProgramName, "LoadPlayerOne", ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Does the same for player two as LoadPlayerOne does for player one, using _MediaPlayer2,
    ''' player two's controls and slot 1 of the shared arrays.
    ''' </summary>
    Private Function LoadPlayerTwo(ByVal fileName As String, ByVal listViewIndex As Integer) As Boolean
        Try
            Dim artist As String = g_SoundTag.Artist.Trim()
            Dim title As String = g_SoundTag.Title.Trim()
            Dim album As String = g_SoundTag.Album.Trim()

            LabelArtistPlayer2.Text = artist
            LabelTitlePlayer2.Text = title

            Dim category As String = ListViewPlaylist.Items(listViewIndex).SubItems(4).Text.Trim()
            Dim comment As String = g_SoundTag.Comment.Trim()
            album = g_SoundTag.Album.Trim()

            ' The image is detached before disposal here as well.
            If _AlbumArt(1) IsNot Nothing Then
                PictureBoxPlayer2AlbumArt.Image = Nothing
                _AlbumArt(1).Dispose()
            End If
            _AlbumArt(1) = Nothing
            _AlbumArt(1) = ReturnAlbumArtImage(fileName)
            If _AlbumArt(1) Is Nothing Then
                PictureBoxPlayer2AlbumArt.Image = Nothing
                PictureBoxPlayer2AlbumArt.Visible = False
                PictureBoxPlayer2AlbumArt.Enabled = False
            Else
                Try
                    PictureBoxPlayer2AlbumArt.Image = _AlbumArt(1)
                    PictureBoxPlayer2AlbumArt.Visible = True
                    PictureBoxPlayer2AlbumArt.Enabled = True
                Catch ex As Exception
                    PictureBoxPlayer2AlbumArt.Image = Nothing
                    PictureBoxPlayer2AlbumArt.Visible = False
                    PictureBoxPlayer2AlbumArt.Enabled = False
                End Try
            End If

            If Not String.IsNullOrEmpty(category) Then
                LabelCategoryPlayer2.Text = "Category - " & category
            ElseIf Not String.IsNullOrEmpty(comment) Then
                LabelCategoryPlayer2.Text = "Comment - " & comment
            Else
                LabelCategoryPlayer2.Text = ""
            End If

            If Not String.IsNullOrEmpty(album) Then
                LabelAlbumPlayer2.Text = "Album - " & album
            Else
                LabelAlbumPlayer2.Text = ""
            End If

            ' Same cold-flag rule as player one, using the row's special and cold-marker columns.
            If CBool(ListViewPlaylist.Items(listViewIndex).SubItems(9).Text) Then
                _Player2ColdFlag = True
            ElseIf CBool(ListViewPlaylist.Items(listViewIndex).SubItems(11).Text) Then
                _Player2ColdFlag = True
            Else
                _Player2ColdFlag = False
            End If

            ' Stops and closes the old media, then cues the new file with autoStart off so it does
            ' not start yet.
            _MediaPlayer2.controls.stop()
            _MediaPlayer2.close()
            _CurrentPosition(1) = 0
            _MediaPlayer2.settings.autoStart = False
            _MediaPlayer2.URL = fileName
            _Duration(1) = _MediaPlayer2.currentMedia.duration
            Return True
        Catch ex As Exception
            LogError(CompanyInfo.g_ProgramName, "LoadPlayerTwo", ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Starts the cued player, waits until it reports playing (five seconds at most), logs the item
    ''' and refreshes the list colours and times.
    ''' </summary>
    Private Function PlaySelection(ByVal playerNumber As PlayerNo) As Boolean
        Try
            Select Case playerNumber
                Case PlayerNo.One
                    EnablePlayerDisplay(PlayerNo.One)
                    ' Mute takes precedence. A muted player starts at volume 0, and _Volume is
                    ' applied otherwise.
                    _MediaPlayer1.settings.volume = _Volume
                    If _Muted Then
                        _MediaPlayer1.settings.volume = 0
                    Else
                        _MediaPlayer1.settings.volume = _Volume
                    End If
                    _MediaPlayer1.controls.play()

                    ' Waits until the playing flag, set outside this method, turns True, for five
                    ' seconds at most. DoEvents lets the player's events run meanwhile. A file that
                    ' never reports playing is then left to the main loop, which finds neither
                    ' player playing and moves on to the next row.
                    Dim startLimit As Date = Date.Now.AddSeconds(5)
                    While Not _Player1Playing AndAlso Date.Now < startLimit
                        DoEvents()
                        Thread.Sleep(100)
                    End While

                    ' The log entry comes from row g_ListViewIndex, not from the row passed to
                    ' LoadSelection. Callers must therefore set that index to the row now playing
                    ' before calling this method. Special rows log a formatted announcement chosen
                    ' by category; other rows log the file name without its extension.
                    With ListViewPlaylist.Items(g_ListViewIndex)
                        If .SubItems(9).Text = True.ToString() Then
                            If .SubItems(4).Text = ":Fahrenheit" Then
                                LogProgram("Announcement: " & ReturnFormattedFahrenheitCheck())
                            ElseIf .SubItems(4).Text = ":Celsius" Then
                                LogProgram("Announcement: " & ReturnFormattedCelsiusCheck())
                            ElseIf .SubItems(4).Text = ":Time12" Or .SubItems(4).Text = ":Time24" Then
                                LogProgram("Announcement: " & ReturnFormattedTimeCheck())
                            Else
                                LogProgram(.SubItems(4).Text)
                            End If
                        Else
                            LogProgram(Path.GetFileNameWithoutExtension(.SubItems(5).Text))
                        End If
                    End With
                Case PlayerNo.Two
                    ' Player two follows the same steps, waiting on _Player2Playing.
                    EnablePlayerDisplay(PlayerNo.Two)
                    _MediaPlayer2.settings.volume = _Volume
                    If _Muted Then
                        _MediaPlayer2.settings.volume = 0
                    Else
                        _MediaPlayer2.settings.volume = _Volume
                    End If
                    _MediaPlayer2.controls.play()

                    Dim startLimit As Date = Date.Now.AddSeconds(5)
                    While Not _Player2Playing AndAlso Date.Now < startLimit
                        DoEvents()
                        Thread.Sleep(100)
                    End While

                    ' Logs the g_ListViewIndex row using the same rules as player one.
                    With ListViewPlaylist.Items(g_ListViewIndex)
                        If .SubItems(9).Text = True.ToString() Then
                            If .SubItems(4).Text = ":Fahrenheit" Then
                                LogProgram("Announcement: " & ReturnFormattedFahrenheitCheck())
                            ElseIf .SubItems(4).Text = ":Celsius" Then
                                LogProgram("Announcement: " & ReturnFormattedCelsiusCheck())
                            ElseIf .SubItems(4).Text = ":Time12" Or .SubItems(4).Text = ":Time24" Then
                                LogProgram("Announcement: " & ReturnFormattedTimeCheck())
                            Else
                                LogProgram(.SubItems(4).Text)
                            End If
                        Else
                            LogProgram(Path.GetFileNameWithoutExtension(.SubItems(5).Text))
                        End If
                    End With
            End Select

            ' Colours and times are refreshed after either player starts.
            UpdateListviewColors()
            UpdateListviewTimes()

            Return True
        Catch ex As Exception
            ' Errors from this method are logged under the name "PlayProgramSelection". The False
            ' return makes LoadCurrentPlaylist call the method again.
            LogError(CompanyInfo.g_ProgramName, "PlayProgramSelection", ex.Message)
            Return False
        End Try
    End Function

#End Region
End Class
