' Holds application-wide state as shared members, so any code can read and change it without
' passing objects around. GlobalMembers keeps settings, folder paths and window values;
' GeneratePlaylist reads several of them when a run starts and while it runs. GlobalCollections
' keeps lists of category and artist data in shared collections. Properties expose these
' collections and their setters replace a whole collection; public gc_ fields hold further lists.
' All values live for the whole process.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer Off

Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Drawing.Printing
''' <summary>
''' Every member is Shared. Each value starts at its type default (Nothing, 0 or False) until some
''' code assigns it, except AllowExit.
''' </summary>
Friend NotInheritable Class GlobalMembers

    Friend Shared Property ActiveReport As Report
    Friend Shared Property AppDataFolder As String
    Friend Shared Property BackupDrive As String
    Friend Shared Property BackupFolder As String
    Friend Shared Property BrowsedCategoryFileName As String
    Friend Shared Property BrowsedCategoryCategoryName As String
    Friend Shared Property CategoryBackupFile As String
    Friend Shared Property CategoryFile As String
    Friend Shared Property CategoryFolder As String
    Friend Shared Property CelsiusFolder As String
    Friend Shared Property ClocksFolder As String
    Friend Shared Property CommonAppDataFolder As String
    ''' <summary>
    ''' When the clock name is "Default", GeneratePlaylist uses DefaultClockFile. For any other name
    ''' it builds ClocksFolder &amp; "\" &amp; name &amp; ".clk", so ClocksFolder is joined to the
    ''' name with a single backslash.
    ''' </summary>
    Friend Shared Property DefaultClockFile As String
    Friend Shared Property DisablePlaylistCreation As Boolean
    Friend Shared Property EnableDragAndDrop As Boolean
    Friend Shared Property FahrenheitFolder As String
    ''' <summary>
    ''' FillCategory is read only when FillShortHourWithCategory is True. An empty or Nothing value
    ''' then ends the run with a Selection error and no playlist is written.
    ''' </summary>
    Friend Shared Property FillCategory As String
    Friend Shared Property FillShortHourWithCategory As Boolean
    Friend Shared Property FirstRun As Boolean
    Friend Shared Property FormatBeforeBackup As Boolean
    Friend Shared Property Height As Integer
    Friend Shared Property HistoryFolder As String
    ''' <summary>
    ''' GeneratePlaylist copies this into Selection when a run starts, and also reads it again in
    ''' every selection-error handler. A change during a run therefore affects how later errors are
    ''' handled.
    ''' </summary>
    Friend Shared Property IgnoreSelectionErrors As Boolean
    Friend Shared Property LastFileOpened As String
    Friend Shared Property LastFont As Font
    Friend Shared Property LastOpenFolder As String
    Friend Shared Property LastPlaylistDate As Date
    Friend Shared Property LastReportFolder As String
    Friend Shared Property LastSaveFolder As String
    Friend Shared Property LastSelectedCategoryListViewIndex As Integer
    Private Shared _Logs As String
    Friend Shared Property LogsFolder As String
    ''' <summary>
    ''' Both selection limits are copied into Selection at the start of each CreatePlaylist. A
    ''' change takes effect on the next run, not the current one.
    ''' </summary>
    Friend Shared Property MaximumArtistSelectionAttempts As Integer
    Friend Shared Property MaximumSelectionAttempts As Integer
    Friend Shared Property PlaylistDays As Integer
    ''' <summary>
    ''' PlaylistsFolder is handed to WritePlaylists as the output folder, and reported as the error
    ''' category when writing fails.
    ''' </summary>
    Friend Shared Property PlaylistsFolder As String
    Friend Shared Property PrinterSettings As PrinterSettings
    Friend Shared Property ProductErrorLog As String
    Friend Shared Property ReportsFolder As String
    Friend Shared Property Restoring As Boolean
    Friend Shared Property TempFolder As String
    Friend Shared Property Time12Folder As String
    Friend Shared Property Time24Folder As String
    ''' <summary>
    ''' TimeTolerance is in seconds. A generated hour counts as full once its total reaches 3600
    ''' minus this value, so 0 requires a full 3600 seconds. The value is also passed to Selection.
    ''' </summary>
    Friend Shared Property TimeTolerance As Integer
    Friend Shared Property UseBalloonTips As Boolean
    Friend Shared Property UseRemovableDrive As Boolean
    Friend Shared Property UseTodayAsStartDate As Boolean
    Friend Shared Property Width As Integer
    Friend Shared Property X As Integer
    Friend Shared Property Y As Integer

    Friend Shared Property CategoryIndex As Integer
    Friend Shared Property DisableStartupCategoryCheck As Boolean

    ''' <summary>
    ''' AllowExit is the only member given an explicit initial value, so it reads True until some
    ''' code sets it.
    ''' </summary>
    Friend Shared Property AllowExit As Boolean = True

End Class

Friend Class GlobalCollections

    ''' <summary>
    ''' These private shared collections are created once, when the class is first used, and are
    ''' reached only through the properties below.
    ''' </summary>
    Private Shared c_ArtistDate As New Collection(Of Date),
            c_ArtistMinimumRepeatInterval As New Collection(Of Integer),
            c_ArtistName As New Collection(Of String),
            c_ArtistSelectionMethod As New Collection(Of ArtistSelectionMethod),
            c_AverageTime As New Collection(Of Integer),
            c_CategoryName As New Collection(Of String),
            c_Description As New Collection(Of String),
            c_FileCount As New Collection(Of Integer),
            c_Folder As New Collection(Of String),
            c_IconIndex As New Collection(Of Integer), c_LastSelectedIndex As New Collection(Of Integer),
            c_MinimumRepeatInterval As New Collection(Of Integer),
            c_SelectionMethod As New Collection(Of SelectionMethod),
            c_TextColor As New Collection(Of Color)
    ''' <summary>
    ''' gc_Categories, gc_Artist and gc_ArtistPlayDate start empty. gc_FileName and gc_PlayDate are
    ''' arrays declared without bounds, so they are Nothing until an array is assigned, and each
    ''' element is Nothing until its own collection is created.
    ''' </summary>
    Friend Shared gc_Categories As New Collection(Of String),
            gc_Artist As New Collection(Of String),
            gc_FileName() As Collection(Of String),
            gc_ArtistPlayDate As New Collection(Of Date),
            gc_PlayDate() As Collection(Of Date)

    ''' <summary>
    ''' Each getter returns the live shared collection, so Add or Remove through it changes the data
    ''' for every reader. A setter swaps in a new collection; references fetched earlier still point
    ''' at the old one.
    ''' </summary>
    Friend Shared Property ArtistDate() As Collection(Of Date)
        Get
            Return c_ArtistDate
        End Get
        Set(value As Collection(Of Date))
            c_ArtistDate = value
        End Set
    End Property
    Friend Shared Property ArtistMinimumRepeatInterval() As Collection(Of Integer)
        Get
            Return c_ArtistMinimumRepeatInterval
        End Get
        Set(value As Collection(Of Integer))
            c_ArtistMinimumRepeatInterval = value
        End Set
    End Property
    Friend Shared Property ArtistName() As Collection(Of String)
        Get
            Return c_ArtistName
        End Get
        Set(value As Collection(Of String))
            c_ArtistName = value
        End Set
    End Property
    Friend Shared Property ArtistSelectionMethod() As Collection(Of ArtistSelectionMethod)
        Get
            Return c_ArtistSelectionMethod
        End Get
        Set(value As Collection(Of ArtistSelectionMethod))
            c_ArtistSelectionMethod = value
        End Set
    End Property
    Friend Shared Property AverageTime() As Collection(Of Integer)
        Get
            Return c_AverageTime
        End Get
        Set(value As Collection(Of Integer))
            c_AverageTime = value
        End Set
    End Property
    ''' <summary>
    ''' Nothing here ties the counts of these collections together. Any matching of entries by index
    ''' across them depends on callers adding and removing entries in step.
    ''' </summary>
    Friend Shared Property CategoryName() As Collection(Of String)
        Get
            Return c_CategoryName
        End Get
        Set(value As Collection(Of String))
            c_CategoryName = value
        End Set
    End Property
    Friend Shared Property Description() As Collection(Of String)
        Get
            Return c_Description
        End Get
        Set(value As Collection(Of String))
            c_Description = value
        End Set
    End Property
    Friend Shared Property FileCount() As Collection(Of Integer)
        Get
            Return c_FileCount
        End Get
        Set(value As Collection(Of Integer))
            c_FileCount = value
        End Set
    End Property
    Friend Shared Property Folder() As Collection(Of String)
        Get
            Return c_Folder
        End Get
        Set(value As Collection(Of String))
            c_Folder = value
        End Set
    End Property
    Friend Shared Property IconIndex() As Collection(Of Integer)
        Get
            Return c_IconIndex
        End Get
        Set(value As Collection(Of Integer))
            c_IconIndex = value
        End Set
    End Property
    Friend Shared Property LastSelectedIndex() As Collection(Of Integer)
        Get
            Return c_LastSelectedIndex
        End Get
        Set(value As Collection(Of Integer))
            c_LastSelectedIndex = value
        End Set
    End Property
    Friend Shared Property MinimumRepeatInterval() As Collection(Of Integer)
        Get
            Return c_MinimumRepeatInterval
        End Get
        Set(value As Collection(Of Integer))
            c_MinimumRepeatInterval = value
        End Set
    End Property
    Friend Shared Property SelectionMethod() As Collection(Of SelectionMethod)
        Get
            Return c_SelectionMethod
        End Get
        Set(value As Collection(Of SelectionMethod))
            c_SelectionMethod = value
        End Set
    End Property
    Friend Shared Property TextColor() As Collection(Of Color)
        Get
            Return c_TextColor
        End Get
        Set(value As Collection(Of Color))
            c_TextColor = value
        End Set
    End Property

End Class
