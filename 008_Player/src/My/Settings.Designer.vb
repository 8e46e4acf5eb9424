Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AnnLocalTime() As Boolean
            Get
                Return CType(Me("AnnLocalTime"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnnLocalTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AnnUTCTime() As Boolean
            Get
                Return CType(Me("AnnUTCTime"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AnnUTCTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Charcoal")> _
        Public Property Appearance() As String
            Get
                Return CType(Me("Appearance"), String)
            End Get
            Set(ByVal value As String)
                Me("Appearance") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute(".wma")> _
        Public Property CelsiusExtension() As String
            Get
                Return CType(Me("CelsiusExtension"), String)
            End Get
            Set(ByVal value As String)
                Me("CelsiusExtension") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property CelsiusFileTime() As Integer
            Get
                Return CType(Me("CelsiusFileTime"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CelsiusFileTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ClearErrorLogAtStartup() As Boolean
            Get
                Return CType(Me("ClearErrorLogAtStartup"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ClearErrorLogAtStartup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property ClearProgramLogAtStartup() As Boolean
            Get
                Return CType(Me("ClearProgramLogAtStartup"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ClearProgramLogAtStartup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CloseToNotifyArea() As Boolean
            Get
                Return CType(Me("CloseToNotifyArea"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CloseToNotifyArea") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DefaultRDSTitle() As String
            Get
                Return CType(Me("DefaultRDSTitle"), String)
            End Get
            Set(ByVal value As String)
                Me("DefaultRDSTitle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DisplayCelsius() As Boolean
            Get
                Return CType(Me("DisplayCelsius"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayCelsius") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplayDate() As Boolean
            Get
                Return CType(Me("DisplayDate"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayDate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DisplayDecimalDegree() As Boolean
            Get
                Return CType(Me("DisplayDecimalDegree"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayDecimalDegree") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplayFahrenheit() As Boolean
            Get
                Return CType(Me("DisplayFahrenheit"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayFahrenheit") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplaySlogan() As Boolean
            Get
                Return CType(Me("DisplaySlogan"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplaySlogan") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplayTemperature() As Boolean
            Get
                Return CType(Me("DisplayTemperature"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayTemperature") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property DisplayTime() As Boolean
            Get
                Return CType(Me("DisplayTime"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property EnableBalloonTips() As Boolean
            Get
                Return CType(Me("EnableBalloonTips"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("EnableBalloonTips") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property EnableProgramLog() As Boolean
            Get
                Return CType(Me("EnableProgramLog"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("EnableProgramLog") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property EnableRDSSupport() As Boolean
            Get
                Return CType(Me("EnableRDSSupport"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("EnableRDSSupport") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute(".wma")> _
        Public Property FahrenheitExtension() As String
            Get
                Return CType(Me("FahrenheitExtension"), String)
            End Get
            Set(ByVal value As String)
                Me("FahrenheitExtension") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property FahrenheitFileTime() As Integer
            Get
                Return CType(Me("FahrenheitFileTime"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("FahrenheitFileTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideAlbumArtInTagInfo() As Boolean
            Get
                Return CType(Me("HideAlbumArtInTagInfo"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideAlbumArtInTagInfo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastOpenFolder() As String
            Get
                Return CType(Me("LastOpenFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("LastOpenFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property LoadNoStart() As Boolean
            Get
                Return CType(Me("LoadNoStart"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LoadNoStart") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property LocalTime() As Boolean
            Get
                Return CType(Me("LocalTime"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("LocalTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property MinToNotifyArea() As Boolean
            Get
                Return CType(Me("MinToNotifyArea"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("MinToNotifyArea") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("250")> _
        Public Property OverlapCold() As Integer
            Get
                Return CType(Me("OverlapCold"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OverlapCold") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("70")> _
        Public Property OverlapCutOver() As Integer
            Get
                Return CType(Me("OverlapCutOver"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OverlapCutOver") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("6000")> _
        Public Property OverlapLong() As Integer
            Get
                Return CType(Me("OverlapLong"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OverlapLong") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("250")> _
        Public Property OverlapShort() As Integer
            Get
                Return CType(Me("OverlapShort"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("OverlapShort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("High")> _
        Public Property Priority() As String
            Get
                Return CType(Me("Priority"), String)
            End Get
            Set(ByVal value As String)
                Me("Priority") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("15")> _
        Public Property SilenceInterval() As Integer
            Get
                Return CType(Me("SilenceInterval"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("SilenceInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Slogan() As String
            Get
                Return CType(Me("Slogan"), String)
            End Get
            Set(ByVal value As String)
                Me("Slogan") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property StartInTray() As Boolean
            Get
                Return CType(Me("StartInTray"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("StartInTray") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property StartWithWindows() As Boolean
            Get
                Return CType(Me("StartWithWindows"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("StartWithWindows") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute(".wma")> _
        Public Property Time12Extension() As String
            Get
                Return CType(Me("Time12Extension"), String)
            End Get
            Set(ByVal value As String)
                Me("Time12Extension") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property Time12FileTime() As Integer
            Get
                Return CType(Me("Time12FileTime"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Time12FileTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute(".wma")> _
        Public Property Time24Extension() As String
            Get
                Return CType(Me("Time24Extension"), String)
            End Get
            Set(ByVal value As String)
                Me("Time24Extension") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property Time24FileTime() As Integer
            Get
                Return CType(Me("Time24FileTime"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Time24FileTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property UseDefaultRDSTitle() As Boolean
            Get
                Return CType(Me("UseDefaultRDSTitle"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UseDefaultRDSTitle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property QuickExit() As Boolean
            Get
                Return CType(Me("QuickExit"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("QuickExit") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FavoriteFolders() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("FavoriteFolders"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("FavoriteFolders") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Player.My.MySettings
            Get
                Return Global.Player.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
