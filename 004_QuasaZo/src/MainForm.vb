' Hosts one content panel at a time in the right pane of SplitContainer1, switching between panel
' types through each type's CreateInstance, Clear and ResizePanel, and marks the active report in
' ActiveReport. Load reads the registry, restores the window's size and place, fills the category
' image lists from CategoryIcons.dll, loads categories and compares each category folder's count
' of valid audio files with its stored count. Toolbar buttons and the clock links all act on the
' Clocks instance's rich text editor; only the Clocks page enables those edit buttons. Closing is
' refused while GlobalMembers.AllowExit is False; otherwise geometry, registry values and
' categories are saved, and FormClosed disposes every control that was ever added to the right
' pane.
Option Compare Text
Option Explicit On
Option Strict On
Option Infer Off

Imports AudioGenieWrapper

Public Class MainForm

    ''' <summary>
    ''' Used by IsValidSoundFile to detect each file's real audio format. DisablePopupKey is called
    ''' on it once in Load; if that throws, a message is shown and Load carries on.
    ''' </summary>
    Private _Genie As New AudioGenie2

    ''' <summary>
    ''' Resizes whichever panel currently sits in Panel2. Every panel switch clears Panel2 before
    ''' adding, so at most one branch should match and the first match wins. A branch matches only
    ''' if CreateInstance yields the same control reference that was added, since Controls.Contains
    ''' compares references.
    ''' </summary>
    Private Sub MainForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Dim Size As New Size(SplitContainer1.Panel2.Width, SplitContainer1.Panel2.Height)

        ' If none of the nine panel types is present, nothing is resized.
        If SplitContainer1.Panel2.Controls.Contains(BackupRestore.CreateInstance) Then
            BackupRestore.ResizePanel(SplitContainer1.Panel2)

        ElseIf SplitContainer1.Panel2.Controls.Contains(Clocks.CreateInstance) Then
            Clocks.ResizePanel(SplitContainer1.Panel2)

        ElseIf SplitContainer1.Panel2.Controls.Contains(ManageCategories.CreateInstance) Then
            ManageCategories.ResizePanel(SplitContainer1.Panel2)

        ElseIf SplitContainer1.Panel2.Controls.Contains(NewCategory.CreateInstance) Then
            NewCategory.ResizePanel(SplitContainer1.Panel2)

        ElseIf SplitContainer1.Panel2.Controls.Contains(CreatePlaylists.CreateInstance) Then
            CreatePlaylists.ResizePanel(SplitContainer1.Panel2)

        ElseIf SplitContainer1.Panel2.Controls.Contains(EditPlaylists.CreateInstance) Then
            EditPlaylists.ResizePanel(SplitContainer1.Panel2)

        ElseIf SplitContainer1.Panel2.Controls.Contains(CreateArtistReport.CreateInstance) Then
            CreateArtistReport.ResizePanel(SplitContainer1.Panel2)

        ElseIf SplitContainer1.Panel2.Controls.Contains(CreateCategoryReport.CreateInstance) Then
            CreateCategoryReport.ResizePanel(SplitContainer1.Panel2)

        ElseIf SplitContainer1.Panel2.Controls.Contains(CreateSelectionReport.CreateInstance) Then
            CreateSelectionReport.ResizePanel(SplitContainer1.Panel2)

        End If

    End Sub

    ''' <summary>
    ''' Runs for every close, including the Me.Close at the end of Load on first run and the Exit
    ''' menu item, so a False AllowExit blocks those too.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The close goes ahead even if saving categories fails below; the failure is only
        ' reported.
        If GlobalMembers.AllowExit = True Then

            'save window size and location
            If WindowState = FormWindowState.Normal Then
                ' Geometry is stored only in the Normal window state, so a maximized or minimized
                ' window keeps the last normal values. Load applies them again on the next start
                ' unless FirstRun is set.
                GlobalMembers.Height = Size.Height
                GlobalMembers.Width = Size.Width
                X = Location.X
                Y = Location.Y
                ' SaveSettings runs before WriteRegistry, so any values it stores are in place
                ' when the registry is written.
                SaveSettings()
            End If

            'save registry settings
            WriteRegistry()

            'save categories
            If StoreCategories() = False Then
                MessageBox.Show("Warning: Unable to save Categories.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            ' Cancelling here also skips FormClosed, so the panels in _PanelsShown stay alive.
            e.Cancel = True
        End If

    End Sub

    ' The panels shown in SplitContainer1.Panel2, which Controls.Clear() takes out without
    ' disposing them: disposed when the window closes, before Mono's finalizers would release
    ' their buffers after the X connection is gone.
    Private ReadOnly _PanelsShown As New List(Of Control)

    ''' <summary>
    ''' Each panel is added again after every Controls.Clear, so the Contains check keeps each
    ''' control in the list once and FormClosed disposes each one once.
    ''' </summary>
    Private Sub SplitContainer1_Panel2_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs) Handles SplitContainer1.Panel2.ControlAdded
        If Not _PanelsShown.Contains(e.Control) Then _PanelsShown.Add(e.Control)
    End Sub

    Private Sub MainForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes in the order the panels were first shown, including the panel still in Panel2.
        _PanelsShown.ForEach(Sub(panel) panel.Dispose())
    End Sub

    ''' <summary>
    ''' The order below matters: registry values must be read before the geometry and menu check
    ''' states use them, and the category lists must be loaded before the startup file-count check
    ''' walks them.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The Locations values that Exit writes back (WriteRegistry) are read first.
        SetRegistryDescriptions()
        ReadRegistry()

        ' FirstRun is cleared here, so the Close at the end of Load runs only when the category
        ' file is found missing further down and FirstRun is set again.
        If FirstRun = True Then
            FirstRun = False
        Else
            Location = New Point(X, Y)
            Size = New Size(GlobalMembers.Width, GlobalMembers.Height)
        End If

        Opacity = 1

        Me.Text = g_DisplayProductTitle & " Version " & InitApp.Version & " Manager"

        ' When unregistered the title gains a suffix, e.g. with 12 days left it ends in "Manager
        ' (12 Trial Days Remaining)".
        If Registered = False Then
            Text = Text & " (" & CStr(TrialDaysRemaining) & " Trial Days Remaining)"
        End If

        ' The start panel is CreatePlaylists, so the clock edit buttons begin disabled; only the
        ' Clocks page turns them on.
        EnableToolStripButtons(False)

        ' If the DLL is missing, the error is only logged and AddIconsToImageList is not called,
        ' so the image lists keep whatever images the designer gave them.
        Dim CategoryIcons As String = My.Application.Info.DirectoryPath & "\CategoryIcons.dll"

        If System.IO.File.Exists(CategoryIcons) Then
            AddIconsToImageList(CategoryIcons)
        Else
            LogError(" Manager", "MainForm_Load", "CategoryIcons.dll not found")
        End If

        ' A failure here is reported as a missing component, and Load continues without it.
        Try
            _Genie.DisablePopupKey("YOUR_AUDIOGENIE_KEY")
        Catch ex As Exception
            MessageBox.Show("AudioGenie component not found.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' CheckTimeTemperatureCategories runs only after a successful load. A missing category
        ' file is treated as a first run: the user is told to restart, and the form closes once
        ' the start panel has been added.
        If IO.File.Exists(CategoryFile) Then
            If LoadCategories() = False Then
                MessageBox.Show("Warning: Unable to load Categories.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                If CheckTimeTemperatureCategories() = False Then
                    MessageBox.Show("Unable to create time and temperature categories.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            MessageBox.Show("Initializing... Restart application before use.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            FirstRun = True
        End If

        ToolStripMenuItemEnableDragAndDrop.Checked = EnableDragAndDrop
        ToolStripMenuItemDisableStartupCategoryCheck.Checked = DisableStartupCategoryCheck

        'Disable startup category check?
        If DisableStartupCategoryCheck = False Then
            Dim DisableCopy As String = ""
            ' CategoryName, LastSelectedIndex, Folder and FileCount are treated as parallel lists
            ' sharing one index, so they must stay the same length and order.
            For i As Integer = 0 To CategoryName.Count - 1
                If IsFileCountCorrect(CategoryName.Item(i)) = False Then
                    DisableCopy = DisableCopy & "The file count for category " & CategoryName.Item(i) & " has changed." & vbCrLf
                    ' A category whose count changed has its last selected index reset to 0.
                    LastSelectedIndex.Item(i) = 0
                End If
            Next
            ' One changed category is enough to set DisablePlaylistCreation; the message lists
            ' each changed category on its own line.
            If String.IsNullOrEmpty(DisableCopy) = False Then
                DisablePlaylistCreation = True
                MessageBox.Show(DisableCopy & vbCrLf & "Playlist creation has been disabled. It can be re-enabled by using the ""Average All Category Times"" button in ""Manage Categories.""", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            SplashScreen.Close()
        End If

        ' The starting panel is added without ResizePanel being called here; MainForm_Resize calls
        ' it on later resizes.
        SplitContainer1.Panel2.Controls.Clear()
        SplitContainer1.Panel2.Controls.Add(CreatePlaylists.CreateInstance)
        ' Close goes through MainForm_FormClosing, so it only takes effect while AllowExit is
        ' True, and it saves settings and categories like any other exit.
        If FirstRun = True Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Unlike the link labels, each case rebuilds the panel even if it is already shown, so that
    ''' panel's Clear runs again. Text that matches no case changes nothing.
    ''' </summary>
    Private Sub NavigationPaneCreator_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NavigationPanePlaylistManager.SelectedIndexChanged

        ' Option Compare Text makes these Case matches case-insensitive.
        Select Case NavigationPanePlaylistManager.SelectedNavigationPage.Text

            Case "Categories"
                SplitContainer1.Panel2.Controls.Clear()
                SplitContainer1.Panel2.Controls.Add(ManageCategories.CreateInstance)
                ManageCategories.ResizePanel(SplitContainer1.Panel2)
                ManageCategories.Clear()
                EnableToolStripButtons(False)
                ActiveReport = Report.None

            Case "Clocks"
                SplitContainer1.Panel2.Controls.Clear()
                SplitContainer1.Panel2.Controls.Add(Clocks.CreateInstance)
                Clocks.ResizePanel(SplitContainer1.Panel2)
                Clocks.Clear()
                EnableToolStripButtons(True)
                ActiveReport = Report.None

            Case "Playlists"
                SplitContainer1.Panel2.Controls.Clear()
                SplitContainer1.Panel2.Controls.Add(CreatePlaylists.CreateInstance)
                CreatePlaylists.ResizePanel(SplitContainer1.Panel2)
                CreatePlaylists.Clear()
                EnableToolStripButtons(False)
                ActiveReport = Report.None

            Case "New Category"
                SplitContainer1.Panel2.Controls.Clear()
                SplitContainer1.Panel2.Controls.Add(NewCategory.CreateInstance)
                NewCategory.ResizePanel(SplitContainer1.Panel2)
                NewCategory.Clear()
                EnableToolStripButtons(False)
                ActiveReport = Report.None

            Case "Backup/Restore"
                SplitContainer1.Panel2.Controls.Clear()
                SplitContainer1.Panel2.Controls.Add(BackupRestore.CreateInstance)
                BackupRestore.ResizePanel(SplitContainer1.Panel2)
                BackupRestore.Clear()
                EnableToolStripButtons(False)
                ActiveReport = Report.None

            ' The Reports page opens the artist report, so ActiveReport becomes Artist rather than
            ' None.
            Case "Reports"
                SplitContainer1.Panel2.Controls.Clear()
                SplitContainer1.Panel2.Controls.Add(CreateArtistReport.CreateInstance)
                CreateArtistReport.ResizePanel(SplitContainer1.Panel2)
                CreateArtistReport.Clear()
                EnableToolStripButtons(False)
                ActiveReport = Report.Artist

        End Select

    End Sub

    Private Sub LinkLabelManageCategories_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelManageCategories.LinkClicked

        ' Control.Contains is true for any child or deeper descendant of Panel2, so clicking the
        ' link while this panel is shown leaves its state untouched.
        If SplitContainer1.Panel2.Contains(ManageCategories.CreateInstance) = False Then
            SplitContainer1.Panel2.Controls.Clear()
            SplitContainer1.Panel2.Controls.Add(ManageCategories.CreateInstance)
            ManageCategories.ResizePanel(SplitContainer1.Panel2)
            ManageCategories.Clear()
            EnableToolStripButtons(False)
            ActiveReport = Report.None
        End If

    End Sub

    Private Sub LinkLabelCreateNewCategory_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelCreateNewCategory.LinkClicked

        If SplitContainer1.Panel2.Contains(NewCategory.CreateInstance) = False Then
            SplitContainer1.Panel2.Controls.Clear()
            SplitContainer1.Panel2.Controls.Add(NewCategory.CreateInstance)
            NewCategory.ResizePanel(SplitContainer1.Panel2)
            NewCategory.Clear()
            EnableToolStripButtons(False)
            ActiveReport = Report.None
        End If

    End Sub

    Private Sub LinkLabelOpenDefaultClock_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelOpenDefaultClock.LinkClicked

        ' The clock links act on the Clocks instance directly and do not switch Panel2 to the
        ' Clocks page.
        Dim op As Clocks = Clocks.CreateInstance
        op.LoadDefaultClockFile()

    End Sub

    Private Sub LinkLabelSaveDefaultClock_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelSaveDefaultClock.LinkClicked

        Dim op As Clocks = Clocks.CreateInstance
        op.SaveAsDefaultClock()

    End Sub

    Private Sub LinkLabelOpenHourlyClock_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelOpenHourlyClock.LinkClicked

        ' On OK, the dialog's results are copied into the Clocks editor. The editor is cleared
        ' only when RichTextClear is set, the file is then loaded, the caret is placed after
        ' loading, and HourlyClocksSaved is called last.
        If OpenHourlyClockDialog.ShowDialog() = DialogResult.OK Then
            With OpenHourlyClockDialog
                With Clocks.CreateInstance
                    .ToolStripStatusLabelTime.Text = OpenHourlyClockDialog.TimeLabel
                    .ToolStripStatusLabelTime.Enabled = OpenHourlyClockDialog.TimeLabelEnabled
                    .ButtonNext.Enabled = OpenHourlyClockDialog.NextEnabled
                    .ButtonBack.Enabled = OpenHourlyClockDialog.PreviousEnabled
                    .TextBoxEditHeader.Text = OpenHourlyClockDialog.EditHeader
                    .ToolStripStatusLabelFileName.Text = OpenHourlyClockDialog.FileName
                    If OpenHourlyClockDialog.RichTextClear Then .RichTextBoxEdit.Clear()
                    .RichTextBoxEdit.LoadFile(OpenHourlyClockDialog.RichTextFileName, OpenHourlyClockDialog.RichTextStreamType)
                    .RichTextBoxEdit.SelectionStart = OpenHourlyClockDialog.RichTextSelectionStart
                    .HourlyClocksSaved()
                End With
            End With
        End If

    End Sub

    Private Sub LinkLabelSaveHourlyClock_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelSaveHourlyClock.LinkClicked

        Dim op As Clocks = Clocks.CreateInstance
        ' The editor text is handed to the dialog before it opens. On any result but OK the
        ' editor's buttons, header and file name stay as they were.
        SaveHourlyClockDialog.EditText = op.RichTextBoxEdit.Text
        If SaveHourlyClockDialog.ShowDialog() = DialogResult.OK Then
            With SaveHourlyClockDialog
                op.ButtonNext.Enabled = SaveHourlyClockDialog.NextEnabled
                op.ButtonBack.Enabled = SaveHourlyClockDialog.PreviousEnabled
                op.TextBoxEditHeader.Text = SaveHourlyClockDialog.EditHeader
                op.ToolStripStatusLabelFileName.Text = SaveHourlyClockDialog.FileName
                op.HourlyClocksSaved()
            End With
        End If

    End Sub

    Private Sub LinkLabelDeleteHourlyClock_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelDeleteHourlyClock.LinkClicked

        DeleteHourlyClockDialog.ShowDialog()

    End Sub

    Private Sub LinkLabelCancelClocks_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelCancelClocks.LinkClicked

        ' Undoes the last edit, calls GlobalMethods.AllowExit(True) and hides the must-save label.
        ' FormClosing refuses to close while GlobalMembers.AllowExit is False.
        With Clocks.CreateInstance
            .RichTextBoxEdit.Undo()
            GlobalMethods.AllowExit(True)
            .LabelMustSave.Visible = False
        End With

    End Sub

    Private Sub LinkLabelBackup_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBackup.LinkClicked

        ' PerformClick raises the radio button's own click handling inside BackupRestore; Panel2
        ' is not switched here.
        With BackupRestore.CreateInstance
            .RadioButtonBackup.PerformClick()
        End With

    End Sub

    Private Sub LinkLabelRestore_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelRestore.LinkClicked

        With BackupRestore.CreateInstance
            .RadioButtonRestore.PerformClick()
        End With

    End Sub

    Private Sub LinkLabelCreatePlaylists_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelCreatePlaylists.LinkClicked

        If SplitContainer1.Panel2.Contains(CreatePlaylists.CreateInstance) = False Then
            SplitContainer1.Panel2.Controls.Clear()
            SplitContainer1.Panel2.Controls.Add(CreatePlaylists.CreateInstance)
            CreatePlaylists.ResizePanel(SplitContainer1.Panel2)
            CreatePlaylists.Clear()
            EnableToolStripButtons(False)
            ActiveReport = Report.None
        End If

    End Sub

    Private Sub LinkLabelEditPlaylists_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelEditPlaylists.LinkClicked

        If SplitContainer1.Panel2.Contains(EditPlaylists.CreateInstance) = False Then
            SplitContainer1.Panel2.Controls.Clear()
            SplitContainer1.Panel2.Controls.Add(EditPlaylists.CreateInstance)
            EditPlaylists.ResizePanel(SplitContainer1.Panel2)
            EditPlaylists.Clear()
            EnableToolStripButtons(False)
            ActiveReport = Report.None
        End If

    End Sub

    Private Sub LinkLabelCreateArtistReport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelCreateArtistReport.LinkClicked

        If SplitContainer1.Panel2.Contains(CreateArtistReport.CreateInstance) = False Then
            SplitContainer1.Panel2.Controls.Clear()
            SplitContainer1.Panel2.Controls.Add(CreateArtistReport.CreateInstance)
            CreateArtistReport.ResizePanel(SplitContainer1.Panel2)
            CreateArtistReport.Clear()
            EnableToolStripButtons(False)
            ActiveReport = Report.Artist
        End If

    End Sub

    ''' <summary>
    ''' Each report link sets ActiveReport to its own report kind, so it matches the panel shown.
    ''' </summary>
    Private Sub LinkLabelCreateSelectionReport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelCreateSelectionReport.LinkClicked

        If SplitContainer1.Panel2.Contains(CreateSelectionReport.CreateInstance) = False Then
            SplitContainer1.Panel2.Controls.Clear()
            SplitContainer1.Panel2.Controls.Add(CreateSelectionReport.CreateInstance)
            CreateSelectionReport.ResizePanel(SplitContainer1.Panel2)
            CreateSelectionReport.Clear()
            EnableToolStripButtons(False)
            ActiveReport = Report.Selection
        End If

    End Sub

    Private Sub LinkLabelCreateCategoryReport_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelCreateCategoryReport.LinkClicked

        If SplitContainer1.Panel2.Contains(CreateCategoryReport.CreateInstance) = False Then
            SplitContainer1.Panel2.Controls.Clear()
            SplitContainer1.Panel2.Controls.Add(CreateCategoryReport.CreateInstance)
            CreateCategoryReport.ResizePanel(SplitContainer1.Panel2)
            CreateCategoryReport.Clear()
            EnableToolStripButtons(False)
            ActiveReport = Report.Category
        End If

    End Sub

    Private Sub ToolStripButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonNew.Click

        Dim op As Clocks = Clocks.CreateInstance
        ' Unsaved text triggers a prompt first. Yes runs SaveFileAs, and if FileSaved is still
        ' False afterwards the editor is left as it is. No clears without saving.
        If op.FileSaved Then
            op.RichTextBoxEdit.Clear()
        Else
            Dim dr As DialogResult = MessageBox.Show("Do you wish to save the current text?", g_DisplayProductTitle & " Manager", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dr = DialogResult.Yes Then
                op.SaveFileAs()
                If op.FileSaved = False Then Exit Sub
            End If
            op.RichTextBoxEdit.Clear()
        End If

    End Sub

    Private Sub ToolStripButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonOpen.Click

        Dim op As Clocks = Clocks.CreateInstance
        ' Uses the same save prompt as the New button, but calls OpenFile instead of clearing the
        ' editor.
        If op.FileSaved Then
            op.OpenFile()
        Else
            Dim dr As DialogResult = MessageBox.Show("Do you wish to save the current text?", g_DisplayProductTitle & " Manager", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If dr = DialogResult.Yes Then
                op.SaveFileAs()
                If op.FileSaved = False Then Exit Sub
            End If
            op.OpenFile()
        End If

    End Sub

    Private Sub ToolStripButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSave.Click

        Dim op As Clocks = Clocks.CreateInstance
        op.SaveFile()

    End Sub

    Private Sub ToolStripButtonSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSaveAs.Click

        Dim op As Clocks = Clocks.CreateInstance
        op.SaveFileAs()

    End Sub

    Private Sub ToolStripButtonCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonCut.Click

        Dim op As Clocks = Clocks.CreateInstance
        op.RichTextBoxEdit.Cut()

    End Sub

    Private Sub ToolStripButtonCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonCopy.Click

        Dim op As Clocks = Clocks.CreateInstance
        op.RichTextBoxEdit.Copy()

    End Sub

    Private Sub ToolStripButtonPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonPaste.Click

        Dim op As Clocks = Clocks.CreateInstance
        op.RichTextBoxEdit.Paste()

    End Sub

    Private Sub ToolStripButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDelete.Click

        Dim op As Clocks = Clocks.CreateInstance
        ' Replacing the selection with an empty string deletes it; with no selection the text
        ' stays unchanged.
        op.RichTextBoxEdit.SelectedText = ""

    End Sub

    Private Sub ToolStripButtonSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSelectAll.Click

        Dim op As Clocks = Clocks.CreateInstance
        op.RichTextBoxEdit.SelectAll()

    End Sub

    Private Sub ToolStripButtonRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonRedo.Click

        Dim op As Clocks = Clocks.CreateInstance
        op.RichTextBoxEdit.Redo()

    End Sub

    Private Sub ToolStripButtonUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonUndo.Click

        Dim op As Clocks = Clocks.CreateInstance
        op.RichTextBoxEdit.Undo()

    End Sub

    Private Sub ToolStripButtonHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonHelp.Click

        ' The PDF is opened through the shell with its associated application, which is the .NET
        ' Framework default for ProcessStartInfo. Only Win32Exception is caught, and it covers the
        ' case where no application can open the file.
        If System.IO.File.Exists(Application.StartupPath & "\DJPro.pdf") Then
            Try
                Dim psi As New System.Diagnostics.ProcessStartInfo(Application.StartupPath & "\DJPro.pdf")
                psi.WindowStyle = ProcessWindowStyle.Normal
                System.Diagnostics.Process.Start(psi)
            Catch ex As System.ComponentModel.Win32Exception
                MessageBox.Show("The Help file cannot be found, or Adobe Reader is not installed. To install Adobe Reader, visit Adobe.com.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        Else
            MessageBox.Show("The Help file cannot be found.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub

    Private Sub ToolStripButtonAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonAbout.Click

        AboutDialog.ShowDialog()

    End Sub

    Private Sub ToolStripMenuItemEnableDragAndDrop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemEnableDragAndDrop.Click

        ' Flips the flag and keeps the menu check mark matching it; Load sets the check mark from
        ' the same flag.
        If EnableDragAndDrop = True Then
            EnableDragAndDrop = False
            Me.ToolStripMenuItemEnableDragAndDrop.Checked = False
        Else
            EnableDragAndDrop = True
            Me.ToolStripMenuItemEnableDragAndDrop.Checked = True
        End If

    End Sub

    Private Sub ToolStripMenuItemDisplayLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemDisplayLog.Click

        GlobalMethods.DisplayErrorLog()

    End Sub

    Private Sub ToolStripMenuItemClearLog_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemClearLog.Click
        ClearErrorLog()
    End Sub

    Private Sub ToolStripMenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemExit.Click

        Me.Close()

    End Sub

    Private Sub ToolStripMenuItemDisableStartupCategoryCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemDisableStartupCategoryCheck.Click

        ' Same toggle pattern as drag-and-drop. The flag is read only at the next start, when Load
        ' decides whether to run the category file-count check.
        If DisableStartupCategoryCheck = True Then
            ToolStripMenuItemDisableStartupCategoryCheck.Checked = False
            DisableStartupCategoryCheck = False
        Else
            ToolStripMenuItemDisableStartupCategoryCheck.Checked = True
            DisableStartupCategoryCheck = True
        End If

    End Sub

    ''' <summary>
    ''' Only ToolStripButton items are touched. Names are matched by substring with String.Contains,
    ''' which is ordinal and case-sensitive whatever Option Compare says. For example
    ''' ToolStripButtonSaveAs matches "Save", while ToolStripButtonHelp and ToolStripButtonAbout
    ''' match nothing and keep their state.
    ''' </summary>
    Private Sub EnableToolStripButtons(ByVal value As Boolean)

        For Each toolItem As ToolStripItem In ToolStripMain.Items
            If TypeOf (toolItem) Is ToolStripButton Then
                If toolItem.Name.Contains("New") _
                Or toolItem.Name.Contains("Open") _
                Or toolItem.Name.Contains("Save") _
                Or toolItem.Name.Contains("SaveAs") _
                Or toolItem.Name.Contains("Cut") _
                Or toolItem.Name.Contains("Copy") _
                Or toolItem.Name.Contains("Paste") _
                Or toolItem.Name.Contains("Delete") _
                Or toolItem.Name.Contains("SelectAll") _
                Or toolItem.Name.Contains("Redo") _
                Or toolItem.Name.Contains("Undo") Then

                    toolItem.Enabled = value

                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Both image lists are cleared first, so a repeated call does not duplicate icons. Any
    ''' exception, including a failed DestroyIcon, is caught by the outer handler and shown as a
    ''' message; icons added before the failure stay in the lists.
    ''' </summary>
    Private Sub AddIconsToImageList(ByVal libraryFilePath As String)

        Try
            ImageListCategoryLargeIcons.Images.Clear()
            ImageListCategorySmallIcons.Images.Clear()

            'Query the DLL: get the number of icons contained.
            Dim numIcons As Integer = NativeMethods.ExtractIconEx(libraryFilePath, -1, Nothing, Nothing, 0)

            'Did we get a positive number?
            If (numIcons > 0) Then

                'Initialize the icon and icon handle arrays
                Dim largeIconHandleArray As IntPtr
                Dim smallIconHandleArray As IntPtr
                Dim largeIcon As Icon
                Dim smallIcon As Icon
                Dim largeBMPVersion As Bitmap
                Dim smallBMPVersion As Bitmap

                'Enumerate the icons and store them in the array
                Dim index As Integer
                For index = 0 To numIcons - 1
                    ' Extracts one icon per pass. A result above 0 means at least one handle was
                    ' filled, and each handle is still checked for zero because a large or small
                    ' version can be missing, so the two lists may end up with different counts.
                    If NativeMethods.ExtractIconEx(libraryFilePath, index, largeIconHandleArray, smallIconHandleArray, 1) > 0 Then
                        If Not largeIconHandleArray.Equals(IntPtr.Zero) Then
                            largeIcon = Icon.FromHandle(largeIconHandleArray)
                            ' ToBitmap makes an independent bitmap, and the handle is destroyed
                            ' only after that copy is added. Icon.FromHandle does not take
                            ' ownership of the handle, so DestroyIcon is needed to free it.
                            largeBMPVersion = largeIcon.ToBitmap
                            ImageListCategoryLargeIcons.Images.Add(largeBMPVersion)
                            Application.DoEvents()
                            If NativeMethods.DestroyIcon(largeIconHandleArray) = 0 Then
                                Throw New ArgumentException("DestroyIcon Failed")
                            End If
                        End If
                        If Not smallIconHandleArray.Equals(IntPtr.Zero) Then
                            smallIcon = Icon.FromHandle(smallIconHandleArray)
                            smallBMPVersion = smallIcon.ToBitmap
                            ImageListCategorySmallIcons.Images.Add(smallBMPVersion)
                            Application.DoEvents()
                            If NativeMethods.DestroyIcon(smallIconHandleArray) = 0 Then
                                Throw New ArgumentException("DestroyIcon Failed")
                            End If
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MessageBox.Show("Failed to extract icons from " & IO.Path.GetFileName(libraryFilePath), g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Categories whose names start with ":" always pass without a folder check, and an unknown
    ''' name fails and is reported as changed. Only files directly in the folder are counted
    ''' (GetFiles is not recursive), and only those that pass IsValidSoundFile. For example, 10
    ''' files of which 8 are valid, with a stored count of 9, returns False.
    ''' </summary>
    Private Function IsFileCountCorrect(ByVal category As String) As Boolean

        Try
            If category.StartsWith(":") Then Return True
            Dim index As Integer = GetCategoryIndex(category)
            If index = -1 Then
                Return False
            End If
            Dim di As New System.IO.DirectoryInfo(Folder.Item(index))
            Dim fiArr As System.IO.FileInfo() = di.GetFiles()
            Dim fi As System.IO.FileInfo
            Dim cnt As Integer = 0
            For Each fi In fiArr
                If IsValidSoundFile(fi.FullName) Then
                    cnt += 1
                End If
            Next
            If cnt = FileCount.Item(index) Then
                Return True
            Else
                Return False
            End If

        Catch ioe As System.IO.IOException
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Linear search that returns the first matching index, so with duplicate names the later ones
    ''' are never found. Returns -1 when there is no match.
    ''' </summary>
    Private Shared Function GetCategoryIndex(ByVal category As String) As Integer

        For i As Integer = 0 To CategoryName.Count - 1
            ' Under Option Compare Text this equality ignores case, so "jazz" finds "Jazz".
            If category = CategoryName.Item(i) Then
                Return i
            End If
        Next
        Return -1

    End Function

    ''' <summary>
    ''' A file counts only when the detected format and the extension agree. For example, "Song.MP3"
    ''' detected as MP3 gives ".mp3" after ToLower and passes, while a WAV file renamed to .mp3
    ''' fails.
    ''' </summary>
    Private Function IsValidSoundFile(ByVal fileName As String) As Boolean

        Dim FileFormat As AudioFormatID = _Genie.AUDIOAnalyzeFile(fileName)
        Dim Extension As String = System.IO.Path.GetExtension(fileName).ToLower
        If (FileFormat = AudioFormatID.AUDIO_ID_MP3 AndAlso Extension = ".mp3") Or _
           (FileFormat = AudioFormatID.AUDIO_ID_WMA AndAlso Extension = ".wma") Or _
           (FileFormat = AudioFormatID.AUDIO_ID_WAV AndAlso Extension = ".wav") Then
            Return True
        End If
        Return False

    End Function

End Class
