' Reads tag and stream details of one audio file through the shared AudioGenie object
' PublicMethods.g_Genie and returns them as display-ready strings. The path is stored with
' FileName. Each read-only property then calls its matching Return sub. That sub runs GetFileType
' (an AUDIOAnalyzeFile call on the path) and checks AUDIOFormatIsValid. It reads WMA fields, ID3v2
' then ID3v1 fields for MP3, or nothing for WAV into a backing field, which the property returns.
' FileName must therefore be set before any property is read, and each read analyzes the file
' again. Numeric values go through the shared Format helpers.
Imports AudioGenieWrapper
Imports System.Runtime.InteropServices

Friend Class AudioGenie

  ''' <summary>
  ''' Each backing field holds only the value from the latest read of its property. Every getter
  ''' overwrites its field before returning it, so nothing is kept between reads.
  ''' </summary>
  Private _Album As String
  Private _Artist As String
  Private _AlbumArtist As String
  Private _BitRate As String
  Private _Channels As String
  Private _Comment As String
  Private _Composer As String
  Private _Copyright As String
  Private _Duration As String
  Private _FileName As String
  Private _FileType As String
  Private _Genre As String
  Private _SampleRate As String
  ''' <summary>
  ''' _Seconds is the only numeric field. It holds 0 when the duration cannot be read, because
  ''' ReturnSeconds assigns Nothing to it.
  ''' </summary>
  Private _Seconds As Integer
  Private _Title As String
  Private _Track As String
  Private _TagType As String
  Private _Year As String

  ''' <summary>
  ''' Every construction repeats Initialize, which acts on the shared g_Genie rather than on this
  ''' instance.
  ''' </summary>
  Public Sub New()
    Initialize()
  End Sub

  ''' <summary>
  ''' Turns off the library popup on the shared genie. A COMException is reported as the component
  ''' not being registered, and an ArgumentException as a rejected license. In both cases the
  ''' constructor still returns normally. Any other exception type propagates to the caller.
  ''' </summary>
  Private Shared Sub Initialize()

    Try
      PublicMethods.g_Genie.DisablePopupKey("YOUR_AUDIOGENIE_POPUP_KEY")

    Catch ex As COMException
      MessageBox.Show("AudioGenie2 is not registered.", CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
    Catch ex2 As ArgumentException
      MessageBox.Show("Audio Genie license not accepted.", CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

  End Sub

  ''' <summary>
  ''' Write-only and unchecked. The getters pass this path to AUDIOAnalyzeFile or to
  ''' IO.Path.GetFileNameWithoutExtension, so it has to be set before the first property read.
  ''' </summary>
  Public WriteOnly Property FileName() As String
    Set(ByVal value As String)
      _FileName = value

    End Set
  End Property

  ''' <summary>
  ''' Every getter here follows one pattern: call the Return sub to refresh the backing field from
  ''' the file, then return that field. Reading several properties therefore analyzes the same file
  ''' several times.
  ''' </summary>
  Public ReadOnly Property Album() As String
    Get
      ReturnAlbum()
      Return _Album
    End Get
  End Property

  Public ReadOnly Property Artist() As String
    Get
      ReturnArtist()
      Return _Artist
    End Get
  End Property

  Public ReadOnly Property AlbumArtist() As String
    Get
      ReturnAlbumArtist()
      Return _AlbumArtist
    End Get
  End Property

  Public ReadOnly Property BitRate() As String
    Get
      ReturnBitRate()
      Return _BitRate
    End Get
  End Property

  Public ReadOnly Property Channels() As String
    Get
      ReturnChannels()
      Return _Channels
    End Get
  End Property

  Public ReadOnly Property Comment() As String
    Get
      ReturnComment()
      Return _Comment
    End Get
  End Property

  Public ReadOnly Property Composer() As String
    Get
      ReturnComposer()
      Return _Composer
    End Get
  End Property

  Public ReadOnly Property Copyright() As String
    Get
      ReturnCopyright()
      Return _Copyright
    End Get
  End Property

  Public ReadOnly Property Duration() As String
    Get
      ReturnDuration()
      Return _Duration
    End Get
  End Property

  Public ReadOnly Property FileType() As String
    Get
      ReturnFileType()
      Return _FileType
    End Get
  End Property

  Public ReadOnly Property Genre() As String
    Get
      ReturnGenre()
      Return _Genre
    End Get
  End Property

  Public ReadOnly Property SampleRate() As String
    Get
      ReturnSampleRate()
      Return _SampleRate
    End Get
  End Property

  ''' <summary>
  ''' Unlike Duration, which is formatted text, this returns the raw whole-second count, with 0 for
  ''' unreadable or unsupported files.
  ''' </summary>
  Public ReadOnly Property Seconds() As Integer
    Get
      ReturnSeconds()
      Return _Seconds
    End Get
  End Property

  Public ReadOnly Property TagType() As String
    Get
      ReturnTagType()
      Return _TagType
    End Get
  End Property

  Public ReadOnly Property Title() As String
    Get
      ReturnTitle()
      Return _Title
    End Get
  End Property

  Public ReadOnly Property Track() As String
    Get
      ReturnTrack()
      Return _Track
    End Get
  End Property

  Public ReadOnly Property Year() As String
    Get
      ReturnYear()
      Return _Year
    End Get
  End Property

  ''' <summary>
  ''' Convert the given integer, which represents hertz, to its equivalent string.
  ''' </summary>
  Private Shared Function FormatHertz(ByVal hertz As Integer) As String
    ' The GHz test runs first, so the MHz branch only sees values below 1,000,000,000. Negative
    ' input returns "".
    Dim d As Double

    If hertz >= 1000000000 Then
      d = hertz / 1000000000
      Return String.Format("{0:N1}", d) & " GHz"
    ElseIf hertz >= 1000000 And hertz < 1000000000 Then
      d = hertz / 1000000
      Return String.Format("{0:N1}", d) & " MHz"
    ElseIf hertz >= 1000 And hertz < 1000000 Then
      ' Worked example: 44100 gives 44100 / 1000 = 44.1, which is formatted with one decimal as
      ' "44.1 KHz", and 8000 gives "8.0 KHz". The N1 format uses the current culture's separators.
      d = hertz / 1000
      Return String.Format("{0:N1}", d) & " KHz"
    ElseIf hertz >= 0 And hertz <= 1023 Then
      d = hertz
      Return String.Format("{0:N0}", hertz) & " Hz"
    End If

    Return ""
  End Function

  ''' <summary>
  ''' Convert the given integer, which represents bits per second, to its equivalent
  ''' string.
  ''' </summary>
  Private Shared Function FormatBitsPerSecond(ByVal bps As Integer) As String
    Dim d As Double

    ' Each branch divides with /, which yields a Double, and formats with N0, so the scaled value
    ' is rounded to a whole number. For example, 128000 gives "128 Kbps", and 1411000 gives 1.411,
    ' shown as "1 Mbps". Values 1000 to 1023 land in the Kbps branch, so the bps branch only sees
    ' 0 to 999. Negative input returns "".
    If bps >= 1000000000 Then
      d = bps / 1000000000
      Return String.Format("{0:N0}", d) & " Gbps"
    ElseIf bps >= 1000000 And bps <= 999999999 Then
      d = bps / 1000000
      Return String.Format("{0:N0}", d) & " Mbps"
    ElseIf bps >= 1000 And bps <= 999999 Then
      d = bps / 1000
      Return String.Format("{0:N0}", d) & " Kbps"
    ElseIf bps >= 0 And bps <= 1023 Then
      d = bps
      Return String.Format("{0:N0}", bps) & " bps"
    End If

    Return ""
  End Function

  ''' <summary>
  ''' Convert the given integer, which represents seconds, to its equivalent string.
  ''' </summary>
  Private Shared Function FormatDuration(ByVal inSeconds As Integer, ByVal shortTime As Boolean) As String
    ' Splits the total into seconds, minutes and hours of the day, then builds each part so that
    ' leading zero units are dropped and inner units are zero-padded.
    Try

      Dim hh As String = ""
      Dim mm As String = ""
      Dim ss As String = ""
      Dim iHours As Integer
      Dim iMinutes As Integer

      Dim iSeconds As Integer = (inSeconds Mod 60)
      ' In VB the \ operator binds tighter than Mod, so minutes are (inSeconds \ 60) Mod 60 and
      ' hours are (inSeconds \ 3600) Mod 24. Whole days are discarded, so 90000 seconds yields 1
      ' hour.
      iMinutes = CInt(inSeconds \ 60 Mod 60)
      iHours = CInt(inSeconds \ 3600 Mod 24)

      ' hh
      If iHours = 0 Then
        hh = String.Empty
      ElseIf iHours.ToString().Length() = 1 Then
        hh = iHours.ToString & ":"
      ElseIf iHours.ToString().Length() = 2 Then
        hh = iHours.ToString() & ":"
      End If

      ' mm
      If iMinutes = 0 And iHours > 0 Then
        mm = "00:"
      ElseIf iMinutes = 0 And iHours = 0 Then
        mm = ""
      ElseIf iMinutes.ToString().Length() = 1 And iHours > 0 Then
        ' Minutes get a leading zero only when an hour part comes before them. Without hours, a
        ' single-digit minute stays bare: 245 seconds takes the next branch and gives "4:".
        mm = "0" & iMinutes.ToString() & ":"
      ElseIf iMinutes.ToString().Length() = 1 And iHours = 0 Then
        mm = iMinutes.ToString() & ":"
      ElseIf iMinutes.ToString().Length() = 2 Then
        mm = iMinutes.ToString() & ":"
      End If

      ' ss
      If iSeconds = 0 Then
        ss = "00"
      ElseIf iSeconds.ToString().Length() = 1 Then
        ss = "0" & iSeconds.ToString
      ElseIf iSeconds.ToString().Length() = 2 Then
        ss = iSeconds.ToString()
      End If

      ' Under one minute the result keeps a leading colon: 45 gives ":45" and 0 gives ":00".
      If iHours = 0 And iMinutes = 0 Then
        ss = ":" & ss
      End If

      ' The short form drops the hour part. For example, 3725 seconds is "1:02:05" in long form
      ' but "02:05" in short form, while 245 is "4:05" either way.
      If shortTime Then
        Return mm & ss
      Else
        Return hh & mm & ss
      End If

    Catch ex As OverflowException
      Return String.Empty
    End Try
  End Function

  ''' <summary>
  ''' This function should be used to determine the file type.
  ''' </summary>
  Private Function GetFileType() As String
    ' Called first in each Return sub, before any AUDIOFormatIsValid or tag read on the genie. It
    ' maps the three handled format IDs to short names. Any other format gives "", which sends the
    ' caller to its Case Else branch.
    Select Case PublicMethods.g_Genie.AUDIOAnalyzeFile(_FileName)
      Case AudioFormatID.afidMPEGLayer3
        Return "MP3"
      Case AudioFormatID.afidWM8
        Return "WMA"
      Case AudioFormatID.afidPCM
        Return "WAV"
      Case Else
        Return ""
    End Select
  End Function

  Private Sub ReturnAlbum()
    ' For MP3, an ID3v2 tag wins over ID3v1. The three branches cover every combination of the two
    ' Exists flags, so _Album is always assigned. ReturnArtist, ReturnTrack and ReturnYear follow
    ' the same order.
    Select Case GetFileType()
      Case "WMA"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Album = PublicMethods.g_Genie.WMAAlbum Else _Album = ""
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          If PublicMethods.g_Genie.ID3V2Exists = True Then
            _Album = PublicMethods.g_Genie.ID3V2Album
          ElseIf PublicMethods.g_Genie.ID3V1Exists = True Then
            _Album = PublicMethods.g_Genie.ID3V1Album
          ElseIf PublicMethods.g_Genie.ID3V1Exists = False And PublicMethods.g_Genie.ID3V2Exists = False Then
            _Album = ""
          End If
        Else
          _Album = ""
        End If
      Case "WAV"
        _Album = ""
      Case Else
        _Album = ""
    End Select
  End Sub

  Private Sub ReturnArtist()
    Select Case GetFileType()
      Case "WMA"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Artist = PublicMethods.g_Genie.WMAArtist Else _Artist = ""
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          If PublicMethods.g_Genie.ID3V2Exists = True Then
            _Artist = PublicMethods.g_Genie.ID3V2Artist
          ElseIf PublicMethods.g_Genie.ID3V1Exists = True Then
            _Artist = PublicMethods.g_Genie.ID3V1Artist
          ElseIf PublicMethods.g_Genie.ID3V1Exists = False And PublicMethods.g_Genie.ID3V2Exists = False Then
            _Artist = ""
          End If
        Else
          _Artist = ""
        End If
      Case "WAV"
        _Artist = ""
      Case Else
        _Artist = ""
    End Select
  End Sub

  Private Sub ReturnAlbumArtist()
    Select Case GetFileType()
      Case "WMA"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _AlbumArtist = PublicMethods.g_Genie.WMAAlbumArtist Else _AlbumArtist = ""
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          If PublicMethods.g_Genie.ID3V2Exists = True Then
            ' Only an ID3v2 tag supplies this value, taken from its Orchestra field. A file with
            ' only an ID3v1 tag gets "".
            _AlbumArtist = PublicMethods.g_Genie.ID3V2Orchestra
          ElseIf PublicMethods.g_Genie.ID3V1Exists = True Then
            _AlbumArtist = ""
          ElseIf PublicMethods.g_Genie.ID3V1Exists = False And PublicMethods.g_Genie.ID3V2Exists = False Then
            _AlbumArtist = ""
          End If
        Else
          _AlbumArtist = ""
        End If
      Case "WAV"
        _AlbumArtist = ""
      Case Else
        _AlbumArtist = ""
    End Select
  End Sub

  Private Sub ReturnBitRate()
    Select Case GetFileType()
      Case "WMA"
        ' AUDIOGetBitrate is multiplied by 1000 before formatting, so a reading of 128 becomes
        ' 128000 and is shown as "128 Kbps". The three format branches are identical.
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _BitRate = FormatBitsPerSecond(PublicMethods.g_Genie.AUDIOGetBitrate * 1000) Else _BitRate = ""
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _BitRate = FormatBitsPerSecond(PublicMethods.g_Genie.AUDIOGetBitrate * 1000) Else _BitRate = ""
      Case "WAV"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _BitRate = FormatBitsPerSecond(PublicMethods.g_Genie.AUDIOGetBitrate * 1000) Else _BitRate = ""
      Case Else
        _BitRate = ""
    End Select
  End Sub

  Private Sub ReturnChannels()
    Select Case GetFileType()
      Case "WMA"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Channels = PublicMethods.g_Genie.AUDIOGetChannelMode Else _Channels = ""
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          ' MP3 "Joint Stereo" is reported as plain "Stereo", and every other mode string passes
          ' through unchanged.
          If PublicMethods.g_Genie.AUDIOGetChannelMode = "Joint Stereo" Then _Channels = "Stereo" Else _Channels = PublicMethods.g_Genie.AUDIOGetChannelMode
        Else
          _Channels = ""
        End If
      Case "WAV"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Channels = PublicMethods.g_Genie.AUDIOGetChannelMode Else _Channels = ""
      Case Else
        _Channels = ""
    End Select
  End Sub

  Private Sub ReturnComment()
    Dim comment As String
    Select Case GetFileType()
      Case "WMA"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          comment = PublicMethods.g_Genie.WMAComment
          ' Any comment containing a tilde is discarded as "" rather than shown, and the MP3
          ' branches apply the same test.
          If comment.Contains("~") Then
            _Comment = ""
          Else
            _Comment = comment
          End If
        Else
          _Comment = ""
        End If
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          If PublicMethods.g_Genie.ID3V2Exists = True Then
            ' With an ID3v2 tag, the comment comes from the general AUDIOComment property, not
            ' from an ID3V2-prefixed one. Files with only an ID3v1 tag use ID3V1Comment.
            comment = PublicMethods.g_Genie.AUDIOComment
            If comment.Contains("~") Then
              _Comment = ""
            Else
              _Comment = comment
            End If
          ElseIf PublicMethods.g_Genie.ID3V1Exists = True Then
            comment = PublicMethods.g_Genie.ID3V1Comment
            If comment.Contains("~") Then
              _Comment = ""
            Else
              _Comment = comment
            End If
          ElseIf PublicMethods.g_Genie.ID3V1Exists = False And PublicMethods.g_Genie.ID3V2Exists = False Then
            _Comment = ""
          End If
        Else
          _Comment = ""
        End If
      Case "WAV"
        _Comment = ""
      Case Else
        _Comment = ""
    End Select
  End Sub

  Private Sub ReturnComposer()
    Select Case GetFileType()
      Case "WMA"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Composer = PublicMethods.g_Genie.WMAComposer Else _Composer = ""
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          If PublicMethods.g_Genie.ID3V2Exists = True Then
            _Composer = PublicMethods.g_Genie.ID3V2Composer
          Else
            _Composer = ""
          End If
        Else
          _Composer = ""
        End If
      Case "WAV"
        _Composer = ""
      Case Else
        _Composer = ""
    End Select
  End Sub

  Private Sub ReturnCopyright()
    Select Case GetFileType()
      Case "WMA"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Copyright = PublicMethods.g_Genie.WMACopyright Else _Copyright = ""
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          If PublicMethods.g_Genie.ID3V2Exists = True Then
            _Copyright = PublicMethods.g_Genie.ID3V2Copyright
          Else
            _Copyright = ""
          End If
        Else
          _Copyright = ""
        End If
      Case "WAV"
        _Copyright = ""
      Case Else
        _Copyright = ""
    End Select
  End Sub

  Private Sub ReturnDuration()
    Select Case GetFileType()
      Case "WMA"
        ' CInt converts the genie duration to an Integer, rounding any fraction, before
        ' formatting. Because shortTime is True, hours are dropped, so 3725 seconds appears as
        ' "02:05".
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Duration = FormatDuration(CInt(PublicMethods.g_Genie.AUDIOGetDuration), True) Else _Duration = ""
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Duration = FormatDuration(CInt(PublicMethods.g_Genie.AUDIOGetDuration), True) Else _Duration = ""
      Case "WAV"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Duration = FormatDuration(CInt(PublicMethods.g_Genie.AUDIOGetDuration), True) Else _Duration = ""
      Case Else
        _Duration = ""
    End Select
  End Sub

  Private Sub ReturnFileType()
    ' Repeats the mapping in GetFileType but stores the name in _FileType. Unrecognized formats
    ' give "".
    Select Case PublicMethods.g_Genie.AUDIOAnalyzeFile(_FileName)
      Case AudioFormatID.afidMPEGLayer3
        _FileType = "MP3"
      Case AudioFormatID.afidWM8
        _FileType = "WMA"
      Case AudioFormatID.afidPCM
        _FileType = "WAV"
      Case Else
        _FileType = ""
    End Select
  End Sub

  Private Sub ReturnGenre()
    Select Case GetFileType()
      Case "WMA"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          _Genre = PublicMethods.g_Genie.WMAGenre
        Else
          _Genre = ""
        End If
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          If PublicMethods.g_Genie.ID3V2Exists = True Then
            _Genre = PublicMethods.g_Genie.ID3V2Genre
          ElseIf PublicMethods.g_Genie.ID3V1Exists = True Then
            ' A file with only an ID3v1 tag yields "", because only the ID3v2 genre is read.
            _Genre = ""
          ElseIf PublicMethods.g_Genie.ID3V1Exists = False And PublicMethods.g_Genie.ID3V2Exists = False Then
            _Genre = ""
          End If
        Else
          _Genre = ""
        End If
      Case "WAV"
        _Genre = ""
      Case Else
        _Genre = ""
    End Select
  End Sub

  Private Sub ReturnSampleRate()
    Select Case GetFileType()
      Case "WMA"
        ' The raw rate in hertz goes through FormatHertz, so 44100 becomes "44.1 KHz".
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _SampleRate = FormatHertz(PublicMethods.g_Genie.AUDIOGetSampleRate) Else _SampleRate = ""
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _SampleRate = FormatHertz(PublicMethods.g_Genie.AUDIOGetSampleRate) Else _SampleRate = ""
      Case "WAV"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _SampleRate = FormatHertz(PublicMethods.g_Genie.AUDIOGetSampleRate) Else _SampleRate = ""
      Case Else
        _SampleRate = ""
    End Select
  End Sub

  Private Sub ReturnSeconds()
    Select Case GetFileType()
      Case "WMA"
        ' Assigning Nothing to an Integer stores 0, so invalid or unsupported files report 0
        ' seconds.
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Seconds = CInt(PublicMethods.g_Genie.AUDIOGetDuration) Else _Seconds = Nothing
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Seconds = CInt(PublicMethods.g_Genie.AUDIOGetDuration) Else _Seconds = Nothing
      Case "WAV"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Seconds = CInt(PublicMethods.g_Genie.AUDIOGetDuration) Else _Seconds = Nothing
      Case Else
        _Seconds = Nothing
    End Select
  End Sub

  Private Sub ReturnTagType()
    ' An empty result means a WMA or MP3 file whose AUDIOFormatIsValid check failed. WAV files,
    ' unrecognized files and MP3 files with no tag all report "None".
    Select Case GetFileType()
      Case "WMA"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          _TagType = "Wma"
        Else
          _TagType = ""
        End If
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          If PublicMethods.g_Genie.ID3V2Exists = True Then
            _TagType = "ID3v2"
          ElseIf PublicMethods.g_Genie.ID3V1Exists = True Then
            _TagType = "ID3v1"
          ElseIf PublicMethods.g_Genie.ID3V1Exists = False And PublicMethods.g_Genie.ID3V2Exists = False Then
            _TagType = "None"
          End If
        Else
          _TagType = ""
        End If
      Case "WAV"
        _TagType = "None"
      Case Else
        _TagType = "None"
    End Select
  End Sub

  Private Sub ReturnTitle()
    Select Case GetFileType()
      Case "WMA"
        ' Unlike the other fields, the title falls back to the file name without extension
        ' whenever no tag is read, so a file that fails the format check still shows a name. A tag
        ' that exists but has an empty title still returns that empty text.
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Title = PublicMethods.g_Genie.WMATitle Else _Title = IO.Path.GetFileNameWithoutExtension(_FileName)
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          If PublicMethods.g_Genie.ID3V2Exists = True Then
            _Title = PublicMethods.g_Genie.ID3V2Title
          ElseIf PublicMethods.g_Genie.ID3V1Exists = True Then
            _Title = PublicMethods.g_Genie.ID3V1Title
          ElseIf PublicMethods.g_Genie.ID3V1Exists = False And PublicMethods.g_Genie.ID3V2Exists = False Then
            _Title = IO.Path.GetFileNameWithoutExtension(_FileName)
          Else
            _Title = IO.Path.GetFileNameWithoutExtension(_FileName)
          End If
        Else
          _Title = IO.Path.GetFileNameWithoutExtension(_FileName)
        End If
      Case "WAV"
        _Title = IO.Path.GetFileNameWithoutExtension(_FileName)
      Case Else
        _Title = IO.Path.GetFileNameWithoutExtension(_FileName)
    End Select
  End Sub

  Private Sub ReturnTrack()
    Select Case GetFileType()
      Case "WMA"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Track = PublicMethods.g_Genie.WMATrackNumber Else _Track = ""
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          ' The track is returned as the tag text, from ID3v2 first and ID3v1 second, without
          ' being parsed as a number.
          If PublicMethods.g_Genie.ID3V2Exists = True Then
            _Track = PublicMethods.g_Genie.ID3V2Track
          ElseIf PublicMethods.g_Genie.ID3V1Exists = True Then
            _Track = PublicMethods.g_Genie.ID3V1Track
          ElseIf PublicMethods.g_Genie.ID3V1Exists = False And PublicMethods.g_Genie.ID3V2Exists = False Then
            _Track = ""
          End If
        Else
          _Track = ""
        End If
      Case "WAV"
        _Track = ""
      Case Else
        _Track = ""
    End Select
  End Sub

  Private Sub ReturnYear()
    Select Case GetFileType()
      Case "WMA"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then _Year = PublicMethods.g_Genie.WMAYear Else _Year = ""
      Case "MP3"
        If PublicMethods.g_Genie.AUDIOFormatIsValid = True Then
          ' Year follows the same ID3v2-then-ID3v1 order and is also returned as tag text.
          If PublicMethods.g_Genie.ID3V2Exists = True Then
            _Year = PublicMethods.g_Genie.ID3V2Year
          ElseIf PublicMethods.g_Genie.ID3V1Exists = True Then
            _Year = PublicMethods.g_Genie.ID3V1Year
          ElseIf PublicMethods.g_Genie.ID3V1Exists = False And PublicMethods.g_Genie.ID3V2Exists = False Then
            _Year = ""
          End If
        Else
          _Year = ""
        End If
      Case "WAV"
        _Year = ""
      Case Else
        _Year = ""
    End Select
  End Sub

End Class
