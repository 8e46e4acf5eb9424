Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AlbumArtFolder() As String
            Get
                Return CType(Me("AlbumArtFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("AlbumArtFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AssumeArtistTitle() As Boolean
            Get
                Return CType(Me("AssumeArtistTitle"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AssumeArtistTitle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AssumeArtistTitleTrack() As Boolean
            Get
                Return CType(Me("AssumeArtistTitleTrack"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AssumeArtistTitleTrack") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AssumeTrackArtistTitle() As Boolean
            Get
                Return CType(Me("AssumeTrackArtistTitle"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AssumeTrackArtistTitle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property AudioEditorPath() As String
            Get
                Return CType(Me("AudioEditorPath"), String)
            End Get
            Set(ByVal value As String)
                Me("AudioEditorPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AutoSizeColumns() As Boolean
            Get
                Return CType(Me("AutoSizeColumns"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("AutoSizeColumns") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Genres() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("Genres"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("Genres") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideAlbum() As Boolean
            Get
                Return CType(Me("HideAlbum"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideAlbum") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideArt() As Boolean
            Get
                Return CType(Me("HideArt"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideArt") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideArtist() As Boolean
            Get
                Return CType(Me("HideArtist"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideArtist") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideAudioFormat() As Boolean
            Get
                Return CType(Me("HideAudioFormat"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideAudioFormat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideBitRate() As Boolean
            Get
                Return CType(Me("HideBitRate"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideBitRate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideComment() As Boolean
            Get
                Return CType(Me("HideComment"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideComment") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideDateModified() As Boolean
            Get
                Return CType(Me("HideDateModified"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideDateModified") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideDuration() As Boolean
            Get
                Return CType(Me("HideDuration"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideDuration") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideFileName() As Boolean
            Get
                Return CType(Me("HideFileName"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideFileName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideFrequency() As Boolean
            Get
                Return CType(Me("HideFrequency"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideFrequency") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideFullName() As Boolean
            Get
                Return CType(Me("HideFullName"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideFullName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideGenre() As Boolean
            Get
                Return CType(Me("HideGenre"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideGenre") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideSize() As Boolean
            Get
                Return CType(Me("HideSize"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideSize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideTags() As Boolean
            Get
                Return CType(Me("HideTags"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideTags") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideTitle() As Boolean
            Get
                Return CType(Me("HideTitle"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideTitle") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideTrack() As Boolean
            Get
                Return CType(Me("HideTrack"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideTrack") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideType() As Boolean
            Get
                Return CType(Me("HideType"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property HideYear() As Boolean
            Get
                Return CType(Me("HideYear"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("HideYear") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("200")> _
        Public Property HorizontalSplitterDistance() As Integer
            Get
                Return CType(Me("HorizontalSplitterDistance"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("HorizontalSplitterDistance") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IncludeTrackNumber() As Boolean
            Get
                Return CType(Me("IncludeTrackNumber"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IncludeTrackNumber") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property PreserveColdEndingIndicator() As Boolean
            Get
                Return CType(Me("PreserveColdEndingIndicator"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PreserveColdEndingIndicator") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property PromptToCloseMediaPlayer() As Boolean
            Get
                Return CType(Me("PromptToCloseMediaPlayer"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("PromptToCloseMediaPlayer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SaveId3v2Tags() As Boolean
            Get
                Return CType(Me("SaveId3v2Tags"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SaveId3v2Tags") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SaveViewType() As Boolean
            Get
                Return CType(Me("SaveViewType"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SaveViewType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property ViewType() As Integer
            Get
                Return CType(Me("ViewType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("ViewType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1000")> _
        Public Property Volume() As Integer
            Get
                Return CType(Me("Volume"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Volume") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.AudioTagEditor.My.MySettings
            Get
                Return Global.AudioTagEditor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
