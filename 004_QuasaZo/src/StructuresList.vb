''' <summary>Enum for specifying which column to use for a report.</summary>
''' <remarks>None | Artist | Category | Selection</remarks>
Enum Report
    None = 0
    Artist
    Category
    Selection
End Enum
''' <summary>Enum for specifying selection method.  All choices are not avaliable.</summary>
''' <remarks>None | Sequential | Random | NoRepeat | Special</remarks>
Enum SelectionMethod
    None = 0
    Sequential
    Random
    NoRepeat
    Special
End Enum
''' <summary>Enum for specifying artist selection method.</summary>
''' <remarks>None | MinimizeRepeats</remarks>
Enum ArtistSelectionMethod
    None = 0
    MinimizeRepeats
End Enum
''' <summary>Enum for select errors.</summary>
''' <remarks>None | NoCategory | AudioGenieNotFound | CannotSelectSelection | CannotSelectArtist</remarks>
Enum SelectError
    None = 0
    NoCategory
    ''' <summary>
    ''' 2 is skipped, so CannotSelectSelection is 4 and CannotSelectArtist is 5.
    ''' </summary>
    AudioGenieNotFound = 3
    CannotSelectSelection
    CannotSelectArtist
End Enum
''' <summary>
''' Sunday = 0 through Saturday = 6 is the same numbering as System.DayOfWeek, so casting between
''' the two keeps the day.
''' </summary>
Enum Days
    Sunday
    Monday
    Tuesday
    Wednesday
    Thursday
    Friday
    Saturday
End Enum

Enum PlaylistError
    None = 0
    Selection
    ArtistSelection
    Other
    Cancelled
    MaxSelectionAttemptsExceeded
    MaxArtistSelectionAttemptsExceeded
    PlaylistLessThanOneHour
End Enum
