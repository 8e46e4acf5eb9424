' Stand-in for the Virtual.Ripper CD drive library used by CDRipperEncoder (006). A CD drive is a
' device, so this is a plain stand-in: there is one drive, D:, when the environment variable
' VIRTUAL_CD names a folder, and the "disc" in it is that folder's WAV files (44.1 kHz, 16-bit,
' stereo, as on an audio CD), one track each in name order. The tray and lock are kept per process;
' reading a track hands on the file's PCM data. Reading the track table writes an empty TrackNN.cda
' entry per track into the disc folder, as Windows shows an audio CD's tracks in the drive's root.
Namespace Virtual.Ripper

    Public Class DataReadEventArgs
        Inherits EventArgs
        Public ReadOnly Property Data As Byte()
        Public ReadOnly Property DataSize As UInteger

        Public Sub New(data As Byte(), size As UInteger)
            Me.Data = data
            DataSize = size
        End Sub
    End Class

    Public Class ReadProgressEventArgs
        Inherits EventArgs
        Public ReadOnly Property Bytes2Read As UInteger
        Public ReadOnly Property BytesRead As UInteger
        Public Property CancelRead As Boolean

        Public Sub New(bytes2Read As UInteger, bytesRead As UInteger)
            Me.Bytes2Read = bytes2Read
            Me.BytesRead = bytesRead
        End Sub
    End Class

    Public Delegate Sub CDDataReadEventHandler(sender As Object, ea As DataReadEventArgs)
    Public Delegate Sub CDReadProgressEventHandler(sender As Object, ea As ReadProgressEventArgs)

    ''' <summary>The disc in the stand-in drive: the track files of the VIRTUAL_CD folder and the tray state.</summary>
    Friend NotInheritable Class VirtualDisc
        Public Const DriveLetter As Char = "D"c
        Public Const SectorSize As Integer = 2352
        Public Shared Ejected As Boolean
        Public Shared Locked As Boolean

        Public Shared ReadOnly Property Folder As String
            Get
                Return Environment.GetEnvironmentVariable("VIRTUAL_CD")
            End Get
        End Property

        Public Shared Function TrackFiles() As String()
            If Ejected OrElse String.IsNullOrEmpty(Folder) OrElse Not Directory.Exists(Folder) Then Return New String() {}
            Dim files = Directory.GetFiles(Folder, "*.wav")
            Array.Sort(files, StringComparer.Ordinal)
            Return files
        End Function

        ''' <summary>Byte count of a track's PCM data (1-based track), 0 when there is no such track.</summary>
        Public Shared Function TrackBytes(track As Integer) As UInteger
            Dim files = TrackFiles()
            If track < 1 OrElse track > files.Length Then Return 0
            Using wave As New Virtual.MultiMedia.WaveStream(files(track - 1))
                Return CUInt(wave.Length)
            End Using
        End Function
    End Class

    Public Class CDDrive
        Implements IDisposable

        Private _open As Boolean
        Private _tracks As UInteger() = New UInteger() {}

        Public Shared Function GetCDDriveLetters() As Char()
            If String.IsNullOrEmpty(VirtualDisc.Folder) Then Return New Char() {}
            Return New Char() {VirtualDisc.DriveLetter}
        End Function

        Public Function Open(drive As Char) As Boolean
            _open = Char.ToUpperInvariant(drive) = VirtualDisc.DriveLetter AndAlso GetCDDriveLetters().Length > 0
            Return _open
        End Function

        Public Function IsCDReady() As Boolean
            Return _open AndAlso VirtualDisc.TrackFiles().Length > 0
        End Function

        ''' <summary>Reads the track table of the disc again.</summary>
        Public Function Refresh() As Boolean
            Dim count = VirtualDisc.TrackFiles().Length
            ReDim _tracks(count - 1)
            For i = 1 To count
                _tracks(i - 1) = VirtualDisc.TrackBytes(i)
                File.WriteAllBytes(Path.Combine(VirtualDisc.Folder, "Track" & i.ToString("00") & ".cda"), New Byte() {})
            Next
            Return IsCDReady()
        End Function

        Public Function LoadCD() As Boolean
            VirtualDisc.Ejected = False
            Return Refresh()
        End Function

        Public Function EjectCD() As Boolean
            If VirtualDisc.Locked Then Return False
            VirtualDisc.Ejected = True
            Refresh()
            Return True
        End Function

        Public Function LockCD() As Boolean
            VirtualDisc.Locked = True
            Return True
        End Function

        Public Function UnlockCD() As Boolean
            VirtualDisc.Locked = False
            Return True
        End Function

        Public Function GetNumAudioTracks() As Integer
            Return _tracks.Length
        End Function

        Public Function IsAudioTrack(track As Integer) As Boolean
            Return track >= 1 AndAlso track <= _tracks.Length
        End Function

        Public Function TrackSize(track As Integer) As UInteger
            Return If(IsAudioTrack(track), _tracks(track - 1), 0UI)
        End Function

        ''' <summary>
        ''' The CDDB query of the track table: "discid count offset1 .. offsetN seconds", offsets in
        ''' frames of 1/75 s from the 2-second lead-in, and the disc id from those offsets.
        ''' </summary>
        Public Function GetCDDBQuery() As String
            If Not IsCDReady() OrElse _tracks.Length = 0 Then Throw New IOException("There is no disc in the drive")
            Dim offsets As New List(Of Long)
            Dim offset As Long = 150
            Dim digitSum As Long = 0
            For Each size In _tracks
                offsets.Add(offset)
                Dim seconds = offset \ 75
                While seconds > 0
                    digitSum += seconds Mod 10
                    seconds \= 10
                End While
                offset += (size + VirtualDisc.SectorSize - 1) \ VirtualDisc.SectorSize
            Next
            Dim totalSeconds = offset \ 75 - offsets(0) \ 75
            Dim discId = ((digitSum Mod 255) << 24) Or (totalSeconds << 8) Or offsets.Count
            Return discId.ToString("x8") & " " & offsets.Count & " " & String.Join(" ", offsets) & " " & (offset \ 75)
        End Function

        ''' <summary>
        ''' Hands the track's PCM data to onData in sector-sized blocks, reporting progress after each;
        ''' returns the bytes read, or 0 when there is no such track or a progress handler cancels.
        ''' </summary>
        Public Function ReadTrack(track As Integer, onData As CDDataReadEventHandler, onProgress As CDReadProgressEventHandler) As Integer
            If Not IsAudioTrack(track) Then Return 0
            Dim files = VirtualDisc.TrackFiles()
            If track > files.Length Then Return 0
            Using wave As New Virtual.MultiMedia.WaveStream(files(track - 1))
                Dim total = CUInt(wave.Length)
                Dim buffer(VirtualDisc.SectorSize * 26 - 1) As Byte
                Dim done As UInteger = 0
                Dim count = wave.Read(buffer, 0, buffer.Length)
                While count > 0
                    onData?.Invoke(Me, New DataReadEventArgs(buffer, CUInt(count)))
                    done += CUInt(count)
                    Dim progress As New ReadProgressEventArgs(total, done)
                    onProgress?.Invoke(Me, progress)
                    If progress.CancelRead Then Return 0
                    count = wave.Read(buffer, 0, buffer.Length)
                End While
                Return CInt(done)
            End Using
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _open = False
        End Sub
    End Class

End Namespace
