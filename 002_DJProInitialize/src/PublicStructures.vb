''' <summary>
''' Declares the shared module-level state used by the registry setup: the subkey names, the folder
''' paths to store, and, for each settings group, a value structure paired with a description
''' structure. The description strings are used as registry value names, so each value field and its
''' matching description field form one name/data pair. SetRegistryDescriptions fills the key names
''' and descriptions, so it must run before CreateRegKeys or CreateRegValues read these globals.
''' </summary>
Module PublicStructures
    Friend g_Folders As String

    ''' <summary>
    ''' Names of the four group subkeys, each created under Software\&lt;company&gt;\&lt;product&gt;
    ''' in HKEY_CURRENT_USER; the fields stay Nothing until SetRegistryDescriptions assigns them.
    ''' </summary>
    Friend g_RegistryKeys As RegKeys
    ''' <summary>
    ''' Paths that CreateRegValues writes into the Locations subkey, one value per field; a field
    ''' left unset is written as an empty string, because SetStringValue stores "" for Nothing.
    ''' </summary>
    Friend g_CommonFolders As CommonFolders
    ''' <summary>
    ''' Locate holds the same twenty entries as CommonFolders, under names ending in Folder.
    ''' </summary>
    Friend g_Location As Locate
    ''' <summary>
    ''' Each description string is the registry value name under which the matching folder path is
    ''' stored, so changing one makes later reads look under a different name.
    ''' </summary>
    Friend g_LocationDescriptions As LocateDesc

    ''' <summary>
    ''' Value names come from SysOptDesc; CreateRegValues writes every default as a string, so
    ''' LocalTime is stored as the text "True" although this field is Boolean.
    ''' </summary>
    Friend g_SystemOptions As SysOpt
    Friend g_SystemOptionsDescriptions As SysOptDesc

    ''' <summary>
    ''' Temperature is held as a String, and CreateRegValues creates its registry value empty.
    ''' </summary>
    Friend g_TWCCurrentConditions As TWCCurCond
    Friend g_TWCCurrentConditionsDescriptions As TWCCurCondDesc

    ''' <summary>
    ''' TWCWeatherValid is Boolean here, but its registry default is written as the text "False".
    ''' </summary>
    Friend g_WeatherValid As WthrValid
    Friend g_WeatherValidDescriptions As WthrValidDesc

    Friend Structure RegKeys
        Dim LocationsKey As String
        Dim SystemKey As String
        Dim TWCCurrentConditionsKey As String
        Dim WeatherValidKey As String
    End Structure

    Friend Structure CommonFolders
        Dim AppDataFolder As String
        Dim CommonAppDataFolder As String
        Dim Backup As String
        Dim Celsius As String
        Dim Clocks As String
        Dim Company As String
        Dim DefaultClockFile As String
        Dim Fahrenheit As String
        Dim Logs As String
        Dim Playlists As String
        Dim Product As String
        Dim ProductErrorLog As String
        Dim ProgramFiles As String
        Dim ProgramLog As String
        Dim RDS As String
        Dim Reports As String
        Dim Restore As String
        Dim Temp As String
        Dim Time12 As String
        Dim Time24 As String
    End Structure

    Friend Structure Locate
        Dim AppDataFolder As String
        Dim CommonAppDataFolder As String
        Dim BackupFolder As String
        Dim CelsiusFolder As String
        Dim ClocksFolder As String
        Dim CompanyFolder As String
        Dim DefaultClockFile As String
        Dim FahrenheitFolder As String
        Dim LogsFolder As String
        Dim PlaylistFolder As String
        Dim ProductErrorLog As String
        Dim ProductFolder As String
        Dim ProgramFiles As String
        Dim ProgramLog As String
        Dim RDSFolder As String
        Dim ReportsFolder As String
        Dim RestoreFolder As String
        Dim TempFolder As String
        Dim Time12hrFolder As String
        Dim Time24hrFolder As String
    End Structure

    Friend Structure LocateDesc
        Dim AppDataFolderDescription As String
        Dim CommonAppDataFolderDescription As String
        Dim BackupFolderDescription As String
        Dim CelsiusFolderDescription As String
        Dim ClockFolderDescription As String
        Dim CompanyFolderDescription As String
        Dim DefaultClockFileDescription As String
        Dim FahrenheitFolderDescription As String
        Dim LogsFolderDescription As String
        Dim PlaylistFolderDescription As String
        Dim ProductErrorLogDescription As String
        Dim ProductFolderDescription As String
        Dim ProgramFilesDescription As String
        Dim ProgramLogDescription As String
        Dim RDSFolderDescription As String
        Dim ReportsFolderDescription As String
        Dim RestoreFolderDescription As String
        Dim TempFolderDescription As String
        Dim Time12hrFolderDescription As String
        Dim Time24hrFolderDescription As String
    End Structure
    ' System folder
    Friend Structure SysOpt
        Dim CelsiusExt As String
        Dim FahrenheitExt As String
        Dim LocalTime As Boolean
        Dim Time12HrExt As String
        Dim Time24HrExt As String
    End Structure

    Public Structure SysOptDesc
        Dim CelsiusExtDescription As String
        Dim FahrenheitExtDescription As String
        Dim LocalTimeDescription As String
        Dim Time12HrExtDescription As String
        Dim Time24HrExtDescription As String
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


End Module
