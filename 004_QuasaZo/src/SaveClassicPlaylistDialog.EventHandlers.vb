' Drives a dialog where the user ticks hour slots and then saves one playlist for each ticked
' individual box. The check boxes sit in two panels, PanelAM and PanelPM, and every handler finds
' related boxes only by substrings of their Name: an hour code such as "0900", plus "All",
' "Weekday", "Weekend", "Sat" or "Sun". Ticking an All, Weekday or Weekend box checks the matching
' individual boxes for that hour and disables the competing group boxes; unticking reverses both.
' Saving first counts the checked individual boxes to size the progress bar, then passes each
' one's name to SavePlaylist. The outcome is exposed through the read-only Result, FileSaved and
' FileName properties, and the group handlers do nothing while _Initializing is True.
Partial Class SaveClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

#Region "Form event handlers"
    ''' <summary>
    ''' Opens on the first tab with every box unchecked and enabled. ClearAll changes check states,
    ''' so the group handlers may run here unless _Initializing is set. Either way, ClearAll's
    ''' explicit Enabled = True means no box starts disabled. The three action buttons are switched
    ''' on here, and ButtonSave_Click later turns Save off after a successful run.
    ''' </summary>
    Private Sub SaveClassicPlaylistDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = CompanyInfo.g_DisplayProductTitle & " Save Classic Playlist"

        Me.TabControlSavePlaylists.SelectedIndex = 0
        Me.ClearAll()

        Me.ButtonClear.Enabled = True
        Me.ButtonSelectAll.Enabled = True
        Me.ButtonSave.Enabled = True
    End Sub
    ''' <summary>
    ''' Resets every box, the progress bar, _Count and the tab control. Button states are left as
    ''' they are.
    ''' </summary>
    Private Sub ButtonClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        Me.ClearAll()
    End Sub

    ''' <summary>
    ''' Returns OK whether or not anything was saved, so callers must read FileSaved or Result to
    ''' learn what happened.
    ''' </summary>
    Private Sub ButtonClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ticks every enabled box in both panels except the Weekday/Weekend group boxes. When an All
    ''' box is checked, its handler checks that hour's individual boxes at once. Later iterations
    ''' then find those boxes already checked, and assigning Checked again raises no further
    ''' CheckStateChanged. For an hour where Weekday or Weekend was ticked first, the All box is
    ''' disabled and skipped, but the enabled individual boxes of that hour are still checked
    ''' directly.
    ''' </summary>
    Private Sub ButtonSelectAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSelectAll.Click
        ' Check all individual hour check boxes...
        For Each oControls As Control In Me.PanelAM.Controls
            If TypeOf oControls Is CheckBox Then
                Dim oCheckBox As CheckBox = DirectCast(oControls, CheckBox)
                ' Skip 'Week' check boxes. The assoiciation handles these automatically.
                If oCheckBox.Name.Contains("Week") Or Not oCheckBox.Enabled Then
                Else
                    ' "All" boxes are not skipped unless a ticked Weekday or Weekend box has
                    ' disabled them. Checking one raises CheckBoxAll_CheckStateChanged, which
                    ' disables that hour's Weekday/Weekend boxes.
                    oCheckBox.CheckState = CheckState.Checked
                End If
            End If
        Next
        ' Same pass over the PM panel. Group handlers fired from here still search both panels, so
        ' an hour's boxes are found whichever panel holds them.
        For Each oControls As Control In Me.PanelPM.Controls
            If TypeOf oControls Is CheckBox Then
                Dim oCheckBox As CheckBox = DirectCast(oControls, CheckBox)
                ' Skip 'Week' check boxes. The assoiciation handles these automatically.
                If oCheckBox.Name.Contains("Week") Or Not oCheckBox.Enabled Then
                Else
                    oCheckBox.CheckState = CheckState.Checked
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs two passes over the same boxes. The first counts the checked individual boxes to size
    ''' the progress bar; the second hands each one's Name to SavePlaylist, AM panel first, then PM.
    ''' Group boxes are excluded from both passes because their effect already shows as checked
    ''' individual boxes. Editing controls are disabled first, so the selection cannot change
    ''' between counting and saving. An exception from either pass lands in the Catch, and saves
    ''' completed before the failure are not undone here.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        Try
            ' Disable closing form and start saving...
            Me.ButtonClose.Enabled = False
            Me.ButtonSelectAll.Enabled = False
            Me.ButtonClear.Enabled = False
            Me.TabControlSavePlaylists.Enabled = False
            ' Build up collection based on checked hours...
            Dim iHours As Integer = 0
            ' Example: Weekend is ticked for 0900 and that hour has one Sat and one Sun box, plus
            ' one other box is ticked by hand. The Weekend box itself is skipped, and iHours ends
            ' at 3.
            For Each oControls As Control In Me.PanelAM.Controls
                ' Skip All, Weekday and Weekend check boxes...
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox As CheckBox = DirectCast(oControls, CheckBox)
                    ' The test uses Contains, so any box whose name includes "Week" or "All"
                    ' anywhere is treated as a group box and never counted.
                    If (oCheckBox.Name.Contains("Week") Or oCheckBox.Name.Contains("All")) Then
                    Else
                        If oCheckBox.CheckState = CheckState.Checked Then
                            iHours += 1
                        End If
                    End If
                End If
            Next
            ' PM boxes add to the same running total as the AM pass.
            For Each oControls As Control In Me.PanelPM.Controls
                ' Skip All, Weekday and Weekend check boxes...
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox As CheckBox = DirectCast(oControls, CheckBox)
                    If (oCheckBox.Name.Contains("Week") Or oCheckBox.Name.Contains("All")) Then
                    Else
                        If oCheckBox.CheckState = CheckState.Checked Then
                            iHours += 1
                        End If
                    End If
                End If
            Next

            ' If no hours are selected exit...
            If iHours = 0 Then
                ' With nothing to save, the four controls disabled above are restored, and
                ' _FileSaved and _Result are left untouched.
                MessageBox.Show("You must first select hours to save playlist.", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.ButtonClose.Enabled = True
                Me.ButtonSelectAll.Enabled = True
                Me.ButtonClear.Enabled = True
                Me.TabControlSavePlaylists.Enabled = True
                Exit Sub
            End If

            ' Value and _Count start at 0 for this run, and this handler itself does not advance
            ' either one. Maximum equals the count just taken, so a step of one per saved box
            ' fills the bar exactly.
            Me.ProgressBarSavePlaylists.Minimum = 0
            Me.ProgressBarSavePlaylists.Maximum = iHours
            Me.ProgressBarSavePlaylists.Value = 0
            _Count = 0
            ' Uses the same filter as the counting pass, only with the Contains tests in a
            ' different order. SavePlaylist is therefore called exactly iHours times unless a call
            ' throws.
            For Each oControls As Control In Me.PanelAM.Controls
                ' Skip All, Weekday and Weekend check boxes...
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox As CheckBox = DirectCast(oControls, CheckBox)
                    If (oCheckBox.Name.Contains("All") Or oCheckBox.Name.Contains("Week")) Then
                    Else
                        If oCheckBox.CheckState = CheckState.Checked Then
                            ' Only the Name string reaches SavePlaylist from here, for example a
                            ' name carrying the hour code and day text.
                            SavePlaylist(oCheckBox.Name)
                        End If
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                ' Skip All, Weekday and Weekend check boxes...
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox As CheckBox = DirectCast(oControls, CheckBox)
                    If (oCheckBox.Name.Contains("All") Or oCheckBox.Name.Contains("Week")) Then
                    Else
                        If oCheckBox.CheckState = CheckState.Checked Then
                            SavePlaylist(oCheckBox.Name)
                        End If
                    End If
                End If
            Next

            ' Set status before exiting...
            _FileSaved = True
            ' _FileSaved is set only after both loops finish without an exception. Save stays
            ' disabled and the selection controls stay locked, so Close is the only action left.
            Me.ButtonSave.Enabled = False
            Me.ButtonClose.Enabled = True
        Catch ex As Exception
            ' On failure, Result becomes False and editing is re-enabled so the user can adjust
            ' the selection. Save was never disabled on this path, so a retry repeats the full
            ' two-pass run, including boxes already saved before the error.
            _Result = False
            Me.ButtonClose.Enabled = True
            Me.ButtonSelectAll.Enabled = True
            Me.ButtonClear.Enabled = True
            Me.TabControlSavePlaylists.Enabled = True
            MessageBox.Show("Error while saving playlists: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps an hour's All box exclusive with its Weekday and Weekend boxes and copies its state
    ''' onto that hour's individual boxes. The Indeterminate state falls into neither branch and
    ''' changes nothing.
    ''' </summary>
    Private Sub CheckBoxAll_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxAll1100.CheckStateChanged, CheckBoxAll1000.CheckStateChanged, CheckBoxAll0900.CheckStateChanged, CheckBoxAll0800.CheckStateChanged, CheckBoxAll0700.CheckStateChanged, CheckBoxAll0600.CheckStateChanged, CheckBoxAll0500.CheckStateChanged, CheckBoxAll0400.CheckStateChanged, CheckBoxAll0300.CheckStateChanged, CheckBoxAll0200.CheckStateChanged, CheckBoxAll0100.CheckStateChanged, CheckBoxAll2300.CheckStateChanged, CheckBoxAll2200.CheckStateChanged, CheckBoxAll2100.CheckStateChanged, CheckBoxAll2000.CheckStateChanged, CheckBoxAll1900.CheckStateChanged, CheckBoxAll1800.CheckStateChanged, CheckBoxAll1700.CheckStateChanged, CheckBoxAll1600.CheckStateChanged, CheckBoxAll1500.CheckStateChanged, CheckBoxAll1400.CheckStateChanged, CheckBoxAll1300.CheckStateChanged, CheckBoxAll1200.CheckStateChanged, CheckBoxAll0000.CheckStateChanged

        ' While _Initializing is True no cascading happens, so bulk state changes made under that
        ' flag leave the other boxes alone.
        If _Initializing Then Exit Sub
        Dim oCheckBox As CheckBox = DirectCast(sender, CheckBox)
        ' Example: "CheckBoxAll1500" becomes "1500". Contains then matches CheckBoxWeekday1500,
        ' CheckBoxWeekend1500 and every individual box whose name holds "1500", in either panel.
        Dim sHour As String = oCheckBox.Name.Replace("CheckBoxAll", "")
        ' Now deal with combinations...
        If oCheckBox.CheckState = CheckState.Checked Then
            ' For Checked state, disable the associated Weekday/Weekend items...
            For Each oControls As Control In Me.PanelAM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    ' The group boxes are disabled, not unchecked, so a Weekday or Weekend box
                    ' keeps whatever check state it already had.
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend")) Then
                        oCheckBox2.Enabled = False
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend")) Then
                        oCheckBox2.Enabled = False
                    End If
                End If
            Next
            ' Check rest...
            For Each oControls As Control In Me.PanelAM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    ' Checks every non-group box for this hour, covering both weekday and Sat/Sun
                    ' boxes. None of the three handlers in this file listens to these boxes, so no
                    ' further cascade starts from them.
                    If oCheckBox2.Name.Contains(sHour) And Not (oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend") Or oCheckBox2.Name.Contains("All")) Then
                        oCheckBox2.CheckState = CheckState.Checked
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And Not (oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend") Or oCheckBox2.Name.Contains("All")) Then
                        oCheckBox2.CheckState = CheckState.Checked
                    End If
                End If
            Next

        ElseIf oCheckBox.CheckState = CheckState.Unchecked Then
            ' For Unchecked state, ENABLE the associated Weekday/Weekend items...
            For Each oControls As Control In Me.PanelAM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    ' Unchecking re-enables the hour's Weekday and Weekend boxes so they become
                    ' selectable again.
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend")) Then
                        oCheckBox2.Enabled = True
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend")) Then
                        oCheckBox2.Enabled = True
                    End If
                End If
            Next
            ' For Unchecked state, unCheck rest...
            For Each oControls As Control In Me.PanelAM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    ' Clears every individual box of the hour, including any the user ticked one
                    ' by one before or after ticking All.
                    If oCheckBox2.Name.Contains(sHour) And Not (oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend") Or oCheckBox2.Name.Contains("All")) Then
                        oCheckBox2.CheckState = CheckState.Unchecked
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And Not (oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend") Or oCheckBox2.Name.Contains("All")) Then
                        oCheckBox2.CheckState = CheckState.Unchecked
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Uses the same scheme as the All handler, restricted to weekday boxes. The hour code is
    ''' whatever follows "CheckBoxWeekday" (e.g. CheckBoxWeekday0700 gives "0700"). While this box
    ''' is ticked, that hour's All and Weekend boxes are disabled.
    ''' </summary>
    Private Sub CheckBoxWeekday_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxWeekday2300.CheckStateChanged, CheckBoxWeekday2200.CheckStateChanged, CheckBoxWeekday2100.CheckStateChanged, CheckBoxWeekday2000.CheckStateChanged, CheckBoxWeekday1900.CheckStateChanged, CheckBoxWeekday1800.CheckStateChanged, CheckBoxWeekday1700.CheckStateChanged, CheckBoxWeekday1600.CheckStateChanged, CheckBoxWeekday1500.CheckStateChanged, CheckBoxWeekday1400.CheckStateChanged, CheckBoxWeekday1300.CheckStateChanged, CheckBoxWeekday1200.CheckStateChanged, CheckBoxWeekday1100.CheckStateChanged, CheckBoxWeekday1000.CheckStateChanged, CheckBoxWeekday0900.CheckStateChanged, CheckBoxWeekday0800.CheckStateChanged, CheckBoxWeekday0700.CheckStateChanged, CheckBoxWeekday0600.CheckStateChanged, CheckBoxWeekday0500.CheckStateChanged, CheckBoxWeekday0400.CheckStateChanged, CheckBoxWeekday0300.CheckStateChanged, CheckBoxWeekday0200.CheckStateChanged, CheckBoxWeekday0100.CheckStateChanged, CheckBoxWeekday0000.CheckStateChanged

        If _Initializing Then Exit Sub
        Dim oCheckBox As CheckBox = DirectCast(sender, CheckBox)
        Dim sHour As String = oCheckBox.Name.Replace("CheckBoxWeekday", "")
        ' Now deal with combinations...
        If oCheckBox.CheckState = CheckState.Checked Then
            ' For Checked state, disable the associated All/Weekend items...
            For Each oControls As Control In Me.PanelAM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    ' Disables the hour's All and Weekend boxes, so SelectAll later skips this
                    ' hour's All box because it is not Enabled.
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("All") Or oCheckBox2.Name.Contains("Weekend")) Then
                        oCheckBox2.Enabled = False
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("All") Or oCheckBox2.Name.Contains("Weekend")) Then
                        oCheckBox2.Enabled = False
                    End If
                End If
            Next
            ' For Checked state, check all weekday items...
            For Each oControls As Control In Me.PanelAM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    ' A box counts as a weekday box by exclusion: any non-group box for the hour
                    ' whose name contains neither "Sat" nor "Sun". For 0900, a box whose name
                    ' holds 0900 but neither day word is checked, and one holding Sat and 0900 is
                    ' left alone.
                    If oCheckBox2.Name.Contains(sHour) And Not (oCheckBox2.Name.Contains("Sat") Or oCheckBox2.Name.Contains("Sun") Or oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend") Or oCheckBox2.Name.Contains("All")) Then
                        oCheckBox2.CheckState = CheckState.Checked
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And Not (oCheckBox2.Name.Contains("Sat") Or oCheckBox2.Name.Contains("Sun") Or oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend") Or oCheckBox2.Name.Contains("All")) Then
                        oCheckBox2.CheckState = CheckState.Checked
                    End If
                End If
            Next
        ElseIf oCheckBox.CheckState = CheckState.Unchecked Then
            ' For Unchecked state, ENABLE the associated All/Weekend Items...
            For Each oControls As Control In Me.PanelAM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    ' Unchecking re-enables All and Weekend for the hour.
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("All") Or oCheckBox2.Name.Contains("Weekend")) Then
                        oCheckBox2.Enabled = True
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("All") Or oCheckBox2.Name.Contains("Weekend")) Then
                        oCheckBox2.Enabled = True
                    End If
                End If
            Next
            ' For UnChecked state, clear all other checks.
            For Each oControls As Control In Me.PanelAM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    ' Clears only the weekday boxes, so Sat/Sun boxes of the same hour that were
                    ' ticked individually stay checked.
                    If oCheckBox2.Name.Contains(sHour) And Not (oCheckBox2.Name.Contains("Sat") Or oCheckBox2.Name.Contains("Sun") Or oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend") Or oCheckBox2.Name.Contains("All")) Then
                        oCheckBox2.CheckState = CheckState.Unchecked
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And Not (oCheckBox2.Name.Contains("Sat") Or oCheckBox2.Name.Contains("Sun") Or oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend") Or oCheckBox2.Name.Contains("All")) Then
                        oCheckBox2.CheckState = CheckState.Unchecked
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Mirror of the Weekday handler for weekends. While this box is ticked, the hour's All and
    ''' Weekday boxes are disabled, and individual boxes are chosen by inclusion: "Sat" or "Sun"
    ''' must appear in the name.
    ''' </summary>
    Private Sub CheckBoxWeekend_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxWeekend2300.CheckStateChanged, CheckBoxWeekend2200.CheckStateChanged, CheckBoxWeekend2100.CheckStateChanged, CheckBoxWeekend2000.CheckStateChanged, CheckBoxWeekend1900.CheckStateChanged, CheckBoxWeekend1800.CheckStateChanged, CheckBoxWeekend1700.CheckStateChanged, CheckBoxWeekend1600.CheckStateChanged, CheckBoxWeekend1500.CheckStateChanged, CheckBoxWeekend1400.CheckStateChanged, CheckBoxWeekend1300.CheckStateChanged, CheckBoxWeekend1200.CheckStateChanged, CheckBoxWeekend1100.CheckStateChanged, CheckBoxWeekend1000.CheckStateChanged, CheckBoxWeekend0900.CheckStateChanged, CheckBoxWeekend0800.CheckStateChanged, CheckBoxWeekend0700.CheckStateChanged, CheckBoxWeekend0600.CheckStateChanged, CheckBoxWeekend0500.CheckStateChanged, CheckBoxWeekend0400.CheckStateChanged, CheckBoxWeekend0300.CheckStateChanged, CheckBoxWeekend0200.CheckStateChanged, CheckBoxWeekend0100.CheckStateChanged, CheckBoxWeekend0000.CheckStateChanged

        If _Initializing Then Exit Sub
        Dim oCheckBox As CheckBox = DirectCast(sender, CheckBox)
        Dim sHour As String = oCheckBox.Name.Replace("CheckBoxWeekend", "")
        ' Now deal with combinations...
        If oCheckBox.CheckState = CheckState.Checked Then
            ' For Checked state, disable the associated All/WeekDay items...
            For Each oControls As Control In Me.PanelAM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("All") Or oCheckBox2.Name.Contains("Weekday")) Then
                        oCheckBox2.Enabled = False
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("All") Or oCheckBox2.Name.Contains("Weekday")) Then
                        oCheckBox2.Enabled = False
                    End If
                End If
            Next
            ' Check all others except other Week
            For Each oControls As Control In Me.PanelAM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    ' Unlike the weekday test, this one is inclusive. A box for the hour qualifies
                    ' only if its name holds "Sat" or "Sun" and it is not a group box.
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("Sat") Or oCheckBox2.Name.Contains("Sun")) And Not (oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend") Or oCheckBox2.Name.Contains("All")) Then
                        oCheckBox2.CheckState = CheckState.Checked
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("Sat") Or oCheckBox2.Name.Contains("Sun")) And Not (oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend") Or oCheckBox2.Name.Contains("All")) Then
                        oCheckBox2.CheckState = CheckState.Checked
                    End If
                End If
            Next
        ElseIf oCheckBox.CheckState = CheckState.Unchecked Then
            ' For unChecked state, ENABLE the associated All/Weekday Items...
            For Each oControls As Control In Me.PanelAM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    ' Unchecking re-enables the hour's All and Weekday boxes so either one can be
                    ' chosen next.
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("All") Or oCheckBox2.Name.Contains("Weekday")) Then
                        oCheckBox2.Enabled = True
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("All") Or oCheckBox2.Name.Contains("Weekday")) Then
                        oCheckBox2.Enabled = True
                    End If
                End If
            Next
            ' For UnChecked state, clear all other checks.
            For Each oControls As Control In Me.PanelAM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    ' Clears only the Sat/Sun boxes of the hour, so weekday boxes keep their
                    ' state.
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("Sat") Or oCheckBox2.Name.Contains("Sun")) And Not (oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend") Or oCheckBox2.Name.Contains("All")) Then
                        oCheckBox2.CheckState = CheckState.Unchecked
                    End If
                End If
            Next
            For Each oControls As Control In Me.PanelPM.Controls
                If TypeOf oControls Is CheckBox Then
                    Dim oCheckBox2 As CheckBox = DirectCast(oControls, CheckBox)
                    If oCheckBox2.Name.Contains(sHour) And (oCheckBox2.Name.Contains("Sat") Or oCheckBox2.Name.Contains("Sun")) And Not (oCheckBox2.Name.Contains("Weekday") Or oCheckBox2.Name.Contains("Weekend") Or oCheckBox2.Name.Contains("All")) Then
                        oCheckBox2.CheckState = CheckState.Unchecked
                    End If
                End If
            Next
        End If
    End Sub
#End Region

    ''' <summary>
    ''' False after a save run threw an exception. No assignment of True appears in this file.
    ''' </summary>
    Friend ReadOnly Property Result() As Boolean
        Get
            Return _Result
        End Get
    End Property
    ''' <summary>
    ''' True once a save run has finished both loops without throwing. Nothing in this file sets it
    ''' back to False.
    ''' </summary>
    Friend ReadOnly Property FileSaved() As Boolean
        Get
            Return _FileSaved
        End Get
    End Property
    ''' <summary>
    ''' Exposes _FileName to the caller after the dialog closes. This file only reads the field.
    ''' </summary>
    Friend ReadOnly Property FileName() As String
        Get
            Return _FileName
        End Get
    End Property

#Region "Private support methods"
    ''' <summary>
    ''' Unchecks and enables every check box in both panels, group boxes included, then resets the
    ''' progress bar, _Count and the tab control. Unchecking can only trigger the Unchecked branches
    ''' of the group handlers, and those enable boxes rather than disable them. The pass therefore
    ''' ends with every box enabled and unchecked, whatever the Controls order.
    ''' </summary>
    Private Sub ClearAll()
        For Each oControls As Control In Me.PanelAM.Controls
            If TypeOf oControls Is CheckBox Then
                Dim oCheckBox As CheckBox = DirectCast(oControls, CheckBox)
                oCheckBox.CheckState = CheckState.Unchecked
                oCheckBox.Enabled = True
            End If
        Next
        For Each oControls As Control In Me.PanelPM.Controls
            If TypeOf oControls Is CheckBox Then
                Dim oCheckBox As CheckBox = DirectCast(oControls, CheckBox)
                oCheckBox.CheckState = CheckState.Unchecked
                oCheckBox.Enabled = True
            End If
        Next
        ' Safe against the range check because Minimum stays 0, as ButtonSave_Click also sets it.
        Me.ProgressBarSavePlaylists.Value = 0
        _Count = 0
        Me.TabControlSavePlaylists.Enabled = True
    End Sub
    ''' <summary>
    ''' Checks every box in both panels whose name contains pattern, group boxes included. For
    ''' example, "0900" ticks the All, Weekday and Weekend boxes for 0900 along with the individual
    ''' ones. A CheckState assignment takes effect even on a disabled box, so boxes disabled by an
    ''' earlier group handler in the same pass are still checked. A short pattern matches more
    ''' names, because only Contains is used.
    ''' </summary>
    Private Sub SelectCheckBoxes(ByVal pattern As String)
        For Each oControls As Control In Me.PanelAM.Controls
            ' If pattern is "0000" then find and select all checkboxes containing "0000" in their name...
            If TypeOf oControls Is CheckBox Then
                Dim oCheckBox As CheckBox = DirectCast(oControls, CheckBox)
                If oCheckBox.Name.Contains(pattern) Then
                    oCheckBox.CheckState = CheckState.Checked
                End If
            End If
        Next
        For Each oControls As Control In Me.PanelPM.Controls
            ' If pattern is "0000" then find and select all checkboxes containing "0000" in their name...
            If TypeOf oControls Is CheckBox Then
                Dim oCheckBox As CheckBox = DirectCast(oControls, CheckBox)
                If oCheckBox.Name.Contains(pattern) Then
                    oCheckBox.CheckState = CheckState.Checked
                End If
            End If
        Next
    End Sub
#End Region

End Class
