''' <summary>
''' All members are Shared; together with NotInheritable, the private constructor means the class is
''' never instantiated or derived from.
''' </summary>
Public NotInheritable Class StringLibrary
    Private Sub New()
    End Sub

#Region "Overview"
    '****************************************************************************
    'Returns the string representation of Bytes, KB, MB and GB
    '****************************************************************************
#End Region

#Region "Strings"
#Region "Public Functions"
    ''' <summary>
    ''' Units are binary: 1073741824 is 1024^3, and 1536 gives "1.50 KB". N2 and N0 use the current
    ''' culture's separators. Negative input gives "".
    ''' </summary>
    Public Shared Function FormatBytes(ByVal bytes As Long) As String
        Dim dblFileSize As Double

        If bytes >= 1073741824 Then
            dblFileSize = bytes / 1073741824
            Return String.Format("{0:N2}", dblFileSize) & " GB"
        ElseIf bytes >= 1048576 And bytes <= (1024 * 1024 * 1024 - 1) Then
            dblFileSize = bytes / 1048576
            Return String.Format("{0:N2}", dblFileSize) & " MB"
        ElseIf bytes >= 1024 And bytes <= ((1024 * 1024) - 1) Then
            dblFileSize = bytes / 1024
            Return String.Format("{0:N2}", dblFileSize) & " KB"
        ElseIf bytes >= 0 And bytes <= (1024 - 1) Then
            Return String.Format("{0:N0}", bytes) & " bytes"
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Branch bounds and divisors are powers of 1000. For example, 1,000,000 Hz shows as
    ''' "1.00 MHz". Negative input gives "".
    ''' </summary>
    Public Shared Function FormatHertz(ByVal hertz As Double) As String
        Dim frequency As Double

        If hertz >= 1000000000 Then
            frequency = hertz / 1000000000
            Return String.Format("{0:N2}", frequency) & " GHz"
        ElseIf hertz >= 1000000 And hertz < 1000000000 Then
            frequency = hertz / 1000000
            Return String.Format("{0:N2}", frequency) & " MHz"
        ElseIf hertz >= 1000 And hertz < 1000000 Then
            frequency = hertz / 1000
            Return String.Format("{0:N2}", frequency) & " KHz"
        ElseIf hertz >= 0 And hertz <= (1024 - 1) Then
            frequency = hertz
            Return String.Format("{0:N0}", hertz) & " Hz"
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Uses the same 1000-based bounds and divisors. N0 rounds to whole units, so
    ''' 320000 gives "320 Kbps". Negative input gives "".
    ''' </summary>
    Public Shared Function FormatBitsPerSecond(ByVal bps As Long) As String
        Dim bitRate As Double

        If bps >= 1000000000 Then
            bitRate = bps / 1000000000
            Return String.Format("{0:N0}", bitRate) & " Gbps"
        ElseIf bps >= 1000000 And bps <= 999999999 Then
            bitRate = bps / 1000000
            Return String.Format("{0:N0}", bitRate) & " Mbps"
        ElseIf bps >= 1000 And bps <= 999999 Then
            bitRate = bps / 1000
            Return String.Format("{0:N0}", bitRate) & " Kbps"
        ElseIf bps >= 0 And bps <= (1024 - 1) Then
            bitRate = bps
            Return String.Format("{0:N0}", bps) & " bps"
        Else
            Return ""
        End If
    End Function

    'Returns a colon-delimited, formatted duration.
    'Example:  5 = 00:00:05 
    Public Shared Function FormatDuration(ByVal inSeconds As Integer, ByVal shortTime As Boolean) As String
        Dim outString As String
        Dim outHours As String
        Dim outMinutes As String
        Dim outSeconds As String
        Dim iHours As Integer
        Dim iMinutes As Integer
        Dim iSeconds As Integer

        Try
            outHours = ""
            outMinutes = ""
            outSeconds = ""

            ' "/" is floating division, and Int drops the fraction. Hours wrap at 24, so 90061
            ' gives "01:01:01". With shortTime, hours are dropped entirely, so 3725 gives "02:05".
            iSeconds = inSeconds Mod 60
            iMinutes = Int((inSeconds / 60)) Mod 60
            iHours = Int((inSeconds / 3600)) Mod 24
            If iHours = 0 Then
                outHours = "00"
            ElseIf iHours <= 9 Then
                outHours = "0" & iHours.ToString.Trim
            Else
                outHours = iHours.ToString.Trim
            End If

            If iMinutes = 0 Then
                outMinutes = "00"
            ElseIf iMinutes <= 9 Then
                outMinutes = "0" & iMinutes.ToString.Trim
            Else
                outMinutes = iMinutes.ToString.Trim
            End If

            If iSeconds = 0 Then
                outSeconds = "00"
            ElseIf iSeconds <= 9 Then
                outSeconds = "0" & iSeconds.ToString.Trim
            Else
                outSeconds = iSeconds.ToString.Trim
            End If

            If shortTime Then
                outString = outMinutes & ":" & outSeconds
            Else
                outString = outHours & ":" & outMinutes & ":" & outSeconds
            End If
        Catch ex As OverflowException
            outString = ""
        End Try

        Return outString

    End Function

    'Note:  86400 seconds in a day.
    Public Shared Function FormatTime(ByVal inSeconds As Integer) As String
        Dim days As Integer

        Dim hours As Integer
        Dim minutes As Integer
        Dim seconds As Integer

        Dim strDay As String
        Dim strHour As String
        Dim strMinute As String
        Dim strSecond As String

        strDay = ""
        strHour = ""
        strMinute = ""
        strSecond = ""

        Try
            ' Days are unpadded and appear only when at least one. Hours appear when nonzero, or
            ' as "00:" under a day count. For example, 5 gives "00:05", 3661 gives "01:01:01",
            ' 86401 gives "1:00:00:01" and 90061 gives "1:01:01:01".
            days = Int(inSeconds / 86400)
            hours = Int((inSeconds - (days * 86400)) / 3600)
            minutes = Int((inSeconds - (days * 86400) - (hours * 3600)) / 60)
            seconds = Int(inSeconds - (days * 86400) - (hours * 3600) - (minutes * 60))

            ' *** DAYS ***
            If days >= 1 Then
                strDay = days & ":"
            Else
                strDay = ""
            End If

            ' *** HOURS ***
            If hours >= 1 And hours < 10 Then
                strHour = "0" & hours & ":"
            ElseIf hours >= 10 Then
                strHour = CStr(hours) & ":"
            Else ' hours < 1 Then 
                If days >= 1 And (hours > 0 Or minutes > 0 Or seconds > 0) Then
                    strHour = "00:"
                ElseIf days >= 1 And hours = 0 And minutes = 0 And seconds = 0 Then
                    strHour = ""
                Else
                    strHour = ""
                End If
            End If

            ' *** MINUTES ***
            If minutes < 10 Then
                strMinute = "0" & minutes & ":"
            End If

            If minutes >= 10 Then
                strMinute = CStr(minutes) & ":"
            End If

            If minutes > 59 Or minutes < 0 Then
                strMinute = "00:"
            End If

            If days >= 1 And hours = 0 And minutes = 0 And seconds = 0 Then
                strMinute = ""
            End If

            ' *** SECONDS ***
            If seconds < 10 Then
                strSecond = "0" & seconds
            End If

            If seconds >= 10 Then
                strSecond = CStr(seconds)
            End If

            If seconds > 59 Or seconds < 0 Then
                strSecond = "00"
            End If

            If days >= 1 And hours = 0 And minutes = 0 And seconds = 0 Then
                strSecond = ""
            End If

            FormatTime = strDay & strHour & strMinute & strSecond
        Catch
            FormatTime = ""
        End Try
    End Function

    ''' <summary>
    ''' Expects "h:mm:ss AM" or "h:mm:ss PM" with a space before the marker. For example, "1:05:09
    ''' PM" gives "13:05:09" and "9:05:00 AM" gives "09:05:00". Null, empty or unparsable input
    ''' gives "00:00:00".
    ''' </summary>
    Public Shared Function Return24HRTime(ByVal inTime As String) As String
        Dim PMTime As Boolean
        Dim strValue As String
        Dim intColon As Integer
        Dim intHour As Integer

        Try
            If String.IsNullOrEmpty(inTime) Then
                Return "00:00:00"
            End If

            ' Contains is case-sensitive, so a lowercase "pm" is treated as AM.
            If inTime.Contains("PM") Then
                PMTime = True
            Else
                PMTime = False
            End If

            'ex: 11:34:35 PM
            inTime = Left(inTime, InStr(inTime, " ") - 1)

            'ex: 11:34:35
            intColon = InStr(inTime, ":")

            ' If the input had no space, the Left call above received -1 and threw, landing in the
            ' catch.
            strValue = Left(inTime, intColon - 1)

            'Convert to an integer
            intHour = CInt(strValue)

            ' Hours outside 1 to 11 are left unchanged, so "12:00:00 PM" keeps 12, except that
            ' midnight, "12:00:00 AM", gives 00.
            If intHour >= 1 And intHour < 12 And PMTime = True Then
                intHour = intHour + 12
            ElseIf intHour = 12 And PMTime = False Then
                intHour = 0
            End If

            strValue = CStr(intHour)

            If intHour < 10 Then
                strValue = "0" & strValue
            End If


            'Now build the string
            Return strValue & Mid(inTime, intColon)
        Catch
            Return "00:00:00"
        End Try
    End Function

    ''' <summary>
    ''' The format is chosen only by string length, so every field except the leading one must be
    ''' two digits. For example, ":5" is 5, "3:25" is 205, "12:30" is 750 and "1:02:03" is 3723.
    ''' Lengths 6 and 9 return 0, and any parse failure returns 0 through the catch.
    ''' </summary>
    Public Shared Function ReturnSeconds(ByVal inTime As String) As Integer
        Dim iPosition As Integer
        Dim iLength As Integer
        Dim total As Integer

        Try
            If String.IsNullOrEmpty(inTime) Then
                Return 0
            End If

            If inTime.Contains(":") = False Then
                Return 0
            End If

            ' *** ex: 6
            iLength = Len(inTime)

            ' *** seconds 0-9
            If iLength = 2 Then
                Return CInt(Mid(inTime, 2))
            End If

            ' *** seconds 10-59
            If iLength = 3 Then
                Return CInt(Mid(inTime, 2))
            End If


            ' *** minutes 1:00-9:59
            If iLength = 4 Then
                If InStr(inTime, ":") = 2 Then
                    ' The Double product is converted to Integer when assigned to total.
                    total = CDbl(Left(inTime, 1)) * 60 + CInt(Mid(inTime, 3))
                    Return total
                Else
                    Return 0
                End If
            End If

            ' *** minutes 10:00-59:59
            If iLength = 5 Then
                If InStr(inTime, ":") = 3 Then
                    total = CInt(CDbl(Left(inTime, 2)) * 60) + CInt(Mid(inTime, 4))
                    Return total
                Else
                    Return 0
                End If
            End If

            ' *** minutes 1:00:00-9:59:59
            If iLength = 6 Then
                Return 0
            End If

            ' *** hours
            If iLength = 7 Then
                If InStr(inTime, ":") = 2 And InStr(3, inTime, ":") = 5 Then
                    total = CDbl(Left(inTime, 1)) * 3600 + CDbl(Mid(inTime, 3, 2)) * 60 + CInt(Mid(inTime, 6, 2))
                    Return total
                Else
                    Return 0
                End If
            End If

            ' *** hours
            If iLength = 8 Then
                If InStr(inTime, ":") = 3 And InStr(4, inTime, ":") = 6 Then
                    total = CDbl(Left(inTime, 2)) * 3600 + CDbl(Mid(inTime, 4, 2)) * 60 + CInt(Mid(inTime, 7, 2))
                    Return total
                Else
                    Return 0
                End If
            End If

            ' *** hours
            If iLength = 9 Then
                Return 0
            End If

            ' Length 10 or more is read as "d:hh:mm:ss" with a day count of any width. For
            ' example, "1:02:03:04" is 86400 + 7200 + 180 + 4 = 93784. A day count above about
            ' 24855 overflows Integer, and the catch returns 0.
            If iLength >= 10 Then
                iPosition = InStr(inTime, ":")
                If IsNumeric(Left(inTime, iPosition - 1)) Then
                    total = CInt(CDbl(Left(inTime, iPosition - 1)) * 86400) + CInt(CDbl(Mid(inTime, iPosition + 1, 2)) * 3600) + CInt(CDbl(Mid(inTime, iPosition + 4, 2)) * 60) + CInt(Mid(inTime, iPosition + 7, 2))
                    Return total
                Else
                    Return 0
                End If
            End If

            Return 0
        Catch
            Return 0
        End Try
    End Function
#End Region

#Region "Private Functions"
    ''' <summary>
    ''' Shorten a path for display purposes
    ''' </summary>
    ''' <param name="pathName">
    ''' The path to be shortened; may or may not contain a filename.
    ''' </param>
    ''' <param name="maxLength">
    ''' The maximum number of characters to be displayed. 
    ''' </param>
    ''' <returns>
    ''' The shortened path as a string.
    ''' </returns>
    ''' <example>
    ''' ShortenPath("C:\Program Files\Microsoft.NET\Primary Interop Assemblies\secur32.dll", 40)
    ''' returns the string "C:\...\Primary Interop Assemblies\secur32.dll".
    ''' </example>
    ''' <remarks>
    ''' PC World Magazine article on this function;
    ''' http://www.pcworld.com/resource/article/0,aid,109769,00.asp
    ''' </remarks>
    Public Shared Function ShortenPath(ByVal pathName As String, ByVal maxLength As Integer) As String

        ' A null path throws on Length and falls to the catch, returning "".
        Try
            If pathName.Length <= maxLength Then
                Return pathName    ' The path is already shorter than 'maxLength' characters. 
            End If

            Dim rootName As String = System.IO.Path.GetPathRoot(pathName)
            ' A drive root such as "C:\" already ends in a separator; a longer root such as a UNC
            ' share does not, so one is added before its length is used as the substring offset.
            If rootName.Length > 3 Then
                rootName += System.IO.Path.DirectorySeparatorChar
            End If

            ' Splitting accepts both separators but the result is rebuilt with "\", so forward
            ' slashes come back as backslashes.
            Dim pathNames() As String = pathName.Substring(rootName.Length).Split( _
            System.IO.Path.DirectorySeparatorChar, _
            System.IO.Path.AltDirectorySeparatorChar)
            Dim endLength As Integer = pathNames.GetLength(0) - 1

            If pathNames.GetLength(0) = 1 Then    ' We have either a filename or folder name.
                If pathNames(0).Length > 5 Then    ' Shorten it.
                    If rootName.Length + 6 >= maxLength Then    ' Too long for root plus 3 characters and the beginning of the word.
                        Return rootName + pathNames(0).Substring(0, 3) + "..."
                    Else
                        Return pathName.Substring(0, maxLength - 3) + "..."
                    End If
                Else
                    Return pathName    ' Not a long word to shorten.
                End If
            End If

            ' Four is the length of the "...\" placed between the root and the last segment.
            If rootName.Length + 4 + pathNames(endLength).Length > maxLength Then
                rootName += "...\"
                Dim trim As Integer = pathNames(endLength).Length
                If trim < 6 Then    ' Filename is too short to shorten.
                    Return rootName + pathNames(endLength)
                End If
                If rootName.Length + 6 >= maxLength Then    ' Too long for root plus 3 characters and the beginning of the filename.
                    trim = 3
                Else
                    ' Leave room for the trailing "..." so the result is exactly maxLength
                    ' characters.
                    trim = maxLength - rootName.Length - 3
                End If
                Return rootName + pathNames(endLength).Substring(0, trim) + "..."
            ElseIf pathNames.GetLength(0) = 2 Then
                Return rootName + "...\" + pathNames(1)
            Else
                Dim longLength As Integer = 0, longIndex As Integer = 0, c As Integer
                For c = 0 To endLength
                    If pathNames(c).Length > longLength Then
                        longIndex = c
                        longLength = pathNames(c).Length
                    End If
                Next
                ' Estimated length once the longest segment is replaced by "...". On ties the
                ' first longest segment wins because the comparison is strict.
                c = pathName.Length - longLength + 3
                Dim secondPart As Integer = longIndex + 1
                ' Widen the elided run one segment at a time, left then right, until the estimate
                ' fits. The loop also stops once both ends are reached, so the result can still be
                ' longer than maxLength.
                While c > maxLength
                    If longIndex > 0 Then
                        longIndex -= 1
                        c -= pathNames(longIndex).Length - 1
                    End If
                    If c <= maxLength Then
                        Exit While
                    End If
                    If secondPart < endLength Then
                        secondPart += 1
                        c -= pathNames(secondPart).Length - 1
                    End If

                    If longIndex = 0 AndAlso secondPart = endLength Then
                        Exit While
                    End If
                End While
                ' Segments before longIndex and from secondPart onward are kept; everything
                ' between becomes a single "...\".
                For c = 0 To longIndex - 1
                    rootName += pathNames(c) + "\"
                Next
                rootName += "...\"
                For c = secondPart To endLength - 1
                    rootName += pathNames(c) + "\"
                Next

                Return rootName + pathNames(endLength)
            End If
        Catch ex As Exception
            Return ""
        End Try

    End Function

    ' Called to cause windows to compact paths appropriately

    ''' <summary>
    ''' Compact a path to fit within a control whose width can be anything but by default it is the width of a MessageBox
    ''' </summary>
    ''' <param name="longPath">
    ''' The path to be shortened; may or may not contain a filename. 
    ''' </param>
    ''' <param name="namedControl">
    ''' class on which to query the Width by default
    ''' </param>
    ''' <returns>
    ''' The string compacted appropriately if too short for desiredWidth then returns the same path.
    ''' </returns>
    ''' <example>
    '''   Dim windowsPath As String = StringLibrary.CompactPath("C:\Windows\Microsoft.Net\Framework\v2.0.50727\SYSMON.HXK", Me)
    '''   gives: "C:\Windows\mi...\fr...\SYSMON.HXK"
    '''   
    ''' </example>
    Public Shared Function CompactPath(ByVal longPath As String, ByVal namedControl As Windows.Forms.Control) As String
        Dim sb As Text.StringBuilder
        Try
            sb = New Text.StringBuilder(longPath)
            ' PathCompactPath fits the text into the pixel width using the font selected in the
            ' device context and rewrites the builder in place. Reading Handle creates the
            ' control's window handle if it has none yet.
            NativeMethods.PathCompactPath(NativeMethods.GetWindowDC(namedControl.Handle.ToInt32), sb, namedControl.Width)
            Return sb.ToString()
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Compact a path to fit within a control whose width can be anything but by default it is the width of a MessageBox
    ''' </summary>
    ''' <param name="longPath">
    ''' The path to be shortened; may or may not contain a filename. 
    ''' </param>
    ''' <param name="namedControl">
    ''' class on which to query the Width by default
    ''' </param>
    ''' <param name="maxWidth">
    ''' Any width however narrow you want to cram it into.
    ''' </param>
    ''' <returns>
    ''' The string compacted appropriately if too short for desiredWidth then returns the same path.
    ''' </returns>
    ''' <example>
    '''   Dim windowsPath As String = StringLibrary.CompactPath("C:\Windows\Microsoft.Net\Framework\v2.0.50727\SYSMON.HXK", Me, Me.Width - 100)
    '''   gives: "C:\Windows\mi...\fr...\SYSMON.HXK"
    '''   
    ''' </example>
    Public Shared Function CompactPath(ByVal longPath As String, ByVal namedControl As Windows.Forms.Control, ByVal maxWidth As Integer) As String
        Dim sb As Text.StringBuilder
        Try
            ' Only a negative width falls back to the control's width; zero is passed through.
            If maxWidth < 0 Then maxWidth = namedControl.Width
            sb = New Text.StringBuilder(longPath)
            NativeMethods.PathCompactPath(NativeMethods.GetWindowDC(namedControl.Handle.ToInt32), sb, maxWidth)
            Return sb.ToString()
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' For example, "C:\Music\Album\track.mp3" gives "Album". A file directly under a drive root
    ''' gives "", since its directory is "C:\". A null path ends in the catch and also gives "".
    ''' </summary>
    Public Shared Function GetLastFolderName(ByVal filePath As String) As String
        Dim dirPath As String
        Dim index As Integer

        Try
            dirPath = System.IO.Path.GetDirectoryName(filePath)
            index = dirPath.LastIndexOf(System.IO.Path.DirectorySeparatorChar)
            Return dirPath.Substring(index + 1)
        Catch ex As Exception
            Return ""
        End Try
    End Function
#End Region
#End Region
End Class
