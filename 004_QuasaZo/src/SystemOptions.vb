' Persists clock, temperature, playlist-creator and shutdown options as an XML file named
' SystemsOptions.xml in a configurable folder, and writes playlists as XML files built from shared
' parallel collections. SystemOptions keeps each option in a private field behind a property.
' Reload fills those fields from the file and Save writes them all back, and both return False
' instead of throwing for the exception types they catch. Save writes a .tmp file first and
' replaces the real file only after its writers are closed. WritePlaylists takes its inputs
' through shared write-only properties, so callers set the folder, name and every collection
' before calling WritePlaylist, and those values stay in place for later calls.
Option Compare Text
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.XPath

''' <summary>Class that loads and saves the application's system options file.</summary>
''' <remarks></remarks>
Friend Class SystemOptions

    ''' <summary>
    ''' The folder is taken from AppDataFolder when an instance is created. Changing it through
    ''' SystemOptionsFileFolder redirects both Reload and Save, because each reads it at the start
    ''' of every call.
    ''' </summary>
    Private _SystemOptionsFileFolder As String = AppDataFolder

#Region "Clock Options"
    ''' <summary>
    ''' These fields start at the language defaults (False or Nothing). The DefaultValue attributes
    ''' on the properties only describe a default and assign nothing, so these values hold until
    ''' Reload or a setter changes them.
    ''' </summary>
    Private _LocalTime As Boolean
    Private _Time12HourExtension As String
    Private _Time24HourExtension As String
#End Region

#Region "Temperature Options"
    ''' <summary>
    ''' The extension strings stay Nothing until they are set. Save calls ToString on each of them,
    ''' so any that is still Nothing makes Save return False.
    ''' </summary>
    Private _CelsiusExtension As String
    Private _FahrenheitExtension As String
    Private _UseCelsiusTemperature As Boolean
#End Region

#Region "PlaylistCollectionPublic - Radio Options"

    Private _CreatorAutoCloseAfterPlaylistCreation As Boolean
    ''' <summary>
    ''' DefaultValue(False) matches what Reload assigns when the element is present but has empty
    ''' text.
    ''' </summary>
    <DefaultValue(False)> _
    Friend Property CreatorAutoCloseAfterPlaylistCreation() As Boolean
        Get
            Return _CreatorAutoCloseAfterPlaylistCreation
        End Get
        Set(ByVal value As Boolean)
            _CreatorAutoCloseAfterPlaylistCreation = value
        End Set
    End Property
    ''' <summary>
    ''' Reload treats empty text for this and the other Boolean options as False, and treats text
    ''' such as "yes" as a conversion failure, so the whole load returns False.
    ''' </summary>
    Private _CreatorAutoStartPlaylistCreation As Boolean
    <DefaultValue(False)> _
    Friend Property CreatorAutoStartPlaylistCreation() As Boolean
        Get
            Return _CreatorAutoStartPlaylistCreation
        End Get
        Set(ByVal value As Boolean)
            _CreatorAutoStartPlaylistCreation = value
        End Set
    End Property

    ''' <summary>
    ''' Reload falls back to 23 only when a CreatorRunHour element exists with empty text. A missing
    ''' element leaves the current value, which is 0 on a new instance. No range is enforced here or
    ''' in Reload, so any Integer in the file is accepted.
    ''' </summary>
    Private _CreatorRunHour As Integer
    <DefaultValue(23)> _
    Friend Property CreatorRunHour() As Integer
        Get
            Return _CreatorRunHour
        End Get
        Set(ByVal value As Integer)
            _CreatorRunHour = value
        End Set
    End Property


    Private _CreatorRunMinute As Integer
    <DefaultValue(0)> _
    Friend Property CreatorRunMinute() As Integer
        Get
            Return _CreatorRunMinute
        End Get
        Set(ByVal value As Integer)
            _CreatorRunMinute = value
        End Set
    End Property


    ''' <summary>
    ''' Reload's fallback for an empty element is 5, the same as this attribute. Nothing checks the
    ''' stored number against a range of days.
    ''' </summary>
    Private _CreatorRunWeekday As Integer
    <DefaultValue(5)> _
    Friend Property CreatorRunWeekday() As Integer
        Get
            Return _CreatorRunWeekday
        End Get
        Set(ByVal value As Integer)
            _CreatorRunWeekday = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' This option has no DefaultValue attribute, but Reload still treats an empty element as
    ''' False, and Save writes it on every successful call.
    ''' </summary>
    Private _ShutdownWeather As Boolean
    Friend Property ShutdownWeather() As Boolean
        Get
            Return _ShutdownWeather
        End Get
        Set(ByVal value As Boolean)
            _ShutdownWeather = value
        End Set
    End Property

    Friend Property SystemOptionsFileFolder() As String
        Get
            Return _SystemOptionsFileFolder
        End Get
        Set(ByVal value As String)
            _SystemOptionsFileFolder = value
        End Set
    End Property

    ''' <summary>
    ''' Reload assigns False for an empty LocalTime element, while this attribute declares True. A
    ''' missing element leaves the field unchanged.
    ''' </summary>
    <DefaultValue(True)> _
    Friend Property LocalTime() As Boolean
        Get
            Return _LocalTime
        End Get
        Set(ByVal value As Boolean)
            _LocalTime = value
        End Set
    End Property

    ''' <summary>
    ''' The extension is stored exactly as given, including any leading dot. Reload copies the
    ''' element text without trimming or validation.
    ''' </summary>
    <DefaultValue(".wma")> _
    Friend Property Time12HourExtension() As String
        Get
            Return _Time12HourExtension
        End Get
        Set(ByVal value As String)
            _Time12HourExtension = value
        End Set
    End Property

    <DefaultValue(".wma")> _
    Friend Property Time24HourExtension() As String
        Get
            Return _Time24HourExtension
        End Get
        Set(ByVal value As String)
            _Time24HourExtension = value
        End Set
    End Property

    <DefaultValue(".wma")> _
    Friend Property CelsiusExtension() As String
        Get
            Return _CelsiusExtension
        End Get
        Set(ByVal value As String)
            _CelsiusExtension = value
        End Set
    End Property

    <DefaultValue(".wma")> _
    Friend Property FahrenheitExtension() As String
        Get
            Return _FahrenheitExtension
        End Get
        Set(ByVal value As String)
            _FahrenheitExtension = value
        End Set
    End Property


    <DefaultValue(False)> _
    Friend Property UseCelsiusTemperature() As Boolean
        Get
            Return _UseCelsiusTemperature
        End Get
        Set(ByVal value As Boolean)
            _UseCelsiusTemperature = value
        End Set
    End Property


    ''' <summary>
    ''' Returns True only when the file was parsed and every option present was converted. Returns
    ''' False when the folder is missing or one of the caught exceptions occurs. Values are copied
    ''' into the fields one at a time, so a failure part-way through leaves the options read before
    ''' it already changed.
    ''' </summary>
    Friend Function Reload() As Boolean

        'Get the location where the file holding the class's saved options is located.
        Dim SystemOptionsFileFolder As String = _SystemOptionsFileFolder

        'Check to see if the folder holding the file indeed exists
        Dim FolderExists As Boolean = Directory.Exists(SystemOptionsFileFolder)
        ' A missing folder returns False before any file access, leaving every field as it was.
        If Not FolderExists Then Return False

        'Get the location where the file holding the class's saved options is located.
        Dim SystemOptionsXmlFileAndPath As String = _SystemOptionsFileFolder + "\SystemsOptions.xml"

        Dim XPathNodeIterator As XPathNodeIterator
        Dim Selection As String

        ' Each caught exception type maps to False. Any other type reaches the caller, such as
        ' UnauthorizedAccessException, or an OverflowException from CInt on a number too large for
        ' Integer.
        Try
            ' Create an XPathDocument from an XML file.
            Dim TopPath As New XPathDocument(SystemOptionsXmlFileAndPath)
            ' XPathDocument loads the whole file at construction. A missing file raises
            ' FileNotFoundException and malformed XML raises XmlException, and both lead to False.
            Dim Nav As XPathNavigator = TopPath.CreateNavigator()

#Region "Clock Options"
            ' descendant:: searches from the document root at any depth, so the element need not
            ' sit directly under SystemOptions. If the element occurs several times, each match is
            ' assigned in turn and the last one wins. If it is absent, the loop never runs and the
            ' field keeps its value.
            Selection = "descendant::LocalTime"
            XPathNodeIterator = Nav.Select(Selection)
            Do While XPathNodeIterator.MoveNext
                If Not String.IsNullOrEmpty(XPathNodeIterator.Current.Value) Then
                    ' CBool accepts the "True" and "False" text that Save writes, as well as
                    ' numeric text such as "0" or "1". Other text throws InvalidCastException,
                    ' which is caught below.
                    _LocalTime = CBool(XPathNodeIterator.Current.Value)
                Else
                    _LocalTime = False
                End If
            Loop

            Selection = "descendant::Time12HourExtension"
            XPathNodeIterator = Nav.Select(Selection)
            Do While XPathNodeIterator.MoveNext
                ' Empty text is stored here as an empty string, unlike the Boolean and Integer
                ' options, which substitute a default.
                _Time12HourExtension = XPathNodeIterator.Current.Value
            Loop

            Selection = "descendant::Time24HourExtension"
            XPathNodeIterator = Nav.Select(Selection)
            Do While XPathNodeIterator.MoveNext
                _Time24HourExtension = XPathNodeIterator.Current.Value
            Loop
#End Region

#Region "Temperature Options"
            Selection = "descendant::CelsiusExtension"
            XPathNodeIterator = Nav.Select(Selection)
            Do While XPathNodeIterator.MoveNext
                _CelsiusExtension = XPathNodeIterator.Current.Value
            Loop

            Selection = "descendant::FahrenheitExtension"
            XPathNodeIterator = Nav.Select(Selection)
            Do While XPathNodeIterator.MoveNext
                _FahrenheitExtension = XPathNodeIterator.Current.Value
            Loop
            
            Selection = "descendant::UseCelsiusTemperature"
            XPathNodeIterator = Nav.Select(Selection)
            Do While XPathNodeIterator.MoveNext
                If Not String.IsNullOrEmpty(XPathNodeIterator.Current.Value) Then
                    _UseCelsiusTemperature = CBool(XPathNodeIterator.Current.Value)
                Else
                    _UseCelsiusTemperature = False
                End If
            Loop
#End Region

#Region "PlaylistCollectionPublic - Radio Options"

            Selection = "descendant::CreatorAutoCloseAfterPlaylistCreation"
            XPathNodeIterator = Nav.Select(Selection)
            Do While XPathNodeIterator.MoveNext
                If Not String.IsNullOrEmpty(XPathNodeIterator.Current.Value) Then
                    _CreatorAutoCloseAfterPlaylistCreation = CBool(XPathNodeIterator.Current.Value)
                Else
                    _CreatorAutoCloseAfterPlaylistCreation = False
                End If
            Loop

            Selection = "descendant::CreatorAutoStartPlaylistCreation"
            XPathNodeIterator = Nav.Select(Selection)
            Do While XPathNodeIterator.MoveNext
                If Not String.IsNullOrEmpty(XPathNodeIterator.Current.Value) Then
                    _CreatorAutoStartPlaylistCreation = CBool(XPathNodeIterator.Current.Value)
                Else
                    _CreatorAutoStartPlaylistCreation = False
                End If
            Loop


            Selection = "descendant::CreatorRunHour"
            XPathNodeIterator = Nav.Select(Selection)
            Do While XPathNodeIterator.MoveNext
                If Not String.IsNullOrEmpty(XPathNodeIterator.Current.Value) Then
                    ' CInt parses the text as a number and rounds halves to even, so "23" gives 23
                    ' and "2.5" gives 2. Non-numeric text throws InvalidCastException.
                    _CreatorRunHour = CInt(XPathNodeIterator.Current.Value)
                Else
                    ' 23 is used only for an element that is present but empty, matching the
                    ' property's DefaultValue.
                    _CreatorRunHour = 23
                End If
            Loop

            Selection = "descendant::CreatorRunMinute"
            XPathNodeIterator = Nav.Select(Selection)
            Do While XPathNodeIterator.MoveNext
                If Not String.IsNullOrEmpty(XPathNodeIterator.Current.Value) Then
                    _CreatorRunMinute = CInt(XPathNodeIterator.Current.Value)
                Else
                    _CreatorRunMinute = 0
                End If
            Loop


            Selection = "descendant::CreatorRunWeekday"
            XPathNodeIterator = Nav.Select(Selection)
            Do While XPathNodeIterator.MoveNext
                If Not String.IsNullOrEmpty(XPathNodeIterator.Current.Value) Then
                    _CreatorRunWeekday = CInt(XPathNodeIterator.Current.Value)
                Else
                    _CreatorRunWeekday = 5
                End If
            Loop
#End Region

            Selection = "descendant::ShutdownWeather"
            XPathNodeIterator = Nav.Select(Selection)
            Do While XPathNodeIterator.MoveNext
                If Not String.IsNullOrEmpty(XPathNodeIterator.Current.Value) Then
                    _ShutdownWeather = CBool(XPathNodeIterator.Current.Value)
                Else
                    _ShutdownWeather = False
                End If
            Loop

            ' Reaching here means every selection ran. Options absent from the file simply kept
            ' their previous values.
            Return True
        Catch FNF As FileNotFoundException
            Return False
        Catch IoEx As IOException
            Return False
        Catch EX As XPathException
            Return False
        Catch ExXml As XmlException
            Return False
        Catch ExCast As InvalidCastException
            ' Bad Boolean or Integer text ends here. Fields already updated earlier in the Try are
            ' not restored.
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Writes every option under a SystemOptions root, and returns True only after the new file has
    ''' replaced the old one. On success the file holds all twelve option elements.
    ''' </summary>
    Friend Function Save() As Boolean

        Dim FolderExists As Boolean
        Dim XmlFileAndPath As String

        ' Declared outside the Try so that Finally can close whatever was opened before a failure.
        Dim XWriter As XmlWriter = Nothing


        'Get the location where the file holding the class's saved options is located.
        Dim SystemOptionsFileFolder As String = _SystemOptionsFileFolder

        'Check to see if the folder holding the file indeed exists
        FolderExists = Directory.Exists(SystemOptionsFileFolder)
        ' A missing folder is not created. Save just returns False.
        If Not FolderExists Then Return False

        'Get the location where the file holding the class's saved options is located.
        XmlFileAndPath = _SystemOptionsFileFolder + "\SystemsOptions.xml"

        Dim FileWrite As StreamWriter = Nothing

        Try
            ' The options are written to a temporary file first, so a failure further on leaves
            ' the earlier file in place.
            Dim TempFileAndPath As String = XmlFileAndPath + ".tmp"

            ' Append False truncates any .tmp file left behind by an earlier failed Save.
            FileWrite = New StreamWriter(TempFileAndPath, False, Encoding.UTF8)

            ' Indent puts each option element on its own line, and the XML declaration is kept.
            ' Because the writer wraps a StreamWriter, the declaration reports that stream's UTF-8
            ' encoding.
            Dim Xset As New XmlWriterSettings
            Xset.Indent = True
            Xset.OmitXmlDeclaration = False
            Xset.NewLineOnAttributes = True
            XWriter = XmlWriter.Create(FileWrite, Xset)

            ' Element names must match the names Reload selects. Renaming one here without
            ' changing Reload means that option is not read on the next load.
            XWriter.WriteStartElement("SystemOptions")
#Region "Clock Options"
            XWriter.WriteStartElement("LocalTime")
            ' Boolean.ToString gives "True" or "False", which CBool in Reload reads back.
            XWriter.WriteString(_LocalTime.ToString())
            'End LocalTime
            XWriter.WriteEndElement()

            XWriter.WriteStartElement("Time12HourExtension")
            ' Calling ToString on a Nothing extension throws NullReferenceException, which is
            ' caught below, so Save returns False.
            XWriter.WriteString(_Time12HourExtension.ToString())
            'End Time12HourExtension
            XWriter.WriteEndElement()

            XWriter.WriteStartElement("Time24HourExtension")
            XWriter.WriteString(_Time24HourExtension.ToString())
            'End Time24HourExtension
            XWriter.WriteEndElement()
#End Region

#Region "Temperature Options"
            XWriter.WriteStartElement("CelsiusExtension")
            XWriter.WriteString(_CelsiusExtension.ToString())
            'End CelsiusExtension
            XWriter.WriteEndElement()

            XWriter.WriteStartElement("FahrenheitExtension")
            XWriter.WriteString(_FahrenheitExtension.ToString())
            'End FahrenheitExtension
            XWriter.WriteEndElement()

            XWriter.WriteStartElement("UseCelsiusTemperature")
            XWriter.WriteString(_UseCelsiusTemperature.ToString())
            'End UseCelsiusTemperature
            XWriter.WriteEndElement()
#End Region

#Region "PlaylistCollectionPublic - Radio Options"
            XWriter.WriteStartElement("CreatorAutoCloseAfterPlaylistCreation")
            XWriter.WriteString(_CreatorAutoCloseAfterPlaylistCreation.ToString())
            'End CreatorAutoCloseAfterPlaylistCreation
            XWriter.WriteEndElement()

            XWriter.WriteStartElement("CreatorAutoStartPlaylistCreation")
            XWriter.WriteString(_CreatorAutoStartPlaylistCreation.ToString())
            ' End CreatorAutoStartPlaylistCreation
            XWriter.WriteEndElement()

            XWriter.WriteStartElement("CreatorRunHour")
            ' Integers are written with ToString, giving text such as "23" that CInt reads back
            ' unchanged.
            XWriter.WriteString(_CreatorRunHour.ToString())
            'End CreatorRunHour
            XWriter.WriteEndElement()

            XWriter.WriteStartElement("CreatorRunMinute")
            XWriter.WriteString(_CreatorRunMinute.ToString())
            'End CreatorRunMinute
            XWriter.WriteEndElement()

            XWriter.WriteStartElement("CreatorRunWeekday")
            XWriter.WriteString(_CreatorRunWeekday.ToString())
            'End CreatorRunWeekday
            XWriter.WriteEndElement()

#End Region

            XWriter.WriteStartElement("ShutdownWeather")
            XWriter.WriteString(_ShutdownWeather.ToString())
            'End ShutdownWeather
            XWriter.WriteEndElement()

            'End SystemOptions
            XWriter.WriteEndElement()
            ' The XML writer is flushed and closed before its stream, and both are closed before
            ' the move, so the temp file is complete and no longer held open.
            XWriter.Flush()
            XWriter.Close()
            FileWrite.Close()
            ' File.Move with two arguments does not overwrite an existing target, so the old file
            ' is deleted first. Between the delete and the move, only the .tmp file holds the
            ' options.
            If IO.File.Exists(XmlFileAndPath) Then IO.File.Delete(XmlFileAndPath)
            IO.File.Move(TempFileAndPath, XmlFileAndPath)

            Return True

        Catch FNF As FileNotFoundException
            Return False
        Catch IOEx As IOException
            Return False
        Catch ARGNExcept As ArgumentNullException
            Return False
        Catch NullRefExcept As NullReferenceException
            Return False
        Finally
            ' These closes release the writer and the .tmp handle when an exception skipped the
            ' explicit closes above.
            If Not XWriter Is Nothing Then XWriter.Close()
            If Not FileWrite Is Nothing Then FileWrite.Close()


        End Try


    End Function

End Class

''' <summary>Class for writing select public subroutione.</summary>
''' <remarks>For Select Playlist Public Subroutines.</remarks>
Friend Class WritePlaylists

    ''' <summary>
    ''' Inputs live in shared fields set through write-only properties and are read by
    ''' WritePlaylist. The values persist between calls, so a caller that sets only some of them
    ''' writes the rest from the previous playlist.
    ''' </summary>
    Friend Shared WriteOnly Property PlaylistName() As String
        Set(ByVal value As String)
            _PlaylistName = value
        End Set
    End Property
    Private Shared _PlaylistName As String

    Friend Shared WriteOnly Property PlaylistFolder() As String
        Set(ByVal value As String)
            _PlaylistFolder = value
        End Set
    End Property
    Private Shared _PlaylistFolder As String


    ''' <summary>
    ''' Special drives the output: its count decides how many Selection elements are written.
    ''' </summary>
    Friend Shared WriteOnly Property Special() As Collection(Of Boolean)
        Set(ByVal value As Collection(Of Boolean))
            _Special = value
        End Set
    End Property
    Private Shared _Special As New Collection(Of Boolean)

    Friend Shared WriteOnly Property IconIndex() As Collection(Of Integer)
        Set(ByVal value As Collection(Of Integer))
            _IconIndex = value
        End Set
    End Property
    Private Shared _IconIndex As New Collection(Of Integer)

    Friend Shared WriteOnly Property Seconds() As Collection(Of Integer)
        Set(ByVal value As Collection(Of Integer))
            _Seconds = value
        End Set
    End Property
    Private Shared _Seconds As New Collection(Of Integer)

    Friend Shared WriteOnly Property Artist() As Collection(Of String)
        Set(ByVal value As Collection(Of String))
            _Artist = value
        End Set
    End Property
    ''' <summary>
    ''' Because the setter keeps the caller's collection object, the empty-string substitutions in
    ''' WritePlaylist also change the caller's Artist, Title and FileName entries.
    ''' </summary>
    Private Shared _Artist As New Collection(Of String)

    Friend Shared WriteOnly Property Title() As Collection(Of String)
        Set(ByVal value As Collection(Of String))
            _Title = value
        End Set
    End Property
    Private Shared _Title As New Collection(Of String)

    Friend Shared WriteOnly Property CategoryName() As Collection(Of String)
        Set(ByVal value As Collection(Of String))
            _CategoryName = value
        End Set
    End Property
    Private Shared _CategoryName As New Collection(Of String)

    Friend Shared WriteOnly Property FileName() As Collection(Of String)
        Set(ByVal value As Collection(Of String))
            _FileName = value
        End Set
    End Property
    Private Shared _FileName As New Collection(Of String)


    ''' <summary>
    ''' Writes folder\name.xml; for example, a name of "Friday" gives Friday.xml. Returns False for
    ''' a missing folder, an empty name, or one of the caught exceptions. Every other collection
    ''' must hold at least Special.Count items, because a shorter one throws
    ''' ArgumentOutOfRangeException, which is not caught.
    ''' </summary>
    Friend Shared Function WritePlaylist() As Boolean

        Dim PlaylistFolder As String = _PlaylistFolder

        'Check to see if the folder holding the file indeed exists
        Dim FolderExists As Boolean = Directory.Exists(PlaylistFolder)
        ' Directory.Exists returns False for a Nothing folder, so an unset PlaylistFolder also
        ' returns False here.
        If Not FolderExists Then Return False
        If String.IsNullOrEmpty(_PlaylistName) Then Return False
        'Get the location of the playlist file.
        Dim PlaylistFileAndPath As String = _PlaylistFolder + "\" + _PlaylistName + ".xml"

        Dim XWriter As XmlWriter = Nothing
        Dim FileWrite As StreamWriter = Nothing

        Try
            ' The earlier playlist is removed before writing starts, so if a later step throws,
            ' the earlier content is not kept anywhere.
            If IO.File.Exists(PlaylistFileAndPath) Then IO.File.Delete(PlaylistFileAndPath)

            FileWrite = New StreamWriter(PlaylistFileAndPath, False, Encoding.UTF8)

            Dim Xset As New XmlWriterSettings
            Xset.Indent = True
            Xset.OmitXmlDeclaration = False
            Xset.NewLineOnAttributes = True
            XWriter = XmlWriter.Create(FileWrite, Xset)

            ' The name becomes an XML comment ahead of the root element. XmlWriter rejects comment
            ' text that contains "--" or ends in "-" by throwing ArgumentException, which none of
            ' the Catch blocks handle.
            XWriter.WriteComment(_PlaylistName)
            XWriter.WriteStartElement("Playlist")

            ' With an empty Special collection, the file still gets an empty Playlist root and the
            ' method returns True.
            If _Special.Count > 0 Then

                For I As Integer = 0 To _Special.Count - 1

                    XWriter.WriteStartElement("Selection")

                    XWriter.WriteStartElement("Number")
                    ' Number is the zero-based position, so three selections are numbered 0, 1 and
                    ' 2.
                    XWriter.WriteString(I.ToString())
                    'End Number
                    XWriter.WriteEndElement()

                    XWriter.WriteStartElement("Special")
                    XWriter.WriteString(_Special(I).ToString())
                    'End Special
                    XWriter.WriteEndElement()

                    XWriter.WriteStartElement("IconIndex")
                    XWriter.WriteString(_IconIndex(I).ToString())
                    'End IconIndex
                    XWriter.WriteEndElement()

                    XWriter.WriteStartElement("Seconds")
                    XWriter.WriteString(_Seconds(I).ToString())
                    'End Seconds
                    XWriter.WriteEndElement()

                    XWriter.WriteStartElement("Artist")
                    ' A Nothing artist is replaced with String.Empty in the shared collection
                    ' before it is written.
                    If String.IsNullOrEmpty(_Artist(I)) Then
                        _Artist(I) = String.Empty
                    End If
                    XWriter.WriteString(_Artist(I).ToString())
                    'End Artist
                    XWriter.WriteEndElement()

                    XWriter.WriteStartElement("Title")
                    If String.IsNullOrEmpty(_Title(I)) Then
                        _Title(I) = String.Empty
                    End If
                    XWriter.WriteString(_Title(I).ToString())
                    'End Title
                    XWriter.WriteEndElement()

                    XWriter.WriteStartElement("Category")
                    ' Category has no such guard, so every entry must be non-Nothing. A Nothing
                    ' entry throws NullReferenceException, which is not among the caught types.
                    XWriter.WriteString(_CategoryName(I).ToString())
                    'End Category
                    XWriter.WriteEndElement()

                    XWriter.WriteStartElement("Path")
                    ' The file name entry is written under the element name Path.
                    If String.IsNullOrEmpty(_FileName(I)) Then
                        _FileName(I) = String.Empty
                    End If
                    XWriter.WriteString(_FileName(I).ToString())
                    'End Path
                    XWriter.WriteEndElement()


                    'End Selection
                    XWriter.WriteEndElement()


                Next I




            End If

            'End Playlist
            XWriter.WriteEndElement()
            ' The XML writer is flushed and closed before its stream so that the closing tags
            ' reach the file.
            XWriter.Flush()
            XWriter.Close()
            FileWrite.Close()

            Return True

        Catch FNF As FileNotFoundException
            Return False
        Catch IOEx As IOException
            Return False
        Catch ARGNExcept As ArgumentNullException
            Return False
        Catch XMLEx As XmlException
            Return False
        Finally
            ' These closes release the writer and file handle when an exception skipped the
            ' explicit closes above.
            If Not XWriter Is Nothing Then XWriter.Close()
            If Not FileWrite Is Nothing Then FileWrite.Close()


        End Try


    End Function

End Class
