' Builds one hour of a playlist by reading a clock file line by line and asking a Selection object
' to pick one file from the category named on each line. Each pick is stored as a row across seven
' parallel collections, and the finished rows go to WritePlaylists. Selection reports back through
' two events: Selected flags that the current pick succeeded, and SelectionError records the error
' and may raise PlaylistGenerationError itself. A caller sets PlaylistName, the date parts, Hour
' and Clock, subscribes to the events, then calls CreatePlaylist. A shared Cancel flag, together
' with the shared _Running reference, lets other code stop a run even during a pick.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer Off


''' <summary>
''' Each instance drives one run. Its row collections and _TotalTime are reset only by the
''' constructor, so a second CreatePlaylist call on the same instance adds to the first run's rows.
''' </summary>
Friend Class GeneratePlaylist

    Friend Sub New()
        ' This class generates the playlists

        ' Clear collections
        c_Artist.Clear()
        c_CategoryName.Clear()
        c_IconIndex.Clear()
        c_FileName.Clear()
        c_Seconds.Clear()
        c_Special.Clear()
        c_Title.Clear()

        ' Create the selection object
        _Select = New Selection
    End Sub
    Friend Event PlaylistGenerationComplete As EventHandler(Of PlaylistGenerationCompleteEventArgs)
    Friend Event PlaylistGenerationError As EventHandler(Of PlaylistGenerationErrorEventArgs)

    Private WithEvents _Select As Selection
    ''' <summary>
    ''' Index i in each of the seven collections describes the same playlist row. This holds because
    ''' AddSelection adds to all seven in one step.
    ''' </summary>
    Private c_Artist As New System.Collections.ObjectModel.Collection(Of String),
            c_CategoryName As New System.Collections.ObjectModel.Collection(Of String),
            c_IconIndex As New System.Collections.ObjectModel.Collection(Of Integer),
            c_FileName As New System.Collections.ObjectModel.Collection(Of String),
            c_Seconds As New System.Collections.ObjectModel.Collection(Of Integer),
            c_Special As New System.Collections.ObjectModel.Collection(Of Boolean),
            c_Title As New System.Collections.ObjectModel.Collection(Of String)
    ''' <summary>
    ''' The flag is shared by all instances and nothing here clears it. After a cancel, every
    ''' AddSelection call in any instance stops until Cancel is set to False.
    ''' </summary>
    Private Shared _Cancel As Boolean
    ''' <summary>
    ''' _Selected, _Error and _ErrorCode are written by the Selection event handlers and read by
    ''' AddSelection once SelectFile returns. _TotalTime is the running length of the hour in
    ''' seconds.
    ''' </summary>
    Private _Category As String, _Clock As String, _DayOfMonth As Integer, _DayOfWeek As Integer, _Error As Boolean,
            _ErrorCode As PlaylistError, _Hour As Integer, _Month As Integer, _PlaylistFolder As String,
            _PlaylistName As String, _Selected As Boolean,
            _TotalTime As Integer, _Year As Integer, _Complete As Boolean
    Private Shared _SelectionTime As Date
    ''' <summary>
    ''' The Selection of the generator now running, so that Cancel reaches it mid-scan.
    ''' </summary>
    Private Shared _Running As Selection

    ''' <summary>
    ''' The codes PlaylistGenerationErrorEventArgs carries (PlaylistError), under the names the
    ''' playlist form matches them by.
    ''' </summary>
    Friend Enum PlaylistEvent
        CategorySelectionFailed = PlaylistError.Selection
        ArtistSelectionFailed = PlaylistError.ArtistSelection
        ''' <summary>
        ''' Unknown and ClockFailure both equal PlaylistError.Other, so they compare equal and a
        ''' received code cannot tell them apart.
        ''' </summary>
        Unknown = PlaylistError.Other
        ClockFailure = PlaylistError.Other
        Cancelled = PlaylistError.Cancelled
        MaximumSelectionAttempts = PlaylistError.MaxSelectionAttemptsExceeded
        MaximumArtistSelectionAttempts = PlaylistError.MaxArtistSelectionAttemptsExceeded
        PlaylistUnderTime = PlaylistError.PlaylistLessThanOneHour
    End Enum

    ''' <summary>
    ''' The codes Selection raises through its SelectionError event.
    ''' </summary>
    Friend Enum SelectionError
        ''' <summary>
        ''' These values equal the SelectError codes, so _Select_SelectionError can compare
        ''' e.SelectionError with them directly.
        ''' </summary>
        Selection = SelectError.CannotSelectSelection
        ArtistSelection = SelectError.CannotSelectArtist
    End Enum

#Region "Properties"
    ''' <summary>
    ''' Holds the play time of the most recent pick requested by AddSelection, readable without a
    ''' generator reference.
    ''' </summary>
    Friend Shared ReadOnly Property SelectionTime As Date
        Get
            Return _SelectionTime
        End Get
    End Property
    Friend WriteOnly Property PlaylistName As String
        Set(value As String)
            _PlaylistName = value
        End Set
    End Property
    Friend WriteOnly Property DayOfWeek As Integer
        Set(value As Integer)
            _DayOfWeek = value
        End Set
    End Property
    Friend WriteOnly Property DayOfMonth As Integer
        Set(value As Integer)
            _DayOfMonth = value
        End Set
    End Property
    Friend WriteOnly Property Month As Integer
        Set(value As Integer)
            _Month = value
        End Set
    End Property
    Friend WriteOnly Property Year As Integer
        Set(value As Integer)
            _Year = value
        End Set
    End Property
    Friend WriteOnly Property Hour As Integer
        Set(value As Integer)
            _Hour = value
        End Set
    End Property
    Friend WriteOnly Property Clock As String
        Set(value As String)
            _Clock = value
        End Set
    End Property
    Friend ReadOnly Property Complete As Boolean
        Get
            Return _Complete
        End Get
    End Property
    ''' <summary>
    ''' Setting True also forwards the cancel to the Selection of the current run so a scan in
    ''' progress can stop. AddSelection checks the flag itself before and after each pick.
    ''' </summary>
    Friend Shared WriteOnly Property Cancel As Boolean
        Set(value As Boolean)
            _Cancel = value
            If value AndAlso _Running IsNot Nothing Then _Running.Cancel()
        End Set
    End Property
#End Region

#Region "Methods"
    ''' <summary>
    ''' Builds the playlist of one hour: one row per line of the clock (Default.clk or the hourly
    ''' Clocks\code.clk), each picked by Selection at the time the row would play; a short hour is
    ''' topped up from the fill category when that option is on. The rows are written to
    ''' PlaylistsFolder\PlaylistName.xml, then PlaylistGenerationComplete is raised, or
    ''' PlaylistGenerationError on the first failure (nothing is written then).
    ''' </summary>
    Friend Sub CreatePlaylist()
        ' _Running is shared, so when several runs start, Cancel reaches only the Selection of the
        ' one that started last.
        _Running = _Select
        _Select.IgnoreSelectionErrors = GlobalMembers.IgnoreSelectionErrors
        _Select.MaximumSelectionAttempts = GlobalMembers.MaximumSelectionAttempts
        _Select.MaximumArtistSelectionAttempts = GlobalMembers.MaximumArtistSelectionAttempts
        _Select.TimeTolerance = GlobalMembers.TimeTolerance

        ' Option Compare Text makes "=" ignore case, so "default" also picks DefaultClockFile. Any
        ' other name becomes ClocksFolder\name.clk.
        Dim clockFile As String = If(_Clock = "Default", GlobalMembers.DefaultClockFile, GlobalMembers.ClocksFolder & "\" & _Clock & ".clk")
        Dim lines As New List(Of String)
        Try
            For Each line As String In IO.File.ReadAllLines(clockFile)
                If line.Trim().Length > 0 Then lines.Add(line.Trim())
            Next
        Catch ex As Exception
            ' A read failure is only logged. The empty list then ends the run below with
            ' PlaylistError.Other and the clock path as the category.
            ErrorLog.LogError(" Manager", "CreatePlaylist", ex.Message)
        End Try
        If lines.Count = 0 Then
            RaiseEvent PlaylistGenerationError(Me, New PlaylistGenerationErrorEventArgs(PlaylistError.Other, clockFile, 0))
            Exit Sub
        End If

        ' The first failed or cancelled line ends the run before anything is written.
        For Each line As String In lines
            If Not AddSelection(line) Then Exit Sub
        Next

        ' The hour counts as full within the time tolerance (seconds).
        If GlobalMembers.FillShortHourWithCategory AndAlso _TotalTime < 3600 - GlobalMembers.TimeTolerance Then
            If String.IsNullOrEmpty(GlobalMembers.FillCategory) Then
                RaiseEvent PlaylistGenerationError(Me, New PlaylistGenerationErrorEventArgs(PlaylistError.Selection, "", _TotalTime))
                Exit Sub
            End If
            Dim before As Integer
            Do While _TotalTime < 3600 - GlobalMembers.TimeTolerance
                before = _TotalTime
                If Not AddSelection(GlobalMembers.FillCategory) Then Exit Sub
                ' A pick that adds no time (an ignored error, or a zero-second file) would repeat
                ' forever, so filling stops and the short hour is written as it is.
                If _TotalTime = before Then Exit Do
            Loop
        End If

        WritePlaylists.PlaylistFolder = GlobalMembers.PlaylistsFolder
        WritePlaylists.PlaylistName = _PlaylistName
        WritePlaylists.Special = c_Special
        WritePlaylists.IconIndex = c_IconIndex
        WritePlaylists.Seconds = c_Seconds
        WritePlaylists.Artist = c_Artist
        WritePlaylists.Title = c_Title
        WritePlaylists.CategoryName = c_CategoryName
        WritePlaylists.FileName = c_FileName
        ' A False result from the writer is reported as Other, with the playlists folder as the
        ' category.
        If Not WritePlaylists.WritePlaylist() Then
            RaiseEvent PlaylistGenerationError(Me, New PlaylistGenerationErrorEventArgs(PlaylistError.Other, GlobalMembers.PlaylistsFolder, _TotalTime))
            Exit Sub
        End If

        _Complete = True
        RaiseEvent PlaylistGenerationComplete(Me, New PlaylistGenerationCompleteEventArgs(True, _TotalTime))
    End Sub

    ''' <summary>
    ''' Has Selection pick one file of the category and adds it as a row. Returns False when the
    ''' run must stop (an error or a cancel was raised); an ignored selection error adds no row.
    ''' </summary>
    Private Function AddSelection(ByVal category As String) As Boolean
        ' Checking before the pick stops between rows without calling Selection. Checking again
        ' after the pick catches a Cancel that arrived during SelectFile.
        If _Cancel Then
            RaiseEvent PlaylistGenerationError(Me, New PlaylistGenerationErrorEventArgs(PlaylistError.Cancelled, category, _TotalTime))
            Return False
        End If
        _Category = category
        ' Reset before each pick. The Selected handler sets it during SelectFile, so afterwards it
        ' shows whether this pick produced a file.
        _Selected = False
        ' Hour 14 with _TotalTime 754 gives 14:12:34 on the set day. Date parts that form no valid
        ' date make the Date constructor throw.
        _SelectionTime = New Date(_Year, _Month, _DayOfMonth, _Hour, 0, 0).AddSeconds(_TotalTime)
        _Select.Category = category
        _Select.SelectFile()
        If _Cancel Then
            RaiseEvent PlaylistGenerationError(Me, New PlaylistGenerationErrorEventArgs(PlaylistError.Cancelled, category, _TotalTime))
            Return False
        End If
        ' When the handler set an error it has already raised an event with its code. Only an
        ' error whose code is still None is reported here, as Other.
        If _Error Then
            If _ErrorCode = PlaylistError.None Then RaiseEvent PlaylistGenerationError(Me, New PlaylistGenerationErrorEventArgs(PlaylistError.Other, category, _TotalTime))
            Return False
        End If
        ' No pick and no error means an ignored selection error: the line adds no row, and True
        ' lets the run go on.
        If _Selected Then
            c_Artist.Add(_Select.Artist)
            c_Title.Add(_Select.Title)
            c_Seconds.Add(_Select.Seconds)
            c_FileName.Add(_Select.FileName)
            c_IconIndex.Add(_Select.IconIndex)
            c_Special.Add(_Select.Special)
            c_CategoryName.Add(category)
            ' The total advances by the pick's length, so the next row's SelectionTime starts
            ' where this row ends.
            _TotalTime += _Select.Seconds
        End If
        Return True
    End Function

    Private Sub _Select_Selected(sender As Object, e As SelectedEventArgs) Handles _Select.Selected
        _Selected = True
    End Sub

    Private Sub _Select_SelectionError(sender As Object, e As SelectionErrorEventArgs) Handles _Select.SelectionError
        ' A cancelled pick is reported as a cancel by CreatePlaylist; an ignored error skips the line.
        If _Cancel OrElse GlobalMembers.IgnoreSelectionErrors Then Exit Sub
        _Error = True
        ' A code other than these two sets _Error without raising an event. AddSelection then
        ' reports it as Other while _ErrorCode is still None.
        If e.SelectionError = SelectionError.Selection Then
            _ErrorCode = PlaylistError.Selection
            RaiseEvent PlaylistGenerationError(Me, New PlaylistGenerationErrorEventArgs(PlaylistError.Selection, _Category, _TotalTime))
        ElseIf e.SelectionError = SelectionError.ArtistSelection Then
            _ErrorCode = PlaylistError.ArtistSelection
            RaiseEvent PlaylistGenerationError(Me, New PlaylistGenerationErrorEventArgs(PlaylistError.ArtistSelection, _Category, _TotalTime))
        End If
    End Sub
#End Region

End Class

''' <summary>
''' Carries the result of a finished run. TotalTime is the hour's length in seconds and may be below
''' 3600 when filling is off or stalled.
''' </summary>
Friend Class PlaylistGenerationCompleteEventArgs
    Inherits EventArgs

    Friend Sub New(ByVal completed As Boolean, ByVal totalTime As Integer)
        ' This event args class provides the playlist generation complete event arguments
        _Complete = completed
        _TotalTime = totalTime
    End Sub

    Private _Complete As Boolean, _TotalTime As Integer
    Friend Property Complete As Boolean
        Get
            Return _Complete
        End Get
        Set(value As Boolean)
            _Complete = value
        End Set
    End Property
    Friend Property TotalTime As Integer
        Get
            Return _TotalTime
        End Get
        Set(value As Integer)
            _TotalTime = value
        End Set
    End Property
End Class

''' <summary>
''' Category holds whatever was being worked on when the run failed: a clock line, the fill
''' category, the clock file path, or the playlists folder.
''' </summary>
Friend Class PlaylistGenerationErrorEventArgs
    Inherits EventArgs

    Friend Sub New(ByVal code As PlaylistError, ByVal category As String, ByVal totalTime As Integer)
        ' This event args class provides the playlist generation error event arguments
        _ErrorCode = code
        _Category = category
        _TotalTime = totalTime
    End Sub

#Region "Properties"
    Private _ErrorCode As PlaylistError, _Category As String, _TotalTime As Integer
    Friend Property ErrorCode As PlaylistError
        Get
            Return _ErrorCode
        End Get
        Set(value As PlaylistError)
            _ErrorCode = value
        End Set
    End Property
    Friend Property Category As String
        Get
            Return _Category
        End Get
        Set(value As String)
            _Category = value
        End Set
    End Property
    Friend Property TotalTime As Integer
        Get
            Return _TotalTime
        End Get
        Set(value As Integer)
            _TotalTime = value
        End Set
    End Property
#End Region

End Class
