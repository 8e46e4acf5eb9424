' Drives a dialog where the user ticks per-hour check boxes on two panels, PanelAM and PanelPM,
' and then saves each ticked box as an hourly clock by passing its control name to SaveClock.
' Three handler groups keep the boxes consistent. Checking an All, Weekday or Weekend box for an
' hour disables the other two group boxes for that hour and checks the matching per-day boxes,
' which are found by the hour digits in their names; unchecking reverses this. Every lookup walks
' the two panels' Controls collections and matches on substrings of control names, so the naming
' scheme of the boxes is the contract that ties these methods together. ButtonSave_Click first
' counts the checked per-day boxes and sizes the progress bar from that count, then saves them in
' panel order and marks the file as saved; ClearAll resets both panels, the progress bar and
' _Count, and is shared by Load and the Clear button.
Partial Class SaveHourlyClockDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form loads. ClearAll comes before the buttons are switched on, so the dialog
    ''' opens with every box unchecked and enabled, the progress bar at zero and the tabs usable.
    ''' ButtonSave is enabled here explicitly because a successful save leaves it disabled and
    ''' ClearAll does not touch it; this is the only code shown that turns Save back on.
    ''' </summary>
    Private Sub SaveHourlyClockDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = g_DisplayProductTitle & " Save As Classic Hourly Clock"

        ' Always opens on the first tab, whatever index the tab control held before.
        Me.TabControlSaveAsHourlyClock.SelectedIndex = 0
        ClearAll()
        Me.ButtonClear.Enabled = True
        Me.ButtonSelectAll.Enabled = True
        Me.ButtonSave.Enabled = True

    End Sub

    ''' <summary>
    ''' Unchecking group boxes inside ClearAll fires their handlers, which uncheck the per-day boxes
    ''' for that hour; ClearAll then re-enables every box anyway, so the end state does not depend
    ''' on control order.
    ''' </summary>
    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click

        ClearAll()

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click

        ' The dialog reports OK to its caller whether or not any clock was saved, so DialogResult
        ' alone can't tell a completed save from a plain close.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Ticks every enabled box on both panels except those whose names contain "Week", so Weekday
    ''' and Weekend boxes are never checked by this button. The All boxes are checked, and each
    ''' one's CheckStateChanged handler then disables that hour's Weekday and Weekend boxes and
    ''' checks its per-day boxes, so one click covers every hour.
    ''' </summary>
    Private Sub ButtonSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectAll.Click

        For Each ctrl As Control In PanelAM.Controls
            If TypeOf ctrl Is CheckBox Then
                Dim cb As CheckBox = DirectCast(ctrl, CheckBox)
                ' The Enabled test skips any box a group handler has disabled. For example, if
                ' Weekday0700 is already checked, All0700 and Weekend0700 are disabled and left
                ' alone, but the per-day boxes for 0700, including Sat and Sun ones, are still
                ' checked directly because no handler shown ever disables a per-day box.
                If Not cb.Name.Contains("Week") And cb.Enabled Then
                    cb.CheckState = CheckState.Checked
                End If
            End If
        Next

        ' Same pass for the PM panel; the two panels are handled identically throughout this
        ' class, so a change to one loop needs the same change in its twin.
        For Each ctrl As Control In PanelPM.Controls
            If TypeOf ctrl Is CheckBox Then
                Dim cb As CheckBox = DirectCast(ctrl, CheckBox)
                If Not cb.Name.Contains("Week") And cb.Enabled Then
                    cb.CheckState = CheckState.Checked
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Works in three phases: count the checked per-day boxes, stop with a message if there are
    ''' none, then call SaveClock once per checked box and set the saved flag. Any exception from
    ''' SaveClock or from setting the flag lands in the Catch block with the controls still
    ''' disabled.
    ''' </summary>
    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click

        Try
            ' These controls stay disabled for the whole save. The early exit below and the Catch
            ' block turn them back on, and for Close, a successful run does too.
            Me.ButtonClose.Enabled = False
            Me.ButtonSelectAll.Enabled = False
            Me.ButtonClear.Enabled = False
            Me.TabControlSaveAsHourlyClock.Enabled = False

            ' number counts only per-day boxes, so it equals the number of SaveClock calls made
            ' below. Example: with only All0700 checked, the group box itself adds nothing and
            ' each per-day box for 0700 that its handler checked adds one.
            Dim number As Integer = 0

            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cb As CheckBox = DirectCast(ctrl, CheckBox)
                    ' "Week" matches both Weekday and Weekend names. This filter must stay
                    ' equivalent to the one in the two save loops, otherwise number and the
                    ' progress bar range no longer match the SaveClock calls.
                    If Not (cb.Name.Contains("Week") Or cb.Name.Contains("All")) Then
                        If cb.CheckState = CheckState.Checked Then
                            number += 1
                        End If
                    End If
                End If
            Next

            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cb As CheckBox = DirectCast(ctrl, CheckBox)
                    If Not (cb.Name.Contains("Week") Or cb.Name.Contains("All")) Then
                        If cb.CheckState = CheckState.Checked Then
                            number += 1
                        End If
                    End If
                End If
            Next

            ' With nothing to save, the message shows and every control disabled above is
            ' re-enabled before leaving. ButtonSave was never disabled, so the user can pick boxes
            ' and press it again.
            If number = 0 Then
                MessageBox.Show("You must first select hourly clock(s) to save.", _
                                g_DisplayProductTitle & " Manager", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
                Me.ButtonClose.Enabled = True
                Me.ButtonSelectAll.Enabled = True
                Me.ButtonClear.Enabled = True
                Me.TabControlSaveAsHourlyClock.Enabled = True
                Exit Sub
            End If

            ' The range is 0 to number, so five checked boxes give a bar running from 0 to 5 that
            ' starts empty; number is at least 1 here because the zero case has already returned.
            Me.ProgressBarSaveClocks.Minimum = 0
            Me.ProgressBarSaveClocks.Maximum = number
            Me.ProgressBarSaveClocks.Value = 0
            ' _Count goes back to 0 before the first SaveClock call, just as ClearAll resets it;
            ' the code shown only resets it and never reads it.
            _Count = 0

            ' Boxes are saved AM panel first, then PM, each in the order of its Controls
            ' collection, so SaveClock receives names in that order.
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cb As CheckBox = DirectCast(ctrl, CheckBox)
                    If Not (cb.Name.Contains("All") Or cb.Name.Contains("Week")) Then
                        If cb.CheckState = CheckState.Checked Then
                            ' SaveClock is given the control name rather than a parsed hour or
                            ' day, so it relies on the same naming scheme the filters use.
                            SaveClock(cb.Name)
                        End If
                    End If
                End If
            Next

            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cb As CheckBox = DirectCast(ctrl, CheckBox)
                    If Not (cb.Name.Contains("All") Or cb.Name.Contains("Week")) Then
                        If cb.CheckState = CheckState.Checked Then
                            SaveClock(cb.Name)
                        End If
                    End If
                End If
            Next

            ' Reached only when every SaveClock call returned without throwing; the flag is set on
            ' whatever object Clocks.CreateInstance returns.
            Clocks.CreateInstance.FileSaved = True

            ' After a successful save only Close is turned back on; Select All, Clear and the tabs
            ' stay disabled and Save is switched off, so the dialog can only be closed.
            ButtonSave.Enabled = False
            ButtonClose.Enabled = True

        Catch ex As Exception
            ' An exception can arrive after some SaveClock calls have already run; nothing here
            ' undoes them and FileSaved is not set. The controls come back and ButtonSave is still
            ' enabled, so a retry calls SaveClock again for every checked box, including those
            ' handled before the failure.
            MessageBox.Show("Error while saving hourly clocks: " & ex.Message, _
                            g_DisplayProductTitle & " Manager", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            Me.ButtonClose.Enabled = True
            Me.ButtonSelectAll.Enabled = True
            Me.ButtonClear.Enabled = True
            Me.TabControlSaveAsHourlyClock.Enabled = True
        End Try


    End Sub

    ''' <summary>
    ''' Handles the 24 All boxes, 0000 through 2300. pattern is the hour part of the sender's name
    ''' (CheckBoxAll0700 gives "0700"), and every box on either panel whose name contains it is
    ''' treated as belonging to that hour. Checking disables that hour's Weekday and Weekend boxes
    ''' and checks all its per-day boxes; unchecking re-enables those group boxes and unchecks the
    ''' same per-day boxes.
    ''' </summary>
    Private Sub CheckBoxAll_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxAll0000.CheckStateChanged, _
                                                                                                                  CheckBoxAll0100.CheckStateChanged, _
                                                                                                                  CheckBoxAll0200.CheckStateChanged, _
                                                                                                                  CheckBoxAll0300.CheckStateChanged, _
                                                                                                                  CheckBoxAll0400.CheckStateChanged, _
                                                                                                                  CheckBoxAll0500.CheckStateChanged, _
                                                                                                                  CheckBoxAll0600.CheckStateChanged, _
                                                                                                                  CheckBoxAll0700.CheckStateChanged, _
                                                                                                                  CheckBoxAll0800.CheckStateChanged, _
                                                                                                                  CheckBoxAll0900.CheckStateChanged, _
                                                                                                                  CheckBoxAll1000.CheckStateChanged, _
                                                                                                                  CheckBoxAll1100.CheckStateChanged, _
                                                                                                                  CheckBoxAll1200.CheckStateChanged, _
                                                                                                                  CheckBoxAll1300.CheckStateChanged, _
                                                                                                                  CheckBoxAll1400.CheckStateChanged, _
                                                                                                                  CheckBoxAll1500.CheckStateChanged, _
                                                                                                                  CheckBoxAll1600.CheckStateChanged, _
                                                                                                                  CheckBoxAll1700.CheckStateChanged, _
                                                                                                                  CheckBoxAll1800.CheckStateChanged, _
                                                                                                                  CheckBoxAll1900.CheckStateChanged, _
                                                                                                                  CheckBoxAll2000.CheckStateChanged, _
                                                                                                                  CheckBoxAll2100.CheckStateChanged, _
                                                                                                                  CheckBoxAll2200.CheckStateChanged, _
                                                                                                                  CheckBoxAll2300.CheckStateChanged
        ' Returns at once while _Initializing is True, so changing an All box's state then leaves
        ' every other box as it is.
        If _Initializing Then Exit Sub

        ' DirectCast relies on the sender being a CheckBox, which holds for each control in the
        ' Handles list.
        Dim cb As CheckBox = DirectCast(sender, CheckBox)
        Dim pattern As String = cb.Name.Replace("CheckBoxAll", "")
        ' An Indeterminate state matches neither branch, and the handler then changes nothing.
        If cb.CheckState = CheckState.Checked Then
            ' The Weekday and Weekend boxes for the hour are disabled first, so they can't be used
            ' to alter the same hour while the All box is checked.
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend")) Then
                        cbc.Enabled = False
                    End If
                End If
            Next
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend")) Then
                        cbc.Enabled = False
                    End If
                End If
            Next
            ' Excluding "All" keeps the sender itself out, and excluding "Weekday" and "Weekend"
            ' keeps the group boxes out, so only per-day boxes are checked. Those boxes have no
            ' CheckStateChanged handler in the code shown, so this step does not cascade further.
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And Not (cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend") Or _
                                                           cbc.Name.Contains("All")) Then
                        cbc.CheckState = CheckState.Checked
                    End If
                End If
            Next
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And Not (cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend") Or _
                                                           cbc.Name.Contains("All")) Then
                        cbc.CheckState = CheckState.Checked
                    End If
                End If
            Next
        ElseIf cb.CheckState = CheckState.Unchecked Then
            ' Unchecking reverses both steps: the two group boxes for the hour become usable
            ' again, then every per-day box of the hour is unchecked, including any the user
            ' ticked by hand.
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend")) Then
                        cbc.Enabled = True
                    End If
                End If
            Next
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend")) Then
                        cbc.Enabled = True
                    End If
                End If
            Next
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And Not (cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend") Or _
                                                           cbc.Name.Contains("All")) Then
                        cbc.CheckState = CheckState.Unchecked
                    End If
                End If
            Next
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And Not (cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend") Or _
                                                           cbc.Name.Contains("All")) Then
                        cbc.CheckState = CheckState.Unchecked
                    End If
                End If
            Next
        End If


    End Sub

    ''' <summary>
    ''' Same shape as the All handler, for the 24 Weekday boxes. A checked Weekday box disables that
    ''' hour's All and Weekend boxes, so while any one of the three group boxes for an hour is
    ''' checked, the other two are disabled.
    ''' </summary>
    Private Sub CheckBoxWeekday_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWeekday0000.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday0100.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday0200.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday0300.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday0400.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday0500.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday0600.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday0700.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday0800.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday0900.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday1000.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday1100.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday1200.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday1300.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday1400.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday1500.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday1600.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday1700.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday1800.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday1900.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday2000.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday2100.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday2200.CheckStateChanged, _
                                                                                                                     CheckBoxWeekday2300.CheckStateChanged
        If _Initializing Then Exit Sub

        Dim cb As CheckBox = DirectCast(sender, CheckBox)
        ' CheckBoxWeekday1300 gives pattern "1300".
        Dim pattern As String = cb.Name.Replace("CheckBoxWeekday", "")
        If cb.CheckState = CheckState.Checked Then
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("All") Or cbc.Name.Contains("Weekend")) Then
                        cbc.Enabled = False
                    End If
                End If
            Next
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("All") Or cbc.Name.Contains("Weekend")) Then
                        cbc.Enabled = False
                    End If
                End If
            Next
            ' Per-day boxes whose names contain Sat or Sun are left out. Example for 1300:
            ' Weekday1300, Weekend1300, All1300 and any 1300 box with Sat or Sun in its name are
            ' skipped, and every other box containing "1300" is checked.
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And Not (cbc.Name.Contains("Sat") Or cbc.Name.Contains("Sun") Or _
                                                           cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend") Or _
                                                           cbc.Name.Contains("All")) Then
                        cbc.CheckState = CheckState.Checked
                    End If
                End If
            Next
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And Not (cbc.Name.Contains("Sat") Or cbc.Name.Contains("Sun") Or _
                                                           cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend") Or _
                                                           cbc.Name.Contains("All")) Then
                        cbc.CheckState = CheckState.Checked
                    End If
                End If
            Next
        ElseIf cb.CheckState = CheckState.Unchecked Then
            ' Unchecking re-enables All and Weekend for the hour and unchecks the same non-Sat,
            ' non-Sun per-day boxes, leaving the Sat and Sun boxes in whatever state they had.
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("All") Or cbc.Name.Contains("Weekend")) Then
                        cbc.Enabled = True
                    End If
                End If
            Next
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("All") Or cbc.Name.Contains("Weekend")) Then
                        cbc.Enabled = True
                    End If
                End If
            Next
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And Not (cbc.Name.Contains("Sat") Or cbc.Name.Contains("Sun") Or _
                                                           cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend") Or _
                                                           cbc.Name.Contains("All")) Then
                        cbc.CheckState = CheckState.Unchecked
                    End If
                End If
            Next
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And Not (cbc.Name.Contains("Sat") Or cbc.Name.Contains("Sun") Or _
                                                           cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend") Or _
                                                           cbc.Name.Contains("All")) Then
                        cbc.CheckState = CheckState.Unchecked
                    End If
                End If
            Next
        End If


    End Sub

    ''' <summary>
    ''' Mirror of the Weekday handler for the 24 Weekend boxes: a checked Weekend box disables that
    ''' hour's All and Weekday boxes and checks only the per-day boxes whose names contain Sat or
    ''' Sun.
    ''' </summary>
    Private Sub CheckBoxWeekend_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxWeekend0000.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend0100.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend0200.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend0300.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend0400.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend0500.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend0600.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend0700.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend0800.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend0900.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend1000.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend1100.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend1200.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend1300.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend1400.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend1500.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend1600.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend1700.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend1800.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend1900.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend2000.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend2100.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend2200.CheckStateChanged, _
                                                                                                                     CheckBoxWeekend2300.CheckStateChanged
        If _Initializing Then Exit Sub

        Dim cb As CheckBox = DirectCast(sender, CheckBox)
        ' CheckBoxWeekend2100 gives pattern "2100", so only 2100 boxes are affected.
        Dim pattern As String = cb.Name.Replace("CheckBoxWeekend", "")
        If cb.CheckState = CheckState.Checked Then
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("All") Or cbc.Name.Contains("Weekday")) Then
                        cbc.Enabled = False
                    End If
                End If
            Next
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("All") Or cbc.Name.Contains("Weekday")) Then
                        cbc.Enabled = False
                    End If
                End If
            Next
            ' The condition needs the hour, Sat or Sun, and none of the group words. The Not part
            ' keeps the three group boxes out even though their names also contain the hour.
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("Sat") Or cbc.Name.Contains("Sun")) _
                        And Not (cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend") Or cbc.Name.Contains("All")) Then
                        cbc.CheckState = CheckState.Checked
                    End If
                End If
            Next
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("Sat") Or cbc.Name.Contains("Sun")) _
                        And Not (cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend") Or cbc.Name.Contains("All")) Then
                        cbc.CheckState = CheckState.Checked
                    End If
                End If
            Next
        ElseIf cb.CheckState = CheckState.Unchecked Then
            ' Unchecking re-enables All and Weekday for the hour and unchecks only its Sat and Sun
            ' boxes; the other per-day boxes of the hour keep their state.
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("All") Or cbc.Name.Contains("Weekday")) Then
                        cbc.Enabled = True
                    End If
                End If
            Next
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("All") Or cbc.Name.Contains("Weekday")) Then
                        cbc.Enabled = True
                    End If
                End If
            Next
            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("Sat") Or cbc.Name.Contains("Sun")) _
                        And Not (cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend") Or cbc.Name.Contains("All")) Then
                        cbc.CheckState = CheckState.Unchecked
                    End If
                End If
            Next
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim cbc As CheckBox = DirectCast(ctrl, CheckBox)
                    If cbc.Name.Contains(pattern) And (cbc.Name.Contains("Sat") Or cbc.Name.Contains("Sun")) _
                        And Not (cbc.Name.Contains("Weekday") Or cbc.Name.Contains("Weekend") Or cbc.Name.Contains("All")) Then
                        cbc.CheckState = CheckState.Unchecked
                    End If
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Unchecks and re-enables every check box on both panels, then resets the progress bar and
    ''' _Count. Unchecking a checked group box here fires its handler unless _Initializing is True;
    ''' the explicit Enabled = True leaves every box usable afterwards even when the handlers return
    ''' early.
    ''' </summary>
    Private Sub ClearAll()

        For Each ctrl As Control In PanelAM.Controls
            If TypeOf ctrl Is CheckBox Then
                Dim cb As CheckBox = DirectCast(ctrl, CheckBox)
                ' A box that is already unchecked raises no CheckStateChanged event, because
                ' WinForms raises it only when the state actually changes.
                cb.CheckState = CheckState.Unchecked
                cb.Enabled = True
            End If
        Next
        For Each ctrl As Control In PanelPM.Controls
            If TypeOf ctrl Is CheckBox Then
                Dim cb As CheckBox = DirectCast(ctrl, CheckBox)
                cb.CheckState = CheckState.Unchecked
                cb.Enabled = True
            End If
        Next

        ' Re-enabling the tab control here means Load always leaves it usable; the three buttons
        ' are left to the callers.
        Me.ProgressBarSaveClocks.Value = 0
        _Count = 0
        Me.TabControlSaveAsHourlyClock.Enabled = True

    End Sub

    ''' <summary>
    ''' Checks every box on both panels whose name contains pattern, with no Enabled test and no
    ''' exclusion of group boxes, unlike ButtonSelectAll_Click. Any group box it checks runs its
    ''' handler, so the final state depends on which boxes the pattern matches and their order in
    ''' each panel.
    ''' </summary>
    Private Sub SelectCheckBoxes(ByVal pattern As String)

        For Each ctrl As Control In PanelAM.Controls
            If TypeOf ctrl Is CheckBox Then
                Dim cb As CheckBox = DirectCast(ctrl, CheckBox)
                If cb.Name.Contains(pattern) Then
                    cb.CheckState = CheckState.Checked
                End If
            End If
        Next
        For Each ctrl As Control In PanelPM.Controls
            If TypeOf ctrl Is CheckBox Then
                Dim cb As CheckBox = DirectCast(ctrl, CheckBox)
                If cb.Name.Contains(pattern) Then
                    cb.CheckState = CheckState.Checked
                End If
            End If
        Next

    End Sub

End Class
