' Reads licensing and state flags for the current user from one registry key, and fills the
' module-wide globals that describe the application. InitApp takes company, product and version
' from the assembly info, calls RegistryModule.ReadRegistry, and only then joins the data folder
' paths from PublicStructures.g_Location with the company and product names it has just set. The
' four Check/Get functions open CompanyInfo.g_RegistrationKey read-only, read one named value and
' close the key in Finally. Each treats a missing key, a missing value or an access error as an
' empty string. CheckRegistrationStatus compares the stored value with the system drive's volume
' serial number, which it reads through WMI.
Imports System.Management
Imports System.Reflection
Imports System.ComponentModel

Module InitializeApp
    Public g_Company As String
    Public g_Product As String
    Public g_Version As String
    ''' <summary>
    ''' These two folder paths stay Nothing until InitApp has run.
    ''' </summary>
    Public g_AppDataFolder As String
    Public g_CommonAppDataFolder As String

    Public g_Registered As Boolean
    Public g_TrialDaysRemaining As Integer

    Public Const _Player As String = " Player"
    Public Const _Manager As String = " Manager"

    ''' <summary>
    ''' Returns True only when the stored "Registered" value equals the serial number of the drive
    ''' named by %SystemDrive%.
    ''' </summary>
    Public Function CheckRegistrationStatus() As Boolean
        Dim localRegistrationKey As Microsoft.Win32.RegistryKey
        Dim localRegistrationValueString As String

        Dim registeredValueString As String = "Registered"
        Dim volSerial As String

        localRegistrationKey = Nothing
        localRegistrationValueString = ""

        ' %SystemDrive% usually expands to a form like "C:", and GetVolumeSerialNumber keeps only
        ' its first character.
        volSerial = GetVolumeSerialNumber(Environment.ExpandEnvironmentVariables("%SystemDrive%"))

        Try
            ' OpenSubKey returns Nothing when the key is absent, and GetValue returns Nothing when
            ' the value is absent. Either way the following ToString throws
            ' NullReferenceException, which the last Catch turns into an empty string.
            localRegistrationKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(CompanyInfo.g_RegistrationKey, False)
            localRegistrationValueString = localRegistrationKey.GetValue(registeredValueString).ToString()

        Catch ex1 As System.Security.SecurityException
            localRegistrationValueString = ""
        Catch ex2 As System.UnauthorizedAccessException
            localRegistrationValueString = ""
        Catch ex3 As System.ComponentModel.Win32Exception
            localRegistrationValueString = ""
        Catch ex4 As System.NullReferenceException
            localRegistrationValueString = ""
        Finally
            If Not localRegistrationKey Is Nothing Then
                localRegistrationKey.Close()
            End If
        End Try
        ' check for registration
        If localRegistrationValueString = volSerial Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Returns 0 when the value is missing, unreadable or not numeric. Otherwise the value is
    ''' converted with CInt, which rounds, so "12.6" gives 13.
    ''' </summary>
    Public Function GetDaysLeft() As Integer
        Dim localRegistrationKey As Microsoft.Win32.RegistryKey
        Dim localRegistrationValueString As String

        Dim trialDaysLeftString As String = "Trial Days Remaining"

        localRegistrationKey = Nothing
        localRegistrationValueString = ""
        Try
            localRegistrationKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(CompanyInfo.g_RegistrationKey, False)
            localRegistrationValueString = localRegistrationKey.GetValue(trialDaysLeftString).ToString()

        Catch ex1 As System.Security.SecurityException
            localRegistrationValueString = ""

        Catch ex2 As System.UnauthorizedAccessException
            localRegistrationValueString = ""
        Catch ex3 As System.ComponentModel.Win32Exception
            localRegistrationValueString = ""
        Catch ex4 As System.NullReferenceException
            localRegistrationValueString = ""
        Finally
            If Not localRegistrationKey Is Nothing Then
                localRegistrationKey.Close()
            End If
        End Try

        If String.IsNullOrEmpty(localRegistrationValueString) Then
            Return 0
        End If

        If IsNumeric(localRegistrationValueString) Then
            Return CInt(localRegistrationValueString)
        End If

        Return 0
    End Function
    ''' <summary>
    ''' Only a stored "Loaded" value whose text is True returns True. A missing key or value returns
    ''' False.
    ''' </summary>
    Public Function CheckLoadedStatus() As Boolean
        Dim localRegistrationKey As Microsoft.Win32.RegistryKey
        Dim localRegistrationValueString As String

        Dim loadedString As String = "Loaded"

        localRegistrationKey = Nothing
        localRegistrationValueString = ""
        Try
            localRegistrationKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(CompanyInfo.g_RegistrationKey, False)
            localRegistrationValueString = localRegistrationKey.GetValue(loadedString).ToString()

        Catch ex1 As System.Security.SecurityException
            localRegistrationValueString = ""
        Catch ex2 As System.UnauthorizedAccessException
            localRegistrationValueString = ""
        Catch ex3 As System.ComponentModel.Win32Exception
            localRegistrationValueString = ""
        Catch ex4 As System.NullReferenceException
            localRegistrationValueString = ""
        Finally
            If Not localRegistrationKey Is Nothing Then
                localRegistrationKey.Close()
            End If
        End Try
        If localRegistrationValueString = "True" Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Reads the "Cancel" value and works the same way as CheckLoadedStatus.
    ''' </summary>
    Public Function CheckCancelStatus() As Boolean
        Dim localRegistrationKey As Microsoft.Win32.RegistryKey
        Dim localRegistrationValueString As String

        Dim cancelString As String = "Cancel"

        localRegistrationKey = Nothing
        localRegistrationValueString = ""
        Try
            localRegistrationKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(CompanyInfo.g_RegistrationKey, False)
            localRegistrationValueString = localRegistrationKey.GetValue(cancelString).ToString()

        Catch ex1 As System.Security.SecurityException
            localRegistrationValueString = ""
        Catch ex2 As System.UnauthorizedAccessException
            localRegistrationValueString = ""
        Catch ex3 As System.ComponentModel.Win32Exception
            localRegistrationValueString = ""
        Catch ex4 As System.NullReferenceException
            localRegistrationValueString = ""
        Finally
            If Not localRegistrationKey Is Nothing Then
                localRegistrationKey.Close()
            End If
        End Try
        If localRegistrationValueString = "True" Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Must run before any code reads the folder globals, because the paths are built from
    ''' g_Company and g_Product set in the lines above.
    ''' </summary>
    Public Sub InitApp()
        g_Company = My.Application.Info.CompanyName
        ' Removes every "3" character from the product name, so a product named "X3" gives folders
        ' ending in "\X".
        g_Product = My.Application.Info.ProductName.Replace("3", "")
        g_Version = My.Application.Info.Version.Major.ToString() + "." + My.Application.Info.Version.Minor.ToString()

        ' read registry
        RegistryModule.ReadRegistry()

        ' set some variables that are used throughout the app
        g_AppDataFolder = PublicStructures.g_Location.AppDataFolder + "\" + g_Company + "\" + g_Product
        ' Same company\product suffix as the per-user folder, placed under the common (all users)
        ' data location.
        g_CommonAppDataFolder = PublicStructures.g_Location.CommonAppDataFolder + "\" + g_Company + "\" + g_Product
    End Sub
    ''' <summary>
    ''' Returns the volume serial number as WMI reports it, or an empty string when the letter fails
    ''' the check below or the property is not found.
    ''' </summary>
    Private Function GetVolumeSerialNumber(ByVal driveLetter As String) As String
        ' A value such as "C:\" is cut down to "C".
        If driveLetter.Length > 1 Then
            driveLetter = driveLetter.Substring(0, 1)
        End If

        Dim alpha As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        If alpha.IndexOf(driveLetter) > 0 AndAlso driveLetter.Length = 1 Then
            ' Queries the single Win32_LogicalDisk instance whose key has the form DeviceID="C:".
            Dim disk As ManagementObject = New ManagementObject("Win32_LogicalDisk.DeviceID=""" & driveLetter & ":""")
            Dim enu As PropertyDataCollection.PropertyDataEnumerator = disk.Properties.GetEnumerator
            ' Walks the disk's properties until it finds VolumeSerialNumber, then returns that
            ' value's text at once.
            While enu.MoveNext
                Dim prop As PropertyData = enu.Current
                Dim pname As String = prop.Name
                If pname = "VolumeSerialNumber" Then
                    Dim volSerial As String = prop.Value.ToString
                    Return volSerial
                End If
            End While
        End If
        Return ""
    End Function
End Module
