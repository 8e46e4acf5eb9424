' Shows the properties of the file named in PublicMethods.g_FileName: file-system details,
' version-resource fields and the shell icon, plus, for MP3, WAV and WMA files, audio properties,
' tags and embedded album art read through Genie. Load fills every control while _Initializing is
' True, so the change handlers only react to the user's own edits. Those edits set shared flags in
' PublicMethods. OK builds g_NewFileName when the name was edited, and Cancel clears all three
' flags. The dialog changes nothing on disk; the caller reads the flags after DialogResult.
Imports System.IO
Public Class PropertiesDialog
    ''' <summary>
    ''' True only while Load fills controls. Setting Checked or Text there can raise CheckedChanged
    ''' or TextChanged, and this flag stops those events from being recorded as user changes.
    ''' </summary>
    Private _Initializing As Boolean

    'set some defaults when the form loads
    Private Sub PropertiesDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Set before any control is touched, because the assignments below can raise the change
        ' handlers.
        _Initializing = True

        ' Used only for GetLargeIcon further down.
        Dim osNativeMethods As New NativeMethods

        Dim memImage As MemoryStream
        Dim picImage As Image

        ' Both images start empty, so a missing or non-audio file shows no leftover icon or album
        ' art.
        PictureBoxFile.BackgroundImage = Nothing
        PictureBoxAlbumArt.Image = Nothing

        TabControlProperties.SelectedTab = TabPageGeneral

        ClearLabels()
        ' The audio panel is enabled only in the audio branch below; otherwise it stays disabled
        ' with blank labels.
        PanelAudioProperties.Enabled = False

        ' For a missing file only the cleared labels remain, and control still reaches the reset
        ' of _Initializing at the end.
        If System.IO.File.Exists(PublicMethods.g_FileName) = True Then

            Me.Text = Path.GetFileName(PublicMethods.g_FileName) & " Properties"
            TextBoxFileName.Text = Path.GetFileName(PublicMethods.g_FileName)

            Dim ioFileInfo As FileInfo
            ioFileInfo = New FileInfo(PublicMethods.g_FileName)

            TextBoxLocation.Text = ioFileInfo.DirectoryName.Trim()
            ' "#,0" groups thousands, so 1234567 shows as "1,234,567". For a zero-byte file it
            ' prints "0", giving "(0 bytes)".
            LabelSize.Text = PublicMethods.FormatBytes(ioFileInfo.Length) & " (" & _
                ioFileInfo.Length.ToString("#,0") & " bytes)"

            ' Each timestamp is local time, shown as the long date and then the long time,
            ' separated by a comma.
            LabelAccessed.Text = ioFileInfo.LastAccessTime.ToLongDateString & ", " & _
                ioFileInfo.LastAccessTime.ToLongTimeString
            LabelCreated.Text = ioFileInfo.CreationTime.ToLongDateString & ", " & _
                ioFileInfo.CreationTime.ToLongTimeString
            LabelModified.Text = ioFileInfo.LastWriteTime.ToLongDateString & ", " & _
                ioFileInfo.LastWriteTime.ToLongTimeString

            'set read only
            If (ioFileInfo.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                ' A read-only file also locks the name box. The Window back color keeps it white
                ' instead of the grey a read-only TextBox gets by default.
                CheckBoxReadOnly.Checked = True
                TextBoxFileName.ReadOnly = True
                TextBoxFileName.BackColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.Window)
            Else
                CheckBoxReadOnly.Checked = False
                TextBoxFileName.ReadOnly = False
            End If

            'set hidden
            If (ioFileInfo.Attributes And FileAttributes.Hidden) = FileAttributes.Hidden Then
                CheckBoxHidden.Checked = True
            Else
                CheckBoxHidden.Checked = False
            End If


            ' Files without a version resource, such as most audio files, return Nothing for these
            ' fields, so the labels show empty.
            Dim fviFileVersionInfo As FileVersionInfo
            fviFileVersionInfo = FileVersionInfo.GetVersionInfo(PublicMethods.g_FileName)

            LabelCompanyName.Text = fviFileVersionInfo.CompanyName
            LabelProductName.Text = fviFileVersionInfo.ProductName
            LabelProductVersion.Text = fviFileVersionInfo.ProductVersion
            LabelCopyright.Text = fviFileVersionInfo.LegalCopyright
            LabelTrademark.Text = fviFileVersionInfo.LegalTrademarks
            LabelFileVersion.Text = fviFileVersionInfo.FileVersion
            LabelInternalName.Text = fviFileVersionInfo.InternalName
            LabelOriginalFilename.Text = fviFileVersionInfo.OriginalFilename
            LabelFileDescription.Text = fviFileVersionInfo.FileDescription
            LabelComments.Text = fviFileVersionInfo.Comments

            'get the largest icon
            If osNativeMethods.GetLargeIcon(PublicMethods.g_FileName) IsNot Nothing Then
                ImageListIconConverter.Images.Clear()
                ImageListIconConverter.Images.Add(osNativeMethods.GetLargeIcon(PublicMethods.g_FileName))
                PictureBoxFile.BackgroundImage = ImageListIconConverter.Images(0)
            Else
                PictureBoxFile.BackgroundImage = PublicMethods.AssociatedImage(PublicMethods.g_FileName, 32)
            End If

            'get the audio info if its an mp3, wav or wma
            If PublicMethods.g_AudioFormat = PublicMethods.AudioFormats.Mpeg Or _
                PublicMethods.g_AudioFormat = PublicMethods.AudioFormats.Wav Or _
                PublicMethods.g_AudioFormat = PublicMethods.AudioFormats.Wma Then

                PanelAudioProperties.Enabled = True

                Select Case PublicMethods.g_AudioFormat
                    Case PublicMethods.AudioFormats.Mpeg
                        LabelAudioFormat.Text = "MP3"
                    Case PublicMethods.AudioFormats.Wav
                        LabelAudioFormat.Text = "WAV"
                    Case PublicMethods.AudioFormats.Wma
                        LabelAudioFormat.Text = "WMA"
                End Select

                ' CInt rounds the duration to a whole number. The bitrate is multiplied by 1000
                ' before formatting, so a value of 128 is passed as 128000.
                LabelChannels.Text = Genie.AUDIOGetChannels().ToString
                LabelChannelMode.Text = Genie.AUDIOGetChannelMode()
                LabelDuration.Text = PublicMethods.FormatDuration(CInt(Genie.AUDIOGetDuration), True)
                LabelBitRate.Text = PublicMethods.FormatBitsPerSecond(Genie.AUDIOGetBitrate * 1000)
                LabelFrequency.Text = PublicMethods.FormatHertz(Genie.AUDIOGetSampleRate)

                ' VBR applies only to MPEG; WAV and WMA leave the label blank.
                If PublicMethods.g_AudioFormat = PublicMethods.AudioFormats.Mpeg Then
                    If Genie.MPEGIsVBR Then
                        LabelVbr.Text = "Yes"
                    Else
                        LabelVbr.Text = "No"
                    End If
                Else
                    LabelVbr.Text = ""
                End If

                ' A version is shown only for MPEG, and an encoder only for MPEG and WMA.
                Select Case PublicMethods.g_AudioFormat
                    Case PublicMethods.AudioFormats.Mpeg
                        LabelVersion.Text = Genie.MPEGGetVersion
                        LabelEncodedBy.Text = Genie.MPEGGetEncoder
                    Case PublicMethods.AudioFormats.Wav
                        LabelVersion.Text = ""
                        LabelEncodedBy.Text = ""
                    Case PublicMethods.AudioFormats.Wma
                        LabelVersion.Text = ""
                        LabelEncodedBy.Text = Genie.WMAEncodedBy
                End Select


                'Tags
                If Genie.ID3V1Exists And Genie.ID3V2Exists Then
                    LabelTags.Text = "ID3v1 and ID3v2 Tags"
                ElseIf Genie.ID3V1Exists Then
                    LabelTags.Text = "ID3v1 Tag"
                ElseIf Genie.ID3V2Exists Then
                    LabelTags.Text = "ID3v2 Tag"
                ElseIf Not String.IsNullOrEmpty(Genie.WMAArtist) Or _
                    Not String.IsNullOrEmpty(Genie.WMATitle) Then
                    LabelTags.Text = "WMA"
                Else
                    LabelTags.Text = ""
                End If

                'Artist, Etc
                LabelArtist.Text = Genie.AUDIOArtist
                LabelTitle.Text = Genie.AUDIOTitle
                LabelAlbum.Text = Genie.AUDIOAlbum
                LabelTrack.Text = Genie.AUDIOTrack

                ' Reset so the outer Catch can tell whether a stream was created before the
                ' failure.
                memImage = Nothing
                picImage = Nothing
                Try

                    ' ID3v2 art takes precedence; WMA pictures are consulted only when no ID3v2
                    ' tag exists. Only the picture at index 1 is shown.
                    If Genie.ID3V2Exists Then
                        If Genie.ID3V2GetPictures > 0 Then
                            memImage = New MemoryStream(Genie.ID3V2GetPictureArray(1))

                            ' GDI+ needs the source stream to stay open for the Image's lifetime,
                            ' so memImage is not disposed when decoding succeeds.
                            picImage = Image.FromStream(memImage, True)
                            Try
                                PictureBoxAlbumArt.Image = picImage
                                PictureBoxAlbumArt.Visible = True
                            Catch ex As Exception
                                PictureBoxAlbumArt.Image = Nothing
                                PictureBoxAlbumArt.Visible = False
                            End Try
                        Else
                            PictureBoxAlbumArt.Image = Nothing
                            PictureBoxAlbumArt.Visible = False
                        End If

                    ElseIf Genie.WMAGetPictures > 0 Then

                        memImage = New MemoryStream(Genie.WMAGetPictureArray(1))

                        picImage = Image.FromStream(memImage, True)
                        Try
                            PictureBoxAlbumArt.Image = picImage
                            PictureBoxAlbumArt.Visible = True
                        Catch ex As Exception
                            PictureBoxAlbumArt.Image = Nothing
                            PictureBoxAlbumArt.Visible = False
                        End Try
                    Else
                        PictureBoxAlbumArt.Image = Nothing
                        PictureBoxAlbumArt.Visible = False
                    End If
                Catch ex As Exception

                    ' Reached when, for example, FromStream rejects data that is not a valid
                    ' image. The stream is released and the art box keeps the empty image set at
                    ' the start of Load.
                    If memImage IsNot Nothing Then
                        memImage.Dispose()
                    End If

                End Try

            End If

        End If

        ' From here on, control changes come from the user and set the PublicMethods flags.
        _Initializing = False

    End Sub

    ''' <summary>
    ''' Only the new path is computed; renaming is left to the caller. The original folder is joined
    ''' with the trimmed name, so C:\Music\a.mp3 edited to "b.mp3 " gives C:\Music\b.mp3.
    ''' </summary>
    Private Sub ButtonOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOk.Click

        If PublicMethods.g_FileNameChanged = True Then
            PublicMethods.g_NewFileName = Path.GetDirectoryName(PublicMethods.g_FileName) & "\" & TextBoxFileName.Text.Trim
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        ' Cleared so that a cancelled dialog reports no changes, even after the user edited and
        ' then reverted.
        PublicMethods.g_FileNameChanged = False
        PublicMethods.g_HiddenChanged = False
        PublicMethods.g_ReadOnlyChanged = False

        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each user toggle sets the flag, even one back to the original state. Unchecking unlocks the
    ''' name box but leaves its back color as set.
    ''' </summary>
    Private Sub CheckBoxReadOnly_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxReadOnly.CheckedChanged

        If _Initializing = False Then

            PublicMethods.g_ReadOnlyChanged = True
            If CheckBoxReadOnly.Checked Then
                TextBoxFileName.ReadOnly = True
                TextBoxFileName.BackColor = Drawing.Color.FromKnownColor(Drawing.KnownColor.Window)
            Else
                TextBoxFileName.ReadOnly = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Only records that the box was toggled; its final state is read from CheckBoxHidden by
    ''' whoever applies it.
    ''' </summary>
    Private Sub CheckBoxHidden_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxHidden.CheckedChanged

        If _Initializing = False Then
            PublicMethods.g_HiddenChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Any user keystroke marks the name as changed, even if the text ends up the same as the
    ''' original.
    ''' </summary>
    Private Sub TextBoxFileName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxFileName.TextChanged

        If _Initializing = False Then
            PublicMethods.g_FileNameChanged = True
        End If

    End Sub

    ''' <summary>
    ''' Blanks the labels Load may fill from version or audio data. The location, size and date
    ''' controls and the name box are not cleared here; they are set only when the file exists.
    ''' </summary>
    Private Sub ClearLabels()
        LabelAlbum.Text = ""
        LabelArtist.Text = ""
        LabelAudioFormat.Text = ""
        LabelBitRate.Text = ""
        LabelChannelMode.Text = ""
        LabelChannels.Text = ""
        LabelComments.Text = ""
        LabelCompanyName.Text = ""
        LabelCopyright.Text = ""
        LabelDuration.Text = ""
        LabelEncodedBy.Text = ""
        LabelFileDescription.Text = ""
        LabelFileVersion.Text = ""
        LabelFrequency.Text = ""
        LabelInternalName.Text = ""
        LabelOriginalFilename.Text = ""
        LabelProductName.Text = ""
        LabelProductVersion.Text = ""
        LabelTags.Text = ""
        LabelTitle.Text = ""
        LabelTrack.Text = ""
        LabelTrademark.Text = ""
        LabelVbr.Text = ""
        LabelVersion.Text = ""
    End Sub


End Class
