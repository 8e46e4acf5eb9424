' Builds and refreshes the player window: it sets panel colours, loads category icons from a
' native library, fills the date, time and temperature labels, and pauses or resumes the two media
' players. Options and weather state come from the shared PublicStructures and PublicMethods
' globals. SetOptions applies stored settings and starts the weather status as bad; CheckWeather
' later reads the registry flag, sets g_WeatherValid and only then calls DisplayTemperature, which
' reads that flag. The album-art helpers run each track through the shared g_Genie analyzer, and
' CreateRDSFile writes track details to a text file. Most methods catch their own exceptions and
' send the message to ErrorLog.
Imports System.Globalization
Imports System.IO
Imports WMPLib

Partial Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Methods"

#Region "Public Methods"

#End Region

#Region "Private Methods"
    ''' <summary>
    ''' Applies one gradient image to all eight panels and their headers. "Blue" and "Teal" pick
    ''' their own gradient; "Charcoal" and any other value, including Nothing, fall through to the
    ''' dark gray one.
    ''' </summary>
    Private Sub SetColor(ByVal color As String)
        Select Case color
            Case "Blue"
                PanelPlayer1.BackgroundImage = My.Resources.DarkBlueGradient
                PanelPlayer1Header.BackgroundImage = My.Resources.DarkBlueGradient

                PanelPlayer2.BackgroundImage = My.Resources.DarkBlueGradient
                PanelPlayer2Header.BackgroundImage = My.Resources.DarkBlueGradient

                PanelPlaylist.BackgroundImage = My.Resources.DarkBlueGradient
                PanelPlaylistHeader.BackgroundImage = My.Resources.DarkBlueGradient

                PanelTime.BackgroundImage = My.Resources.DarkBlueGradient
                PanelTimeHeader.BackgroundImage = My.Resources.DarkBlueGradient
                Exit Select
            Case "Charcoal"
                PanelPlayer1.BackgroundImage = My.Resources.DarkGrayGradient
                PanelPlayer1Header.BackgroundImage = My.Resources.DarkGrayGradient

                PanelPlayer2.BackgroundImage = My.Resources.DarkGrayGradient
                PanelPlayer2Header.BackgroundImage = My.Resources.DarkGrayGradient

                PanelPlaylist.BackgroundImage = My.Resources.DarkGrayGradient
                PanelPlaylistHeader.BackgroundImage = My.Resources.DarkGrayGradient

                PanelTime.BackgroundImage = My.Resources.DarkGrayGradient
                PanelTimeHeader.BackgroundImage = My.Resources.DarkGrayGradient
                Exit Select
            Case "Teal"
                PanelPlayer1.BackgroundImage = My.Resources.DarkTealGradient
                PanelPlayer1Header.BackgroundImage = My.Resources.DarkTealGradient

                PanelPlayer2.BackgroundImage = My.Resources.DarkTealGradient
                PanelPlayer2Header.BackgroundImage = My.Resources.DarkTealGradient

                PanelPlaylist.BackgroundImage = My.Resources.DarkTealGradient
                PanelPlaylistHeader.BackgroundImage = My.Resources.DarkTealGradient

                PanelTime.BackgroundImage = My.Resources.DarkTealGradient
                PanelTimeHeader.BackgroundImage = My.Resources.DarkTealGradient
                Exit Select
            ' Same images as "Charcoal", so an unknown appearance name still leaves every panel
            ' with a background.
            Case Else
                PanelPlayer1.BackgroundImage = My.Resources.DarkGrayGradient
                PanelPlayer1Header.BackgroundImage = My.Resources.DarkGrayGradient

                PanelPlayer2.BackgroundImage = My.Resources.DarkGrayGradient
                PanelPlayer2Header.BackgroundImage = My.Resources.DarkGrayGradient

                PanelPlaylist.BackgroundImage = My.Resources.DarkGrayGradient
                PanelPlaylistHeader.BackgroundImage = My.Resources.DarkGrayGradient

                PanelTime.BackgroundImage = My.Resources.DarkGrayGradient
                PanelTimeHeader.BackgroundImage = My.Resources.DarkGrayGradient
                Exit Select
        End Select
    End Sub
    ''' <summary>
    ''' Sets the starting volume and loads the category icons. Any exception, including those
    ''' AddIconsToImageList does not catch, is logged here rather than raised.
    ''' </summary>
    Private Sub Initialize()
        Try
            ' ResumePlay writes this value to both players' volume when it restarts a paused
            ' track.
            _Volume = 1000
            ' The icon library path is built as ProgramFiles, then company, then product, then
            ' CategoryIcons.dll.
            Dim imageFolder As String = PublicStructures.g_Location.ProgramFiles & "\" & InitializeApp.g_Company & "\" & InitializeApp.g_Product & "\CategoryIcons.dll"
            'Load category icons from file
            ImageListCategorySmallIcons.Images.Clear()
            If (Not AddIconsToImageList(imageFolder)) Then
                MessageBox.Show("Failed to load icons from " & imageFolder, CompanyInfo.g_DisplayProductTitle & " Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch a_exception As Exception
            ErrorLog.LogError(CompanyInfo.g_ProgramName, "Initialize", a_exception.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies every icon in the library into the two image lists, one large and one small image per
    ''' index, and returns True. A count of zero or less skips the loop and still returns True. A
    ''' failed extract or destroy throws ArgumentException, which shows a message and returns False;
    ''' icons added before the failure stay in the lists.
    ''' </summary>
    Private Function AddIconsToImageList(ByVal libraryFilePath As String) As Boolean
        Try
            Dim largeIcon As IntPtr
            Dim smallIcon As IntPtr
            'How many icons are stored in the dll/ocx/exe
            Dim iconCount As Integer = NativeMethods.ExtractIconEx(libraryFilePath, -1, Nothing, Nothing, 0)
            If iconCount > 0 Then
                Dim iLoop As Integer
                For iLoop = 0 To iconCount - 1
                    ' Asks for one icon at index iLoop, filling both the large and the small
                    ' handle.
                    If NativeMethods.ExtractIconEx(libraryFilePath, iLoop, largeIcon, smallIcon, 1) <= 0 Then
                        Throw New ArgumentException("Failed to extract icons")
                    Else
                        If Not largeIcon.Equals(IntPtr.Zero) Then
                            ' Icon.FromHandle does not take ownership of the handle, and ToBitmap
                            ' makes an independent bitmap, so the native handle can and must be
                            ' freed with DestroyIcon after the copy.
                            Dim iconTemp As Icon = Icon.FromHandle(largeIcon)
                            Dim imageTemp As Image = iconTemp.ToBitmap()
                            'Add to the ImageList
                            ImageListCategoryLargeIcons.Images.Add(imageTemp)
                            ' Lets the UI process pending messages between icons so the window
                            ' stays responsive while a long library loads.
                            Application.DoEvents()
                            If NativeMethods.DestroyIcon(largeIcon) = 0 Then
                                Throw New ArgumentException("Failed to destroy large icon")
                            End If
                        End If
                        If Not smallIcon.Equals(IntPtr.Zero) Then
                            Dim iconTemp As Icon = Icon.FromHandle(smallIcon)
                            Dim imageTemp As Image = iconTemp.ToBitmap()
                            'Add to the ImageList
                            ImageListCategorySmallIcons.Images.Add(imageTemp)
                            Application.DoEvents()
                            If NativeMethods.DestroyIcon(smallIcon) = 0 Then
                                Throw New ArgumentException("Failed to destroy small icon")
                            End If
                        End If
                    End If
                Next
            End If
            Return True
        Catch aex As ArgumentException
            MessageBox.Show("Failed to extract icons from " & IO.Path.GetFileName(libraryFilePath), CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Hides the tray icon entirely.
    ''' </summary>
    Private Sub NoImage()
        NotifyIconTray.Visible = False
    End Sub
    ''' <summary>
    ''' Shows the tray icon with the default image and the product name as its tooltip.
    ''' </summary>
    Private Sub NoTimedImages()
        NotifyIconTray.Icon = My.Resources.TrayIcon1
        NotifyIconTray.Visible = True
        NotifyIconTray.Text = CompanyInfo.g_DisplayProductTitle & " Player"
    End Sub
    ''' <summary>
    ''' The LocalTime setting chooses between the local and the UTC long date; DateTime.Now is
    ''' already local, so ToLocalTime leaves it unchanged.
    ''' </summary>
    Private Sub DisplayDate()
        LabelDate.Visible = True
        If (PublicStructures.g_SoundPlayer.LocalTime) Then
            LabelDate.Text = DateTime.Now.ToLocalTime.ToLongDateString()
        Else
            LabelDate.Text = DateTime.Now.ToUniversalTime.ToLongDateString()
        End If
    End Sub
    ''' <summary>
    ''' Shows the temperature in Celsius or Fahrenheit according to the player settings. Celsius
    ''' wins when both are set. When weather is valid but DisplayTemperature is off, the label is
    ''' left as it was; only invalid weather hides it.
    ''' </summary>
    Private Sub DisplayTemperature()
        Dim cTemp As Integer
        Dim fTemp As Integer
        ' An empty or non-numeric reading gives 0 for both scales. Example: "77" gives fTemp 77
        ' and cTemp (77 - 32) * 5 / 9 = 25.
        If ((Not String.IsNullOrEmpty(PublicStructures.g_TWCCurrentConditions.Temperature)) AndAlso IsNumeric(PublicStructures.g_TWCCurrentConditions.Temperature)) Then
            ' CInt rounds half to even, so "21.5" gives 22 and "22.5" gives 22. The stored value is
            ' Fahrenheit; Celsius is converted from it.
            cTemp = CInt((CDbl(PublicStructures.g_TWCCurrentConditions.Temperature) - 32) * 5 / 9)
            fTemp = CInt(PublicStructures.g_TWCCurrentConditions.Temperature)
        Else
            cTemp = 0
            fTemp = 0
        End If
        If (PublicMethods.g_WeatherValid) Then
            If (PublicStructures.g_SoundPlayer.DisplayTemperature) Then
                If (PublicStructures.g_SoundPlayer.DisplayCelsius) Then
                    LabelTemperature.Visible = True
                    ' Both values are integers, so the "0.0" format shows a trailing zero, e.g. 25
                    ' becomes "25.0°C".
                    If (PublicStructures.g_SoundPlayer.DisplayDecimalDegree) Then
                        LabelTemperature.Text = cTemp.ToString("0.0") & "°C"
                    Else
                        LabelTemperature.Text = cTemp.ToString("0") & "°C"
                    End If
                ElseIf (PublicStructures.g_SoundPlayer.DisplayFahrenheit) Then
                    LabelTemperature.Visible = True
                    If (PublicStructures.g_SoundPlayer.DisplayDecimalDegree) Then
                        LabelTemperature.Text = fTemp.ToString("0.0") & "°F"
                    Else
                        LabelTemperature.Text = fTemp.ToString("0") & "°F"
                    End If
                End If
            End If
        Else
            LabelTemperature.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Chooses which options tab to open, then shows the dialog modally, blocking until it closes.
    ''' Tab indexes are 0 for general, 1 for overlap adjust and 2 for advanced; any other value
    ''' opens tab 0.
    ''' </summary>
    Private Shared Sub OpenOptions(ByVal openOption As _OpenOption)
        Select Case openOption
            Case _OpenOption.GeneralOptions
                PublicMethods.g_OptionsTab = 0
                Exit Select
            Case _OpenOption.OverlapAdjust
                PublicMethods.g_OptionsTab = 1
                Exit Select
            Case _OpenOption.Advanced
                PublicMethods.g_OptionsTab = 2
                Exit Select
            Case Else
                PublicMethods.g_OptionsTab = 0
                Exit Select
        End Select
        OptionsDialog.ShowDialog()
    End Sub
    ''' <summary>
    ''' Pushes the stored player settings onto the menus, labels and the options dialog. It only
    ''' switches the log menus and startup-clear checks on, never off, so a state left from an
    ''' earlier call persists.
    ''' </summary>
    Private Sub SetOptions()
        ' An appearance other than the three names leaves every colour menu unchecked and does not
        ' call SetColor, so the panels keep their current images.
        Select Case PublicStructures.g_SoundPlayer.Appearance
            Case "Blue"
                MenuBlue.Checked = True
                SetColor("Blue")
                Exit Select
            Case "Charcoal"
                MenuCharcoal.Checked = True
                SetColor("Charcoal")
                Exit Select
            Case "Teal"
                MenuTeal.Checked = True
                SetColor("Teal")
                Exit Select
        End Select
        'Temperature
        OptionsDialog.CheckBoxDisplayDecimalDegree.Enabled = True
        OptionsDialog.CheckBoxDisplayTemp.Enabled = True
        OptionsDialog.RadioButtonCelsius.Enabled = True
        OptionsDialog.RadioButtonFahrenheit.Enabled = True
        ToolStripLabelWeatherStatus.Visible = True
        ' Weather always starts as bad here; CheckWeather swaps in the good image once the
        ' registry flag is read.
        ToolStripLabelWeatherStatus.Image = My.Resources.WeatherBad
        ToolStripButtonSeparatorWeather.Visible = True
        If (Not PublicStructures.g_SoundPlayer.DisplaySlogan) Then
            LabelSlogan.Visible = False
        Else
            LabelSlogan.Visible = True
        End If
        ' The manual start button and its separator appear only when the player loads without
        ' starting playback.
        If (PublicStructures.g_SoundPlayer.LoadNoStart) Then
            ToolStripButtonStart.Visible = True
            ToolStripButtonSeparatorStart.Visible = True
        End If
        If (PublicStructures.g_SoundPlayer.EnableProgramLog) Then
            If (System.IO.File.Exists(PublicStructures.g_Location.ProgramLog)) Then
                MenuProgramLog.Enabled = True
            Else
                MenuProgramLog.Enabled = False
            End If
        Else
            MenuProgramLog.Enabled = False
        End If
        If (System.IO.File.Exists(PublicStructures.g_Location.ProductErrorLog)) Then
            MenuErrorLog.Enabled = True
        End If
        If (PublicStructures.g_SoundPlayer.ClearErrorLogAtStartup) Then
            MenuClearErrorLogAtStartup.Checked = True
        End If
        If (PublicStructures.g_SoundPlayer.ClearProgramLogAtStartup) Then
            MenuClearProgramLogAtStartup.Checked = True
        End If
        ' The setting is in seconds and the timer needs milliseconds, e.g. 30 gives an interval of
        ' 30000.
        TimerSilence.Interval = My.Settings.SilenceInterval * 1000
        LabelSlogan.Text = PublicStructures.g_SoundPlayer.Slogan
    End Sub
    ''' <summary>
    ''' Fills the time label with the long time pattern of the current culture, in UTC when utc is
    ''' True and in local time otherwise.
    ''' </summary>
    Private Sub DisplayTime(ByVal utc As Boolean)
        Dim formatInfo As DateTimeFormatInfo = New CultureInfo(CultureInfo.CurrentCulture.LCID).DateTimeFormat
        LabelTime.Visible = True
        If (utc) Then
            LabelTime.Text = DateTime.Now.ToUniversalTime.ToString(formatInfo.LongTimePattern)
        Else
            LabelTime.Text = DateTime.Now.ToLocalTime.ToString(formatInfo.LongTimePattern)
        End If
    End Sub
    ''' <summary>
    ''' Returns Yes at once when either the stored QuickExit setting or the form's _QuickExit flag
    ''' is set, without asking and without stopping TimerMain. Otherwise it asks, with No as the
    ''' default button, and stops TimerMain only on Yes.
    ''' </summary>
    Private Function QueryExitApplication() As DialogResult
        Dim result As DialogResult
        Dim strMessage As String
        If (PublicStructures.g_SoundPlayer.QuickExit Or _QuickExit) Then
            Return System.Windows.Forms.DialogResult.Yes
        Else
            strMessage = "Exit " & CompanyInfo.g_DisplayProductTitle & " Player?"
            result = MessageBox.Show(strMessage, CompanyInfo.g_DisplayProductTitle & " Player", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            'Stop Timer
            If (result = System.Windows.Forms.DialogResult.Yes) Then
                TimerMain.Stop()
            End If
        End If
        Return result
    End Function
    ''' <summary>
    ''' Writes the first embedded picture of an audio file to tempImageFile and reports whether that
    ''' worked.
    ''' </summary>
    Private Shared Function ReturnAlbumArtFile(ByVal fileName As String, ByVal tempImageFile As String) As Boolean
        Try
            If (System.IO.File.Exists(fileName)) Then
                ' Only MPEG and WMA results are inspected. Any other result, a missing file or any
                ' exception gives False.
                Select Case PublicMethods.g_Genie.AUDIOAnalyzeFile(fileName)
                    Case AudioGenieWrapper.AudioFormatID.afidMPEGLayer3, AudioGenieWrapper.AudioFormatID.afidWM8
                        If (PublicMethods.g_Genie.ID3V2Exists) Then
                            If (PublicMethods.g_Genie.ID3V2GetPictures <= 0) Then
                                'No embedded art
                                Return False
                            Else
                                ' Index 1 asks for the first picture stored in the tag.
                                If (PublicMethods.g_Genie.ID3V2GetPicture(1, tempImageFile)) Then
                                    Return True
                                Else
                                    Return False
                                End If
                            End If
                        Else
                            'No ID3V2 tags
                            If (PublicMethods.g_Genie.WMAGetPictures > 0) Then
                                If (PublicMethods.g_Genie.WMAGetPicture(1, tempImageFile)) Then
                                    Return True
                                Else
                                    Return False
                                End If
                            Else
                                Return False
                            End If
                        End If
                    Case Else
                        Return False
                End Select
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns the album art for an audio file as an Image, or Nothing if none can be read. The
    ''' caller owns the returned image.
    ''' </summary>
    Friend Shared Function ReturnAlbumArtImage(ByVal fileName As String) As Image
        If (System.IO.File.Exists(fileName)) Then
            ' Analyzing the file loads it into the shared g_Genie, so the picture calls below read
            ' this file.
            Dim fileCode As Short = CShort(PublicMethods.g_Genie.AUDIOAnalyzeFile(fileName))
            Dim albumImage As Image = Nothing
            Dim imageMemStream As MemoryStream = Nothing
            ' The fallback cover is CoverArt.jpg in the same folder as the track.
            Dim defaultCoverArtFile As String = IO.Path.GetDirectoryName(fileName) & "\CoverArt.jpg"
            Try
                ' MPEG is read through ID3V2 pictures and WMA through WMA pictures. Only these
                ' two fall back to CoverArt.jpg in the track's folder. MPEG without ID3V2 tags
                ' returns Nothing and does not try the fallback.
                Select Case fileCode
                    Case AudioGenieWrapper.AudioFormatID.afidMPEGLayer3
                        If (PublicMethods.g_Genie.ID3V2Exists()) Then
                            If (PublicMethods.g_Genie.ID3V2GetPictures > 0) Then
                                imageMemStream = New IO.MemoryStream(PublicMethods.g_Genie.ID3V2GetPictureArray(1))
                                ' GDI+ needs the source stream to stay open for the life of an
                                ' image made by Image.FromStream, so the stream is left undisposed
                                ' whenever an image is returned.
                                albumImage = Image.FromStream(imageMemStream, True)
                            Else
                                If (File.Exists(defaultCoverArtFile)) Then
                                    ' Image.FromFile keeps CoverArt.jpg open until the returned
                                    ' image is disposed.
                                    albumImage = Image.FromFile(defaultCoverArtFile)
                                Else
                                    albumImage = Nothing
                                End If
                            End If
                        Else
                            'No ID3V2 tags
                        End If
                    Case AudioGenieWrapper.AudioFormatID.afidWM8
                        If (PublicMethods.g_Genie.WMAGetPictures > 0) Then
                            imageMemStream = New IO.MemoryStream(PublicMethods.g_Genie.WMAGetPictureArray(1))
                            albumImage = Image.FromStream(imageMemStream, True)
                        Else
                            If (File.Exists(defaultCoverArtFile)) Then
                                albumImage = Image.FromFile(defaultCoverArtFile)
                            Else
                                albumImage = Nothing
                            End If
                        End If
                    Case Else
                        albumImage = Nothing
                End Select
            Catch ex As Exception
                albumImage = Nothing
            Finally
                ' The memory stream is disposed only when no image came out of it; otherwise the
                ' returned image still depends on it.
                If (albumImage Is Nothing AndAlso Not imageMemStream Is Nothing) Then
                    imageMemStream.Dispose()
                End If
            End Try
            Return albumImage
        Else
            'No Album Art available, no filename
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Enables the error log menu when its file exists. The program log menu is enabled only when
    ''' program logging is on and its file exists. The error log menu is never disabled here.
    ''' </summary>
    Private Sub CheckLogs()
        Try
            If (System.IO.File.Exists(PublicStructures.g_Location.ProductErrorLog)) Then
                MenuErrorLog.Enabled = True
            End If
            If (PublicStructures.g_SoundPlayer.EnableProgramLog) Then
                If (System.IO.File.Exists(PublicStructures.g_Location.ProgramLog)) Then
                    MenuProgramLog.Enabled = True
                Else
                    MenuProgramLog.Enabled = False
                End If
            Else
                MenuProgramLog.Enabled = False
            End If
        Catch ex As Exception
            ErrorLog.LogError(CompanyInfo.g_ProgramName, "CheckLogs", ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the weather-valid flag from the registry, records it in both the TWC flag and
    ''' g_WeatherValid, and updates the status icon and time panel to match.
    ''' </summary>
    Private Sub CheckWeather()
        Try
            ' CBool accepts "True", "False" or a number; any other string throws, which the Catch
            ' logs, leaving both flags and the labels as they were.
            If (CBool(RegistryModule.GetStringValue(InitializeApp.g_Company, InitializeApp.g_Product, PublicStructures.g_RegistryKeys.WeatherValidKey, PublicStructures.g_WeatherValidDescriptions.TWCWeatherValidDescription))) Then
                PublicStructures.g_TwcWeatherValid.TWCWeatherValid = True
                ReadWeather.ReadTWCWeather()
                ' g_WeatherValid must be True before DisplayTemperature runs below, because that
                ' method hides the label whenever the flag is False.
                PublicMethods.g_WeatherValid = True
                ToolStripLabelWeatherStatus.Visible = True
                ToolStripLabelWeatherStatus.Image = My.Resources.WeatherOk
                ToolStripButtonSeparatorWeather.Visible = True
            Else
                PublicStructures.g_TwcWeatherValid.TWCWeatherValid = False
                PublicMethods.g_WeatherValid = False
                ToolStripLabelWeatherStatus.Visible = True
                ToolStripLabelWeatherStatus.Image = My.Resources.WeatherBad
                ToolStripButtonSeparatorWeather.Visible = True
            End If
            If (PublicMethods.g_WeatherValid) Then
                PanelTime.Text = "Current Time and Temperature"
                DisplayTemperature()
            Else
                PanelTime.Text = "Current Time"
                LabelTemperature.Visible = False
            End If
        Catch ex As Exception
            ErrorLog.LogError(CompanyInfo.g_ProgramName, "CheckWeather", ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Turns a playlist file name into a display date and time, or "" on anything unexpected. The
    ''' name without extension must be 13 characters; every "E" is removed and the rest is read as
    ''' four digits of year, then two each of month, day and hour. Minutes are always zero.
    ''' </summary>
    Private Shared Function FormatPlayListName(ByVal playListName As String, ByVal shortForm As Boolean) As String
        Try
            If (Not String.IsNullOrEmpty(playListName)) Then
                Dim name As String = System.IO.Path.GetFileNameWithoutExtension(playListName)
                Dim year As Integer
                Dim month As Integer
                Dim days As Integer
                Dim hours As Integer
                If (name.Length = 13) Then
                    name = name.Replace("E", "")
                    Try
                        ' Non-digit text makes CInt throw InvalidCastException, giving "". An
                        ' out-of-range month, day or hour instead fails in the DateTime
                        ' constructor and is caught by the outer handler, also giving "".
                        year = CInt(name.Substring(0, 4))
                        month = CInt(name.Substring(4, 2))
                        days = CInt(name.Substring(6, 2))
                        hours = CInt(name.Substring(8, 2))
                    Catch cEx As InvalidCastException
                        Return ""
                    End Try
                    Dim actualDateTime As New DateTime(year, month, days, hours, 0, 0)
                    ' The short form returns only the hour as a short time; the long form puts the
                    ' long date in front of it.
                    If (shortForm) Then
                        Return actualDateTime.ToShortTimeString
                    Else
                        Return actualDateTime.ToLongDateString & " " & actualDateTime.ToShortTimeString
                    End If
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        Catch a_exception As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Overwrites RDS.txt in the RDS folder with a single line of twelve comma-separated fields,
    ''' each in double quotes, in the parameter order. Failures are logged, not raised, and the
    ''' writer is always closed.
    ''' </summary>
    Private Shared Sub CreateRDSFile(ByVal artist As String, _
                              ByVal title As String, _
                              ByVal albumArtist As String, _
                              ByVal albumName As String, _
                              ByVal track As String, _
                              ByVal duration As String, _
                              ByVal playListName As String, _
                              ByVal timeLeft As String, _
                              ByVal songsLeft As String, _
                              ByVal songNumber As String, _
                              ByVal imagePath As String, _
                              ByVal timeStarted As String)
        Dim rdsStreamWriter As StreamWriter = Nothing
        Try
            'Create new stream to write to file and overwrite the old file if it exists.
            rdsStreamWriter = New StreamWriter(PublicStructures.g_Location.RDSFolder & "\RDS.txt", False)
            rdsStreamWriter.WriteLine("""" & artist & """,""" & title & """,""" & albumArtist & """,""" & albumName & """,""" & track & """,""" & duration & """,""" & playListName & """,""" & timeLeft & """,""" & songsLeft & """,""" & songNumber & """,""" & imagePath & """,""" & timeStarted & """")
            'Write the stream contents to the file. 
            rdsStreamWriter.Flush()
        Catch aex As Exception
            ErrorLog.LogError(CompanyInfo.g_ProgramName, "CreateRDSFile", aex.Message)
        Finally
            If (rdsStreamWriter IsNot Nothing) Then
                ' Closing in Finally releases the file even when the write fails, so the next call
                ' can overwrite it.
                rdsStreamWriter.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Builds the spoken time check. Local time is checked first and wins when both local and UTC
    ''' announcements are enabled; when neither is set, or anything throws, the result is "".
    ''' </summary>
    Private Shared Function ReturnFormattedTimeCheck() As String
        Dim announcement As String = ""
        Try
            Dim formatInfo As DateTimeFormatInfo = New CultureInfo(CultureInfo.CurrentCulture.LCID).DateTimeFormat
            If (PublicStructures.g_SoundPlayer.AnnLocalTime) Then
                announcement = "Current Time (Local): " & DateTime.Now.ToLocalTime.ToString(formatInfo.ShortTimePattern)
            Else
                If (PublicStructures.g_SoundPlayer.AnnUTCTime) Then
                    announcement = "Current Time (UTC): " & DateTime.Now.ToUniversalTime.ToString(formatInfo.ShortTimePattern)
                Else
                    announcement = ""
                End If
            End If
        Catch ex As Exception
            ErrorLog.LogError(CompanyInfo.g_ProgramName, "ReturnFormattedTimeCheck", ex.Message)
            announcement = ""
        End Try
        Return announcement
    End Function
    ''' <summary>
    ''' Returns a Celsius announcement, or "" when TWC weather is not valid or no temperature is
    ''' stored. Example: "50" gives (50 - 32) * 5 / 9 = 10, shown as "10 ºC".
    ''' </summary>
    Private Shared Function ReturnFormattedCelsiusCheck() As String
        Dim announcement As String = ""
        ' This tests the TWC flag, not g_WeatherValid. The stored Fahrenheit temperature is
        ' converted as ReturnCelsiusFilename converts it.
        If (PublicStructures.g_TwcWeatherValid.TWCWeatherValid) Then
            ' Only emptiness is checked here, so the temperature must already be numeric; a
            ' non-numeric string makes CDbl throw out of this method to the caller.
            If (Not String.IsNullOrEmpty(PublicStructures.g_TWCCurrentConditions.Temperature)) Then
                announcement = "Current Temperature: " & CInt((CDbl(PublicStructures.g_TWCCurrentConditions.Temperature) - 32) * 5 / 9).ToString() & " ºC"
            Else
                announcement = ""
            End If
        Else
            announcement = ""
        End If
        Return announcement
    End Function
    ''' <summary>
    ''' Returns the stored Fahrenheit text unchanged, without rounding, e.g. "71.6" becomes "Current
    ''' Temperature: 71.6 ºF".
    ''' </summary>
    Private Shared Function ReturnFormattedFahrenheitCheck() As String
        Dim announcement As String = ""
        If (PublicStructures.g_TwcWeatherValid.TWCWeatherValid) Then
            ' VB string comparison treats Nothing as equal to "", so an unset temperature also
            ' gives "".
            If (PublicStructures.g_TWCCurrentConditions.Temperature <> "") Then
                announcement = "Current Temperature: " & PublicStructures.g_TWCCurrentConditions.Temperature & " ºF"
            Else
                announcement = ""
            End If
        Else
            announcement = ""
        End If
        Return announcement
    End Function
    ''' <summary>
    ''' Minimizes the window and drops it from the taskbar; ShowPlayerForm undoes both.
    ''' </summary>
    Private Sub HidePlayerForm()
        Me.WindowState = FormWindowState.Minimized
        Me.ShowInTaskbar = False
    End Sub
    Private Sub ShowPlayerForm()
        ' Opacity is reset to fully visible in case it was lowered while the window was hidden.
        Me.Opacity = 1
        Me.WindowState = FormWindowState.Normal
        Me.ShowInTaskbar = True
        Me.Focus()
        ' Index 0 is never scrolled to, only indexes above it.
        If (PublicMethods.g_ListViewIndex > 0) Then
            ListViewPlaylist.EnsureVisible(PublicMethods.g_ListViewIndex)
            ListViewPlaylist.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Pauses whichever single player is playing and switches the pause controls off and the resume
    ''' controls on in the window, tray and menu. When both players are playing at once, it returns
    ''' without doing anything.
    ''' </summary>
    Private Sub PauseNow()
        If (_Player1Playing = True And _Player2Playing = True) Then
            Exit Sub
        End If
        Try
            If (_Player1Playing) Then
                _Paused = True
                PictureBoxResume.Enabled = True
                PictureBoxPauseNow.Enabled = False
                ContextMenuTrayResumePlay.Enabled = True
                MenuResume.Enabled = True
                ContextMenuTrayPauseNow.Enabled = False
                MenuPauseNow.Enabled = False
                ' The playing flags stay True; ResumePlay finds paused players by their WMP play
                ' state, not by these flags.
                _MediaPlayer1.controls.pause()
                PublicMethods.LogProgram("Playlist Paused")
                If (_Paused) Then
                    StatusLabelAlert.Text = "Paused"
                    StatusLabelAlert.Image = My.Resources.PauseNow
                Else
                    If (_Muted) Then
                        StatusLabelAlert.Text = "Muted"
                        StatusLabelAlert.Image = My.Resources.Mute
                    Else
                        StatusLabelAlert.Text = ""
                        StatusLabelAlert.Image = Nothing
                    End If
                End If
            End If
            If (_Player2Playing = True) Then
                _Paused = True
                PictureBoxResume.Enabled = True
                PictureBoxPauseNow.Enabled = False
                ContextMenuTrayResumePlay.Enabled = True
                MenuResume.Enabled = True
                ContextMenuTrayPauseNow.Enabled = False
                MenuPauseNow.Enabled = False
                _MediaPlayer2.controls.pause()
                PublicMethods.LogProgram("Playlist Paused")
                If (_Paused) Then
                    StatusLabelAlert.Text = "Paused"
                    StatusLabelAlert.Image = My.Resources.PauseNow
                Else
                    If (_Muted) Then
                        StatusLabelAlert.Text = "Muted"
                        StatusLabelAlert.Image = My.Resources.Mute
                    Else
                        StatusLabelAlert.Text = ""
                        StatusLabelAlert.Image = Nothing
                    End If
                End If
            End If
        Catch a_exception As Exception
            ErrorLog.LogError(CompanyInfo.g_ProgramName, "PauseNow", a_exception.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Restarts each player whose WMP state is paused, reapplies _Volume and logs the resume. It
    ''' then turns the pause controls on and the resume controls off, clears _Paused and shows Muted
    ''' or nothing in the status label.
    ''' </summary>
    Private Sub ResumePlay()
        Try
            If (_MediaPlayer1 IsNot Nothing) Then
                If _MediaPlayer1.playState = WMPPlayState.wmppsPaused Then
                    _MediaPlayer1.controls.play()
                    ' Playing again from now, so MainLoop's next pass does not take it for stopped.
                    _Player1Playing = True
                    _MediaPlayer1.settings.volume = _Volume
                    PublicMethods.LogProgram("Playlist Resumed")
                End If
            End If
            If (_MediaPlayer2 IsNot Nothing) Then
                If _MediaPlayer2.playState = WMPPlayState.wmppsPaused Then
                    _MediaPlayer2.controls.play()
                    ' Playing again from now, so MainLoop's next pass does not take it for stopped.
                    _Player2Playing = True
                    _MediaPlayer2.settings.volume = _Volume
                    PublicMethods.LogProgram("Playlist Resumed")
                End If
            End If
            ' These control changes run even when neither player was paused.
            PictureBoxPauseNow.Enabled = True
            ContextMenuTrayPauseNow.Enabled = True
            MenuPauseNow.Enabled = True
            PictureBoxResume.Enabled = False
            ContextMenuTrayResumePlay.Enabled = False
            MenuResume.Enabled = False
            If (_Paused) Then
                _Paused = False
            End If
            If (_Paused) Then
                StatusLabelAlert.Text = "Paused"
                StatusLabelAlert.Image = My.Resources.PauseNow
            Else
                If (_Muted) Then
                    StatusLabelAlert.Text = "Muted"
                    StatusLabelAlert.Image = My.Resources.Mute
                Else
                    StatusLabelAlert.Text = ""
                    StatusLabelAlert.Image = Nothing
                End If
            End If
        Catch a_exception As Exception
            ErrorLog.LogError(CompanyInfo.g_ProgramName, "ResumePlay", a_exception.Message)
        End Try
    End Sub

#End Region

#End Region

End Class
