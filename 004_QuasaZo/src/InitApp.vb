' Reads licence and trial state from a per-user registry key and prepares the application's file
' locations before use. CheckRegistrationStatus compares a stored "Registered" value with the
' system drive's volume serial number, which GetVolumeSerialNumber obtains through WMI.
' GetDaysLeft, CheckLoadedStatus and CheckCancelStatus read other values under the same key and
' fall back to 0 or False when anything is missing or unreadable. InitializeApp fills the shared
' Company, Product, Version and HelpFile properties and the global folder paths, and creates the
' folders. Option Compare Text makes every = string test here case-insensitive.
Option Compare Text

Imports System.Management
Imports System.IO
Imports Microsoft.Win32

Friend Class InitApp

#Region " Declarations "

    ''' <summary>
    ''' These four are assigned only through their backing fields in InitializeApp, so they stay
    ''' Nothing until that call succeeds.
    ''' </summary>
    Friend Shared ReadOnly Property Company As String
    Friend Shared ReadOnly Property HelpFile As String
    Friend Shared ReadOnly Property Product As String
    Friend Shared ReadOnly Property Version As String

    Friend Shared Property Registered As Boolean
    Friend Shared Property TrialDaysRemaining As Integer
#End Region

#Region " Functions "

    Friend Shared Function CheckRegistrationStatus() As Boolean
        'PURPOSE: Test for key existence and if true compare key value to the system drive volume serial number
        '         The registration key value is only written after valid registration

        Dim objRegistrationKey As RegistryKey = Nothing
        Dim objRegistrationValue As String

        Const REGISTERED_VALUE As String = "Registered"

        ' %SystemDrive% usually expands to a form such as "C:", and GetVolumeSerialNumber keeps
        ' only its first character.
        Dim strSerialNumber As String = GetVolumeSerialNumber(System.Environment.ExpandEnvironmentVariables("%SystemDrive%"))

        Try
            objRegistrationKey = Registry.CurrentUser.OpenSubKey(CompanyInfo.g_RegistrationKey, False)
            ' A missing key makes OpenSubKey return Nothing, and a missing value makes GetValue
            ' return Nothing; either way the chained call raises the NullReferenceException
            ' handled below.
            objRegistrationValue = objRegistrationKey.GetValue(REGISTERED_VALUE).ToString

        Catch ex As Security.SecurityException
            objRegistrationValue = ""
        Catch ex As UnauthorizedAccessException
            objRegistrationValue = ""
        Catch ex As ComponentModel.Win32Exception
            objRegistrationValue = ""
        Catch ex As NullReferenceException
            ' CreateSubKey opens the key if it already exists, so this also covers an existing key
            ' that lacks the value, leaving an empty "Registered" entry in place.
            objRegistrationKey = Registry.CurrentUser.CreateSubKey(CompanyInfo.g_RegistrationKey)
            objRegistrationKey.SetValue(REGISTERED_VALUE, "")
            objRegistrationKey.Close()
            objRegistrationValue = ""
        Finally
            If Not objRegistrationKey Is Nothing Then
                objRegistrationKey.Close()
            End If
        End Try

        ' The match is exact apart from letter case, so any stored value other than the current
        ' drive's serial number gives False.
        If objRegistrationValue = strSerialNumber Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Reads the days count from the same key, but unlike CheckRegistrationStatus it never creates
    ''' the key or the value.
    ''' </summary>
    Friend Shared Function GetDaysLeft() As Integer
        'PURPOSE: Test for key existence and if true return the number of days left

        Dim objRegistrationKey As RegistryKey = Nothing
        Dim strRegistryValue As String

        Const DAYS_REMAINING As String = "Trial Days Remaining"

        strRegistryValue = ""
        Try
            objRegistrationKey = Registry.CurrentUser.OpenSubKey(CompanyInfo.g_RegistrationKey, False)
            strRegistryValue = objRegistrationKey.GetValue(DAYS_REMAINING).ToString

        Catch ex As Security.SecurityException
            strRegistryValue = ""
        Catch ex As UnauthorizedAccessException
            strRegistryValue = ""
        Catch ex As ComponentModel.Win32Exception
            strRegistryValue = ""
        Catch ex As NullReferenceException
            strRegistryValue = ""
        Finally
            If Not objRegistrationKey Is Nothing Then
                objRegistrationKey.Close()
            End If
        End Try
        If String.IsNullOrEmpty(strRegistryValue) Then
            Return 0
        Else
            ' A missing or unreadable value gives "" and then 0. Text such as "abc" also gives 0,
            ' while "30" gives 30. CInt rounds fractional text, so "12.5" becomes 12 under
            ' banker's rounding.
            If IsNumeric(strRegistryValue) Then
                Return CInt(strRegistryValue)
            Else
                Return 0
            End If
        End If
    End Function

    ''' <summary>
    ''' Unlike CheckRegistrationStatus, a missing key or value is not created here and simply yields
    ''' False.
    ''' </summary>
    Friend Shared Function CheckLoadedStatus() As Boolean
        'PURPOSE: Test for key existence and the key value is True

        Dim objRegistrationKey As RegistryKey = Nothing
        Dim strRegistryValue As String

        Const LOADED As String = "Loaded"

        strRegistryValue = ""
        Try
            objRegistrationKey = Registry.CurrentUser.OpenSubKey(CompanyInfo.g_RegistrationKey, False)
            strRegistryValue = objRegistrationKey.GetValue(LOADED).ToString

        Catch ex As Security.SecurityException
            strRegistryValue = ""
        Catch ex As UnauthorizedAccessException
            strRegistryValue = ""
        Catch ex As ComponentModel.Win32Exception
            strRegistryValue = ""
        Catch ex As NullReferenceException
            strRegistryValue = ""
        Finally
            If Not objRegistrationKey Is Nothing Then
                objRegistrationKey.Close()
            End If
        End Try

        ' Because of Option Compare Text, "true" or "TRUE" also count as True.
        If strRegistryValue = "True" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Follows the same pattern as CheckLoadedStatus, but reads the "Cancel" value.
    ''' </summary>
    Friend Shared Function CheckCancelStatus() As Boolean
        'PURPOSE: Test for key existence and the key value is True

        Dim objRegistrationKey As RegistryKey = Nothing
        Dim strRegistryValue As String

        Const CANCEL As String = "Cancel"

        strRegistryValue = ""
        Try
            objRegistrationKey = Registry.CurrentUser.OpenSubKey(CompanyInfo.g_RegistrationKey, False)
            strRegistryValue = objRegistrationKey.GetValue(CANCEL).ToString

        Catch ex As Security.SecurityException
            strRegistryValue = ""
        Catch ex As UnauthorizedAccessException
            strRegistryValue = ""
        Catch ex As ComponentModel.Win32Exception
            strRegistryValue = ""
        Catch ex As NullReferenceException
            strRegistryValue = ""
        Finally
            If Not objRegistrationKey Is Nothing Then
                objRegistrationKey.Close()
            End If
        End Try

        If strRegistryValue = "True" Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' This must run before any code that reads HelpFile, Company, Product, Version or the global
    ''' folder paths. A False result means an exception was logged, and folders created before the
    ''' failure are left in place.
    ''' </summary>
    Friend Shared Function InitializeApp() As Boolean
        'PURPOSE: Initialize global variables that point to files

        Try
            'Help File used in Help class
            If File.Exists("FabrikamMedia.txt") Then
                ' File.Exists with a bare file name looks in the current working directory, not
                ' the application folder. Only the first marker file changes the result, since
                ' both other branches pick the same help file.
                _HelpFile = My.Application.Info.DirectoryPath & "\EzDJPro.chm"
            ElseIf File.Exists("ContosoEvents.txt") Then
                _HelpFile = My.Application.Info.DirectoryPath & "\VirtualDJ.chm"
            Else
                _HelpFile = My.Application.Info.DirectoryPath & "\VirtualDJ.chm"
            End If

            'Public properties set on InitApp Class
            _Company = My.Application.Info.CompanyName
            _Product = My.Application.Info.ProductName
            _Version = My.Application.Info.Version.Major.ToString & "." & My.Application.Info.Version.Minor.ToString

            'Globals live in GlobalMembers
            AppDataFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData)
            CommonAppDataFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData)
            ' Per-user data goes under ApplicationData\Company\Product, while shared temperature
            ' and time folders go under CommonApplicationData\Company\Product.
            AppDataFolder = AppDataFolder & "\" & _Company & "\" & _Product
            CommonAppDataFolder = CommonAppDataFolder & "\" & _Company & "\" & _Product
            ' An existing BackupFolder value is kept, so only an empty setting falls back to the
            ' Backup subfolder.
            If String.IsNullOrEmpty(BackupFolder) Then BackupFolder = AppDataFolder & "\Backup"
            CategoryBackupFile = AppDataFolder & "\Category\Categories.bak"
            CategoryFile = AppDataFolder & "\Category\Categories.xml"
            CategoryFolder = AppDataFolder & "\Category"
            CelsiusFolder = CommonAppDataFolder & "\Celsius"
            ClocksFolder = AppDataFolder & "\Clocks"
            DefaultClockFile = AppDataFolder & "\Default.clk"
            FahrenheitFolder = CommonAppDataFolder & "\Fahrenheit"
            HistoryFolder = AppDataFolder & "\History"
            LogsFolder = AppDataFolder & "\Logs"
            PlaylistsFolder = AppDataFolder & "\Playlists"
            ProductErrorLog = AppDataFolder & "\Logs\Error.log"
            ReportsFolder = AppDataFolder & "\Reports"
            TempFolder = System.IO.Path.GetTempPath()
            Time12Folder = CommonAppDataFolder & "\Time12"
            Time24Folder = CommonAppDataFolder & "\Time24"

            'Create Folders if not present
            If Not Directory.Exists(BackupFolder) Then My.Computer.FileSystem.CreateDirectory(BackupFolder)
            If Not Directory.Exists(CategoryFolder) Then My.Computer.FileSystem.CreateDirectory(CategoryFolder)
            If Not Directory.Exists(CelsiusFolder) Then My.Computer.FileSystem.CreateDirectory(CelsiusFolder)
            If Not Directory.Exists(ClocksFolder) Then My.Computer.FileSystem.CreateDirectory(ClocksFolder)
            If Not Directory.Exists(FahrenheitFolder) Then My.Computer.FileSystem.CreateDirectory(FahrenheitFolder)
            If Not Directory.Exists(HistoryFolder) Then My.Computer.FileSystem.CreateDirectory(HistoryFolder)
            If Not Directory.Exists(LogsFolder) Then My.Computer.FileSystem.CreateDirectory(LogsFolder)
            If Not Directory.Exists(PlaylistsFolder) Then My.Computer.FileSystem.CreateDirectory(PlaylistsFolder)
            If Not Directory.Exists(ReportsFolder) Then My.Computer.FileSystem.CreateDirectory(ReportsFolder)
            If Not Directory.Exists(Time12Folder) Then My.Computer.FileSystem.CreateDirectory(Time12Folder)
            If Not Directory.Exists(Time24Folder) Then My.Computer.FileSystem.CreateDirectory(Time24Folder)
            Return True
        Catch ex As Exception
            ' Every failure, including a path or permission error, is reduced to a logged message
            ' and a False result.
            ErrorLog.LogError(" Manager", "InitApp", ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The caller passes a drive such as "C:". It is cut to "C", and the WMI path becomes
    ''' Win32_LogicalDisk.DeviceID="C:".
    ''' </summary>
    Private Shared Function GetVolumeSerialNumber(ByVal driveLetter As String) As String
        'PURPOSE: Get the Volume Serial Number from the supplied drive letter

        If driveLetter.Length > 1 Then
            driveLetter = driveLetter.Substring(0, 1)
        End If

        Dim alphas As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"

        Dim disk As ManagementObject = Nothing

        ' String.IndexOf is not affected by Option Compare Text and is case-sensitive, so a
        ' lower-case letter is rejected and the function returns "".
        If alphas.IndexOf(driveLetter) > 0 AndAlso driveLetter.Length = 1 Then
            disk = New ManagementObject("Win32_LogicalDisk.DeviceID=""" & driveLetter & ":""")

            ' The properties are scanned by name, and the first VolumeSerialNumber found is
            ' returned as text.
            For Each prop As PropertyData In disk.Properties
                If prop.Name = "VolumeSerialNumber" Then
                    Return prop.Value.ToString
                End If
            Next prop
        End If

        Return ""
    End Function

#End Region

End Class
