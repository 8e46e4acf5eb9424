Option Explicit On
Option Strict On
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Module RegistryModule
    
    ''' <summary>
    ''' The assembly's company (QuasaZo), so weather values go under Software\QuasaZo\DJPro, where
    ''' the Player reads them, whatever SetCompany chose.
    ''' </summary>
    Private _CompanyName As String = g_CompanyName
    Private _ProductName As String = "DJPro"
    
    ''' <summary>
    ''' Writes under HKEY_CURRENT_USER\Software\organization\product\program, creating missing keys.
    ''' Returns False for empty or Nothing data even though an empty string is still written.
    ''' Exceptions other than the four caught here reach the caller.
    ''' </summary>
    Friend Function SetStringValue(ByVal organization As String, ByVal product As String, ByVal program As String, ByVal valueName As String, ByVal data As String) As Boolean
        ' Used to Set String Values.... does not overwite readonly regkeys
        Dim Registry As Microsoft.Win32.RegistryKey = Nothing
        Dim ErrorMessage As String = ""
        Dim Success As Boolean = False
        Try
            Registry = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\" & organization & "\" & product & "\" & program)
            If Not String.IsNullOrEmpty(data) Then
                Registry.SetValue(valueName, data, RegistryValueKind.String)
                Success = True
            Else
                Registry.SetValue(valueName, "", RegistryValueKind.String)
                Success = False
            End If
        Catch SecurityExp As System.Security.SecurityException
            ErrorMessage = SecurityExp.Message
            Success = False
        Catch UnauthorizedExp As UnauthorizedAccessException
            ErrorMessage = UnauthorizedExp.Message
            Success = False
        Catch ApplicationExp As ComponentModel.Win32Exception
            ErrorMessage = ApplicationExp.Message
            Success = False
        Catch NullRefExp As NullReferenceException
            ErrorMessage = NullRefExp.Message
            Success = False
        Finally
            ' Registry stays Nothing if CreateSubKey threw, so Close runs only on a key that was
            ' opened.
            If Registry IsNot Nothing Then
                Registry.Close()
            End If
        End Try
        Return Success
    End Function
    
    Public Sub WriteWeatherRegistry()
        '#############################################################################################
        '# value = temperature is set in RefreshWeatherParameters() here for convenience for ppl     #
        '# who need this valued written to the reg file.                                             #
        '# Parameter "Weather Valid" = true indicates the connection and value of the temperature is #
        '# good and false indicates failure.                                                         #
        '#############################################################################################
        Dim temp As Integer
        Dim WeatherValid As Boolean

        Try
            If IsNumeric(CurWX.TempF) Then
                WeatherValid = True
                temp = CInt(CurWX.TempF)
            End If

            ' CInt rounds half to even, so 72.5 is written as "72" and 73.5 as "74".
            SetStringValue(_CompanyName, _ProductName, "TWC Current Conditions", "Temperature", CStr(temp))
            ' CStr writes "True" or "False". WeatherValid stays False when TempF is not numeric.
            SetStringValue(_CompanyName, _ProductName, "Weather Valid", "TWC Weather Valid", CStr(WeatherValid))
        Catch Ex As Exception
            MessageBox.Show("WriteWeatherRegistry: " & Ex.Message, g_DisplayProductTitle & " Weather", MessageBoxButtons.OK, MessageBoxIcon.Error) 'Unexpected error occured
        End Try
    End Sub

End Module
