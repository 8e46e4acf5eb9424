' Computes the mean duration of the .mp3, .wma and .wav files directly inside one folder, using
' the AudioGenie2 instance to check each file's detected format against its extension and to read
' its length. A caller sets Folder (and optionally CheckForTags), then calls Average, which counts
' qualifying files into FileCount before summing their durations. Results arrive through the
' Progress, ErrorMessage and Completed events and the FileCount and AverageDuration properties.
' GetFileCount repeats only the counting pass, for any folder.
Option Compare Text

Imports System.IO
Imports AudioGenieWrapper

Friend Class AverageTime
    ''' <summary>
    ''' Shared by every helper: each one analyzes a file first, and later getters such as
    ''' AUDIOGetDuration and ID3V2Exists read from that most recent analysis.
    ''' </summary>
    Private _Genie As New AudioGenieWrapper.AudioGenie2
    Private _Folder As String
    Private _FileCount As Integer
    Private _AverageTime As Integer
    Private _CheckForTags As Boolean

    Friend Event Progress As EventHandler(Of AverageTimeProgressEventArgs)
    Friend Event ErrorMessage As EventHandler(Of AverageTimeErrorEventArgs)
    Friend Event Completed As EventHandler(Of AverageTimeCompletedEventArgs)

    Friend Sub New()
        Try
            _Genie.DisablePopupKey("YOUR-AUDIOGENIE-POPUP-KEY")
        Catch ex As Exception
            RaiseEvent ErrorMessage(Me, New AverageTimeErrorEventArgs("AudioGenie component not found."))
        End Try
    End Sub

    Friend WriteOnly Property Folder() As String
        Set(ByVal value As String)
            _Folder = value
        End Set
    End Property

    Friend ReadOnly Property FileCount() As Integer
        Get
            Return _FileCount
        End Get
    End Property

    Friend ReadOnly Property AverageDuration() As Integer
        Get
            Return _AverageTime
        End Get
    End Property

    Friend WriteOnly Property CheckForTags() As Boolean
        Set(ByVal value As Boolean)
            _CheckForTags = value
        End Set
    End Property

    ''' <summary>
    ''' Counts files whose extension and detected format agree and stores the count in FileCount. A
    ''' missing folder is reported, yet the scan still runs and the caught
    ''' DirectoryNotFoundException yields 0.
    ''' </summary>
    Friend Function GetFileCount(ByVal folder As String) As Integer
        If Not Directory.Exists(folder) Then
            RaiseEvent ErrorMessage(Me, New AverageTimeErrorEventArgs("Folder: """ + folder + """ cannot be found."))
        End If

        Dim diskFolder As DirectoryInfo
        Dim totalFiles As Integer = 0

        Try
            diskFolder = New DirectoryInfo(folder)

            For Each file In diskFolder.GetFiles()
                If Me.HasValidExtension(file.FullName) Then

                    If Me.IsValidSoundFile(file.FullName) Then
                        totalFiles = totalFiles + 1
                    Else
                        RaiseEvent ErrorMessage(Me, New AverageTimeErrorEventArgs(file.FullName + " is not a valid sound file."))
                    End If
                End If
            Next file

        Catch ex As IO.DirectoryNotFoundException
            totalFiles = 0
        End Try

        _FileCount = totalFiles

        Return totalFiles
    End Function

    ''' <summary>
    ''' Requires Folder to be set. It makes two passes over the same listing: the first fixes
    ''' FileCount so Progress listeners know the total, and the second sums durations and reports
    ''' the running count from 1 to N.
    ''' </summary>
    Friend Sub Average()
        Try
            If Not Directory.Exists(_Folder) Then
                RaiseEvent ErrorMessage(Me, New AverageTimeErrorEventArgs("Folder: """ + _Folder + """ cannot be found."))
                Exit Sub
            End If

            Dim diskFolder As DirectoryInfo
            Dim fileCount As Integer = 0

            diskFolder = New DirectoryInfo(_Folder)

            For Each file In diskFolder.GetFiles()
                If Me.HasValidExtension(file.FullName) Then

                    If Me.IsValidSoundFile(file.FullName) Then
                        fileCount = fileCount + 1
                    Else
                        RaiseEvent ErrorMessage(Me, New AverageTimeErrorEventArgs(file.FullName + " is not a valid sound file."))
                    End If
                End If
            Next file

            _FileCount = fileCount

            Dim totalTime As Integer = 0
            fileCount = 0

            For Each file In diskFolder.GetFiles()
                If Me.HasValidExtension(file.FullName) Then

                    If Me.IsValidSoundFile(file.FullName) Then
                        fileCount = fileCount + 1

                        ' The tag check only reports; the file still counts toward the average.
                        If _CheckForTags AndAlso Not Me.HasSoundTag(file.FullName) Then
                            RaiseEvent ErrorMessage(Me, New AverageTimeErrorEventArgs(file.FullName + " does not have a sound tag."))
                        End If

                        totalTime = totalTime + Me.GetDuration(file.FullName)

                        RaiseEvent Progress(Me, New AverageTimeProgressEventArgs(fileCount))
                    End If
                End If
            Next file

            ' Integer / Integer yields a Double, and CInt rounds half to even: a total of 7 over 2
            ' files gives 3.5 → 4, and 5 over 2 gives 2.5 → 2. With no qualifying files this is
            ' 0/0, and CInt of the resulting NaN throws the OverflowException caught below.
            _AverageTime = CInt(totalTime / fileCount)

            RaiseEvent Completed(Me, New AverageTimeCompletedEventArgs(True))

        Catch oe As OverflowException
            ' Reached on an empty folder or when the Integer duration sum overflows; Completed is
            ' then not raised.
            RaiseEvent ErrorMessage(Me, New AverageTimeErrorEventArgs(oe.Message))
        End Try
    End Sub

    Private Function GetDuration(ByVal fileName As String) As Integer
        ' The analysis must come first, because AUDIOGetDuration reports on the file just
        ' analyzed.
        _Genie.AUDIOAnalyzeFile(fileName)
        Return CInt(_Genie.AUDIOGetDuration())
    End Function

    Private Function IsValidSoundFile(ByVal fileName As String) As Boolean
        Dim audioType As AudioFormatID = _Genie.AUDIOAnalyzeFile(fileName)

        Dim extension As String = Path.GetExtension(fileName).ToLower

        ' A file passes only when its detected format matches its extension, so a WAV renamed to
        ' .mp3 fails here.
        If (audioType = AudioFormatID.MPEG1STREAM AndAlso extension = ".mp3") _
            Or (audioType = AudioFormatID.WMA AndAlso extension = ".wma") _
            Or (audioType = AudioFormatID.WAV AndAlso extension = ".wav") Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function HasSoundTag(ByVal fileName As String) As Boolean
        Dim audioType As AudioFormatID = _Genie.AUDIOAnalyzeFile(fileName)

        ' Callers pass only files that already passed IsValidSoundFile. Any other format returns
        ' the default False. MP3 counts as tagged only with an ID3v2 tag, WAV never does, and WMA
        ' always does.
        Select Case audioType
            Case AudioGenieWrapper.AudioFormatID.MPEG1STREAM
                If _Genie.ID3V2Exists Then
                    Return True
                Else
                    Return False
                End If
            Case AudioGenieWrapper.AudioFormatID.WAV
                Return False
            Case AudioGenieWrapper.AudioFormatID.WMA
                Return True
        End Select
    End Function

    Private Shared Function HasValidExtension(ByVal fileName As String) As Boolean
        Dim extension As String = Path.GetExtension(fileName).ToLower
        Return (extension = ".mp3") Or (extension = ".wma") Or (extension = ".wav")
    End Function
End Class
