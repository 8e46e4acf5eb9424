Option Explicit On
Option Strict On
Option Infer Off

Imports Microsoft.Win32

''' <summary>
''' Reads and writes the folder locations under HKEY_CURRENT_USER\Software\QuasaZo\DJPro. Each
''' helper reports its own errors with a message box and returns a fallback value instead of
''' throwing.
''' </summary>
Module RegistryModule

    ''' <summary>
    ''' These two names form the key path used by ReadRegistry and WriteRegistry, for example
    ''' Software\QuasaZo\DJPro\Locations.
    ''' </summary>
    Private _Company As String = "QuasaZo"
    Private _Product As String = "DJPro"

#Region "Registry All Products"

    ''' <summary>
    ''' Sets the descriptions used in the Registry for this application.
    ''' </summary>
    Public Sub SetRegistryDescriptions()
        ' Must run before ReadRegistry or WriteRegistry, which use these key and value names.
        ' After it runs, the Celsius folder is stored in the value "Celsius Folder" under
        ' Software\QuasaZo\DJPro\Locations.
        Try
            _RegistryKeys.LocationsKey = "Locations"
            _LocationDescriptions.CelsiusFolderDescription = "Celsius Folder"
            _LocationDescriptions.FahrenheitFolderDescription = "Fahrenheit Folder"
            _LocationDescriptions.Time12hrFolderDescription = "Time 12 Folder"
            _LocationDescriptions.Time24hrFolderDescription = "Time 24 Folder"
        Catch ex As Exception
            MessageBox.Show("SetRegistryDescriptions : " & ex.Message)
        End Try
    End Sub

#Region "Get Setting From Registry - Functions"

    ''' <summary>
    ''' Gets a setting from the registry.
    ''' </summary>
    ''' <param name="organization">The companies name for use in the registry key.</param>
    ''' <param name="product">The name of the product to create the setting for.</param>
    ''' <param name="program">The program the setting is for.</param>
    ''' <param name="valueName">The name of the setting.</param>
    ''' <returns>The value of the setting.</returns>
    ''' <remarks>This function returns values as an integer. Please check 
    ''' if the "ErrorMessage" variable has a value if a value of 
    ''' 0 is returned. This function can throw a registry key not 
    ''' found error if the key/value pair does not exist.</remarks>
    Friend Function GetNumericValue(ByVal organization As String, _
                                    ByVal product As String, _
                                    ByVal program As String, _
                                    ByVal valueName As String) As Integer
        Dim rkSubKey As RegistryKey = Nothing
        Dim objSetting As Object = Nothing
        ' ErrorMessage is local, so a caller learns of a failure only through the message box
        ' shown in Finally.
        Dim ErrorMessage As String = ""
        Try
            ' OpenSubKey returns Nothing for a missing key. GetValue on the next line then throws
            ' NullReferenceException, which is caught below, so a missing key shows an error box
            ' and returns 0.
            rkSubKey = Registry.CurrentUser.OpenSubKey("Software\" & organization & "\" & _
                                                       product & "\" & program, False)
            objSetting = rkSubKey.GetValue(valueName)
            ' Zero is returned alike for a stored zero, a missing or non-numeric value, and any
            ' caught failure. Numeric text is accepted too, so a string value "42" gives 42.
            If Not (objSetting Is Nothing) And _
                IsNumeric(objSetting) Then
                Return CInt(rkSubKey.GetValue(valueName))
            Else
                Return 0
            End If
        Catch SecEx As System.Security.SecurityException
            ErrorMessage = SecEx.Message
            Return 0
        Catch UAEx As UnauthorizedAccessException
            ErrorMessage = UAEx.Message
            Return 0
        Catch Win32Ex As ComponentModel.Win32Exception
            ErrorMessage = Win32Ex.Message
            Return 0
        Catch NullEx As NullReferenceException
            ErrorMessage = NullEx.Message
            Return 0
        Finally
            ' Runs after the return value is set, so the key is closed and any box is shown before
            ' the caller receives the result.
            If Not rkSubKey Is Nothing Then
                rkSubKey.Close()
            End If
            If Not String.IsNullOrEmpty(ErrorMessage) Then
                MessageBox.Show("An error has occurred in procedure ""GetNumericValue""" & vbNewLine & _
                                "The system returned the following information:" & vbNewLine & ErrorMessage, _
                                CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            End If
        End Try
    End Function

    ''' <summary>
    ''' Gets a setting from the registry.
    ''' </summary>
    ''' <param name="organization">The companies name for use in the registry key.</param>
    ''' <param name="product">The name of the product to create the setting for.</param>
    ''' <param name="program">The program the setting is for.</param>
    ''' <param name="valueName">The name of the setting.</param>
    ''' <returns>The value of the setting.</returns>
    ''' <remarks>This function returns values as a string. Please check 
    ''' if the "ErrorMessage" variable has a value if a null value or empty string 
    ''' is returned. This function can throw a registry key not 
    ''' found error if the key/value pair does not exist.</remarks>
    Friend Function GetStringValue(ByVal organization As String, _
                                   ByVal product As String, _
                                   ByVal program As String, _
                                   ByVal valueName As String) As String
        Dim rkSubKey As RegistryKey = Nothing
        Dim objSetting As Object = Nothing
        Dim ErrorMessage As String = ""
        Dim strValue As String = ""
        Try
            ' Same missing-key rule as GetNumericValue: an error box is shown and an empty string
            ' is returned.
            rkSubKey = Registry.CurrentUser.OpenSubKey("Software\" & organization & "\" & product _
                                                       & "\" & program, False)
            ' A missing value under an existing key returns an empty string without any message.
            objSetting = rkSubKey.GetValue(valueName)
            If Not (objSetting Is Nothing) Then
                ' Non-string values go through ToString, so a DWORD of 5 gives "5". Expandable
                ' strings come back with environment variables already expanded.
                strValue = rkSubKey.GetValue(valueName).ToString
                Return strValue
            Else
                strValue = ""
                Return strValue
            End If
        Catch SecEx As System.Security.SecurityException
            ErrorMessage = SecEx.Message
            strValue = ""
            Return strValue
        Catch UAEx As UnauthorizedAccessException
            ErrorMessage = UAEx.Message
            strValue = ""
            Return strValue
        Catch Win32Ex As ComponentModel.Win32Exception
            ErrorMessage = Win32Ex.Message
            strValue = ""
            Return strValue
        Catch NullEx As NullReferenceException
            ErrorMessage = NullEx.Message
            strValue = ""
            Return strValue
        Finally
            If Not rkSubKey Is Nothing Then
                rkSubKey.Close()
            End If
            If Not String.IsNullOrEmpty(ErrorMessage) Then
                MessageBox.Show("An error has occurred in procedure ""GetStringValue""" & vbNewLine & _
                                "The system returned the following information:" & vbNewLine & ErrorMessage, _
                                CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            End If
        End Try
    End Function

#End Region

#Region "Set Registry Setting - Functions"

    ''' <summary>
    ''' Stores a numeric setting into the registry.
    ''' </summary>
    ''' <param name="organization">The companies name for use in the registry key.</param>
    ''' <param name="product">The name of the product to create the setting for.</param>
    ''' <param name="program">The program the setting is for.</param>
    ''' <param name="valueName">The name of the setting.</param>
    ''' <param name="data">The value to be stored.</param>
    ''' <returns>True or False. True if the setting was created/modified, 
    ''' otherwise false. Please check if the "ErrorMessage" variable 
    ''' has a value if the value false is returned.</returns>
    ''' <remarks>Returns the boolean value true if the 
    ''' value was saved.</remarks>
    Friend Function SetNumericValue(ByVal organization As String, _
                                    ByVal product As String, _
                                    ByVal program As String, _
                                    ByVal valueName As String, _
                                    ByVal data As Integer) As Boolean
        Dim rkSubKey As RegistryKey = Nothing
        Dim ErrorMessage As String = ""
        Try
            ' CreateSubKey opens the key for writing and creates any missing parent keys.
            rkSubKey = Registry.CurrentUser.CreateSubKey("Software\" & organization & "\" & _
                                                          product & "\" & _
                                                          program)
            If IsNumeric(data) Then
                ' Stored as a 32-bit DWORD value.
                rkSubKey.SetValue(valueName, data, RegistryValueKind.DWord)
                Return True
            Else
                Return False
            End If
        Catch SecEx As System.Security.SecurityException
            ErrorMessage = SecEx.Message
            Return False
        Catch UAEx As UnauthorizedAccessException
            ErrorMessage = UAEx.Message
            Return False
        Catch Win32Ex As ComponentModel.Win32Exception
            ErrorMessage = Win32Ex.Message
            Return False
        Catch NullEx As NullReferenceException
            ErrorMessage = NullEx.Message
            Return False
        Finally
            If Not rkSubKey Is Nothing Then
                rkSubKey.Close()
            End If
            If Not String.IsNullOrEmpty(ErrorMessage) Then
                MessageBox.Show("An error has occurred in procedure ""SetNumericValue""" & vbNewLine & _
                                "The system returned the following information:" & vbNewLine & _
                                ErrorMessage, CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Function

    ''' <summary>
    ''' Stores a string setting into the registry.
    ''' </summary>
    ''' <param name="organization">The companies name for use in the registry key.</param>
    ''' <param name="product">The name of the product to create the setting for.</param>
    ''' <param name="program">The program the setting is for.</param>
    ''' <param name="valueName">The name of the setting.</param>
    ''' <param name="data">The value to be stored.</param>
    ''' <returns>True or False. True if the setting was created/modified, 
    ''' otherwise false. Please check if the "ErrorMessage" variable 
    ''' has a value if the value false is returned.</returns>
    ''' <remarks>Returns the boolean value true if the 
    ''' value was saved.</remarks>
    Friend Function SetStringValue(ByVal organization As String, _
                                   ByVal product As String, _
                                   ByVal program As String, _
                                   ByVal valueName As String, _
                                   ByVal data As String) As Boolean
        Dim rkSubKey As RegistryKey = Nothing
        Dim ErrorMessage As String = ""
        Try
            rkSubKey = Registry.CurrentUser.CreateSubKey("Software\" & organization & "\" & _
                                                         product & "\" & _
                                                         program)
            ' Nothing or empty data still writes an empty string but returns False, so False does
            ' not mean nothing was written.
            If Not String.IsNullOrEmpty(data) Then
                rkSubKey.SetValue(valueName, data, RegistryValueKind.String)
                Return True
            Else
                rkSubKey.SetValue(valueName, "", RegistryValueKind.String)
                Return False
            End If
        Catch SecEx As System.Security.SecurityException
            ErrorMessage = SecEx.Message
            Return False
        Catch UAEx As UnauthorizedAccessException
            ErrorMessage = UAEx.Message
            Return False
        Catch Win32Ex As ComponentModel.Win32Exception
            ErrorMessage = Win32Ex.Message
            Return False
        Catch NullEx As NullReferenceException
            ErrorMessage = NullEx.Message
            Return False
        Finally
            If Not rkSubKey Is Nothing Then
                rkSubKey.Close()
            End If
            If Not String.IsNullOrEmpty(ErrorMessage) Then
                MessageBox.Show("An error has occurred in procedure ""SetStringValue""" & vbNewLine & _
                                "The system returned the following information:" & vbNewLine & _
                                ErrorMessage, CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Function

#End Region

#Region "Read and Write Registry from Settings"
    ''' <summary>
    ''' Each of the four reads is separate. With no Locations key yet, each read shows its own error
    ''' box and leaves that folder empty.
    ''' </summary>
    Sub ReadRegistry()

        Dim defaultValue As String = ""

        Try
            _Location.CelsiusFolder = RegistryModule.GetStringValue(_Company, _Product, _RegistryKeys.LocationsKey, _LocationDescriptions.CelsiusFolderDescription)
            _Location.FahrenheitFolder = RegistryModule.GetStringValue(_Company, _Product, _RegistryKeys.LocationsKey, _LocationDescriptions.FahrenheitFolderDescription)
            _Location.Time12hrFolder = RegistryModule.GetStringValue(_Company, _Product, _RegistryKeys.LocationsKey, _LocationDescriptions.Time12hrFolderDescription)
            _Location.Time24hrFolder = RegistryModule.GetStringValue(_Company, _Product, _RegistryKeys.LocationsKey, _LocationDescriptions.Time24hrFolderDescription)

        Catch ex As Exception
            MessageBox.Show("ReadRegistry: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Return values are ignored, and an empty folder overwrites the stored value with an empty
    ''' string. SetStringValue shows its own error box for the failures it catches.
    ''' </summary>
    Sub WriteRegistry()
        Try
            'Settings
            RegistryModule.SetStringValue(_Company, _Product, _RegistryKeys.LocationsKey, _LocationDescriptions.CelsiusFolderDescription, _Location.CelsiusFolder)
            RegistryModule.SetStringValue(_Company, _Product, _RegistryKeys.LocationsKey, _LocationDescriptions.FahrenheitFolderDescription, _Location.FahrenheitFolder)
            RegistryModule.SetStringValue(_Company, _Product, _RegistryKeys.LocationsKey, _LocationDescriptions.Time12hrFolderDescription, _Location.Time12hrFolder)
            RegistryModule.SetStringValue(_Company, _Product, _RegistryKeys.LocationsKey, _LocationDescriptions.Time24hrFolderDescription, _Location.Time24hrFolder)

        Catch ex As Exception
            MessageBox.Show("WriteRegistry: " & ex.Message)
        End Try
    End Sub
#End Region

#End Region


End Module
