' Moves the persisted user settings to and from the shared fields on GlobalMembers, which the rest
' of the program reads instead of My.Settings. GetSettings reloads the settings store and then
' copies every setting into GlobalMembers. SaveSettings copies the fields back and commits them
' with one Save call. The two methods pair the same names one to one, so any setting added or
' renamed must be mapped in both methods to survive a restart.
#Region "Imports Statements"


#End Region

Friend NotInheritable Class Settings

#Region "Constructor"

    ''' <summary>
    ''' The private constructor stops instances from being made, so callers use only the shared
    ''' methods.
    ''' </summary>
    Private Sub New()

    End Sub

#End Region

#Region "Methods"

    Friend Shared Sub GetSettings()
        ' Reload discards any unsaved in-memory changes to My.Settings and re-reads the stored
        ' values. The globals therefore get what was last saved, not edits made since.
        My.Settings.Reload()
        GlobalMembers.BackupDrive = My.Settings.BackupDrive
        GlobalMembers.BackupFolder = My.Settings.BackupFolder
        GlobalMembers.EnableDragAndDrop = My.Settings.EnableDragAndDrop
        GlobalMembers.DisableStartupCategoryCheck = My.Settings.DisableStartupCategoryCheck
        GlobalMembers.FillCategory = My.Settings.FillCategory
        GlobalMembers.FillShortHourWithCategory = My.Settings.FillShortHourWithCategory
        GlobalMembers.FirstRun = My.Settings.FirstRun
        GlobalMembers.FormatBeforeBackup = My.Settings.FormatBeforeBackup
        GlobalMembers.Height = My.Settings.Height
        ' The names differ here: the global IgnoreSelectionErrors is stored under the setting
        ' IgnoreSelectionFailures. Both methods must keep this pairing.
        GlobalMembers.IgnoreSelectionErrors = My.Settings.IgnoreSelectionFailures
        GlobalMembers.LastFileOpened = My.Settings.LastFileOpened
        GlobalMembers.LastFont = My.Settings.LastFont
        GlobalMembers.LastOpenFolder = My.Settings.LastOpenFolder
        GlobalMembers.LastPlaylistDate = My.Settings.LastPlaylistDate
        GlobalMembers.LastReportFolder = My.Settings.LastReportFolder
        GlobalMembers.LastSaveFolder = My.Settings.LastSaveFolder
        GlobalMembers.MaximumArtistSelectionAttempts = My.Settings.MaximumArtistSelectionAttempts
        GlobalMembers.MaximumSelectionAttempts = My.Settings.MaximumSelectionAttempts
        GlobalMembers.PlaylistDays = My.Settings.PlaylistDays
        ' This is a one-way load. A stored printer setup still reaches GlobalMembers at each
        ' start, but SaveSettings never changes the stored value.
        GlobalMembers.PrinterSettings = My.Settings.PrinterSettings
        GlobalMembers.TimeTolerance = My.Settings.TimeTolerance
        GlobalMembers.UseBalloonTips = My.Settings.UseBalloonTips
        GlobalMembers.UseRemovableDrive = My.Settings.UseRemovableDrive
        GlobalMembers.UseTodayAsStartDate = My.Settings.UseTodayAsStartDate
        GlobalMembers.Width = My.Settings.Width
        GlobalMembers.X = My.Settings.X
        GlobalMembers.Y = My.Settings.Y
    End Sub

    ''' <summary>
    ''' Each assignment only changes the in-memory settings object. Nothing reaches the store until
    ''' the Save call at the end.
    ''' </summary>
    Friend Shared Sub SaveSettings()
        My.Settings.BackupDrive = GlobalMembers.BackupDrive
        My.Settings.BackupFolder = GlobalMembers.BackupFolder
        My.Settings.EnableDragAndDrop = GlobalMembers.EnableDragAndDrop
        My.Settings.DisableStartupCategoryCheck = GlobalMembers.DisableStartupCategoryCheck
        My.Settings.FillCategory = GlobalMembers.FillCategory
        My.Settings.FillShortHourWithCategory = GlobalMembers.FillShortHourWithCategory
        My.Settings.FirstRun = GlobalMembers.FirstRun
        My.Settings.FormatBeforeBackup = GlobalMembers.FormatBeforeBackup
        My.Settings.Height = GlobalMembers.Height
        My.Settings.IgnoreSelectionFailures = GlobalMembers.IgnoreSelectionErrors
        My.Settings.LastFileOpened = GlobalMembers.LastFileOpened
        My.Settings.LastFont = GlobalMembers.LastFont
        My.Settings.LastOpenFolder = GlobalMembers.LastOpenFolder
        My.Settings.LastPlaylistDate = GlobalMembers.LastPlaylistDate
        My.Settings.LastReportFolder = GlobalMembers.LastReportFolder
        My.Settings.LastSaveFolder = GlobalMembers.LastSaveFolder
        My.Settings.MaximumArtistSelectionAttempts = GlobalMembers.MaximumArtistSelectionAttempts
        My.Settings.MaximumSelectionAttempts = GlobalMembers.MaximumSelectionAttempts
        ' PrinterSettings is not written back (Mono can serialize it neither as Binary nor as Xml, and
        ' the whole Save would fail): the printer chosen in a print dialog lasts for the session.
        My.Settings.PlaylistDays = GlobalMembers.PlaylistDays
        My.Settings.TimeTolerance = GlobalMembers.TimeTolerance
        My.Settings.UseBalloonTips = GlobalMembers.UseBalloonTips
        My.Settings.UseRemovableDrive = GlobalMembers.UseRemovableDrive
        My.Settings.UseTodayAsStartDate = GlobalMembers.UseTodayAsStartDate
        My.Settings.Width = GlobalMembers.Width
        My.Settings.X = GlobalMembers.X
        My.Settings.Y = GlobalMembers.Y

        ' Save persists every value assigned above in one call. An earlier return would leave the
        ' store unchanged.
        My.Settings.Save()
    End Sub

#End Region

End Class
