Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Temp() As String
            Get
                Return CType(Me("Temp"), String)
            End Get
            Set(ByVal value As String)
                Me("Temp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property FileNameTemplate() As String
            Get
                Return CType(Me("FileNameTemplate"), String)
            End Get
            Set(ByVal value As String)
                Me("FileNameTemplate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property RippedTrackFolder() As String
            Get
                Return CType(Me("RippedTrackFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("RippedTrackFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property EncodedTrackFolder() As String
            Get
                Return CType(Me("EncodedTrackFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("EncodedTrackFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DefaultAudioEditor() As String
            Get
                Return CType(Me("DefaultAudioEditor"), String)
            End Get
            Set(ByVal value As String)
                Me("DefaultAudioEditor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IdentifyUponLoad() As Boolean
            Get
                Return CType(Me("IdentifyUponLoad"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IdentifyUponLoad") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property DeleteAfterEncoding() As Boolean
            Get
                Return CType(Me("DeleteAfterEncoding"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DeleteAfterEncoding") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("freedb.freedb.org")> _
        Public ReadOnly Property MainFreeDBSiteAddress() As String
            Get
                Return CType(Me("MainFreeDBSiteAddress"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.CDRipperEncoder.My.MySettings
            Get
                Return Global.CDRipperEncoder.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
