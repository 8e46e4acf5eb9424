' Builds and reads a per-user settings tree under HKEY_CURRENT_USER\Software\<company>\<product>,
' with one subkey per settings group. SetRegistryDescriptions must run first, because it fills the
' global subkey names and the description strings that CreateRegKeys and CreateRegValues use as
' key and value names. The four Get/Set helpers each open the key, catch security, access, Win32
' and null-reference exceptions, close the key in Finally and then show any caught message in a
' box, so for those cases callers get a default return value instead of an exception. Other
' exception types pass on to the caller after the key is closed.
Imports Microsoft.Win32
Imports System.ComponentModel
Module RegistryModule
    ''' <summary>
    ''' Assigns fixed names into the shared structures and reads nothing from the registry. Each key
    ''' name becomes a subkey under the product key and each description becomes a value name, so
    ''' renaming one of these strings makes later writes create a new value while any value stored
    ''' under the old name stays in place.
    ''' </summary>
    Public Sub SetRegistryDescriptions()
        Try
            g_Folders = "Folders"

            With g_RegistryKeys
                .LocationsKey = "Locations"
                .SystemKey = "System"
                .TWCCurrentConditionsKey = "TWC Current Conditions"
                .WeatherValidKey = "Weather Valid"
            End With

            With g_LocationDescriptions
                .AppDataFolderDescription = "Application Data Folder"
                .CommonAppDataFolderDescription = "Common Application Data Folder"
                .BackupFolderDescription = "Backup Folder"
                .CelsiusFolderDescription = "Celsius Folder"
                .ClockFolderDescription = "Clock Folder"
                .CompanyFolderDescription = "Company Folder"
                .DefaultClockFileDescription = "Default Clock File"
                .FahrenheitFolderDescription = "Fahrenheit Folder"
                .LogsFolderDescription = "Logs Folder"
                .PlaylistFolderDescription = "Playlist Folder"
                .ProductErrorLogDescription = "Product Error Log"
                .ProductFolderDescription = "Product Folder"
                .ProgramFilesDescription = "Program Files Folder"
                .ProgramLogDescription = "Program Log"
                .RDSFolderDescription = "RDS Folder"
                .ReportsFolderDescription = "Reports Folder"
                .RestoreFolderDescription = "Restore Folder"
                .TempFolderDescription = "Temp Folder"
                .Time12hrFolderDescription = "Time 12 Folder"
                .Time24hrFolderDescription = "Time 24 Folder"
            End With

            With g_SystemOptionsDescriptions
                .CelsiusExtDescription = "Celsius Extension"
                .FahrenheitExtDescription = "Fahrenheit Extension"
                .LocalTimeDescription = "Local Time"
                .Time12HrExtDescription = "Time12 Extension"
                .Time24HrExtDescription = "Time24 Extension"
            End With

            With g_TWCCurrentConditionsDescriptions
                .TemperatureDescription = "Temperature"
            End With

            With g_WeatherValidDescriptions
                .TWCWeatherValidDescription = "TWC Weather Valid"
            End With

        Catch ex As Exception
            MessageBox.Show("SetRegistryDescriptions: " & ex.Message, g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reads a registry value and returns the value
    ''' </summary>
    ''' <param name="organization">Pointer to Company folder</param>
    ''' <param name="product">Pointer to Product folder</param>
    ''' <param name="program">Pointer to Program folder</param>
    ''' <param name="valueName">Name of registry value</param>
    ''' <returns>The numeric contents of the registry folder</returns>
    ''' <remarks>If an error occurs the message is displayed and zero is returned</remarks>
    Friend Function GetNumericValue(ByVal organization As String, ByVal product As String, ByVal program As String, ByVal valueName As String) As Integer
        Dim ExMessage As String = ""
        Dim ReturnVal As Integer = 0
        Dim Key As RegistryKey = Nothing
        Dim Value As Object = Nothing

        Try
            ' Passing False opens the key read-only, and OpenSubKey returns Nothing when the path
            ' does not exist; the next line then throws NullReferenceException, which is caught
            ' below, so a missing key shows an error box and yields 0.
            Key = Registry.CurrentUser.OpenSubKey("Software\" & organization & "\" & product & "\" & program, False)
            Value = Key.GetValue(valueName)
            ' And does not short-circuit, so IsNumeric is evaluated even when Value is Nothing;
            ' IsNumeric(Nothing) is False, so a missing value reaches the Else branch and returns
            ' 0 with no message. A string value such as "42" also passes and is converted.
            If Value IsNot Nothing And IsNumeric(Value) Then
                ' The value is fetched a second time rather than reusing Value. CInt rounds
                ' fractional text to the nearest integer with ties to even, so "2.5" gives 2 and
                ' "3.5" gives 4; a number beyond Integer range raises OverflowException, which is
                ' not among the Catch clauses below and so reaches the caller.
                ReturnVal = CInt(Key.GetValue(valueName))
            Else
                ' A stored 0, a missing value and a non-numeric value all come back as the same 0.
                ReturnVal = 0
            End If
        Catch ex As Security.SecurityException
            ExMessage = ex.Message
            ReturnVal = 0
        Catch ex As UnauthorizedAccessException
            ExMessage = ex.Message
            ReturnVal = 0
        Catch ex As Win32Exception
            ExMessage = ex.Message
            ReturnVal = 0
        Catch ex As NullReferenceException
            ExMessage = ex.Message
            ReturnVal = 0
        Finally
            If Key IsNot Nothing Then
                Key.Close()
            End If
            ' Finally also runs on success, so the box appears only when one of the Catch clauses
            ' set ExMessage.
            If Not String.IsNullOrEmpty(ExMessage) Then
                MessageBox.Show("An error has occurred in procedure ""GetNumericValue""" & vbNewLine & _
                                "The system returned the following information:" & vbNewLine & ExMessage, _
                                 g_DisplayProductTitle, _
                                 MessageBoxButtons.OK, _
                                 MessageBoxIcon.Error)
            End If
        End Try
        Return ReturnVal
    End Function

    ''' <summary>
    ''' Reads a registry value and returns the value
    ''' </summary>
    ''' <param name="organization">Pointer to Company folder</param>
    ''' <param name="product">Pointer to Product folder</param>
    ''' <param name="program">Pointer to Program folder</param>
    ''' <param name="valueName">Name of registry value</param>
    ''' <returns>The string contents of the registry folder</returns>
    ''' <remarks>If an error occurs the message is displayed and an empty string is returned</remarks>
    Friend Function GetStringValue(ByVal organization As String, ByVal product As String, ByVal program As String, ByVal valueName As String) As String
        Dim Key As RegistryKey = Nothing
        Dim Value As Object = Nothing
        Dim ExMessage As String = ""
        Dim ReturnVal As String = ""

        Try
            ' This is the same read-only open as in GetNumericValue: a missing key throws
            ' NullReferenceException at GetValue, which is reported and turned into an empty
            ' string.
            Key = Registry.CurrentUser.OpenSubKey("Software\" & organization & "\" & product & "\" & program, False)
            Value = Key.GetValue(valueName)
            ' A missing value returns "" silently, so callers cannot tell an absent value from an
            ' empty one. Other value kinds are converted with ToString, so a DWORD holding 5 comes
            ' back as "5".
            If Value IsNot Nothing Then
                ReturnVal = Key.GetValue(valueName).ToString
            Else
                ReturnVal = ""
            End If
        Catch ex As Security.SecurityException
            ExMessage = ex.Message
            ReturnVal = ""
        Catch ex As UnauthorizedAccessException
            ExMessage = ex.Message
            ReturnVal = ""
        Catch ex As Win32Exception
            ExMessage = ex.Message
            ReturnVal = ""
        Catch ex As NullReferenceException
            ExMessage = ex.Message
            ReturnVal = ""
        Finally
            If Key IsNot Nothing Then
                Key.Close()
            End If
            If Not String.IsNullOrEmpty(ExMessage) Then
                MessageBox.Show("An error has occurred in procedure ""GetStringValue""" & vbNewLine & _
                                "The system returned the following information:" & vbNewLine & ExMessage, _
                                 g_DisplayProductTitle, _
                                 MessageBoxButtons.OK, _
                                 MessageBoxIcon.Error)
            End If
        End Try
        Return ReturnVal
    End Function

    ''' <summary>
    ''' Writes a numeric registry value
    ''' </summary>
    ''' <param name="organization">Pointer to Company folder</param>
    ''' <param name="product">Pointer to Product folder</param>
    ''' <param name="program">Pointer to Program folder</param>
    ''' <param name="valueName">Name of registry value</param>
    ''' <param name="data">data to write (numeric)</param>
    ''' <returns>True if value written okay; false otherwise</returns>
    ''' <remarks>If an error occurs the message is displayed and false is returned</remarks>
    Friend Function SetNumericValue(ByVal organization As String, ByVal product As String, ByVal program As String, ByVal valueName As String, ByVal data As Integer) As Boolean
        Dim Key As RegistryKey = Nothing
        Dim ExMessage As String = ""
        Dim ReturnVal As Boolean = False

        Try
            ' CreateSubKey opens the key for writing and creates any missing levels of the path,
            ' so this write does not depend on CreateKey having run first.
            Key = Registry.CurrentUser.CreateSubKey("Software\" & organization & "\" & product & "\" & program)
            If IsNumeric(data) Then
                ' Stored as REG_DWORD, which GetNumericValue reads back through IsNumeric and CInt
                ' as the same Integer.
                Key.SetValue(valueName, data, RegistryValueKind.DWord)
                ReturnVal = True
            Else
                ReturnVal = False
            End If
        Catch ex As Security.SecurityException
            ExMessage = ex.Message
            ReturnVal = False
        Catch ex As UnauthorizedAccessException
            ExMessage = ex.Message
            ReturnVal = False
        Catch ex As Win32Exception
            ExMessage = ex.Message
            ReturnVal = False
        Catch ex As NullReferenceException
            ExMessage = ex.Message
            ReturnVal = False
        Finally
            If Key IsNot Nothing Then
                Key.Close()
            End If
            If Not String.IsNullOrEmpty(ExMessage) Then
                MessageBox.Show("An error has occurred in procedure ""SetNumericValue""" & vbNewLine & _
                                "The system returned the following information:" & vbNewLine & ExMessage, _
                                 g_DisplayProductTitle, _
                                 MessageBoxButtons.OK, _
                                 MessageBoxIcon.Error)
            End If
        End Try
        Return ReturnVal
    End Function

    ''' <summary>
    ''' Writes a string registry value
    ''' </summary>
    ''' <param name="organization">Pointer to Company folder</param>
    ''' <param name="product">Pointer to Product folder</param>
    ''' <param name="program">Pointer to Program folder</param>
    ''' <param name="valueName">Name of registry value</param>
    ''' <param name="data">data to write (string)</param>
    ''' <returns>True if value written okay; false otherwise</returns>
    ''' <remarks>If an error occurs the message is displayed and false is returned</remarks>
    Friend Function SetStringValue(ByVal organization As String, ByVal product As String, ByVal program As String, ByVal valueName As String, ByVal data As String) As Boolean
        Dim Key As RegistryKey = Nothing
        Dim ExMessage As String = ""
        Dim ReturnVal As Boolean = False

        Try
            ' Opens or creates the key writable, as SetNumericValue does.
            Key = Registry.CurrentUser.CreateSubKey("Software\" & organization & "\" & product & "\" & program)
            ' Nothing or empty data still writes an empty string value but returns False, so False
            ' here means either empty input or a caught exception. CreateRegValues uses this to
            ' create the Temperature value empty, and it ignores the result.
            If Not String.IsNullOrEmpty(data) Then
                Key.SetValue(valueName, data, RegistryValueKind.String)
                ReturnVal = True
            Else
                Key.SetValue(valueName, "", RegistryValueKind.String)
                ReturnVal = False
            End If
        Catch ex As Security.SecurityException
            ExMessage = ex.Message
            ReturnVal = False
        Catch ex As UnauthorizedAccessException
            ExMessage = ex.Message
            ReturnVal = False
        Catch ex As Win32Exception
            ExMessage = ex.Message
            ReturnVal = False
        Catch ex As NullReferenceException
            ExMessage = ex.Message
            ReturnVal = False
        Finally
            If Key IsNot Nothing Then
                Key.Close()
            End If
            If Not String.IsNullOrEmpty(ExMessage) Then
                MessageBox.Show("An error has occurred in procedure ""SetStringValue""" & vbNewLine & _
                                "The system returned the following information:" & vbNewLine & ExMessage, _
                                 g_DisplayProductTitle, _
                                 MessageBoxButtons.OK, _
                                 MessageBoxIcon.Error)
            End If
        End Try
        Return ReturnVal
    End Function

    ''' <summary>
    ''' Will create a registry key if it does not exist
    ''' </summary>
    ''' <param name="organization">company name</param>
    ''' <param name="product">product name</param>
    ''' <param name="key">key to create</param>
    ''' <remarks>If an error occurs the message is displayed.</remarks>
    Friend Sub CreateKey(ByVal organization As String, ByVal product As String, ByVal key As String)
        Dim Key1 As RegistryKey = Nothing
        Dim ExMessage As String = ""

        Try
            ' CreateSubKey creates every missing level and only opens the key when it already
            ' exists, so repeated calls leave an existing key and its values unchanged; the
            ' returned handle is closed straight away and no values are written.
            Key1 = Registry.CurrentUser.CreateSubKey("Software\" & organization & "\" & product & "\" & key)
        Catch ex As Security.SecurityException
            ExMessage = ex.Message
        Catch ex As UnauthorizedAccessException
            ExMessage = ex.Message
        Catch ex As Win32Exception
            ExMessage = ex.Message
        Catch ex As NullReferenceException
            ExMessage = ex.Message
        Finally
            If Key1 IsNot Nothing Then
                Key1.Close()
            End If
            If Not String.IsNullOrEmpty(ExMessage) Then
                MessageBox.Show("An error has occurred in procedure ""CreateKey""" & vbNewLine & _
                                "The system returned the following information:" & vbNewLine & ExMessage, _
                                 g_DisplayProductTitle, _
                                 MessageBoxButtons.OK, _
                                 MessageBoxIcon.Error)
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Creates the four group subkeys named in g_RegistryKeys, so SetRegistryDescriptions must have
    ''' run, or the names are still Nothing. It returns True even when CreateKey showed an error,
    ''' because CreateKey reports through a message box and returns nothing. Only exceptions outside
    ''' the four types CreateKey catches reach this handler and give False.
    ''' </summary>
    Friend Function CreateRegKeys() As Boolean
        Try
            CreateKey(g_Company, g_Product, g_RegistryKeys.LocationsKey)
            CreateKey(g_Company, g_Product, g_RegistryKeys.SystemKey)
            CreateKey(g_Company, g_Product, g_RegistryKeys.TWCCurrentConditionsKey)
            CreateKey(g_Company, g_Product, g_RegistryKeys.WeatherValidKey)

            Return True
        Catch ex As Exception
            MsgBox("CreateRegKeys: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes the initial settings under each group subkey, using the description strings as value
    ''' names, so SetRegistryDescriptions must have run and g_CommonFolders must already hold the
    ''' paths. Every call overwrites the existing value, so running this again resets any changed
    ''' settings to these defaults. SetStringValue results are ignored, so an empty path or a
    ''' reported write failure still ends in True.
    ''' </summary>
    Friend Function CreateRegValues() As Boolean
        Try
            ' The twenty Locations values pair each LocateDesc name with the matching
            ' CommonFolders path; an unset path is written as an empty string and makes that call
            ' return False unnoticed.
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.AppDataFolderDescription, g_CommonFolders.AppDataFolder)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.CommonAppDataFolderDescription, g_CommonFolders.CommonAppDataFolder)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.BackupFolderDescription, g_CommonFolders.Backup)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.CelsiusFolderDescription, g_CommonFolders.Celsius)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.ClockFolderDescription, g_CommonFolders.Clocks)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.CompanyFolderDescription, g_CommonFolders.Company)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.DefaultClockFileDescription, g_CommonFolders.DefaultClockFile)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.FahrenheitFolderDescription, g_CommonFolders.Fahrenheit)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.LogsFolderDescription, g_CommonFolders.Logs)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.PlaylistFolderDescription, g_CommonFolders.Playlists)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.ProductErrorLogDescription, g_CommonFolders.ProductErrorLog)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.ProductFolderDescription, g_CommonFolders.Product)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.ProgramFilesDescription, g_CommonFolders.ProgramFiles)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.ProgramLogDescription, g_CommonFolders.ProgramLog)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.RDSFolderDescription, g_CommonFolders.RDS)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.ReportsFolderDescription, g_CommonFolders.Reports)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.RestoreFolderDescription, g_CommonFolders.Restore)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.TempFolderDescription, g_CommonFolders.Temp)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.Time12hrFolderDescription, g_CommonFolders.Time12)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.Time24hrFolderDescription, g_CommonFolders.Time24)
            ' System options are all stored as strings, including LocalTime as the text "True", so
            ' GetStringValue returns "True" rather than a Boolean and GetNumericValue would return
            ' 0 for it.
            SetStringValue(g_Company, g_Product, g_RegistryKeys.SystemKey, g_SystemOptionsDescriptions.CelsiusExtDescription, ".wma")
            SetStringValue(g_Company, g_Product, g_RegistryKeys.SystemKey, g_SystemOptionsDescriptions.FahrenheitExtDescription, ".wma")
            SetStringValue(g_Company, g_Product, g_RegistryKeys.SystemKey, g_SystemOptionsDescriptions.LocalTimeDescription, "True")
            SetStringValue(g_Company, g_Product, g_RegistryKeys.SystemKey, g_SystemOptionsDescriptions.Time12HrExtDescription, ".wma")
            SetStringValue(g_Company, g_Product, g_RegistryKeys.SystemKey, g_SystemOptionsDescriptions.Time24HrExtDescription, ".wma")
            ' Writing "" makes SetStringValue return False while still creating the value.
            SetStringValue(g_Company, g_Product, g_RegistryKeys.TWCCurrentConditionsKey, g_TWCCurrentConditionsDescriptions.TemperatureDescription, "")
            ' Weather validity starts as the text "False", not as a DWORD.
            SetStringValue(g_Company, g_Product, g_RegistryKeys.WeatherValidKey, g_WeatherValidDescriptions.TWCWeatherValidDescription, "False")

            Return True
        Catch ex As Exception
            MsgBox("CreateRegValues: " & ex.Message)
            Return False
        End Try
    End Function

End Module
