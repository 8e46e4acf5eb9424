' Holds the program's shared state and the routines behind it. User options are kept under a
' per-user registry key, a current-observations XML feed is parsed into a CurConditions record,
' and a station index is read from index.xml beside the executable. SetRegistryDescriptions must
' run before any registry read or write, because every value name comes from OptionsDescriptions.
' FirstTimeUse creates the key and writes defaults, after which ReadRegistry and WriteRegistry
' open it. GetStates lists the states in the index and GetStations fills Station for one of them,
' while DownloadStationList refreshes index.xml asynchronously through the shared WebClient and
' reports progress and completion to SetupForm.
Imports System.Net
Imports System.Xml
Imports Microsoft.Win32

Module WeatherModule

    ''' <summary>
    ''' One string per element of an observation feed, filled by GetStationData by matching tag
    ''' names. Every value stays raw text, so readings such as temperature or pressure are never
    ''' parsed, and a field whose tag is absent keeps whatever the caller's copy already held.
    ''' </summary>
    Structure CurConditions
        Dim Credit As String
        Dim CreditURL As String
        Dim CreditImage As String
        Dim SuggestedPickup As String
        Dim SuggestedPickupPeriod As String
        Dim StationLocation As String
        Dim StationID As String
        Dim StationLongitude As String
        Dim StationLatitude As String
        Dim ObservationTime As String
        Dim ObservationTimeRFC822 As String
        Dim StationWeather As String
        Dim TemperatureString As String
        Dim TempF As String
        Dim TempC As String
        Dim RelativeHumidity As String
        Dim WindString As String
        Dim WindDir As String
        Dim WindDegrees As String
        Dim WindMph As String
        Dim WindGustMPH As String
        Dim PressureString As String
        Dim PressureMB As String
        Dim PressureIN As String
        Dim DewpointString As String
        Dim DewpointF As String
        Dim DewpointC As String
        Dim HeatIndexString As String
        Dim HeatIndexF As String
        Dim HeatIndexC As String
        Dim WindchillString As String
        Dim WindchillF As String
        Dim WindchillC As String
        Dim VisibilityMI As String
        Dim IconURLBase As String
        Dim IconURLName As String
        Dim TwoDayHistoryURL As String
        Dim ObURL As String
        Dim DisclaimerURL As String
        Dim CopyrightURL As String
        Dim PrivacyPolicyURL As String
    End Structure

    ''' <summary>
    ''' Registry value names for each option, assigned by SetRegistryDescriptions. Each field pairs
    ''' with the Opt field of the same stem, and changing one of these strings renames the stored
    ''' value, so settings saved under the old name would no longer be read.
    ''' </summary>
    Structure OptDesc
        Dim StartWindowsDescription As String
        Dim StartTrayDescription As String
        Dim DisplayBalloonDescription As String
        Dim IconColorDescription As String
        Dim StateDescription As String
        Dim StationDescription As String
        Dim LocationDescription As String
        Dim URLDescription As String
    End Structure

    ''' <summary>
    ''' In-memory options. The booleans are written to the registry as the strings True and False
    ''' and converted back on read, while the other fields are stored as plain strings.
    ''' </summary>
    Structure Opt
        Dim StartWindows As Boolean
        Dim StartTray As Boolean
        Dim DisplayBalloon As Boolean
        Dim IconColor As String
        Dim State As String
        Dim Station As String
        Dim Location As String
        Dim URL As String
    End Structure

    ''' <summary>
    ''' One station entry from index.xml, built by GetStations from the station_id, state,
    ''' station_name and xml_url child elements.
    ''' </summary>
    Structure Stn
        Dim StationID As String
        Dim State As String
        Dim StationName As String
        Dim XmlUrl As String
    End Structure

    Public Const DEG As String = "°"
    Public Const ERROR_OCCURRED As String = "An error has occurred in procedure"
    Public Const SYSTEM_RETURNED As String = "The system returned the following information:"
    Public Const SOURCE As String = "Source: "
    Public Const DESCRIPTION As String = "Description: "
    ''' <summary>
    ''' Module-wide observation record. A Structure is copied on assignment, which is why
    ''' GetStationData takes its record ByRef so that its field assignments reach the caller.
    ''' </summary>
    Public CurWX As CurConditions
    '
    ' Begin Options
    '
    Public OptionsDescriptions As OptDesc
    Public Options As Opt
    Public Client As New System.Net.WebClient
    ''' <summary>
    ''' Per-user key path built from the assembly's company and title attributes, for example
    ''' Software\company\title. Changing either attribute points every registry routine at a
    ''' different key, so earlier settings are not found.
    ''' </summary>
    Public strRegKey As String = ("Software\" & My.Application.Info.CompanyName & "\" & My.Application.Info.Title)
    Public gblnSwitch As Boolean
    Public gstrFileName As String
    Public gblnImagePresent As Boolean
    ''' <summary>
    ''' Fills the value names used by every registry routine in this module. Call it before
    ''' ReadRegistry, WriteRegistry or FirstTimeUse, because until then each name is Nothing.
    ''' </summary>
    Public Sub SetRegistryDescriptions()
        '
        ' Begin Assign Registry Descriptions
        '
        OptionsDescriptions.DisplayBalloonDescription = "Display Balloons"
        OptionsDescriptions.IconColorDescription = "Icon Color"
        OptionsDescriptions.LocationDescription = "Location"
        OptionsDescriptions.StartTrayDescription = "Start in Tray"
        OptionsDescriptions.StartWindowsDescription = "Start with Windows"
        OptionsDescriptions.StateDescription = "State"
        OptionsDescriptions.StationDescription = "Station"
        OptionsDescriptions.URLDescription = "URL"
    End Sub
    Public Sub ReadRegistry()
        '
        ' Begin Registry Reads 
        '
        Try
            ' The key is opened read-only. If it does not exist, OpenSubKey returns Nothing and
            ' the next line throws into the handler below, which only shows a message; any option
            ' not yet read keeps its previous value.
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(strRegKey, False)
            ' CType turns the stored string True or False back into a Boolean. A missing value
            ' comes back as Nothing, which CType converts to False without error, whereas the
            ' string reads below throw on a missing value because ToString is called on Nothing.
            Options.DisplayBalloon = CType(regKey.GetValue(OptionsDescriptions.DisplayBalloonDescription), Boolean)
            Options.IconColor = regKey.GetValue(OptionsDescriptions.IconColorDescription).ToString
            Options.Location = regKey.GetValue(OptionsDescriptions.LocationDescription).ToString
            Options.StartTray = CType(regKey.GetValue(OptionsDescriptions.StartTrayDescription), Boolean)
            Options.StartWindows = CType(regKey.GetValue(OptionsDescriptions.StartWindowsDescription), Boolean)
            Options.State = regKey.GetValue(OptionsDescriptions.StateDescription).ToString
            Options.Station = regKey.GetValue(OptionsDescriptions.StationDescription).ToString
            Options.URL = regKey.GetValue(OptionsDescriptions.URLDescription).ToString
            regKey.Close()
        Catch ex As Exception
            '
            ' Begin Exception Handler
            '
            MessageBox.Show("An error has occurred in procedure" & Chr(34) & "ReadRegistry" & Chr(34) & vbCrLf & "The system returned the following information:" & vbCrLf & "Source: " & ex.Source & vbCrLf & "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        '
        ' End Exception Handler
        '
    End Sub ' ** Close ReadRegistry()
    Public Sub WriteRegistry()
        '
        ' Begin Registry Write 
        '
        Try
            ' Opened writable. Unlike FirstTimeUse this does not create the key, so it relies on
            ' the key already existing; otherwise regKey is Nothing and the handler reports the
            ' error.
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey(strRegKey, True)
            ' Booleans are written in their string form so ReadRegistry can convert them back with
            ' CType. Each SetValue overwrites any value of the same name.
            regKey.SetValue(OptionsDescriptions.DisplayBalloonDescription, Options.DisplayBalloon.ToString)
            regKey.SetValue(OptionsDescriptions.IconColorDescription, Options.IconColor)
            regKey.SetValue(OptionsDescriptions.LocationDescription, Options.Location)
            regKey.SetValue(OptionsDescriptions.StartTrayDescription, Options.StartTray.ToString)
            regKey.SetValue(OptionsDescriptions.StartWindowsDescription, Options.StartWindows.ToString)
            regKey.SetValue(OptionsDescriptions.StateDescription, Options.State)
            regKey.SetValue(OptionsDescriptions.StationDescription, Options.Station)
            regKey.SetValue(OptionsDescriptions.URLDescription, Options.URL)
            regKey.Close()
        Catch ex As Exception
            '
            ' Begin Exception Handler
            '
            MessageBox.Show("An error has occurred in procedure" & Chr(34) & "WriteRegistry" & Chr(34) & vbCrLf & "The system returned the following information:" & vbCrLf & "Source: " & ex.Source & vbCrLf & "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        '
        ' End Exception Handler
        '
    End Sub ' ** Close WriteRegistry() 
    ''' <summary>
    ''' Writes the same eight values as WriteRegistry, but through CreateSubKey. This makes it the
    ''' routine that brings the key into existence for later reads and writes.
    ''' </summary>
    Public Sub FirstTimeUse()
        '
        ' This subroutine will be called only if the program is 
        ' executed and registry values for Options do not exist.
        '
        Try
            ' Defaults are assigned to Options before the registry is touched, so they stay in
            ' effect for this session even if the write below fails.
            Options.DisplayBalloon = False
            Options.IconColor = "Black"
            Options.Location = "Blytheville Municipal Airport, AR"
            Options.StartTray = True
            Options.StartWindows = False
            Options.State = "AR"
            Options.Station = "KHKA"
            ' URL, Station, State and Location all describe the same default station and need to
            ' change together; the URL ends in the station code followed by .xml.
            Options.URL = "http://www.weather.gov/data/current_obs/KHKA.xml"
            Dim strMessage As String
            strMessage = "Since this is the first time " & My.Application.Info.Title & " has been run," & vbCrLf & _
                         "options and location have been set to default values." & _
                         vbCrLf & vbCrLf & _
                         "Please open " & Chr(34) & "Setup" & Chr(34) & " from the icon context menu" & vbCrLf & _
                         "and configure " & My.Application.Info.Title & " for your location and preferences."
            ' CreateSubKey opens the key if it already exists and creates it otherwise, returning
            ' it writable in both cases.
            Dim regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(strRegKey)
            regKey.SetValue(OptionsDescriptions.DisplayBalloonDescription, Options.DisplayBalloon.ToString)
            regKey.SetValue(OptionsDescriptions.IconColorDescription, Options.IconColor)
            regKey.SetValue(OptionsDescriptions.LocationDescription, Options.Location)
            regKey.SetValue(OptionsDescriptions.StartTrayDescription, Options.StartTray.ToString)
            regKey.SetValue(OptionsDescriptions.StartWindowsDescription, Options.StartWindows.ToString)
            regKey.SetValue(OptionsDescriptions.StateDescription, Options.State)
            regKey.SetValue(OptionsDescriptions.StationDescription, Options.Station)
            regKey.SetValue(OptionsDescriptions.URLDescription, Options.URL)
            regKey.Close()
            ' The informational message appears only after the write has succeeded. An exception
            ' anywhere above skips it and shows the error box instead.
            MessageBox.Show(strMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            '
            ' Begin Exception Handler
            '
            MessageBox.Show("An error has occurred in procedure" & Chr(34) & "FirstTimeUse" & Chr(34) & vbCrLf & "The system returned the following information:" & vbCrLf & "Source: " & ex.Source & vbCrLf & "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        '
        ' End Exception Handler
        '
    End Sub ' ** Close FirstTimeUse()
    '
    ' End Options
    '
    ' Begin XML Declarations
    '
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Maintainability", "CA1502:AvoidExcessiveComplexity")> _
    Public Function GetStationData(ByVal strFileName As String, ByRef CurCond As CurConditions) As Boolean
        '
        ' http://forums.cnet.com/7723-10502_2-31462.html?forumID=3&threadID=310165&start=0&subforumID=8
        '
        Try
            ' Loads strFileName and copies the text of each recognised element into CurCond. It
            ' returns True when strFileName is empty, leaving CurCond untouched, and False on any
            ' exception with no message shown, so the caller decides how to report a failed fetch
            ' or malformed document.
            Dim xmlDoc As XmlDocument = New XmlDocument
            ' With no resolver, external resources that the document references, such as a DTD or
            ' external entities, are not fetched.
            xmlDoc.XmlResolver = Nothing
            Dim xmlCurNode As XmlNode
            Dim xmlDataNode As XmlNode
            Dim xmlElement As XmlElement
            ' Carries the most recent element text. A non-element child keeps the previous value,
            ' but such nodes have names like #comment that match no case below, so stale text is
            ' never stored.
            Dim xmlValue As String = ""
            Dim strPath As String = strFileName
            '
            ' Begin String Assignments
            '
            If strPath <> "" Then
                xmlDoc.Load(strPath)
                If xmlDoc.HasChildNodes Then
                    ' Walks only two levels: the document's top-level nodes, such as the XML
                    ' declaration and the root element, and their direct children. Each field must
                    ' therefore be a direct child of the root, because deeper elements are never
                    ' visited.
                    For Each xmlCurNode In xmlDoc.ChildNodes
                        If xmlCurNode.HasChildNodes Then
                            For Each xmlDataNode In xmlCurNode
                                If Not (xmlDataNode Is Nothing) Then
                                    If TypeOf xmlDataNode Is XmlElement Then
                                        xmlElement = DirectCast(xmlDataNode, XmlElement)
                                        xmlValue = xmlElement.InnerText
                                    End If
                                    ' Tag names are matched as written; unknown tags are ignored,
                                    ' and a tag that appears twice keeps the later text. For
                                    ' example, an element temp_f containing 72.0 leaves
                                    ' CurCond.TempF as the string 72.0.
                                    Select Case xmlDataNode.Name
                                        Case "credit"
                                            CurCond.Credit = xmlValue
                                        Case "credit_url"
                                            CurCond.CreditURL = xmlValue
                                        Case "image"
                                            CurCond.CreditImage = xmlValue
                                        Case "suggested_pickup"
                                            CurCond.SuggestedPickup = xmlValue
                                        Case "suggested_pickup_period"
                                            CurCond.SuggestedPickupPeriod = xmlValue
                                        Case "location"
                                            CurCond.StationLocation = xmlValue
                                        Case "station_id"
                                            CurCond.StationID = xmlValue
                                        Case "longitude"
                                            CurCond.StationLongitude = xmlValue
                                        Case "latitude"
                                            CurCond.StationLatitude = xmlValue
                                        Case "observation_time"
                                            CurCond.ObservationTime = xmlValue
                                        Case "observation_time_rfc822"
                                            CurCond.ObservationTimeRFC822 = xmlValue
                                        Case "weather"
                                            CurCond.StationWeather = xmlValue
                                        Case "temperature_string"
                                            CurCond.TemperatureString = xmlValue
                                        Case "temp_f"
                                            CurCond.TempF = xmlValue
                                        Case "temp_c"
                                            CurCond.TempC = xmlValue
                                        Case "relative_humidity"
                                            CurCond.RelativeHumidity = xmlValue
                                        Case "wind_string"
                                            CurCond.WindString = xmlValue
                                        Case "wind_dir"
                                            CurCond.WindDir = xmlValue
                                        Case "wind_degrees"
                                            CurCond.WindDegrees = xmlValue
                                        Case "wind_mph"
                                            CurCond.WindMph = xmlValue
                                        Case "wind_gust_mph"
                                            CurCond.WindGustMPH = xmlValue
                                        Case "pressure_string"
                                            CurCond.PressureString = xmlValue
                                        Case "pressure_mb"
                                            CurCond.PressureMB = xmlValue
                                        Case "pressure_in"
                                            CurCond.PressureIN = xmlValue
                                        Case "dewpoint_string"
                                            CurCond.DewpointString = xmlValue
                                        Case "dewpoint_f"
                                            CurCond.DewpointF = xmlValue
                                        Case "dewpoint_c"
                                            CurCond.DewpointC = xmlValue
                                        Case "heat_index_string"
                                            CurCond.HeatIndexString = xmlValue
                                        Case "heat_index_f"
                                            CurCond.HeatIndexF = xmlValue
                                        Case "heat_index_c"
                                            CurCond.HeatIndexC = xmlValue
                                        Case "windchill_string"
                                            CurCond.WindchillString = xmlValue
                                        Case "windchill_f"
                                            CurCond.WindchillF = xmlValue
                                        Case "windchill_c"
                                            CurCond.WindchillC = xmlValue
                                        Case "visibility_mi"
                                            CurCond.VisibilityMI = xmlValue
                                        Case "icon_url_base"
                                            CurCond.IconURLBase = xmlValue
                                        Case "icon_url_name"
                                            CurCond.IconURLName = xmlValue
                                        Case "two_day_history_url"
                                            CurCond.TwoDayHistoryURL = xmlValue
                                        Case "ob_url"
                                            CurCond.ObURL = xmlValue
                                        Case "disclaimer_url"
                                            CurCond.DisclaimerURL = xmlValue
                                        Case "copyright_url"
                                            CurCond.CopyrightURL = xmlValue
                                        Case "privacy_policy_url"
                                            CurCond.PrivacyPolicyURL = xmlValue
                                    End Select
                                End If
                            Next
                        End If
                    Next
                End If
            End If
            '
            ' End String Assignments
            '
            Return True
        Catch ex As Exception
            ' CurCond is ByRef, so fields assigned before the exception keep their new values; the
            ' caller can receive False with a partly updated record.
            Return False
        End Try
    End Function ' ** Close GetStationData() 
    ' 
    ' Begin XML Declarations States
    '
    Public strState() As String
    ''' <summary>
    ''' Builds strState from the state element of each station in index.xml. A value is appended
    ''' only when it differs from the one appended just before, so duplicates collapse only when
    ''' adjacent: the states AR, AR, AZ, AR give AR, AZ, AR. The list has one entry per state only
    ''' if the index groups its stations by state.
    ''' </summary>
    Public Function GetStates() As Boolean
        '
        ' http://forums.cnet.com/7723-10502_2-31462.html?forumID=3&threadID=310165&start=0&subforumID=8
        '
        Dim strIndex As String = My.Application.Info.DirectoryPath & "\index.xml"
        ' Starts empty, so a leading station whose state is empty is never added.
        Dim strValueStringPrevious As String = ""
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument
            xmlDoc.XmlResolver = Nothing
            Dim xmlCurNode As XmlNode
            Dim xmlDataNode As XmlNode
            Dim xmlSubNode As XmlNode
            Dim xmlElement As XmlElement
            Dim xmlValue As String = ""
            Dim strPath As String = strIndex
            Dim lngCount As Integer
            '
            ' Begin String Assignments
            '
            If strPath <> "" Then
                xmlDoc.Load(strPath)
                If xmlDoc.HasChildNodes Then
                    For Each xmlCurNode In xmlDoc.ChildNodes
                        If xmlCurNode.HasChildNodes Then
                            For Each xmlDataNode In xmlCurNode
                                ' Only station elements that are direct children of the root are
                                ' read; the root's other children are skipped.
                                If xmlDataNode.Name = "station" Then
                                    If xmlDataNode.HasChildNodes Then
                                        For Each xmlSubNode In xmlDataNode
                                            If Not (xmlSubNode Is Nothing) Then
                                                If TypeOf xmlSubNode Is XmlElement Then
                                                    xmlElement = DirectCast(xmlSubNode, XmlElement)
                                                    xmlValue = xmlElement.InnerText
                                                End If
                                                If xmlSubNode.Name = "state" Then
                                                    If xmlValue <> strValueStringPrevious Then
                                                        ' Each addition reallocates and copies the array one
                                                        ' element larger. Because the first addition resizes
                                                        ' it to one element, a list left by an earlier call
                                                        ' is cut back to the new count. If no state is
                                                        ' found, the earlier contents stay, or the array
                                                        ' remains Nothing on the first call.
                                                        ReDim Preserve strState(lngCount)
                                                        strState(lngCount) = xmlValue
                                                        strValueStringPrevious = xmlValue
                                                        lngCount += 1
                                                    End If
                                                End If
                                            End If
                                        Next
                                    End If
                                End If
                            Next
                        End If
                    Next
                End If
            End If
            '
            ' End String Assignments
            '
            Return True
        Catch ex As Exception
            ' Unlike GetStationData, this routine reports a failure to the user before returning
            ' False.
            MessageBox.Show("An error has occurred in procedure" & Chr(34) & "GetStates" & Chr(34) & vbCrLf & "The system returned the following information:" & vbCrLf & "Source: " & ex.Source & vbCrLf & "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    Public Station() As Stn
    ''' <summary>
    ''' Fills Station with the entries of index.xml whose state equals strState, using slot lngCount
    ''' as scratch. Each station is written into that slot, and the count advances only if its state
    ''' matched, so the next station overwrites a non-matching one. For stations AR, TX, AR and
    ''' strState AR, the first fills slot 0 and the count becomes 1, TX fills slot 1 and the count
    ''' stays 1, and the second AR overwrites slot 1 and the count becomes 2.
    ''' </summary>
    Public Function GetStations(ByVal strState As String) As Boolean
        '
        ' http://forums.cnet.com/7723-10502_2-31462.html?forumID=3&threadID=310165&start=0&subforumID=8
        '
        Dim strIndex As String = My.Application.Info.DirectoryPath & "\index.xml"
        ' Set from each station's state element and read once its children have been walked. It
        ' changes only when a state element is seen.
        Dim blnProcess As Boolean
        Try
            Dim xmlDoc As XmlDocument = New XmlDocument
            xmlDoc.XmlResolver = Nothing
            Dim xmlCurNode As XmlNode
            Dim xmlDataNode As XmlNode
            Dim xmlSubNode As XmlNode
            Dim xmlElement As XmlElement
            Dim xmlValue As String = ""
            Dim strPath As String = strIndex
            Dim lngCount As Integer
            '
            ' Begin String Assignments
            '
            If strPath <> "" Then
                xmlDoc.Load(strPath)
                If xmlDoc.HasChildNodes Then
                    For Each xmlCurNode In xmlDoc.ChildNodes
                        If xmlCurNode.HasChildNodes Then
                            For Each xmlDataNode In xmlCurNode
                                If xmlDataNode.Name = "station" Then
                                    If xmlDataNode.HasChildNodes Then
                                        For Each xmlSubNode In xmlDataNode
                                            If Not (xmlSubNode Is Nothing) Then
                                                If TypeOf xmlSubNode Is XmlElement Then
                                                    xmlElement = DirectCast(xmlSubNode, XmlElement)
                                                    xmlValue = xmlElement.InnerText
                                                End If
                                                ' Makes sure the current slot exists before a field
                                                ' is stored. It runs for every child, but after the
                                                ' first one it leaves the size unchanged.
                                                ReDim Preserve Station(lngCount)
                                                Select Case xmlSubNode.Name
                                                    Case "station_id"
                                                        Station(lngCount).StationID = xmlValue
                                                    Case "state"
                                                        Station(lngCount).State = xmlValue
                                                        If xmlValue = strState Then
                                                            blnProcess = True
                                                        Else
                                                            blnProcess = False
                                                        End If
                                                    Case "station_name"
                                                        Station(lngCount).StationName = xmlValue
                                                    Case "xml_url"
                                                        Station(lngCount).XmlUrl = xmlValue
                                                End Select
                                            End If
                                        Next
                                        ' The count advances only after all of a station's
                                        ' children are read, so the match is decided per station
                                        ' wherever the state element sits among its siblings.
                                        If blnProcess Then
                                            lngCount += 1
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    Next
                End If
            End If
            '
            ' End String Assignments
            '
            ReDim Preserve Station(lngCount - 1)
            ' Just before this return, the array was cut to lngCount entries, dropping the
            ' trailing scratch slot left by a non-matching station. With no match it becomes
            ' empty, because an upper bound of -1 gives a zero-length array.
            Return True
        Catch ex As Exception
            MessageBox.Show("An error has occurred in procedure" & Chr(34) & "GetStations" & Chr(34) & vbCrLf & "The system returned the following information:" & vbCrLf & "Source: " & ex.Source & vbCrLf & "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    '
    ' End XML Declarations
    '
    ' Begin NOAA Data Download
    '
    Private mimgTimer As New System.Timers.Timer()
    Private mblnTimerStopped As Boolean
    Private mblnCompleted As Boolean
    ''' <summary>
    ''' Starts the download and returns at once, and the results arrive through the two handlers.
    ''' mblnCompleted is cleared first so that the completion handler acts for this download.
    ''' </summary>
    Public Sub DownloadStationList()
        '
        ' http://bytes.com/forum/thread811166.html
        '
        Try
            mblnCompleted = False
            Dim WebFile As New Uri("http://www.weather.gov/data/current_obs/index.xml")
            ' The list is written beside index.xml, and the completed handler copies it over the
            ' index.xml that GetStates and GetStations read only when it arrived whole.
            ' WebClient allows one operation at a time, so calling this while a download is still
            ' running raises an exception, which is caught below.
            Client.DownloadFileAsync(WebFile, My.Application.Info.DirectoryPath & "\index.xml.part")
            ' The handlers are attached after the download starts, and again on every call, so the
            ' same handler can end up attached more than once. DownloadFileCompletedHandler
            ' therefore relies on mblnCompleted so that only its first invocation per download
            ' acts.
            AddHandler Client.DownloadProgressChanged, AddressOf DownloadProgressChangedHandler
            AddHandler Client.DownloadFileCompleted, AddressOf DownloadFileCompletedHandler
        Catch ex As Exception
            MessageBox.Show("An error has occurred in procedure" & Chr(34) & "DownloadStationList" & Chr(34) & vbCrLf & "The system returned the following information:" & vbCrLf & "Source: " & ex.Source & vbCrLf & "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' WebClient raises its events through the synchronization context captured when the download
    ''' started. When the download is started from a form's thread, this handler can set SetupForm's
    ''' progress bar directly. ProgressPercentage runs from 0 to 100, which suits the bar while its
    ''' Maximum is 100.
    ''' </summary>
    Private Sub DownloadProgressChangedHandler(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs)
        SetupForm.prgUpdate.Value = e.ProgressPercentage
    End Sub
    Private Sub DownloadFileCompletedHandler(ByVal sender As Object, ByVal e As ComponentModel.AsyncCompletedEventArgs)
        '
        ' http://www.codeproject.com/KB/threads/ThreadInteractionWithGui.aspx
        ' http://www.codeproject.com/KB/vb/DownloadWithProgress.aspx
        '
        Try
            ' Ignores repeat invocations for the same download. The flag is cleared again only by
            ' the next DownloadStationList call.
            If mblnCompleted = True Then
                Exit Sub
            Else
                mblnCompleted = True
            End If
            ' Cancellation is checked first and an error second. Only a clean finish replaces
            ' index.xml, so a cancelled or failed download leaves the previous list in place for
            ' GetStates and GetStations.
            If e.Cancelled Then
                MessageBox.Show("Station List Not Updated", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ElseIf e.Error IsNot Nothing Then
                MessageBox.Show("Station List Not Updated" & vbCrLf & "Description: " & e.Error.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' Overwrite is True, so an existing index.xml is replaced. The .part file stays on
                ' disk and is overwritten by the next download.
                IO.File.Copy(My.Application.Info.DirectoryPath & "\index.xml.part", My.Application.Info.DirectoryPath & "\index.xml", True)
                MessageBox.Show("Station List Updated", My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Runs for every outcome that reaches this point, including cancel and error. If the
            ' copy throws, this reset is skipped and the bar keeps its last value.
            SetupForm.prgUpdate.Value = 0
        Catch ex As Exception
            MessageBox.Show("An error has occurred in procedure" & Chr(34) & "DownloadFileCompletedHandler" & Chr(34) & vbCrLf & "The system returned the following information:" & vbCrLf & "Source: " & ex.Source & vbCrLf & "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Registers the executable under the current user's Run key, using the application title as
    ''' the value name and the path of the assembly's .exe in DirectoryPath as the data. An existing
    ''' value with that name is left unchanged, even if it points elsewhere.
    ''' </summary>
    Public Sub SetStartWindows()
        Try
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            If regKey.GetValue(My.Application.Info.Title) Is Nothing Then
                regKey.SetValue(My.Application.Info.Title, (My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe"))
            End If
            regKey.Close()
        Catch ex As Exception
            MessageBox.Show("An error has occurred in procedure" & Chr(34) & "SetStartWindows" & Chr(34) & vbCrLf & "The system returned the following information:" & vbCrLf & "Source: " & ex.Source & vbCrLf & "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub SetNoStartWindows()
        Try
            Dim regKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            ' DeleteValue throws when the name is absent, so the value is deleted only after a
            ' check that it exists.
            If regKey.GetValue(My.Application.Info.Title) IsNot Nothing Then
                regKey.DeleteValue(My.Application.Info.Title)
            End If
            regKey.Close()
        Catch ex As Exception
            MessageBox.Show("An error has occurred in procedure" & Chr(34) & "SetNoStartWindows" & Chr(34) & vbCrLf & "The system returned the following information:" & vbCrLf & "Source: " & ex.Source & vbCrLf & "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '
    ' End NOAA Data Download
    '
End Module
