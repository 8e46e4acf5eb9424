''' <summary>
''' Reads licensing state for the current user from the registry key CompanyInfo.g_RegistrationKey,
''' and loads product details into module-wide fields. Each check opens the key read-only and reads
''' one named value as text. Security, access, Win32 and missing key or value failures all become an
''' empty string. The key is closed in Finally, then the text is mapped to the result. The
''' registration check compares the stored value with the system drive's volume serial number from
''' WMI, and the three public fields stay Nothing until InitApp runs.
''' </summary>
Module InitializeApp
    Public _Company As String
    Public _Product As String
    Public _Version As String

    ''' <summary>
    ''' True only when the stored "Registered" value equals the serial number of the system drive's
    ''' volume; %SystemDrive%, such as "C:", is passed and trimmed to "C".
    ''' </summary>
    Public Function CheckRegistrationStatus() As Boolean

        Dim kReg As String = "Registered"

        'Volume SerialNumber
        '*************************************************************************
        Dim KBoxVolumeSerialNumber As String = GetVolumeSerialNumber(Environment.ExpandEnvironmentVariables("%SystemDrive%"))

        '*************************************************************************

        Dim Key As Microsoft.Win32.RegistryKey = Nothing
        Dim RString As String = ""

        Try
            'change to current user to enable non-administrators to use the application
            Key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(CompanyInfo.g_RegistrationKey, False)
            ' A missing key makes OpenSubKey return Nothing, and a missing value makes GetValue
            ' return Nothing; either way this dereference throws NullReferenceException, which the
            ' last Catch turns into an empty string.
            RString = Key.GetValue(kReg).ToString

        Catch sE As System.Security.SecurityException
            RString = ""
        Catch iUA As UnauthorizedAccessException
            RString = ""
        Catch wE As System.ComponentModel.Win32Exception
            RString = ""
        Catch nRE As NullReferenceException
            RString = ""
        Finally
            ' Key is still Nothing when opening failed, so Close runs only on a key that was
            ' actually opened.
            If Key IsNot Nothing Then
                Key.Close()
            End If
        End Try

        If RString = KBoxVolumeSerialNumber Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Returns the stored trial day count; a missing, unreadable or non-numeric value gives 0, the
    ''' same as a count of zero.
    ''' </summary>
    Public Function GetDaysLeft() As Integer
        Dim kReg As String = "Trial Days Remaining"

        Dim Key As Microsoft.Win32.RegistryKey = Nothing
        Dim RString As String = ""

        Try
            Key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(CompanyInfo.g_RegistrationKey, False)
            RString = Key.GetValue(kReg).ToString

        Catch sE As System.Security.SecurityException
            RString = ""
        Catch iUA As UnauthorizedAccessException
            RString = ""
        Catch wE As System.ComponentModel.Win32Exception
            RString = ""
        Catch nRE As NullReferenceException
            RString = ""
        Finally
            If Key IsNot Nothing Then
                Key.Close()
            End If
        End Try

        If String.IsNullOrEmpty(RString) Then
            Return 0
        Else
            If IsNumeric(RString) = True Then
                ' IsNumeric accepts text such as "2.5", which CInt rounds to the even number,
                ' giving 2.
                Return CInt(RString)
            Else
                Return 0
            End If
        End If
    End Function

    ''' <summary>
    ''' True only when the "Loaded" value reads exactly "True"; any other text or a failed read
    ''' gives False.
    ''' </summary>
    Public Function CheckLoadedStatus() As Boolean

        Dim kReg As String = "Loaded"

        Dim Key As Microsoft.Win32.RegistryKey = Nothing
        Dim RString As String = ""

        Try
            Key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(CompanyInfo.g_RegistrationKey, False)
            RString = Key.GetValue(kReg).ToString

        Catch sE As System.Security.SecurityException
            RString = ""
        Catch iUA As UnauthorizedAccessException
            RString = ""
        Catch wE As System.ComponentModel.Win32Exception
            RString = ""
        Catch nRE As NullReferenceException
            RString = ""
        Finally
            If Key IsNot Nothing Then
                Key.Close()
            End If
        End Try

        If RString = "True" Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Same read pattern as CheckLoadedStatus, applied to the "Cancel" value.
    ''' </summary>
    Public Function CheckCancelStatus() As Boolean

        Dim kReg As String = "Cancel"

        Dim Key As Microsoft.Win32.RegistryKey = Nothing
        Dim RString As String = ""

        Try
            Key = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(CompanyInfo.g_RegistrationKey, False)
            RString = Key.GetValue(kReg).ToString

        Catch sE As System.Security.SecurityException
            RString = ""
        Catch iUA As UnauthorizedAccessException
            RString = ""
        Catch wE As System.ComponentModel.Win32Exception
            RString = ""
        Catch nRE As NullReferenceException
            RString = ""
        Finally
            If Key IsNot Nothing Then
                Key.Close()
            End If
        End Try

        If RString = "True" Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub InitApp()
        'load global constants
        _Company = My.Application.Info.CompanyName
        _Product = My.Application.Info.ProductName
        _Version = My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString
    End Sub

    ''' <summary>
    ''' Returns the WMI VolumeSerialNumber of the drive as text, or an empty string when the letter
    ''' fails the check or no such property is found.
    ''' </summary>
    Private Function GetVolumeSerialNumber(ByVal driveLetter As String) As String
        If driveLetter.Length > 1 Then
            driveLetter = driveLetter.Substring(0, 1)
        End If

        Dim letters As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"

        ' IndexOf must be above 0, so only uppercase B through Z pass; "A" sits at index 0 and
        ' lowercase letters are not found at all.
        If letters.IndexOf(driveLetter) > 0 AndAlso driveLetter.Length = 1 Then
            ' Builds a WMI object path such as Win32_LogicalDisk.DeviceID="C:" for the chosen
            ' drive.
            Dim disk As New System.Management.ManagementObject("Win32_LogicalDisk.DeviceID=""" + driveLetter + ":""")

            For Each prop As System.Management.PropertyData In disk.Properties
                If prop.Name = "VolumeSerialNumber" Then
                    Return prop.Value.ToString()
                End If
            Next
        End If

        Return String.Empty
    End Function
End Module
