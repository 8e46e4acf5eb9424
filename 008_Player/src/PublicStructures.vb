''' <summary>
''' Global state of the player: the registry key and value names, the locations DJProInitialize
''' writes, the weather values DJProWeather writes and the player's own settings. The structures
''' are value types, so the fields are assigned member by member.
''' </summary>
Module PublicStructures
    ''' <summary>
    ''' Module fields exist once for the whole program. Until the code that fills them runs, their
    ''' String members are Nothing, their Boolean members False and their Integer members 0.
    ''' </summary>
    Friend g_RegistryKeys As RegKeys
    Friend g_Location As Locate
    ''' <summary>
    ''' Each Desc structure mirrors its value structure member for member, with Description added to
    ''' each name, so a value and its description share the same base name.
    ''' </summary>
    Friend g_LocationDescriptions As LocateDesc

    ''' <summary>
    ''' The temperature is held as text, not as a number, so a reader must convert it before doing
    ''' any arithmetic.
    ''' </summary>
    Friend g_TWCCurrentConditions As TWCCurCond
    Friend g_TWCCurrentConditionsDescriptions As TWCCurCondDesc

    ''' <summary>
    ''' TWCWeatherValid starts as False, so until it is written the weather counts as not valid.
    ''' </summary>
    Friend g_TwcWeatherValid As WthrValid
    Friend g_WeatherValidDescriptions As WthrValidDesc

    ''' <summary>
    ''' SoundPlayer is a structure, so copying g_SoundPlayer into a variable copies every field, and
    ''' a change made on the copy never reaches the global. Settings must therefore be changed
    ''' through g_SoundPlayer itself. TagForm reads HideAlbumArtInTagInfo from it each time it
    ''' loads.
    ''' </summary>
    Friend g_SoundPlayer As SoundPlayer

    Friend Structure RegKeys
        Dim LocationsKey As String
        Dim TWCCurrentConditionsKey As String
        Dim WeatherValidKey As String
    End Structure

    Friend Structure Locate
        Dim AppDataFolder As String
        Dim CommonAppDataFolder As String
        Dim CelsiusFolder As String
        Dim FahrenheitFolder As String
        Dim LogsFolder As String
        Dim PlaylistFolder As String
        Dim ProductErrorLog As String
        Dim ProgramFiles As String
        Dim ProgramLog As String
        Dim RDSFolder As String
        Dim Time12hrFolder As String
        Dim Time24hrFolder As String
    End Structure

    Friend Structure LocateDesc
        Dim AppDataFolderDescription As String
        Dim CommonAppDataFolderDescription As String
        Dim CelsiusFolderDescription As String
        Dim FahrenheitFolderDescription As String
        Dim LogsFolderDescription As String
        Dim PlaylistFolderDescription As String
        Dim ProductErrorLogDescription As String
        Dim ProgramFilesDescription As String
        Dim ProgramLogDescription As String
        Dim RDSFolderDescription As String
        Dim Time12hrFolderDescription As String
        Dim Time24hrFolderDescription As String
    End Structure

    Friend Structure TWCCurCond
        Dim Temperature As String
    End Structure

    Friend Structure TWCCurCondDesc
        Dim TemperatureDescription As String
    End Structure

    Friend Structure WthrValid
        Dim TWCWeatherValid As Boolean
    End Structure

    Friend Structure WthrValidDesc
        Dim TWCWeatherValidDescription As String
    End Structure

    ''' <summary>
    ''' The player's options, kept in step with My.Settings by PlayerSettings.
    ''' </summary>
    Friend Structure SoundPlayer
        Dim AnnLocalTime As Boolean
        Dim AnnUTCTime As Boolean
        Dim Appearance As String
        Dim CelsiusExt As String
        ''' <summary>
        ''' Celsius, Fahrenheit, Time12 and Time24 each have an extension (String) and a file time
        ''' (Integer), and Locate has a folder for each of the same four.
        ''' </summary>
        Dim CelsiusFileTime As Integer
        Dim ClearErrorLogAtStartup As Boolean
        Dim ClearProgramLogAtStartup As Boolean
        Dim CloseToNotifyArea As Boolean
        Dim DefaultRDSTitle As String
        Dim DisplayCelsius As Boolean
        Dim DisplayDate As Boolean
        Dim DisplayDecimalDegree As Boolean
        Dim DisplayFahrenheit As Boolean
        Dim DisplaySlogan As Boolean
        Dim DisplayTemperature As Boolean
        Dim DisplayTime As Boolean
        Dim EnableBalloonTips As Boolean
        Dim EnableProgramLog As Boolean
        Dim EnableRDSSupport As Boolean
        Dim FahrenheitExt As String
        Dim FahrenheitFileTime As Integer
        Dim HideAlbumArtInTagInfo As Boolean
        Dim LastOpenFolder As String
        Dim LoadNoStart As Boolean
        Dim LocalTime As Boolean
        Dim MinToNotifyArea As Boolean
        Dim OverlapCold As Integer
        Dim OverlapCutOver As Integer
        Dim OverlapLong As Integer
        Dim OverlapShort As Integer
        Dim Priority As String
        Dim SilenceInterval As Integer
        Dim Slogan As String
        Dim StartInTray As Boolean
        Dim StartWithWindows As Boolean
        Dim Time12FileTime As Integer
        Dim Time12HrExt As String
        Dim Time24FileTime As Integer
        Dim Time24HrExt As String
        Dim UseDefaultRDSTitle As Boolean
        Dim QuickExit As Boolean
    End Structure
End Module
