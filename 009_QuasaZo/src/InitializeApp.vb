Option Strict On
Option Explicit On
Option Infer Off

Imports Microsoft.Win32
Imports System
Imports System.ComponentModel
Imports System.Management

''' <summary>
''' Reads licence state from values under HKEY_CURRENT_USER\g_RegistrationKey. Each reader turns a
''' missing key, a missing value or an access failure into an empty string, so each check falls back
''' to its negative result.
''' </summary>
Module InitializeApp

#Region "Global variables"

  '//////////////////////////////////////////////////
  'Global variables
  '//////////////////////////////////////////////////
  Public g_Company As String
  Public g_Product As String
  Public g_Version As String

#End Region

#Region "Routines"

  '*****************************************************************************
  '*  Name: CheckRegistrationStatus()
  '*
  '*  Description:
  '*    Checks the registration status of the subject application.
  '*
  '*
  '*  Returns:
  '*    registered value
  '*****************************************************************************
  Public Function CheckRegistrationStatus() As Boolean

    ' Registration holds only when the Registered value has the same text as the WMI volume serial
    ' number of the system drive.
    Dim MainRegistryKey As String = "Registered"
    Dim RegKey As RegistryKey = Nothing
    Dim RegKeyValue As String = ""

    Dim CurrentDriveLetter As String

    Dim VolumeSerialNumber As String


    'get the current drive letter
    CurrentDriveLetter = Environment.ExpandEnvironmentVariables("%SystemDrive%")

    'get the volume serial number of the current drive
    VolumeSerialNumber = GetVolumeSerialNumber(CurrentDriveLetter)


    Try
      'access the RegKey registry
      RegKey = Registry.CurrentUser.OpenSubKey(g_RegistrationKey, False)

      'store the value
      RegKeyValue = RegKey.GetValue(MainRegistryKey).ToString

    Catch ex As System.Security.SecurityException
      '////////////////////////////////////////////////////////////
      'make error value 0 for MainRegistryKey

      RegKeyValue = ""

      'catch other errors
    Catch ex As UnauthorizedAccessException
      '////////////////////////////////////////////////////////////
      'make error value 0 for error key

      RegKeyValue = ""

    Catch ex As Win32Exception
      '////////////////////////////////////////////////////////////
      'make error value 0 for MainRegistryKey

      RegKeyValue = ""

    Catch ex As NullReferenceException
      '////////////////////////////////////////////////////////////
      'make error value 0 for MainRegistryKey

      RegKeyValue = ""

    Finally
      '////////////////////////////////////////////////////////////
      'clean up the registry key
      If RegKey IsNot Nothing Then RegKey.Close()

    End Try

    '//////////////////
    'check if the value matches the volume serial number of the current drive
    '//////////////////
    If RegKeyValue = VolumeSerialNumber Then

      Return True
    Else

      Return False
    End If

  End Function

  '*****************************************************************************
  '*  Name: GetDaysLeft()
  '*
  '*  Description:
  '*    Gets the trial value used by the
  '*    subject application.
  '*
  '*
  '*  Returns:
  '*    trial value
  '*****************************************************************************
  Public Function GetDaysLeft() As Integer

    ' Returns 0 for a missing or non-numeric value, so 0 means either "trial used up" or "no trial
    ' data".
    Dim ExpirationRegistryKey As String = "Trial Days Remaining"
    Dim RegKeyDaysLeft As RegistryKey = Nothing
    Dim RegistryDaysLeft As String = ""

    Try
      'access the RegKeyDaysLeft registry
      RegKeyDaysLeft = Registry.CurrentUser.OpenSubKey(g_RegistrationKey, False)

      'store the value
      RegistryDaysLeft = RegKeyDaysLeft.GetValue(ExpirationRegistryKey).ToString

    Catch ex As System.Security.SecurityException
      '////////////////////////////////////////////////////////////
      'make error value 0 for MainRegistryKey

      RegistryDaysLeft = ""

      'catch other errors
    Catch ex As UnauthorizedAccessException
      '////////////////////////////////////////////////////////////
      'make error value 0 for error key

      RegistryDaysLeft = ""

    Catch ex As Win32Exception
      '////////////////////////////////////////////////////////////
      'make error value 0 for MainRegistryKey

      RegistryDaysLeft = ""

    Catch ex As NullReferenceException
      '////////////////////////////////////////////////////////////
      'make error value 0 for MainRegistryKey

      RegistryDaysLeft = ""

    Finally
      '////////////////////////////////////////////////////////////
      'clean up the registry key
      If RegKeyDaysLeft IsNot Nothing Then RegKeyDaysLeft.Close()

    End Try

    If String.IsNullOrEmpty(RegistryDaysLeft) Then
      Return 0
    Else

      If IsNumeric(RegistryDaysLeft) Then

        ' IsNumeric accepts decimals and CInt rounds them. For example, "12.7" gives 13, and
        ' "12.5" gives 12 because halves round to even.
        Return CInt(RegistryDaysLeft)
      Else

        Return 0
      End If
    End If

  End Function

  '*****************************************************************************
  '*  Name: CheckLoadedStatus()
  '*
  '*  Description:
  '*    Checks the Loaded status of the subject application.
  '*
  '*
  '*  Returns:
  '*    Loaded value
  '*****************************************************************************
  Public Function CheckLoadedStatus() As Boolean

    Dim LoadedRegistryKey As String = "Loaded"
    Dim RegKeyLoaded As RegistryKey = Nothing
    Dim RegistryLoaded As String = ""

    Try
      'access the RegKeyDaysLeft registry
      RegKeyLoaded = Registry.CurrentUser.OpenSubKey(g_RegistrationKey, False)

      'store the value
      RegistryLoaded = RegKeyLoaded.GetValue(LoadedRegistryKey).ToString

    Catch ex As System.Security.SecurityException
      '////////////////////////////////////////////////////////////
      'make error value 0 for MainRegistryKey

      RegistryLoaded = ""

      'catch other errors
    Catch ex As UnauthorizedAccessException
      '////////////////////////////////////////////////////////////
      'make error value 0 for error key

      RegistryLoaded = ""

    Catch ex As Win32Exception
      '////////////////////////////////////////////////////////////
      'make error value 0 for MainRegistryKey

      RegistryLoaded = ""

    Catch ex As NullReferenceException
      '////////////////////////////////////////////////////////////
      'make error value 0 for MainRegistryKey

      RegistryLoaded = ""

    Finally
      '////////////////////////////////////////////////////////////
      'clean up the registry key
      If RegKeyLoaded IsNot Nothing Then RegKeyLoaded.Close()

    End Try

    ' Only a value whose text equals True counts. Any other text, or a missing value, gives False.
    If RegistryLoaded = "True" Then
      Return True
    Else
      Return False
    End If

  End Function

  '*****************************************************************************
  '*  Name: CheckCancelStatus()
  '*
  '*  Description:
  '*    Checks the Cancel status of the subject application.
  '*
  '*
  '*  Returns:
  '*    Cancel value
  '*****************************************************************************
  Public Function CheckCancelStatus() As Boolean

    Dim CancelRegistryKey As String = "Cancel"
    Dim RegKeyCancel As RegistryKey = Nothing
    Dim RegistryCancel As String = ""

    Try
      'access the RegKeyDaysLeft registry
      RegKeyCancel = Registry.CurrentUser.OpenSubKey(g_RegistrationKey, False)

      'store the value
      RegistryCancel = RegKeyCancel.GetValue(CancelRegistryKey).ToString

    Catch ex As System.Security.SecurityException
      '////////////////////////////////////////////////////////////
      'make error value 0 for MainRegistryKey

      RegistryCancel = ""

      'catch other errors
    Catch ex As UnauthorizedAccessException
      '////////////////////////////////////////////////////////////
      'make error value 0 for error key

      RegistryCancel = ""

    Catch ex As Win32Exception
      '////////////////////////////////////////////////////////////
      'make error value 0 for MainRegistryKey

      RegistryCancel = ""

    Catch ex As NullReferenceException
      '////////////////////////////////////////////////////////////
      'make error value 0 for MainRegistryKey

      RegistryCancel = ""

    Finally
      '////////////////////////////////////////////////////////////
      'clean up the registry key
      If RegKeyCancel IsNot Nothing Then RegKeyCancel.Close()

    End Try

    ' This uses the same rule as Loaded: only the text True counts as cancelled.
    If RegistryCancel = "True" Then
      Return True
    Else
      Return False
    End If

  End Function

  '*****************************************************************************
  '*  Name: InitApp()
  '*
  '*  Description:
  '*    Get information for display on the splash screen.
  '*
  '*
  '*  Returns:
  '*    nothing
  '*****************************************************************************
  Public Sub InitApp()

    g_Company = My.Application.Info.CompanyName
    g_Product = My.Application.Info.ProductName
    g_Version = My.Application.Info.Version.Major.ToString + "." + My.Application.Info.Version.Minor.ToString

  End Sub

  ''' <summary>
  ''' Accepts "C:" or "C". Returns the WMI VolumeSerialNumber text for that logical disk, or "" when
  ''' the letter is not accepted or the property is not found.
  ''' </summary>
  Private Function GetVolumeSerialNumber(ByVal driveLetter As String) As String
    If driveLetter.Length > 1 Then
      driveLetter = driveLetter.Substring(0, 1)
    End If

    Dim upper As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"

    ' Lowercase letters are not in upper, so a lowercase drive letter gives "".
    If upper.IndexOf(driveLetter) > 0 AndAlso driveLetter.Length = 1 Then
      ' Builds a WMI object path such as Win32_LogicalDisk.DeviceID="C:".
      Dim disk As ManagementObject = New ManagementObject(String.Concat("Win32_LogicalDisk.DeviceID=""", driveLetter, ":"""))

      For Each item As PropertyData In disk.Properties

        If item.Name = "VolumeSerialNumber" Then
          Return item.Value.ToString
        End If
      Next
    End If

    Return ""
  End Function

#End Region

End Module
