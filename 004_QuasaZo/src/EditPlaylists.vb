' Edits one hourly playlist stored as XML. A file's Selection elements are loaded into a
' twelve-column ListView, the user can insert, cut, paste and preview sound files through a
' MediaPlayer, and the rows are written back to XML after the old file is renamed to .bak.
' Playlist files are named E + year, month, day and hour + "00", and two helpers convert between
' that name and a Date so Next and Previous can step one hour at a time. The shared _FileSaved
' flag, mirrored by LabelRefresh visibility, tracks unsaved edits; New, Open, Next and Previous
' ask through QueryFileSaved before replacing the rows. Initialize must run first because it
' creates the AudioGenie and MediaPlayer objects and the system options the other methods use.
' Option Compare Text makes the = string comparisons in this file case-insensitive.
Option Compare Text

Imports System.Xml
Imports System.Globalization
Imports AudioGenieWrapper
Imports System.Security.Permissions
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.IO

Partial Friend Class EditPlaylists

#Region " Constructors, Destructors and Finalizers "

    ''' <summary>
    ''' Only designer setup happens here. The AudioGenie object, the player, the system options and
    ''' the first playlist are set up later by Initialize, when the Load event fires or when Clear
    ''' is called.
    ''' </summary>
    Public Sub New()

        ' This call is required to initialize the component.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

#Region " Properties, Fields, Enums and Objects "

    ''' <summary>
    ''' The single panel handed out by CreateInstance. Clear and ResizePanel do nothing until
    ''' CreateInstance has created it.
    ''' </summary>
    Private Shared PanelInstance As EditPlaylists

    ''' <summary>
    ''' Passed to Shortener.PathShortener wherever the status bar shows a playlist path.
    ''' </summary>
    Private Const _PathDisplayLength As Integer = 60   'limits the length of path to display on the form
    ''' <summary>
    ''' Raised for the whole of Initialize and lowered at its end.
    ''' </summary>
    Private _Initializing As Boolean
    ''' <summary>
    ''' Reads the duration, artist and title of a sound file for UpdateSelectedItem and
    ''' BrowseForSoundFile. If its construction throws in Initialize, the field keeps its earlier
    ''' value, which is Nothing on the first run.
    ''' </summary>
    Private _Genie As AudioGenieWrapper.AudioGenie2
    ''' <summary>
    ''' True while OpenPlaylistFile is loading rows. It is set and cleared together with disabling
    ''' and re-enabling the main form's Exit menu item.
    ''' </summary>
    Private _NoExit As Boolean
    ''' <summary>
    ''' Set by UpdateListView so that the next OpenPlaylistFile shows "Updating Playlist..." instead
    ''' of "Loading Playlist...". OpenPlaylistFile clears it as soon as it has read it.
    ''' </summary>
    Private _Updating As Boolean
    ''' <summary>
    ''' Persisted through My.Settings. After each load it chooses between header-based column widths
    ''' and the fixed widths.
    ''' </summary>
    Private _AutoSizeListView As Boolean
    ''' <summary>
    ''' Full path of the last sound file picked in BrowseForSoundFile. Its folder becomes the start
    ''' folder of the next browse.
    ''' </summary>
    Private _LastFileOpened As String
    ''' <summary>
    ''' Declared WithEvents so the handlers below receive its events. Initialize stops and closes
    ''' the old player before creating a new one.
    ''' </summary>
    Private WithEvents _MediaPlayer As MediaPlayer
    ''' <summary>
    ''' Reloaded on every Initialize. It supplies the file extensions for the time and temperature
    ''' announcements and whether local time or UTC is used.
    ''' </summary>
    Private _SystemOptions As SystemOptions   'this provides access to system options
    ''' <summary>
    ''' Player volume on a 0 to 1000 scale, changed in steps of 50 by AdjustVolume. It is read by
    ''' GetSettings and written by SaveSettings.
    ''' </summary>
    Private _Volume As Integer
    Private _FoldersValid As Boolean
    Private _NoFoldersFlagged As Boolean
    ''' <summary>
    ''' Culture date and time patterns used for the start-time column, the date labels and the
    ''' status bar.
    ''' </summary>
    Private dtFormatInfo As DateTimeFormatInfo = _
            New CultureInfo(System.Globalization.CultureInfo.CurrentCulture.LCID).DateTimeFormat

    ''' <summary>
    ''' Path of the playlist now shown. SavePlaylist("") writes back to it, UpdateListView reloads
    ''' it, and Next and Previous step from the hour in its name.
    ''' </summary>
    Friend _LastPlaylistOpened As String
    ''' <summary>
    ''' Path written by the last successful SavePlaylist.
    ''' </summary>
    Friend _LastPlaylistSaved As String
    ''' <summary>
    ''' False after any edit to the rows; True after a load, a save, or a decision not to save.
    ''' TimerCheckListView enables the Save button from it.
    ''' </summary>
    Friend _FileSaved As Boolean

#End Region

#Region " Enums "
    Private Enum AudioFormats As Integer
        Unknown = 0
        Mpeg = 1
        Wma = 2
        Monkey = 3
        Flac = 4
        Wav = 5
        Ogg = 6
        Mpp = 7
        Aac = 8
        Mp4 = 9
    End Enum

    ''' <summary>
    ''' Pixel widths passed to Columns.Add in SetupListView. A zero width hides the column, so Path,
    ''' Number, Seconds, TotalSeconds, Special and IconIndex are kept in each row but not shown.
    ''' AutoSizeListView repeats these values in its own array.
    ''' </summary>
    Private Enum ColumnWidth As Integer
        StartTime = 100
        Time = 55
        Artist = 150
        Title = 190
        Category = 150
        Path = 0
        Number = 0
        Seconds = 0
        TotalSeconds = 0
        Special = 0
        IconIndex = 0
        EndsCold = 65
    End Enum

    ''' <summary>
    ''' Position of each cell within a ListViewItem's SubItems. Index 0 is the item's own text,
    ''' which is the start time. A complete row has all twelve cells, and SavePlaylist refuses to
    ''' save any row with fewer.
    ''' </summary>
    Private Enum SubItems As Integer
        StartTime = 0
        Time = 1
        Artist = 2
        Title = 3
        Category = 4
        Path = 5
        Number = 6
        Seconds = 7
        TotalSeconds = 8
        Special = 9
        IconIndex = 10
        EndsCold = 11
    End Enum
#End Region

#Region " Methods "
    ''' <summary>
    ''' Creates the panel on the first call and returns that same object on every later call.
    ''' </summary>
    Public Shared Function CreateInstance() As EditPlaylists

        If PanelInstance Is Nothing Then
            PanelInstance = New EditPlaylists
        End If

        Return PanelInstance
    End Function

    ''' <summary>
    ''' Re-runs Initialize, which rebuilds the players and reloads the playlist for the current
    ''' hour, and then repaints the date label.
    ''' </summary>
    Public Shared Sub Clear()

        Try
            If PanelInstance IsNot Nothing Then
                PanelInstance.Initialize()
                PanelInstance.ClearControls()
            End If
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Sizes the panel to its host control. Nothing happens before CreateInstance has created the
    ''' panel.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)

        If PanelInstance IsNot Nothing Then
            PanelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If

    End Sub
#End Region

#Region " MediaPlayer Handlers "
    ''' <summary>
    ''' The stop, play, pause, open and close events of the player take no action in this panel.
    ''' </summary>
    Private Sub _MediaPlayer_StopFile(ByVal sender As Object, ByVal e As StopFileEventArgs) Handles _MediaPlayer.StopFile
    End Sub

    Private Sub _MediaPlayer_PlayFile(ByVal sender As System.Object, ByVal e As PlayFileEventArgs) Handles _MediaPlayer.PlayFile
    End Sub

    Private Sub _MediaPlayer_PauseFile(ByVal sender As Object, ByVal e As PauseFileEventArgs) Handles _MediaPlayer.PauseFile
    End Sub

    Private Sub _MediaPlayer_OpenFile(ByVal sender As Object, ByVal e As OpenFileEventArgs) Handles _MediaPlayer.OpenFile
    End Sub

    Private Sub _MediaPlayer_CloseFile(ByVal sender As Object, ByVal e As CloseFileEventArgs) Handles _MediaPlayer.CloseFile
    End Sub

    ''' <summary>
    ''' Reports the player's error number and the method that raised it.
    ''' </summary>
    Private Sub _MediaPlayer_Error(ByVal sender As Object, ByVal e As ErrorEventArgs) Handles _MediaPlayer.ErrorNumber
        MessageBox.Show("The media player has encountered a problem. The error code is " & _
                        e.ErrorNumber.ToString & ", method: " & e.Method, _
                        CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
#End Region

#Region " Class Handlers "
    ''' <summary>
    ''' Saves settings each time focus leaves the panel, so the volume and the auto-size choice
    ''' survive a restart.
    ''' </summary>
    Private Sub EditPlaylists_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

        SaveSettings()

    End Sub

    Private Sub EditPlaylists_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Initialize()

    End Sub

    ''' <summary>
    ''' The order of steps matters. The AudioGenie object and the player are created before anything
    ''' can analyse or play a file. The list columns exist before settings are applied. The saved
    ''' volume is applied to the new player, and only then is the current hour's playlist loaded
    ''' into the rebuilt list.
    ''' </summary>
    Private Sub Initialize()

        'set a flag
        _Initializing = True

        'try to setup AudioGenie - if it is not registered this should create an exception
        Try
            _Genie = New AudioGenieWrapper.AudioGenie2("YOUR_AUDIOGENIE_CODE")
        Catch ex As System.Runtime.InteropServices.COMException
            ' A COMException here means the AudioGenie component could not be created. Any other
            ' exception is reported as a licence problem. In both cases initialisation continues
            ' without a working AudioGenie object.
            MessageBox.Show("AudioGenie2 is not registered.", CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            MessageBox.Show("Audio Genie license not accepted.", CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' On a re-initialisation the previous player is stopped and closed so its file is not left
        ' playing once the field is replaced.
        If _MediaPlayer IsNot Nothing Then
            _MediaPlayer.StopPlay()
            _MediaPlayer.Close()
        End If
        _MediaPlayer = New MediaPlayer(0)

        'system options used for creation
        _SystemOptions = New SystemOptions()
        ' When Reload returns False, the default options are written by SetupSystemOptions. If
        ' that save fails, only a message appears and the defaults still stay in memory for this
        ' session.
        If _SystemOptions.Reload = False Then
            If SetupSystemOptions() = False Then
                MessageBox.Show("Cannot save System Options", _
                 CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        'file saved?
        _FileSaved = True
        ' Throughout this class LabelRefresh is visible exactly when the rows have unsaved
        ' changes.
        LabelRefresh.Visible = False

        'get category icons if they exist
        Dim Path As String = My.Application.Info.DirectoryPath & "\CategoryIcons.dll"
        ' The icon library is looked for next to the executable. Both image lists are emptied
        ' first so a repeated Initialize does not append a second copy of every icon. If the
        ' library is missing, the gap is only logged.
        If File.Exists(Path) Then
            ImageListLargeIcons.Images.Clear()
            ImageListSmallIcons.Images.Clear()
            AddIconsToImageList(Path)
        Else
            ErrorLog.LogError(" Manager", "Initialize", "CategoryIcons.dll not found")
        End If

        ' Columns must exist before GetSettings and LoadFirstPlaylist, because OpenPlaylistFile
        ' adds rows cell by cell in column order.
        SetupListView()

        GetSettings()
        ToolStripMenuItemAutoResizeColumns.Checked = _AutoSizeListView
        ' The stored volume is applied to the freshly created player. PlaySoundFile applies it
        ' again before each play.
        _MediaPlayer.VolumeAll = _Volume

        ' The result is not checked. If the current hour has no readable playlist, the list stays
        ' empty and Save As and Refresh stay disabled by the timer.
        LoadFirstPlaylist()

        'reset flag
        _Initializing = False

    End Sub

    ''' <summary>
    ''' Default options written on the first run. Every announcement extension is set to .wma and
    ''' local time is used. The result of Save is returned so Initialize can report a failed write.
    ''' </summary>
    Private Function SetupSystemOptions() As Boolean

        _SystemOptions.CelsiusExtension = ".wma"
        _SystemOptions.FahrenheitExtension = ".wma"
        _SystemOptions.Time12HourExtension = ".wma"
        _SystemOptions.Time24HourExtension = ".wma"
        _SystemOptions.CreatorAutoCloseAfterPlaylistCreation = False
        _SystemOptions.CreatorAutoStartPlaylistCreation = False
        _SystemOptions.CreatorRunHour = 23
        _SystemOptions.CreatorRunMinute = 0
        _SystemOptions.CreatorRunWeekday = 5
        _SystemOptions.LocalTime = True
        _SystemOptions.ShutdownWeather = False

        If _SystemOptions.Save = False Then Return False

        Return True

    End Function

    ''' <summary>
    ''' Only repaints the date label. The rows themselves are reloaded by the Initialize call that
    ''' Clear makes first.
    ''' </summary>
    Private Sub ClearControls()

        With LabelDateTime
            .Refresh()
        End With

    End Sub

    ''' <summary>
    ''' Rebuilds the columns and removes every row. OpenPlaylistFile calls this before each load, so
    ''' rows from the previous playlist never mix with the new one.
    ''' </summary>
    Private Sub SetupListView()

        With ListViewEditor
            .AutoArrange = False
            .BackColor = Color.FromKnownColor(KnownColor.Window)
            .BorderStyle = BorderStyle.Fixed3D
            .CheckBoxes = False
            .Enabled = True
            .ForeColor = Color.Black
            .FullRowSelect = True
            .Sorting = SortOrder.None
            .FullRowSelect = True
            .View = View.Details  'Windows XP standard view
            .MultiSelect = False
            .AllowColumnReorder = False
            .HideSelection = False
            .LabelEdit = False
            .MultiSelect = False
            ' Row icons come from MainForm's category image lists, so every ImageIndex stored in a
            ' row refers to those lists.
            .LargeImageList = MainForm.ImageListCategoryLargeIcons
            .SmallImageList = MainForm.ImageListCategorySmallIcons

            .Items.Clear()

            ' Major version 5 covers Windows 2000, XP and Server 2003. Grid lines are turned off
            ' there and turned on for every other version.
            If Environment.OSVersion.Version.Major = 5 Then
                .GridLines = False
            Else
                .GridLines = True
            End If

            ' Columns are added in the order of the SubItems enum. Adding or moving a column
            ' therefore means changing both enums and the width array in AutoSizeListView
            ' together.
            .Columns.Clear()
            .Columns.Add("Start Time", ColumnWidth.StartTime, HorizontalAlignment.Right)
            .Columns.Add("Time", ColumnWidth.Time, HorizontalAlignment.Right)
            .Columns.Add("Artist", ColumnWidth.Artist, HorizontalAlignment.Left)
            .Columns.Add("Title", ColumnWidth.Title, HorizontalAlignment.Left)
            .Columns.Add("Category", ColumnWidth.Category, HorizontalAlignment.Left)
            .Columns.Add("Path", ColumnWidth.Path, HorizontalAlignment.Left)
            .Columns.Add("Number", ColumnWidth.Number, HorizontalAlignment.Left)
            .Columns.Add("Seconds", ColumnWidth.Seconds, HorizontalAlignment.Left)
            .Columns.Add("Total Seconds", ColumnWidth.TotalSeconds, HorizontalAlignment.Left)
            .Columns.Add("Special", ColumnWidth.Special, HorizontalAlignment.Left)
            .Columns.Add("Icon Index", ColumnWidth.IconIndex, HorizontalAlignment.Left)
            .Columns.Add("Ends Cold", ColumnWidth.EndsCold, HorizontalAlignment.Left)
        End With

    End Sub

    ''' <summary>
    ''' Reload discards any unsaved in-memory setting values and reads the stored ones before they
    ''' are copied into the fields.
    ''' </summary>
    Private Sub GetSettings()

        My.Settings.Reload()

        _AutoSizeListView = My.Settings.AutoSizeListView
        _Volume = My.Settings.Volume

    End Sub

    ''' <summary>
    ''' Copies the two fields back into My.Settings and persists them. The Leave handler calls this.
    ''' </summary>
    Private Sub SaveSettings()

        My.Settings.AutoSizeListView = _AutoSizeListView
        My.Settings.Volume = _Volume
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' When the category dialog closes with OK, the file it left in BrowsedCategoryFileName is
    ''' analysed into the focused row and the playlist is marked as changed.
    ''' </summary>
    Private Sub BrowseCategoriesAndInsertSoundFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles ToolStripButtonBrowseCategoriesAndInsertSoundFile.Click, ContextMenuBrowseCategoriesAndInsertSoundFile.Click

        If BrowseCategoriesDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            UpdateSelectedItem(BrowsedCategoryFileName)
            _FileSaved = False
            LabelRefresh.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' BrowseForSoundFile fills the focused row from the chosen file, and the playlist is then
    ''' marked as changed.
    ''' </summary>
    Private Sub OpenAndInsertSoundFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ContextMenuOpenAndInsertSoundFile.Click, ToolStripButtonOpenAndInsertSoundFile.Click

        BrowseForSoundFile()
        _FileSaved = False
        LabelRefresh.Visible = True

    End Sub

    Private Sub Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ContextMenuCopy.Click, ToolStripButtonCopy.Click

        ' Copies the hidden Path cell of the focused row. With no focused row a
        ' NullReferenceException is ignored. On a blank row, which has only one cell, an
        ' ArgumentOutOfRangeException is ignored, and the clipboard has already been emptied by
        ' then.
        Try
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(ListViewEditor.FocusedItem.SubItems(SubItems.Path).Text)
        Catch ex As NullReferenceException
        Catch ex As ArgumentOutOfRangeException
        End Try

    End Sub

    Private Sub Cut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ContextMenuCut.Click, ToolStripButtonCut.Click

        ' Copies the Path cell first and only then removes the row. On a blank row SetText throws
        ' before RemoveAt, so a blank line is never cut and the unsaved flag is not raised.
        Try
            My.Computer.Clipboard.Clear()
            My.Computer.Clipboard.SetText(ListViewEditor.FocusedItem.SubItems(SubItems.Path).Text)
            ListViewEditor.Items.RemoveAt(ListViewEditor.FocusedItem.Index)
            _FileSaved = False
            LabelRefresh.Visible = True
        Catch ex As NullReferenceException
        Catch ex As ArgumentOutOfRangeException
        End Try

    End Sub

    ''' <summary>
    ''' Removes the focused row. With no focused row the NullReferenceException is ignored and
    ''' nothing is marked as changed.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ContextMenuDelete.Click, ToolStripButtonDelete.Click

        Try
            ListViewEditor.Items.RemoveAt(ListViewEditor.FocusedItem.Index)
            _FileSaved = False
            LabelRefresh.Visible = True
        Catch ex As NullReferenceException
        End Try

    End Sub

    ''' <summary>
    ''' The new row has only its item text, a single empty cell. SavePlaylist refuses to save until
    ''' the row is filled through Browse, Open or Paste, or deleted.
    ''' </summary>
    Private Sub InsertBlankLineAbove_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles ContextMenuInsertBlankLineAbove.Click, ToolStripButtonInsertBlankLineAbove.Click

        Try
            ListViewEditor.Items.Insert(ListViewEditor.FocusedItem.Index, "")
            _FileSaved = False
            LabelRefresh.Visible = True
        Catch ex As NullReferenceException
        End Try
    End Sub

    ''' <summary>
    ''' Inserting at Index + 1 places the blank row after the focused one. When the focused row is
    ''' the last, that index equals Count and the row is appended.
    ''' </summary>
    Private Sub InsertBlankLineBelow_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles ContextMenuInsertBlankLineBelow.Click, ToolStripButtonInsertBlankLineBelow.Click

        Try
            ListViewEditor.Items.Insert(ListViewEditor.FocusedItem.Index + 1, "")
            _FileSaved = False
            LabelRefresh.Visible = True
        Catch ex As NullReferenceException
        End Try
    End Sub

    ''' <summary>
    ''' Pastes a sound-file path from the clipboard into the focused row. Any exception is swallowed
    ''' before the unsaved flag is raised.
    ''' </summary>
    Private Sub Paste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ContextMenuPaste.Click, ToolStripButtonPaste.Click

        Try
            ' Example: a blank row has one cell and Path is index 5, so 1 > 5 fails and the
            ' clipboard text is passed straight to UpdateSelectedItem. A complete row has twelve
            ' cells, so its Path cell is overwritten and UpdateSelectedItem("") reads the new path
            ' back from that cell.
            If ListViewEditor.FocusedItem.SubItems.Count > SubItems.Path Then
                ListViewEditor.FocusedItem.SubItems(SubItems.Path).Text = My.Computer.Clipboard.GetText
                UpdateSelectedItem("")
            Else
                UpdateSelectedItem(My.Computer.Clipboard.GetText)
            End If
            _FileSaved = False
            LabelRefresh.Visible = True
        Catch
        End Try
    End Sub

    Private Sub Play_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuPlay.Click, ToolStripButtonPlay.Click
        PlayFile()
    End Sub

    Private Sub PausePlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ContextMenuPausePlay.Click, ToolStripButtonPause.Click

        PausePlay()

    End Sub

    Private Sub StopPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ContextMenuStopPlay.Click, ToolStripButtonStop.Click

        StopPlay()

    End Sub

    ''' <summary>
    ''' Activating a row, for example by double-clicking it, plays its file the same way as the Play
    ''' button.
    ''' </summary>
    Private Sub ListViewEditor_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewEditor.ItemActivate

        PlayFile()

    End Sub

    ''' <summary>
    ''' Polling on each tick keeps the toolbar and context menu in step with the list. The edit
    ''' handlers themselves do not enable or disable any controls.
    ''' </summary>
    Private Sub TimerCheckListView_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCheckListView.Tick

        ' The list is hidden while OpenPlaylistFile runs, so Save As and Refresh are disabled
        ' during a load as well as when the list is empty.
        If Not ListViewEditor.Visible = True Or ListViewEditor.Items.Count < 1 Then
            ToolStripButtonSaveAsPlaylist.Enabled = False
            ToolStripButtonRefresh.Enabled = False
        ElseIf ListViewEditor.Visible = True And ListViewEditor.Items.Count > 0 Then
            ToolStripButtonSaveAsPlaylist.Enabled = True
            ToolStripButtonRefresh.Enabled = True
        End If

        ' The Save button and the refresh label are only updated for a visible, non-empty list.
        ' During a load or on an empty list they keep whatever state they had.
        If ListViewEditor.Items.Count > 0 And ListViewEditor.Visible = True Then
            If _FileSaved Then
                ToolStripButtonSave.Enabled = False
                LabelRefresh.Visible = False
            Else
                ToolStripButtonSave.Enabled = True
                LabelRefresh.Visible = True
            End If
        End If

        Dim IsSomethingSelected As Boolean
        If ListViewEditor.SelectedItems.Count > 0 Then
            IsSomethingSelected = True
        Else
            IsSomethingSelected = False
        End If

        ' Every row action, including the volume buttons, needs a selected row.
        ContextMenuBrowseCategoriesAndInsertSoundFile.Enabled = IsSomethingSelected
        ContextMenuOpenAndInsertSoundFile.Enabled = IsSomethingSelected
        ContextMenuCopy.Enabled = IsSomethingSelected
        ContextMenuCut.Enabled = IsSomethingSelected
        ContextMenuDelete.Enabled = IsSomethingSelected
        ContextMenuInsertBlankLineAbove.Enabled = IsSomethingSelected
        ContextMenuInsertBlankLineBelow.Enabled = IsSomethingSelected
        ContextMenuPausePlay.Enabled = IsSomethingSelected
        ContextMenuPlay.Enabled = IsSomethingSelected
        ContextMenuStopPlay.Enabled = IsSomethingSelected
        ToolStripButtonCut.Enabled = IsSomethingSelected
        ToolStripButtonCopy.Enabled = IsSomethingSelected
        ToolStripButtonDelete.Enabled = IsSomethingSelected
        ToolStripButtonInsertBlankLineAbove.Enabled = IsSomethingSelected
        ToolStripButtonInsertBlankLineBelow.Enabled = IsSomethingSelected
        ToolStripButtonBrowseCategoriesAndInsertSoundFile.Enabled = IsSomethingSelected
        ToolStripButtonOpenAndInsertSoundFile.Enabled = IsSomethingSelected
        ToolStripButtonPlay.Enabled = IsSomethingSelected
        ToolStripButtonIncreaseVolume.Enabled = IsSomethingSelected
        ToolStripButtonDecreaseVolume.Enabled = IsSomethingSelected
        ToolStripLabelVolume.Enabled = IsSomethingSelected

        ' Paste needs both a selected row and text on the clipboard.
        If IsSomethingSelected And My.Computer.Clipboard.ContainsText Then
            ContextMenuPaste.Enabled = True
            ToolStripButtonPaste.Enabled = True
        Else
            ContextMenuPaste.Enabled = False
            ToolStripButtonPaste.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Opens the playlist for the next existing hour after the one now shown. The user is first
    ''' asked to save if needed. Cancel or a failed save stops here without moving.
    ''' </summary>
    Private Sub ToolStripButtonNextPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ToolStripButtonNextPlaylist.Click

        If Not _FileSaved Then

            ' QueryFileSaved only prompts while _FileSaved is False. After this block the flag is
            ' True, so the QueryFileSaved call inside OpenBrowsedPlaylist returns No without a
            ' second prompt.
            Dim Result As System.Windows.Forms.DialogResult = QueryFileSaved()

            Select Case Result
                Case DialogResult.Cancel
                    Exit Sub
                Case DialogResult.Yes
                    If SavePlaylist("") Then
                        _FileSaved = True
                        LabelRefresh.Visible = False
                    Else
                        MessageBox.Show("Unable to save playlist.", CompanyInfo.g_DisplayProductTitle & " Manager", _
                          MessageBoxButtons.OK, MessageBoxIcon.Error)
                        _FileSaved = False
                        LabelRefresh.Visible = True
                        Exit Sub
                    End If

                Case DialogResult.No
                    _FileSaved = True
                    LabelRefresh.Visible = False
            End Select

            ' A failed save stops above. Any other answer except Cancel ends with the flag set
            ' to saved before moving on.
            _FileSaved = True
            LabelRefresh.Visible = False

        End If

        Dim n As Integer

        Try
            ' GetNextFileName returns the next hour's name whether or not the file exists, so
            ' missing hours are skipped by the search below.
            Dim NewFileName As String = GetNextFileName(_LastPlaylistOpened)
            ' An empty name means GetNextFileName failed and has already shown its own message.
            If String.IsNullOrEmpty(NewFileName) Then
                MessageBox.Show("No next playlist was found.", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK)
                Exit Sub
            End If

            If File.Exists(NewFileName) Then
                OpenBrowsedPlaylist(NewFileName)
            Else
                ' The search below is bounded by the number of E*.xml playlists in the folder: it
                ' stops after at most that many one-hour steps.
                Dim Di As New IO.DirectoryInfo(PlaylistsFolder)
                Dim Num As Integer = (From f In _
                            Di.GetFiles("E*.xml") Select (f)).Count

                ' Dir returns the file's name when it exists and an empty string when it does not.
                ' The loop ends on the first existing file or after Num steps. Example: with files
                ' for hours 10, 12 and 14 and hour 10 shown, hour 11 is missing, so one step
                ' reaches hour 12, n becomes 1, and hour 12 is opened. DoEvents keeps the form
                ' responsive while stepping.
                Do Until Not String.IsNullOrEmpty(Dir(NewFileName)) Or n >= Num
                    NewFileName = GetNextFileName(NewFileName)
                    n += 1

                    Application.DoEvents()
                Loop

                ' n < Num means the loop stopped because a file was found, not because the step
                ' limit was reached.
                If n < Num Then
                    OpenBrowsedPlaylist(NewFileName)
                Else
                    MessageBox.Show("No next playlist was found.", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("An error after clicking the ""Next"" button. The system returned details:" & vbNewLine & ex.Message, _
            CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the Next handler: it asks to save, then steps back one hour at a time through
    ''' GetPreviousFileName, up to the number of E*.xml files in the folder.
    ''' </summary>
    Private Sub ToolStripButtonPreviousPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ToolStripButtonPreviousPlaylist.Click

        If Not _FileSaved Then

            Dim Result As System.Windows.Forms.DialogResult = QueryFileSaved()

            Select Case Result
                Case DialogResult.Cancel
                    Exit Sub
                Case DialogResult.Yes
                    If SavePlaylist("") Then
                        _FileSaved = True
                        LabelRefresh.Visible = False
                    Else
                        MessageBox.Show("Unable to save playlist.", _
                          CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        _FileSaved = False
                        LabelRefresh.Visible = True
                        Exit Sub
                    End If
                Case DialogResult.No
                    _FileSaved = True
                    LabelRefresh.Visible = False
            End Select

            ' A failed save stops above. Any other answer except Cancel ends with the flag set
            ' to saved before moving on.
            _FileSaved = True
            LabelRefresh.Visible = False

        End If

        Dim n As Integer

        Try
            ' An unreadable current name becomes the default Date, one hour before which is out of
            ' range. GetPreviousFileName then returns an empty string, which is handled here.
            Dim NewFileName As String = GetPreviousFileName(_LastPlaylistOpened)
            If String.IsNullOrEmpty(NewFileName) Then
                MessageBox.Show("No previous playlist was found.", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            If File.Exists(NewFileName) Then
                OpenBrowsedPlaylist(NewFileName)
            Else
                Dim Di As New IO.DirectoryInfo(PlaylistsFolder)
                Dim Num As Integer = (From f In _
                             Di.GetFiles("E*.xml") Select (f)).Count

                ' The loop stops on the first earlier hour whose file Dir finds, or after Num
                ' steps.
                Do Until Not String.IsNullOrEmpty(Dir(NewFileName)) Or n >= Num
                    NewFileName = GetPreviousFileName(NewFileName)
                    n += 1

                    Application.DoEvents()
                Loop

                If n < Num Then
                    OpenBrowsedPlaylist(NewFileName)
                Else
                    MessageBox.Show("No previous playlist was found", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("An error after clicking the ""Previous"" button. The system returned details:" & vbNewLine _
            & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves five buttons and dispatches on the item's Name string. Renaming a button
    ''' in the designer silently stops its case from matching.
    ''' </summary>
    Private Sub ToolStripMain_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ToolStripButtonNewPlaylist.Click, _
        ToolStripButtonOpenPlaylist.Click, _
        ToolStripButtonSaveAsPlaylist.Click, _
        ToolStripButtonSave.Click, _
        ToolStripButtonRefresh.Click

        Dim SenderItem As ToolStripItem = CType(sender, ToolStripItem)
        Dim InFileName As String
        Dim OutFileName As String

        Try
            Select Case SenderItem.Name

                ' New asks to save in the same way as Next, then clears the rows.
                ' _LastPlaylistOpened is not changed here.
                Case "ToolStripButtonNewPlaylist"

                    Dim Result As System.Windows.Forms.DialogResult = QueryFileSaved()

                    Select Case Result
                        Case DialogResult.Cancel
                            Exit Sub
                        Case DialogResult.Yes
                            If SavePlaylist("") Then
                                _FileSaved = True
                                LabelRefresh.Visible = False
                            Else
                                MessageBox.Show("Unable to save playlist.", CompanyInfo.g_DisplayProductTitle & " Manager", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                                _FileSaved = False
                                LabelRefresh.Visible = True
                                Exit Sub
                            End If
                        Case DialogResult.No
                            _FileSaved = True
                            LabelRefresh.Visible = False
                    End Select

                    ListViewEditor.Items.Clear()

                ' Writes back to _LastPlaylistOpened. A failure leaves the unsaved state visible
                ' and shows a message.
                Case "ToolStripButtonSave"

                    If SavePlaylist("") Then
                        _FileSaved = True
                        LabelRefresh.Visible = False
                    Else
                        MessageBox.Show("Unable to save playlist.", CompanyInfo.g_DisplayProductTitle & " Manager", _
                          MessageBoxButtons.OK, MessageBoxIcon.Error)
                        _FileSaved = False
                        LabelRefresh.Visible = True
                        Exit Sub
                    End If

                    _FileSaved = True
                    LabelRefresh.Visible = False

                    Exit Sub

                ' When the dialog is cancelled, no case-level Exit runs and the handler simply
                ' ends.
                Case "ToolStripButtonSaveAsPlaylist"

                    If SavePlaylistDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then

                        InFileName = SavePlaylistDialog.FileName
                        If Not String.IsNullOrEmpty(InFileName) Then
                            If SavePlaylist(PlaylistsFolder & "\" & InFileName) = False Then
                                MessageBox.Show("Unable to save playlist.", CompanyInfo.g_DisplayProductTitle & " Manager", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                                _FileSaved = False
                                LabelRefresh.Visible = True
                            Else
                                _FileSaved = True
                                LabelRefresh.Visible = False
                            End If
                        End If
                        Exit Sub
                    End If

                ' Asks to save first, then loads the file chosen in the dialog. The prefixed path
                ' is what OpenPlaylistFile receives.
                Case "ToolStripButtonOpenPlaylist"
                    Dim Result As System.Windows.Forms.DialogResult = QueryFileSaved()

                    Select Case Result
                        Case DialogResult.Cancel
                            Exit Sub
                        Case DialogResult.Yes
                            If Not SavePlaylist("") Then
                                MessageBox.Show("Unable to save playlist.", CompanyInfo.g_DisplayProductTitle & " Manager", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                                _FileSaved = False
                                LabelRefresh.Visible = True
                                Exit Sub
                            Else
                                _FileSaved = True
                                LabelRefresh.Visible = False
                            End If
                        Case DialogResult.No
                            _FileSaved = True
                            LabelRefresh.Visible = False
                    End Select

                    If OpenPlaylistDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        OutFileName = OpenPlaylistDialog.FileName
                        If Not String.IsNullOrEmpty(OutFileName) Then
                            OutFileName = PlaylistsFolder & "\" & OutFileName
                            If OpenPlaylistFile(OutFileName) Then
                                _FileSaved = True
                                LabelRefresh.Visible = False
                            Else
                                _FileSaved = False
                                LabelRefresh.Visible = True
                                MessageBox.Show("Unable to save playlist.", CompanyInfo.g_DisplayProductTitle & " Manager", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        End If

                        Exit Sub
                    End If
                ' Saves and then reloads the same file, which recomputes every start time and the
                ' running totals.
                Case "ToolStripButtonRefresh"
                    UpdateListView()
            End Select

        Catch ex As Exception
            ' Any unexpected exception from the cases above is reported with a ToolStrip prefix,
            ' and the flags keep whatever they were set to before it.
            MessageBox.Show("ToolStrip: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", _
             MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Each click lowers the volume by one step of 50 on the 0 to 1000 scale.
    ''' </summary>
    Private Sub ToolStripButtonDecreaseVolume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDecreaseVolume.Click
        AdjustVolume(False)
    End Sub

    Private Sub ToolStripButtonIncreaseVolume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonIncreaseVolume.Click
        AdjustVolume(True)
    End Sub

    ''' <summary>
    ''' Toggles the check mark and the field together. The new width mode is applied on the next
    ''' OpenPlaylistFile and is persisted by SaveSettings when the panel loses focus.
    ''' </summary>
    Private Sub ToolStripMenuItemAutoResizeColumns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItemAutoResizeColumns.Click

        If ToolStripMenuItemAutoResizeColumns.Checked Then
            ToolStripMenuItemAutoResizeColumns.Checked = False
            _AutoSizeListView = False
        Else
            ToolStripMenuItemAutoResizeColumns.Checked = True
            _AutoSizeListView = True
        End If

    End Sub
#End Region

#Region " Utility Routines "
    ''' <summary>
    ''' Builds the base playlist name for the hour containing playlistDate. Minutes are always
    ''' written as "00". For example, month 3, day 7 and hour 9 are padded to 03, 07 and 09 and
    ''' placed after E and the four-digit year.
    ''' </summary>
    Private Shared Function TranslateDateToEnhancedFileName(ByVal playlistDate As Date) As String

        Dim eValue As String
        Dim CYear As String
        Dim sMonth As String
        Dim sDay As String
        Dim sHour As String

        Try
            CYear = playlistDate.Year.ToString
            sMonth = playlistDate.Month.ToString
            sDay = playlistDate.Day.ToString
            sHour = playlistDate.Hour.ToString

            ' Padding keeps every part two digits wide, which TranslateEnhancedFileNameToDate
            ' relies on when it cuts the name at fixed positions.
            If sMonth.Length = 1 Then sMonth = "0" & sMonth
            If sDay.Length = 1 Then sDay = "0" & sDay
            If sHour.Length = 1 Then sHour = "0" & sHour

            eValue = "E" & CYear & sMonth & sDay & sHour & "00"

        Catch ex As Exception
            eValue = ""
        End Try

        Return eValue

    End Function

    ''' <summary>
    ''' Reads the date back from a base name at fixed positions after the optional leading E: four
    ''' characters of year, then two each of month, day and hour. Any trailing characters, such as
    ''' the "00" minutes, are ignored, and minutes and seconds are set to zero. An empty name, a
    ''' name that is too short or a non-numeric part returns Nothing, which for a Date is its
    ''' default value.
    ''' </summary>
    Private Shared Function TranslateEnhancedFileNameToDate(ByVal fileName As String) As Date

        Dim Cyear As Integer
        Dim Cmonth As Integer
        Dim cday As Integer
        Dim Chour As Integer
        Dim Cminute As Integer
        Dim Csecond As Integer

        Try

            If Not String.IsNullOrEmpty(fileName) Then

                fileName = Path.GetFileNameWithoutExtension(fileName)

                'remove the preceding E
                If fileName.StartsWith("E") Then fileName = fileName.Substring(1)

                ' Each substring is converted to Integer implicitly. A non-numeric part throws
                ' InvalidCastException, which is caught below.
                Cyear = fileName.Substring(0, 4)          'Year
                Cmonth = fileName.Substring(4, 2)         'Month
                cday = fileName.Substring(6, 2)           'Day
                Chour = fileName.Substring(8, 2)          'Hour
                Cminute = 0
                Csecond = 0

                Return New DateTime(Cyear, Cmonth, cday, Chour, Cminute, Csecond)

            Else
                Return Nothing

            End If

        Catch ex As InvalidCastException
            Return Nothing

        Catch ex As Exception
            Return Nothing

        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Linear search over CategoryName. Under Option Compare Text the match ignores case. The
    ''' result is the first matching position, or -1 when no category matches.
    ''' </summary>
    Private Shared Function GetCategoryIndex(ByVal categoryToFind As String) As Integer

        For nCount As Integer = 0 To CategoryName.Count - 1
            If categoryToFind = CategoryName(nCount) Then
                Return nCount
            End If
        Next
        Return -1   'not found

    End Function

#End Region

#Region " Form Routines "
    ''' <summary>
    ''' Fills the panel's large and small image lists from the icon resources of a DLL. Icons are
    ''' added in resource order, so position i in each list is icon i of the library. Any failure
    ''' stops the loop, leaves the icons added so far, and shows one message.
    ''' </summary>
    Private Sub AddIconsToImageList(ByVal libraryFilePath As String)

        Dim IconCount As Integer
        Dim smallIconHandle As IntPtr
        Dim BigIconHandle As IntPtr
        Dim SmallIconReturn As Image
        Dim BigIconReturn As Image
        Dim RetVal As Integer
        Dim BigIcon As Icon
        Dim SmallIcon As Icon

        Try
            'get total number of icons in dll
            RetVal = NativeMethods.ExtractIconEx(libraryFilePath, -1, IntPtr.Zero, IntPtr.Zero, 0)

            If RetVal > 0 Then

                For i As Integer = 0 To RetVal - 1

                    ' Passing index i and a count of 1 extracts one large and one small icon into
                    ' the two handles.
                    IconCount = NativeMethods.ExtractIconEx(libraryFilePath, i, BigIconHandle, smallIconHandle, 1)

                    'IconCount is returned as one if both the large and small icons are retrieved
                    If IconCount = 0 Then Throw New ArgumentException("Failed to extract icons from libary dll")

                    If Not BigIconHandle.Equals(IntPtr.Zero) Then
                        'create icon from ByVal handle of large icon
                        BigIcon = Icon.FromHandle(BigIconHandle)
                        BigIconReturn = BigIcon.ToBitmap
                        ImageListLargeIcons.Images.Add(BigIconReturn)
                        Application.DoEvents()
                        'destroy icon handle
                        If NativeMethods.DestroyIcon(BigIconHandle) = 0 Then
                            Throw New ArgumentException("Failed to load large icons")
                        End If
                    End If

                    If Not smallIconHandle.Equals(IntPtr.Zero) Then
                        'create icon from ByVal handle of small icon
                        SmallIcon = Icon.FromHandle(smallIconHandle)
                        SmallIconReturn = SmallIcon.ToBitmap
                        ImageListSmallIcons.Images.Add(SmallIconReturn)
                        Application.DoEvents()
                        'destroy icon handle
                        If NativeMethods.DestroyIcon(smallIconHandle) = 0 Then
                            Throw New ArgumentException("Failed to load small icons")
                        End If
                    End If

                Next

            End If

        Catch ex As Exception
            MessageBox.Show("Failed to extract icons from " & Path.GetFileName(libraryFilePath), _
                               CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Resolves a row's path to a real file and plays it. Names containing ":timecheck" or
    ''' ":time12" are replaced by the current-time file, and ":celsius" and ":fahrenheit" by their
    ''' temperature files. The result is False when the resolved file does not exist or any call
    ''' throws.
    ''' </summary>
    Private Function PlaySoundFile(ByVal fileName As String) As Boolean
        Try


            ' Lower-casing first makes these checks ignore case. Contains works with Option
            ' Compare Text active because it is a .NET method.
            If fileName.ToLower.Contains(":timecheck") Then
                fileName = Return12HrFilename()
            End If

            If fileName.ToLower.Contains(":time12") Then
                fileName = Return12HrFilename()
            End If

            If fileName.ToLower.Contains(":celsius") Then
                fileName = ReturnCelsiusFilename()
            End If

            If fileName.ToLower.Contains(":fahrenheit") Then
                fileName = ReturnFahrenheitFilename()
            End If

            ' The player is stopped and closed before the existence check, so even a failed play
            ' stops whatever was playing.
            _MediaPlayer.StopPlay()
            _MediaPlayer.Close()

            If File.Exists(fileName) Then

                _MediaPlayer.Open(fileName)

            Else
                Return False
            End If

            ' The stored volume is reapplied because the player was just reopened.
            _MediaPlayer.VolumeAll = _Volume
            _MediaPlayer.Play()

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Does nothing before Initialize has created the player. Errors from the player are ignored.
    ''' </summary>
    Private Sub StopPlay()

        Try
            If _MediaPlayer IsNot Nothing Then
                _MediaPlayer.StopPlay()
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same guard as StopPlay. Any error from Pause is ignored.
    ''' </summary>
    Private Sub PausePlay()

        Try
            If _MediaPlayer IsNot Nothing Then
                _MediaPlayer.Pause()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Starts from the player's current volume, not from _Volume, then moves one step of 50 and
    ''' clamps the result to 0 through 1000. For example, 980 + 50 = 1030 becomes 1000, and 30 − 50
    ''' = −20 becomes 0. The result is also kept in _Volume for SaveSettings.
    ''' </summary>
    Private Sub AdjustVolume(ByVal increase As Boolean)
        'adust the volume up and down by 5 % each time

        Try

            _Volume = _MediaPlayer.VolumeAll

            If increase Then
                _Volume += 50

                If _Volume > 1000 Then
                    _Volume = 1000
                End If

                _MediaPlayer.VolumeAll = _Volume

            Else
                _Volume -= 50

                If _Volume < 0 Then
                    _Volume = 0
                End If

                _MediaPlayer.VolumeAll = _Volume

            End If

        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Plays the focused row's hidden Path cell. With no focused row, or on a blank row with no
    ''' Path cell, the exception is ignored and nothing plays.
    ''' </summary>
    Private Sub PlayFile()
        Dim FileName As String
        Try
            FileName = ListViewEditor.FocusedItem.SubItems(SubItems.Path).Text
            If Not PlaySoundFile(FileName) Then
                MessageBox.Show("Unable to Play File: " & vbNewLine & FileName, CompanyInfo.g_DisplayProductTitle _
                  & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As NullReferenceException
        Catch ex As ArgumentOutOfRangeException
        End Try

    End Sub

    ''' <summary>
    ''' Fills or refreshes all twelve cells of the focused row from a file path, or from the row's
    ''' own Path cell when updateFileName is empty.
    ''' </summary>
    Private Sub UpdateSelectedItem(ByVal updateFileName As String)

        Dim Duration As Integer
        Dim FileName As String = ""
        Dim CategoryFolder As String = ""
        Dim TheItem As ListViewItem
        Dim ErrMessage As String = ""
        Dim ActualDuration As Integer
        Dim TotalDuration As Integer
        Dim EndsCold As Boolean

        Try
            If String.IsNullOrEmpty(updateFileName) Then
                FileName = ListViewEditor.FocusedItem.SubItems(SubItems.Path).Text
            Else
                FileName = updateFileName
            End If

            If Not String.IsNullOrEmpty(FileName) Then

                ' A name containing ":timecheck", ":time12", ":time24", ":celsius" or
                ' ":fahrenheit" is measured through the file it stands for right now. A duration
                ' of -1, meaning the analysis failed, becomes 2 seconds, and the row is marked as
                ' ending cold.
                If FileName.ToLower.Contains(":timecheck") Then
                    CategoryFolder = Return12HrFilename()
                    _Genie.AUDIOAnalyzeFile(CategoryFolder)
                    Duration = _Genie.AUDIOGetDuration

                    If Duration = -1 Then
                        Duration = 2
                    End If
                    ActualDuration = Duration
                    EndsCold = True
                ElseIf FileName.ToLower.Contains(":time12") Then
                    CategoryFolder = Return12HrFilename()
                    _Genie.AUDIOAnalyzeFile(CategoryFolder)
                    Duration = _Genie.AUDIOGetDuration

                    If Duration = -1 Then
                        Duration = 2
                    End If
                    ActualDuration = Duration
                    EndsCold = True
                ElseIf FileName.ToLower.Contains(":time24") Then
                    CategoryFolder = Return24HrFilename()
                    _Genie.AUDIOAnalyzeFile(CategoryFolder)
                    Duration = _Genie.AUDIOGetDuration
                    If Duration = -1 Then
                        Duration = 2
                    End If
                    ActualDuration = Duration
                    EndsCold = True
                ElseIf FileName.ToLower.Contains(":celsius") Then
                    CategoryFolder = ReturnCelsiusFilename()
                    _Genie.AUDIOAnalyzeFile(CategoryFolder)
                    Duration = _Genie.AUDIOGetDuration
                    If Duration = -1 Then
                        Duration = 2
                    End If
                    ActualDuration = Duration
                    EndsCold = True
                ElseIf FileName.ToLower.Contains(":fahrenheit") Then
                    CategoryFolder = ReturnFahrenheitFilename()
                    _Genie.AUDIOAnalyzeFile(CategoryFolder)
                    Duration = _Genie.AUDIOGetDuration
                    If Duration = -1 Then
                        Duration = 2
                    End If
                    ActualDuration = Duration
                    EndsCold = True
                Else
                    ' An ordinary file whose duration cannot be read gets 0 seconds after a
                    ' message, and it does not end cold.
                    _Genie.AUDIOAnalyzeFile(FileName)
                    Duration = _Genie.AUDIOGetDuration

                    If Duration = -1 Then
                        MessageBox.Show("Unable to Get Sound File Time for:" & vbNewLine & FileName, _
                          CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
                        Duration = 0
                    End If
                    ActualDuration = Duration
                    EndsCold = False
                End If

                ' Clearing the item text also clears cell 0, because the item text is that cell.
                ' Start times are only computed by OpenPlaylistFile.
                ListViewEditor.FocusedItem.Text = ""
                TheItem = ListViewEditor.FocusedItem
                ' Each cell is overwritten when it exists, otherwise inserted. Cells are handled
                ' in ascending index, so a short row grows by one cell at a time and each Insert
                ' lands at the end. Example: a blank row has one cell, so index 0 is overwritten,
                ' then cells 1 through 11 are inserted in turn.
                With TheItem
                    ' TotalDuration starts at zero in this method, so TotalSeconds holds only this
                    ' row's seconds. The running totals across rows are rebuilt by
                    ' OpenPlaylistFile.
                    TotalDuration += ActualDuration
                    .ImageIndex = IconIndex(GetCategoryIndex(GetLastFolderName(FileName)))
                    If .SubItems.Count > SubItems.StartTime Then
                        .SubItems(SubItems.StartTime).Text = ""
                    Else
                        .SubItems.Insert(SubItems.StartTime, New ListViewItem.ListViewSubItem(Nothing, ""))
                    End If
                    If .SubItems.Count > SubItems.Time Then
                        .SubItems(SubItems.Time).Text = FormatTime(Duration)
                    Else
                        .SubItems.Insert(SubItems.Time, New ListViewItem.ListViewSubItem(Nothing, FormatTime(Duration)))
                    End If
                    If .SubItems.Count > SubItems.Artist Then
                        .SubItems(SubItems.Artist).Text = _Genie.AUDIOArtist
                    Else
                        .SubItems.Insert(SubItems.Artist, New ListViewItem.ListViewSubItem(Nothing, _Genie.AUDIOArtist))
                    End If
                    If .SubItems.Count > SubItems.Title Then
                        .SubItems(SubItems.Title).Text = _Genie.AUDIOTitle
                    Else
                        .SubItems.Insert(SubItems.Title, New ListViewItem.ListViewSubItem(Nothing, _Genie.AUDIOTitle))
                    End If
                    ' Placeholder names start with a colon, and their category is the name without
                    ' colons; for example, ":celsius" becomes "celsius". Other files take the name
                    ' of their containing folder as the category.
                    If FileName.StartsWith(":") Then
                        If .SubItems.Count > SubItems.Category Then
                            .SubItems(SubItems.Category).Text = FileName.Replace(":", "")
                        Else
                            .SubItems.Insert(SubItems.Category, New ListViewItem.ListViewSubItem(Nothing, FileName.Replace(":", "")))
                        End If
                    Else
                        CategoryFolder = GetLastFolderName(FileName)
                        If .SubItems.Count > SubItems.Category Then
                            .SubItems(SubItems.Category).Text = CategoryFolder
                        Else
                            .SubItems.Insert(SubItems.Category, New ListViewItem.ListViewSubItem(Nothing, CategoryFolder))
                        End If
                    End If

                    If .SubItems.Count > SubItems.Path Then
                        .SubItems(SubItems.Path).Text = FileName
                    Else
                        .SubItems.Insert(SubItems.Path, New ListViewItem.ListViewSubItem(Nothing, FileName))
                    End If
                    If .SubItems.Count > SubItems.Number Then
                        ' Number records the row's index at the moment of the update. SavePlaylist
                        ' writes its own loop index instead.
                        .SubItems(SubItems.Number).Text = .Index.ToString.Trim
                    Else
                        .SubItems.Insert(SubItems.Number, New ListViewItem.ListViewSubItem(Nothing, .Index.ToString.Trim))
                    End If

                    If .SubItems.Count > SubItems.Seconds Then
                        .SubItems(SubItems.Seconds).Text = Duration.ToString.Trim
                    Else
                        .SubItems.Insert(SubItems.Seconds, New ListViewItem.ListViewSubItem(Nothing, Duration.ToString.Trim))
                    End If

                    If .SubItems.Count > SubItems.TotalSeconds Then
                        .SubItems(SubItems.TotalSeconds).Text = TotalDuration.ToString.Trim
                    Else
                        .SubItems.Insert(SubItems.TotalSeconds, New ListViewItem.ListViewSubItem(Nothing, TotalDuration.ToString.Trim))
                    End If

                    ' Special stores the ends-cold flag as "True" or "False", and OpenPlaylistFile
                    ' reads it back with CBool.
                    If .SubItems.Count > SubItems.Special Then
                        .SubItems(SubItems.Special).Text = EndsCold.ToString.Trim
                    Else
                        .SubItems.Insert(SubItems.Special, New ListViewItem.ListViewSubItem(Nothing, EndsCold.ToString.Trim))
                    End If

                    If .SubItems.Count > SubItems.IconIndex Then
                        .SubItems(SubItems.IconIndex).Text = IconIndex(GetCategoryIndex(GetLastFolderName(FileName))).ToString.Trim
                    Else
                        .SubItems.Insert(SubItems.IconIndex, New ListViewItem.ListViewSubItem(Nothing, "-1"))
                    End If

                    ' A base file name ending in "~c", such as song~c.mp3, marks the row as ending
                    ' cold.
                    If Path.GetFileNameWithoutExtension(FileName).EndsWith("~c") Then
                        If .SubItems.Count > SubItems.EndsCold Then
                            .SubItems(SubItems.EndsCold).Text = "Yes"
                        Else
                            .SubItems.Insert(SubItems.EndsCold, New ListViewItem.ListViewSubItem(Nothing, "Yes"))
                        End If
                    Else
                        If .SubItems.Count > SubItems.EndsCold Then
                            .SubItems(SubItems.EndsCold).Text = "No"
                        Else
                            .SubItems.Insert(SubItems.EndsCold, New ListViewItem.ListViewSubItem(Nothing, "No"))
                        End If
                    End If
                End With
            End If

        Catch ex As System.IO.DriveNotFoundException
            ErrMessage = ex.Message
        Catch ex As System.IO.DirectoryNotFoundException
            ErrMessage = ex.Message
        Catch ex As System.IO.FileNotFoundException
            ErrMessage = ex.Message
        Catch ex As System.IO.IOException
            ErrMessage = ex.Message
        Catch ex As System.NullReferenceException
            ErrMessage = ex.Message
        Catch ex As Security.SecurityException
            ErrMessage = ex.Message
        Catch ex As UnauthorizedAccessException
            ErrMessage = ex.Message
        Finally
            If Not String.IsNullOrEmpty(ErrMessage) Then MessageBox.Show("UpdateSelectedItem: " & ErrMessage, _
             CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Sets column widths after a load. The array repeats the ColumnWidth values in column order
    ''' and must have one entry per column. When auto is True, visible columns fit their header text
    ''' and hidden columns stay at zero; otherwise the fixed widths are restored.
    ''' </summary>
    Private Sub AutoSizeListView(ByVal auto As Boolean)

        Dim ColWidths As Integer() = New Integer(11) {100, 55, 150, 190, 150, 0, 0, 0, 0, 0, 0, 65}
        Dim i As Integer

        If auto Then

            For i = 0 To ListViewEditor.Columns.Count - 1
                If ColWidths(i) > 0 Then
                    ListViewEditor.Columns(i).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                Else
                    ListViewEditor.Columns(i).Width = 0
                End If
            Next
        Else
            For i = 0 To ListViewEditor.Columns.Count - 1
                ListViewEditor.Columns(i).Width = ColWidths(i)
            Next
        End If

        ListViewEditor.Refresh()

    End Sub

    ''' <summary>
    ''' Saves the rows and then reloads the same file, so start times and running totals are
    ''' recomputed. When the save fails, nothing is reloaded and False is returned.
    ''' </summary>
    Private Function UpdateListView() As Boolean

        'first save any current changes
        If Not SavePlaylist("") Then
            MessageBox.Show("Unable to save playlist.", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, _
             MessageBoxIcon.Error)
            Return False
        End If

        ' Tells OpenPlaylistFile to show "Updating" rather than "Loading" in the status bar.
        _Updating = True
        If OpenPlaylistFile(_LastPlaylistOpened) Then Return True

        Return False
    End Function

    ''' <summary>
    ''' Loads the playlist named for the current local hour; for example, at 14:37 the file for hour
    ''' 14 is opened. On success the status bar and the date labels are set. Otherwise False is
    ''' returned, with the state OpenPlaylistFile left.
    ''' </summary>
    Private Function LoadFirstPlaylist() As Boolean

        Dim PlaylistDate As Date
        Dim playlistFile = PlaylistsFolder & "\" & TranslateDateToEnhancedFileName(Date.Now) & ".xml"

        If OpenPlaylistFile(playlistFile) = False Then
            Return False
        End If

        'file saved?
        _FileSaved = True
        LabelRefresh.Visible = False
        _LastPlaylistOpened = playlistFile
        ToolStripStatusLabelFileName.Text = Shortener.PathShortener(playlistFile, _PathDisplayLength)

        ' The date comes from the file name, not from the clock, so the label shows the start of
        ' the hour.
        PlaylistDate = TranslateEnhancedFileNameToDate(Path.GetFileNameWithoutExtension(playlistFile))
        ToolStripStatusLabelDateTime.Text = "Playlist for " & PlaylistDate.ToString(dtFormatInfo.LongDatePattern) & _
                " " & PlaylistDate.ToString(dtFormatInfo.ShortTimePattern)
        LabelDateTime.Text = ToolStripStatusLabelDateTime.Text
        ToolStripButtonPreviousPlaylist.Enabled = True
        ToolStripButtonNextPlaylist.Enabled = True

        Return True

    End Function

    ''' <summary>
    ''' Replaces the list with the rows of a playlist file. An empty name returns False and marks
    ''' the list as saved. During the load the list is hidden and Exit is disabled; both are
    ''' restored on success and on failure.
    ''' </summary>
    Friend Function OpenPlaylistFile(ByVal fileName As String) As Boolean

        Dim TheItem As ListViewItem
        Dim NewItem As Boolean
        Dim SongArtist As String
        Dim SongTitle As String
        Dim SongCategory As String
        Dim SongPath As String
        Dim IconIndex As Integer
        Dim PlaylistDate As Date
        Dim SongDuration As Integer
        Dim TotalDuration As Integer
        Dim EndsCold As Boolean
        Dim n As Integer
        Dim songNumber As Integer
        Dim special As Boolean

        If String.IsNullOrEmpty(fileName) Then
            _FileSaved = True
            LabelRefresh.Visible = False
            Return False
        End If

        Try
            'bounce it out
            MainForm.ToolStripMenuItemExit.Enabled = False
            _NoExit = True
            ListViewEditor.Visible = False

            ' _Updating only changes the status text and is cleared here, so it affects only one
            ' load.
            If Not _Updating Then
                ToolStripStatusLabelFileName.Text = "Loading Playlist..."
                ToolStripStatusLabelDateTime.Text = ""
                LabelDateTime.Text = ""
                ToolStripStatusLabelTotalTime.Text = "0:00:00"
            Else
                ToolStripStatusLabelFileName.Text = "Updating Playlist..."
                ToolStripStatusLabelDateTime.Text = ""
                LabelDateTime.Text = ""
                ToolStripStatusLabelTotalTime.Text = "0:00:00"
                _Updating = False
            End If
            ' Rebuilding the columns also removes the previous playlist's rows.
            SetupListView()

            'get the date and time
            PlaylistDate = TranslateEnhancedFileNameToDate(Path.GetFileNameWithoutExtension(fileName))

            'make sure we have an extension for this operation
            If String.IsNullOrEmpty(Path.GetExtension(fileName)) Then fileName = fileName & ".xml"

            Dim xmlDoc As XmlDocument
            xmlDoc = New XmlDocument
            ' With no resolver, Load does not fetch external DTDs or entities referenced by the
            ' file.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(fileName)

            ' Only a top-level element named Playlist is read; the comment SavePlaylist writes
            ' before it is skipped. Each child must contain Number, Special, IconIndex, Seconds,
            ' Artist, Title, Category and Path. A missing element or a value that does not convert
            ' throws, and the load ends through the Catch below.
            For Each node As XmlNode In xmlDoc.ChildNodes
                If node.Name = "Playlist" Then
                    For Each nodeItem As XmlNode In node
                        songNumber = CInt(nodeItem("Number").InnerText)
                        special = CBool(nodeItem("Special").InnerText)
                        IconIndex = CInt(nodeItem("IconIndex").InnerText)
                        SongDuration = CInt(nodeItem("Seconds").InnerText)
                        SongArtist = nodeItem("Artist").InnerText.Trim
                        SongTitle = nodeItem("Title").InnerText.Trim
                        SongCategory = nodeItem("Category").InnerText.Trim
                        SongPath = nodeItem("Path").InnerText.Trim

                        With ListViewEditor
                            ' Each row's start is the playlist time plus the seconds of all
                            ' earlier rows. Example: for a playlist at 14:00 with rows of 180 and
                            ' 200 seconds, the starts are 14:00:00 and 14:03:00.
                            .Items.Add(" " & DateAdd(DateInterval.Second, n, PlaylistDate).ToString(dtFormatInfo.LongTimePattern))
                            TheItem = .Items(.Items.Count - 1)
                            With TheItem
                                'Time Column
                                .ImageIndex = IconIndex
                                ' n grows only after this row's start time has been taken, so
                                ' TotalSeconds holds the running total including this row: 180,
                                ' then 380 in the example above.
                                n += SongDuration
                                .SubItems.Add(FormatDuration(SongDuration, True))
                                .SubItems.Add(SongArtist)
                                .SubItems.Add(SongTitle)
                                .SubItems.Add(SongCategory)
                                .SubItems.Add(SongPath)
                                .SubItems.Add(songNumber.ToString)
                                .SubItems.Add(SongDuration.ToString)
                                .SubItems.Add(n.ToString)
                                .SubItems.Add(special.ToString)
                                .SubItems.Add(IconIndex.ToString)
                                ' A row ends cold when it was saved as Special or when its base
                                ' file name ends in "~c".
                                If special Then
                                    NewItem = True

                                ElseIf Path.GetFileNameWithoutExtension(SongPath).EndsWith("~c") Then
                                    NewItem = True
                                Else
                                    NewItem = False
                                End If

                                If NewItem Then
                                    .SubItems.Add("Yes")
                                Else
                                    .SubItems.Add("No")
                                End If
                            End With
                        End With
                        ' DoEvents after each row keeps the form responsive and lets the running
                        ' total refresh. _LastPlaylistOpened is set inside the loop, so a file
                        ' with no Selection rows leaves it unchanged.
                        Application.DoEvents()
                        ToolStripStatusLabelTotalTime.Text = FormatLongTime(n)
                        _LastPlaylistOpened = fileName
                    Next
                End If
            Next

            SetDateTimeText(fileName)
            ToolStripButtonPreviousPlaylist.Enabled = True
            ToolStripButtonNextPlaylist.Enabled = True
            ToolStripStatusLabelTotalTime.Text = FormatLongTime(n)
            MainForm.ToolStripMenuItemExit.Enabled = True
            _NoExit = False
            ToolStripStatusLabelFileName.Text = Shortener.PathShortener(fileName, _PathDisplayLength)

            If _AutoSizeListView Then
                AutoSizeListView(True)
            Else
                AutoSizeListView(False)
            End If

            ListViewEditor.Visible = True

            Return True

        Catch ex As Exception
            ' Rows added before the failure stay in the list, and the list is shown again.
            MainForm.ToolStripMenuItemExit.Enabled = True
            _NoExit = False
            ToolStripStatusLabelFileName.Text = ""
            ToolStripStatusLabelDateTime.Text = ""
            LabelDateTime.Text = ""
            ToolStripStatusLabelTotalTime.Text = "0:00:00"
            ListViewEditor.Visible = True
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Writes the rows to playlistFileName, or to _LastPlaylistOpened when the argument is empty.
    ''' An empty list returns True without writing anything, as does an empty name when no playlist
    ''' is open. Any row with fewer than twelve cells returns False. Otherwise the existing file is
    ''' renamed to .bak, replacing any older .bak, and the XML is written.
    ''' </summary>
    Friend Function SavePlaylist(ByVal playlistFileName As String) As Boolean

        Dim bakFileName As String
        Dim FileName As String
        Dim I As Integer
        Dim EndsCold As String
        Dim PlaylistFile As String
        Dim Writer As StreamWriter = Nothing
        Dim xWriter As XmlWriter = Nothing

        Try
            If ListViewEditor.Items.Count = 0 Then
                MessageBox.Show("There is nothing to save.", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return True
            End If

            For Each Item As ListViewItem In ListViewEditor.Items
                If Item.SubItems.Count < 12 Then
                    MessageBox.Show("The ListView contains one or more lines that are blank or incomplete." _
                                    & vbNewLine & "The playlist cannot be saved.", CompanyInfo.g_DisplayProductTitle & " Manager", _
                                     MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            Next

            If String.IsNullOrEmpty(playlistFileName) Then
                If _LastPlaylistOpened = "" Then
                    Return True
                Else
                    FileName = _LastPlaylistOpened
                End If
            Else
                FileName = playlistFileName
            End If

            ' The current file becomes the .bak copy before writing starts, so after a failed
            ' write the previous contents are still in the .bak file.
            If File.Exists(FileName) Then
                bakFileName = Path.GetDirectoryName(FileName) & "\" & Path.GetFileNameWithoutExtension(FileName) & ".bak"
                If File.Exists(bakFileName) Then
                    File.Delete(bakFileName)
                    Rename(FileName, bakFileName)
                Else
                    Rename(FileName, bakFileName)
                End If
            End If

            Dim extension As String = Path.GetExtension(FileName)
            ' The written file always gets the .xml extension, because the extension text is
            ' replaced with ".xml".
            PlaylistFile = FileName.Replace(extension, ".xml")

            ' False overwrites any file already at PlaylistFile. The stream is UTF-8.
            Writer = New StreamWriter(PlaylistFile, False, System.Text.Encoding.UTF8)

            Dim xOptions As New Xml.XmlWriterSettings
            xOptions.Indent = True
            xOptions.OmitXmlDeclaration = False
            xOptions.NewLineOnAttributes = True

            xWriter = XmlWriter.Create(Writer, xOptions)

            'write lines from ListView
            xWriter.WriteComment(Path.GetFileNameWithoutExtension(FileName))
            xWriter.WriteStartElement("Playlist")

            For I = 0 To ListViewEditor.Items.Count - 1
                Dim item As ListViewItem = ListViewEditor.Items(I)
                xWriter.WriteStartElement("Selection")

                'ListItem number
                xWriter.WriteStartElement("Number")
                ' Number is the row's current position, so saved numbering always runs 0, 1, 2 in
                ' list order, whatever the Number cell holds.
                xWriter.WriteString(I.ToString.Trim)
                xWriter.WriteEndElement()

                'Special
                xWriter.WriteStartElement("Special")
                xWriter.WriteString(item.SubItems(SubItems.Special).Text.Trim)
                xWriter.WriteEndElement()

                'IconIndex
                xWriter.WriteStartElement("IconIndex")
                xWriter.WriteString(item.SubItems(SubItems.IconIndex).Text.Trim)
                xWriter.WriteEndElement()

                'Seconds
                xWriter.WriteStartElement("Seconds")
                xWriter.WriteString(item.SubItems(SubItems.Seconds).Text.Trim)
                xWriter.WriteEndElement()

                xWriter.WriteStartElement("Artist")
                xWriter.WriteString(item.SubItems(SubItems.Artist).Text.Trim)
                xWriter.WriteEndElement()

                xWriter.WriteStartElement("Title")
                xWriter.WriteString(item.SubItems(SubItems.Title).Text.Trim)
                xWriter.WriteEndElement()

                xWriter.WriteStartElement("Category")
                xWriter.WriteString(item.SubItems(SubItems.Category).Text.Trim)
                xWriter.WriteEndElement()

                xWriter.WriteStartElement("Path")
                xWriter.WriteString(item.SubItems(SubItems.Path).Text.Trim)
                xWriter.WriteEndElement()


                xWriter.WriteEndElement()

            Next

            xWriter.WriteEndElement()
            ' The flag is set to saved only after the whole document has been flushed. Any
            ' exception before that point returns False.
            xWriter.Flush()

            _FileSaved = True
            LabelRefresh.Visible = False
            _LastPlaylistSaved = FileName
            Return True

        Catch ex As Exception
            Return False

        Finally
            ' Both writers are closed on success and on failure.
            If xWriter IsNot Nothing Then xWriter.Close()
            If Writer IsNot Nothing Then Writer.Close()
        End Try

    End Function

    ''' <summary>
    ''' Lets the user pick an mp3, wav or wma file and puts its data into the focused row. The
    ''' browse starts in the folder of the last picked file, or in My Music the first time. Any
    ''' error, including having no focused row, is shown with a Browse prefix.
    ''' </summary>
    Private Sub BrowseForSoundFile()

        Dim FileName As String
        Dim result As System.Windows.Forms.DialogResult

        Try

            'shall we start in a certain location?
            If Not String.IsNullOrEmpty(_LastFileOpened) Then
                OpenFileDialogSelection.InitialDirectory = Path.GetDirectoryName(_LastFileOpened)
            Else
                OpenFileDialogSelection.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
            End If

            OpenFileDialogSelection.Title = "Browse for Sound File"
            OpenFileDialogSelection.ShowReadOnly = False
            OpenFileDialogSelection.CheckPathExists = True
            OpenFileDialogSelection.Filter = "Sound Files (*.mp3;*.wav;*.wma)|*.mp3;*.wav;*.wma"
            result = OpenFileDialogSelection.ShowDialog

            If result = Windows.Forms.DialogResult.OK Then
                FileName = OpenFileDialogSelection.FileName
                _LastFileOpened = FileName
                ' A cell is inserted at each SubItems index, with the duration, artist and title
                ' taken from AudioGenie. The category and TotalSeconds cells are left empty,
                ' Special is False and IconIndex is -1.
                With ListViewEditor.FocusedItem
                    _Genie.AUDIOAnalyzeFile(FileName)
                    .SubItems.Insert(SubItems.StartTime, New ListViewItem.ListViewSubItem(Nothing, ""))
                    .SubItems.Insert(SubItems.Time, New ListViewItem.ListViewSubItem(Nothing, FormatDuration(CInt(_Genie.AUDIOGetDuration), True)))
                    .SubItems.Insert(SubItems.Artist, New ListViewItem.ListViewSubItem(Nothing, _Genie.AUDIOArtist.Trim))
                    .SubItems.Insert(SubItems.Title, New ListViewItem.ListViewSubItem(Nothing, _Genie.AUDIOTitle.Trim))
                    .SubItems.Insert(SubItems.Category, New ListViewItem.ListViewSubItem(Nothing, ""))
                    .SubItems.Insert(SubItems.Path, New ListViewItem.ListViewSubItem(Nothing, FileName))
                    .SubItems.Insert(SubItems.Number, New ListViewItem.ListViewSubItem(Nothing, .Index.ToString.Trim))
                    .SubItems.Insert(SubItems.Seconds, New ListViewItem.ListViewSubItem(Nothing, CInt(_Genie.AUDIOGetDuration).ToString.Trim))
                    .SubItems.Insert(SubItems.TotalSeconds, New ListViewItem.ListViewSubItem(Nothing, ""))
                    .SubItems.Insert(SubItems.Special, New ListViewItem.ListViewSubItem(Nothing, "False"))
                    .SubItems.Insert(SubItems.IconIndex, New ListViewItem.ListViewSubItem(Nothing, "-1"))

                    If Path.GetFileNameWithoutExtension(FileName).EndsWith("~c") Then
                        .SubItems.Insert(SubItems.EndsCold, New ListViewItem.ListViewSubItem(Nothing, "Yes"))
                    Else
                        .SubItems.Insert(SubItems.EndsCold, New ListViewItem.ListViewSubItem(Nothing, "No"))
                    End If

                End With

                _FileSaved = False
                LabelRefresh.Visible = True

            End If

        Catch ex As Exception
            MessageBox.Show("Browse: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", _
             MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the current-time announcement file: the current time, local or UTC depending on the
    ''' LocalTime option, rounded to the nearest minute, named HHmm, in Time12Folder with the
    ''' 12-hour extension. More than 30 seconds rounds up and carries into the hour, and hour 24
    ''' wraps to 0. For example, 13:59:45 becomes minute 60, then 00 of hour 14, giving "1400". The
    ''' hour keeps its 0 to 23 value.
    ''' </summary>
    Private Function Return12HrFilename() As String

        Dim Hour As String = ""
        Dim Minute As String = ""
        Dim Second As Integer
        Dim hourI As Integer
        Dim minuteI As Integer

        If _SystemOptions.LocalTime Then
            Dim current As Date = Date.Now
            hourI = current.Hour
            minuteI = current.Minute
            Second = current.Second
            If Second > 30 Then
                minuteI += 1
            End If
            If minuteI > 59 Then
                minuteI = 0
                hourI += 1
            End If
            If hourI > 23 Then hourI = 0
            Hour = CStr(hourI)
            If Len(Hour) = 1 Then Hour = "0" & Hour
            Minute = CStr(minuteI)
            If Len(Minute) = 1 Then Minute = "0" & Minute
            Return Time12Folder & "\" & Hour & Minute & _SystemOptions.Time12HourExtension

        ElseIf Not _SystemOptions.LocalTime Then
            Dim current As Date = Date.UtcNow
            hourI = current.Hour
            minuteI = current.Minute
            Second = current.Second
            If Second > 30 Then
                minuteI += 1
            End If
            If minuteI > 59 Then
                minuteI = 0
                hourI += 1
            End If
            If hourI > 23 Then hourI = 0
            Hour = CStr(hourI)
            If Len(Hour) = 1 Then Hour = "0" & Hour
            Minute = CStr(minuteI)
            If Len(Minute) = 1 Then Minute = "0" & Minute
            Return Time12Folder & "\" & Hour & Minute & _SystemOptions.Time12HourExtension
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Same rounding and naming as Return12HrFilename, but in Time24Folder with the 24-hour
    ''' extension. For example, 09:05:20 stays at minute 05 and gives "0905".
    ''' </summary>
    Private Function Return24HrFilename() As String

        Dim Hour As String = ""
        Dim Minute As String = ""
        Dim Second As Integer
        Dim hourI As Integer
        Dim minuteI As Integer

        If _SystemOptions.LocalTime Then
            Dim current As Date = Date.Now
            hourI = current.Hour
            minuteI = current.Minute
            Second = current.Second
            If Second > 30 Then
                minuteI += 1
            End If
            If minuteI > 59 Then
                minuteI = 0
                hourI += 1
            End If
            If hourI > 23 Then hourI = 0
            Hour = CStr(hourI)
            If Len(Hour) = 1 Then Hour = "0" & Hour
            Minute = CStr(minuteI)
            If Len(Minute) = 1 Then Minute = "0" & Minute
            Return Time24Folder & "\" & Hour & Minute & _SystemOptions.Time24HourExtension

        ElseIf Not _SystemOptions.LocalTime Then
            Dim current As Date = Date.UtcNow
            hourI = current.Hour
            minuteI = current.Minute
            Second = current.Second
            If Second > 30 Then
                minuteI += 1
            End If
            If minuteI > 59 Then
                minuteI = 0
                hourI += 1
            End If
            If hourI > 23 Then hourI = 0
            Hour = CStr(hourI)
            If Len(Hour) = 1 Then Hour = "0" & Hour
            Minute = CStr(minuteI)
            If Len(Minute) = 1 Then Minute = "0" & Minute
            Return Time24Folder & "\" & Hour & Minute & _SystemOptions.Time24HourExtension
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' Always names the file "21" in CelsiusFolder, with the Celsius extension from the system
    ''' options.
    ''' </summary>
    Private Function ReturnCelsiusFilename() As String

        Const Temperature As String = "21"

        Return CelsiusFolder & "\" & Temperature & _SystemOptions.CelsiusExtension

    End Function

    ''' <summary>
    ''' Always names the file "70" in FahrenheitFolder, with the Fahrenheit extension from the
    ''' system options.
    ''' </summary>
    Private Function ReturnFahrenheitFilename() As String

        Const Temperature As String = "70"

        Return FahrenheitFolder & "\" & Temperature & _SystemOptions.FahrenheitExtension

    End Function

    ''' <summary>
    ''' Both date labels show the hour taken from the playlist's file name, using the culture's long
    ''' date and short time patterns.
    ''' </summary>
    Private Sub SetDateTimeText(ByVal fileName As String)

        'set the datetime display pane for the playlist's date & time
        Dim PlaylistDate As Date = TranslateEnhancedFileNameToDate(Path.GetFileNameWithoutExtension(fileName))
        ToolStripStatusLabelDateTime.Text = "Playlist for " & PlaylistDate.ToString(dtFormatInfo.LongDatePattern) & _
        " " & PlaylistDate.ToString(dtFormatInfo.ShortTimePattern)
        LabelDateTime.Text = ToolStripStatusLabelDateTime.Text
    End Sub

    ''' <summary>
    ''' Asks Yes, No or Cancel only when there are unsaved changes. When the list is already saved
    ''' it returns No without prompting, so callers take their No branch. Saving is left to the
    ''' caller, and any exception here also yields No.
    ''' </summary>
    Private Function QueryFileSaved() As System.Windows.Forms.DialogResult

        Dim res As System.Windows.Forms.DialogResult
        Dim Message As String

        Try
            If _FileSaved = False Then
                Message = "The current file has not been saved." & vbNewLine & "Do you want to save it now?"

                res = MessageBox.Show(Message, "File Not Saved", MessageBoxButtons.YesNoCancel, _
                      MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                LabelRefresh.Visible = True
            ElseIf _FileSaved = True Then
                res = DialogResult.No
                LabelRefresh.Visible = False
            End If
            Return res

        Catch
            Return DialogResult.No
        End Try

    End Function

    ''' <summary>
    ''' Marks the rows as changed and shows the refresh label.
    ''' </summary>
    Private Sub ResetPublicFlag()

        _FileSaved = False
        LabelRefresh.Visible = True

    End Sub

    ''' <summary>
    ''' Returns the path of the playlist one hour after the one named, whether or not that file
    ''' exists. Invalid dates make the catch show a message and return an empty string.
    ''' </summary>
    Private Shared Function GetNextFileName(ByVal fileName As String) As String

        Dim PlaylistDate As Date
        Dim NextFileName As String

        Try
            PlaylistDate = TranslateEnhancedFileNameToDate(Path.GetFileNameWithoutExtension(fileName))
            ' AddHours carries across day, month and year boundaries, so 23:00 steps to 00:00 of
            ' the next day. The name is returned whether or not that file exists.
            PlaylistDate = PlaylistDate.AddHours(1)
            NextFileName = PlaylistsFolder & "\" & TranslateDateToEnhancedFileName(PlaylistDate) & ".xml"
            Return NextFileName

        Catch ex As Exception
            MessageBox.Show("GetNextFileName: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", _
             MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Returns the path of the playlist one hour before the one named, whether or not that file
    ''' exists. An unparsable name produces the default Date, and subtracting an hour from it
    ''' throws, so the catch returns an empty string.
    ''' </summary>
    Private Shared Function GetPreviousFileName(ByVal fileName As String) As String

        Dim PlaylistDate As Date
        Dim PreviousFileName As String

        Try
            PlaylistDate = TranslateEnhancedFileNameToDate(Path.GetFileNameWithoutExtension(fileName))
            ' One hour back, carrying across midnight and month ends. The name is returned whether
            ' or not that file exists.
            PlaylistDate = PlaylistDate.AddHours(-1)
            PreviousFileName = PlaylistsFolder & "\" & TranslateDateToEnhancedFileName(PlaylistDate) & ".xml"

            Return PreviousFileName

        Catch ex As Exception
            MessageBox.Show("GetPreviousFileName: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", _
             MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return ""
        End Try

    End Function

    ''' <summary>
    ''' Loads a playlist chosen by Next or Previous. The status bar and date labels are set before
    ''' the load, and the list is marked as saved only when OpenPlaylistFile succeeds. When the load
    ''' fails, a message names the file and False is returned.
    ''' </summary>
    Private Function OpenBrowsedPlaylist(ByVal fileName As String) As Boolean

        Try

            Dim Result As System.Windows.Forms.DialogResult = QueryFileSaved()

            Select Case Result

                Case DialogResult.Cancel
                    _LastPlaylistOpened = fileName
                    Return True

                Case DialogResult.Yes
                    If SavePlaylist("") Then
                        _FileSaved = True
                        LabelRefresh.Visible = False
                    Else
                        MessageBox.Show("Unable to save playlist.", CompanyInfo.g_DisplayProductTitle & " Manager", _
                          MessageBoxButtons.OK, MessageBoxIcon.Error)
                        _FileSaved = False
                        LabelRefresh.Visible = True
                    End If

                Case DialogResult.No
                    _FileSaved = True
                    LabelRefresh.Visible = False
            End Select

            ToolStripStatusLabelFileName.Text = Shortener.PathShortener(fileName, _PathDisplayLength)
            _LastPlaylistOpened = fileName

            SetDateTimeText(fileName)

            If Not OpenPlaylistFile(fileName) Then
                MessageBox.Show("Unable to open file: " & fileName, CompanyInfo.g_DisplayProductTitle & " Manager", _
                  MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            _FileSaved = True
            LabelRefresh.Visible = False

            Return True

        Catch ex As Exception
            MessageBox.Show("OpenBrowsedFile: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", _
              MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try

    End Function

#End Region

End Class
