' Reads the current temperature for the weather data from the registry through GetStringValue,
' under fixed company and product names, and stores it in g_TWCCurrentConditions.Temperature.
Imports System.Deployment.Application
Imports Microsoft.Win32
Imports Player.RegistryModule

Module ReadWeather
    Dim _CompanyName As String = "QuasaZo"
    Dim _ProductName As String = "DJPro"

#Region "The Weather Channel - Current Conditions"
    Public Sub ReadTWCWeather()
        g_TWCCurrentConditions.Temperature = GetStringValue(_CompanyName, _ProductName, g_RegistryKeys.TWCCurrentConditionsKey, g_TWCCurrentConditionsDescriptions.TemperatureDescription)
    End Sub
#End Region

End Module
