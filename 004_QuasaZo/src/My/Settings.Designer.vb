Option Strict On
Option Explicit On

' The Manager's user settings (Settings.vb, CreatePlaylists.vb and EditPlaylists.vb read and write
' them), in the form the settings designer generates.
Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoSizeListView() As Boolean
            Get
                Return CType(Me("AutoSizeListView"),Boolean)
            End Get
            Set
                Me("AutoSizeListView") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BackupDrive() As String
            Get
                Return CType(Me("BackupDrive"),String)
            End Get
            Set
                Me("BackupDrive") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BackupFolder() As String
            Get
                Return CType(Me("BackupFolder"),String)
            End Get
            Set
                Me("BackupFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DisableStartupCategoryCheck() As Boolean
            Get
                Return CType(Me("DisableStartupCategoryCheck"),Boolean)
            End Get
            Set
                Me("DisableStartupCategoryCheck") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property EnableDragAndDrop() As Boolean
            Get
                Return CType(Me("EnableDragAndDrop"),Boolean)
            End Get
            Set
                Me("EnableDragAndDrop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FillCategory() As String
            Get
                Return CType(Me("FillCategory"),String)
            End Get
            Set
                Me("FillCategory") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FillShortHourWithCategory() As Boolean
            Get
                Return CType(Me("FillShortHourWithCategory"),Boolean)
            End Get
            Set
                Me("FillShortHourWithCategory") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FirstRun() As Boolean
            Get
                Return CType(Me("FirstRun"),Boolean)
            End Get
            Set
                Me("FirstRun") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FormatBeforeBackup() As Boolean
            Get
                Return CType(Me("FormatBeforeBackup"),Boolean)
            End Get
            Set
                Me("FormatBeforeBackup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("700")>  _
        Public Property Height() As Integer
            Get
                Return CType(Me("Height"),Integer)
            End Get
            Set
                Me("Height") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property IgnoreSelectionFailures() As Boolean
            Get
                Return CType(Me("IgnoreSelectionFailures"),Boolean)
            End Get
            Set
                Me("IgnoreSelectionFailures") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastFileOpened() As String
            Get
                Return CType(Me("LastFileOpened"),String)
            End Get
            Set
                Me("LastFileOpened") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Courier New, 9pt")>  _
        Public Property LastFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("LastFont"),Global.System.Drawing.Font)
            End Get
            Set
                Me("LastFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastOpenFolder() As String
            Get
                Return CType(Me("LastOpenFolder"),String)
            End Get
            Set
                Me("LastOpenFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2000-01-01")>  _
        Public Property LastPlaylistDate() As Date
            Get
                Return CType(Me("LastPlaylistDate"),Date)
            End Get
            Set
                Me("LastPlaylistDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastReportFolder() As String
            Get
                Return CType(Me("LastReportFolder"),String)
            End Get
            Set
                Me("LastReportFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LastSaveFolder() As String
            Get
                Return CType(Me("LastSaveFolder"),String)
            End Get
            Set
                Me("LastSaveFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property MaximumArtistSelectionAttempts() As Integer
            Get
                Return CType(Me("MaximumArtistSelectionAttempts"),Integer)
            End Get
            Set
                Me("MaximumArtistSelectionAttempts") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property MaximumSelectionAttempts() As Integer
            Get
                Return CType(Me("MaximumSelectionAttempts"),Integer)
            End Get
            Set
                Me("MaximumSelectionAttempts") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property PlaylistDays() As Integer
            Get
                Return CType(Me("PlaylistDays"),Integer)
            End Get
            Set
                Me("PlaylistDays") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.SettingsSerializeAs(Global.System.Configuration.SettingsSerializeAs.Binary)>  _
        Public Property PrinterSettings() As Global.System.Drawing.Printing.PrinterSettings
            Get
                Return CType(Me("PrinterSettings"),Global.System.Drawing.Printing.PrinterSettings)
            End Get
            Set
                Me("PrinterSettings") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property TimeTolerance() As Integer
            Get
                Return CType(Me("TimeTolerance"),Integer)
            End Get
            Set
                Me("TimeTolerance") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UseBalloonTips() As Boolean
            Get
                Return CType(Me("UseBalloonTips"),Boolean)
            End Get
            Set
                Me("UseBalloonTips") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UseRemovableDrive() As Boolean
            Get
                Return CType(Me("UseRemovableDrive"),Boolean)
            End Get
            Set
                Me("UseRemovableDrive") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UseTodayAsStartDate() As Boolean
            Get
                Return CType(Me("UseTodayAsStartDate"),Boolean)
            End Get
            Set
                Me("UseTodayAsStartDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property Volume() As Integer
            Get
                Return CType(Me("Volume"),Integer)
            End Get
            Set
                Me("Volume") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1000")>  _
        Public Property Width() As Integer
            Get
                Return CType(Me("Width"),Integer)
            End Get
            Set
                Me("Width") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property X() As Integer
            Get
                Return CType(Me("X"),Integer)
            End Get
            Set
                Me("X") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property Y() As Integer
            Get
                Return CType(Me("Y"),Integer)
            End Get
            Set
                Me("Y") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.QuasaZo.My.MySettings
            Get
                Return Global.QuasaZo.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
