' Stand-in for AudioGenieWrapper (AudioGenie2 and AudioFormatID), the wrapper of a native Windows tag
' library that can't be had here. It holds only the members the tag editor (003), the manager (004)
' and the player (008) call, and does their work with TagLibSharp (NuGet). As with the library, one
' instance keeps state: AUDIOAnalyzeFile picks the file every later getter, setter and save works on.
Imports TagLib

Namespace AudioGenieWrapper

    ''' <summary>
    ''' The audio formats AUDIOAnalyzeFile finds, one value per format; the aliases are the names
    ''' the three callers use.
    ''' </summary>
    Public Enum AudioFormatID
        adUnknown = 0
        adMPEG = 1
        adWMA = 2
        adMonkey = 3
        adFLAC = 4
        adWAV = 5
        adOGG = 6
        adMPP = 7
        adAAC = 8
        adMP4 = 9
        AUDIO_ID_MP3 = adMPEG
        AUDIO_ID_WMA = adWMA
        AUDIO_ID_WAV = adWAV
        MPEG1STREAM = adMPEG
        MPEG = adMPEG
        WMA = adWMA
        WAV = adWAV
        afidMPEGLayer3 = adMPEG
        afidWM8 = adWMA
        afidPCM = adWAV
    End Enum

    Public Class AudioGenie2

        Private _File As TagLib.File
        Private _FileName As String = ""
        Private _Format As AudioFormatID
        Private _LastError As String = ""
        ' The tag kinds set in memory since the file was analyzed.
        Private _Edited As TagTypes

        Public Sub New()
        End Sub

        ''' <summary>The library's licence key: nothing here needs one.</summary>
        Public Sub New(ByVal key As String)
        End Sub

        ''' <summary>The library showed a reminder without this key; the stand-in shows none.</summary>
        Public Sub DisablePopupKey(ByVal key As String)
        End Sub

#Region "File and stream"

        ''' <summary>
        ''' Reads fileName and returns its format, found from the content; a missing or non-audio
        ''' file gives adUnknown and an error text.
        ''' </summary>
        Public Function AUDIOAnalyzeFile(ByVal fileName As String) As AudioFormatID
            _File = Nothing
            _FileName = fileName
            _Format = AudioFormatID.adUnknown
            _LastError = ""
            _Edited = TagTypes.None
            Try
                If Not IO.File.Exists(fileName) Then
                    _LastError = "File not found: " & fileName
                    Return _Format
                End If
                Dim format As AudioFormatID = FindFormat(fileName)
                If format = AudioFormatID.adUnknown Then
                    _LastError = "Unknown audio format: " & fileName
                Else
                    _File = TagLib.File.Create(fileName, MimeTypes(format), ReadStyle.Average)
                    _Format = format
                End If
            Catch ex As Exception
                _File = Nothing
                _LastError = ex.Message
            End Try
            Return _Format
        End Function

        Public Function AUDIOFormatIsValid() As Boolean
            Return _File IsNot Nothing
        End Function

        Public Function AUDIOGetLastErrorText() As String
            Return _LastError
        End Function

        ''' <summary>Seconds; -1 when no audio file was analyzed.</summary>
        Public Function AUDIOGetDuration() As Single
            If _File Is Nothing Then Return -1
            Return CSng(_File.Properties.Duration.TotalSeconds)
        End Function

        ''' <summary>Kilobits per second.</summary>
        Public Function AUDIOGetBitrate() As Integer
            Return If(_File Is Nothing, 0, _File.Properties.AudioBitrate)
        End Function

        Public Function AUDIOGetSampleRate() As Integer
            Return If(_File Is Nothing, 0, _File.Properties.AudioSampleRate)
        End Function

        Public Function AUDIOGetChannels() As Integer
            Return If(_File Is Nothing, 0, _File.Properties.AudioChannels)
        End Function

        Public Function AUDIOGetChannelMode() As String
            If _File Is Nothing Then Return ""
            If _Format = AudioFormatID.adMPEG Then
                Select Case MpegHeader().ChannelMode
                    Case Mpeg.ChannelMode.JointStereo : Return "Joint Stereo"
                    Case Mpeg.ChannelMode.DualChannel : Return "Dual Channel"
                    Case Mpeg.ChannelMode.SingleChannel : Return "Mono"
                    Case Else : Return "Stereo"
                End Select
            End If
            Select Case _File.Properties.AudioChannels
                Case 1 : Return "Mono"
                Case 2 : Return "Stereo"
                Case Else : Return ""
            End Select
        End Function

        Public Function MPEGIsVBR() As Boolean
            If _Format <> AudioFormatID.adMPEG Then Return False
            Return MpegHeader().XingHeader.Present OrElse MpegHeader().VBRIHeader.Present
        End Function

        ''' <summary>For example "MPEG 1 Layer III".</summary>
        Public Function MPEGGetVersion() As String
            Dim header As Mpeg.AudioHeader = MpegHeader()
            If _Format <> AudioFormatID.adMPEG Then Return ""
            Select Case header.Version
                Case Mpeg.Version.Version1 : Return "MPEG 1 Layer " & Layers(header.AudioLayer)
                Case Mpeg.Version.Version2 : Return "MPEG 2 Layer " & Layers(header.AudioLayer)
                Case Mpeg.Version.Version25 : Return "MPEG 2.5 Layer " & Layers(header.AudioLayer)
                Case Else : Return ""
            End Select
        End Function

        ''' <summary>The encoder named in the first frame (e.g. "LAME3.100"), or "".</summary>
        Public Function MPEGGetEncoder() As String
            If _Format <> AudioFormatID.adMPEG OrElse _File Is Nothing Then Return ""
            Using stream As New FileStream(_FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                stream.Position = _File.InvariantStartPosition
                Dim data(4095) As Byte
                Dim header As String = System.Text.Encoding.GetEncoding(28591).GetString(data, 0, stream.Read(data, 0, data.Length))
                ' The LAME tag names the encoder in 9 characters, e.g. "LAME3.100".
                Return System.Text.RegularExpressions.Regex.Match(header, "LAME[\x20-\x7E]{0,5}").Value
            End Using
        End Function

#End Region

#Region "Tags"

        ''' <summary>The AUDIO members read the file's own tags (ID3v2 before ID3v1) and write its usual kind.</summary>
        Public Property AUDIOTitle As String
            Get
                Return GetField(TagTypes.None, Function(t) t.Title)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.None, Sub(t) t.Title = value)
            End Set
        End Property

        Public Property AUDIOArtist As String
            Get
                Return GetField(TagTypes.None, Function(t) t.FirstPerformer)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.None, Sub(t) t.Performers = Values(value))
            End Set
        End Property

        Public Property AUDIOAlbum As String
            Get
                Return GetField(TagTypes.None, Function(t) t.Album)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.None, Sub(t) t.Album = value)
            End Set
        End Property

        Public Property AUDIOYear As String
            Get
                Return GetField(TagTypes.None, Function(t) Number(t.Year))
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.None, Sub(t) t.Year = Number(value))
            End Set
        End Property

        Public Property AUDIOComment As String
            Get
                Return GetField(TagTypes.None, Function(t) t.Comment)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.None, Sub(t) t.Comment = value)
            End Set
        End Property

        Public Property AUDIOTrack As String
            Get
                Return GetField(TagTypes.None, Function(t) Number(t.Track))
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.None, Sub(t) t.Track = Number(value))
            End Set
        End Property

        Public Property AUDIOGenre As String
            Get
                Return GetField(TagTypes.None, Function(t) t.FirstGenre)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.None, Sub(t) t.Genres = Values(value))
            End Set
        End Property

        Public Function AUDIOSaveChangesToFile(ByVal fileName As String) As Boolean
            Return SaveTags(fileName, UsualTag())
        End Function

        ''' <summary>Whether the file on disk holds an ID3v1 tag (not the one TagLibSharp keeps in memory).</summary>
        Public Function ID3V1Exists() As Boolean
            Return _File IsNot Nothing AndAlso (_File.TagTypesOnDisk And TagTypes.Id3v1) = TagTypes.Id3v1
        End Function

        Public Function ID3V1GetVersion() As String
            If TagOf(TagTypes.Id3v1) Is Nothing Then Return ""
            Return If(GetField(TagTypes.Id3v1, Function(t) Number(t.Track)) = "", "1.0", "1.1")
        End Function

        Public Property ID3V1Title As String
            Get
                Return GetField(TagTypes.Id3v1, Function(t) t.Title)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.Id3v1, Sub(t) t.Title = value)
            End Set
        End Property

        Public Property ID3V1Artist As String
            Get
                Return GetField(TagTypes.Id3v1, Function(t) t.FirstPerformer)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.Id3v1, Sub(t) t.Performers = Values(value))
            End Set
        End Property

        Public Property ID3V1Album As String
            Get
                Return GetField(TagTypes.Id3v1, Function(t) t.Album)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.Id3v1, Sub(t) t.Album = value)
            End Set
        End Property

        Public Property ID3V1Year As String
            Get
                Return GetField(TagTypes.Id3v1, Function(t) Number(t.Year))
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.Id3v1, Sub(t) t.Year = Number(value))
            End Set
        End Property

        Public Property ID3V1Comment As String
            Get
                Return GetField(TagTypes.Id3v1, Function(t) t.Comment)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.Id3v1, Sub(t) t.Comment = value)
            End Set
        End Property

        Public Property ID3V1Track As String
            Get
                Return GetField(TagTypes.Id3v1, Function(t) Number(t.Track))
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.Id3v1, Sub(t) t.Track = Number(value))
            End Set
        End Property

        ''' <summary>An ID3v1 tag holds only the standard genres; another name is left out.</summary>
        Public Property ID3V1Genre As String
            Get
                Return GetField(TagTypes.Id3v1, Function(t) t.FirstGenre)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.Id3v1, Sub(t) t.Genres = Values(value))
            End Set
        End Property

        ''' <summary>The genre number of the ID3v1 tag, 255 for none.</summary>
        Public Function ID3V1GenreID() As Integer
            Return Genres.AudioToIndex(GetField(TagTypes.Id3v1, Function(t) t.FirstGenre))
        End Function

        Public Function ID3V1SaveChangesToFile(ByVal fileName As String) As Boolean
            Return SaveTags(fileName, TagTypes.Id3v1)
        End Function

        Public Function ID3V1RemoveTagFromFile(ByVal fileName As String) As Boolean
            Return RemoveTag(fileName, TagTypes.Id3v1)
        End Function

        Public Function ID3V2Exists() As Boolean
            Return _File IsNot Nothing AndAlso (_File.TagTypesOnDisk And TagTypes.Id3v2) = TagTypes.Id3v2
        End Function

        ''' <summary>For example "2.3".</summary>
        Public Function ID3V2GetVersion() As String
            Dim tag As Id3v2.Tag = TryCast(TagOf(TagTypes.Id3v2), Id3v2.Tag)
            Return If(tag Is Nothing, "", "2." & tag.Version)
        End Function

        Public ReadOnly Property ID3V2Title As String
            Get
                Return GetField(TagTypes.Id3v2, Function(t) t.Title)
            End Get
        End Property

        Public ReadOnly Property ID3V2Artist As String
            Get
                Return GetField(TagTypes.Id3v2, Function(t) t.FirstPerformer)
            End Get
        End Property

        Public ReadOnly Property ID3V2Album As String
            Get
                Return GetField(TagTypes.Id3v2, Function(t) t.Album)
            End Get
        End Property

        Public ReadOnly Property ID3V2Year As String
            Get
                Return GetField(TagTypes.Id3v2, Function(t) Number(t.Year))
            End Get
        End Property

        Public ReadOnly Property ID3V2Track As String
            Get
                Return GetField(TagTypes.Id3v2, Function(t) Number(t.Track))
            End Get
        End Property

        Public ReadOnly Property ID3V2Genre As String
            Get
                Return GetField(TagTypes.Id3v2, Function(t) t.FirstGenre)
            End Get
        End Property

        ''' <summary>The band/orchestra frame (TPE2).</summary>
        Public ReadOnly Property ID3V2Orchestra As String
            Get
                Return GetField(TagTypes.Id3v2, Function(t) t.FirstAlbumArtist)
            End Get
        End Property

        Public Property ID3V2Composer As String
            Get
                Return GetField(TagTypes.Id3v2, Function(t) t.FirstComposer)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.Id3v2, Sub(t) t.Composers = Values(value))
            End Set
        End Property

        Public Property ID3V2Copyright As String
            Get
                Return GetField(TagTypes.Id3v2, Function(t) t.Copyright)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.Id3v2, Sub(t) t.Copyright = value)
            End Set
        End Property

        Public Function ID3V2SaveChangesToFile(ByVal fileName As String) As Boolean
            Return SaveTags(fileName, TagTypes.Id3v2)
        End Function

        Public Function ID3V2RemoveTagFromFile(ByVal fileName As String) As Boolean
            Return RemoveTag(fileName, TagTypes.Id3v2)
        End Function

        Public ReadOnly Property WMATitle As String
            Get
                Return GetField(TagTypes.Asf, Function(t) t.Title)
            End Get
        End Property

        Public ReadOnly Property WMAArtist As String
            Get
                Return GetField(TagTypes.Asf, Function(t) t.FirstPerformer)
            End Get
        End Property

        Public ReadOnly Property WMAAlbum As String
            Get
                Return GetField(TagTypes.Asf, Function(t) t.Album)
            End Get
        End Property

        Public ReadOnly Property WMAAlbumArtist As String
            Get
                Return GetField(TagTypes.Asf, Function(t) t.FirstAlbumArtist)
            End Get
        End Property

        Public ReadOnly Property WMAComment As String
            Get
                Return GetField(TagTypes.Asf, Function(t) t.Comment)
            End Get
        End Property

        Public ReadOnly Property WMAGenre As String
            Get
                Return GetField(TagTypes.Asf, Function(t) t.FirstGenre)
            End Get
        End Property

        Public ReadOnly Property WMATrackNumber As String
            Get
                Return GetField(TagTypes.Asf, Function(t) Number(t.Track))
            End Get
        End Property

        Public ReadOnly Property WMAYear As String
            Get
                Return GetField(TagTypes.Asf, Function(t) Number(t.Year))
            End Get
        End Property

        Public ReadOnly Property WMAEncodedBy As String
            Get
                Return GetField(TagTypes.Asf, Function(t) CType(t, Asf.Tag).GetDescriptorString("WM/EncodedBy"))
            End Get
        End Property

        Public Property WMAComposer As String
            Get
                Return GetField(TagTypes.Asf, Function(t) t.FirstComposer)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.Asf, Sub(t) t.Composers = Values(value))
            End Set
        End Property

        Public Property WMACopyright As String
            Get
                Return GetField(TagTypes.Asf, Function(t) t.Copyright)
            End Get
            Set(ByVal value As String)
                SetField(TagTypes.Asf, Sub(t) t.Copyright = value)
            End Set
        End Property

        Public Function WMASaveChangesToFile(ByVal fileName As String) As Boolean
            Return SaveTags(fileName, TagTypes.Asf)
        End Function

#End Region

#Region "Pictures (numbered from 1; type 3 is the front cover)"

        Public Function ID3V2GetPictures() As Integer
            Return Pictures(TagTypes.Id3v2).Count
        End Function

        Public Function ID3V2GetPictureArray(ByVal index As Integer) As Byte()
            Return PictureData(TagTypes.Id3v2, index)
        End Function

        Public Function ID3V2GetPicture(ByVal index As Integer, ByVal fileName As String) As Boolean
            Return WritePicture(TagTypes.Id3v2, index, fileName)
        End Function

        ''' <summary>Puts the picture file at index (adds it past the last one); saved by ID3V2SaveChangesToFile.</summary>
        Public Function ID3V2SetPicture(ByVal fileName As String, ByVal description As String, ByVal index As Integer, ByVal pictureType As Integer, ByVal textEncoding As Integer) As Boolean
            ' The textEncoding argument is not passed on, so TagLibSharp picks the description's
            ' text encoding here rather than the caller choosing it as in the library.
            Return SetPicture(TagTypes.Id3v2, fileName, description, index, pictureType)
        End Function

        Public Function ID3V2DeletePicture(ByVal index As Integer) As Boolean
            Return DeletePicture(TagTypes.Id3v2, index)
        End Function

        Public Function WMAGetPictures() As Integer
            Return Pictures(TagTypes.Asf).Count
        End Function

        Public Function WMAGetPictureArray(ByVal index As Integer) As Byte()
            Return PictureData(TagTypes.Asf, index)
        End Function

        Public Function WMAGetPicture(ByVal index As Integer, ByVal fileName As String) As Boolean
            Return WritePicture(TagTypes.Asf, index, fileName)
        End Function

        Public Function WMASetPicture(ByVal fileName As String, ByVal description As String, ByVal index As Integer, ByVal pictureType As Integer) As Boolean
            Return SetPicture(TagTypes.Asf, fileName, description, index, pictureType)
        End Function

        Public Function WMADeletePicture(ByVal index As Integer) As Boolean
            Return DeletePicture(TagTypes.Asf, index)
        End Function

        Private Function Pictures(ByVal kind As TagTypes) As List(Of IPicture)
            Dim tag As TagLib.Tag = TagOf(kind)
            Return New List(Of IPicture)(If(tag Is Nothing, New IPicture() {}, tag.Pictures))
        End Function

        Private Function PictureData(ByVal kind As TagTypes, ByVal index As Integer) As Byte()
            Dim list As List(Of IPicture) = Pictures(kind)
            If index < 1 OrElse index > list.Count Then
                _LastError = "No picture " & index
                Return New Byte() {}
            End If
            Return list(index - 1).Data.Data
        End Function

        Private Function WritePicture(ByVal kind As TagTypes, ByVal index As Integer, ByVal fileName As String) As Boolean
            Try
                Dim data As Byte() = PictureData(kind, index)
                If data.Length = 0 Then Return False
                IO.File.WriteAllBytes(fileName, data)
                Return True
            Catch ex As Exception
                _LastError = ex.Message
                Return False
            End Try
        End Function

        Private Function SetPicture(ByVal kind As TagTypes, ByVal fileName As String, ByVal description As String, ByVal index As Integer, ByVal pictureType As Integer) As Boolean
            Try
                Dim tag As TagLib.Tag = TagOf(kind, True)
                If tag Is Nothing Then
                    _LastError = "This file can't hold that tag."
                    Return False
                End If
                Dim picture As New Picture(fileName) With {.Description = description, .Type = CType(pictureType, PictureType)}
                Dim list As List(Of IPicture) = Pictures(kind)
                If index >= 1 AndAlso index <= list.Count Then list(index - 1) = picture Else list.Add(picture)
                tag.Pictures = list.ToArray
                Return True
            Catch ex As Exception
                _LastError = ex.Message
                Return False
            End Try
        End Function

        Private Function DeletePicture(ByVal kind As TagTypes, ByVal index As Integer) As Boolean
            Dim list As List(Of IPicture) = Pictures(kind)
            If index < 1 OrElse index > list.Count Then
                _LastError = "No picture " & index
                Return False
            End If
            list.RemoveAt(index - 1)
            TagOf(kind).Pictures = list.ToArray
            Return True
        End Function

#End Region

#Region "Helpers"

        ''' <summary>The tag kind a format usually carries, written by AUDIOSaveChangesToFile.</summary>
        Private Function UsualTag() As TagTypes
            Select Case _Format
                Case AudioFormatID.adMPEG, AudioFormatID.adAAC : Return TagTypes.Id3v2
                Case AudioFormatID.adWMA : Return TagTypes.Asf
                Case AudioFormatID.adWAV : Return TagTypes.RiffInfo
                Case AudioFormatID.adFLAC, AudioFormatID.adOGG : Return TagTypes.Xiph
                Case AudioFormatID.adMP4 : Return TagTypes.Apple
                Case Else : Return TagTypes.Ape
            End Select
        End Function

        ''' <summary>
        ''' The tag of one kind (None: the file's combined tag), or Nothing. To read, a kind must be
        ''' on disk or set since the analysis: TagLibSharp keeps ID3v1 and ID3v2 copies of each other
        ''' in memory for every MP3. Create makes the tag in memory for a setter.
        ''' </summary>
        Private Function TagOf(ByVal kind As TagTypes, Optional ByVal create As Boolean = False) As TagLib.Tag
            If _File Is Nothing Then Return Nothing
            If create Then _Edited = _Edited Or If(kind = TagTypes.None, UsualTag(), kind)
            If kind = TagTypes.None Then
                If create Then _File.GetTag(UsualTag(), True)
                Return _File.Tag
            End If
            If Not create AndAlso ((_File.TagTypesOnDisk Or _Edited) And kind) = TagTypes.None Then Return Nothing
            Return _File.GetTag(kind, create)
        End Function

        Private Function GetField(ByVal kind As TagTypes, ByVal read As Func(Of TagLib.Tag, String)) As String
            Dim tag As TagLib.Tag = TagOf(kind)
            Return If(tag Is Nothing, "", If(read(tag), ""))
        End Function

        Private Sub SetField(ByVal kind As TagTypes, ByVal write As Action(Of TagLib.Tag))
            Dim tag As TagLib.Tag = TagOf(kind, True)
            If tag IsNot Nothing Then write(tag)
        End Sub

        ''' <summary>
        ''' Writes the analyzed file's tags of the kinds it already has on disk and of kind, drops
        ''' the others TagLibSharp made in memory, and reads the file again.
        ''' </summary>
        Private Function SaveTags(ByVal fileName As String, ByVal kind As TagTypes) As Boolean
            Try
                If _File Is Nothing OrElse Not SameFile(fileName, _FileName) Then
                    _LastError = "The file was not analyzed: " & fileName
                    Return False
                End If
                _File.RemoveTags(_File.TagTypes And Not (_File.TagTypesOnDisk Or kind))
                _File.Save()
                AUDIOAnalyzeFile(fileName)
                Return True
            Catch ex As Exception
                _LastError = ex.Message
                Return False
            End Try
        End Function

        Private Function RemoveTag(ByVal fileName As String, ByVal kind As TagTypes) As Boolean
            Try
                AUDIOAnalyzeFile(fileName)
                If _File Is Nothing Then Return False
                _File.RemoveTags((_File.TagTypes And Not _File.TagTypesOnDisk) Or kind)
                _File.Save()
                AUDIOAnalyzeFile(fileName)
                Return True
            Catch ex As Exception
                _LastError = ex.Message
                Return False
            End Try
        End Function

        Private Function MpegHeader() As Mpeg.AudioHeader
            If _File IsNot Nothing Then
                For Each codec As ICodec In _File.Properties.Codecs
                    If TypeOf codec Is Mpeg.AudioHeader Then Return CType(codec, Mpeg.AudioHeader)
                Next
            End If
            Return Mpeg.AudioHeader.Unknown
        End Function

        Private Shared Function Layers(ByVal layer As Integer) As String
            Return If(layer >= 1 AndAlso layer <= 3, New String("I"c, layer), "")
        End Function

        Private Shared Function SameFile(ByVal first As String, ByVal second As String) As Boolean
            Return String.Equals(first.Replace("\", "/"), second.Replace("\", "/"), StringComparison.OrdinalIgnoreCase)
        End Function

        Private Shared Function Values(ByVal value As String) As String()
            Return If(String.IsNullOrEmpty(value), New String() {}, New String() {value})
        End Function

        Private Shared Function Number(ByVal value As UInteger) As String
            Return If(value = 0, "", value.ToString)
        End Function

        ''' <summary>The leading digits of value ("3/12" gives 3), 0 for none.</summary>
        Private Shared Function Number(ByVal value As String) As UInteger
            Dim result As UInteger
            UInteger.TryParse(System.Text.RegularExpressions.Regex.Match(If(value, "").Trim, "^\d+").Value, result)
            Return result
        End Function

        Private Shared ReadOnly MimeTypes As New Dictionary(Of AudioFormatID, String) From {
            {AudioFormatID.adMPEG, "taglib/mp3"}, {AudioFormatID.adWMA, "taglib/wma"},
            {AudioFormatID.adMonkey, "taglib/ape"}, {AudioFormatID.adFLAC, "taglib/flac"},
            {AudioFormatID.adWAV, "taglib/wav"}, {AudioFormatID.adOGG, "taglib/ogg"},
            {AudioFormatID.adMPP, "taglib/mpc"}, {AudioFormatID.adAAC, "taglib/aac"},
            {AudioFormatID.adMP4, "taglib/m4a"}}

        ''' <summary>The format from the file's first bytes, after an ID3v2 tag if there is one.</summary>
        Private Shared Function FindFormat(ByVal fileName As String) As AudioFormatID
            Using stream As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Dim head(11) As Byte
                Dim count As Integer = stream.Read(head, 0, head.Length)
                If count = head.Length AndAlso Ascii(head, 0, 3) = "ID3" Then
                    stream.Position = 10 + (CInt(head(6)) << 21 Or CInt(head(7)) << 14 Or CInt(head(8)) << 7 Or head(9)) + If((head(5) And &H10) <> 0, 10, 0)
                    count = stream.Read(head, 0, head.Length)
                End If
                If count < 4 Then Return AudioFormatID.adUnknown
                Select Case True
                    Case Ascii(head, 0, 4) = "RIFF" AndAlso Ascii(head, 8, 4) = "WAVE" : Return AudioFormatID.adWAV
                    Case Ascii(head, 0, 4) = "fLaC" : Return AudioFormatID.adFLAC
                    Case Ascii(head, 0, 4) = "OggS" : Return AudioFormatID.adOGG
                    Case Ascii(head, 0, 4) = "MAC " : Return AudioFormatID.adMonkey
                    Case Ascii(head, 0, 4) = "MPCK", Ascii(head, 0, 3) = "MP+" : Return AudioFormatID.adMPP
                    Case Ascii(head, 4, 4) = "ftyp" : Return AudioFormatID.adMP4
                    Case head(0) = &H30 AndAlso head(1) = &H26 AndAlso head(2) = &HB2 AndAlso head(3) = &H75 : Return AudioFormatID.adWMA
                    Case head(0) = &HFF AndAlso (head(1) And &HE0) = &HE0
                        ' Layer bits 00 mark an AAC (ADTS) stream, the others MPEG layers III to I.
                        Return If((head(1) And &H6) = 0, AudioFormatID.adAAC, AudioFormatID.adMPEG)
                    Case Else : Return AudioFormatID.adUnknown
                End Select
            End Using
        End Function

        Private Shared Function Ascii(ByVal data As Byte(), ByVal index As Integer, ByVal count As Integer) As String
            Return System.Text.Encoding.ASCII.GetString(data, index, count)
        End Function

#End Region

    End Class

End Namespace
