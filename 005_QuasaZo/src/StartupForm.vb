' Runs as a hidden tray application that fetches weather station data and shows the current
' temperature as a coloured notification-area icon with a conditions tooltip. On load it hides the
' form, prepares the registry descriptions, runs first-use setup if the settings key is absent,
' and reads the registry, all before the timer, power hook and first fetch. Three paths refresh
' the data: startup, resume from sleep, and a timer tick at quarter past the hour. Each one calls
' GetStationData, then UpdateIcon and WriteWeatherRegistry only when the fetch succeeds.
' UpdateIcon picks an image by temperature from the chosen colour's image list, and CreateIcon
' turns it into a standalone icon.
Option Strict On
Option Explicit On
Option Infer Off

Imports Microsoft.Win32
Imports System.Windows.Forms

Public Class StartupForm
#Region "Form Event Procedures"
    Private Sub StartupForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Hide()
            Call SetRegistryDescriptions()
            Call SetCompany()
            ' The key is opened read-only just to test whether it exists, so it is closed again at
            ' once when found.
            Dim objRegCheck As RegistryKey = Registry.CurrentUser.OpenSubKey(strRegKey, False)

            If objRegCheck Is Nothing Then
                'First time application has been used
                Call FirstTimeUse()
            Else
                objRegCheck.Close()
            End If

            ' This runs after the first-use branch, whichever way it went, and before Options.URL
            ' is read below.
            Call ReadRegistry()                                                             'Get the information from the Registry
            Me.TimerGetData.Enabled = True
            AddHandler Microsoft.Win32.SystemEvents.PowerModeChanged, AddressOf SystemEvents_PowerModeChanged
            myNotifyIcon.ContextMenuStrip = menuTray
            myNotifyIcon.Icon = My.Resources.NOAA_All_No_Background
            myNotifyIcon.Text = My.Application.Info.Title & " Initializing, Please Wait."
            myNotifyIcon.Visible = True
            ' If this fetch fails, the tray keeps the default icon and the "Initializing" tooltip,
            ' and the weather window is not shown even when StartTray is False.
            If GetStationData(Options.URL, CurWX) = True Then
                Call UpdateIcon()
                WriteWeatherRegistry()
                'Determine if the user wants the main window displayed on startup
                If Options.StartTray = False Then
                    WeatherForm.Show()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("An error has occurred in procedure""frmStartup_Load""" & vbCrLf & "The system returned the following information:" & vbCrLf & "Source: " & ex.Source & vbCrLf & "Description: " & ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "System Event Procedures"
    Private Sub SystemEvents_PowerModeChanged(ByVal sender As Object, ByVal e As PowerModeChangedEventArgs)
        ' The enum's name is compared as text, so only Resume triggers a refresh, while Suspend
        ' and StatusChange are ignored.
        If e.Mode.ToString() = "Resume" Then
            If GetStationData(Options.URL, CurWX) = True Then
                Call UpdateIcon()
                WriteWeatherRegistry()
            End If
        End If
    End Sub
#End Region

#Region "Timer Event Procedures"
    Private Sub TimerGetData_Tick(ByVal eventSender As System.Object, _
                              ByVal eventArgs As System.EventArgs) _
                              Handles TimerGetData.Tick
        'Refresh the weather once an hour, at a quarter past the hour
        If Minute(Now()) = 15 And Second(Now()) = 0 Then
            If GetStationData(Options.URL, CurWX) = True Then
                Call UpdateIcon()
                WriteWeatherRegistry()
            End If
        End If
    End Sub
#End Region

#Region "TrayMenu Event Procedures"
    Private Sub menuTrayAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuTrayAbout.Click
        AboutDialog.ShowDialog()
    End Sub

    Private Sub menuTraySetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuTraySetup.Click
        SetupForm.Show()
    End Sub

    Private Sub menuTrayWeather_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuTrayWeather.Click
        WeatherForm.Show()
    End Sub

    Private Sub menuTrayExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuTrayExit.Click
        Call Shutdown()
    End Sub

    Private Sub myNotifyIcon_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles myNotifyIcon.MouseClick
        'To display the right-click context menu.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            menuTray.Visible = True
        End If
    End Sub

    Private Sub myNotifyIcon_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myNotifyIcon.DoubleClick
        WeatherForm.Show()
    End Sub
#End Region

    ''' <summary>
    ''' The icon is hidden before exiting so it does not linger in the notification area.
    ''' </summary>
    Protected Sub Shutdown()
        ' Clean up the icon.
        Me.myNotifyIcon.Visible = False
        Application.Exit()
    End Sub

    Public Sub UpdateIcon()
        Dim strTemperature As String = ""
        Dim strCurrentConditions As String = ""
        Dim strBackGroundColor As String = ""
        Dim strWeatherIcon As String = ""
        Dim strWeather As String = ""
        Dim strFileName As String = ""
        Dim strTrayHint As String
        Dim strWeatherDisplay As String = ""
        Dim intIconColor As Integer
        Dim iconImage As System.Drawing.Image
        Dim strImageKey As String

        ' A non-numeric TempF such as "" or "NA" skips this block, so the previous icon stays.
        If IsNumeric(CurWX.TempF) Then
            ' CInt rounds half to even, so "72.6" gives 73 and "72.5" gives 72.
            intIconColor = CInt(CurWX.TempF)

            ' The image lists are indexed 0 to 118, so hot readings wrap: for example 112 becomes
            ' index 12, while 109 stays at 109.
            If intIconColor > 109 Then intIconColor = intIconColor - 100
            'Temperatures from -1 to -9 use the icons after 109
            If intIconColor < 0 And intIconColor >= -9 Then intIconColor = Math.Abs(intIconColor) + 109
            ' Below -9 the sign is dropped, so -15 uses the same image as 15.
            If intIconColor < -9 Then intIconColor = Math.Abs(intIconColor)

            strWeatherDisplay = Options.IconColor
            ' The old icon is kept so it can be disposed once it has been replaced, which frees
            ' the previous icon's resources.
            Dim oldIcon As System.Drawing.Icon = myNotifyIcon.Icon

            ' The match is exact and case-sensitive, so an unlisted colour leaves the icon
            ' unchanged, and the check below then disposes nothing.
            Select Case strWeatherDisplay
                Case "Black"
                    iconImage = imageListBlack.Images.Item(intIconColor)
                    myNotifyIcon.Icon = CreateIcon(iconImage)
                Case "Blue"
                    iconImage = imageListBlue.Images.Item(intIconColor)
                    myNotifyIcon.Icon = CreateIcon(iconImage)
                Case "Cyan"
                    iconImage = imageListCyan.Images.Item(intIconColor)
                    myNotifyIcon.Icon = CreateIcon(iconImage)
                Case "Green"
                    iconImage = imageListGreen.Images.Item(intIconColor)
                    myNotifyIcon.Icon = CreateIcon(iconImage)
                Case "Magenta"
                    iconImage = imageListMagenta.Images.Item(intIconColor)
                    myNotifyIcon.Icon = CreateIcon(iconImage)
                Case "Red"
                    iconImage = imageListRed.Images.Item(intIconColor)
                    myNotifyIcon.Icon = CreateIcon(iconImage)
                Case "Yellow"
                    iconImage = imageListYellow.Images.Item(intIconColor)
                    myNotifyIcon.Icon = CreateIcon(iconImage)
                Case "White"
                    iconImage = iimageListWhite.Images.Item(intIconColor)
                    myNotifyIcon.Icon = CreateIcon(iconImage)
            End Select
            If oldIcon IsNot Nothing AndAlso oldIcon IsNot myNotifyIcon.Icon Then oldIcon.Dispose()
        End If

        If CurWX.TempF = "" Or CurWX.TempF = "NA" Then
            strTemperature = "Temperature: N/A"
        Else
            strTemperature = "Temperature: " & CurWX.TempF & "°F"
        End If

        ' This keeps the end of the conditions text, not the start, cut so that it and the
        ' temperature line fit the tooltip's 63 characters.
        strCurrentConditions = Strings.Right(CurWX.StationWeather, 63 - Len(vbNewLine & strTemperature))

        ' An empty or "NA" conditions value replaces the whole tooltip, so the temperature is not
        ' shown even when it is known.
        If CurWX.StationWeather = "" Or CurWX.StationWeather = "NA" Then
            myNotifyIcon.Text = "Current Conditions Not Available"
        Else
            myNotifyIcon.Text = strCurrentConditions & vbNewLine & strTemperature
        End If
    End Sub

    Private Shared Function CreateIcon(ByVal Img As System.Drawing.Image) As System.Drawing.Icon
        Dim bmp As Bitmap
        Dim hIcon As IntPtr = New IntPtr(0)

        bmp = CType(Img, Bitmap)
        ' GetHicon creates an unmanaged icon handle that the caller must release.
        hIcon = bmp.GetHicon
        Dim tmpIcon As System.Drawing.Icon = System.Drawing.Icon.FromHandle(hIcon)
        ' The clone is what gets returned, so the result stays usable after the temporary icon is
        ' disposed and the handle is destroyed below.
        Dim result As System.Drawing.Icon = CType(tmpIcon.Clone(), System.Drawing.Icon)
        tmpIcon.Dispose()
        ShellCalls.DestroyIcon(hIcon)
        Return result
    End Function

End Class
