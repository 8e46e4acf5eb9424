' Lets the user pick weekly hour-slot clock files (.clk) in ClocksFolder to delete, and optionally
' delete every .bak backup file there too. Each checkbox name maps to a file path by dropping
' "CheckBox" and adding ".clk". When a box is checked or unchecked, that path is added to or
' removed from _ClocksToDelete, which ButtonDelete_Click then works through. A timer polls that
' list to enable the Delete button. Load must reset the checkboxes before clearing the list.
' Option Compare Text makes the = string tests here case-insensitive.
Option Compare Text

Imports System.IO
Imports System.Collections.ObjectModel

Partial Friend Class DeleteHourlyClockDialog
    Inherits System.Windows.Forms.Form

    ' variable for initializing the UI

    ' file count

    ' storage for clocks to delete

#Region "DeleteHourlyClockDialog Events"

    '''<summary>
    ''' Handles loading the UI
    '''</summary>
    Private Sub DeleteHourlyClockDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' set tab control to first tab
        TabControlOpenPlaylist.SelectedIndex = 0

        ' find the clock file checkboxes and enable/disable
        FindCheckBoxesToEnable()

        ' disable the delete button
        ButtonDelete.Enabled = False

        ' clear all clocks to delete
        _ClocksToDelete.Clear()

        ' Create a DirectoryInfo object for the clocks folder so that we can count
        ' the number of files in the folder
        Try
            ' DirectoryInfo or GetFiles throws if ClocksFolder is missing or malformed; the Catch
            ' below handles that.
            Dim cdir As New DirectoryInfo(ClocksFolder)
            ' get number of clock files
            _ClockFileCount = cdir.GetFiles("*.clk").Count

            ' get the number of backup files
            _BackupFileCount = cdir.GetFiles("*.bak").Count
        Catch ex As Exception
            ' With a bad folder, both counts fall back to zero, so the backup checkbox below is
            ' disabled and the title reports 0 files.
            _ClockFileCount = 0
            _BackupFileCount = 0
        End Try

        ' enable delete backup files checkbox?
        If _BackupFileCount > 0 Then
            ' This is the only place the backup option is offered, so a folder with no .bak files
            ' at load can never have backups deleted from this dialog.
            CheckBoxDeleteBackupFiles.Enabled = True
        Else
            CheckBoxDeleteBackupFiles.Enabled = False
        End If

        ' update the title
        Me.Text = CompanyInfo.g_DisplayProductTitle & " Delete Hourly Clocks  " & _ClockFileCount.ToString & " clock files, " & _BackupFileCount.ToString & " backup files"

        ' DoEvents processes pending window messages so the new title and control states paint
        ' before the form finishes loading.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Cancel changes no files; any pending selection in _ClocksToDelete is simply abandoned.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

        ' Setting DialogResult gives a ShowDialog caller the Cancel result.
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()

    End Sub

    ''' <summary>
    ''' Deletes every queued clock path, then optionally every .bak file in the folder. Each failure
    ''' is collected rather than stopping the run, and all failures are reported in one message.
    ''' </summary>
    Private Sub ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelete.Click

        Dim clocksFolderInfo As DirectoryInfo
        Dim bakFile As FileInfo
        ' Holds one "path: message" line per failed delete. It stays empty when every delete
        ' succeeds.
        Dim deleteErrors As String = ""

        ' A file that cannot be deleted is recorded and the loop moves on to the next file.
        Try

            ' The paths were built by CheckBoxHour_CheckStateChanged. For example, CheckBoxMon0900
            ' queues ClocksFolder\Mon0900.clk.
            For Each c As String In _ClocksToDelete
                Try
                    ' A file that no longer exists is skipped silently and is not counted as an
                    ' error.
                    If File.Exists(c) Then
                        File.Delete(c)
                    End If
                Catch ex As Exception
                    ' For example, two locked files add two lines here, and both appear in the
                    ' single error box shown after the loops.
                    deleteErrors &= c & ": " & ex.Message & vbCrLf
                End Try
            Next

            ' delete the backup files if selected
            If _DeleteBackupFiles Then
                ' The folder is scanned again at delete time, so the .bak set is whatever exists
                ' now, not the count shown in the title.
                clocksFolderInfo = New DirectoryInfo(ClocksFolder)
                ' This removes every .bak file in the folder, whichever clocks were selected.
                For Each bakFile In clocksFolderInfo.GetFiles("*.bak")
                    Try
                        File.Delete(bakFile.FullName)
                    Catch ex As Exception
                        deleteErrors &= bakFile.FullName & ": " & ex.Message & vbCrLf
                    End Try
                Next
            End If

        Catch ex As Exception
            ' This message is shown when the clock folder itself cannot be scanned.
            MessageBox.Show("Delete Hourly Clock File: " & LastFileOpened & vbCrLf & "cannot be located. Make sure Clock Folder is set.", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        ' The error summary is shown even when the outer Catch also ran, so the user can see two
        ' messages.
        If deleteErrors.Length > 0 Then
            MessageBox.Show("Delete Hourly Clock Files: some files could not be deleted." & vbCrLf & deleteErrors, CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' OK is returned even when some or all deletes failed, so callers cannot rely on the
        ' result alone to mean success.
        DialogResult = System.Windows.Forms.DialogResult.OK

        Close()

    End Sub

    ''' <summary>
    ''' Select All Clock CheckBoxes
    ''' </summary>
    Private Sub ButtonSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSelectAll.Click

        ' The button caption doubles as the toggle state, so renaming the caption text would break
        ' this test.
        If ButtonSelectAll.Text = "&Select All" Then
            ' Checking boxes fires CheckStateChanged on each one, and that handler fills
            ' _ClocksToDelete. This method never touches the list directly.
            CheckAllCheckBoxes(True)
            ButtonSelectAll.Text = "&Deselect All"
        Else
            CheckAllCheckBoxes(False)
            ButtonSelectAll.Text = "&Select All"
        End If

    End Sub

    ''' <summary>
    ''' Delete Backup Files CheckBox Checked Changed event, which sets whether
    ''' the backup files are deleted
    ''' </summary>
    Private Sub CheckBoxDeleteBackupFiles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxDeleteBackupFiles.CheckedChanged

        ' remember whether to delete the backup files
        If CheckBoxDeleteBackupFiles.Checked = True Then
            ' ButtonDelete_Click reads this flag; nothing else decides whether backups go.
            _DeleteBackupFiles = True
        Else
            _DeleteBackupFiles = False
        End If

    End Sub

#End Region

#Region "PlaylistEvents"

    ''' <summary>
    ''' One handler serves all 168 hour checkboxes, 7 days times 24 hours. Each box's Name must
    ''' match its clock file name after "CheckBox" is removed.
    ''' </summary>
    Private Sub CheckBoxHour_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
         Handles CheckBoxTue0000.CheckStateChanged, CheckBoxWed0000.CheckStateChanged, CheckBoxThu0000.CheckStateChanged, CheckBoxFri0000.CheckStateChanged, _
         CheckBoxSat0000.CheckStateChanged, CheckBoxSun0000.CheckStateChanged, _
         CheckBoxTue0100.CheckStateChanged, CheckBoxWed0100.CheckStateChanged, CheckBoxThu0100.CheckStateChanged, CheckBoxFri0100.CheckStateChanged, _
         CheckBoxSat0100.CheckStateChanged, CheckBoxSun0100.CheckStateChanged, _
         CheckBoxTue0200.CheckStateChanged, CheckBoxWed0200.CheckStateChanged, CheckBoxThu0200.CheckStateChanged, CheckBoxFri0200.CheckStateChanged, _
         CheckBoxSat0200.CheckStateChanged, CheckBoxSun0200.CheckStateChanged, _
         CheckBoxTue0300.CheckStateChanged, CheckBoxWed0300.CheckStateChanged, CheckBoxThu0300.CheckStateChanged, CheckBoxFri0300.CheckStateChanged, _
         CheckBoxSat0300.CheckStateChanged, CheckBoxSun0300.CheckStateChanged, _
         CheckBoxTue0400.CheckStateChanged, CheckBoxWed0400.CheckStateChanged, CheckBoxThu0400.CheckStateChanged, CheckBoxFri0400.CheckStateChanged, _
         CheckBoxSat0400.CheckStateChanged, CheckBoxSun0400.CheckStateChanged, _
         CheckBoxTue0500.CheckStateChanged, CheckBoxWed0500.CheckStateChanged, CheckBoxThu0500.CheckStateChanged, CheckBoxFri0500.CheckStateChanged, _
         CheckBoxSat0500.CheckStateChanged, CheckBoxSun0500.CheckStateChanged, _
         CheckBoxTue0600.CheckStateChanged, CheckBoxWed0600.CheckStateChanged, CheckBoxThu0600.CheckStateChanged, CheckBoxFri0600.CheckStateChanged, _
         CheckBoxSat0600.CheckStateChanged, CheckBoxSun0600.CheckStateChanged, _
         CheckBoxTue0700.CheckStateChanged, CheckBoxWed0700.CheckStateChanged, CheckBoxThu0700.CheckStateChanged, CheckBoxFri0700.CheckStateChanged, _
         CheckBoxSat0700.CheckStateChanged, CheckBoxSun0700.CheckStateChanged, _
         CheckBoxTue0800.CheckStateChanged, CheckBoxWed0800.CheckStateChanged, CheckBoxThu0800.CheckStateChanged, CheckBoxFri0800.CheckStateChanged, _
         CheckBoxSat0800.CheckStateChanged, CheckBoxSun0800.CheckStateChanged, _
         CheckBoxTue0900.CheckStateChanged, CheckBoxWed0900.CheckStateChanged, CheckBoxThu0900.CheckStateChanged, CheckBoxFri0900.CheckStateChanged, _
         CheckBoxSat0900.CheckStateChanged, CheckBoxSun0900.CheckStateChanged, _
         CheckBoxTue1000.CheckStateChanged, CheckBoxWed1000.CheckStateChanged, CheckBoxThu1000.CheckStateChanged, CheckBoxFri1000.CheckStateChanged, _
         CheckBoxSat1000.CheckStateChanged, CheckBoxSun1000.CheckStateChanged, _
         CheckBoxTue1100.CheckStateChanged, CheckBoxWed1100.CheckStateChanged, CheckBoxThu1100.CheckStateChanged, CheckBoxFri1100.CheckStateChanged, _
         CheckBoxSat1100.CheckStateChanged, CheckBoxSun1100.CheckStateChanged, _
         CheckBoxMon1100.CheckStateChanged, CheckBoxMon1000.CheckStateChanged, CheckBoxMon0900.CheckStateChanged, CheckBoxMon0800.CheckStateChanged, _
         CheckBoxMon0700.CheckStateChanged, CheckBoxMon0600.CheckStateChanged, CheckBoxMon0500.CheckStateChanged, CheckBoxMon0400.CheckStateChanged, _
         CheckBoxMon0300.CheckStateChanged, CheckBoxMon0200.CheckStateChanged, CheckBoxMon0100.CheckStateChanged, CheckBoxMon0000.CheckStateChanged, _
         CheckBoxMon1200.CheckStateChanged, CheckBoxTue1200.CheckStateChanged, CheckBoxWed1200.CheckStateChanged, CheckBoxThu1200.CheckStateChanged, _
         CheckBoxFri1200.CheckStateChanged, CheckBoxSat1200.CheckStateChanged, CheckBoxSun1200.CheckStateChanged, _
         CheckBoxMon1300.CheckStateChanged, CheckBoxTue1300.CheckStateChanged, CheckBoxWed1300.CheckStateChanged, CheckBoxThu1300.CheckStateChanged, _
         CheckBoxFri1300.CheckStateChanged, CheckBoxSat1300.CheckStateChanged, CheckBoxSun1300.CheckStateChanged, _
         CheckBoxMon1400.CheckStateChanged, CheckBoxTue1400.CheckStateChanged, CheckBoxWed1400.CheckStateChanged, CheckBoxThu1400.CheckStateChanged, _
         CheckBoxFri1400.CheckStateChanged, CheckBoxSat1400.CheckStateChanged, CheckBoxSun1400.CheckStateChanged, _
         CheckBoxMon1500.CheckStateChanged, CheckBoxTue1500.CheckStateChanged, CheckBoxWed1500.CheckStateChanged, CheckBoxThu1500.CheckStateChanged, _
         CheckBoxFri1500.CheckStateChanged, CheckBoxSat1500.CheckStateChanged, CheckBoxSun1500.CheckStateChanged, _
         CheckBoxMon1600.CheckStateChanged, CheckBoxTue1600.CheckStateChanged, CheckBoxWed1600.CheckStateChanged, CheckBoxThu1600.CheckStateChanged, _
         CheckBoxFri1600.CheckStateChanged, CheckBoxSat1600.CheckStateChanged, CheckBoxSun1600.CheckStateChanged, _
         CheckBoxMon1700.CheckStateChanged, CheckBoxTue1700.CheckStateChanged, CheckBoxWed1700.CheckStateChanged, CheckBoxThu1700.CheckStateChanged, _
         CheckBoxFri1700.CheckStateChanged, CheckBoxSat1700.CheckStateChanged, CheckBoxSun1700.CheckStateChanged, _
         CheckBoxMon1800.CheckStateChanged, CheckBoxTue1800.CheckStateChanged, CheckBoxWed1800.CheckStateChanged, CheckBoxThu1800.CheckStateChanged, _
         CheckBoxFri1800.CheckStateChanged, CheckBoxSat1800.CheckStateChanged, CheckBoxSun1800.CheckStateChanged, _
         CheckBoxMon1900.CheckStateChanged, CheckBoxTue1900.CheckStateChanged, CheckBoxWed1900.CheckStateChanged, CheckBoxThu1900.CheckStateChanged, _
         CheckBoxFri1900.CheckStateChanged, CheckBoxSat1900.CheckStateChanged, CheckBoxSun1900.CheckStateChanged, _
         CheckBoxMon2000.CheckStateChanged, CheckBoxTue2000.CheckStateChanged, CheckBoxWed2000.CheckStateChanged, CheckBoxThu2000.CheckStateChanged, _
         CheckBoxFri2000.CheckStateChanged, CheckBoxSat2000.CheckStateChanged, CheckBoxSun2000.CheckStateChanged, _
         CheckBoxMon2100.CheckStateChanged, CheckBoxTue2100.CheckStateChanged, CheckBoxWed2100.CheckStateChanged, CheckBoxThu2100.CheckStateChanged, _
         CheckBoxFri2100.CheckStateChanged, CheckBoxSat2100.CheckStateChanged, CheckBoxSun2100.CheckStateChanged, _
         CheckBoxMon2200.CheckStateChanged, CheckBoxTue2200.CheckStateChanged, CheckBoxWed2200.CheckStateChanged, CheckBoxThu2200.CheckStateChanged, _
         CheckBoxFri2200.CheckStateChanged, CheckBoxSat2200.CheckStateChanged, CheckBoxSun2200.CheckStateChanged, _
         CheckBoxMon2300.CheckStateChanged, CheckBoxTue2300.CheckStateChanged, CheckBoxWed2300.CheckStateChanged, CheckBoxThu2300.CheckStateChanged, _
         CheckBoxFri2300.CheckStateChanged, CheckBoxSat2300.CheckStateChanged, CheckBoxSun2300.CheckStateChanged

        ' While _Initializing is True, check changes are ignored so programmatic setup does not
        ' add paths to the list.
        If Not _Initializing Then

            Dim PlaylistFilePath As String
            Dim playCheckBox As CheckBox

            ' The cast is sound only because every wired event comes from a CheckBox.
            playCheckBox = CType(sender, CheckBox)
            PlaylistFilePath = playCheckBox.Name

            If playCheckBox.CheckState = CheckState.Checked Then
                ' For example, CheckBoxSat2300 becomes ClocksFolder\Sat2300.clk. The same string
                ' must be built on uncheck so that Contains and Remove match it.
                _ClocksToDelete.Add(ClocksFolder & "\" & PlaylistFilePath.Replace("CheckBox", "") & ".clk")
            Else
                ' Contains guards Remove, so unchecking a box that was never queued, as happens
                ' when boxes are reset on load, changes nothing.
                If _ClocksToDelete.Contains(ClocksFolder & "\" & PlaylistFilePath.Replace("CheckBox", "") & ".clk") Then
                    _ClocksToDelete.Remove(ClocksFolder & "\" & PlaylistFilePath.Replace("CheckBox", "") & ".clk")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The button state follows the list on each tick, so it can lag a selection change by up to
    ''' one timer interval.
    ''' </summary>
    Private Sub TimerDeleteEnable_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerDeleteEnable.Tick

        ' enable the delete button only when clocks are selected
        If _ClocksToDelete.Count > 0 Then
            ' An empty list keeps Delete disabled, so ButtonDelete_Click is only reached with at
            ' least one queued clock.
            ButtonDelete.Enabled = True
        Else
            ButtonDelete.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Check or uncheck all the checkboxes
    ''' </summary>
    Private Sub CheckAllCheckBoxes(ByVal value As Boolean)

        ' Only the direct children of PanelAM and PanelPM are visited; checkboxes nested deeper
        ' are not reached.
        Dim cb As CheckBox

        For Each c As Control In PanelAM.Controls
            If TypeOf c Is CheckBox Then
                cb = DirectCast(c, CheckBox)
                ' Disabled boxes, whose clock file did not exist at load, are skipped so missing
                ' files are never queued.
                If cb.Enabled Then
                    cb.Checked = value
                End If
            End If
        Next

        ' The PM panel gets the same treatment, so together the two loops cover the whole week.
        For Each c As Control In PanelPM.Controls
            If TypeOf c Is CheckBox Then
                cb = DirectCast(c, CheckBox)
                If cb.Enabled Then
                    cb.Checked = value
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Routine that enables/disables checkboxes depending if a
    ''' clock file exists or not
    ''' </summary>
    Private Function FindCheckBoxesToEnable() As Boolean

        ' Returns True after every box is set, or False after showing a message.
        ' DeleteHourlyClockDialog_Load ignores the return value.
        Try

            Dim clockCheckBox As CheckBox
            Dim clockPath As String

            For Each c As Control In PanelAM.Controls
                If TypeOf c Is CheckBox Then
                    clockCheckBox = DirectCast(c, CheckBox)
                    ' This must build the same path as CheckBoxHour_CheckStateChanged, or the
                    ' enabled boxes and the queued paths would disagree.
                    clockPath = ClocksFolder & "\" & clockCheckBox.Name.Replace("CheckBox", "") & ".clk"
                    ' Availability is fixed at load; a clock file created or removed later does
                    ' not change which boxes are enabled.
                    If File.Exists(clockPath) Then
                        clockCheckBox.Enabled = True
                    Else
                        clockCheckBox.Enabled = False
                    End If
                    ' Unchecking every box, enabled or not, resets the visible selection. This
                    ' fires the state-changed handler, which is why Load clears the list
                    ' afterward.
                    clockCheckBox.Checked = False
                End If
            Next

            ' The PM loop repeats the AM logic for the afternoon and evening boxes.
            For Each c As Control In PanelPM.Controls
                If TypeOf c Is CheckBox Then
                    clockCheckBox = DirectCast(c, CheckBox)
                    clockPath = ClocksFolder & "\" & clockCheckBox.Name.Replace("CheckBox", "") & ".clk"
                    If File.Exists(clockPath) Then
                        clockCheckBox.Enabled = True
                    Else
                        clockCheckBox.Enabled = False
                    End If
                    clockCheckBox.Checked = False
                End If
            Next

            Return True

        Catch ex As Exception
            ' An exception stops the scan partway, so boxes after the failing one keep their
            ' earlier Enabled and Checked state.
            MessageBox.Show("Error while validating CheckBoxes: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function
#End Region

End Class
