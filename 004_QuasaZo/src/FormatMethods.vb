Option Compare Text

Imports System.IO

''' <summary>
''' Shared display formatters. Out-of-range input gives an empty string rather than an exception.
''' </summary>
Friend Class FormatMethods

#Region "Format Methods"


    ''' <summary>
    ''' Formats an day in seconds to time hh:mm:ss format, with prepended zeroes.
    ''' </summary>
    ''' <param name="inSeconds">Total seconds</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function FormatLongTime(ByVal inSeconds As Integer) As String

        'Variables
        Dim iDays As Integer
        ' Whole days are computed but dropped, so the result is hh:mm:ss of the remainder. For
        ' example, 90061 becomes 1 day + 3661, giving "01:01:01".
        Dim iHours As Integer
        Dim iMinutes As Integer
        Dim inSeconds2 As Integer
        Dim sTotal As String = ""
        Dim sHours As String = ""
        Dim sMinutes As String = ""
        Dim sSeconds As String = ""

        Try

            'Calculate days, hours, minutes, and seconds
            iDays = CInt(Int(inSeconds / 86400)) 'Total days
            iHours = CInt(Int((inSeconds - (iDays * 86400)) / 3600)) 'Total hours
            iMinutes = CInt(Int((inSeconds - (iDays * 86400) - (iHours * 3600)) / 60)) 'Total minutes
            inSeconds2 = Int(inSeconds - (iDays * 86400) - (iHours * 3600) - (iMinutes * 60)) 'Total seconds
            ' format hours
            If iHours >= 1 And iHours < 10 Then
                sHours = "0" & iHours & ":"
            ElseIf iHours >= 10 Then
                sHours = iHours & ":"
            Else
                sHours = "00:"
            End If
            ' format minutes
            If iMinutes < 10 Then
                sMinutes = "0" & iMinutes & ":"
            End If
            If iMinutes >= 10 Then
                sMinutes = iMinutes & ":"
            End If
            If (iMinutes > 59 Or iMinutes < 0) Then
                sMinutes = "00:"
            End If
            ' format seconds
            If inSeconds2 < 10 Then
                sSeconds = "0" & inSeconds2
            End If
            If inSeconds2 >= 10 Then
                ' Relies on implicit Integer-to-String conversion. Values of 10 and up are not
                ' padded.
                sSeconds = inSeconds2
            End If
            If (inSeconds2 > 59 Or inSeconds2 < 0) Then
                sSeconds = "00"
            End If
            ' build time
            sTotal = sHours & sMinutes & sSeconds

            ' return an empty string if there is a formatting error
        Catch
            sTotal = ""
        End Try

        Return sTotal

    End Function

    ''' <summary>
    ''' Formats a day in seconds to the time mm:ss format, with prepended zeroes.
    ''' </summary>
    ''' <param name="inSeconds">Total seconds</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function FormatShortTime(ByVal inSeconds As Integer) As String

        'Variables
        Dim sTotal As String
        ' Minutes are not reduced by whole hours. For example, 125 gives "02:05", but at 3600
        ' seconds or more the minutes print as "00" (3725 gives "00:05").
        Dim iMinutes As Integer
        Dim inSeconds2 As Integer
        Dim sMinutes As String = ""
        Dim sSeconds As String = ""

        Try

            'Calculate the minutes and seconds
            iMinutes = CInt(Int(inSeconds / 60)) 'Total minutes
            inSeconds2 = Int(inSeconds - (iMinutes * 60)) 'Total seconds
            ' format minutes
            If iMinutes < 10 Then
                sMinutes = "0" & iMinutes & ":"
            End If
            If iMinutes >= 10 Then
                sMinutes = iMinutes & ":"
            End If
            If (iMinutes > 59 Or iMinutes < 0) Then
                sMinutes = "00:"
            End If
            ' format seconds
            If inSeconds2 < 10 Then
                sSeconds = "0" & inSeconds2
            End If
            If inSeconds2 >= 10 Then
                sSeconds = inSeconds2
            End If
            If (inSeconds2 > 59 Or inSeconds2 < 0) Then
                sSeconds = "00"
            End If
            ' build string
            sTotal = sMinutes & sSeconds

            ' return an empty string if there is a formatting error
        Catch
            sTotal = ""
        End Try

        Return sTotal

    End Function

    ''' <summary>
    ''' Formats an day in seconds to time dd:hh:mm:ss format, with prepended zeroes.
    ''' </summary>
    ''' <param name="inSeconds">Total seconds</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function FormatTime(ByVal inSeconds As Integer) As String

        'Variables
        Dim iDays As Integer
        ' The day field appears only when there is at least one day and is never padded. For
        ' example, 3661 gives "01:01:01" and 90061 gives "1:01:01:01".
        Dim iHours As Integer
        Dim iMinutes As Integer
        Dim inSeconds2 As Integer
        Dim sTotal As String = ""
        Dim sDays As String = ""
        Dim sHours As String = ""
        Dim sMinutes As String = ""
        Dim sSeconds As String = ""

        Try

            'Calculate days, hours, minutes, and seconds
            iDays = CInt(Int(inSeconds / 86400)) 'Total days
            iHours = CInt(Int((inSeconds - (iDays * 86400)) / 3600)) 'Total hours
            iMinutes = CInt(Int((inSeconds - (iDays * 86400) - (iHours * 3600)) / 60)) 'Total minutes
            inSeconds2 = Int(inSeconds - (iDays * 86400) - (iHours * 3600) - (iMinutes * 60)) 'Total seconds
            ' format days
            If iDays >= 1 Then
                sDays = iDays & ":"
            Else
                sDays = ""
            End If
            ' format hours
            If iHours >= 1 And iHours < 10 Then
                sHours = "0" & iHours & ":"
            ElseIf iHours >= 10 Then
                sHours = iHours & ":"
            ElseIf (iDays >= 1) And (iHours > 0 Or iMinutes > 0 Or inSeconds2 > 0) Then
                sHours = "00:"
            ElseIf (iDays >= 1) And (iHours = 0 And iMinutes = 0 And inSeconds2 = 0) Then
                sHours = ""
            Else : sHours = ""
            End If
            ' format minutes
            If iMinutes < 10 Then
                sMinutes = "0" & iMinutes & ":"
            End If
            If iMinutes >= 10 Then
                sMinutes = iMinutes & ":"
            End If
            If (iMinutes > 59 Or iMinutes < 0) Then
                sMinutes = "00:"
            End If
            ' An exact whole number of days drops the hour, minute and second fields.
            If (iDays >= 1) And (iHours = 0 And iMinutes = 0 And inSeconds2 = 0) Then
                sMinutes = ""
            End If
            ' format seconds
            If inSeconds2 < 10 Then
                sSeconds = "0" & inSeconds2
            End If
            If inSeconds2 >= 10 Then
                sSeconds = inSeconds2
            End If
            If (inSeconds2 > 59 Or inSeconds2 < 0) Then
                sSeconds = "00"
            End If
            If (iDays >= 1) And (iHours = 0 And iMinutes = 0 And inSeconds2 = 0) Then
                sSeconds = ""
            End If
            ' build time
            sTotal = sDays & sHours & sMinutes & sSeconds

            ' return an empty string if there is a formatting error
        Catch
            sTotal = ""
        End Try

        Return sTotal

    End Function

    ''' <summary>
    ''' Returns time in the format 00:00 or 00:00:00
    ''' </summary>
    ''' <param name="inSeconds">Seconds to format</param>
    ''' <param name="shortTime">If true will return 00:00</param>
    ''' <returns>time formated into a string</returns>
    ''' <remarks></remarks>
    Friend Shared Function FormatDuration(ByVal inSeconds As Integer, ByVal shortTime As Boolean) As String

        ' Hours are taken Mod 24, so whole days are dropped. For example, 90061 gives "01:01:01",
        ' and with shortTime, 3725 gives "02:05".
        Dim sTotal As String
        Dim sHours As String = ""
        Dim sMinutes As String = ""
        Dim sSeconds As String = ""

        Try

            Dim seconds As Integer = inSeconds Mod 60
            Dim minutes As Integer = CInt(Int(inSeconds / 60) Mod 60)
            Dim hours As Integer = CInt(Int(inSeconds / 3600) Mod 24)

            If hours = 0 Then
                sHours = "00"
            ElseIf hours <= 9 Then
                sHours = "0" & (hours).ToString.Trim
            Else
                sHours = (hours).ToString.Trim
            End If

            If minutes = 0 Then
                sMinutes = "00"
            ElseIf minutes <= 9 Then
                sMinutes = "0" & (minutes).ToString.Trim
            Else
                sMinutes = (minutes).ToString.Trim
            End If

            If seconds = 0 Then
                sSeconds = "00"
            ElseIf seconds <= 9 Then
                sSeconds = "0" & (seconds).ToString.Trim
            Else
                sSeconds = (seconds).ToString.Trim
            End If

            If shortTime Then
                sTotal = sMinutes & ":" & sSeconds
            Else
                sTotal = sHours & ":" & sMinutes & ":" & sSeconds
            End If

        Catch ex As OverflowException
            sTotal = ""
        End Try

        Return sTotal

    End Function

    ''' <summary>
    ''' Hours 0 to 23 map to the hhmm part of clock names, e.g. 9 becomes "0900". Any other value
    ''' gives "".
    ''' </summary>
    Friend Shared Function FormatHourNumber(ByVal hour As Integer) As String

        Select Case hour
            Case 0
                Return "0000"
            Case 1
                Return "0100"
            Case 2
                Return "0200"
            Case 3
                Return "0300"
            Case 4
                Return "0400"
            Case 5
                Return "0500"
            Case 6
                Return "0600"
            Case 7
                Return "0700"
            Case 8
                Return "0800"
            Case 9
                Return "0900"
            Case 10
                Return "1000"
            Case 11
                Return "1100"
            Case 12
                Return "1200"
            Case 13
                Return "1300"
            Case 14
                Return "1400"
            Case 15
                Return "1500"
            Case 16
                Return "1600"
            Case 17
                Return "1700"
            Case 18
                Return "1800"
            Case 19
                Return "1900"
            Case 20
                Return "2000"
            Case 21
                Return "2100"
            Case 22
                Return "2200"
            Case 23
                Return "2300"
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' 0 is Sunday, the same numbering as System.DayOfWeek. The three-letter forms match the day
    ''' prefix of clock names.
    ''' </summary>
    Friend Shared Function FormatDayOfWeekNumber(ByVal dayNumber As Integer) As String

        Select Case dayNumber

            Case 0
                Return "Sun"
            Case 1
                Return "Mon"
            Case 2
                Return "Tue"
            Case 3
                Return "Wed"
            Case 4
                Return "Thu"
            Case 5
                Return "Fri"
            Case 6
                Return "Sat"
            Case Else
                Return ""

        End Select

    End Function

    ''' <summary>
    ''' Uses the same 0 = Sunday numbering as FormatDayOfWeekNumber. Out-of-range values give "".
    ''' </summary>
    Friend Shared Function FormatLongDayOfWeekNumber(ByVal dayNumber As Integer) As String

        Select Case dayNumber

            Case 0
                Return "Sunday"
            Case 1
                Return "Monday"
            Case 2
                Return "Tuesday"
            Case 3
                Return "Wednesday"
            Case 4
                Return "Thursday"
            Case 5
                Return "Friday"
            Case 6
                Return "Saturday"
            Case Else
                Return ""

        End Select

    End Function

    ''' <summary>
    ''' Inserts a separator character into a hour clock name, if possible.
    ''' </summary>
    ''' <param name="fileName">The clock file name</param>
    ''' <returns>The clock file name with a separator inserted if possible (format is dow hhmm), otherwise
    ''' an empty string</returns>
    Friend Shared Function PrettyPrintClockFileName(ByVal fileName As String) As String

        ' The name must be a three-letter day followed by at least two time characters. For
        ' example, "Tue0900.clk" gives "Tuesday 09:00".
        Dim day, time, FormatedName, dayofWeek, timeOfday As String

        Try

            fileName = Path.GetFileNameWithoutExtension(fileName)

            ' is the file the default clock?
            If IsFileDefaultClock(fileName) Then
                ' The default clock has no day or hour, so it gets no display name.
                Return ""
            End If

            ' get the day of the week form the name
            dayofWeek = fileName.Substring(0, 3)
            ' get the hour of day
            timeOfday = fileName.Substring(3)

            ' Case-insensitive, so "TUE0900" and "tue0900" both match.
            Select Case LCase(dayofWeek)
                Case "sun" : day = "Sunday"
                Case "mon" : day = "Monday"
                Case "tue" : day = "Tuesday"
                Case "wed" : day = "Wednesday"
                Case "thu" : day = "Thursday"
                Case "fri" : day = "Friday"
                Case "sat" : day = "Saturday"
                Case Else
                    Return ""
            End Select

            ' Everything after the first two time characters follows the colon unchanged. Names
            ' too short for these Substring calls throw and end up in the Catch.
            time = timeOfday.Substring(0, 2) & ":" & timeOfday.Substring(2)

            FormatedName = day & " " & time

            Return FormatedName

        Catch ex As Exception
            ' The failure is logged and the caller gets "", the same result as an unrecognised
            ' day.
            ErrorLog.LogError(" Manager", "FormatPlaylistFileName", ex.Message)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Format a number of bytes into a string showing the number in KB, MB or GB
    ''' </summary>
    ''' <param name="bytes">The number of bytes to convert</param>
    ''' <returns>The string containing the number of bytes in KBs, MBs or GBs</returns>
    Friend Shared Function FormatBytes(ByVal bytes As Long) As String

        ' Format to GB
        If bytes >= 1073741824 Then
            ' Units are 1024-based. For example, 1536 bytes gives "1.50 KB", with digit grouping
            ' and the decimal mark taken from the current culture.
            Dim size As Double = bytes / 1073741824

            Return String.Format("{0:N2}", size) & " GB"

            ' Format to MB
        ElseIf bytes >= 1048576 And bytes <= 1073741823 Then
            Dim size As Double = bytes / 1048576

            Return String.Format("{0:N2}", size) & " MB"

            ' Format to KB
        ElseIf bytes >= 1024 And bytes <= 1048575 Then
            Dim size As Double = bytes / 1024

            Return String.Format("{0:N2}", size) & " KB"

            ' Format to bytes
        ElseIf bytes >= 0 And bytes <= 1023 Then

            ' Plain byte counts are shown without decimals.
            Return String.Format("{0:N0}", bytes) & " bytes"

            ' negative value so nothing to format
        Else
            ' Only negative values reach this branch, because the ranges above cover every
            ' non-negative Long.
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Formats hertz into GHz, MHz or KHz depending on the value passed to it.
    ''' </summary>
    ''' <param name="hertz">The number of hertz to format</param>
    ''' <returns>A formatted string containing the lowest possible value and a textual
    ''' representation of the format used</returns>
    Friend Shared Function FormatHertz(ByVal hertz As Double) As String

        ' Format to GHz
        If hertz >= 1000000000 Then

            Dim size As Double = hertz / 1000000000

            Return String.Format("{0:N2}", size) & " GHz"

            ' Format to MHz
        ElseIf hertz >= 1000000 And hertz < 1000000000 Then

            Dim size As Double = hertz / 1000000

            Return String.Format("{0:N2}", size) & " MHz"

            ' Format to KHz
        ElseIf hertz >= 1000 And hertz < 1000000 Then

            Dim size As Double = hertz / 1000

            Return String.Format("{0:N2}", size) & " KHz"

            ' Format to Hz
        ElseIf hertz >= 0 And hertz <= 1023 Then

            Dim size As Double = hertz

            Return String.Format("{0:N0}", hertz) & " Hz"


            ' nothing to format
        Else
            ' Only negative values give "".
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Formats bits per second into Gbps, Mbps, Kbps, or bps depending of
    ''' the value passed to it
    ''' </summary>
    ''' <param name="bps">The number of bits per second to format</param>
    ''' <returns>A formatted string containing the lowest possible value and a textual
    ''' representation of the format used</returns>
    Friend Shared Function FormatBitsPerSecond(ByVal bps As Long) As String

        ' Format to Gbps
        If bps >= 1000000000 Then

            Dim size As Double = bps / 1000000000

            ' Rounded to whole units with N0, unlike the two decimals used in FormatBytes.
            Return String.Format("{0:N0}", size) & " Gbps"

            ' Format to Mbps
        ElseIf bps >= 1000000 And bps <= 999999999 Then

            Dim size As Double = bps / 1000000

            Return String.Format("{0:N0}", size) & " Mbps"

            ' Format to Kbps
        ElseIf bps >= 1000 And bps <= 999999 Then

            Dim size As Double = bps / 1000

            Return String.Format("{0:N0}", size) & " Kbps"

            ' Format to bps
        ElseIf bps >= 0 And bps <= 1023 Then

            Dim size As Double = bps

            Return String.Format("{0:N0}", bps) & " bps"


            ' negative value so nothing to format
        Else
            ' Only negative values reach this branch.
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Returns the name of the folder that holds the file. For example,
    ''' "C:\Radio\Clocks\Mon0100.clk" gives "Clocks".
    ''' </summary>
    Friend Shared Function GetLastFolderName(ByVal fullpath As String) As String

        Try

            ' handle Library path name
            If fullpath.StartsWith(":") Then
                ' A path starting with ":" is returned unchanged.
                Return fullpath
            End If

            ' get the current playlist directory
            Dim playlistDirectory As String = Path.GetDirectoryName(fullpath)
            ' get the last in the path
            Dim lastFolder As Integer = playlistDirectory.LastIndexOf(Path.DirectorySeparatorChar)
            Return playlistDirectory.Substring(lastFolder + 1)

        Catch ex As Exception
            ' Nothing, or a path with no parent folder, raises an exception here and gives "".
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Inserts a separator character into a playlist name, if possible.
    ''' </summary>
    ''' <param name="fileName">The playlist file name</param>
    ''' <returns>The playlist file name with a separator inserted if possible (format is dow hhmm), otherwise
    ''' an empty string</returns>
    Friend Shared Function FormatPlaylistFileName(ByVal fileName As String) As String

        ' Reads exactly four time characters after the three-letter day, so the name needs at
        ' least seven characters and anything after them is ignored. For example, "sun2300.lst"
        ' gives "Sunday 23:00".
        Dim day, time, FormatedName, dayofWeek, timeOfday As String

        Try
            fileName = Path.GetFileNameWithoutExtension(fileName)

            ' get the day of the week form the name
            dayofWeek = fileName.Substring(0, 3)
            ' get the hour of day
            timeOfday = fileName.Substring(3, 4)

            Select Case dayofWeek.ToLower

                Case "sun" : day = "Sunday"
                Case "mon" : day = "Monday"
                Case "tue" : day = "Tuesday"
                Case "wed" : day = "Wednesday"
                Case "thu" : day = "Thursday"
                Case "fri" : day = "Friday"
                Case "sat" : day = "Saturday"
                Case Else
                    Return ""
            End Select

            time = timeOfday.Substring(0, 2) & ":" & timeOfday.Substring(2, 2)

            FormatedName = day & " " & time

            Return FormatedName

        Catch ex As Exception
            ' Unlike PrettyPrintClockFileName, a failure here is not logged.
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' True only for a name of "default", in any case and with any extension. For example,
    ''' "Default.clk" gives True.
    ''' </summary>
    Private Shared Function IsFileDefaultClock(ByVal fileName As String) As Boolean

        Try
            fileName = Path.GetFileNameWithoutExtension(fileName)

            ' is this the Default clock
            If LCase(fileName) = "default" Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Failures are logged and treated as not the default clock.
            ErrorLog.LogError(" Manager", "IsFileDefaultClock", ex.Message)
            Return False
        End Try

    End Function

#End Region

End Class
