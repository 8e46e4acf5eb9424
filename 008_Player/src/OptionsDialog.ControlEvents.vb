' Copies the state of each options control into the pending _Set* and _Temp* fields as the user
' changes it, and enables ButtonApply so the change can be committed. Checkboxes map Checked and
' Unchecked to a Boolean flag. Numeric spinners are converted to Int32. Radio-button handlers set
' their own flag and clear the flags of their siblings. Paired coarse and fine trackbars are
' summed into a sliding-scale display and a pending time, with a lower bound taken from the coarse
' bar. WinForms raises these change events for values set in code as well as by the user, so
' filling the controls also enables Apply.
Imports System.Timers
Imports System.ComponentModel

Partial Friend Class OptionsDialog
  Inherits System.Windows.Forms.Form

#Region "Declarations"


#Region "Radio button/checkbox setting declarations"

#End Region

#Region "Program schedule time declarations"

#End Region

#Region "Time/temp/interval declarations"

#End Region

#End Region

#Region " Windows Form Designer generated code "

#End Region

#Region "CheckBoxes"

  ''' <summary>
  ''' Keeps _SetDisplayDecimalDegree in step with its checkbox. The Checked and Unchecked branches
  ''' differ only in the value they store; both enable Apply.
  ''' </summary>
  Private Sub CheckBoxDisplayDecimalDegree_CheckStateChanged(ByVal sender As Object, _
                                                ByVal e As EventArgs) _
                                                Handles CheckBoxDisplayDecimalDegree.CheckStateChanged

    ' Only the two definite states are tested. An Indeterminate check state matches neither
    ' branch, so the flag and the Apply button stay as they were.
    If CheckBoxDisplayDecimalDegree.CheckState = CheckState.Unchecked Then

      _SetDisplayDecimalDegree = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxDisplayDecimalDegree.CheckState = CheckState.Checked Then

      _SetDisplayDecimalDegree = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Mirrors the slogan checkbox into _SetDisplaySlogan. It follows the same Checked/Unchecked
  ''' pattern as the other checkbox handlers, and Indeterminate is ignored.
  ''' </summary>
  Private Sub CheckBoxDisplaySlogan_CheckStateChanged(ByVal sender As Object, _
                                                ByVal e As EventArgs) _
                                                Handles CheckBoxDisplaySlogan.CheckStateChanged

    ' The explicit ElseIf test, rather than a plain Else, is what makes an Indeterminate state a
    ' no-op.
    If CheckBoxDisplaySlogan.CheckState = CheckState.Unchecked Then

      _SetDisplaySlogan = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxDisplaySlogan.CheckState = CheckState.Checked Then

      _SetDisplaySlogan = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Stores the temperature checkbox in _SetDisplayTemperature and enables Apply. This flag is
  ''' separate from the Celsius and Fahrenheit radio flags, which are set by their own handlers.
  ''' </summary>
  Private Sub CheckBoxDisplayTemp_CheckStateChanged(ByVal sender As Object, _
                                                ByVal e As EventArgs) _
                                                Handles CheckBoxDisplayTemp.CheckStateChanged

    If CheckBoxDisplayTemp.CheckState = CheckState.Unchecked Then

      _SetDisplayTemperature = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxDisplayTemp.CheckState = CheckState.Checked Then

      _SetDisplayTemperature = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Stores the time checkbox in _SetDisplayTime. An Indeterminate state changes nothing.
  ''' </summary>
  Private Sub CheckBoxDisplayTime_CheckStateChanged(ByVal sender As Object, _
                                                ByVal e As EventArgs) _
                                                Handles CheckBoxDisplayTime.CheckStateChanged

    If CheckBoxDisplayTime.CheckState = CheckState.Unchecked Then

      _SetDisplayTime = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxDisplayTime.CheckState = CheckState.Checked Then

      _SetDisplayTime = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Handles CheckedChanged rather than CheckStateChanged. That event fires only when the Boolean
  ''' Checked property flips, and Checked stays True for both Checked and Indeterminate, so moving
  ''' between those two states does not reach this handler.
  ''' </summary>
  Private Sub CheckBoxDisplayDate_CheckedChanged(ByVal sender As Object, _
                                           ByVal e As EventArgs) _
                                           Handles CheckBoxDisplayDate.CheckedChanged

    ' The body still tests CheckState instead of Checked, so the result is the same as in the
    ' CheckStateChanged handlers: Unchecked stores False and Checked stores True.
    If CheckBoxDisplayDate.CheckState = CheckState.Unchecked Then

      _SetDisplayDate = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxDisplayDate.CheckState = CheckState.Checked Then

      _SetDisplayDate = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Mirrors the balloon-tip checkbox into _SetEnableBalloonTips and enables Apply.
  ''' </summary>
  Private Sub CheckBoxEnableBalloonTips_CheckStateChanged(ByVal sender As Object, _
                                 ByVal e As EventArgs) _
                                 Handles CheckBoxEnableBalloonTips.CheckStateChanged

    If CheckBoxEnableBalloonTips.CheckState = CheckState.Unchecked Then

      _SetEnableBalloonTips = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxEnableBalloonTips.CheckState = CheckState.Checked Then

      _SetEnableBalloonTips = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Stores the logging checkbox in _SetEnableProgramLog. The log file path comes from
  ''' TextBoxProgramLogFile, whose change handler only enables Apply and does not touch this flag.
  ''' </summary>
  Private Sub CheckBoxEnableProgramLogging_CheckStateChanged(ByVal sender As Object, _
                                               ByVal e As EventArgs) _
                                               Handles CheckBoxEnableProgramLogging.CheckStateChanged

    If CheckBoxEnableProgramLogging.CheckState = CheckState.Unchecked Then

      _SetEnableProgramLog = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxEnableProgramLogging.CheckState = CheckState.Checked Then

      _SetEnableProgramLog = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Stores the load-without-start checkbox in _SetLoadNoStart. As with the other checkboxes, only
  ''' the two definite states are written.
  ''' </summary>
  Private Sub CheckBoxLoadNoStart_CheckStateChanged(ByVal sender As Object, _
                                          ByVal e As EventArgs) _
                                          Handles CheckBoxLoadNoStart.CheckStateChanged

    If CheckBoxLoadNoStart.CheckState = CheckState.Unchecked Then

      _SetLoadNoStart = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxLoadNoStart.CheckState = CheckState.Checked Then

      _SetLoadNoStart = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Stores the local-time checkbox in _SetSystemLocalTime. It is independent of the
  ''' _SetAnnLocalTime and _SetAnnUTCTime pair, which only the announcement radio buttons change.
  ''' </summary>
  Private Sub CheckBoxLocalTime_CheckStateChanged(ByVal sender As Object, _
                             ByVal e As EventArgs) _
                             Handles CheckBoxLocalTime.CheckStateChanged

    If CheckBoxLocalTime.CheckState = CheckState.Unchecked Then

      _SetSystemLocalTime = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxLocalTime.CheckState = CheckState.Checked Then

      _SetSystemLocalTime = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Stores the minimize-to-notify-area checkbox in _SetMinToNotifyArea and enables Apply.
  ''' </summary>
  Private Sub CheckBoxMinNotifyArea_CheckStateChanged(ByVal sender As Object, _
                                              ByVal e As EventArgs) _
                                              Handles CheckBoxMinNotifyArea.CheckStateChanged

    If CheckBoxMinNotifyArea.CheckState = CheckState.Unchecked Then

      _SetMinToNotifyArea = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxMinNotifyArea.CheckState = CheckState.Checked Then

      _SetMinToNotifyArea = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Stores the quick-exit checkbox in _SetQuickExit and enables Apply.
  ''' </summary>
  Private Sub CheckBoxQuickExit_CheckStateChanged(ByVal sender As Object, _
                                         ByVal e As EventArgs) _
                                         Handles CheckBoxQuickExit.CheckStateChanged

    If CheckBoxQuickExit.CheckState = CheckState.Unchecked Then

      _SetQuickExit = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxQuickExit.CheckState = CheckState.Checked Then

      _SetQuickExit = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Stores the RDS checkbox in _SetEnableRDSSupport. _SetUseDefaultRDSTitle is kept by its own
  ''' handler, and nothing here ties the two together.
  ''' </summary>
  Private Sub CheckBoxRDS_CheckStateChanged(ByVal sender As Object, _
                               ByVal e As EventArgs) _
                               Handles CheckBoxRDS.CheckStateChanged

    If CheckBoxRDS.CheckState = CheckState.Unchecked Then

      _SetEnableRDSSupport = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxRDS.CheckState = CheckState.Checked Then

      _SetEnableRDSSupport = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Stores the start-in-tray checkbox in _SetStartInTray and enables Apply.
  ''' </summary>
  Private Sub CheckBoxStartInTray_CheckStateChanged(ByVal sender As Object, _
                                            ByVal e As EventArgs) _
                                            Handles CheckBoxStartInTray.CheckStateChanged

    If CheckBoxStartInTray.CheckState = CheckState.Unchecked Then

      _SetStartInTray = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxStartInTray.CheckState = CheckState.Checked Then

      _SetStartInTray = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Stores the start-with-Windows checkbox in _SetStartWithWindows. This handler only records the
  ''' flag and has no other effect.
  ''' </summary>
  Private Sub CheckBoxStartWindows_CheckStateChanged(ByVal sender As Object, _
                                                    ByVal e As EventArgs) _
                                                    Handles CheckBoxStartWindows.CheckStateChanged

    If CheckBoxStartWindows.CheckState = CheckState.Unchecked Then

      _SetStartWithWindows = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxStartWindows.CheckState = CheckState.Checked Then

      _SetStartWithWindows = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Like the date checkbox, this handler listens to CheckedChanged. A move between Checked and
  ''' Indeterminate therefore raises nothing, while Unchecked and Checked are written as False and
  ''' True.
  ''' </summary>
  Private Sub CheckBoxUseDefaultRDSTitle_CheckedChanged(ByVal sender As Object, _
                                ByVal e As EventArgs) _
                                Handles CheckBoxUseDefaultRDSTitle.CheckedChanged

    If CheckBoxUseDefaultRDSTitle.CheckState = CheckState.Unchecked Then

      _SetUseDefaultRDSTitle = False
      ButtonApply.Enabled = True

    ElseIf CheckBoxUseDefaultRDSTitle.CheckState = CheckState.Checked Then

      _SetUseDefaultRDSTitle = True
      ButtonApply.Enabled = True

    End If

  End Sub

#End Region

#Region "Numeric up down boxes"

  ''' <summary>
  ''' Copies the spinner into _Temp12HourFileTime as a whole number. Convert.ToInt32 on a Decimal
  ''' rounds to the nearest integer, with ties going to the even value, so 2.5 becomes 2 and 3.5
  ''' becomes 4. A value outside the Int32 range throws OverflowException.
  ''' </summary>
  Private Sub NumericUpDown12HourFiles_ValueChanged(ByVal sender As Object, _
                                           ByVal e As EventArgs) _
                                           Handles NumericUpDown12HourFiles.ValueChanged

    _Temp12HourFileTime = Convert.ToInt32(NumericUpDown12HourFiles.Value)
    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Same conversion as the 12-hour spinner, written to _Temp24HourFileTime. With no decimal places
  ''' shown, the spinner value is already whole and passes through unchanged.
  ''' </summary>
  Private Sub NumericUpDown24HourFiles_ValueChanged(ByVal sender As Object, _
                                           ByVal e As EventArgs) _
                                           Handles NumericUpDown24HourFiles.ValueChanged

    _Temp24HourFileTime = Convert.ToInt32(NumericUpDown24HourFiles.Value)
    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Converts the Celsius spinner into _TempCelsiusFileTime with the same rounding rules and
  ''' enables Apply.
  ''' </summary>
  Private Sub NumericUpDownCelsiusFiles_ValueChanged(ByVal sender As Object, _
                                                   ByVal e As EventArgs) _
                                                   Handles NumericUpDownCelsiusFiles.ValueChanged

    _TempCelsiusFileTime = Convert.ToInt32(NumericUpDownCelsiusFiles.Value)
    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Converts the Fahrenheit spinner into _TempFahrenheitFileTime and enables Apply.
  ''' </summary>
  Private Sub NumericUpDownFahrenheitFiles_ValueChanged(ByVal sender As Object, _
                                           ByVal e As EventArgs) _
                                           Handles NumericUpDownFahrenheitFiles.ValueChanged

    _TempFahrenheitFileTime = Convert.ToInt32(NumericUpDownFahrenheitFiles.Value)
    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Converts the silence spinner into _TempSilenceInterval. It keeps the whole value with no
  ''' scaling, so a spinner reading of 30 is stored as 30.
  ''' </summary>
  Private Sub NumericUpDownSilenceInterval_ValueChanged(ByVal sender As Object, _
                                           ByVal e As EventArgs) _
                                           Handles NumericUpDownSilenceInterval.ValueChanged

    _TempSilenceInterval = Convert.ToInt32(NumericUpDownSilenceInterval.Value)
    ButtonApply.Enabled = True

  End Sub

#End Region

#Region "Radio Buttons"

  ''' <summary>
  ''' One of three handlers for the 12-hour format group, which keeps one flag each for Mp3, Wma and
  ''' Wav.
  ''' </summary>
  Private Sub RadioButton12HrMp3_CheckedChanged(ByVal sender As Object, _
                                              ByVal e As EventArgs) _
                                              Handles RadioButton12HrMp3.CheckedChanged
    ' When this button loses its check, only its own flag is cleared. The sibling that gained the
    ' check sets its own flag in its own handler.
    If RadioButton12HrMp3.Checked = False Then

      _SetSystem12HrMp3 = False
      ButtonApply.Enabled = True

    ElseIf RadioButton12HrMp3.Checked = True Then

      ' The checked branch clears both sibling flags explicitly, so the group ends with exactly
      ' one True flag whichever handler runs last. Switching from Wav to Mp3, for example: Wav's
      ' unchecked branch clears Wav, and this branch sets Mp3 and clears Wma and Wav, leaving Mp3
      ' True and the others False in either order.
      _SetSystem12HrMp3 = True
      _SetSystem12HrWma = False
      _SetSystem12HrWav = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' The Wav member of the 12-hour group, using the same pattern: clear its own flag on uncheck,
  ''' and take the group on check.
  ''' </summary>
  Private Sub RadioButton12HrWav_CheckedChanged(ByVal sender As Object, _
                                              ByVal e As EventArgs) _
                                              Handles RadioButton12HrWav.CheckedChanged

    If RadioButton12HrWav.Checked = False Then

      _SetSystem12HrWav = False
      ButtonApply.Enabled = True

    ElseIf RadioButton12HrWav.Checked = True Then

      _SetSystem12HrWav = True
      _SetSystem12HrMp3 = False
      _SetSystem12HrWma = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' The Wma member of the 12-hour group. Together the three checked branches keep
  ''' _SetSystem12HrMp3, _SetSystem12HrWma and _SetSystem12HrWav mutually exclusive.
  ''' </summary>
  Private Sub RadioButton12HrWma_CheckedChanged(ByVal sender As Object, _
                                              ByVal e As EventArgs) _
                                              Handles RadioButton12HrWma.CheckedChanged
    If RadioButton12HrWma.Checked = False Then

      _SetSystem12HrWma = False
      ButtonApply.Enabled = True

    ElseIf RadioButton12HrWma.Checked = True Then

      _SetSystem12HrWma = True
      _SetSystem12HrMp3 = False
      _SetSystem12HrWav = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Starts the 24-hour format group, which mirrors the 12-hour group but writes the
  ''' _SetSystem24Hr* flags.
  ''' </summary>
  Private Sub RadioButton24HrMp3_CheckedChanged(ByVal sender As Object, _
                                              ByVal e As EventArgs) _
                                              Handles RadioButton24HrMp3.CheckedChanged
    If RadioButton24HrMp3.Checked = False Then

      _SetSystem24HrMp3 = False
      ButtonApply.Enabled = True

    ElseIf RadioButton24HrMp3.Checked = True Then

      _SetSystem24HrMp3 = True
      _SetSystem24HrWma = False
      _SetSystem24HrWav = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' The Wav member of the 24-hour group. Its checked branch clears Mp3 and Wma.
  ''' </summary>
  Private Sub RadioButton24HrWav_CheckedChanged(ByVal sender As Object, _
                                              ByVal e As EventArgs) _
                                              Handles RadioButton24HrWav.CheckedChanged

    If RadioButton24HrWav.Checked = False Then

      _SetSystem24HrWav = False
      ButtonApply.Enabled = True

    ElseIf RadioButton24HrWav.Checked = True Then

      _SetSystem24HrWav = True
      _SetSystem24HrMp3 = False
      _SetSystem24HrWma = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' The Wma member of the 24-hour group. Its checked branch clears Mp3 and Wav.
  ''' </summary>
  Private Sub RadioButton24HrWma_CheckedChanged(ByVal sender As Object, _
                                              ByVal e As EventArgs) _
                                              Handles RadioButton24HrWma.CheckedChanged
    If RadioButton24HrWma.Checked = False Then

      _SetSystem24HrWma = False
      ButtonApply.Enabled = True

    ElseIf RadioButton24HrWma.Checked = True Then

      _SetSystem24HrWma = True
      _SetSystem24HrMp3 = False
      _SetSystem24HrWav = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Local and UTC announcement are kept as two flags that the two radio handlers write as a pair.
  ''' </summary>
  Private Sub RadioButtonAnnLocalTime_CheckedChanged(ByVal sender As Object, _
                                              ByVal e As EventArgs) _
                                              Handles RadioButtonAnnLocalTime.CheckedChanged

    ' Losing the check here sets UTC True on the assumption that the other button took it. The UTC
    ' handler's unchecked branch instead writes both flags False, so the final pair depends on
    ' which of the two handlers runs last.
    If RadioButtonAnnLocalTime.Checked = False Then

      _SetAnnLocalTime = False
      _SetAnnUTCTime = True
      ButtonApply.Enabled = True

    ElseIf RadioButtonAnnLocalTime.Checked = True Then

      _SetAnnLocalTime = True
      _SetAnnUTCTime = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' The counterpart to the local-time announcement handler.
  ''' </summary>
  Private Sub RadioButtonAnnounceUTCTime_CheckedChanged(ByVal sender As Object, _
                                      ByVal e As EventArgs) _
                                      Handles RadioButtonAnnounceUTCTime.CheckedChanged

    ' Unlike the other two-way pairs, this unchecked branch does not hand the selection to the
    ' sibling; it clears both flags. If this branch runs after RadioButtonAnnLocalTime's checked
    ' branch, the result is local False and UTC False.
    If RadioButtonAnnounceUTCTime.Checked = False Then

      _SetAnnLocalTime = False
      _SetAnnUTCTime = False
      ButtonApply.Enabled = True

    ElseIf RadioButtonAnnounceUTCTime.Checked = True Then

      _SetAnnLocalTime = False
      _SetAnnUTCTime = True
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' The Celsius/Fahrenheit display pair is written from both sides, and each side always leaves
  ''' one flag True and the other False.
  ''' </summary>
  Private Sub RadioButtonCelsius_CheckedChanged(ByVal sender As Object, _
                                          ByVal e As EventArgs) _
                                          Handles RadioButtonCelsius.CheckedChanged

    ' Selecting Fahrenheit, for example: this branch writes Celsius False and Fahrenheit True, and
    ' Fahrenheit's checked branch writes the same pair. The result is the same in either order.
    If RadioButtonCelsius.Checked = False Then

      _SetDisplayCelsius = False
      _SetDisplayFahrenheit = True
      ButtonApply.Enabled = True

    ElseIf RadioButtonCelsius.Checked = True Then

      _SetDisplayCelsius = True
      _SetDisplayFahrenheit = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Starts the Celsius audio-format group. It works like the hour groups, but on the
  ''' _SetSystemCelsius* flags.
  ''' </summary>
  Private Sub RadioButtonCelsiusMp3_CheckedChanged(ByVal sender As Object, _
                                        ByVal e As EventArgs) _
                                        Handles RadioButtonCelsiusMp3.CheckedChanged
    If RadioButtonCelsiusMp3.Checked = False Then

      _SetSystemCelsiusMp3 = False
      ButtonApply.Enabled = True

    ElseIf RadioButtonCelsiusMp3.Checked = True Then

      _SetSystemCelsiusMp3 = True
      _SetSystemCelsiusWma = False
      _SetSystemCelsiusWav = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' The Wav member of the Celsius group. Its checked branch clears Mp3 and Wma.
  ''' </summary>
  Private Sub RadioButtonCelsiusWav_CheckedChanged(ByVal sender As Object, _
                                       ByVal e As EventArgs) _
                                       Handles RadioButtonCelsiusWav.CheckedChanged

    If RadioButtonCelsiusWav.Checked = False Then

      _SetSystemCelsiusWav = False
      ButtonApply.Enabled = True

    ElseIf RadioButtonCelsiusWav.Checked = True Then

      _SetSystemCelsiusWav = True
      _SetSystemCelsiusMp3 = False
      _SetSystemCelsiusWma = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' The Wma member of the Celsius group. Its checked branch clears Mp3 and Wav.
  ''' </summary>
  Private Sub RadioButtonCelsiusWma_CheckedChanged(ByVal sender As Object, _
                                        ByVal e As EventArgs) _
                                        Handles RadioButtonCelsiusWma.CheckedChanged
    If RadioButtonCelsiusWma.Checked = False Then

      _SetSystemCelsiusWma = False
      ButtonApply.Enabled = True

    ElseIf RadioButtonCelsiusWma.Checked = True Then

      _SetSystemCelsiusWma = True
      _SetSystemCelsiusMp3 = False
      _SetSystemCelsiusWav = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' The Fahrenheit side of the display pair.
  ''' </summary>
  Private Sub RadioButtonFahrenheit_CheckedChanged(ByVal sender As Object, _
                                        ByVal e As EventArgs) _
                                        Handles RadioButtonFahrenheit.CheckedChanged

    ' This branch gives the selection to Celsius, matching what RadioButtonCelsius's checked
    ' branch writes, so the pair stays consistent whatever the event order.
    If RadioButtonFahrenheit.Checked = False Then

      _SetDisplayFahrenheit = False
      _SetDisplayCelsius = True
      ButtonApply.Enabled = True

    ElseIf RadioButtonFahrenheit.Checked = True Then

      _SetDisplayFahrenheit = True
      _SetDisplayCelsius = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Starts the Fahrenheit audio-format group, which writes the _SetSystemFahrenheit* flags.
  ''' </summary>
  Private Sub RadioButtonFahrenheitMp3_CheckedChanged(ByVal sender As Object, _
                                        ByVal e As EventArgs) _
                                        Handles RadioButtonFahrenheitMp3.CheckedChanged

    If RadioButtonFahrenheitMp3.Checked = False Then

      _SetSystemFahrenheitMp3 = False
      ButtonApply.Enabled = True

    ElseIf RadioButtonFahrenheitMp3.Checked = True Then

      _SetSystemFahrenheitMp3 = True
      _SetSystemFahrenheitWma = False
      _SetSystemFahrenheitWav = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' The Wav member of the Fahrenheit group. Its checked branch clears Mp3 and Wma.
  ''' </summary>
  Private Sub RadioButtonFahrenheitWav_CheckedChanged(ByVal sender As Object, _
                                          ByVal e As EventArgs) _
                                          Handles RadioButtonFahrenheitWav.CheckedChanged

    If RadioButtonFahrenheitWav.Checked = False Then

      _SetSystemFahrenheitWav = False
      ButtonApply.Enabled = True

    ElseIf RadioButtonFahrenheitWav.Checked = True Then

      _SetSystemFahrenheitWav = True
      _SetSystemFahrenheitMp3 = False
      _SetSystemFahrenheitWma = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' The Wma member of the Fahrenheit group. Its checked branch clears Mp3 and Wav.
  ''' </summary>
  Private Sub RadioButtonFahrenheitWma_CheckedChanged(ByVal sender As Object, _
                                          ByVal e As EventArgs) _
                                          Handles RadioButtonFahrenheitWma.CheckedChanged
    If RadioButtonFahrenheitWma.Checked = False Then

      _SetSystemFahrenheitWma = False
      ButtonApply.Enabled = True

    ElseIf RadioButtonFahrenheitWma.Checked = True Then

      _SetSystemFahrenheitWma = True
      _SetSystemFahrenheitMp3 = False
      _SetSystemFahrenheitWav = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' The four priority handlers act only on the checked branch and ignore uncheck events. Each one
  ''' writes all four flags, so after any selection exactly one of _SetPriorityAboveNormal,
  ''' _SetPriorityNormal, _SetPriorityBelowNormal and _SetPriorityHigh is True.
  ''' </summary>
  Private Sub RadioButtonPriorityAboveNormal_CheckedChanged(ByVal sender As Object, _
                                            ByVal e As EventArgs) _
                                            Handles RadioButtonPriorityAboveNormal.CheckedChanged

    ' An uncheck leaves the flags and the Apply button untouched. The handler of the newly checked
    ' button is responsible for rewriting the whole set.
    If RadioButtonPriorityAboveNormal.Checked = True Then

      _SetPriorityAboveNormal = True
      _SetPriorityNormal = False
      _SetPriorityBelowNormal = False
      _SetPriorityHigh = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Selects normal priority by setting its flag and clearing the other three.
  ''' </summary>
  Private Sub RadioButtonPriorityNormal_CheckedChanged(ByVal sender As Object, _
                                            ByVal e As EventArgs) _
                                            Handles RadioButtonPriorityNormal.CheckedChanged

    If RadioButtonPriorityNormal.Checked = True Then

      _SetPriorityAboveNormal = False
      _SetPriorityNormal = True
      _SetPriorityBelowNormal = False
      _SetPriorityHigh = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Selects below-normal priority by setting its flag and clearing the other three.
  ''' </summary>
  Private Sub RadioButtonPriorityBelowNormal_CheckedChanged(ByVal sender As Object, _
                                                ByVal e As EventArgs) _
                                                Handles RadioButtonPriorityBelowNormal.CheckedChanged

    If RadioButtonPriorityBelowNormal.Checked = True Then

      _SetPriorityAboveNormal = False
      _SetPriorityNormal = False
      _SetPriorityBelowNormal = True
      _SetPriorityHigh = False
      ButtonApply.Enabled = True

    End If

  End Sub

  ''' <summary>
  ''' Selects high priority by setting its flag and clearing the other three.
  ''' </summary>
  Private Sub RadioButtonPriorityHigh_CheckedChanged(ByVal sender As Object, _
                                          ByVal e As EventArgs) _
                                          Handles RadioButtonPriorityHigh.CheckedChanged

    If RadioButtonPriorityHigh.Checked = True Then

      _SetPriorityAboveNormal = False
      _SetPriorityNormal = False
      _SetPriorityBelowNormal = False
      _SetPriorityHigh = True
      ButtonApply.Enabled = True

    End If

  End Sub

#End Region

#Region "Sliders"

  ''' <summary>
  ''' Shared by the coarse and fine long-overlap trackbars, so moving either one recomputes the
  ''' combined value. The sum of both bars is shown on SlidingScaleLongOverlap and kept, as an
  ''' integer, in _TempLongOverlapTime.
  ''' </summary>
  Private Sub TrackBarLongOverlap_ValueChanged(ByVal sender As Object, _
                                       ByVal e As EventArgs) _
                                       Handles TrackBarLongOverlap.ValueChanged, _
                                       TrackBarLongOverlapFine.ValueChanged

    ' The scale receives the raw sum before any bound is applied. CInt on the next line then reads
    ' that value back, rounding to the nearest integer with ties going to even.
    SlidingScaleLongOverlap.Value = TrackBarLongOverlap.Value + TrackBarLongOverlapFine.Value
    _TempLongOverlapTime = CInt(SlidingScaleLongOverlap.Value)

    ' Only a lower bound is enforced, and it is the coarse bar's Minimum. For instance, with a
    ' minimum of 1000, a coarse value of 1000 and a fine value of -250, the sum is 750. Both the
    ' pending time and the scale are then set to 1000. There is no matching upper clamp.
    If _TempLongOverlapTime < TrackBarLongOverlap.Minimum Then

      _TempLongOverlapTime = TrackBarLongOverlap.Minimum
      SlidingScaleLongOverlap.Value = TrackBarLongOverlap.Minimum

    End If

    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Sums the coarse and fine cut-over bars into SlidingScaleOverlapCutOver and
  ''' _TempOverlapCutOver, using the same steps as the long-overlap handler.
  ''' </summary>
  Private Sub TrackBarOverlapCutOver_ValueChanged(ByVal sender As Object, _
                                       ByVal e As EventArgs) _
                                       Handles TrackBarOverlapCutOver.ValueChanged, _
                                       TrackBarOverlapCutOverFine.ValueChanged

    SlidingScaleOverlapCutOver.Value = TrackBarOverlapCutOver.Value + TrackBarOverlapCutOverFine.Value
    _TempOverlapCutOver = CInt(SlidingScaleOverlapCutOver.Value)

    ' A sum below TrackBarOverlapCutOver.Minimum is raised to that minimum in both the pending
    ' field and the scale, so the two stay equal.
    If _TempOverlapCutOver < TrackBarOverlapCutOver.Minimum Then

      _TempOverlapCutOver = TrackBarOverlapCutOver.Minimum
      SlidingScaleOverlapCutOver.Value = TrackBarOverlapCutOver.Minimum

    End If

    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Sums the coarse and fine short-overlap bars into SlidingScaleShortOverlap and
  ''' _TempShortOverlapTime.
  ''' </summary>
  Private Sub TrackBarShortOverlap_ValueChanged(ByVal sender As Object, _
                                       ByVal e As EventArgs) _
                                       Handles TrackBarShortOverlap.ValueChanged, _
                                       TrackBarShortOverlapFine.ValueChanged

    SlidingScaleShortOverlap.Value = TrackBarShortOverlap.Value + TrackBarShortOverlapFine.Value
    _TempShortOverlapTime = CInt(SlidingScaleShortOverlap.Value)

    ' Applies the same lower bound, taken from the coarse short-overlap bar.
    If _TempShortOverlapTime < TrackBarShortOverlap.Minimum Then

      _TempShortOverlapTime = TrackBarShortOverlap.Minimum
      SlidingScaleShortOverlap.Value = TrackBarShortOverlap.Minimum

    End If

    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Sums the coarse and fine cold-overlap bars into SlidingScaleColdOverlap and
  ''' _TempColdOverlapTime.
  ''' </summary>
  Private Sub TrackBarColdOverlap_ValueChanged(ByVal sender As Object, _
                                      ByVal e As EventArgs) _
                                      Handles TrackBarColdOverlap.ValueChanged, _
                                      TrackBarColdOverlapFine.ValueChanged

    SlidingScaleColdOverlap.Value = TrackBarColdOverlap.Value + TrackBarColdOverlapFine.Value
    _TempColdOverlapTime = CInt(SlidingScaleColdOverlap.Value)

    ' A sum under TrackBarColdOverlap.Minimum is raised to it. The fine bar's own range is not
    ' consulted.
    If _TempColdOverlapTime < TrackBarColdOverlap.Minimum Then

      _TempColdOverlapTime = TrackBarColdOverlap.Minimum
      SlidingScaleColdOverlap.Value = TrackBarColdOverlap.Minimum

    End If

    ButtonApply.Enabled = True

  End Sub

#End Region

#Region "Text Boxes"

  ''' <summary>
  ''' The text box handlers have no Handles clause, so they run only if attached with AddHandler.
  ''' They copy no text and only enable Apply.
  ''' </summary>
  Private Sub TextBox12HrTimeChkFldr_TextChanged(ByVal sender As Object, _
                                         ByVal e As EventArgs)

    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Only enables Apply; the 24-hour folder text stays in the text box.
  ''' </summary>
  Private Sub TextBox24HrTimeChkFldr_TextChanged(ByVal sender As Object, _
                                               ByVal e As EventArgs)

    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Only enables Apply for the Celsius folder text box.
  ''' </summary>
  Private Sub TextBoxCelsiusFolder_TextChanged(ByVal sender As Object, _
                                             ByVal e As EventArgs)

    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Only enables Apply for the clock folder text box.
  ''' </summary>
  Private Sub TextBoxClockFolder_TextChanged(ByVal sender As Object, _
                                             ByVal e As EventArgs)

    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Only enables Apply for the Fahrenheit folder text box.
  ''' </summary>
  Private Sub TextBoxFahrenheitFolder_TextChanged(ByVal sender As Object, _
                                    ByVal e As EventArgs)

    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Only enables Apply for the playlist folder text box.
  ''' </summary>
  Private Sub TextBoxPlaylistFolder_TextChanged(ByVal sender As Object, _
                                    ByVal e As EventArgs)

    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Only enables Apply; it does not read the log path or change _SetEnableProgramLog.
  ''' </summary>
  Private Sub TextBoxProgramLogFile_TextChanged(ByVal sender As Object, _
                                      ByVal e As EventArgs)

    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Only enables Apply. The server name is not checked or stored here.
  ''' </summary>
  Private Sub TextBoxTimeServer1_TextChanged(ByVal sender As Object, _
                              ByVal e As EventArgs)

    ButtonApply.Enabled = True

  End Sub

  ''' <summary>
  ''' Same as the first time-server handler: it only marks the dialog as changed.
  ''' </summary>
  Private Sub TextBoxTimeServer2_TextChanged(ByVal sender As Object, _
                              ByVal e As EventArgs)

    ButtonApply.Enabled = True

  End Sub

#End Region

End Class
