' Lets the user pick one weekday-and-hour clock file from a grid of check boxes and hands that
' file's settings back to the caller. On load, ValidateAllCheckBoxes unchecks every box in PanelAM
' and PanelPM and enables only those whose matching .clk file exists in ClocksFolder. Checking a
' box records its path in LastFileOpened, locks all other boxes and enables Open; unchecking
' reverses that. ButtonOpen_Click then classifies the file, fills the private fields behind the
' Friend read-only properties, updates the shared Clocks instance flags and closes with OK, after
' which the caller reads those properties.
Partial Class OpenHourlyClockDialog
    Inherits System.Windows.Forms.Form

#Region "Private Member Declaration"

#End Region

    Private Sub OpenHourlyClockDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The two spaces before Clock are part of the literal and appear in the title bar.
        Text = g_DisplayProductTitle & " Open Hourly  Clock"
        ' Lets pending window messages, such as the title change, be handled before the
        ' file-existence checks below run.
        System.Windows.Forms.Application.DoEvents()
        TabControlOpenPlaylist.SelectedIndex = 0

        ' Runs before any box is checked, so every box starts unchecked and enabled only if its
        ' clock file exists; Open stays disabled until a box is checked.
        ValidateAllCheckBoxes()
        ButtonOpen.Enabled = False
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Cancel closes without touching any of the result fields read through the properties
        ' below.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click

        Try
            ' With no selection the click does nothing and the dialog stays open; Open is normally
            ' disabled then, because unchecking a box clears LastFileOpened.
            If String.IsNullOrEmpty(LastFileOpened) Then
                Exit Sub
            End If
            ' The time label is reset to 00:00 and hidden for every kind of file opened.
            _TimeLabelEnabled = False
            _TimeLabel = "00:00"

            ' Tells the caller to clear its rich text box and reload LastFileOpened as plain text;
            ' these three values are the same in all three branches below.
            _RichTextClear = True
            _RichTextFileName = LastFileOpened
            _RichTextStreamType = RichTextBoxStreamType.PlainText

            ' Three cases set navigation, header and clock flags: the default clock gets the fixed
            ' header Default.clk with Previous/Next off; a name PrettyPrintClockFileName can
            ' format is treated as an hourly clock with navigation on; anything else gets its bare
            ' file name and neither clock flag.
            If IsFileDefaultClock(LastFileOpened) Then
                _PreviousEnabled = False
                _NextEnabled = False
                _EditHeader = "Default.clk"
                ' HourlyClockLoaded and DefaultClockLoaded are set as a pair in every branch, so
                ' at most one is True afterwards.
                Clocks.CreateInstance().HourlyClockLoaded = False
                Clocks.CreateInstance().DefaultClockLoaded = True
                _FileName = LastFileOpened

            ElseIf Not String.IsNullOrEmpty(PrettyPrintClockFileName(LastFileOpened)) Then
                ' PrettyPrintClockFileName is called twice for the same path, once to test for a
                ' non-empty result and once for the header text.
                _PreviousEnabled = True
                _NextEnabled = True
                _EditHeader = PrettyPrintClockFileName(LastFileOpened)
                Clocks.CreateInstance().HourlyClockLoaded = True
                Clocks.CreateInstance().DefaultClockLoaded = False
                _FileName = LastFileOpened
            Else
                _PreviousEnabled = False
                _NextEnabled = False

                ' GetFileName keeps the extension, so folder\abc.clk yields the header abc.clk.
                _EditHeader = IO.Path.GetFileName(LastFileOpened)
                Clocks.CreateInstance().HourlyClockLoaded = False
                Clocks.CreateInstance().DefaultClockLoaded = False
                _FileName = LastFileOpened
            End If
            ' Places the caret at the start of the loaded text.
            _RichTextSelectionStart = 0

            ' Marks the freshly opened file as having no unsaved changes.
            Clocks.CreateInstance().FileSaved = True
            DialogResult = Windows.Forms.DialogResult.OK


            Me.Close()
        Catch ex As Exception
            ' Any exception in the Try lands here; the dialog still closes with OK, so the caller
            ' reads whichever fields were set before the failure.
            MessageBox.Show("Open Hourly Clock File: " & LastFileOpened & vbNewLine & "cannot be located. Make sure Clock Folder is set.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End Try
    End Sub

    Private Sub CheckBoxHour_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxMon0000.CheckStateChanged, CheckBoxTue0000.CheckStateChanged, CheckBoxWed0000.CheckStateChanged, CheckBoxThu0000.CheckStateChanged, CheckBoxFri0000.CheckStateChanged, CheckBoxSat0000.CheckStateChanged, CheckBoxSun0000.CheckStateChanged, CheckBoxMon0100.CheckStateChanged, CheckBoxTue0100.CheckStateChanged, CheckBoxWed0100.CheckStateChanged, CheckBoxThu0100.CheckStateChanged, CheckBoxFri0100.CheckStateChanged, CheckBoxSat0100.CheckStateChanged, CheckBoxSun0100.CheckStateChanged, CheckBoxMon0200.CheckStateChanged, CheckBoxTue0200.CheckStateChanged, CheckBoxWed0200.CheckStateChanged, CheckBoxThu0200.CheckStateChanged, CheckBoxFri0200.CheckStateChanged, CheckBoxSat0200.CheckStateChanged, CheckBoxSun0200.CheckStateChanged, CheckBoxMon0300.CheckStateChanged, CheckBoxTue0300.CheckStateChanged, CheckBoxWed0300.CheckStateChanged, CheckBoxThu0300.CheckStateChanged, CheckBoxFri0300.CheckStateChanged, CheckBoxSat0300.CheckStateChanged, CheckBoxSun0300.CheckStateChanged, CheckBoxMon0400.CheckStateChanged, CheckBoxTue0400.CheckStateChanged, CheckBoxWed0400.CheckStateChanged, CheckBoxThu0400.CheckStateChanged, CheckBoxFri0400.CheckStateChanged, CheckBoxSat0400.CheckStateChanged, CheckBoxSun0400.CheckStateChanged, CheckBoxMon0500.CheckStateChanged, CheckBoxTue0500.CheckStateChanged, CheckBoxWed0500.CheckStateChanged, CheckBoxThu0500.CheckStateChanged, CheckBoxFri0500.CheckStateChanged, CheckBoxSat0500.CheckStateChanged, CheckBoxSun0500.CheckStateChanged, CheckBoxMon0600.CheckStateChanged, CheckBoxTue0600.CheckStateChanged, CheckBoxWed0600.CheckStateChanged, CheckBoxThu0600.CheckStateChanged, CheckBoxFri0600.CheckStateChanged, CheckBoxSat0600.CheckStateChanged, CheckBoxSun0600.CheckStateChanged, CheckBoxMon0700.CheckStateChanged, CheckBoxTue0700.CheckStateChanged, CheckBoxWed0700.CheckStateChanged, CheckBoxThu0700.CheckStateChanged, CheckBoxFri0700.CheckStateChanged, CheckBoxSat0700.CheckStateChanged, CheckBoxSun0700.CheckStateChanged, CheckBoxMon0800.CheckStateChanged, CheckBoxTue0800.CheckStateChanged, CheckBoxWed0800.CheckStateChanged, CheckBoxThu0800.CheckStateChanged, CheckBoxFri0800.CheckStateChanged, CheckBoxSat0800.CheckStateChanged, CheckBoxSun0800.CheckStateChanged, CheckBoxMon0900.CheckStateChanged, CheckBoxTue0900.CheckStateChanged, CheckBoxWed0900.CheckStateChanged, CheckBoxThu0900.CheckStateChanged, CheckBoxFri0900.CheckStateChanged, CheckBoxSat0900.CheckStateChanged, CheckBoxSun0900.CheckStateChanged, CheckBoxMon1000.CheckStateChanged, CheckBoxTue1000.CheckStateChanged, CheckBoxWed1000.CheckStateChanged, CheckBoxThu1000.CheckStateChanged, CheckBoxFri1000.CheckStateChanged, CheckBoxSat1000.CheckStateChanged, CheckBoxSun1000.CheckStateChanged, CheckBoxMon1100.CheckStateChanged, CheckBoxTue1100.CheckStateChanged, CheckBoxWed1100.CheckStateChanged, CheckBoxThu1100.CheckStateChanged, CheckBoxFri1100.CheckStateChanged, CheckBoxSat1100.CheckStateChanged, CheckBoxSun1100.CheckStateChanged, CheckBoxMon1200.CheckStateChanged, CheckBoxTue1200.CheckStateChanged, CheckBoxWed1200.CheckStateChanged, CheckBoxThu1200.CheckStateChanged, CheckBoxFri1200.CheckStateChanged, CheckBoxSat1200.CheckStateChanged, CheckBoxSun1200.CheckStateChanged, CheckBoxMon1300.CheckStateChanged, CheckBoxTue1300.CheckStateChanged, CheckBoxWed1300.CheckStateChanged, CheckBoxThu1300.CheckStateChanged, CheckBoxFri1300.CheckStateChanged, CheckBoxSat1300.CheckStateChanged, CheckBoxSun1300.CheckStateChanged, CheckBoxMon1400.CheckStateChanged, CheckBoxTue1400.CheckStateChanged, CheckBoxWed1400.CheckStateChanged, CheckBoxThu1400.CheckStateChanged, CheckBoxFri1400.CheckStateChanged, CheckBoxSat1400.CheckStateChanged, CheckBoxSun1400.CheckStateChanged, CheckBoxMon1500.CheckStateChanged, CheckBoxTue1500.CheckStateChanged, CheckBoxWed1500.CheckStateChanged, CheckBoxThu1500.CheckStateChanged, CheckBoxFri1500.CheckStateChanged, CheckBoxSat1500.CheckStateChanged, CheckBoxSun1500.CheckStateChanged, CheckBoxMon1600.CheckStateChanged, CheckBoxTue1600.CheckStateChanged, CheckBoxWed1600.CheckStateChanged, CheckBoxThu1600.CheckStateChanged, CheckBoxFri1600.CheckStateChanged, CheckBoxSat1600.CheckStateChanged, CheckBoxSun1600.CheckStateChanged, CheckBoxMon1700.CheckStateChanged, CheckBoxTue1700.CheckStateChanged, CheckBoxWed1700.CheckStateChanged, CheckBoxThu1700.CheckStateChanged, CheckBoxFri1700.CheckStateChanged, CheckBoxSat1700.CheckStateChanged, CheckBoxSun1700.CheckStateChanged, CheckBoxMon1800.CheckStateChanged, CheckBoxTue1800.CheckStateChanged, CheckBoxWed1800.CheckStateChanged, CheckBoxThu1800.CheckStateChanged, CheckBoxFri1800.CheckStateChanged, CheckBoxSat1800.CheckStateChanged, CheckBoxSun1800.CheckStateChanged, CheckBoxMon1900.CheckStateChanged, CheckBoxTue1900.CheckStateChanged, CheckBoxWed1900.CheckStateChanged, CheckBoxThu1900.CheckStateChanged, CheckBoxFri1900.CheckStateChanged, CheckBoxSat1900.CheckStateChanged, CheckBoxSun1900.CheckStateChanged, CheckBoxMon2000.CheckStateChanged, CheckBoxTue2000.CheckStateChanged, CheckBoxWed2000.CheckStateChanged, CheckBoxThu2000.CheckStateChanged, CheckBoxFri2000.CheckStateChanged, CheckBoxSat2000.CheckStateChanged, CheckBoxSun2000.CheckStateChanged, CheckBoxMon2100.CheckStateChanged, CheckBoxTue2100.CheckStateChanged, CheckBoxWed2100.CheckStateChanged, CheckBoxThu2100.CheckStateChanged, CheckBoxFri2100.CheckStateChanged, CheckBoxSat2100.CheckStateChanged, CheckBoxSun2100.CheckStateChanged, CheckBoxMon2200.CheckStateChanged, CheckBoxTue2200.CheckStateChanged, CheckBoxWed2200.CheckStateChanged, CheckBoxThu2200.CheckStateChanged, CheckBoxFri2200.CheckStateChanged, CheckBoxSat2200.CheckStateChanged, CheckBoxSun2200.CheckStateChanged, CheckBoxMon2300.CheckStateChanged, CheckBoxTue2300.CheckStateChanged, CheckBoxWed2300.CheckStateChanged, CheckBoxThu2300.CheckStateChanged, CheckBoxFri2300.CheckStateChanged, CheckBoxSat2300.CheckStateChanged, CheckBoxSun2300.CheckStateChanged
        ' State changes raised while _Initializing is True are ignored.
        If Not _Initializing Then
            Dim clickedBox As CheckBox = CType(sender, CheckBox)
            If clickedBox.CheckState = CheckState.Checked Then
                ' The path comes from the control name: CheckBoxMon0900 becomes ClocksFolder &
                ' "\Mon0900.clk", so renaming a check box changes which file it opens.
                LastFileOpened = ClocksFolder & "\" & clickedBox.Name.Replace("CheckBox", "") & ".clk"
                ' Disabling everything and then re-enabling only the checked box means exactly one
                ' box can be checked, and the user's only move is to uncheck it.
                DisableAllCheckBoxes()
                clickedBox.Enabled = True
                ButtonOpen.Enabled = True
            Else
                ' Unchecking rescans the folder, re-enabling each box whose file exists; boxes
                ' already unchecked raise no further CheckStateChanged when Checked is set to
                ' False again.
                ValidateAllCheckBoxes()
                LastFileOpened = ""
                ButtonOpen.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Friend properties below expose values written only by ButtonOpen_Click, so they are
    ''' meaningful only after the dialog returns OK.
    ''' </summary>
    Friend ReadOnly Property TimeLabel As String
        Get
            Return _TimeLabel
        End Get
    End Property

    Friend ReadOnly Property TimeLabelEnabled As Boolean
        Get
            Return _TimeLabelEnabled
        End Get
    End Property

    Friend ReadOnly Property EditHeader As String
        Get
            Return _EditHeader
        End Get
    End Property

    Friend ReadOnly Property FileName As String
        Get
            Return _FileName
        End Get
    End Property

    Friend ReadOnly Property NextEnabled() As Boolean
        Get
            Return _NextEnabled
        End Get
    End Property

    Friend ReadOnly Property PreviousEnabled() As Boolean
        Get
            Return _PreviousEnabled
        End Get
    End Property

    Friend ReadOnly Property RichTextClear() As Boolean
        Get
            Return _RichTextClear
        End Get
    End Property

    Friend ReadOnly Property RichTextFileName() As String
        Get
            Return _RichTextFileName
        End Get
    End Property

    Friend ReadOnly Property RichTextStreamType() As RichTextBoxStreamType
        Get
            Return _RichTextStreamType
        End Get
    End Property

    Friend ReadOnly Property RichTextSelectionStart() As Int32
        Get
            Return _RichTextSelectionStart
        End Get
    End Property

    Private Sub DisableAllCheckBoxes()
        ' Only direct children of the two panels are visited; a check box inside another container
        ' within a panel is not reached.
        For Each ctrl As Control In PanelAM.Controls
            If TypeOf ctrl Is CheckBox Then
                ctrl.Enabled = False
            End If
        Next

        For Each ctrl As Control In PanelPM.Controls
            If TypeOf ctrl Is CheckBox Then
                ctrl.Enabled = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Enables each box whose clock file exists, disables the rest and unchecks all of them.
    ''' Returns True on success, or False after showing an error box; the call in Load and the one
    ''' in the check box handler both ignore the result.
    ''' </summary>
    Private Function ValidateAllCheckBoxes() As Boolean
        Try

            For Each ctrl As Control In PanelAM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim box As CheckBox = CType(ctrl, CheckBox)
                    ' Same name-to-path rule as in CheckBoxHour_CheckStateChanged; the two must
                    ' stay in step or boxes would open files other than the ones checked here.
                    Dim clockFile = ClocksFolder & "\" & box.Name.Replace("CheckBox", "") & ".clk"
                    If IO.File.Exists(clockFile) Then
                        box.Enabled = True
                    Else
                        box.Enabled = False
                    End If
                    ' Unchecking follows the Enabled update, so a box whose file has disappeared
                    ' ends up both disabled and unchecked.
                    box.Checked = False
                End If
            Next

            ' Identical pass over the PM panel.
            For Each ctrl As Control In PanelPM.Controls
                If TypeOf ctrl Is CheckBox Then
                    Dim box As CheckBox = CType(ctrl, CheckBox)
                    Dim clockFile = ClocksFolder & "\" & box.Name.Replace("CheckBox", "") & ".clk"
                    If IO.File.Exists(clockFile) Then
                        box.Enabled = True
                    Else
                        box.Enabled = False
                    End If
                    box.Checked = False
                End If
            Next

            Return True
        Catch ex As Exception
            MessageBox.Show("Error while validating CheckBoxes: " & ex.Message, g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return False
        End Try
    End Function

End Class
