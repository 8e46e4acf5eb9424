' Loads the player's current settings into the options dialog, treats the Apply button's enabled
' state as the "unsaved changes" flag, and saves through SaveSettings on Apply, OK or a confirmed
' close. Each overlap setting is copied into both a sliding scale and a trackbar, and its fine
' trackbar starts at zero. Overlap, file-time and silence values are also kept in temp fields.
' Change handlers such as the close-to-notify-area checkbox record the new choice in a field and
' enable Apply, which FormClosing later reads to decide whether to prompt.
Option Explicit On
Option Strict On


Partial Friend Class OptionsDialog
    Inherits System.Windows.Forms.Form

    Public WithEvents TrackBarColdOverlap As System.Windows.Forms.TrackBar
    Public WithEvents TrackBarShortOverlap As System.Windows.Forms.TrackBar
    Public WithEvents TrackBarColdOverlapFine As System.Windows.Forms.TrackBar
    Public WithEvents TrackBarShortOverlapFine As System.Windows.Forms.TrackBar
    Public WithEvents TrackBarLongOverlapFine As System.Windows.Forms.TrackBar
    Public WithEvents TrackBarOverlapCutOverFine As System.Windows.Forms.TrackBar
    Public WithEvents CheckBoxDisplayDate As System.Windows.Forms.CheckBox
    Public WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Public WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Public WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Public WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Public WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Public WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Public WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Public WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Public WithEvents PictureBox4 As System.Windows.Forms.PictureBox

	''' <summary>
	''' All steps share one Try, so an exception, such as a stored value outside a control's range,
	''' skips every later step, including disabling Apply; it is only logged.
	''' </summary>
	Private Sub OptionsDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Try

			'Set the form text
			Me.Text = My.Forms.MainForm.Text & " Options"

			' g_OptionsTab picks the tab that opens first.
			Me.TabControlOptions.SelectedIndex = g_OptionsTab

			Me.SetChecksOptions()

			Me.TextBoxSlogan.Text = g_SoundPlayer.Slogan
			Me.TextBoxDefaultRDSTitle.Text = g_SoundPlayer.DefaultRDSTitle

			Me.SlidingScaleShortOverlap.Value = g_SoundPlayer.OverlapShort
			Me.TrackBarShortOverlap.Value = g_SoundPlayer.OverlapShort
			'Store the temp value in case user hits Cancel
			_TempShortOverlapTime = g_SoundPlayer.OverlapShort
			' Each fine trackbar is reset to zero on every load, whatever its position was when
			' the dialog last closed.
			Me.TrackBarShortOverlapFine.Value = 0

			Me.SlidingScaleLongOverlap.Value = g_SoundPlayer.OverlapLong
			Me.TrackBarLongOverlap.Value = g_SoundPlayer.OverlapLong
			'Store the temp value in case user hits Cancel
			_TempLongOverlapTime = g_SoundPlayer.OverlapLong
			Me.TrackBarLongOverlapFine.Value = 0

			Me.SlidingScaleOverlapCutOver.Value = g_SoundPlayer.OverlapCutOver
			Me.TrackBarOverlapCutOver.Value = g_SoundPlayer.OverlapCutOver
			'Store the temp value in case user hits Cancel
			_TempOverlapCutOver = g_SoundPlayer.OverlapCutOver
			Me.TrackBarOverlapCutOverFine.Value = 0

			Me.SlidingScaleColdOverlap.Value = g_SoundPlayer.OverlapCold
			Me.TrackBarColdOverlap.Value = g_SoundPlayer.OverlapCold
			'Store the temp value in case user hits Cancel
			_TempColdOverlapTime = g_SoundPlayer.OverlapCold
			Me.TrackBarColdOverlapFine.Value = 0

			_Temp12HourFileTime = g_SoundPlayer.Time12FileTime
			_Temp24HourFileTime = g_SoundPlayer.Time24FileTime
			_TempCelsiusFileTime = g_SoundPlayer.CelsiusFileTime
			_TempFahrenheitFileTime = g_SoundPlayer.FahrenheitFileTime

			_TempSilenceInterval = g_SoundPlayer.SilenceInterval
			' NumericUpDown.Value throws if the stored interval is outside the control's Minimum
			' and Maximum; the catch below then stops the rest of the load.
			Me.NumericUpDownSilenceInterval.Value = _TempSilenceInterval

			If Environment.OSVersion.Version.Major >= 6 Then 'Windows Vista or later
				Me.NumericUpDownSilenceInterval.Enabled = True
			Else
				' On older Windows the interval is still shown, but the user cannot edit it.
				Me.NumericUpDownSilenceInterval.Enabled = False
			End If

			Me.NumericUpDown12HourFiles.Value = _Temp12HourFileTime
			Me.NumericUpDown24HourFiles.Value = _Temp24HourFileTime
			Me.NumericUpDownCelsiusFiles.Value = _TempCelsiusFileTime
			Me.NumericUpDownFahrenheitFiles.Value = _TempFahrenheitFileTime

			' This runs last because filling the controls can raise change handlers that enable
			' Apply. Disabling it here means the dialog opens with no pending changes.
			ButtonApply.Enabled = False

		Catch ex As Exception

			' Only the message is logged, and the dialog still opens with whatever values were set
			' before the failure.
			ErrorLog.LogError(g_ProgramName, "OptionsDialog, Form_Load", ex.Message)

		End Try

	End Sub

	''' <summary>
	''' e.Cancel is never set, so the form always closes; answering No discards the edits.
	''' </summary>
	Private Sub OptionsDialog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

		'If user is trying to close the form without hitting OK then ask him if he wants to save his changes
		If e.CloseReason = CloseReason.UserClosing AndAlso ButtonApply.Enabled Then
			Dim result As DialogResult = MessageBox.Show("Changes have been made. Do you want to save them?",
			 g_DisplayProductTitle & " Player", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
			If result = Windows.Forms.DialogResult.Yes Then
				'Save settings
				SaveSettings()
			End If
		End If

	End Sub

	''' <summary>
	''' The order matters: saving first lets SetChecksOptions show the saved state, and then Apply
	''' is disabled to clear the pending-changes flag.
	''' </summary>
	Private Sub ButtonApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonApply.Click

		'Save settings
		Me.SaveSettings()
		'Show any new checkmarks
		Me.SetChecksOptions()
		'Disable the apply button
		ButtonApply.Enabled = False

	End Sub

	Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click

		'Closing and set the returnvalue
		Me.DialogResult = Windows.Forms.DialogResult.Cancel

		Me.Close()

	End Sub

	Private Sub ButtonClearErrorLog_Click(sender As Object, e As EventArgs) Handles ButtonClearErrorLog.Click
		' The main form's error-log menu is disabled only when ClearErrorLog reports success; on
		' failure it stays available.
		If ErrorLog.ClearErrorLog Then
			My.Forms.MainForm.MenuErrorLog.Enabled = False
		End If
	End Sub

	''' <summary>
	''' Settings are saved before the result is set and the form closes.
	''' </summary>
	Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
		'Save changes
		Me.SaveSettings()
		Me.DialogResult = Windows.Forms.DialogResult.OK
		Me.Close()

	End Sub

	Private Sub CheckBoxCloseToNotifyArea_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
	 Handles CheckBoxCloseToNotifyArea.CheckStateChanged

		' An Indeterminate state matches neither branch, so the field keeps its value and Apply
		' stays unchanged.
		If Me.CheckBoxCloseToNotifyArea.CheckState = CheckState.Unchecked Then
			' The choice is held in _SetCloseToNotifyArea until a save; enabling Apply marks it as
			' unsaved.
			_SetCloseToNotifyArea = False
			Me.ButtonApply.Enabled = True
		ElseIf Me.CheckBoxCloseToNotifyArea.CheckState = CheckState.Checked Then
			_SetCloseToNotifyArea = True
			Me.ButtonApply.Enabled = True
		End If

	End Sub
End Class
