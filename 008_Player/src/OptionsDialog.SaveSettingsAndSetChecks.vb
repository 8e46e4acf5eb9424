' Keeps the options dialog and the shared player settings in step, in both directions.
' SaveSettings reads the dialog's pending _Set flags, _Temp values and text boxes. It copies them
' into g_SoundPlayer, updates the matching MainForm controls, applies the process priority, and
' persists everything through WriteRegistry and SavePlayerSettings. SetChecksOptions works the
' other way: it clears every checkbox and radio button, then checks the ones that g_SoundPlayer's
' current values call for. Both routines catch any exception and pass its message to
' ErrorLog.LogError under their own name.
Partial Friend Class OptionsDialog
    Inherits System.Windows.Forms.Form

    Private Sub SaveSettings()
        Try
            ' Shows the weather status area with the WeatherBad image and re-enables this dialog's
            ' temperature controls. The temperature label is shown here only when g_WeatherValid
            ' is True.
            MainForm.ToolStripLabelWeatherStatus.Visible = True
            MainForm.ToolStripLabelWeatherStatus.Image = My.Resources.WeatherBad
            MainForm.ToolStripButtonSeparatorWeather.Visible = True
            If g_WeatherValid = True Then
                MainForm.LabelTemperature.Visible = True
            End If
            CheckBoxDisplayDecimalDegree.Enabled = True
            CheckBoxDisplayTemp.Enabled = True
            RadioButtonCelsius.Enabled = True
            RadioButtonFahrenheit.Enabled = True
            MainForm.ToolStripLabelWeatherStatus.Visible = True
            MainForm.ToolStripLabelWeatherStatus.Image = My.Resources.WeatherBad
            MainForm.ToolStripButtonSeparatorWeather.Visible = True
            g_SoundPlayer.DisplayTemperature = True

            ' The final DisplayTemperature value is decided here and replaces the True assigned
            ' just above. When the option is on, the label still appears only with valid weather
            ' data. When it is off, the label is hidden whatever the weather state.
            If _SetDisplayTemperature = True Then
                If g_WeatherValid = True Then
                    MainForm.LabelTemperature.Visible = True
                End If
                g_SoundPlayer.DisplayTemperature = True
            Else
                MainForm.LabelTemperature.Visible = False
                g_SoundPlayer.DisplayTemperature = False
            End If
            If _SetDisplayTime = True Then
                MainForm.LabelTime.Visible = True
                g_SoundPlayer.DisplayTime = True
            Else
                MainForm.LabelTime.Visible = False
                g_SoundPlayer.DisplayTime = False
            End If
            ' The first flag that is True wins, in the order mp3, wav, wma. If none is True,
            ' Time12HrExt keeps its previous value. For example, if both the Wav and Wma flags are
            ' True, the result is ".wav".
            If _SetSystem12HrMp3 = True Then
                g_SoundPlayer.Time12HrExt = ".mp3"
            ElseIf _SetSystem12HrWav = True Then
                g_SoundPlayer.Time12HrExt = ".wav"
            ElseIf _SetSystem12HrWma = True Then
                g_SoundPlayer.Time12HrExt = ".wma"
            End If
            ' Same first-True-wins chain as the 12-hour extension. With no flag set, the old
            ' Time24HrExt stays.
            If _SetSystem24HrMp3 = True Then
                g_SoundPlayer.Time24HrExt = ".mp3"
            ElseIf _SetSystem24HrWav = True Then
                g_SoundPlayer.Time24HrExt = ".wav"
            ElseIf _SetSystem24HrWma = True Then
                g_SoundPlayer.Time24HrExt = ".wma"
            End If
            ' AnnLocalTime and AnnUTCTime come from separate flags. Nothing here forces exactly
            ' one of them to be True.
            If _SetAnnLocalTime = True Then
                g_SoundPlayer.AnnLocalTime = True
            Else
                g_SoundPlayer.AnnLocalTime = False
            End If
            If _SetAnnUTCTime = True Then
                g_SoundPlayer.AnnUTCTime = True
            Else
                g_SoundPlayer.AnnUTCTime = False
            End If
            If _SetEnableBalloonTips = True Then
                g_SoundPlayer.EnableBalloonTips = True
            Else
                g_SoundPlayer.EnableBalloonTips = False
            End If
            ' Celsius file extension uses the same mp3, wav, wma precedence. It is left unchanged
            ' when no flag is set.
            If _SetSystemCelsiusMp3 = True Then
                g_SoundPlayer.CelsiusExt = ".mp3"
            ElseIf _SetSystemCelsiusWav = True Then
                g_SoundPlayer.CelsiusExt = ".wav"
            ElseIf _SetSystemCelsiusWma = True Then
                g_SoundPlayer.CelsiusExt = ".wma"
            End If
            If _SetCloseToNotifyArea = True Then
                g_SoundPlayer.CloseToNotifyArea = True
            Else
                g_SoundPlayer.CloseToNotifyArea = False
            End If
            If _SetDisplayCelsius = True Then
                g_SoundPlayer.DisplayCelsius = True
            Else
                g_SoundPlayer.DisplayCelsius = False
            End If
            If _SetDisplayDate = True Then
                g_SoundPlayer.DisplayDate = True
            Else
                g_SoundPlayer.DisplayDate = False
            End If
            If _SetDisplayDecimalDegree = True Then
                g_SoundPlayer.DisplayDecimalDegree = True
            Else
                g_SoundPlayer.DisplayDecimalDegree = False
            End If
            If _SetDisplayFahrenheit = True Then
                g_SoundPlayer.DisplayFahrenheit = True
            Else
                g_SoundPlayer.DisplayFahrenheit = False
            End If
            If _SetDisplaySlogan = True Then
                MainForm.LabelSlogan.Visible = True
                g_SoundPlayer.DisplaySlogan = True
            Else
                MainForm.LabelSlogan.Visible = False
                g_SoundPlayer.DisplaySlogan = False
            End If
            If _SetEnableRDSSupport = True Then
                g_SoundPlayer.EnableRDSSupport = True
            Else
                g_SoundPlayer.EnableRDSSupport = False
            End If
            ' The log is cleared only when asked. The menu item is disabled only if ClearErrorLog
            ' reports success, so a failed clear leaves the error log menu usable.
            If _SetClearErrorLog = True Then
                If ErrorLog.ClearErrorLog() = True Then
                    MainForm.MenuErrorLog.Enabled = False
                End If
            End If
            ' Fahrenheit file extension follows the same precedence and no-flag rule as the other
            ' extensions.
            If _SetSystemFahrenheitMp3 = True Then
                g_SoundPlayer.FahrenheitExt = ".mp3"
            ElseIf _SetSystemFahrenheitWav = True Then
                g_SoundPlayer.FahrenheitExt = ".wav"
            ElseIf _SetSystemFahrenheitWma = True Then
                g_SoundPlayer.FahrenheitExt = ".wma"
            End If
            If _SetSystemLocalTime = True Then
                g_SoundPlayer.LocalTime = True
            Else
                g_SoundPlayer.LocalTime = False
            End If
            If _SetLoadNoStart = True Then
                g_SoundPlayer.LoadNoStart = True
            Else
                g_SoundPlayer.LoadNoStart = False
            End If
            If _SetMinToNotifyArea = True Then
                g_SoundPlayer.MinToNotifyArea = True
            Else
                g_SoundPlayer.MinToNotifyArea = False
            End If
            ' A message is logged only when the setting actually changes. In both directions it is
            ' logged while EnableProgramLog is True: after the flag is set when enabling, and
            ' before it is cleared when disabling.
            If _SetEnableProgramLog = True Then
                If g_SoundPlayer.EnableProgramLog = False Then
                    g_SoundPlayer.EnableProgramLog = True
                    LogProgram("Program Logging Enabled")
                End If
            Else
                If g_SoundPlayer.EnableProgramLog = True Then
                    LogProgram("Program Logging Disabled")
                End If
                g_SoundPlayer.EnableProgramLog = False
            End If
            If _SetQuickExit = True Then
                g_SoundPlayer.QuickExit = True
            Else
                g_SoundPlayer.QuickExit = False
            End If
            If _SetStartInTray = True Then
                g_SoundPlayer.StartInTray = True
            Else
                g_SoundPlayer.StartInTray = False
            End If
            ' StartWindows or NoStartWindows runs on every save, not only when this option
            ' changed.
            If _SetStartWithWindows = True Then
                g_SoundPlayer.StartWithWindows = True
                StartWindows()
            Else
                g_SoundPlayer.StartWithWindows = False
                NoStartWindows()
            End If
            If _SetUseDefaultRDSTitle = True Then
                g_SoundPlayer.UseDefaultRDSTitle = True
            Else
                g_SoundPlayer.UseDefaultRDSTitle = False
            End If
            ' These exact strings are what SetChecksOptions matches in its Select Case and what
            ' SetPriority receives below. The checks run in the order Below Normal, Above Normal,
            ' High, Normal. If no flag is set, Priority keeps its old value.
            If _SetPriorityBelowNormal = True Then
                g_SoundPlayer.Priority = "Below Normal"
            ElseIf _SetPriorityAboveNormal = True Then
                g_SoundPlayer.Priority = "Above Normal"
            ElseIf _SetPriorityHigh = True Then
                g_SoundPlayer.Priority = "High"
            ElseIf _SetPriorityNormal = True Then
                g_SoundPlayer.Priority = "Normal"
            End If
            g_SoundPlayer.Time12FileTime = _Temp12HourFileTime
            g_SoundPlayer.Time24FileTime = _Temp24HourFileTime
            g_SoundPlayer.CelsiusFileTime = _TempCelsiusFileTime
            g_SoundPlayer.FahrenheitFileTime = _TempFahrenheitFileTime
            g_SoundPlayer.SilenceInterval = _TempSilenceInterval
            ' The silence interval is held in seconds and the timer needs milliseconds, so 30
            ' becomes 30000. A Windows Forms Timer rejects an interval below 1 with
            ' ArgumentOutOfRangeException. A zero interval therefore jumps to the Catch block and
            ' skips every later step, including the saves.
            MainForm.TimerSilence.Interval = _TempSilenceInterval * 1000
            ' Runs after Priority has been assigned, so the process gets the value chosen above or
            ' the one kept from before.
            SetPriority(g_SoundPlayer.Priority)
            ' Trim$ removes leading and trailing spaces before the slogan is stored, and the main
            ' form's label shows that same trimmed text.
            g_SoundPlayer.Slogan = Trim$(TextBoxSlogan.Text)
            MainForm.LabelSlogan.Text = g_SoundPlayer.Slogan
            g_SoundPlayer.DefaultRDSTitle = Trim$(TextBoxDefaultRDSTitle.Text)

            ' The logging checkbox can be used only while a program log location is set. This is
            ' re-evaluated on every save.
            If g_Location.ProgramLog <> "" Then
                CheckBoxEnableProgramLogging.Enabled = True
            Else
                CheckBoxEnableProgramLogging.Enabled = False
            End If
            g_SoundPlayer.OverlapShort = _TempShortOverlapTime
            g_SoundPlayer.OverlapLong = _TempLongOverlapTime
            g_SoundPlayer.OverlapCutOver = _TempOverlapCutOver
            g_SoundPlayer.OverlapCold = _TempColdOverlapTime
            ' Persisting happens only after every field above is updated, so the registry and the
            ' saved player settings get the complete new state. Apply is disabled only when the
            ' whole sequence succeeds; an exception leaves it enabled.
            WriteRegistry()
            SavePlayerSettings()
            ButtonApply.Enabled = False

        Catch excep As Exception
            ' The exception is not rethrown, so the caller cannot tell that the save stopped
            ' partway.
            ErrorLog.LogError(g_ProgramName, "SaveSettings", excep.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every control is reset first because most branches below only check a control and never
    ''' uncheck it. Without the reset, a control checked by an earlier load would stay checked after
    ''' its setting turned off.
    ''' </summary>
    Private Sub SetChecksOptions()
        Try
            CheckBoxCloseToNotifyArea.CheckState = CheckState.Unchecked
            CheckBoxDisplayDecimalDegree.CheckState = CheckState.Unchecked
            CheckBoxDisplaySlogan.CheckState = CheckState.Unchecked
            CheckBoxDisplayTemp.CheckState = CheckState.Unchecked
            CheckBoxDisplayTime.CheckState = CheckState.Unchecked
            CheckBoxDisplayDate.CheckState = CheckState.Unchecked
            CheckBoxEnableBalloonTips.CheckState = CheckState.Unchecked
            CheckBoxEnableProgramLogging.CheckState = CheckState.Unchecked
            CheckBoxLoadNoStart.CheckState = CheckState.Unchecked
            CheckBoxLocalTime.CheckState = CheckState.Unchecked
            CheckBoxMinNotifyArea.CheckState = CheckState.Unchecked
            CheckBoxQuickExit.CheckState = CheckState.Unchecked
            CheckBoxRDS.CheckState = CheckState.Unchecked
            CheckBoxStartInTray.CheckState = CheckState.Unchecked
            CheckBoxStartWindows.CheckState = CheckState.Unchecked
            CheckBoxUseDefaultRDSTitle.CheckState = CheckState.Unchecked
            RadioButton12HrMp3.Checked = False
            RadioButton12HrWav.Checked = False
            RadioButton12HrWma.Checked = False
            RadioButton24HrMp3.Checked = False
            RadioButton24HrWav.Checked = False
            RadioButton24HrWma.Checked = False
            RadioButtonAnnLocalTime.Checked = False
            RadioButtonAnnounceUTCTime.Checked = False
            RadioButtonCelsius.Checked = False
            RadioButtonCelsiusMp3.Checked = False
            RadioButtonCelsiusWav.Checked = False
            RadioButtonCelsiusWma.Checked = False
            RadioButtonFahrenheit.Checked = False
            RadioButtonFahrenheitMp3.Checked = False
            RadioButtonFahrenheitWav.Checked = False
            RadioButtonFahrenheitWma.Checked = False
            RadioButtonPriorityHigh.Checked = False
            RadioButtonPriorityAboveNormal.Checked = False
            RadioButtonPriorityNormal.Checked = False
            RadioButtonPriorityBelowNormal.Checked = False
            ' All temperature controls are enabled here. The DisplayTemperature branch then
            ' disables the decimal-degree checkbox and the Celsius/Fahrenheit choice when
            ' temperature display is off. The Celsius and Fahrenheit file-format radios stay
            ' enabled either way.
            CheckBoxDisplayDecimalDegree.Enabled = True
            CheckBoxDisplayTemp.Enabled = True
            RadioButtonCelsius.Enabled = True
            RadioButtonFahrenheit.Enabled = True
            RadioButtonCelsiusMp3.Enabled = True
            RadioButtonCelsiusWav.Enabled = True
            RadioButtonCelsiusWma.Enabled = True
            RadioButtonFahrenheitMp3.Enabled = True
            RadioButtonFahrenheitWav.Enabled = True
            RadioButtonFahrenheitWma.Enabled = True
            If g_SoundPlayer.DisplayTemperature = True Then
                CheckBoxDisplayTemp.CheckState = CheckState.Checked
                CheckBoxDisplayDecimalDegree.Enabled = True
                RadioButtonCelsius.Enabled = True
                RadioButtonFahrenheit.Enabled = True
            Else
                CheckBoxDisplayTemp.CheckState = CheckState.Unchecked
                CheckBoxDisplayDecimalDegree.Enabled = False
                RadioButtonCelsius.Enabled = False
                RadioButtonFahrenheit.Enabled = False
            End If
            If g_SoundPlayer.DisplayTime = True Then
                CheckBoxDisplayTime.CheckState = CheckState.Checked
            Else
                CheckBoxDisplayTime.CheckState = CheckState.Unchecked
            End If
            If g_SoundPlayer.DisplayDate = True Then
                CheckBoxDisplayDate.CheckState = CheckState.Checked
            Else
                CheckBoxDisplayDate.CheckState = CheckState.Unchecked
            End If
            ' If both AnnLocalTime and AnnUTCTime are True, UTC ends up checked because it is
            ' applied second. If neither is True, both radios stay unchecked from the reset.
            If g_SoundPlayer.AnnLocalTime = True Then
                RadioButtonAnnLocalTime.Checked = True
                RadioButtonAnnounceUTCTime.Checked = False
            End If
            If g_SoundPlayer.AnnUTCTime = True Then
                RadioButtonAnnLocalTime.Checked = False
                RadioButtonAnnounceUTCTime.Checked = True
            End If
            If g_SoundPlayer.EnableBalloonTips = True Then
                CheckBoxEnableBalloonTips.CheckState = CheckState.Checked
            End If
            ' Enabled on every load, whatever the temperature setting.
            GroupBoxWeatherAndTemperature.Enabled = True
            If g_SoundPlayer.CloseToNotifyArea = True Then
                CheckBoxCloseToNotifyArea.CheckState = CheckState.Checked
            End If
            ' Celsius and Fahrenheit are applied in separate branches. If both flags are True, the
            ' Fahrenheit assignment comes last.
            If g_SoundPlayer.DisplayCelsius = True Then
                RadioButtonCelsius.Checked = True
            End If
            If g_SoundPlayer.DisplayDecimalDegree = True Then
                CheckBoxDisplayDecimalDegree.CheckState = CheckState.Checked
            End If
            If g_SoundPlayer.DisplayFahrenheit = True Then
                RadioButtonFahrenheit.Checked = True
            End If
            If g_SoundPlayer.DisplaySlogan = True Then
                CheckBoxDisplaySlogan.CheckState = CheckState.Checked
            End If
            If g_SoundPlayer.EnableRDSSupport = True Then
                CheckBoxRDS.CheckState = CheckState.Checked
            End If
            If g_SoundPlayer.LocalTime = True Then
                CheckBoxLocalTime.CheckState = CheckState.Checked
            End If
            If g_SoundPlayer.LoadNoStart = True Then
                CheckBoxLoadNoStart.CheckState = CheckState.Checked
            End If
            If g_SoundPlayer.MinToNotifyArea = True Then
                CheckBoxMinNotifyArea.CheckState = CheckState.Checked
            End If
            If g_SoundPlayer.EnableProgramLog = True Then
                CheckBoxEnableProgramLogging.CheckState = CheckState.Checked
            End If
            If g_SoundPlayer.QuickExit = True Then
                CheckBoxQuickExit.CheckState = CheckState.Checked
            End If
            If g_SoundPlayer.StartInTray = True Then
                CheckBoxStartInTray.CheckState = CheckState.Checked
            End If
            If g_SoundPlayer.StartWithWindows = True Then
                CheckBoxStartWindows.CheckState = CheckState.Checked
            End If
            If g_SoundPlayer.UseDefaultRDSTitle = True Then
                CheckBoxUseDefaultRDSTitle.CheckState = CheckState.Checked
            End If
            ' Any string other than the four known names, including an empty one, falls back to
            ' the Normal radio. For example, "Realtime" shows as Normal.
            Select Case g_SoundPlayer.Priority
                Case "Below Normal"
                    RadioButtonPriorityBelowNormal.Checked = True
                Case "Normal"
                    RadioButtonPriorityNormal.Checked = True
                Case "Above Normal"
                    RadioButtonPriorityAboveNormal.Checked = True
                Case "High"
                    RadioButtonPriorityHigh.Checked = True
                Case Else
                    RadioButtonPriorityNormal.Checked = True
            End Select
            ' Unlike priority, there is no fallback here: an unrecognised extension leaves all
            ' three 12-hour format radios unchecked.
            Select Case g_SoundPlayer.Time12HrExt
                Case ".mp3"
                    RadioButton12HrMp3.Checked = True
                Case ".wav"
                    RadioButton12HrWav.Checked = True
                Case ".wma"
                    RadioButton12HrWma.Checked = True
            End Select
            ' 24-hour extension uses the same mapping. An unknown value leaves its three radios
            ' unchecked.
            Select Case g_SoundPlayer.Time24HrExt
                Case ".mp3"
                    RadioButton24HrMp3.Checked = True
                Case ".wav"
                    RadioButton24HrWav.Checked = True
                Case ".wma"
                    RadioButton24HrWma.Checked = True
            End Select
            ' Celsius file format is matched the same way, with no default choice.
            Select Case g_SoundPlayer.CelsiusExt
                Case ".mp3"
                    RadioButtonCelsiusMp3.Checked = True
                Case ".wav"
                    RadioButtonCelsiusWav.Checked = True
                Case ".wma"
                    RadioButtonCelsiusWma.Checked = True
            End Select
            ' Fahrenheit file format likewise checks nothing when the stored extension is not one
            ' of the three.
            Select Case g_SoundPlayer.FahrenheitExt
                Case ".mp3"
                    RadioButtonFahrenheitMp3.Checked = True
                Case ".wav"
                    RadioButtonFahrenheitWav.Checked = True
                Case ".wma"
                    RadioButtonFahrenheitWma.Checked = True
            End Select
        Catch excep As Exception
            ' Logged like a SaveSettings failure. Controls handled before the exception keep their
            ' new state, and the rest stay as the reset left them.
            ErrorLog.LogError(g_ProgramName, "SetChecksOptions", excep.Message)
        End Try
    End Sub
End Class
