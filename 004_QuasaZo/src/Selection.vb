' Picks the next sound file for a named category and reports the outcome through the Selected and
' SelectionError events. SelectFile first copies the category's settings out of the shared
' GlobalCollections lists. It then hands off to a random, no-repeat or sequential picker, or
' returns at once for special entries whose name starts with a colon. Each picker lists the
' folder's files, reads each candidate's tags through one AudioGenie2 instance, and checks it
' against the last accepted file and artist and against shared play-history lists that enforce
' minimum repeat intervals in hours. Category must be set before SelectFile, and Cancel may be
' called while a picker is pumping window messages; with Option Compare Text, every string = and
' <> here ignores case, including file, artist and category matches.
Option Compare Text
Option Strict On
Option Explicit On

Imports AudioGenieWrapper

''' <summary>
''' One instance remembers the last accepted file and artist between calls, so the back-to-back
''' repeat checks only work across SelectFile calls on the same object.
''' </summary>
Friend Class Selection

    ''' <summary>
    ''' _LastArtist and _LastFileName hold only the most recently accepted selection, while _Artist,
    ''' _Title and _FileName are overwritten for every candidate examined, not just the accepted
    ''' one.
    ''' </summary>
    Private _Artist, _Category, _FileName, _LastArtist, _LastFileName, _Title As String
    ''' <summary>
    ''' _Cancel is set by Cancel and cleared by whichever picker loop acts on it, so a cancel made
    ''' while no picker runs stays pending until the next picker loop sees it.
    ''' </summary>
    Private _Cancel, _IgnoreSelectionErrors As Boolean
    ''' <summary>
    ''' The artist, title and duration getters on this instance take no file argument, so each read
    ''' must follow AUDIOAnalyzeFile on the file in question.
    ''' </summary>
    Private _Genie As AudioGenie2 = New AudioGenie2
    Private _MaximumSelectionAttempts, _MaximumArtistSelectionAttempts, _MaximumDuration, _Seconds, _TimeTolerance As Integer
    ''' <summary>
    ''' Seeded from Environment.TickCount once per instance; the random and no-repeat pickers draw
    ''' every candidate position from it.
    ''' </summary>
    Private _Random As System.Random
    ''' <summary>
    ''' Set by the history checks when a candidate is rejected for its artist or for its file
    ''' history, reset at the start of each SelectFile branch, and read afterwards to choose error
    ''' code 5 or 4.
    ''' </summary>
    Private _ArtistSelectionError, _SelectionSelectionError As Boolean
    Private _ArtistMinimumRepeatInterval As Integer
    Private _ArtistSelectionMethod As ArtistSelectionMethod
    ''' <summary>
    ''' These fields are reloaded from the category's row in GlobalCollections on every SelectFile
    ''' call, so values set between calls do not carry over.
    ''' </summary>
    Private _AverageTime As Integer
    Private _CategoryName As String
    Private _Description As String
    Private _FileCount As Integer
    Private _Folder As String
    Private _IconIndex As Integer
    ''' <summary>
    ''' Position in the folder listing of the last sequential pick; GetSequentialSoundFile writes it
    ''' here and also back into GlobalCollections.
    ''' </summary>
    Private _LastSelectedIndex As Integer
    Private _MinimumRepeatInterval As Integer
    Private _SelectionMethod As SelectionMethod
    ''' <summary>
    ''' True when the loaded category name begins with a colon.
    ''' </summary>
    Private _Special As Boolean
    Private _TextColor As Color

    ''' <summary>
    ''' Any exception from DisablePopupKey becomes SelectionError code 3 with an empty category, and
    ''' construction still goes on to create the random source.
    ''' </summary>
    Friend Sub New()
        Try
            Me._Genie.DisablePopupKey("YOUR-AUDIOGENIE-KEY")
        Catch ex As Exception
            RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(3, ""))
        End Try
        Me._Random = New System.Random(Environment.TickCount)
    End Sub

    ''' <summary>
    ''' Raised with True once a file or special entry is accepted and FileName, Title, Artist and
    ''' Seconds all describe it.
    ''' </summary>
    Friend Event Selected As EventHandler(Of SelectedEventArgs)
    ''' <summary>
    ''' The code is 1 when no category is set, 3 from the constructor, 4 when no acceptable file was
    ''' found or the file repeats the last one, and 5 when the artist check blocked the pick.
    ''' </summary>
    Friend Event SelectionError As EventHandler(Of SelectionErrorEventArgs)

#Region " CATEGORY COLLECTIONS "

    'INTEGER
    Friend WriteOnly Property MaximumDuration() As Integer
        Set(ByVal value As Integer)
            Me._MaximumDuration = value
        End Set
    End Property

#End Region

#Region " PUBLIC PROPERTIES "

    Friend ReadOnly Property IconIndex() As Integer
        Get
            Return Me._IconIndex
        End Get
    End Property

    ''' <summary>
    ''' Must be non-empty before SelectFile, which matches it against GlobalCollections.CategoryName
    ''' ignoring case; an unmatched name falls back to the first category's settings.
    ''' </summary>
    Friend WriteOnly Property Category() As String
        Set(ByVal value As String)
            Me._Category = value
        End Set
    End Property

    Friend ReadOnly Property Artist() As String
        Get
            Return Me._Artist
        End Get
    End Property

    ''' <summary>
    ''' Whole seconds of the last analyzed candidate; 2 for special entries and 0 for formats other
    ''' than MPEG, WAV and WMA.
    ''' </summary>
    Friend ReadOnly Property Seconds() As Integer
        Get
            Return Me._Seconds
        End Get
    End Property

    ''' <summary>
    ''' After a sequential pick this is the folder position used; the other methods leave the value
    ''' loaded from GlobalCollections.
    ''' </summary>
    Friend ReadOnly Property LastSelectedIndex() As Integer
        Get
            Return Me._LastSelectedIndex
        End Get
    End Property

    Friend ReadOnly Property Special() As Boolean
        Get
            Return Me._Special
        End Get
    End Property

    Friend ReadOnly Property Title() As String
        Get
            Return Me._Title
        End Get
    End Property

    Friend ReadOnly Property FileName() As String
        Get
            Return Me._FileName
        End Get
    End Property

    ''' <summary>
    ''' The random and no-repeat pickers read their attempt limit and error-ignore flag from
    ''' GlobalMembers, not from the fields these setters write.
    ''' </summary>
    Friend WriteOnly Property IgnoreSelectionErrors() As Boolean
        Set(ByVal value As Boolean)
            Me._IgnoreSelectionErrors = value
        End Set
    End Property

    Friend WriteOnly Property MaximumSelectionAttempts() As Integer
        Set(ByVal value As Integer)
            Me._MaximumSelectionAttempts = value
        End Set
    End Property

    Friend WriteOnly Property MaximumArtistSelectionAttempts() As Integer
        Set(ByVal value As Integer)
            Me._MaximumArtistSelectionAttempts = value
        End Set
    End Property

    Friend WriteOnly Property TimeTolerance() As Integer
        Set(ByVal value As Integer)
            Me._TimeTolerance = value
        End Set
    End Property

#End Region

#Region " PUBLIC METHODS "

    ''' <summary>
    ''' Runs synchronously; each of the five handled selection methods ends by raising either
    ''' Selected or SelectionError once, and an empty Category raises code 1 before anything is
    ''' loaded.
    ''' </summary>
    Friend Sub SelectFile()

        If String.IsNullOrEmpty(Me._Category) Then
            RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(1, "No Category"))
            Exit Sub
        End If

        ' Must run first: it refreshes the folder, file count, methods and intervals that every
        ' branch below passes to the pickers.
        Me.GetCategoryInfo()

        Select Case Me._SelectionMethod
            ' None is handled exactly like Random, with the same picker and the same reporting
            ' order.
            Case SelectionMethod.None
                Me._ArtistSelectionError = False
                Me._SelectionSelectionError = False
                Dim fileExtension As String = ""
                ' A file of another type sends the loop back to the picker; an empty name (the
                ' picker gave up or was cancelled) leaves it. Each call rescans the whole folder.
                Do Until (fileExtension = ".mp3" Or fileExtension = ".wma" Or fileExtension = ".wav")
                    ' Returns "" when no candidate passed within the attempt limit, when the
                    ' chosen path no longer exists, or on cancel; a forced acceptance can return a
                    ' file of any extension, which is what the loop test screens.
                    Me._FileName = Me.GetRandomSoundFile(Me._Folder, Me._FileCount, Me._CategoryName, Me._MinimumRepeatInterval, Me._ArtistSelectionMethod, Me._ArtistMinimumRepeatInterval)
                    If String.IsNullOrEmpty(Me._FileName) Then Exit Do
                    ' ToLower makes the extension test exact even apart from Option Compare Text.
                    fileExtension = IO.Path.GetExtension(Me._FileName).ToLower
                Loop
                ' Order matters: a recorded file-history failure (code 4) wins over an artist
                ' failure (code 5), and an empty name with neither flag set is still reported as
                ' code 4.
                If String.IsNullOrEmpty(Me._FileName) And Me._SelectionSelectionError Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(4, Me._Category))
                ElseIf String.IsNullOrEmpty(Me._FileName) And Me._ArtistSelectionError Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(5, Me._Category))
                ElseIf String.IsNullOrEmpty(Me._FileName) Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(4, Me._Category))
                ElseIf Me._FileName = Me._LastFileName And Me.IsValidSoundFile(Me._FileName) Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(4, Me._Category))
                ElseIf Me._Artist = Me._LastArtist AndAlso Me._ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(5, Me._Category))
                Else
                    ' The last-file and last-artist memory advances only here, on acceptance;
                    ' every rejection path above leaves it pointing at the previous pick.
                    Me._LastArtist = Me._Artist
                    Me._LastFileName = Me._FileName
                    ' Reloads Title, Artist and Seconds from the accepted file itself right before
                    ' Selected, so handlers read values that belong to FileName.
                    Me.GetSoundFileInformation(Me._FileName)
                    RaiseEvent Selected(Me, New SelectedEventArgs(True))
                End If
            ' NoRepeat uses a picker that rejects any file already in the category's history, then
            ' applies the same reporting order as the random branch.
            Case SelectionMethod.NoRepeat
                Me._ArtistSelectionError = False
                Me._SelectionSelectionError = False
                Dim fileExtension As String = ""
                Do Until (fileExtension = ".mp3" Or fileExtension = ".wma" Or fileExtension = ".wav")
                    Me._FileName = Me.GetNoRepeatSoundFile(Me._Folder, Me._FileCount, Me._CategoryName, Me._ArtistSelectionMethod, Me._ArtistMinimumRepeatInterval)
                    If String.IsNullOrEmpty(Me._FileName) Then Exit Do
                    fileExtension = IO.Path.GetExtension(Me._FileName).ToLower
                Loop
                If String.IsNullOrEmpty(Me._FileName) And Me._SelectionSelectionError Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(4, Me._Category))
                ElseIf String.IsNullOrEmpty(Me._FileName) And Me._ArtistSelectionError Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(5, Me._Category))
                ElseIf String.IsNullOrEmpty(Me._FileName) Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(4, Me._Category))
                ElseIf Me._FileName = Me._LastFileName And Me.IsValidSoundFile(Me._FileName) Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(4, Me._Category))
                ElseIf Me._Artist = Me._LastArtist AndAlso Me._ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(5, Me._Category))
                Else
                    Me._LastArtist = Me._Artist
                    Me._LastFileName = Me._FileName
                    Me.GetSoundFileInformation(Me._FileName)
                    RaiseEvent Selected(Me, New SelectedEventArgs(True))
                End If
            Case SelectionMethod.Random
                Me._ArtistSelectionError = False
                Me._SelectionSelectionError = False
                Dim fileExtension As String = ""
                Do Until (fileExtension = ".mp3" Or fileExtension = ".wma" Or fileExtension = ".wav")
                    Me._FileName = Me.GetRandomSoundFile(Me._Folder, Me._FileCount, Me._CategoryName, Me._MinimumRepeatInterval, Me._ArtistSelectionMethod, Me._ArtistMinimumRepeatInterval)
                    If String.IsNullOrEmpty(Me._FileName) Then Exit Do
                    fileExtension = IO.Path.GetExtension(Me._FileName).ToLower
                Loop
                If String.IsNullOrEmpty(Me._FileName) And Me._SelectionSelectionError Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(4, Me._Category))
                ElseIf String.IsNullOrEmpty(Me._FileName) And Me._ArtistSelectionError Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(5, Me._Category))
                ElseIf String.IsNullOrEmpty(Me._FileName) Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(4, Me._Category))
                ElseIf Me._FileName = Me._LastFileName And Me.IsValidSoundFile(Me._FileName) Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(4, Me._Category))
                ElseIf Me._Artist = Me._LastArtist AndAlso Me._ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(5, Me._Category))
                Else
                    Me._LastArtist = Me._Artist
                    Me._LastFileName = Me._FileName
                    Me.GetSoundFileInformation(Me._FileName)
                    RaiseEvent Selected(Me, New SelectedEventArgs(True))
                End If
            ' Sequential ignores play history and repeat intervals; it walks the folder in
            ' GetFiles order from the position stored in GlobalCollections.
            Case SelectionMethod.Sequential
                Me._ArtistSelectionError = False
                Me._SelectionSelectionError = False
                If Me._LastSelectedIndex + 1 > Me._FileCount Then Me._LastSelectedIndex = -1
                Me._LastSelectedIndex += 1
                Dim fileExtension As String = ""
                Dim attempts As Integer
                Do Until (fileExtension = ".mp3" Or fileExtension = ".wma" Or fileExtension = ".wav")
                    ' Each call advances the stored position by one; a non-empty return has passed
                    ' IsValidSoundFile, whose format check requires one of the three extensions,
                    ' so the loop ends on the first non-empty name. With FileCount 4 and no
                    ' playable file, four calls run and the loop exits with an empty name.
                    Me._FileName = Me.GetSequentialSoundFile(Me._Folder, Me._FileCount, Me._Category)
                    ' Once every position has been tried, an empty name means no file can be
                    ' played, and the error below is raised.
                    attempts += 1
                    If String.IsNullOrEmpty(Me._FileName) AndAlso attempts >= Me._FileCount Then Exit Do
                    ' When the name is empty but attempts remain, GetExtension of "" gives "",
                    ' which matches no accepted extension, so another call is made.
                    fileExtension = IO.Path.GetExtension(Me._FileName).ToLower
                Loop
                If String.IsNullOrEmpty(Me._FileName) And Me._SelectionSelectionError Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(4, Me._Category))
                ElseIf String.IsNullOrEmpty(Me._FileName) And Me._ArtistSelectionError Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(5, Me._Category))
                ElseIf String.IsNullOrEmpty(Me._FileName) Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(4, Me._Category))
                ElseIf Me._FileName = Me._LastFileName And Me.IsValidSoundFile(Me._FileName) Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(4, Me._Category))
                ElseIf Me._Artist = Me._LastArtist AndAlso Me._ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats Then
                    RaiseEvent SelectionError(Me, New SelectionErrorEventArgs(5, Me._Category))
                Else
                    Me._LastFileName = Me._FileName
                    Me._LastArtist = Me._Artist
                    Me.GetSoundFileInformation(Me._FileName)
                    RaiseEvent Selected(Me, New SelectedEventArgs(True))
                End If
            ' Special entries are not files: the colon-prefixed category name is returned as
            ' FileName with a fixed two seconds and an empty title and artist, and no history is
            ' checked or recorded.
            Case SelectionMethod.Special
                Me._ArtistSelectionError = False
                Me._SelectionSelectionError = False
                ' Here the previous pick becomes the "last" pick before the fields are
                ' overwritten, whereas the other branches update it only on acceptance.
                Me._LastFileName = Me._FileName
                Me._LastArtist = Me._Artist
                Me._Title = ""
                Me._Artist = ""
                Me._Seconds = 2
                Me._FileName = Me._CategoryName
                RaiseEvent Selected(Me, New SelectedEventArgs(True))
        End Select
    End Sub

    ''' <summary>
    ''' Only sets a flag; it takes effect when a picker loop next checks it between files, after
    ''' Application.DoEvents has let a handler run this.
    ''' </summary>
    Friend Sub Cancel()
        Me._Cancel = True
    End Sub

#End Region

#Region " PRIVATE METHODS "

    ''' <summary>
    ''' Linear, case-insensitive search of CategoryName; if nothing matches, index stays 0 and the
    ''' first category's settings are loaded.
    ''' </summary>
    Private Sub GetCategoryInfo()

        Dim index As Integer
        For count As Integer = 0 To GlobalCollections.CategoryName.Count - 1
            If Me._Category = GlobalCollections.CategoryName(count) Then
                index = count
                Exit For
            End If
        Next

        ' Every GlobalCollections list read below is indexed by the same position, so those lists
        ' must stay aligned per category.
        Me._Folder = GlobalCollections.Folder(index)
        Me._CategoryName = GlobalCollections.CategoryName(index)
        Me._Description = GlobalCollections.Description(index)
        Me._FileCount = GlobalCollections.FileCount(index)
        Me._AverageTime = GlobalCollections.AverageTime(index)
        Me._SelectionMethod = GlobalCollections.SelectionMethod(index)
        Me._LastSelectedIndex = GlobalCollections.LastSelectedIndex(index)
        Me._MinimumRepeatInterval = GlobalCollections.MinimumRepeatInterval(index)
        Me._ArtistSelectionMethod = GlobalCollections.ArtistSelectionMethod(index)
        Me._ArtistMinimumRepeatInterval = GlobalCollections.ArtistMinimumRepeatInterval(index)
        ' For example, a category named ":Break" makes Special True.
        Me._Special = Me._CategoryName.StartsWith(":")
        Me._TextColor = GlobalCollections.TextColor(index)
        Me._IconIndex = GlobalCollections.IconIndex(index)
    End Sub

    ''' <summary>
    ''' Draws a position in [0, fileCount), takes the file at that position in the folder's GetFiles
    ''' order, then validates it and checks its history, repeating until success or until attempts
    ''' exceed GlobalMembers.MaximumSelectionAttempts. fileCount is the stored count, not the number
    ''' of files listed, so a draw past the end of a smaller folder matches nothing and
    ''' selectedFileName keeps its previous value.
    ''' </summary>
    Private Function GetRandomSoundFile(ByVal folder As String, ByVal fileCount As Integer, ByVal category As String, ByVal minimumRepeatInterval As Integer, ByVal artistSelectionMethod As ArtistSelectionMethod, ByVal artistMinimumRepeatInterval As Integer) As String
        Dim attempts As Integer
        ' This first draw is replaced at the top of every attempt.
        Dim randomFile As Integer = Me._Random.Next(fileCount)
        Dim selectedFileName As String = ""
        Dim fileIndex As Integer = 0
        Dim directoryInfo As New IO.DirectoryInfo(folder)
        Dim selectionSuccess As Boolean = False
        Dim files As New Collections.ObjectModel.Collection(Of String)

        ' The folder is listed once per call, and all attempts reuse this snapshot.
        For Each fi As IO.FileInfo In directoryInfo.GetFiles()
            files.Add(fi.FullName)
        Next

        ' The test is "greater than", so with a limit of 3 and the ignore flag off up to four
        ' attempts run; the no-repeat picker stops at "greater or equal" instead.
        Do Until attempts > GlobalMembers.MaximumSelectionAttempts Or selectionSuccess

            attempts += 1

            fileIndex = 0
            randomFile = Me._Random.Next(fileCount)

            ' Exit For only shortens the scan: no file past the drawn position matches, so the
            ' candidate is the file at that position when one exists.
            For Each fullFileName As String In files
                If fileIndex = randomFile Then
                    selectedFileName = fullFileName
                    If Me.IsValidSoundFile(selectedFileName) And selectedFileName <> Me._LastFileName Then Exit For
                    If Me._ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats And Me._Artist = Me._LastArtist Then Exit For
                End If
                fileIndex += 1
                ' Pumps window messages for each file scanned so the UI stays responsive and a
                ' Cancel call from a handler is seen on the next line.
                Application.DoEvents()
                If Me._Cancel Then Exit For
            Next

            ' A cancel clears the flag and leaves with selectionSuccess False, so the method
            ' returns "".
            If Me._Cancel Then
                Me._Cancel = False
                Exit Do
            End If

            ' Loads the candidate's tags into _Artist, _Title and _Seconds before the artist
            ' comparison below.
            Me.GetSoundFileInformation(selectedFileName)

            ' With MinimizeRepeats, a pick whose artist equals the last selected artist fails
            ' before any history check. Files with no artist tag all read as "", so two
            ' untagged files in a row fail here under that method.
            If Me._ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats AndAlso Me._LastArtist = Me._Artist Then
                selectionSuccess = False
            Else
                ' On success the check has already recorded this file and artist at the current
                ' selection time in the shared history lists.
                selectionSuccess = Me.CheckSelectionHistory(selectedFileName, category, minimumRepeatInterval, artistSelectionMethod, artistMinimumRepeatInterval)
            End If

            ' Forced acceptance happens only on the attempt equal to the limit; the forced pick is
            ' recorded in history only if its own check passed, and it may repeat the last file,
            ' which SelectFile screens.
            If attempts = GlobalMembers.MaximumSelectionAttempts And GlobalMembers.IgnoreSelectionErrors Then
                selectionSuccess = True
                Exit Do
            End If

            If Me._Cancel Then
                Me._Cancel = False
                Exit Do
            End If

        Loop

        ' For example, a forced pick whose file was deleted after the listing fails File.Exists
        ' and yields "".
        If selectionSuccess And IO.File.Exists(selectedFileName) Then Return selectedFileName

        Return ""
    End Function

    ''' <summary>
    ''' Uses the same draw-and-scan as the random picker, but its history check rejects any file
    ''' already in the category's history, and the history is cleared as it nears full so the folder
    ''' can cycle again.
    ''' </summary>
    Private Function GetNoRepeatSoundFile(ByVal folder As String, ByVal fileCount As Integer, ByVal category As String, ByVal artistSelectionMethod As ArtistSelectionMethod, ByVal artistMinimumRepeatInterval As Integer) As String
        Dim attempts As Integer
        Dim randomFile As Integer = Me._Random.Next(fileCount)
        Dim selectedFileName As String = ""
        Dim fileIndex As Integer
        Dim directoryInfo As New IO.DirectoryInfo(folder)
        Dim selectionSuccess As Boolean = False
        Dim files As New Collections.ObjectModel.Collection(Of String)

        For Each fi As IO.FileInfo In directoryInfo.GetFiles()
            files.Add(fi.FullName)
        Next

        ' Stops once attempts reach the limit, so with a limit of 3 at most three attempts run
        ' before the clearing rules below can reset the count.
        Do Until attempts >= GlobalMembers.MaximumSelectionAttempts Or selectionSuccess

            attempts += 1

            fileIndex = 0
            randomFile = Me._Random.Next(fileCount)

            For Each fullFileName As String In files
                If fileIndex = randomFile Then
                    selectedFileName = fullFileName
                    If Me.IsValidSoundFile(selectedFileName) And selectedFileName <> Me._LastFileName Then Exit For
                    If Me._ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats And Me._Artist = Me._LastArtist Then Exit For
                End If
                fileIndex += 1
                Application.DoEvents()
                If Me._Cancel Then Exit For
            Next

            If Me._Cancel Then
                Me._Cancel = False
                Exit Do
            End If

            Me.GetSoundFileInformation(selectedFileName)

            If Me._ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats AndAlso Me._LastArtist = Me._Artist Then
                selectionSuccess = False
            Else
                ' Takes no repeat interval: any earlier play recorded for this category is enough
                ' to reject the file.
                selectionSuccess = Me.CheckNoRepeatSelectionHistory(selectedFileName, category, artistSelectionMethod, artistMinimumRepeatInterval)
            End If

            ' This is a position in gc_Categories rather than CategoryName, and an unmatched name
            ' gives 0.
            Dim index As Integer = GetCategoryIndex(category)

            ' Example with FileCount 10 and a limit of 5: after five failures the ignore flag
            ' clears the history and accepts the last candidate; without the flag, 8 or more names
            ' in history (8 ≥ 10 × 0.8) are cleared and attempts restart at 0, while 7 names end
            ' the loop and return "".
            If attempts >= GlobalMembers.MaximumSelectionAttempts And GlobalMembers.IgnoreSelectionErrors Then
                ClearCategoryCollections(category)
                attempts = 0
                selectionSuccess = True
                Exit Do
            ElseIf attempts >= GlobalMembers.MaximumSelectionAttempts And GlobalCollections.gc_FileName(index).Count >= (GlobalCollections.FileCount(index) * 0.8) Then
                ClearCategoryCollections(category)
                attempts = 0
            ElseIf GlobalCollections.gc_FileName(index).Count >= GlobalCollections.FileCount(index) Then
                ClearCategoryCollections(category)
                attempts = 0
            End If

        Loop

        ' The same exit rule as the random picker: success and an existing file, otherwise "".
        If selectionSuccess And IO.File.Exists(selectedFileName) Then Return selectedFileName

        Return ""
    End Function

    Private Function GetSequentialSoundFile(ByVal folder As String, ByVal fileCount As Integer, ByVal category As String) As String
        Dim selectedFileName As String = ""
        Dim fileNumber As Integer = 0
        Dim directoryInfo As New IO.DirectoryInfo(folder)
        ' Starts from the index stored for this category in GlobalCollections and steps one
        ' position. With fileCount 3, stored 0 gives 1 and stored 2 gives 3, which wraps to 0;
        ' with a file count of 1 the position is always 0.
        Dim randomFile As Integer = GetLastSelectedIndex(category)

        If Me._FileCount = 1 Then
            randomFile = 0
        Else
            randomFile += 1
            If randomFile > fileCount - 1 Then
                randomFile = 0
            End If
        End If

        ' fileNumber advances only while it is below the target and then stays there, so if the
        ' file at the target fails the checks, each following file in turn becomes the candidate
        ' until one passes or the list ends.
        For Each fi As IO.FileInfo In directoryInfo.GetFiles()
            If fileNumber = randomFile Then
                selectedFileName = fi.FullName
                ' Tags are read for every candidate, so the artist comparison below uses this
                ' file's artist.
                GetSoundFileInformation(selectedFileName)
                If Me.IsValidSoundFile(selectedFileName) And selectedFileName <> Me._LastFileName Then Exit For
                If Me._ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats And Me._Artist = Me._LastArtist Then Exit For
            Else
                fileNumber += 1
            End If
            Application.DoEvents()
            ' This clears the cancel flag as soon as it acts on it, as the random pickers do.
            If Me._Cancel Then
                Me._Cancel = False
                Exit For
            End If
        Next

        ' The target position, not the position of the file finally taken, is stored here and in
        ' GlobalCollections, so the next call starts one past the target.
        Me._LastSelectedIndex = randomFile
        SetLastSelectedIndex(category, randomFile)

        ' Returns "" when the walk found nothing valid, including an empty folder or a cancel
        ' before the target.
        If IsValidSoundFile(selectedFileName) Then Return selectedFileName

        Return ""
    End Function

    ''' <summary>
    ''' Returns True only when the analyzed format and the extension agree: MPEG with .mp3, WMA with
    ''' .wma, WAV with .wav, so a .mp3 that analyzes as WAV is rejected. Every other path returns
    ''' False, including the listed extensions.
    ''' </summary>
    Private Function IsValidSoundFile(ByVal fileName As String) As Boolean
        Dim fileType As AudioFormatID = _Genie.AUDIOAnalyzeFile(fileName)
        Dim fileExtension As String = IO.Path.GetExtension(fileName).ToLower
        Dim isValidFormat As Boolean
        isValidFormat = (fileType = AudioFormatID.MPEG AndAlso fileExtension = ".mp3") Or (fileType = AudioFormatID.WMA AndAlso fileExtension = ".wma") Or (fileType = AudioFormatID.WAV AndAlso fileExtension = ".wav")
        If isValidFormat Then Return True
        If fileExtension = ".ini" Then Return False
        If fileExtension = ".db" Then Return False
        If fileExtension = ".jpg" Then Return False
        If fileExtension = ".bak" Then Return False
        Return False
    End Function

    ''' <summary>
    ''' Case-insensitive lookup in CategoryName; an unmatched category reads row 0.
    ''' </summary>
    Private Shared Function GetLastSelectedIndex(ByVal category As String) As Integer
        Dim index As Integer
        For count As Integer = 0 To GlobalCollections.CategoryName.Count - 1
            If category = GlobalCollections.CategoryName(count) Then
                index = count
                Exit For
            End If
        Next
        Return GlobalCollections.LastSelectedIndex(index)
    End Function

    ''' <summary>
    ''' Writes to the same row that GetLastSelectedIndex reads, so an unmatched category overwrites
    ''' row 0's position.
    ''' </summary>
    Private Shared Sub SetLastSelectedIndex(ByVal category As String, ByVal selectedIndex As Integer)
        Dim index As Integer
        For count As Integer = 0 To GlobalCollections.CategoryName.Count - 1
            If category = GlobalCollections.CategoryName(count) Then
                index = count
                Exit For
            End If
        Next
        GlobalCollections.LastSelectedIndex(index) = selectedIndex
    End Sub

    ''' <summary>
    ''' Colon-prefixed names are special entries: the title drops every colon, so ":News:Break"
    ''' gives "NewsBreak".
    ''' </summary>
    Private Sub GetSoundFileInformation(ByVal soundFile As String)
        If soundFile.StartsWith(":") Then
            Me._Artist = ""
            Me._Seconds = 2
            Me._Title = soundFile.Replace(":", "")
        Else
            Dim fileFormat As AudioFormatID = Me._Genie.AUDIOAnalyzeFile(soundFile)
            If fileFormat = AudioFormatID.MPEG Then
                Me._Artist = Me._Genie.AUDIOArtist
                ' CInt rounds a fractional duration to the nearest whole second with ties to even,
                ' so 186.5 gives 186 and 187.5 gives 188.
                Me._Seconds = CInt(Me._Genie.AUDIOGetDuration())
                Me._Title = Me._Genie.AUDIOTitle
            ElseIf fileFormat = AudioFormatID.WAV Then
                Me._Artist = ""
                Me._Seconds = CInt(Me._Genie.AUDIOGetDuration())
                ' WAV files are not read for tags: the title comes from the file name without
                ' extension, and the artist is empty.
                Me._Title = IO.Path.GetFileNameWithoutExtension(soundFile)
            ElseIf fileFormat = AudioFormatID.WMA Then
                Me._Artist = Me._Genie.AUDIOArtist
                Me._Seconds = CInt(Me._Genie.AUDIOGetDuration())
                Me._Title = Me._Genie.AUDIOTitle
            Else
                ' Any other format clears all three fields, leaving Seconds at 0.
                Me._Artist = ""
                Me._Seconds = 0
                Me._Title = ""
            End If
        End If
    End Sub

#Region " ARTIST - FILENAME "

    ''' <summary>
    ''' Returns True only when the candidate passes the back-to-back checks, the artist interval and
    ''' the file interval, and on a pass it has stamped both histories with
    ''' GeneratePlaylist.SelectionTime. Intervals are whole hours compared with TotalHours; a value
    ''' of 0 or less skips that check and only records the time.
    ''' </summary>
    Private Function CheckSelectionHistory(ByVal fileName As String, ByVal category As String, ByVal minimumRepeatInterval As Integer, ByVal artistSelectionMethod As ArtistSelectionMethod, ByVal artistMinimumRepeatInterval As Integer) As Boolean
        Try
            Dim selectionTime As DateTime = GeneratePlaylist.SelectionTime
            ' 1900-01-01 is the value the lookup helpers return for a name with no recorded play.
            Dim blankDate As New DateTime(1900, 1, 1, 0, 0, 0)
            Dim artistPreviousSelectionOK As Boolean = False
            Dim filePreviousSelectionOK As Boolean = False

            'CHECK FILE NAME
            Me.GetSoundFileInformation(fileName)
            ' The call above has just reread the tags, so _Artist here is this candidate's artist.
            If Me.IsValidSoundFile(fileName) And fileName = Me._LastFileName Then Return False

            If Me._ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats And Me._Artist = Me._LastArtist Then Return False

            'CHECK ARTIST NAME
            If artistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats And artistMinimumRepeatInterval > 0 Then
                Dim lastSelectionDateTime As DateTime = Me.GetLastArtistSelectionDateTime(Me._Artist)
                If lastSelectionDateTime <> blankDate Then
                    ' Example with a 4-hour interval: last play at 10:00 and selection at 13:30
                    ' gives 3.5 hours, so the pick is rejected with _ArtistSelectionError set; at
                    ' 14:00 it gives exactly 4 and passes.
                    If selectionTime.Subtract(lastSelectionDateTime).TotalHours >= artistMinimumRepeatInterval Then
                        artistPreviousSelectionOK = True
                        Me.UpdateLastArtistSelectionDateTime(Me._Artist, selectionTime)
                    Else
                        Me._ArtistSelectionError = True
                        artistPreviousSelectionOK = False
                        Return False
                    End If
                Else
                    ' An artist with no recorded play passes and is recorded at the selection
                    ' time.
                    Me.UpdateLastArtistSelectionDateTime(Me._Artist, selectionTime)
                    artistPreviousSelectionOK = True
                End If
            Else
                ' Without an artist interval the time is still recorded, and later checks that do
                ' use an interval will find it.
                Me.UpdateLastArtistSelectionDateTime(Me._Artist, selectionTime)
                artistPreviousSelectionOK = True
            End If

            'CHECK FILE NAME
            Dim lastFileNameSelectionDateTime As DateTime = Me.GetLastFileNameSelectionDateTime(fileName, category)
            ' The artist's time was already written above, so a candidate rejected by this file
            ' check still leaves its artist stamped with the selection time.
            If minimumRepeatInterval > 0 Then
                If lastFileNameSelectionDateTime <> blankDate Then
                    ' The same arithmetic per category: with a 24-hour minimum, a file played 23
                    ' hours before the selection time is rejected and _SelectionSelectionError is
                    ' set.
                    If selectionTime.Subtract(lastFileNameSelectionDateTime).TotalHours >= minimumRepeatInterval Then
                        filePreviousSelectionOK = True
                        Me.UpdateLastFileNameSelectionDateTime(fileName, selectionTime, category)
                    Else
                        Me._SelectionSelectionError = True
                        filePreviousSelectionOK = False
                        Return False
                    End If
                Else
                    Me.UpdateLastFileNameSelectionDateTime(fileName, selectionTime, category)
                    filePreviousSelectionOK = True
                End If
            Else
                Me.UpdateLastFileNameSelectionDateTime(fileName, selectionTime, category)
                filePreviousSelectionOK = True
            End If

            If artistPreviousSelectionOK And filePreviousSelectionOK Then
                Return True
            Else
                Return False
            End If
        Catch ex As System.IndexOutOfRangeException
            Return False
        Catch ex As System.NullReferenceException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Applies the same artist logic as CheckSelectionHistory, but the file rule has no interval: a
    ''' file already recorded in this category is rejected until GetNoRepeatSoundFile clears the
    ''' category's history.
    ''' </summary>
    Private Function CheckNoRepeatSelectionHistory(ByVal fileName As String, ByVal category As String, ByVal artistSelectionMethod As ArtistSelectionMethod, ByVal artistMinimumRepeatInterval As Integer) As Boolean
        Try
            Dim selectionTime As DateTime = GeneratePlaylist.SelectionTime
            Dim blankDate As New DateTime(1900, 1, 1, 0, 0, 0)
            Dim artistPreviousSelectionOK As Boolean = False
            Dim filePreviousSelectionOK As Boolean = False

            'CHECK FILE NAME
            Me.GetSoundFileInformation(fileName)
            If Me.IsValidSoundFile(fileName) And fileName = Me._LastFileName Then Return False
            If Me._ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats And Me._Artist = Me._LastArtist Then Return False

            'CHECK ARTIST NAME
            If artistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats And artistMinimumRepeatInterval > 0 Then
                Dim lastSelectionDateTime As DateTime = Me.GetLastArtistSelectionDateTime(Me._Artist)
                If lastSelectionDateTime <> blankDate Then
                    If selectionTime.Subtract(lastSelectionDateTime).TotalHours >= artistMinimumRepeatInterval Then
                        artistPreviousSelectionOK = True
                        Me.UpdateLastArtistSelectionDateTime(Me._Artist, selectionTime)
                    Else
                        Me._ArtistSelectionError = True
                        artistPreviousSelectionOK = False
                        Return False
                    End If
                Else
                    Me.UpdateLastArtistSelectionDateTime(Me._Artist, selectionTime)
                    artistPreviousSelectionOK = True
                End If
            Else
                Me.UpdateLastArtistSelectionDateTime(Me._Artist, selectionTime)
                artistPreviousSelectionOK = True
            End If

            'CHECK FILE NAME
            Dim lastFileNameSelectionDateTime As DateTime = Me.GetLastFileNameSelectionDateTime(fileName, category)
            ' Any date other than 1900-01-01 means the file is already in the history, however
            ' long ago it was recorded.
            If lastFileNameSelectionDateTime <> blankDate Then
                Me._SelectionSelectionError = True
                filePreviousSelectionOK = False
                Return False
            Else
                Me.UpdateLastFileNameSelectionDateTime(fileName, selectionTime, category)
                filePreviousSelectionOK = True
            End If

            If artistPreviousSelectionOK And filePreviousSelectionOK Then
                Return True
            Else
                Return False
            End If
        Catch ex As System.IndexOutOfRangeException
            Return False
        Catch ex As System.NullReferenceException
            Return False
        End Try
    End Function

#End Region

#Region " FILE NAME COLLECTION SUPPORT "

    ''' <summary>
    ''' Removes the first entry equal to fileName from the category's gc_FileName list only and
    ''' reports whether one was found; index or null errors give False.
    ''' </summary>
    Private Shared Function GetLastFileNameSelectedAndRemove(ByVal fileName As String, ByVal category As String) As Boolean
        Try
            Dim categoryIndex As Integer = GetCategoryIndex(category)
            Dim foundIndex As Integer = -1
            For fileNameIndex As Integer = 0 To GlobalCollections.gc_FileName(categoryIndex).Count - 1
                If GlobalCollections.gc_FileName(categoryIndex).Item(fileNameIndex) = fileName Then
                    foundIndex = fileNameIndex
                    Exit For
                End If
            Next
            If foundIndex >= 0 Then
                GlobalCollections.gc_FileName(categoryIndex).RemoveAt(foundIndex)
                Return True
            Else
                Return False
            End If
        Catch ex As System.IndexOutOfRangeException
            Return False
        Catch ex As System.NullReferenceException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' gc_FileName and gc_PlayDate for a category are parallel lists, with the date for a name at
    ''' the same position; returns 1900-01-01 when the name is absent or on index or null errors.
    ''' </summary>
    Private Shared Function GetLastFileNameSelectionDateTime(ByVal fileName As String, ByVal category As String) As DateTime
        Dim blankDate As New DateTime(1900, 1, 1, 0, 0, 0)
        Try
            Dim categoryIndex As Integer = GetCategoryIndex(category)
            Dim foundIndex As Integer = -1
            For fileNameIndex As Integer = 0 To GlobalCollections.gc_FileName(categoryIndex).Count - 1
                If GlobalCollections.gc_FileName(categoryIndex).Item(fileNameIndex) = fileName Then
                    foundIndex = fileNameIndex
                    Exit For
                End If
            Next
            If foundIndex >= 0 Then
                Return GlobalCollections.gc_PlayDate(categoryIndex).Item(foundIndex)
            Else
                Return blankDate
            End If
        Catch ex As System.IndexOutOfRangeException
            Return blankDate
        Catch ex As System.NullReferenceException
            Return blankDate
        End Try
    End Function

    ''' <summary>
    ''' Overwrites the date at the name's existing position, or appends name and date together,
    ''' which keeps the two lists the same length; index or null errors give False.
    ''' </summary>
    Private Shared Function UpdateLastFileNameSelectionDateTime(ByVal fileName As String, ByVal dateTime As DateTime, ByVal category As String) As Boolean
        Try
            Dim categoryIndex As Integer = GetCategoryIndex(category)
            Dim foundIndex As Integer = -1
            For fileNameIndex As Integer = 0 To GlobalCollections.gc_FileName(categoryIndex).Count - 1
                If GlobalCollections.gc_FileName(categoryIndex).Item(fileNameIndex) = fileName Then
                    foundIndex = fileNameIndex
                    Exit For
                End If
            Next
            If foundIndex >= 0 Then
                ' With Option Compare Text, a name that matched in different case is replaced here
                ' by the new spelling.
                GlobalCollections.gc_FileName(categoryIndex).Item(foundIndex) = fileName
                GlobalCollections.gc_PlayDate(categoryIndex).Item(foundIndex) = dateTime
            Else
                GlobalCollections.gc_FileName(categoryIndex).Add(fileName)
                GlobalCollections.gc_PlayDate(categoryIndex).Add(dateTime)
            End If

            Return True
        Catch ex As System.IndexOutOfRangeException
            Return False
        Catch ex As System.NullReferenceException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Empties both parallel lists for the category, making every file eligible again; an index or
    ''' null error is shown in a message box and not thrown.
    ''' </summary>
    Private Shared Sub ClearCategoryCollections(ByVal category As String)
        Dim errorMessage As String = ""
        Try
            Dim index As Integer = GetCategoryIndex(category)
            Call GlobalCollections.gc_FileName(index).Clear()
            Call GlobalCollections.gc_PlayDate(index).Clear()
        Catch ex As System.IndexOutOfRangeException
            errorMessage = ex.Message
        Catch ex As System.NullReferenceException
            errorMessage = ex.Message
        End Try
        If Not String.IsNullOrEmpty(errorMessage) Then
            MessageBox.Show("An unexpected error has occurred. The system returned this information: " & errorMessage, CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

#End Region

#Region " ARTIST COLLECTION SUPPORT "

    ''' <summary>
    ''' Artist history is global rather than per category: one list of names and a parallel list of
    ''' dates. After Exit For, artistIndex still holds the matching position, so it reads the same
    ''' entry as foundIndex.
    ''' </summary>
    Private Shared Function GetLastArtistSelectionDateTime(ByVal artistName As String) As DateTime
        Dim blankDate As New DateTime(1900, 1, 1, 0, 0, 0)
        Dim lastSelectionDateTime As DateTime = blankDate
        Try
            Dim foundIndex As Integer = -1
            Dim artistIndex As Integer = 0
            For artistIndex = 0 To GlobalCollections.gc_Artist.Count - 1
                If GlobalCollections.gc_Artist.Item(artistIndex) = artistName Then
                    foundIndex = artistIndex
                    Exit For
                End If
            Next
            If foundIndex = -1 Then
                Return blankDate
            Else
                Return GlobalCollections.gc_ArtistPlayDate.Item(artistIndex)
            End If
        Catch ex As System.IndexOutOfRangeException
            Return blankDate
        Catch ex As System.NullReferenceException
            Return blankDate
        End Try
    End Function

    ''' <summary>
    ''' Uses the same overwrite-or-append pattern as the file history, and an empty artist is
    ''' recorded like any other name.
    ''' </summary>
    Private Shared Function UpdateLastArtistSelectionDateTime(ByVal artistName As String, ByVal dateTime As DateTime) As Boolean
        Try
            Dim foundIndex As Integer = -1
            For artistListIndex As Integer = 0 To GlobalCollections.gc_Artist.Count - 1
                If GlobalCollections.gc_Artist.Item(artistListIndex) = artistName Then
                    foundIndex = artistListIndex
                    Exit For
                End If
            Next
            If foundIndex >= 0 Then
                GlobalCollections.gc_Artist.Item(foundIndex) = artistName
                GlobalCollections.gc_ArtistPlayDate.Item(foundIndex) = dateTime
            Else
                GlobalCollections.gc_Artist.Add(artistName)
                GlobalCollections.gc_ArtistPlayDate.Add(dateTime)
            End If

            Return True
        Catch ex As System.IndexOutOfRangeException
            Return False
        Catch ex As System.NullReferenceException
            Return False
        End Try
    End Function

#End Region

#Region " CATEGORY COLLECTION SUPPORT "

    ''' <summary>
    ''' Returns the entry at index, or "" when index lies outside gc_Categories; the loop scans
    ''' every entry and does not index directly.
    ''' </summary>
    Private Shared Function GetCategoryName(ByVal index As Integer) As String
        Dim category As String = ""
        For count As Integer = 0 To GlobalCollections.gc_Categories.Count - 1
            If count = index Then
                category = GlobalCollections.gc_Categories.Item(count)
            End If
        Next
        Return category
    End Function

    ''' <summary>
    ''' Case-insensitive search of gc_Categories; an unmatched name returns 0, the same as the first
    ''' category, so callers then work on that category's lists.
    ''' </summary>
    Private Shared Function GetCategoryIndex(ByVal category As String) As Integer
        Dim categoryIndex As Integer = 0
        For count As Integer = 0 To GlobalCollections.gc_Categories.Count - 1
            If GlobalCollections.gc_Categories.Item(count) = category Then
                categoryIndex = count
                Exit For
            End If
        Next
        Return categoryIndex
    End Function

#End Region

#End Region

End Class
