' Lets the user pick one weekly hour slot, shown as a check box named by day and hour in PanelAM
' or PanelPM, and exposes the path of that slot's playlist XML file through FileName. On load, and
' after any box is unchecked, ValidateAllCheckBoxes enables only the boxes whose file exists in
' GlobalMembers.PlaylistsFolder and clears every check. Checking an enabled box builds _FileName
' from the box's name, disables every other box through DisableAllCheckBoxes and enables Open.
' Unchecking it restores the enabled set, clears _FileName and disables Open again. Open and
' Cancel only set DialogResult and close the form.
Partial Class OpenClassicPlaylistDialog
  Inherits System.Windows.Forms.Form

  Private Sub OpenClassicPlaylistDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Me.Text = CompanyInfo.g_DisplayProductTitle & " Open Classic Playlist"

    ' Processes any pending window messages before the tab is reset and the playlist files are
    ' checked on disk.
    System.Windows.Forms.Application.DoEvents()

    Me.TabControlOpenPlaylist.SelectedIndex = 0
    ' Enables each box by whether its file exists and unchecks every box, so no slot is selected
    ' yet and Open starts disabled on the next line.
    ValidateAllCheckBoxes()
    Me.ButtonOpen.Enabled = False

  End Sub

  Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

    ' Cancel does not clear _FileName, so FileName still returns whatever path was last set by a
    ' check.
    Me.DialogResult = Windows.Forms.DialogResult.Cancel

    Me.Close()

  End Sub

  Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click

    ' Open is only enabled while one box is checked, so _FileName holds that box's path when this
    ' runs.
    Me.DialogResult = Windows.Forms.DialogResult.OK

    Me.Close()

  End Sub

  ''' <summary>
  ''' One handler serves every day-and-hour box listed in Handles and keeps the selection, _FileName
  ''' and the Open button in step with each other.
  ''' </summary>
  Private Sub CheckBoxHour_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMon0000.CheckStateChanged, _
        CheckBoxMon0100.CheckStateChanged, CheckBoxMon0200.CheckStateChanged, CheckBoxMon0300.CheckStateChanged, _
        CheckBoxMon0400.CheckStateChanged, CheckBoxMon0500.CheckStateChanged, CheckBoxMon0600.CheckStateChanged, _
        CheckBoxMon0700.CheckStateChanged, CheckBoxMon0800.CheckStateChanged, CheckBoxMon0900.CheckStateChanged, _
        CheckBoxMon1000.CheckStateChanged, CheckBoxMon1100.CheckStateChanged, CheckBoxTue0000.CheckStateChanged, _
        CheckBoxTue0100.CheckStateChanged, CheckBoxTue0200.CheckStateChanged, CheckBoxTue0300.CheckStateChanged, _
        CheckBoxTue0400.CheckStateChanged, CheckBoxTue0500.CheckStateChanged, CheckBoxTue0600.CheckStateChanged, _
        CheckBoxTue0700.CheckStateChanged, CheckBoxTue0800.CheckStateChanged, CheckBoxTue0900.CheckStateChanged, _
        CheckBoxTue1000.CheckStateChanged, CheckBoxTue1100.CheckStateChanged, CheckBoxWed0000.CheckStateChanged, _
        CheckBoxWed0100.CheckStateChanged, CheckBoxWed0200.CheckStateChanged, CheckBoxWed0300.CheckStateChanged, _
        CheckBoxWed0400.CheckStateChanged, CheckBoxWed0500.CheckStateChanged, CheckBoxWed0600.CheckStateChanged, _
        CheckBoxWed0700.CheckStateChanged, CheckBoxWed0800.CheckStateChanged, CheckBoxWed0900.CheckStateChanged, _
        CheckBoxWed1000.CheckStateChanged, CheckBoxWed1100.CheckStateChanged, CheckBoxThu0000.CheckStateChanged, _
        CheckBoxThu0100.CheckStateChanged, CheckBoxThu0200.CheckStateChanged, CheckBoxThu0300.CheckStateChanged, _
        CheckBoxThu0400.CheckStateChanged, CheckBoxThu0500.CheckStateChanged, CheckBoxThu0600.CheckStateChanged, _
        CheckBoxThu0700.CheckStateChanged, CheckBoxThu0800.CheckStateChanged, CheckBoxThu0900.CheckStateChanged, _
        CheckBoxThu1000.CheckStateChanged, CheckBoxThu1100.CheckStateChanged, CheckBoxFri0000.CheckStateChanged, _
        CheckBoxFri0100.CheckStateChanged, CheckBoxFri0200.CheckStateChanged, CheckBoxFri0300.CheckStateChanged, _
        CheckBoxFri0400.CheckStateChanged, CheckBoxFri0500.CheckStateChanged, CheckBoxFri0600.CheckStateChanged, _
        CheckBoxFri0700.CheckStateChanged, CheckBoxFri0800.CheckStateChanged, CheckBoxFri0900.CheckStateChanged, _
        CheckBoxFri1000.CheckStateChanged, CheckBoxFri1100.CheckStateChanged, CheckBoxSat0000.CheckStateChanged, _
        CheckBoxSat0100.CheckStateChanged, CheckBoxSat0200.CheckStateChanged, CheckBoxSat0300.CheckStateChanged, _
        CheckBoxSat0400.CheckStateChanged, CheckBoxSat0500.CheckStateChanged, CheckBoxSat0600.CheckStateChanged, _
        CheckBoxSat0700.CheckStateChanged, CheckBoxSat0800.CheckStateChanged, CheckBoxSat0900.CheckStateChanged, _
        CheckBoxSat1000.CheckStateChanged, CheckBoxSat1100.CheckStateChanged, CheckBoxSun0000.CheckStateChanged, _
        CheckBoxSun0100.CheckStateChanged, CheckBoxSun0200.CheckStateChanged, CheckBoxSun0300.CheckStateChanged, _
        CheckBoxSun0400.CheckStateChanged, CheckBoxSun0500.CheckStateChanged, CheckBoxSun0600.CheckStateChanged, _
        CheckBoxSun0700.CheckStateChanged, CheckBoxSun0800.CheckStateChanged, CheckBoxSun0900.CheckStateChanged, _
        CheckBoxSun1000.CheckStateChanged, CheckBoxSun1100.CheckStateChanged, CheckBoxMon1200.CheckStateChanged, _
        CheckBoxMon1300.CheckStateChanged, CheckBoxMon1400.CheckStateChanged, CheckBoxMon1500.CheckStateChanged, _
        CheckBoxMon1600.CheckStateChanged, CheckBoxMon1700.CheckStateChanged, CheckBoxMon1800.CheckStateChanged, _
        CheckBoxMon1900.CheckStateChanged, CheckBoxMon2000.CheckStateChanged, CheckBoxMon2100.CheckStateChanged, _
        CheckBoxMon2200.CheckStateChanged, CheckBoxMon2300.CheckStateChanged, CheckBoxTue1200.CheckStateChanged, _
        CheckBoxTue1300.CheckStateChanged, CheckBoxTue1400.CheckStateChanged, CheckBoxTue1500.CheckStateChanged, _
        CheckBoxTue1600.CheckStateChanged, CheckBoxTue1700.CheckStateChanged, CheckBoxTue1800.CheckStateChanged, _
        CheckBoxTue1900.CheckStateChanged, CheckBoxTue2000.CheckStateChanged, CheckBoxTue2100.CheckStateChanged, _
        CheckBoxTue2200.CheckStateChanged, CheckBoxTue2300.CheckStateChanged, CheckBoxWed1200.CheckStateChanged, _
        CheckBoxWed1300.CheckStateChanged, CheckBoxWed1400.CheckStateChanged, CheckBoxWed1500.CheckStateChanged, _
        CheckBoxWed1600.CheckStateChanged, CheckBoxWed1700.CheckStateChanged, CheckBoxWed1800.CheckStateChanged, _
        CheckBoxWed1900.CheckStateChanged, CheckBoxWed2000.CheckStateChanged, CheckBoxWed2100.CheckStateChanged, _
        CheckBoxWed2200.CheckStateChanged, CheckBoxWed2300.CheckStateChanged, CheckBoxThu1200.CheckStateChanged, _
        CheckBoxThu1300.CheckStateChanged, CheckBoxThu1400.CheckStateChanged, CheckBoxThu1500.CheckStateChanged, _
        CheckBoxThu1600.CheckStateChanged, CheckBoxThu1700.CheckStateChanged, CheckBoxThu1800.CheckStateChanged, _
        CheckBoxThu1900.CheckStateChanged, CheckBoxThu2000.CheckStateChanged, CheckBoxThu2100.CheckStateChanged, _
        CheckBoxThu2200.CheckStateChanged, CheckBoxThu2300.CheckStateChanged, CheckBoxFri1200.CheckStateChanged, _
        CheckBoxFri1300.CheckStateChanged, CheckBoxFri1400.CheckStateChanged, CheckBoxFri1500.CheckStateChanged, _
        CheckBoxFri1600.CheckStateChanged, CheckBoxFri1700.CheckStateChanged, CheckBoxFri1800.CheckStateChanged, _
        CheckBoxFri1900.CheckStateChanged, CheckBoxFri2000.CheckStateChanged, CheckBoxFri2100.CheckStateChanged, _
        CheckBoxFri2200.CheckStateChanged, CheckBoxFri2300.CheckStateChanged, CheckBoxSat1200.CheckStateChanged, _
        CheckBoxSat1300.CheckStateChanged, CheckBoxSat1400.CheckStateChanged, CheckBoxSat1500.CheckStateChanged, _
        CheckBoxSat1600.CheckStateChanged, CheckBoxSat1700.CheckStateChanged, CheckBoxSat1800.CheckStateChanged, _
        CheckBoxSat1900.CheckStateChanged, CheckBoxSat2000.CheckStateChanged, CheckBoxSat2100.CheckStateChanged, _
        CheckBoxSat2200.CheckStateChanged, CheckBoxSat2300.CheckStateChanged, CheckBoxSun1200.CheckStateChanged, _
        CheckBoxSun1300.CheckStateChanged, CheckBoxSun1400.CheckStateChanged, CheckBoxSun1500.CheckStateChanged, _
        CheckBoxSun1600.CheckStateChanged, CheckBoxSun1700.CheckStateChanged, CheckBoxSun1800.CheckStateChanged, _
        CheckBoxSun1900.CheckStateChanged, CheckBoxSun2000.CheckStateChanged, CheckBoxSun2100.CheckStateChanged, _
        CheckBoxSun2200.CheckStateChanged, CheckBoxSun2300.CheckStateChanged
    ' While _Initializing is True, check-state changes made during setup are ignored and nothing
    ' else changes.
    If Not _Initializing Then

      Dim CheckBoxAM As System.Windows.Forms.CheckBox = DirectCast(sender, System.Windows.Forms.CheckBox)

      ' The control's name is the slot key; it must follow the CheckBox plus day plus hour pattern
      ' for the file path to match.
      Dim tag As String = CheckBoxAM.Name

      If CheckBoxAM.CheckState = CheckState.Checked Then

        ' Strips every "CheckBox" occurrence from the name, so CheckBoxTue1400 maps to
        ' PlaylistsFolder & "\Tue1400.xml".
        _FileName = GlobalMembers.PlaylistsFolder & "\" & tag.Replace("CheckBox", "") & ".xml"

        ' Disabling all boxes and then re-enabling only this one leaves the user able to uncheck
        ' it but not to check a second slot.
        DisableAllCheckBoxes()

        CheckBoxAM.Enabled = True

        Me.ButtonOpen.Enabled = True

      Else

        ' This branch also runs for the Indeterminate state. It re-enables boxes by file existence
        ' and sets Checked to False on each one.
        ValidateAllCheckBoxes()

        _FileName = ""

        Me.ButtonOpen.Enabled = False

      End If

    End If
  End Sub

  ''' <summary>
  ''' Returns the empty string when no box is checked; the path is not rechecked for existence when
  ''' read.
  ''' </summary>
  Public ReadOnly Property FileName() As String
    Get
      Return _FileName
    End Get
  End Property

  Private Sub DisableAllCheckBoxes()
    ' Only direct children of PanelAM and PanelPM are scanned; a check box inside a nested
    ' container is left untouched.
    For Each objctrl As Windows.Forms.Control In Me.PanelAM.Controls

      If TypeOf objctrl Is CheckBox Then

        objctrl.Enabled = False

        'CheckedChanged event is not raised here

      End If

    Next
    For Each objctrl As Windows.Forms.Control In Me.PanelPM.Controls

      If TypeOf objctrl Is CheckBox Then

        objctrl.Enabled = False

        'CheckedChanged event is not raised here

      End If

    Next
  End Sub

  ''' <summary>
  ''' Returns True after both panels are processed and False after any exception is shown in a
  ''' message box; the callers in this class ignore the result.
  ''' </summary>
  Private Function ValidateAllCheckBoxes() As Boolean
    ' check if needed file exists, if it does, set corresponding CheckBox.Enabled = True
    Try
      For Each objctrl As Windows.Forms.Control In Me.PanelAM.Controls

        If TypeOf objctrl Is CheckBox Then

          Dim chkBox As CheckBox = DirectCast(objctrl, CheckBox)

          Dim candidateFileName As String = GlobalMembers.PlaylistsFolder & "\" & chkBox.Name.Replace("CheckBox", "") & ".xml"

          ' File.Exists returns False both for a missing file and for a path that cannot be
          ' checked, so such a slot stays disabled.
          If System.IO.File.Exists(candidateFileName) Then
            chkBox.Enabled = True
          Else
            chkBox.Enabled = False
          End If
          ' The event fires only for a box that was checked. Its handler takes the Else branch and
          ' runs this method again nested, and that inner pass unchecks the rest, so the outer
          ' loop raises no further events.
          chkBox.Checked = False 'makes handler fire up
        End If
      Next

      For Each objctrl As Windows.Forms.Control In Me.PanelPM.Controls

        If TypeOf objctrl Is CheckBox Then

          Dim chkBox As CheckBox = DirectCast(objctrl, CheckBox)

          Dim candidateFileName As String = GlobalMembers.PlaylistsFolder & "\" & chkBox.Name.Replace("CheckBox", "") & ".xml"

          If System.IO.File.Exists(candidateFileName) Then
            chkBox.Enabled = True
          Else
            chkBox.Enabled = False
          End If
          ' Same unchecking as in the AM loop, with the same nested handler call when a PM box was
          ' the one checked.
          chkBox.Checked = False
        End If
      Next
      Return True

    Catch ex As Exception
      ' Any exception from either loop, including one raised inside the nested handler, ends the
      ' scan here, so later boxes keep their earlier Enabled and Checked state.
      MessageBox.Show("Error while validating CheckBoxes: " & ex.Message, _
                      CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
      Return False
    End Try

  End Function
End Class
