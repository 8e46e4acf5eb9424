' Persists the program's folder and file locations as string values under
' HKEY_CURRENT_USER\Software\<company>\<product>\<subkey>, and reads them back along with a
' weather-valid flag. SetRegistryDescriptions fills the shared global key names and value names,
' and ReadRegistry and WriteRegistry then use those names to build every registry path, so it must
' run before either. Each read or write goes through GetStringValue or SetStringValue, which open,
' use and close one key per call.
Imports Microsoft.Win32
Module RegistryModule

    ''' <summary>
    ''' These two fields supply the company and product path parts only for the weather-valid read
    ''' in ReadRegistry. The location values use g_Company and g_Product instead, so the two reads
    ''' can land under different registry subtrees.
    ''' </summary>
    Private _CompanyName As String = "QuasaZo"
    Private _ProductName As String = "DJPro"

    ''' <summary>
    ''' The strings assigned here become the subkey names and value names in the registry. Changing
    ''' one makes later reads miss values stored under the old name, and those reads come back
    ''' empty.
    ''' </summary>
    Public Sub SetRegistryDescriptions()

        Try
            ' LocationsKey is the subkey that holds every location value, and WeatherValidKey is
            ' the subkey that holds the weather flag.
            g_RegistryKeys.LocationsKey = "Locations"
            g_RegistryKeys.TWCCurrentConditionsKey = "TWC Current Conditions"
            g_RegistryKeys.WeatherValidKey = "Weather Valid"

            g_LocationDescriptions.AppDataFolderDescription = "Application Data Folder"
            g_LocationDescriptions.CommonAppDataFolderDescription = "Common Application Data Folder"
            g_LocationDescriptions.CelsiusFolderDescription = "Celsius Folder"
            g_LocationDescriptions.FahrenheitFolderDescription = "Fahrenheit Folder"
            g_LocationDescriptions.LogsFolderDescription = "Logs Folder"
            g_LocationDescriptions.PlaylistFolderDescription = "Playlist Folder"
            g_LocationDescriptions.ProductErrorLogDescription = "Product Error Log"
            g_LocationDescriptions.ProgramFilesDescription = "Program Files Folder"
            g_LocationDescriptions.ProgramLogDescription = "Program Log"
            g_LocationDescriptions.RDSFolderDescription = "RDS Folder"
            g_LocationDescriptions.Time12hrFolderDescription = "Time 12 Folder"
            g_LocationDescriptions.Time24hrFolderDescription = "Time 24 Folder"

            g_TWCCurrentConditionsDescriptions.TemperatureDescription = "Temperature"

            g_WeatherValidDescriptions.TWCWeatherValidDescription = "TWC Weather Valid"

        Catch ex As Exception
            MessageBox.Show("SetRegistryDescriptions : " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Retrieves a registry value. Uses HKEY_CURRENT_USER
    ''' </summary>
    Friend Function GetStringValue(ByVal organization As String, ByVal product As String, ByVal program As String, ByVal valueName As String) As String

        ' Only a failure caught below fills data, and a non-empty data is what triggers the error
        ' dialog in Finally.
        Dim key As RegistryKey = Nothing
        Dim returnValue As String = ""
        Dim data As String = ""
        Dim o As Object = Nothing

        Try

            ' The key opens read-only. For "A", "B" and "Locations" the path is
            ' Software\A\B\Locations. If that subkey does not exist, OpenSubKey returns Nothing,
            ' so the next line throws NullReferenceException and the function returns "" after
            ' showing the dialog.
            key = Registry.CurrentUser.OpenSubKey("Software\" & organization & "\" & product & "\" & program, False)
            o = key.GetValue(valueName)
            ' A missing value name gives Nothing rather than an exception, so an absent value
            ' returns "" silently, with no dialog. Callers therefore never receive Nothing from
            ' this function.
            If o IsNot Nothing Then
                returnValue = key.GetValue(valueName).ToString
            Else
                returnValue = ""
            End If

        Catch ex As Security.SecurityException
            data = ex.Message
            returnValue = ""
        Catch ex As UnauthorizedAccessException
            data = ex.Message
            returnValue = ""
        Catch ex As ComponentModel.Win32Exception
            data = ex.Message
            returnValue = ""
        Catch ex As NullReferenceException
            data = ex.Message
            returnValue = ""
        Finally
            ' The key is closed on every path, including after an exception.
            If key IsNot Nothing Then key.Close()
            If Not String.IsNullOrEmpty(data) Then
                MessageBox.Show("An error has occurred in procedure ""GetStringValue""" & vbNewLine &
                                "The system returned the following information:" & vbNewLine &
                                data, CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try

        Return returnValue

    End Function

    ''' <summary>
    ''' Writes a registry string value. Uses HKEY_CURRENT_USER
    ''' </summary>
    Friend Function SetStringValue(ByVal organization As String, ByVal product As String, ByVal program As String, ByVal valueName As String, ByVal data As String) As Boolean

        Dim key As RegistryKey = Nothing
        Dim ErrorData As String = ""
        Dim returnValue As Boolean = False

        Try

            ' CreateSubKey opens the key if it exists and otherwise creates each missing level of
            ' the path, so writing needs no prior setup.
            key = Registry.CurrentUser.CreateSubKey("Software\" & organization & "\" & product & "\" & program)
            ' An empty or Nothing value is still written, as an empty string. The function returns
            ' False in that case, so a False result does not by itself mean the write failed.
            If Not String.IsNullOrEmpty(data) Then
                ' The value is always stored as a plain string value, whatever the text contains.
                key.SetValue(valueName, data, RegistryValueKind.String)
                returnValue = True
            Else
                key.SetValue(valueName, "", RegistryValueKind.String)
                returnValue = False
            End If

        Catch ex As Security.SecurityException
            ErrorData = ex.Message
            returnValue = False
        Catch ex As UnauthorizedAccessException
            ErrorData = ex.Message
            returnValue = False
        Catch ex As ComponentModel.Win32Exception
            ErrorData = ex.Message
            returnValue = False
        Catch ex As NullReferenceException
            ErrorData = ex.Message
            returnValue = False
        Finally
            ' As in GetStringValue, the key is released before any error dialog is shown, and only
            ' the four listed exception types produce that dialog.
            If key IsNot Nothing Then key.Close()
            If Not String.IsNullOrEmpty(ErrorData) Then
                MessageBox.Show("An error has occurred in procedure ""SetStringValue""" & vbNewLine &
                                "The system returned the following information:" & vbNewLine &
                                ErrorData, CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try

        Return returnValue

    End Function

    ''' <summary>
    ''' Reads from the registry
    ''' </summary>
    Public Sub ReadRegistry()
        Dim weatherValid As String = ""
        Try

            ' Each location value that is missing or unreadable comes back as "". The matching
            ' g_Location field is therefore overwritten with an empty string, not left at its
            ' previous value.
            g_Location.AppDataFolder = GetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.AppDataFolderDescription)
            g_Location.CommonAppDataFolder = GetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.CommonAppDataFolderDescription)
            g_Location.CelsiusFolder = GetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.CelsiusFolderDescription)
            g_Location.FahrenheitFolder = GetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.FahrenheitFolderDescription)
            g_Location.LogsFolder = GetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.LogsFolderDescription)
            g_Location.PlaylistFolder = GetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.PlaylistFolderDescription)
            g_Location.ProductErrorLog = GetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.ProductErrorLogDescription)
            g_Location.ProgramFiles = GetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.ProgramFilesDescription)
            g_Location.ProgramLog = GetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.ProgramLogDescription)
            g_Location.RDSFolder = GetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.RDSFolderDescription)
            g_Location.Time12hrFolder = GetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.Time12hrFolderDescription)
            g_Location.Time24hrFolder = GetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.Time24hrFolderDescription)

            ' The value is lowercased and trimmed, so " True " becomes "true" and sets the flag.
            ' Anything other than "true" or "false", including an absent value that arrives as "",
            ' leaves the flag False.
            weatherValid = GetStringValue(_CompanyName, _ProductName, g_RegistryKeys.WeatherValidKey, g_WeatherValidDescriptions.TWCWeatherValidDescription).ToLower.Trim
            If weatherValid = "false" Then
                g_TwcWeatherValid.TWCWeatherValid = False
            ElseIf weatherValid = "true" Then
                g_TwcWeatherValid.TWCWeatherValid = True
            Else
                g_TwcWeatherValid.TWCWeatherValid = False
            End If

        Catch ex As Exception
            ' This catch only sees exceptions that GetStringValue lets through. The fields already
            ' assigned before the failure keep their new values.
            MessageBox.Show("ReadRegistry: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Writes to the registry
    ''' </summary>
    Public Sub WriteRegistry()
        Try

            ' Only the twelve location values are written, and the weather-valid flag is never
            ' saved by this module. Each call reports its own errors, and its return value is
            ' ignored, so an empty location simply clears the stored value.
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.AppDataFolderDescription, g_Location.AppDataFolder)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.CommonAppDataFolderDescription, g_Location.CommonAppDataFolder)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.CelsiusFolderDescription, g_Location.CelsiusFolder)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.FahrenheitFolderDescription, g_Location.FahrenheitFolder)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.LogsFolderDescription, g_Location.LogsFolder)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.PlaylistFolderDescription, g_Location.PlaylistFolder)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.ProductErrorLogDescription, g_Location.ProductErrorLog)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.ProgramFilesDescription, g_Location.ProgramFiles)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.ProgramLogDescription, g_Location.ProgramLog)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.RDSFolderDescription, g_Location.RDSFolder)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.Time12hrFolderDescription, g_Location.Time12hrFolder)
            SetStringValue(g_Company, g_Product, g_RegistryKeys.LocationsKey, g_LocationDescriptions.Time24hrFolderDescription, g_Location.Time24hrFolder)

        Catch ex As Exception
            ' This handler only receives exceptions that escape SetStringValue. Any writes made
            ' before the failure remain in the registry.
            MessageBox.Show("WriteRegistry: " & ex.Message)
        End Try

    End Sub

End Module
