' Fills a read-only weather display from the shared CurWX observation, whose fields are all
' treated as strings. On load the form sets its caption and calls LoadData, which is public so
' callers can refill the labels after CurWX changes. Missing values arrive as an empty string or
' "NA" and are shown as N/A. A condition image is read from the application folder only when
' gblnImagePresent is set. Any error is reported in a message box rather than thrown.
Option Strict Off
Option Explicit On

Friend Class WeatherForm
	Inherits System.Windows.Forms.Form

	Private Sub WeatherForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		Try

			Me.Text = My.Application.Info.Title & " Version " & CStr(My.Application.Info.Version.Major) & "." & CStr(My.Application.Info.Version.Minor)

			LoadData()
			
		Catch ex As Exception

			MessageBox.Show("An error has occurred in procedure""WeatherForm""" & vbCrLf & "The system returned the following information:" & vbCrLf & "Source: " & ex.Source & vbCrLf & "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
			
		End Try

	End Sub

	Public Sub LoadData()

		Try

			lblObsStation.Text = " " & CurWX.StationLocation
			lblConditions.Text = CurWX.StationWeather

			'Disaplay Temperature, Windchill and Heat Index
			'Display empty strings
			If InStr(CurWX.WindchillString, "F") > 0 Then
				' Wind chill is tested before heat index, so it wins when both strings contain an
				' F. The N/A check for temperature runs only when neither string does.
				lblTemperature.Text = "Temperature: " & CurWX.TempF & "°F" & " (" & CurWX.TempC & "°C), Wind Chill " & CurWX.WindchillF & "°F (" & CurWX.WindchillC & "°C)"
			ElseIf InStr(CurWX.HeatIndexString, "F") > 0 Then 
				lblTemperature.Text = "Temperature: " & CurWX.TempF & "°F" & " (" & CurWX.TempC & "°C), Heat Index " & CurWX.HeatIndexF & "°F (" & CurWX.HeatIndexC & "°C)"
			ElseIf (CurWX.TempF = "") Or (CurWX.TempF = "NA") Then
				lblTemperature.Text = "Temperature: N/A"
			Else
				lblTemperature.Text = "Temperature: " & CurWX.TempF & "°F" & " (" & CurWX.TempC & "°C)"
			End If
			If (CurWX.RelativeHumidity = "") Or (CurWX.RelativeHumidity = "NA") Then
				lblHumidity.Text = "Humidity: N/A"
			Else
				lblHumidity.Text = "Humidity: " & CurWX.RelativeHumidity & "%"
			End If
			If (CurWX.DewpointF = "") Or (CurWX.DewpointF = "NA") Then
				lblDewPoint.Text = "Dew Point: N/A"
			Else
				lblDewPoint.Text = "Dew Point: " & CurWX.DewpointF & "°F" & " (" & CurWX.DewpointC & "°C)"
			End If

			'Display empty strings
			If CurWX.WindMph = "0" Then
				' The test is an exact string match, so "0.0" is not treated as calm and falls
				' through to the numeric branch.
				lblWind.Text = "Wind: Calm"
			ElseIf (CurWX.WindMph = "") Or (CurWX.WindMph = "NA") Then
				lblWind.Text = "Wind: N/A"
			Else
				' CShort converts the speed, so "7.6" becomes 8. Text that is not numeric throws
				' here, and the labels after this one keep their old text.
				lblWind.Text = "Wind: " & CurWX.WindDir & " at " & Math.Round(CShort(CurWX.WindMph), 0) & " mph"
			End If
			If (CurWX.WindGustMPH = "NA") Or (CurWX.WindGustMPH = "") Then
				lblWindGust.Text = "No Wind Gusts"
			Else
				lblWindGust.Text = "Wind Gust: " & CurWX.WindGustMPH & " mph"
			End If
			If (CurWX.PressureIN = "") Or (CurWX.PressureIN = "NA") Then
				lblBarometer.Text = "Barometer: N/A"
			Else
				lblBarometer.Text = "Barometer: " & CurWX.PressureIN & " inches" & " (" & CurWX.PressureMB & " mb)"
			End If
			If (CurWX.VisibilityMI = "") Or (CurWX.VisibilityMI = "NA") Then
				lblVisibility.Text = "Visibility: N/A"
			Else
				lblVisibility.Text = "Visibility: " & CurWX.VisibilityMI & " miles"
			End If
			If (CurWX.StationID = "") Or (CurWX.StationID = "NA") Then
				lblStationID.Text = "Station ID: N/A"
			Else
				lblStationID.Text = "Station ID: " & CurWX.StationID
			End If
			If (CurWX.ObservationTime = "") Or (CurWX.ObservationTime = "NA") Then
				lblObsTime.Text = "N/A"
			Else
				lblObsTime.Text = CurWX.ObservationTime
			End If

			If gblnImagePresent = True Then                
				Dim ImageFileName As String
				' The file name is appended with no separator added, so gstrFileName must carry
				' its own leading separator.
				ImageFileName = My.Application.Info.DirectoryPath & gstrFileName
				picConditions.Image = Image.FromFile(ImageFileName)
			End If
		Catch ex As Exception

			' Reached on the first failure, so labels set before it keep their new values.
			MessageBox.Show("An error has occurred in procedure""LoadData""" & vbCrLf & "The system returned the following information:" & vbCrLf & "Source: " & ex.Source & vbCrLf & "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
		
		End Try

	End Sub

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
	End Sub

    
End Class
