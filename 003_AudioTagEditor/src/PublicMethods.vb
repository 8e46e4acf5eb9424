' Shared state and helper routines for the tag editor, kept in one module so every form reads the
' same globals. ChangeItem applies pending rename, read-only and hidden changes to one file and
' updates its ListView row; callers set g_NewFileName and the change flags first, and ChangeItem
' clears those flags when it finishes. The Format functions turn raw sizes, rates and durations
' into display text. AssociatedImage picks a file-type picture from built-in resources and falls
' back to RegistryIcon, which reads the shell's DefaultIcon entry. TranslateGenre maps a numeric
' genre code to its name.
Option Explicit On
Option Strict On

Imports System.Drawing
Imports System.IO
Imports System.Diagnostics
Imports Microsoft.Win32

Module PublicMethods
#Region "Public Enums"
    ''' <summary>
    ''' FullName is the last member, so the visible columns run from File (0) through Tags (16).
    ''' Each member's position is its integer value, so inserting a member shifts every value after
    ''' it.
    ''' </summary>
    Public Enum ColumnKey 'used except for Column.Index
        File
        Size
        Type
        Modified
        Art
        Artist
        Title
        Duration
        Album
        Track
        Year
        Genre
        Comment
        AudioFormat
        BitRate
        SampleRate
        Tags
        FullName 'not an actual column in the ListView control
    End Enum
    ''' <summary>
    ''' Positions must line up with ColumnKey. Frequency here sits where SampleRate sits there, and
    ''' FullName is 17.
    ''' </summary>
    Public Enum SubItems 'used for ListViewItem.Subitems
        File
        Size
        Type
        Modified
        Art
        Artist
        Title
        Duration
        Album
        Track
        Year
        Genre
        Comment
        AudioFormat
        BitRate
        Frequency
        Tags
        FullName 'not an actual column in the ListView control
    End Enum
    ''' <summary>
    ''' Unknown is member 0, so an AudioFormats variable that was never assigned, such as
    ''' g_AudioFormat, reads as Unknown.
    ''' </summary>
    Public Enum AudioFormats
        Unknown
        Mpeg
        Wma
        Monkey
        Flac
        Wav
        Ogg
        Mpp
        Aac
        Mp4
    End Enum
#End Region
    Public g_Volume As Integer
    Public g_AppDataFolder As String
    Public g_ProgramFiles As String
    Public g_CommonAppDataFolder As String
    Public g_Registered As Boolean
    Public g_TrialDaysRemaining As Integer
    ''' <summary>
    ''' The leading space matters: it is appended directly to CompanyInfo.g_DisplayProductTitle to
    ''' build every message box caption in this module.
    ''' </summary>
    Public Const g_TagEditor As String = " Tag Editor"
    ''' <summary>
    ''' Holds the value of the Temp environment variable at module start, not a file path, and it is
    ''' Nothing if that variable is not defined.
    ''' </summary>
    Public g_TempFile As String = Environment.GetEnvironmentVariable("Temp")
    ''' <summary>
    ''' Each of these flags means "toggle" or "apply", and ChangeItem reads them and resets them to
    ''' False after one pass.
    ''' </summary>
    Public g_ReadOnlyChanged As Boolean
    Public g_HiddenChanged As Boolean
    Public g_FileNameChanged As Boolean
    Public g_FileDeleted As Boolean
    Public g_NewFileName As String
    Public g_FileName As String
    ''' <summary>
    ''' The upper bound 9 gives ten slots, the same count as the AudioFormats members (Unknown
    ''' through Mp4), so an AudioFormats value can index it.
    ''' </summary>
    Public g_FileFormat(9) As String
    Public g_AudioFormat As AudioFormats
    Public g_ListViewItem As ListViewItem
    Public g_ImageLocation As String

    Public Sub ChangeItem(ByVal item As ListViewItem)
        Dim errorMessage, newShortFileName, dir As String
        errorMessage = ""
        newShortFileName = ""
        dir = ""

        'if the file was deleted from within AudioTagEditor
        If g_FileDeleted Then
            ' Removing the row does not end the method; the rename and attribute flags below are
            ' still checked against this item's stored path.
            item.Remove()
            g_FileDeleted = False
        End If

        ' The path comes from the hidden FullName subitem rather than the visible File column, so
        ' all later steps act on the full path the row stores.
        g_FileName = item.SubItems(SubItems.FullName).Text
        If g_FileNameChanged Then 'change the filename
            Try
                errorMessage = ""
                ' This branch is taken only when the names differ in case alone, for example
                ' "song.mp3" to "Song.mp3".
                If g_FileName <> g_NewFileName And g_FileName.ToLower = g_NewFileName.ToLower Then
                    'Case change Only - "hack" fix for a VB.NET bug  
                    newShortFileName = "~" + Path.GetFileName(g_NewFileName)
                    ' The intermediate name is built in the old file's folder: "song.mp3" first
                    ' becomes "~Song.mp3", and then "~Song.mp3" becomes "Song.mp3". If the second
                    ' rename throws, the file is left under the "~" name and the row still shows
                    ' the old path.
                    dir = Path.GetDirectoryName(g_FileName)
                    My.Computer.FileSystem.RenameFile(g_FileName, newShortFileName)
                    My.Computer.FileSystem.RenameFile(dir + "\" + newShortFileName, Path.GetFileName(g_NewFileName))
                Else
                    ' RenameFile takes a bare name, so only the file-name part of g_NewFileName is
                    ' used and the file stays in the folder of g_FileName.
                    My.Computer.FileSystem.RenameFile(g_FileName, Path.GetFileName(g_NewFileName))
                End If
                ' The list text changes only after both rename calls succeed. On any caught
                ' exception the item keeps its old name and path.
                ' The full path as a listed row holds it (File.FullName), not as the rename built it.
                g_FileName = Path.GetFullPath(g_NewFileName)
                item.SubItems(SubItems.File).Text = Path.GetFileName(g_NewFileName)
                item.SubItems(SubItems.FullName).Text = g_FileName
            Catch ex As PathTooLongException
                ' Each listed type only records its message. An exception of any other type leaves
                ' the method after Finally runs with an empty message, so no box is shown for it.
                errorMessage = ex.Message
            Catch ex As UnauthorizedAccessException
                errorMessage = ex.Message
            Catch ex As ArgumentException
                errorMessage = ex.Message
            Catch ex As FileNotFoundException
                errorMessage = ex.Message
            Catch ex As DirectoryNotFoundException
                errorMessage = ex.Message
            Catch ex As IOException
                errorMessage = ex.Message
            Catch ex As NotSupportedException
                errorMessage = ex.Message
            Finally
                ' Finally runs on success too, which is why the box depends on a recorded message.
                ' g_FileName still holds the old path on failure, so the box names the original
                ' file.
                If Not String.IsNullOrEmpty(errorMessage) Then
                    MessageBox.Show("Unable to rename file """ & Path.GetFileName(g_FileName) & vbCrLf & _
                        "Additional information: " & errorMessage, _
                        CompanyInfo.g_DisplayProductTitle & g_TagEditor, _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
                End If
            End Try
        End If

        ' The rename runs first, so g_FileName here is the new path when the rename succeeded and
        ' the old one when it failed. The flag flips the current state rather than setting a
        ' chosen value.
        If g_ReadOnlyChanged Then 'change the readonly attribute
            Try
                errorMessage = ""
                If (File.GetAttributes(g_FileName) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                    ' Only the ReadOnly bit changes. For example, ReadOnly|Archive becomes
                    ' Archive, and every other attribute bit is kept.
                    File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) And Not FileAttributes.ReadOnly)
                Else
                    File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) Or FileAttributes.ReadOnly)
                End If
            Catch ex As PathTooLongException
                errorMessage = ex.Message
            Catch ex As UnauthorizedAccessException
                errorMessage = ex.Message
            Catch ex As ArgumentException
                errorMessage = ex.Message
            Catch ex As FileNotFoundException
                errorMessage = ex.Message
            Catch ex As DirectoryNotFoundException
                errorMessage = ex.Message
            Catch ex As IOException
                errorMessage = ex.Message
            Catch ex As NotSupportedException
                errorMessage = ex.Message
            Finally
                If Not String.IsNullOrEmpty(errorMessage) Then
                    MessageBox.Show("Unable to change file attributes for """ & Path.GetFileName(g_FileName) & vbCrLf & _
                        "Additional information: " & errorMessage, _
                        CompanyInfo.g_DisplayProductTitle & g_TagEditor, _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
                End If
            End Try
        End If

        ' This is the same toggle as above, applied to the Hidden bit. For example, Archive
        ' becomes Archive|Hidden, and Archive|Hidden becomes Archive.
        If g_HiddenChanged Then 'change the hidden attribute
            Try
                errorMessage = ""
                If (File.GetAttributes(g_FileName) And FileAttributes.Hidden) = FileAttributes.Hidden Then
                    File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) And Not FileAttributes.Hidden)
                Else
                    File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) Or FileAttributes.Hidden)
                End If
            Catch ex As PathTooLongException
                errorMessage = ex.Message
            Catch ex As UnauthorizedAccessException
                errorMessage = ex.Message
            Catch ex As ArgumentException
                errorMessage = ex.Message
            Catch ex As FileNotFoundException
                errorMessage = ex.Message
            Catch ex As DirectoryNotFoundException
                errorMessage = ex.Message
            Catch ex As IOException
                errorMessage = ex.Message
            Catch ex As NotSupportedException
                errorMessage = ex.Message
            Finally
                If Not String.IsNullOrEmpty(errorMessage) Then
                    MessageBox.Show("Unable to change file attributes for """ & Path.GetFileName(g_FileName) & vbCrLf & _
                        "Additional information: " & errorMessage, _
                        CompanyInfo.g_DisplayProductTitle & g_TagEditor, _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)
                End If
            End Try
        End If

        ' All three flags are cleared unconditionally, even after a failure, so a failed change is
        ' not repeated on the next call. g_NewFileName and g_FileName keep their values.
        g_FileNameChanged = False
        g_ReadOnlyChanged = False
        g_HiddenChanged = False
    End Sub

    Public Function CanOpenFile(ByVal filename As String) As Boolean
        Dim DocumentExts As String
        DocumentExts = ".bmp .png .jpg .jpeg .wma .mp3 .wav .wmv .mov .htm .html .txt .pdf"
        ' A null or empty name, or a file that does not exist, reaches the end with no Return, so
        ' the function yields False, the default for Boolean.
        If Not String.IsNullOrEmpty(filename) Then
            If File.Exists(filename) Then
                ' GetExtension includes the dot and the result is lowercased, so "Track.MP3" gives
                ' ".mp3" and matches. A name without an extension gives "", and the space-split
                ' list has no empty entry, so it returns False.
                If Array.IndexOf(DocumentExts.Split(" "c), Path.GetExtension(filename).ToLower) >= 0 Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns True once Process.Start returns without throwing, and False after showing the
    ''' warning.
    ''' </summary>
    Public Function OpenFile(ByVal fileName As String) As Boolean
        Try
            'Let the system do its thing...
            Dim startInfo = New ProcessStartInfo(fileName)
            startInfo.WindowStyle = ProcessWindowStyle.Normal
            Process.Start(startInfo)
            Return True
        Catch ex As Exception
            MessageBox.Show("Unable to open file. The system returned the following information:" & vbCrLf & ex.Message, _
                            CompanyInfo.g_DisplayProductTitle & g_TagEditor, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The thresholds are binary powers: 1073741824 is 2^30 and 1048576 is 2^20. For example,
    ''' 1572864 bytes gives "1.50 MB" and 1536 gives "1.50 KB".
    ''' </summary>
    Public Function FormatBytes(ByVal bytes As Long) As String
        Dim megaBytes, gigaBytes As Double
        If bytes >= 1073741824 Then
            gigaBytes = bytes / 1073741824
            Return String.Format("{0:N2}", gigaBytes) & " GB"
        ElseIf bytes >= 1048576 And bytes <= 1073741823 Then
            megaBytes = bytes / 1048576
            Return String.Format("{0:N2}", megaBytes) & " MB"
        ElseIf bytes >= 1024 And bytes <= 1048575 Then
            megaBytes = bytes / 1024
            Return String.Format("{0:N2}", megaBytes) & " KB"
        ElseIf bytes >= 0 And bytes <= 1023 Then
            ' Below 1024 the count is shown whole, for example "512 bytes". A negative size falls
            ' through to "".
            Return String.Format("{0:N0}", bytes) & " bytes"
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' For example, 44100 gives "44.1 KHz" and 500 gives "500 Hz". A negative rate returns "".
    ''' </summary>
    Public Function FormatHertz(ByVal hertz As Double) As String
        Dim gigaHertz, megaHertz, kiloHertz, converted As Double
        ' Unlike FormatBytes, these steps are decimal, with 1000 per unit and one decimal place.
        ' For example, 48000 gives "48.0 KHz".
        If hertz >= 1000000000 Then
            gigaHertz = hertz / 1000000000
            Return String.Format("{0:N1}", gigaHertz) & " GHz"
        ElseIf hertz >= 1000000 And hertz < 1000000000 Then
            megaHertz = hertz / 1000000
            Return String.Format("{0:N1}", megaHertz) & " MHz"
        ElseIf hertz >= 1000 And hertz < 1000000 Then
            kiloHertz = hertz / 1000
            Return String.Format("{0:N1}", kiloHertz) & " KHz"
        ElseIf hertz >= 0 And hertz <= 1023 Then
            converted = hertz
            Return String.Format("{0:N0}", hertz) & " Hz"
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' The steps are decimal, and N0 drops all decimals. For example, 128000 gives "128 Kbps",
    ''' 1411200 gives "1 Mbps", and 999999 gives "1,000 Kbps" because 999.999 rounds up.
    ''' </summary>
    Public Function FormatBitsPerSecond(ByVal bps As Long) As String
        Dim gigaBits, megaBits, kiloBits, converted As Double
        If bps >= 1000000000 Then
            gigaBits = bps / 1000000000
            Return String.Format("{0:N0}", gigaBits) & " Gbps"
        ElseIf bps >= 1000000 And bps <= 999999999 Then
            megaBits = bps / 1000000
            Return String.Format("{0:N0}", megaBits) & " Mbps"
        ElseIf bps >= 1000 And bps <= 999999 Then
            kiloBits = bps / 1000
            Return String.Format("{0:N0}", kiloBits) & " Kbps"
        ElseIf bps >= 0 And bps <= 1023 Then
            converted = bps
            Return String.Format("{0:N0}", bps) & " bps"
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Splits a second count into zero-padded two-digit parts. shortTime selects "mm:ss" instead of
    ''' "hh:mm:ss".
    ''' </summary>
    Public Function FormatDuration(ByVal inSeconds As Integer, ByVal shortTime As Boolean) As String
        Dim hours As String = ""
        Dim minutes As String = ""
        Dim seconds As String = ""
        Dim secondsFactor As Integer = 0
        Dim minutesFactor As Integer = 0
        Dim hoursFactor As Integer = 0
        Try
            ' Worked example for 3725 seconds: the seconds part is 3725 Mod 60 = 5, the minutes
            ' part is Int(62.08) Mod 60 = 2, and the hours part is Int(1.03) Mod 24 = 1.
            secondsFactor = inSeconds Mod 60
            minutesFactor = CType((Int((inSeconds) / 60)) Mod 60, Integer)
            ' Hours wrap at 24, so 90000 seconds (25 hours) is shown as "01:00:00".
            hoursFactor = CType((Int((inSeconds) / 3600)) Mod 24, Integer)
            ' Each part gets a leading zero when below 10, so 1 becomes "01" and 0 becomes "00".
            If hoursFactor = 0 Then
                hours = "00"
            ElseIf hoursFactor <= 9 Then
                hours = "0" + hoursFactor.ToString.Trim
            Else
                hours = hoursFactor.ToString.Trim
            End If
            If minutesFactor = 0 Then
                minutes = "00"
            ElseIf minutesFactor <= 9 Then
                minutes = "0" + minutesFactor.ToString.Trim
            Else
                minutes = minutesFactor.ToString.Trim
            End If
            If secondsFactor = 0 Then
                seconds = "00"
            ElseIf secondsFactor <= 9 Then
                seconds = "0" + secondsFactor.ToString.Trim
            Else
                seconds = secondsFactor.ToString.Trim
            End If
            ' The short form drops hours entirely, so 3725 seconds shows as "02:05", not "62:05".
            If shortTime Then
                Return minutes & ":" & seconds
            Else
                Return hours & ":" & minutes & ":" & seconds
            End If
        Catch ex As OverflowException
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' A size of 16 returns the small resource set, and any other size returns the _32 set. The
    ''' listed extensions map straight to built-in pictures without touching the registry.
    ''' </summary>
    Public Function AssociatedImage(ByVal filename As String, ByVal size As Integer) As Image
        Dim ext As String
        Dim fileIcon As Icon = Nothing
        If size = 16 Then
            ' The extension is lowercased, so ".DLL" and ".dll" pick the same picture. A name with
            ' no extension gives "" and falls to Case Else.
            ext = Path.GetExtension(filename).ToLower
            Select Case ext
                Case ".cmd"
                    Return My.Resources.CommandPrompt
                Case ".bat"
                    Return My.Resources.CommandPrompt
                Case ".exe"
                    Return My.Resources.Application
                Case ".com"
                    Return My.Resources.Application
                Case ".ini"
                    Return My.Resources.IniFile
                Case ".dll"
                    Return My.Resources.DllFile
                Case ".sys"
                    Return My.Resources.DllFile
                Case ".dat"
                    Return My.Resources.UnknownFile
                Case Else
                    fileIcon = RegistryIcon(filename, 16)
                    If fileIcon IsNot Nothing Then
                        ' The Icon is turned into an Image by passing it through the form's
                        ' ImageList. The list is cleared first so the new icon is at index 0,
                        ' which means each list holds only the most recent icon.
                        MainForm.ImageListIconConverter16.Images.Clear()
                        MainForm.ImageListIconConverter16.Images.Add(fileIcon)
                        Return MainForm.ImageListIconConverter16.Images(0)
                    Else
                        Return My.Resources.UnknownFile
                    End If
            End Select
        Else
            ' This mirrors the 16-pixel branch with the _32 resources and the 32-pixel ImageList.
            ext = Path.GetExtension(filename).ToLower
            Select Case ext
                Case ".cmd"
                    Return My.Resources.CommandPrompt_32
                Case ".bat"
                    Return My.Resources.CommandPrompt_32
                Case ".exe"
                    Return My.Resources.Application_32
                Case ".com"
                    Return My.Resources.Application_32
                Case ".ini"
                    Return My.Resources.IniFile_32
                Case ".dll"
                    Return My.Resources.DllFile_32
                Case ".sys"
                    Return My.Resources.DllFile_32
                Case ".dat"
                    Return My.Resources.UnknownFile_32
                Case Else
                    fileIcon = RegistryIcon(filename, 32)
                    If fileIcon IsNot Nothing Then
                        MainForm.ImageListIconConverter32.Images.Clear()
                        MainForm.ImageListIconConverter32.Images.Add(fileIcon)
                        Return MainForm.ImageListIconConverter32.Images(0)
                    Else
                        Return My.Resources.UnknownFile_32
                    End If
            End Select
        End If
    End Function

    ''' <summary>
    ''' The lookup has two steps. HKEY_CLASSES_ROOT\&lt;ext&gt; names a file type, and that type's
    ''' DefaultIcon default value names the icon file and index.
    ''' </summary>
    Public Function RegistryIcon(ByVal filename As String, ByVal size As Integer) As Icon
        Dim regKey As RegistryKey = Nothing
        Dim ext, keyValue, icoFile, tmp As String
        Dim indx As Integer
        Dim nm As New NativeMethods

        ext = Path.GetExtension(filename)
        keyValue = ""
        icoFile = ""
        indx = 0
        tmp = ""
        Try
            ' If the extension key is missing, regKey is Nothing, the next line throws, and the
            ' Catch returns Nothing.
            regKey = Registry.ClassesRoot.OpenSubKey(ext, False)
            keyValue = regKey.GetValue("", "").ToString
            regKey.Close()
            If Not String.IsNullOrEmpty(keyValue) Then
                ' regKey is reused for the second key, so the Finally block closes this one.
                regKey = Registry.ClassesRoot.OpenSubKey(keyValue & "\DefaultIcon", False)
                tmp = regKey.GetValue("", "").ToString
                If Not String.IsNullOrEmpty(tmp) Then
                    ' The split is at the first comma only. For example, "shell32.dll,3" gives the
                    ' file "shell32.dll" and index 3, and a value without a comma uses index 0.
                    If tmp.Contains(",") Then
                        Dim arr As String() = Split(tmp, ",", 2)
                        icoFile = arr(0).Trim
                        indx = CInt(arr(1).Trim)
                    Else
                        icoFile = tmp.Trim
                    End If
                    ' Size 16 asks for the small icon, and any other size asks for the large one.
                    If size = 16 Then
                        Return nm.GetSmallIcon(icoFile, indx)
                    Else
                        Return nm.GetLargeIcon(icoFile, indx)
                    End If
                Else
                    Return Nothing
                End If
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        Finally
            If regKey IsNot Nothing Then
                regKey.Close()
            End If
        End Try
    End Function

    ''' <summary>
    ''' Follows the ID3v1 genre byte numbering, including its extended entries up to 125. For
    ''' example, 17 gives "Rock".
    ''' </summary>
    Public Function TranslateGenre(ByVal genre As Integer) As String
        Select Case genre
            Case 0
                Return "Blues"
            Case 1
                Return "Classic Rock"
            Case 2
                Return "Country"
            Case 3
                Return "Dance"
            Case 4
                Return "Disco"
            Case 5
                Return "Funk"
            Case 6
                Return "Grunge"
            Case 7
                Return "Hip-Hop"
            Case 8
                Return "Jazz"
            Case 9
                Return "Metal"
            Case 10
                Return "New Age"
            Case 11
                Return "Oldies"
            Case 12
                Return "Other"
            Case 13
                Return "Pop"
            Case 14
                Return "R&B"
            Case 15
                Return "Rap"
            Case 16
                Return "Reggae"
            Case 17
                Return "Rock"
            Case 18
                Return "Techno"
            Case 19
                Return "Industrial"
            Case 20
                Return "Alternative"
            Case 21
                Return "Ska"
            Case 22
                Return "Death Metal"
            Case 23
                Return "Pranks"
            Case 24
                Return "Soundtrack"
            Case 25
                Return "Euro-Techno"
            Case 26
                Return "Ambient"
            Case 27
                Return "Trip-Hop"
            Case 28
                Return "Vocal"
            Case 29
                Return "Jazz+Funk"
            Case 30
                Return "Fusion"
            Case 31
                Return "Trance"
            Case 32
                Return "Classical"
            Case 33
                Return "Instrumental"
            Case 34
                Return "Acid"
            Case 35
                Return "House"
            Case 36
                Return "Game"
            Case 37
                Return "Sound Clip"
            Case 38
                Return "Gospel"
            Case 39
                Return "Noise"
            Case 40
                Return "AlternRock"
            Case 41
                Return "Bass"
            Case 42
                Return "Soul"
            Case 43
                Return "Punk"
            Case 44
                Return "Space"
            Case 45
                Return "Meditative"
            Case 46
                Return "Instrumental Pop"
            Case 47
                Return "Instrumental Rock"
            Case 48
                Return "Ethnic"
            Case 49
                Return "Gothic"
            Case 50
                Return "Darkware"
            Case 51
                Return "Techno-Industrial"
            Case 52
                Return "Electronic"
            Case 53
                Return "Pop-Folk"
            Case 54
                Return "Eurodance"
            Case 55
                Return "Dream"
            Case 56
                Return "Southern Rock"
            Case 57
                Return "Comedy"
            Case 58
                Return "Cult"
            Case 59
                Return "Gangsta"
            Case 60
                Return "Top 40"
            Case 61
                Return "Christian Rap"
            Case 62
                Return "Pop/Funk"
            Case 63
                Return "Jungle"
            Case 64
                Return "Native American"
            Case 65
                Return "Cabaret"
            Case 66
                Return "New Wave"
            Case 67
                Return "Psychadelic"
            Case 68
                Return "Rave"
            Case 69
                Return "Showtunes"
            Case 70
                Return "Trailer"
            Case 71
                Return "Lo-Fi"
            Case 72
                Return "Tribal"
            Case 73
                Return "Acid Punk"
            Case 74
                Return "Acid Jazz"
            Case 75
                Return "Polka"
            Case 76
                Return "Retro"
            Case 77
                Return "Musical"
            Case 78
                Return "Rock & Roll"
            Case 79
                Return "Hard Rock"
            Case 80
                Return "Folk"
            Case 81
                Return "Folk-Rock"
            Case 82
                Return "National Folk"
            Case 83
                Return "Swing"
            Case 84
                Return "Beat Fusion"
            Case 85
                Return "Bebob"
            Case 86
                Return "Latin"
            Case 87
                Return "Revival"
            Case 88
                Return "Celtic"
            Case 89
                Return "Bluegrass"
            Case 90
                Return "Avantgarde"
            Case 91
                Return "Gothic Rock"
            Case 92
                Return "Progressive Rock"
            Case 93
                Return "Psychedelic Rock"
            Case 94
                Return "Symphonic Rock"
            Case 95
                Return "Slow Rock"
            Case 96
                Return "Big Band"
            Case 97
                Return "Chorus"
            Case 98
                Return "Easy Listening"
            Case 99
                Return "Acoustic"
            Case 100
                Return "Humor"
            Case 101
                Return "Speech"
            Case 102
                Return "Chanson"
            Case 103
                Return "Opera"
            Case 104
                Return "Chamber Music"
            Case 105
                Return "Sonata"
            Case 106
                Return "Symphony"
            Case 107
                Return "Booty Bass"
            Case 108
                Return "Primus"
            Case 109
                Return "Porn Groove"
            Case 110
                Return "Satire"
            Case 111
                Return "Slow Jam"
            Case 112
                Return "Club"
            Case 113
                Return "Tango"
            Case 114
                Return "Samba"
            Case 115
                Return "Folklore"
            Case 116
                Return "Ballad"
            Case 117
                Return "Power Ballad"
            Case 118
                Return "Rhythmic Soul"
            Case 119
                Return "Freestyle"
            Case 120
                Return "Duet"
            Case 121
                Return "Punk Rock"
            Case 122
                Return "Drum Solo"
            Case 123
                Return "A capella"
            Case 124
                Return "Euro-House"
            Case 125
                Return "Dance Hall"
            ' Any code outside 0 to 125, including negative numbers, gives "Undefined" instead of
            ' an error.
            Case Else
                Return "Undefined"
        End Select
    End Function
End Module
