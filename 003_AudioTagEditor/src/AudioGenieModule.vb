''' <summary>
''' Holds the single shared tag-library instance, Genie, and the operations that read or change a
''' file's tags through it. ChangeAudioItem analyzes the file named in a list row and rewrites that
''' row's columns from the library's results. The delete routines act on g_ListViewItem, ask the
''' user first, and write the change straight to the file. Each operation analyzes the file before
''' reading its tag data and again after changing it, so g_AudioFormat and the shared instance
''' describe the file's current state for the code that runs next.
''' </summary>
Module AudioGenieModule

    ''' <summary>
    ''' One instance serves the whole program, so its reported values belong to whichever file was
    ''' analyzed last.
    ''' </summary>
    Public Genie As New AudioGenieWrapper.AudioGenie2

    Public Sub ChangeAudioItem(ByVal item As ListViewItem)

        Dim id3v2 As String = ""
        ' The row's full-path column picks the file, and the path is also stored in g_FileName for
        ' later readers such as the album art form.
        g_FileName = item.SubItems(PublicMethods.SubItems.FullName).Text
        g_AudioFormat = Genie.AUDIOAnalyzeFile(g_FileName)

        item.SubItems(PublicMethods.SubItems.AudioFormat).Text = g_FileFormat(g_AudioFormat)
        item.SubItems(PublicMethods.SubItems.Title).Text = Genie.AUDIOTitle
        item.SubItems(PublicMethods.SubItems.Artist).Text = Genie.AUDIOArtist
        item.SubItems(PublicMethods.SubItems.Album).Text = Genie.AUDIOAlbum
        item.SubItems(PublicMethods.SubItems.Track).Text = Genie.AUDIOTrack
        item.SubItems(PublicMethods.SubItems.Year).Text = Genie.AUDIOYear
        item.SubItems(PublicMethods.SubItems.Genre).Text = Genie.AUDIOGenre
        item.SubItems(PublicMethods.SubItems.Comment).Text = Genie.AUDIOComment
        ' The library's bitrate is scaled by 1000 before formatting, so a reading of 128 is passed
        ' on as 128000.
        item.SubItems(PublicMethods.SubItems.BitRate).Text = FormatBitsPerSecond(CInt(Genie.AUDIOGetBitrate * 1000))
        item.SubItems(PublicMethods.SubItems.Frequency).Text = FormatHertz(Genie.AUDIOGetSampleRate)
        ' CInt rounds the duration to a whole number before formatting.
        item.SubItems(PublicMethods.SubItems.Duration).Text = FormatDuration(CInt(Genie.AUDIOGetDuration), True)


        ' The Tags column collects one "id3v" entry per tag present, each followed by ", ".
        If Genie.ID3V1Exists Then
            id3v2 &= "id3v" & Genie.ID3V1GetVersion & ", "
        Else
            id3v2 &= ""
        End If

        If Genie.ID3V2Exists Then
            id3v2 &= "id3v" & Genie.ID3V2GetVersion & ", "
        Else
            id3v2 &= ""
        End If


        ' Drops the trailing ", " from the last entry, so "id3vA, id3vB, " becomes "id3vA, id3vB";
        ' an empty string fails the length test and stays empty.
        If id3v2.Length > 1 Then
            id3v2 = id3v2.Substring(0, id3v2.Length - 2)
        End If

        item.SubItems(PublicMethods.SubItems.Tags).Text = id3v2

    End Sub

    Public Sub DeleteID3v1Tag()
        ' Does nothing when no row is selected.
        If g_ListViewItem Is Nothing Then Exit Sub
        Dim response As Integer
        Dim title As String
        Dim fileName As String

        title = g_ListViewItem.Text
        fileName = g_ListViewItem.SubItems(PublicMethods.SubItems.FullName).Text

        ' Chr(13) puts the title on its own line in the prompt.
        response = MessageBox.Show("Do you really want to remove the ID3v1-Tag for " & Chr(13) & title & "?", _
                                   "Tag Removal", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' The Integer from MessageBox.Show is compared with MsgBoxResult.Yes; DialogResult.Yes and
        ' MsgBoxResult.Yes share the value 6, so the test matches a Yes click.
        If response = MsgBoxResult.Yes Then
            If Not Genie.ID3V1RemoveTagFromFile(fileName) Then
                MessageBox.Show("An error occurred while removing:" & vbCrLf & Genie.AUDIOGetLastErrorText, _
                                "Error removing the ID3v1-Tag", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ' The file is re-analyzed even when the user answers No or the removal fails.
        g_AudioFormat = Genie.AUDIOAnalyzeFile(fileName)

    End Sub

    Public Sub DeleteID3v2Tag()
        If g_ListViewItem Is Nothing Then Exit Sub
        Dim response As Integer
        Dim title As String
        Dim fileName As String

        title = g_ListViewItem.Text
        fileName = g_ListViewItem.SubItems(PublicMethods.SubItems.FullName).Text

        response = MessageBox.Show("Do you really want to remove the ID3v2-Tag for " & Chr(13) & title & "?", _
                                   "Tag Removal", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If response = MsgBoxResult.Yes Then
            If Not Genie.ID3V2RemoveTagFromFile(fileName) Then
                MessageBox.Show("An error occurred while removing:" & vbCrLf & Genie.AUDIOGetLastErrorText, _
                                "Error removing the ID3v2-Tag", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ' As with ID3v1, re-analysis runs on every path so shared state matches the file on disk.
        g_AudioFormat = Genie.AUDIOAnalyzeFile(fileName)

    End Sub

    Public Sub DeletePicture()
        If g_ListViewItem Is Nothing Then Exit Sub
        Dim response As Integer
        Dim title As String
        Dim fileName As String

        title = g_ListViewItem.Text
        fileName = g_ListViewItem.SubItems(PublicMethods.SubItems.FullName).Text

        ' Analysis happens before the prompt so the format and ID3V2Exists checks below describe
        ' this file.
        g_AudioFormat = Genie.AUDIOAnalyzeFile(fileName)

        response = MessageBox.Show("Do you really want to remove the picture for " & Chr(13) & title & "?", _
                          "Picture Removal", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If response = MsgBoxResult.Yes Then
            ' Mpeg and Wma files with an ID3v2 tag lose their first ID3v2 picture; an Mpeg file
            ' without such a tag falls through both branches, and nothing is removed and no
            ' message is shown.
            If (g_AudioFormat = AudioFormats.Mpeg Or g_AudioFormat = AudioFormats.Wma) And Genie.ID3V2Exists Then
                If Genie.ID3V2GetPictures > 0 Then
                    ' Deleting changes only the library's in-memory tag; ID3V2SaveChangesToFile
                    ' below writes it, and each step reports its own failure.
                    Dim success = Genie.ID3V2DeletePicture(1)
                    If Not success Then
                        MessageBox.Show("An error occurred while removing picture:" & vbCrLf & Genie.AUDIOGetLastErrorText, _
                                        "Error removing the Picture", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        success = Genie.ID3V2SaveChangesToFile(fileName)
                        If Not success Then
                            MessageBox.Show("An error occurred while removing picture:" & vbCrLf & Genie.AUDIOGetLastErrorText, _
                                            "Error removing the Picture", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If
            ElseIf g_AudioFormat = AudioFormats.Wma Then
                If Genie.WMAGetPictures > 0 Then
                    ' Picture 1 is deleted and then saved in two steps, matching the ID3v2 branch.
                    Dim success = Genie.WMADeletePicture(1)
                    If Not success Then
                        MessageBox.Show("An error occurred while removing picture:" & vbCrLf & Genie.AUDIOGetLastErrorText, _
                                        "Error removing the Picture", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        success = Genie.WMASaveChangesToFile(fileName)
                        If Not success Then
                            MessageBox.Show("An error occurred while removing picture:" & vbCrLf & Genie.AUDIOGetLastErrorText, _
                                            "Error removing the Picture", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If
                End If
            End If
        End If

        g_AudioFormat = Genie.AUDIOAnalyzeFile(fileName)

    End Sub

End Module
