' Stand-in for the Virtual.MultiMedia encoder library used by CDRipperEncoder (006): wave format,
' wave reader and writer, and the MP3 writer with its settings control. The WAV files are read and
' written here; the MP3 encoding is done by Debian's libmp3lame0 (libmp3lame.so.0) through P/Invoke.
Imports System.Runtime.InteropServices

Namespace Virtual.MultiMedia

    ''' <summary>PCM format of a wave file (the WAVEFORMATEX fields the callers read).</summary>
    <Serializable>
    Public Class WaveFormat
        Public wFormatTag As Short = 1
        Public nChannels As Short
        Public nSamplesPerSec As Integer
        Public nAvgBytesPerSec As Integer
        Public nBlockAlign As Short
        Public wBitsPerSample As Short

        Public Sub New(rate As Integer, bits As Integer, channels As Integer)
            nSamplesPerSec = rate
            wBitsPerSample = CShort(bits)
            nChannels = CShort(channels)
            nBlockAlign = CShort(channels * (bits \ 8))
            nAvgBytesPerSec = rate * nBlockAlign
        End Sub
    End Class

    ''' <summary>Reads the PCM data of a RIFF/WAVE file; Length is the data chunk's length.</summary>
    Public Class WaveStream
        Inherits Stream

        Private ReadOnly _stream As Stream
        Private ReadOnly _dataStart As Long
        Private ReadOnly _dataLength As Long
        Public ReadOnly Property Format As WaveFormat

        Public Sub New(path As String)
            Me.New(New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.Read))
        End Sub

        Public Sub New(stream As Stream)
            _stream = stream
            Dim reader As New BinaryReader(stream)
            Try
                If New String(reader.ReadChars(4)) <> "RIFF" Then Throw New InvalidDataException("Not a RIFF file")
                reader.ReadInt32()
                If New String(reader.ReadChars(4)) <> "WAVE" Then Throw New InvalidDataException("Not a WAVE file")
                Do
                    Dim id = New String(reader.ReadChars(4))
                    Dim size = reader.ReadInt32()
                    If id = "fmt " Then
                        reader.ReadInt16()
                        Dim channels = reader.ReadInt16()
                        Dim rate = reader.ReadInt32()
                        reader.ReadInt32()
                        reader.ReadInt16()
                        Dim bits = reader.ReadInt16()
                        Format = New WaveFormat(rate, bits, channels)
                        stream.Seek(size - 16 + (size And 1), SeekOrigin.Current)
                    ElseIf id = "data" Then
                        If Format Is Nothing Then Throw New InvalidDataException("No format chunk")
                        _dataStart = stream.Position
                        _dataLength = Math.Min(size And &HFFFFFFFFL, stream.Length - _dataStart)
                        Exit Do
                    Else
                        stream.Seek(size + (size And 1), SeekOrigin.Current)
                    End If
                Loop
            Catch ex As EndOfStreamException
                stream.Close()
                Throw New InvalidDataException("No data chunk", ex)
            Catch
                stream.Close()
                Throw
            End Try
        End Sub

        Public Overrides Function Read(buffer() As Byte, offset As Integer, count As Integer) As Integer
            Dim left = _dataStart + _dataLength - _stream.Position
            Return _stream.Read(buffer, offset, CInt(Math.Max(0, Math.Min(count, left))))
        End Function

        Public Overrides ReadOnly Property Length As Long
            Get
                Return _dataLength
            End Get
        End Property

        Public Overrides Property Position As Long
            Get
                Return _stream.Position - _dataStart
            End Get
            Set(value As Long)
                _stream.Position = _dataStart + value
            End Set
        End Property

        Public Overrides ReadOnly Property CanRead As Boolean = True
        Public Overrides ReadOnly Property CanSeek As Boolean = True
        Public Overrides ReadOnly Property CanWrite As Boolean = False

        Public Overrides Function Seek(offset As Long, origin As SeekOrigin) As Long
            Select Case origin
                Case SeekOrigin.Begin : Position = offset
                Case SeekOrigin.Current : Position += offset
                Case Else : Position = _dataLength + offset
            End Select
            Return Position
        End Function

        Public Overrides Sub Flush()
        End Sub

        Public Overrides Sub SetLength(value As Long)
            Throw New NotSupportedException()
        End Sub

        Public Overrides Sub Write(buffer() As Byte, offset As Integer, count As Integer)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _stream.Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Settings of an audio writer: the format of the PCM data it is given.</summary>
    <Serializable>
    Public Class AudioWriterConfig
        Public Property Format As WaveFormat

        Public Sub New(format As WaveFormat)
            Me.Format = format
        End Sub
    End Class

    ''' <summary>Writes PCM data to a stream in some audio format. Close may be called more than once.</summary>
    Public MustInherit Class AudioWriter
        Inherits BinaryWriter

        Protected ReadOnly WriterFormat As WaveFormat
        Private _closed As Boolean

        Protected Sub New(output As Stream, format As WaveFormat)
            MyBase.New(output)
            WriterFormat = format
        End Sub

        ''' <summary>A buffer size of whole blocks, about a tenth of a second.</summary>
        Public Overridable ReadOnly Property OptimalBufferSize As Integer
            Get
                Return Math.Max(WriterFormat.nBlockAlign, (WriterFormat.nAvgBytesPerSec \ 10 \ WriterFormat.nBlockAlign) * WriterFormat.nBlockAlign)
            End Get
        End Property

        ''' <summary>Called once, before the output stream is closed.</summary>
        Protected MustOverride Sub Finish()

        Protected Overrides Sub Dispose(disposing As Boolean)
            If _closed Then Return
            _closed = True
            If disposing AndAlso OutStream.CanWrite Then Finish()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Writes a PCM wave file: the header is written first and its sizes filled in on Close.</summary>
    Public Class WaveWriter
        Inherits AudioWriter

        Private _dataLength As Long

        Public Sub New(output As Stream, format As WaveFormat)
            MyBase.New(output, format)
            WriteHeader()
        End Sub

        Private Sub WriteHeader()
            MyBase.Write("RIFF".ToCharArray())
            MyBase.Write(CInt(36 + _dataLength))
            MyBase.Write("WAVEfmt ".ToCharArray())
            MyBase.Write(16)
            MyBase.Write(WriterFormat.wFormatTag)
            MyBase.Write(WriterFormat.nChannels)
            MyBase.Write(WriterFormat.nSamplesPerSec)
            MyBase.Write(WriterFormat.nAvgBytesPerSec)
            MyBase.Write(WriterFormat.nBlockAlign)
            MyBase.Write(WriterFormat.wBitsPerSample)
            MyBase.Write("data".ToCharArray())
            MyBase.Write(CInt(_dataLength))
        End Sub

        Public Overrides Sub Write(buffer() As Byte, index As Integer, count As Integer)
            OutStream.Write(buffer, index, count)
            _dataLength += count
        End Sub

        Protected Overrides Sub Finish()
            If OutStream.CanSeek Then
                OutStream.Seek(0, SeekOrigin.Begin)
                WriteHeader()
            End If
            OutStream.Flush()
        End Sub
    End Class

End Namespace

Namespace Virtual.MultiMedia.Mp3

    ''' <summary>MP3 settings: the input format and the constant bitrate in kbit/s.</summary>
    <Serializable>
    Public Class Mp3WriterConfig
        Inherits AudioWriterConfig

        Public Property BitRate As Integer = 128

        Public Sub New(format As WaveFormat)
            MyBase.New(format)
        End Sub

        Public Sub New()
            MyBase.New(New WaveFormat(44100, 16, 2))
        End Sub
    End Class

    ''' <summary>Encodes 16-bit PCM to MP3 with libmp3lame.</summary>
    Public Class Mp3Writer
        Inherits AudioWriter

        Private Const Lame As String = "libmp3lame.so.0"
        <DllImport(Lame)> Private Shared Function lame_init() As IntPtr
        End Function
        <DllImport(Lame)> Private Shared Function lame_set_in_samplerate(gfp As IntPtr, value As Integer) As Integer
        End Function
        <DllImport(Lame)> Private Shared Function lame_set_num_channels(gfp As IntPtr, value As Integer) As Integer
        End Function
        <DllImport(Lame)> Private Shared Function lame_set_brate(gfp As IntPtr, value As Integer) As Integer
        End Function
        <DllImport(Lame)> Private Shared Function lame_set_bWriteVbrTag(gfp As IntPtr, value As Integer) As Integer
        End Function
        <DllImport(Lame)> Private Shared Function lame_init_params(gfp As IntPtr) As Integer
        End Function
        <DllImport(Lame)> Private Shared Function lame_encode_buffer(gfp As IntPtr, left() As Short, right() As Short, samples As Integer, mp3buf() As Byte, size As Integer) As Integer
        End Function
        <DllImport(Lame)> Private Shared Function lame_encode_buffer_interleaved(gfp As IntPtr, pcm() As Short, samples As Integer, mp3buf() As Byte, size As Integer) As Integer
        End Function
        <DllImport(Lame)> Private Shared Function lame_encode_flush(gfp As IntPtr, mp3buf() As Byte, size As Integer) As Integer
        End Function
        <DllImport(Lame)> Private Shared Function lame_close(gfp As IntPtr) As Integer
        End Function

        Private _lame As IntPtr

        Public Sub New(output As Stream, config As Mp3WriterConfig)
            MyBase.New(output, config.Format)
            If WriterFormat.wBitsPerSample <> 16 OrElse WriterFormat.nChannels < 1 OrElse WriterFormat.nChannels > 2 Then
                Throw New NotSupportedException("MP3 encoding needs 16-bit mono or stereo PCM")
            End If
            _lame = lame_init()
            lame_set_in_samplerate(_lame, WriterFormat.nSamplesPerSec)
            lame_set_num_channels(_lame, WriterFormat.nChannels)
            lame_set_brate(_lame, config.BitRate)
            lame_set_bWriteVbrTag(_lame, 0)
            If lame_init_params(_lame) < 0 Then
                lame_close(_lame)
                _lame = IntPtr.Zero
                Throw New ArgumentException("The MP3 encoder refused these settings")
            End If
        End Sub

        Public Overrides Sub Write(buffer() As Byte, index As Integer, count As Integer)
            Dim pcm(count \ 2 - 1) As Short
            System.Buffer.BlockCopy(buffer, index, pcm, 0, pcm.Length * 2)
            Dim samples = pcm.Length \ WriterFormat.nChannels
            Dim mp3(samples * 5 \ 4 + 7200) As Byte
            Dim size As Integer
            If WriterFormat.nChannels = 2 Then
                size = lame_encode_buffer_interleaved(_lame, pcm, samples, mp3, mp3.Length)
            Else
                size = lame_encode_buffer(_lame, pcm, pcm, samples, mp3, mp3.Length)
            End If
            If size < 0 Then Throw New IOException("MP3 encoding failed (" & size & ")")
            OutStream.Write(mp3, 0, size)
        End Sub

        Protected Overrides Sub Finish()
            Dim mp3(7199) As Byte
            Dim size = lame_encode_flush(_lame, mp3, mp3.Length)
            If size > 0 Then OutStream.Write(mp3, 0, size)
            lame_close(_lame)
            _lame = IntPtr.Zero
            OutStream.Flush()
        End Sub
    End Class

    ''' <summary>Edits an Mp3WriterConfig: the bitrate list raises ConfigChange; DoApply copies it into Config.</summary>
    Public Class EditMp3Writer
        Inherits UserControl

        Public Event ConfigChange As EventHandler
        Private ReadOnly _bitRates As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(130, 10), .Width = 100}
        Private _config As New Mp3WriterConfig()

        Public Sub New()
            For Each bitRate In {32, 40, 48, 56, 64, 80, 96, 112, 128, 160, 192, 224, 256, 320}
                _bitRates.Items.Add(bitRate)
            Next
            _bitRates.SelectedItem = _config.BitRate
            Controls.Add(New Label With {.Text = "Bitrate (kbit/s):", .Location = New Point(10, 14), .AutoSize = True})
            Controls.Add(_bitRates)
            AddHandler _bitRates.SelectedIndexChanged, Sub() RaiseEvent ConfigChange(Me, EventArgs.Empty)
        End Sub

        Public Property Config As AudioWriterConfig
            Get
                Return _config
            End Get
            Set(value As AudioWriterConfig)
                _config = TryCast(value, Mp3WriterConfig)
                If _config Is Nothing Then _config = New Mp3WriterConfig(value.Format)
                _bitRates.SelectedItem = _config.BitRate
            End Set
        End Property

        Public Sub DoApply()
            If _bitRates.SelectedItem IsNot Nothing Then _config.BitRate = CInt(_bitRates.SelectedItem)
        End Sub
    End Class

End Namespace
