' Reads licensing state for the current user from the registry subkey named by g_RegistrationKey,
' which SetCompany sets. Each Check or Get function opens the subkey read-only, reads one value as
' text and closes the key in Finally. A missing key, a missing value or an access failure becomes
' an empty string, which maps to False or 0. CheckRegistrationStatus also compares the stored text
' with the system drive's volume serial obtained through WMI.
Imports System
Imports System.ComponentModel
Imports System.Management
Imports System.Windows.Forms
Imports Microsoft.Win32

Module InitializeApp

    Public _Company As String
    Public _Product As String
    Public _Version As String

    ''' <summary>
    ''' OpenSubKey returns Nothing for a missing subkey and GetValue returns Nothing for a missing
    ''' value. In either case the next member call raises NullReferenceException, which is caught
    ''' below and treated as not registered.
    ''' </summary>
    Public Function CheckRegistrationStatus() As Boolean
        Dim registrationKey As RegistryKey = Nothing
        Dim regValue As String = "Registered"
        Dim valueName As String
        Dim serialNumber As String
        valueName = ""
        serialNumber = GetVolumeSerialNumber(System.Environment.ExpandEnvironmentVariables("%SystemDrive%"))
        Try
            registrationKey = Registry.CurrentUser.OpenSubKey(g_RegistrationKey, False)
            valueName = registrationKey.GetValue(regValue).ToString
        Catch ex As System.Security.SecurityException
            valueName = ""
        Catch ex2 As UnauthorizedAccessException
            valueName = ""
        Catch ex3 As ComponentModel.Win32Exception
            valueName = ""
        Catch ex4 As NullReferenceException
            valueName = ""
        Finally
            If Not (registrationKey Is Nothing) Then
                registrationKey.Close()
            End If
        End Try
        ' The stored "Registered" text must equal the system drive's volume serial exactly, so a
        ' value copied from another machine's drive fails.
        If valueName = serialNumber Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function GetDaysLeft() As Integer
        Dim registrationKey As RegistryKey = Nothing
        Dim regValue As String = "Trial Days Remaining"
        Dim valueName As String
        valueName = ""
        Try
            registrationKey = Registry.CurrentUser.OpenSubKey(g_RegistrationKey, False)
            valueName = registrationKey.GetValue(regValue).ToString
        Catch ex As System.Security.SecurityException
            valueName = ""
        Catch ex2 As UnauthorizedAccessException
            valueName = ""
        Catch ex3 As ComponentModel.Win32Exception
            valueName = ""
        Catch ex4 As NullReferenceException
            valueName = ""
        Finally
            If Not (registrationKey Is Nothing) Then
                registrationKey.Close()
            End If
        End Try
        ' Empty or non-numeric text gives 0. Numeric text goes through CInt, which rounds halves
        ' to even, so "2.5" gives 2 and "3.5" gives 4.
        If String.IsNullOrEmpty(valueName) Then Return 0
        If IsNumeric(valueName) Then Return CInt(valueName)
        Return 0
    End Function

    Public Function CheckLoadedStatus() As Boolean
        Dim registrationKey As RegistryKey = Nothing
        Dim regValue As String = "Loaded"
        Dim valueName As String
        valueName = ""
        Try
            registrationKey = Registry.CurrentUser.OpenSubKey(g_RegistrationKey, False)
            valueName = registrationKey.GetValue(regValue).ToString
        Catch ex As System.Security.SecurityException
            valueName = ""
        Catch ex2 As UnauthorizedAccessException
            valueName = ""
        Catch ex3 As ComponentModel.Win32Exception
            valueName = ""
        Catch ex4 As NullReferenceException
            valueName = ""
        Finally
            If Not (registrationKey Is Nothing) Then
                registrationKey.Close()
            End If
        End Try
        ' The comparison is exact, so "true", or a DWORD of 1 read back as "1", gives False.
        If valueName = "True" Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function CheckCancelStatus() As Boolean
        Dim registrationKey As RegistryKey = Nothing
        Dim regValue As String = "Cancel"
        Dim valueName As String
        valueName = ""
        Try
            registrationKey = Registry.CurrentUser.OpenSubKey(g_RegistrationKey, False)
            valueName = registrationKey.GetValue(regValue).ToString
        Catch ex As System.Security.SecurityException
            valueName = ""
        Catch ex2 As UnauthorizedAccessException
            valueName = ""
        Catch ex3 As ComponentModel.Win32Exception
            valueName = ""
        Catch ex4 As NullReferenceException
            valueName = ""
        Finally
            If Not (registrationKey Is Nothing) Then
                registrationKey.Close()
            End If
        End Try
        If valueName = "True" Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Sub InitApp()
        _Company = My.Application.Info.CompanyName

        _Product = My.Application.Info.ProductName

        _Version = My.Application.Info.Version.Major.ToString + "." + _
                    My.Application.Info.Version.Minor.ToString

    End Sub

    Private Function GetVolumeSerialNumber(ByVal driveLetter As String) As String
        Dim vc As ManagementObject
        ' %SystemDrive% typically expands to something like "C:", which is cut to its first
        ' character.
        If driveLetter.Length > 1 Then
            driveLetter = driveLetter.Substring(0, 1)
        End If
        Dim availableDrives As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        ' IndexOf must be above 0, so "A" at index 0, lowercase letters and an empty input skip
        ' the query and return "".
        If availableDrives.IndexOf(driveLetter) > 0 AndAlso driveLetter.Length = 1 Then
            ' Chr(34) supplies the double quotes, giving a WMI path such as
            ' Win32_LogicalDisk.DeviceID="C:".
            vc = New ManagementObject("Win32_LogicalDisk.DeviceID=" & Chr(34) & _
                    driveLetter & ":" & Chr(34))
            Dim current As PropertyData
            ' Properties are scanned by name and the first match is returned as text; with no
            ' match, control falls through to the empty result.
            For Each current In vc.Properties
                If current.Name = "VolumeSerialNumber" Then
                    Return current.Value.ToString
                End If
            Next current
        End If
        Return ""
    End Function

End Module
