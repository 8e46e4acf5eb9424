''' <summary>
''' Moves player options between the persisted application settings (My.Settings) and the shared
''' g_SoundPlayer structure, along with the favorite-folder list held in g_FavoriteFolders.
''' GetPlayerSettings reloads the stored values and copies each one into g_SoundPlayer.
''' SavePlayerSettings copies the same fields back and saves them. SetPlayerDefaultSettings writes
''' fixed defaults straight into My.Settings, saves them, and then calls GetPlayerSettings so that
''' g_SoundPlayer matches. A few pairs have different names, such as CelsiusExtension to CelsiusExt
''' and Time12Extension to Time12HrExt, so a new option must be added to all three methods with its
''' names paired by hand.
''' </summary>
Friend Module PlayerSettings

#Region "PlayerSettings"
    ''' <summary>
    ''' Main calls this after ReadRegistry and before it acts on ClearErrorLogAtStartup and
    ''' ClearProgramLogAtStartup, so those two flags must already be filled in here when startup
    ''' reaches them.
    ''' </summary>
    Public Sub GetPlayerSettings()
        ' Reload throws away any unsaved in-memory changes and rereads the persisted values, so
        ' anything changed in My.Settings but not yet saved is lost at this point.
        My.Settings.Reload()

        ' Each line copies one setting into the matching g_SoundPlayer field. The rest of the
        ' program reads g_SoundPlayer, not My.Settings, so any setting left out here keeps its old
        ' value in memory.
        PublicStructures.g_SoundPlayer.AnnLocalTime = My.Settings.AnnLocalTime
        PublicStructures.g_SoundPlayer.AnnUTCTime = My.Settings.AnnUTCTime
        PublicStructures.g_SoundPlayer.Appearance = My.Settings.Appearance
        PublicStructures.g_SoundPlayer.CelsiusExt = My.Settings.CelsiusExtension
        PublicStructures.g_SoundPlayer.CelsiusFileTime = My.Settings.CelsiusFileTime
        PublicStructures.g_SoundPlayer.ClearErrorLogAtStartup = My.Settings.ClearErrorLogAtStartup
        PublicStructures.g_SoundPlayer.ClearProgramLogAtStartup = My.Settings.ClearProgramLogAtStartup
        PublicStructures.g_SoundPlayer.CloseToNotifyArea = My.Settings.CloseToNotifyArea
        PublicStructures.g_SoundPlayer.DefaultRDSTitle = My.Settings.DefaultRDSTitle
        PublicStructures.g_SoundPlayer.DisplayCelsius = My.Settings.DisplayCelsius
        PublicStructures.g_SoundPlayer.DisplayDate = My.Settings.DisplayDate
        PublicStructures.g_SoundPlayer.DisplayDecimalDegree = My.Settings.DisplayDecimalDegree
        PublicStructures.g_SoundPlayer.DisplayFahrenheit = My.Settings.DisplayFahrenheit
        PublicStructures.g_SoundPlayer.DisplaySlogan = My.Settings.DisplaySlogan
        PublicStructures.g_SoundPlayer.DisplayTemperature = My.Settings.DisplayTemperature
        PublicStructures.g_SoundPlayer.DisplayTime = My.Settings.DisplayTime
        PublicStructures.g_SoundPlayer.EnableBalloonTips = My.Settings.EnableBalloonTips
        PublicStructures.g_SoundPlayer.EnableProgramLog = My.Settings.EnableProgramLog
        PublicStructures.g_SoundPlayer.EnableRDSSupport = My.Settings.EnableRDSSupport
        PublicStructures.g_SoundPlayer.FahrenheitExt = My.Settings.FahrenheitExtension
        PublicStructures.g_SoundPlayer.FahrenheitFileTime = My.Settings.FahrenheitFileTime
        PublicStructures.g_SoundPlayer.HideAlbumArtInTagInfo = My.Settings.HideAlbumArtInTagInfo
        PublicStructures.g_SoundPlayer.LastOpenFolder = My.Settings.LastOpenFolder
        PublicStructures.g_SoundPlayer.LoadNoStart = My.Settings.LoadNoStart
        PublicStructures.g_SoundPlayer.LocalTime = My.Settings.LocalTime
        PublicStructures.g_SoundPlayer.MinToNotifyArea = My.Settings.MinToNotifyArea
        PublicStructures.g_SoundPlayer.OverlapCold = My.Settings.OverlapCold
        PublicStructures.g_SoundPlayer.OverlapCutOver = My.Settings.OverlapCutOver
        PublicStructures.g_SoundPlayer.OverlapLong = My.Settings.OverlapLong
        PublicStructures.g_SoundPlayer.OverlapShort = My.Settings.OverlapShort
        PublicStructures.g_SoundPlayer.Priority = My.Settings.Priority
        PublicStructures.g_SoundPlayer.SilenceInterval = My.Settings.SilenceInterval
        PublicStructures.g_SoundPlayer.Slogan = My.Settings.Slogan
        PublicStructures.g_SoundPlayer.StartInTray = My.Settings.StartInTray
        PublicStructures.g_SoundPlayer.StartWithWindows = My.Settings.StartWithWindows
        PublicStructures.g_SoundPlayer.Time12HrExt = My.Settings.Time12Extension
        PublicStructures.g_SoundPlayer.Time12FileTime = My.Settings.Time12FileTime
        PublicStructures.g_SoundPlayer.Time24HrExt = My.Settings.Time24Extension
        PublicStructures.g_SoundPlayer.Time24FileTime = My.Settings.Time24FileTime
        PublicStructures.g_SoundPlayer.UseDefaultRDSTitle = My.Settings.UseDefaultRDSTitle
        PublicStructures.g_SoundPlayer.QuickExit = My.Settings.QuickExit

        'Read Favorite folders
        If (My.Settings.FavoriteFolders Is Nothing) Then
            ' When no list has been stored yet, ten entries are created and every one points to
            ' the user's Music folder. The list then has a fixed number of slots instead of being
            ' empty.
            For x As Integer = 0 To 9
                g_FavoriteFolders.Add(System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyMusic))
            Next
        Else
            ' This assigns a reference and does not copy. From here on, g_FavoriteFolders and
            ' My.Settings.FavoriteFolders are the same collection object, so changes to either one
            ' show in both before the next Save.
            g_FavoriteFolders = My.Settings.FavoriteFolders
        End If
    End Sub

    ''' <summary>
    ''' This mirrors GetPlayerSettings field for field in the opposite direction. A field copied in
    ''' one method and not in the other would be lost or never saved.
    ''' </summary>
    Public Sub SavePlayerSettings()
        My.Settings.AnnLocalTime = PublicStructures.g_SoundPlayer.AnnLocalTime
        My.Settings.AnnUTCTime = PublicStructures.g_SoundPlayer.AnnUTCTime
        My.Settings.Appearance = PublicStructures.g_SoundPlayer.Appearance
        My.Settings.CelsiusExtension = PublicStructures.g_SoundPlayer.CelsiusExt
        My.Settings.CelsiusFileTime = PublicStructures.g_SoundPlayer.CelsiusFileTime
        My.Settings.ClearErrorLogAtStartup = PublicStructures.g_SoundPlayer.ClearErrorLogAtStartup
        My.Settings.ClearProgramLogAtStartup = PublicStructures.g_SoundPlayer.ClearProgramLogAtStartup
        My.Settings.CloseToNotifyArea = PublicStructures.g_SoundPlayer.CloseToNotifyArea
        My.Settings.DefaultRDSTitle = PublicStructures.g_SoundPlayer.DefaultRDSTitle
        My.Settings.DisplayCelsius = PublicStructures.g_SoundPlayer.DisplayCelsius
        My.Settings.DisplayDate = PublicStructures.g_SoundPlayer.DisplayDate
        My.Settings.DisplayDecimalDegree = PublicStructures.g_SoundPlayer.DisplayDecimalDegree
        My.Settings.DisplayFahrenheit = PublicStructures.g_SoundPlayer.DisplayFahrenheit
        My.Settings.DisplaySlogan = PublicStructures.g_SoundPlayer.DisplaySlogan
        My.Settings.DisplayTemperature = PublicStructures.g_SoundPlayer.DisplayTemperature
        My.Settings.DisplayTime = PublicStructures.g_SoundPlayer.DisplayTime
        My.Settings.EnableBalloonTips = PublicStructures.g_SoundPlayer.EnableBalloonTips
        My.Settings.EnableProgramLog = PublicStructures.g_SoundPlayer.EnableProgramLog
        My.Settings.EnableRDSSupport = PublicStructures.g_SoundPlayer.EnableRDSSupport
        My.Settings.FahrenheitExtension = PublicStructures.g_SoundPlayer.FahrenheitExt
        My.Settings.FahrenheitFileTime = PublicStructures.g_SoundPlayer.FahrenheitFileTime
        My.Settings.HideAlbumArtInTagInfo = PublicStructures.g_SoundPlayer.HideAlbumArtInTagInfo
        My.Settings.LastOpenFolder = PublicStructures.g_SoundPlayer.LastOpenFolder
        My.Settings.LoadNoStart = PublicStructures.g_SoundPlayer.LoadNoStart
        My.Settings.LocalTime = PublicStructures.g_SoundPlayer.LocalTime
        My.Settings.MinToNotifyArea = PublicStructures.g_SoundPlayer.MinToNotifyArea
        My.Settings.OverlapCold = PublicStructures.g_SoundPlayer.OverlapCold
        My.Settings.OverlapCutOver = PublicStructures.g_SoundPlayer.OverlapCutOver
        My.Settings.OverlapLong = PublicStructures.g_SoundPlayer.OverlapLong
        My.Settings.OverlapShort = PublicStructures.g_SoundPlayer.OverlapShort
        My.Settings.Priority = PublicStructures.g_SoundPlayer.Priority
        My.Settings.SilenceInterval = PublicStructures.g_SoundPlayer.SilenceInterval
        My.Settings.Slogan = PublicStructures.g_SoundPlayer.Slogan
        My.Settings.StartInTray = PublicStructures.g_SoundPlayer.StartInTray
        My.Settings.StartWithWindows = PublicStructures.g_SoundPlayer.StartWithWindows
        My.Settings.Time12Extension = PublicStructures.g_SoundPlayer.Time12HrExt
        My.Settings.Time12FileTime = PublicStructures.g_SoundPlayer.Time12FileTime
        My.Settings.Time24Extension = PublicStructures.g_SoundPlayer.Time24HrExt
        My.Settings.Time24FileTime = PublicStructures.g_SoundPlayer.Time24FileTime
        My.Settings.UseDefaultRDSTitle = PublicStructures.g_SoundPlayer.UseDefaultRDSTitle
        My.Settings.QuickExit = PublicStructures.g_SoundPlayer.QuickExit

        'Save Favorite folders
        My.Settings.FavoriteFolders = g_FavoriteFolders
        ' Nothing reaches the persisted store until Save runs. Every assignment above only changes
        ' the in-memory settings object.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Defaults go into My.Settings first and not into g_SoundPlayer. The values only reach
    ''' g_SoundPlayer through the GetPlayerSettings call at the end.
    ''' </summary>
    Public Sub SetPlayerDefaultSettings()
        My.Settings.AnnLocalTime = True
        My.Settings.AnnUTCTime = False
        My.Settings.Appearance = "Charcoal"
        My.Settings.CelsiusExtension = ".wma"
        ' The default for each FileTime setting is 2, and the default for each Extension setting
        ' is ".wma". The four temperature and time groups share the same pair.
        My.Settings.CelsiusFileTime = 2
        My.Settings.ClearErrorLogAtStartup = False
        My.Settings.ClearProgramLogAtStartup = False
        My.Settings.CloseToNotifyArea = False
        My.Settings.DefaultRDSTitle = ""
        My.Settings.DisplayCelsius = False
        My.Settings.DisplayDate = True
        My.Settings.DisplayDecimalDegree = False
        My.Settings.DisplayFahrenheit = True
        My.Settings.DisplaySlogan = True
        My.Settings.DisplayTemperature = True
        My.Settings.DisplayTime = True
        My.Settings.EnableBalloonTips = False
        My.Settings.EnableProgramLog = True
        My.Settings.EnableRDSSupport = False
        My.Settings.FahrenheitExtension = ".wma"
        My.Settings.FahrenheitFileTime = 2
        My.Settings.HideAlbumArtInTagInfo = False
        ' The default folder is looked up at run time, so it follows the current user's Music
        ' folder rather than a fixed path.
        My.Settings.LastOpenFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyMusic)
        My.Settings.LoadNoStart = False
        My.Settings.LocalTime = True
        My.Settings.MinToNotifyArea = False
        ' These are the defaults for the four Overlap settings: 250, 70, 6000 and 250.
        My.Settings.OverlapCold = 250
        My.Settings.OverlapCutOver = 70
        My.Settings.OverlapLong = 6000
        My.Settings.OverlapShort = 250
        ' The text must match one of the Case labels in SetPriority: "High", "Below Normal",
        ' "Normal" or "Above Normal". Any other string leaves the process priority unchanged.
        My.Settings.Priority = "High"
        My.Settings.SilenceInterval = 15
        My.Settings.Slogan = ""
        My.Settings.StartInTray = False
        My.Settings.StartWithWindows = False
        My.Settings.Time12Extension = ".wma"
        My.Settings.Time12FileTime = 2
        My.Settings.Time24Extension = ".wma"
        My.Settings.Time24FileTime = 2
        My.Settings.UseDefaultRDSTitle = False
        My.Settings.QuickExit = False
        ' If GetPlayerSettings already made this the same object as My.Settings.FavoriteFolders,
        ' clearing it also clears the stored list. The list is then rebuilt as ten Music-folder
        ' entries.
        g_FavoriteFolders.Clear()
        For x As Integer = 0 To 9
            g_FavoriteFolders.Add(System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyMusic))
        Next
        My.Settings.FavoriteFolders = g_FavoriteFolders
        ' Save must come before GetPlayerSettings. That method starts with Reload, which would
        ' otherwise throw away these unsaved defaults and bring back the old values.
        My.Settings.Save()

        ' This runs the Else branch in GetPlayerSettings, because FavoriteFolders was just set,
        ' and it pushes every default into g_SoundPlayer.
        Call GetPlayerSettings()
    End Sub
#End Region

#Region "Export Settings"
#End Region

#Region "Import Settings"
#End Region

End Module
