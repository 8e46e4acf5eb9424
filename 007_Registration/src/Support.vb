' Decides whether the product is registered or still in its trial, and keeps that state in a
' per-user registry key and in module-wide fields. CheckRegistration opens or creates the key. It
' compares the key's "Registered" value with the system drive's volume serial from
' GetVolumeSerialNumber, and otherwise works out the trial days left from a stored installation
' date. RecordLoadedStatus writes a load flag to the same key. Both report registry failures in a
' message box instead of throwing, so callers go on with whatever the fields then hold.
Imports Microsoft.Win32
Imports System.IO
Imports System.ComponentModel
Imports System.Management
Imports System.Security

Module Support

    ''' <summary>
    ''' Computed once when the module's fields are initialized, so it uses g_CompanyName and
    ''' g_ProductName as they stand at that moment.
    ''' </summary>
    Friend g_LocalAppDataFolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & _
                                            "\" & g_CompanyName & "\" & g_ProductName

    Friend g_AppDataFolder As String = System.Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & _
                                    "\" & g_CompanyName & "\" & g_ProductName

    'Global variables
    Friend g_FirstRun As Boolean
    Friend g_Initializing As Boolean
    Friend g_InstallationDate As Date
    Friend g_Registered As Boolean
    ''' <summary>
    ''' Length of the trial counted from the installation date; CheckRegistration subtracts the
    ''' elapsed days from it.
    ''' </summary>
    Friend g_TrialDays As Integer = 30
    Friend g_TrialDaysRemaining As Integer


#Region "Registry and Registration"

    ''' <summary>
    ''' Record the current status in the registry
    ''' </summary>
    ''' <param name="value"></param>
    ''' <remarks></remarks>
    Friend Sub RecordLoadedStatus(ByVal value As Boolean)
        Dim AppKey As RegistryKey = Nothing
        Dim sMessage As String = ""

        Try
            ' CreateSubKey opens the key under HKEY_CURRENT_USER or creates it when absent, so a
            ' first run still has a key to write to.
            AppKey = Registry.CurrentUser.CreateSubKey(g_RegistrationKey)
            ' The flag is stored as the text "True" or "False", not as a registry number.
            If value Then
                'In use
                AppKey.SetValue("Loaded", "True")
            Else
                'Not in use
                AppKey.SetValue("Loaded", "False")
            End If

        Catch ioEx As System.IO.IOException
            sMessage = ioEx.Message
        Catch fEx As FormatException
            sMessage = fEx.Message
        Catch nrEx As NullReferenceException
            sMessage = nrEx.Message
        Catch woEx As Win32Exception
            sMessage = woEx.Message
        Catch uaEx As UnauthorizedAccessException
            sMessage = uaEx.Message
        Catch seEx As SecurityException
            sMessage = seEx.Message
        Finally
            ' Closing here runs both on success and after any caught error.
            If AppKey IsNot Nothing Then
                AppKey.Close()
            End If
            If Not String.IsNullOrEmpty(sMessage) Then
                'We have a problem...
                MessageBox.Show("An error occurred reading or writing the the System Registry. The system returned the following information:" & Constants.vbNewLine & _
                                sMessage, g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Locate the Registration key or build one if nothing exists. Registered when the stored
    ''' "Registered" value equals the system drive's volume serial; otherwise the trial runs
    ''' g_TrialDays from the installation date kept with the key when it was first seen, and the
    ''' days left are written to "Trial Days Remaining" for the programs that started this one.
    ''' </summary>
    Friend Sub CheckRegistration()
        Dim AppKey As RegistryKey = Nothing
        Dim sMessage As String = ""

        Try
            AppKey = Registry.CurrentUser.CreateSubKey(g_RegistrationKey)
            ' The expanded system drive, such as "C:", is passed in, and GetVolumeSerialNumber
            ' uses only its first letter.
            g_Registered = (CStr(AppKey.GetValue("Registered", "")) = _
                            GetVolumeSerialNumber(Environment.ExpandEnvironmentVariables("%SystemDrive%")))
            If Not g_Registered Then
                Dim installed As String = CStr(AppKey.GetValue("Installation Date", ""))
                g_FirstRun = String.IsNullOrEmpty(installed)
                If g_FirstRun Then
                    g_InstallationDate = Date.Today
                    ' The fixed yyyy-MM-dd form lets ParseExact below read the date back whatever
                    ' the current culture is. Any other stored text raises a FormatException,
                    ' which is reported in the Finally block.
                    AppKey.SetValue("Installation Date", g_InstallationDate.ToString("yyyy-MM-dd"))
                Else
                    g_InstallationDate = Date.ParseExact(installed, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
                End If
                ' Installed ten days ago gives 30 - 10 = 20. Installed 35 days ago gives -5, which
                ' RegistrationHandler treats as an ended trial because it checks for zero or
                ' below.
                g_TrialDaysRemaining = g_TrialDays - (Date.Today - g_InstallationDate).Days
                AppKey.SetValue("Trial Days Remaining", g_TrialDaysRemaining.ToString())
            End If

        Catch ioEx As System.IO.IOException
            sMessage = ioEx.Message
        Catch fEx As FormatException
            sMessage = fEx.Message
        Catch woEx As Win32Exception
            sMessage = woEx.Message
        Catch uaEx As UnauthorizedAccessException
            sMessage = uaEx.Message
        Catch seEx As SecurityException
            sMessage = seEx.Message
        Finally
            If AppKey IsNot Nothing Then
                AppKey.Close()
            End If
            If Not String.IsNullOrEmpty(sMessage) Then
                'We have a problem...
                MessageBox.Show("An error occurred reading or writing the the System Registry. The system returned the following information:" & Constants.vbNewLine & _
                                sMessage, g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

#End Region

#Region "Utilities"


    Friend Function GetVolumeSerialNumber(ByVal driveLetter As String) As String
        ' "C:" or "C:\" is cut to "C".
        If driveLetter.Length > 1 Then
            driveLetter = driveLetter.Substring(0, 1)
        End If

        Dim available As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"

        ' Only uppercase A to Z pass, so a lowercase letter yields "". The length check excludes
        ' the empty string, for which IndexOf returns 0.
        If available.IndexOf(driveLetter) >= 0 AndAlso driveLetter.Length = 1 Then
            'Good
            Dim p As New ManagementObject(("Win32_LogicalDisk.DeviceID=" & ControlChars.Quote & driveLetter & ":" & ControlChars.Quote))
            Dim prp As PropertyData
            For Each prp In p.Properties
                If prp.Name = "VolumeSerialNumber" Then
                    Return prp.Value.ToString()
                End If
            Next
        End If

        Return ""
    End Function


#End Region
End Module
