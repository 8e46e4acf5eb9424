' Runs the panel that builds one playlist per hour over a chosen date range and persists the
' selection and artist history around each run. The create-button handler loads the history XML
' into the shared gc_ collections, then drives a new GeneratePlaylist for every hour. It reads
' that generator's completion and error events back through fields the loop polls, and finally
' rewrites the history files. Settings move between module-level values, the controls and
' My.Settings, with _Initializing stopping control events from writing back while the panel loads.
' Option Compare Text makes the string "=" comparisons here, such as the category lookup, ignore
' case.
Option Compare Text

Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Text
Imports System.Xml

Partial Friend Class CreatePlaylists
  Inherits TaskPanelBase

  'Allow reuse of the panel
  Private Shared PanelInstance As CreatePlaylists

  ''' <summary>
  ''' Lazily creates the single shared panel, so every caller gets the same instance and its control
  ''' state.
  ''' </summary>
  Public Shared Function CreateInstance() As CreatePlaylists

    If PanelInstance Is Nothing Then PanelInstance = New CreatePlaylists

    Return PanelInstance

  End Function

  ''' <summary>
  ''' Does nothing until CreateInstance has run; otherwise it reloads settings into the controls and
  ''' blanks the progress and result labels.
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
  ''' Makes the panel match the host's full client size; ignored if no panel exists yet.
  ''' </summary>
  Public Shared Sub ResizePanel(ByVal hostControl As Control)

    If PanelInstance IsNot Nothing Then PanelInstance.Size = New System.Drawing.Size(hostControl.Width, hostControl.Height)

  End Sub

  ''' <summary>
  ''' Being WithEvents, each new generator assigned here is hooked to the two Handles methods below
  ''' and the previous one is unhooked.
  ''' </summary>
  Private WithEvents _Generate As GeneratePlaylist

  ''' <summary>
  ''' Set by the error event and read by the generation loop after each hour; while set, further
  ''' error events show no message box.
  ''' </summary>
  Private _Error As Boolean
  Private _ErrorCode As Integer
  Private _Category As String

  ''' <summary>
  ''' Total time of the latest playlist, taken from the completion or error event and shown through
  ''' FormatTime.
  ''' </summary>
  Private _PlaylistTotalTime As Integer

  ''' <summary>
  ''' Reset before each hour and set by the completion event; the generation loop pumps messages
  ''' until it becomes True.
  ''' </summary>
  Private _PlaylistComplete As Boolean

  ''' <summary>
  ''' True while Initialize copies settings into the controls, so the change handlers do not write
  ''' those values back.
  ''' </summary>
  Private _Initializing As Boolean

  Private _CreatingPlaylists As Boolean

  ''' <summary>
  ''' Date-only bounds of the range (time part dropped), kept in step with the two pickers by their
  ''' ValueChanged handlers.
  ''' </summary>
  Private _StartDate As Date
  Private _EndDate As Date

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Wired by hand rather than with Handles, so both handlers also fire while Initialize sets the
    ' pickers.
    AddHandler DateTimePickerStartDate.ValueChanged, AddressOf DateTimePickerStartDate_ValueChanged
    AddHandler DateTimePickerEndDate.ValueChanged, AddressOf DateTimePickerEndDate_ValueChanged

  End Sub

  ''' <summary>
  ''' Persists the advanced options whenever focus leaves the panel, so changes survive without a
  ''' separate save step.
  ''' </summary>
  Private Sub CreatePlaylists_Leave(sender As Object, e As EventArgs) Handles Me.Leave
    'Permenantly save settings
    SaveSettings()

  End Sub

  Private Sub CreatePlaylists_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.Initialize()

  End Sub

  Private Sub ButtonCreatePlaylists_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCreatePlaylists.Click

    ' Cleared so an error left from an earlier run does not end this run at once or silence its
    ' error messages.
    _Error = False

    ClearControls()

    ButtonCreatePlaylists.Enabled = False
    ButtonCancel.Enabled = True
    GlobalMethods.AllowExit(False)

    ' The shared cancel flag is reset here; the cancel button is the only other place in this
    ' panel that sets it.
    GeneratePlaylist.Cancel = False

    ' The history must be in the gc_ collections before the first hour is generated, so GetHistory
    ' runs before the loop starts.
    LabelCurrentPlaylist.Text = "Getting Artist and Song Selection History"
    Application.DoEvents()

    'Read selection history into memory
    GetHistory()

    'Disable controls
    EnableControls(False)
    ' Stops the folder polling so it cannot re-enable the clear buttons while a run has the
    ' controls disabled.
    TimerClear.Stop()

    ' One progress step per hourly playlist: a range from day 1 to day 3 gives Days = 2, so (2 +
    ' 1) * 24 = 72.
    ProgressBarPlaylists.Maximum = (((_EndDate.Subtract(_StartDate).Days + 1) * 24))

    'Create the playlists
    If CreateEnhancedPlaylists(_StartDate, _EndDate) Then

      ' The category store is only attempted after every hour succeeded, and its result picks the
      ' green or the red message.
      If StoreCategories() Then
        LabelResults.ForeColor = Color.DarkGreen
        LabelResults.Text = "Playlist creation completed sucessfully."
        TimerClearLabels.Start()
      Else
        LabelResults.ForeColor = Color.DarkRed
        LabelResults.Text = "Playlist creation completed but category information was not updated."
        TimerClearLabels.Start()
      End If

    Else
      LabelResults.ForeColor = Color.DarkRed
      LabelResults.Text = "Playlist creation did not complete."
      TimerClearLabels.Start()

    End If

    ' From here on the code runs whether the run succeeded, failed or was cancelled.
    ProgressBarPlaylists.Value = 0

    LabelCurrentPlaylist.Text = ""
    LabelUsingClock.Text = ""
    LabelPlaylistTime.Text = ""

    ' History is written back even after a failed or cancelled run, so selections made in the
    ' hours already generated are kept.
    LabelCurrentPlaylist.Text = "Saving Artist and Song Selection History"
    Application.DoEvents()

    'Write selection history to disk
    SaveHistory()

    LabelCurrentPlaylist.Text = ""

    ' Exit is allowed again only after the history has been saved.
    GlobalMethods.AllowExit(True)

    'Enable controls
    EnableControls(True)
    TimerClear.Start()

    ButtonCreatePlaylists.Enabled = True
    ButtonCancel.Enabled = False

    ' Stored as midnight of the last day of the range whether or not the run completed; when today
    ' is not used, the next start date becomes the day after it.
    LastPlaylistDate = New Date(_EndDate.Year, _EndDate.Month, _EndDate.Day)

  End Sub

  Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click

    ' Only raises the shared flag; the running loop stops when the generator reports an error,
    ' which the loop checks after each hour.
    GeneratePlaylist.Cancel = True
    ButtonCancel.Enabled = False
    _Error = False

  End Sub

  Private Sub ButtonClearHistory_Click(sender As Object, e As EventArgs) Handles ButtonClearHistory.Click

    If (MessageBox.Show("All history of selections and artists will be permanently deleted." & vbNewLine & vbNewLine & "Are you sure?", g_DisplayProductTitle & " Manager", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes) Then

      ' Only *.xml files in the history folder are removed; the button stays disabled until the
      ' clear timer finds history files again.
      Dim diFile As DirectoryInfo = New DirectoryInfo(HistoryFolder)

      'Delete the XML history files
      For Each playlist As System.IO.FileInfo In diFile.GetFiles("*.xml")
        File.Delete(playlist.FullName)
      Next playlist

      ButtonClearHistory.Enabled = False

    End If

  End Sub

  Private Sub ButtonClearPlaylists_Click(sender As Object, e As EventArgs) Handles ButtonClearPlaylists.Click

    If (MessageBox.Show("All playlists will be permanently deleted." & vbNewLine & vbNewLine & "Are you sure?", g_DisplayProductTitle & " Manager", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes) Then

      ' Both the *.xml playlists and the *.lst files in the playlists folder are deleted.
      Dim diFile As DirectoryInfo = New DirectoryInfo(PlaylistsFolder)

      'Delete the XML playlist files
      For Each playlist As System.IO.FileInfo In diFile.GetFiles("*.xml")
        File.Delete(playlist.FullName)
      Next playlist

      'Delete any existing playlist files
      For Each playlist As System.IO.FileInfo In diFile.GetFiles("*.lst")
        File.Delete(playlist.FullName)
      Next playlist

      ButtonClearPlaylists.Enabled = False

    End If

  End Sub

  Private Sub CheckBoxIgnoreSelectionErrors_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxIgnoreSelectionErrors.CheckedChanged

    ' The same _Initializing guard in each handler below keeps Initialize from echoing loaded
    ' values back into the settings.
    If Not _Initializing Then

      If CheckBoxIgnoreSelectionErrors.Checked Then
        IgnoreSelectionErrors = True
      Else
        IgnoreSelectionErrors = False
      End If

    End If

  End Sub

  Private Sub CheckBoxFillShortHours_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxFillShortHours.CheckedChanged

    If Not _Initializing Then

      If CheckBoxFillShortHours.Checked Then
        FillShortHourWithCategory = True
      Else
        FillShortHourWithCategory = False
      End If

    End If

  End Sub

  Private Sub CheckBoxUseTodayAsStartDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxUseTodayAsStartDate.CheckedChanged

    If Not _Initializing Then

      ' Ticking pins the start picker to now and locks it; unticking restores the day after the
      ' last generated playlist and unlocks it.
      If CheckBoxUseTodayAsStartDate.Checked Then
        UseTodayAsStartDate = True
        DateTimePickerStartDate.Value = Date.Now
        DateTimePickerStartDate.Enabled = False
      Else
        UseTodayAsStartDate = False
        DateTimePickerStartDate.Value = LastPlaylistDate.AddDays(1)
        DateTimePickerStartDate.Enabled = True
      End If

    End If

  End Sub

  Private Sub ComboBoxCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxCategory.SelectedIndexChanged

    If Not _Initializing Then
      ' The selected name becomes the category used to fill short hours when that option is on.
      FillCategory = ComboBoxCategory.SelectedItem.ToString

    End If

  End Sub

  Private Sub NumericUpDownMaximumSelectionAttempts_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownMaximumSelectionAttempts.ValueChanged

    If Not _Initializing Then
      ' NumericUpDown values are Decimal, so they are converted to the Integer settings.
      MaximumSelectionAttempts = Convert.ToInt32(NumericUpDownMaximumSelectionAttempts.Value)
    End If

  End Sub

  Private Sub NumericUpDownMaximumArtistSelectionAttempts_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownMaximumArtistSelectionAttempts.ValueChanged

    If Not _Initializing Then
      MaximumArtistSelectionAttempts = Convert.ToInt32(NumericUpDownMaximumArtistSelectionAttempts.Value)
    End If

  End Sub

  Private Sub NumericUpDownTimeTolerance_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownTimeTolerance.ValueChanged

    If Not _Initializing Then
      TimeTolerance = Convert.ToInt32(NumericUpDownTimeTolerance.Value)
    End If

  End Sub

  Private Sub _Generate_PlaylistComplete(sender As Object, e As PlaylistGenerationCompleteEventArgs) Handles _Generate.PlaylistGenerationComplete

    ' Events whose Complete is False change nothing, so the wait loop keeps waiting.
    If e.Complete Then
      Try
        ' Errors from the increment are swallowed, so a step past the bar's Maximum does not break
        ' the run.
        ProgressBarPlaylists.Value += 1

      Catch

      End Try
      _PlaylistComplete = e.Complete
      _PlaylistTotalTime = e.TotalTime
      LabelPlaylistTime.Text = " Total Playlist Time " & FormatTime(_PlaylistTotalTime)
    End If

  End Sub

  Private Sub _Generate_PlaylistError(ByVal sender As System.Object, e As PlaylistGenerationErrorEventArgs) Handles _Generate.PlaylistGenerationError

    ' Only the first error of a run is recorded and shown; the loop clears _Error before
    ' returning, so the next run reports again.
    If Not _Error Then
      _ErrorCode = e.ErrorCode
      _Category = e.Category
      _PlaylistTotalTime = e.TotalTime

      'Display error code
      Dim sError As String = ""

      Select Case _ErrorCode
        Case GeneratePlaylist.PlaylistEvent.ArtistSelectionFailed
          sError = "Unable to make artist selection in category " & _Category & "."
        Case GeneratePlaylist.PlaylistEvent.Cancelled
          sError = "Playlist creation cancelled."
        Case GeneratePlaylist.PlaylistEvent.MaximumArtistSelectionAttempts
          sError = "Maximum artist selection attempts exceeded in category " & _Category & "."
        Case GeneratePlaylist.PlaylistEvent.MaximumSelectionAttempts
          sError = "Maximum selection attempts exceeded in category " & _Category & "."
        Case GeneratePlaylist.PlaylistEvent.ClockFailure
          sError = "Unknown error: Check for Default Clock"
        Case GeneratePlaylist.PlaylistEvent.Unknown
          sError = "Unknown error: Check for Default Clock"
        Case GeneratePlaylist.PlaylistEvent.PlaylistUnderTime
          sError = "Playlist is less than 1 hour."
        Case GeneratePlaylist.PlaylistEvent.CategorySelectionFailed
          ' With fill on and no fill category chosen, a failed category selection is reported as
          ' the missing fill category instead.
          If String.IsNullOrEmpty(FillCategory) And FillShortHourWithCategory Then
            sError = "No fill category was specified."
          Else
            sError = "Unable to make selection from category " & _Category & "."
          End If
      End Select

      If Not String.IsNullOrEmpty(sError) Then
        MessageBox.Show(sError, g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If

      'Tell main processing loop this is an error situation.
      _Error = True

    End If

  End Sub

  Private Sub TimerClear_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerClear.Tick

    Dim diFile As DirectoryInfo = New DirectoryInfo(HistoryFolder)

    ' Polled by the timer: each clear button is enabled only while its folder holds files it would
    ' delete.
    If diFile.GetFiles("*.xml").Count > 0 Then
      ButtonClearHistory.Enabled = True
    Else
      ButtonClearHistory.Enabled = False
    End If

    diFile = New DirectoryInfo(PlaylistsFolder)

    If diFile.GetFiles("*.xml").Count > 0 Or diFile.GetFiles("*.lst").Count > 0 Then
      ButtonClearPlaylists.Enabled = True
    Else
      ButtonClearPlaylists.Enabled = False
    End If

  End Sub

  Private Sub TimerClearLabels_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerClearLabels.Tick

    ' Runs once the labels timer is started after a run, blanking the result and error text.
    LabelResults.Text = ""
    LabelError.Text = ""
    LabelError.Visible = False

  End Sub

  ''' <summary>
  ''' Loads the panel from the settings: the fill-category list, the check boxes, the advanced
  ''' numbers and the date range (today, or the day after the last playlist, for PlaylistDays days).
  ''' Creation is refused while DisablePlaylistCreation is set (category file counts changed).
  ''' </summary>
  Friend Sub Initialize()

    ' The guard stays set until the last control has been loaded, because setting each control
    ' raises its change event.
    _Initializing = True
    GetSettings()

    ComboBoxCategory.Items.Clear()
    For Each category As String In CategoryName
      ComboBoxCategory.Items.Add(category)
    Next
    If ComboBoxCategory.Items.Contains(FillCategory) Then ComboBoxCategory.SelectedItem = FillCategory

    CheckBoxFillShortHours.Checked = FillShortHourWithCategory
    CheckBoxIgnoreSelectionErrors.Checked = IgnoreSelectionErrors
    CheckBoxUseTodayAsStartDate.Checked = UseTodayAsStartDate
    ' Stored values are clamped to 0 through the control's Maximum before assignment, since
    ' NumericUpDown rejects values outside its range.
    NumericUpDownMaximumSelectionAttempts.Value = Math.Min(Math.Max(MaximumSelectionAttempts, 0), NumericUpDownMaximumSelectionAttempts.Maximum)
    NumericUpDownMaximumArtistSelectionAttempts.Value = Math.Min(Math.Max(MaximumArtistSelectionAttempts, 0), NumericUpDownMaximumArtistSelectionAttempts.Maximum)
    NumericUpDownTimeTolerance.Value = Math.Min(Math.Max(TimeTolerance, 0), NumericUpDownTimeTolerance.Maximum)

    ' At least one day: with PlaylistDays = 7 and a start on day 10 the end picker gets day 16; a
    ' stored 0 gives a one-day range.
    Dim days As Integer = Math.Max(PlaylistDays, 1)
    DateTimePickerStartDate.Value = If(UseTodayAsStartDate, Date.Today, LastPlaylistDate.AddDays(1))
    EnableControls(True)
    DateTimePickerEndDate.Value = DateTimePickerStartDate.Value.AddDays(days - 1)
    _StartDate = DateTimePickerStartDate.Value.Date
    _EndDate = DateTimePickerEndDate.Value.Date
    TextBoxPlaylistDays.Text = days.ToString

    ' The create button stays disabled while DisablePlaylistCreation is set, whatever the other
    ' settings are.
    ButtonCreatePlaylists.Enabled = Not DisablePlaylistCreation
    _Initializing = False

  End Sub

  ''' <summary>
  ''' The range runs from midnight of the start day; an end before the start moves with it.
  ''' </summary>
  Private Sub DateTimePickerStartDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
    ' The end picker is moved up when it falls before the new start, then the day count is
    ' recomputed through the end handler.
    _StartDate = DateTimePickerStartDate.Value.Date
    If DateTimePickerEndDate.Value.Date < _StartDate Then DateTimePickerEndDate.Value = _StartDate
    DateTimePickerEndDate_ValueChanged(sender, e)
  End Sub

  Private Sub DateTimePickerEndDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
    _EndDate = DateTimePickerEndDate.Value.Date
    ' Inclusive day count: start on day 1 and end on day 7 gives 6 + 1 = 7; an end before the
    ' start shows 0, not a negative number.
    If Not _Initializing Then PlaylistDays = Math.Max(_EndDate.Subtract(_StartDate).Days + 1, 0)
    TextBoxPlaylistDays.Text = Math.Max(_EndDate.Subtract(_StartDate).Days + 1, 0).ToString
  End Sub

  ''' <summary>
  ''' Reloads My.Settings from disk first, so the module-level values reflect the file as it is now
  ''' rather than as loaded at startup.
  ''' </summary>
  Private Shared Sub GetSettings()

    'Force a reload in case file has changed after app started
    My.Settings.Reload()

    FillCategory = My.Settings.FillCategory
    FillShortHourWithCategory = My.Settings.FillShortHourWithCategory
    IgnoreSelectionErrors = My.Settings.IgnoreSelectionFailures
    MaximumArtistSelectionAttempts = My.Settings.MaximumArtistSelectionAttempts
    MaximumSelectionAttempts = My.Settings.MaximumSelectionAttempts
    TimeTolerance = My.Settings.TimeTolerance


  End Sub

  ''' <summary>
  ''' Writes the same six values GetSettings reads and saves them at once.
  ''' </summary>
  Private Shared Sub SaveSettings()

    My.Settings.FillCategory = FillCategory
    My.Settings.FillShortHourWithCategory = FillShortHourWithCategory
    My.Settings.IgnoreSelectionFailures = IgnoreSelectionErrors
    My.Settings.MaximumArtistSelectionAttempts = MaximumArtistSelectionAttempts
    My.Settings.MaximumSelectionAttempts = MaximumSelectionAttempts
    My.Settings.TimeTolerance = TimeTolerance
    My.Settings.Save()

  End Sub

  ''' <summary>
  ''' Each hour gets a fresh generator; after CreatePlaylist the loop checks the error flag first
  ''' and only then pumps messages until the completion event sets _PlaylistComplete. Returns False
  ''' at the first error, leaving later hours ungenerated, and True after all hours of all days.
  ''' </summary>
  Private Function CreateEnhancedPlaylists(ByVal startDate As Date, ByVal endDate As Date) As Boolean
    'Create playlists for each day of the selected range
    'Enforces category limits
    'Displays clock type and the progress of the playlist creation task

    Dim dtStartDateTime, dtEndDateTime As Date
    Dim iDay As Integer
    Dim iNumberOfDays As Integer
    Dim sClockCode As String
    Dim sPlaylistTime As String
    Dim iHour As Integer
    Dim dtPlaylistDateTime As Date
    Dim sPlaylistName As String

    dtStartDateTime = System.DateTime.Now
    LabelStartTime.Text = dtStartDateTime.ToLongTimeString()

    'Calculate number of playlists to be created
    Dim span As TimeSpan = endDate.Subtract(startDate)
    ' Inclusive of both ends, so equal start and end dates give one day of 24 playlists.
    iNumberOfDays = span.Days + 1

    'For each day of playlists to be created
    For iDay = 0 To iNumberOfDays - 1

      'For each hour of the playlist day
      For iHour = 0 To 23

        'Create new playlist instance and setup module access
        _Generate = New GeneratePlaylist()

        'Reset playlist complete indicator
        _PlaylistComplete = False

        'Calculate date for playlist
        dtPlaylistDateTime = startDate.AddDays(iDay)
        ' startDate carries no time of day, so adding the hour gives e.g. day 2 at 07:00 for iDay
        ' = 1 and iHour = 7.
        dtPlaylistDateTime = dtPlaylistDateTime.AddHours(iHour)

        'Create the playlist name
        sPlaylistName = CreatePlaylistName(dtPlaylistDateTime)

        'Sets up clock retrieval
        'Playlist name has day of the week and hour and date
        _Generate.DayOfWeek = dtPlaylistDateTime.DayOfWeek
        _Generate.DayOfMonth = dtPlaylistDateTime.Day
        _Generate.Hour = iHour
        _Generate.Year = dtPlaylistDateTime.Year
        _Generate.Month = dtPlaylistDateTime.Month
        _Generate.PlaylistName = sPlaylistName

        'Calculate the date time for the playlist
        Dim TodayEndDateTime As Date = New DateTime(dtPlaylistDateTime.Year, dtPlaylistDateTime.Month, dtPlaylistDateTime.Day, iHour, 0, 0)

        'Read specific hourly clock if that exists, default clock if it doesn't
        'Store the clock code in the playlist file name so we know what clock was used.
        'Give the user visual feedback on the play list being created and allow cancellation
        sClockCode = FormatDayOfWeekNumber(dtPlaylistDateTime.DayOfWeek) & _
                     FormatHourNumber(iHour)

        LabelCurrentPlaylist.Text = "Creating Playlist File " & sPlaylistName & ".xml for "
        sPlaylistTime = TodayEndDateTime.ToLongDateString() & " " & TodayEndDateTime.ToShortTimeString()
        LabelCurrentPlaylist.Text += sPlaylistTime

        ' A clock file named from the weekday and hour is used when present; otherwise the
        ' generator is told to use the clock named Default.
        If System.IO.File.Exists(ClocksFolder & "\" & sClockCode & ".clk") Then
          _Generate.Clock = sClockCode
          LabelUsingClock.Text = "Using Hourly Clock"
        Else
          _Generate.Clock = "Default"
          LabelUsingClock.Text = "Using Default Clock"
        End If

        'Create the playlist
        _Generate.CreatePlaylist()

        'Allow for more input from the user
        Application.DoEvents()

        'Check for an error
        If _Error Then

          ' The label message names the failed hour; a cancel replaces the whole text, and only
          ' non-cancel errors add the category and playlist time.
          Dim sMessage As String = "Unable to create playlist file for " & sPlaylistTime & ". The error reported was "

          Select Case _ErrorCode
            Case GeneratePlaylist.PlaylistEvent.ArtistSelectionFailed
              sMessage = sMessage + "unable to make artist selection."
            Case GeneratePlaylist.PlaylistEvent.Cancelled
              sMessage = "Playlist creation was cancelled."
            Case GeneratePlaylist.PlaylistEvent.Unknown
              sMessage = sMessage + "other."
            Case GeneratePlaylist.PlaylistEvent.CategorySelectionFailed
              sMessage = sMessage + "unable to make a selection."
            Case GeneratePlaylist.PlaylistEvent.MaximumArtistSelectionAttempts
              sMessage = sMessage + "maximum artist selection attempts exceeded."
            Case GeneratePlaylist.PlaylistEvent.MaximumSelectionAttempts
              sMessage = sMessage + "maximum selection attempts exceeded."
            Case Else
              sMessage = sMessage + "unknown. Error Code: " + _ErrorCode.ToString
          End Select

          If _ErrorCode <> GeneratePlaylist.PlaylistEvent.Cancelled Then
            sMessage = sMessage + vbNewLine + vbNewLine + "Category (or error details): " + _Category
            sMessage = sMessage + vbNewLine + "Playlist time: " + FormatTime(_PlaylistTotalTime)
          End If

          LabelError.Text = sMessage
          LabelError.Visible = True
          TimerClearLabels.Start()

          ' Cleared here so the next run starts without a leftover error; the message box for this
          ' error was already shown by the event handler.
          _Error = False

          Return False

        End If

        'Wait for playlist to finish
        While Not _PlaylistComplete
          'Allow for more input from the user
          Application.DoEvents()

        End While

      Next iHour

    Next iDay

    'Save finish time
    dtEndDateTime = System.DateTime.Now
    ' Start and finish times are shown only when every hour completed; the elapsed time is rounded
    ' to whole seconds for FormatTime.
    LabelFinishTime.Text = dtEndDateTime.ToLongTimeString()

    'Calculate and display playlist creation time
    LabelTotalTime.Text = FormatTime(CInt(Math.Round(dtEndDateTime.Subtract(dtStartDateTime).TotalSeconds, 0)))

    Return True

  End Function

  ''' <summary>
  ''' Rebuilds the in-memory history: gc_FileName and gc_PlayDate hold one path list and one date
  ''' list per category, indexed like gc_Categories.
  ''' </summary>
  Private Shared Sub GetHistory()

    gc_Artist.Clear()

    gc_ArtistPlayDate.Clear()

    gc_Categories.Clear()

    ' Reset to one slot so nothing from a previous run survives; the loop then grows the arrays
    ' one category at a time.
    ReDim gc_FileName(0)
    ReDim gc_PlayDate(0)

    GetCategories()

    For Category As Integer = 0 To gc_Categories.Count - 1
      Dim filePath As String = HistoryFolder & "\" & gc_Categories(Category) & ".xml"

      ' Every category gets empty lists even without a history file, so index positions always
      ' line up with gc_Categories.
      ReDim Preserve gc_FileName(Category)
      gc_FileName(Category) = New Collection(Of String)

      ReDim Preserve gc_PlayDate(Category)
      gc_PlayDate(Category) = New Collection(Of Date)

      'Read selection history
      If System.IO.File.Exists(filePath) Then
        ReadSelections(filePath, gc_FileName(Category), gc_PlayDate(Category))
      End If

      Application.DoEvents()

    Next

    'Read artist selections
    Dim fileNamePath As String = HistoryFolder & "\Artist.xml"
    ' Artist history comes from the single Artist.xml; without that file gc_Artist stays empty
    ' after the Clear above.
    If System.IO.File.Exists(fileNamePath) Then ReadArtists(fileNamePath, gc_Artist, gc_ArtistPlayDate)

  End Sub

  ''' <summary>
  ''' Rewrites each category's history file from the gc_ arrays, then Artist.xml. An index or null
  ''' error ends the save quietly, leaving files written so far in place.
  ''' </summary>
  Private Shared Sub SaveHistory()
    'Save the selection history

    Dim filePath As String

    Try
      GetCategories()

      If gc_FileName IsNot Nothing And gc_PlayDate IsNot Nothing Then

        ' Per-category files are written only when both arrays have an upper bound above 0, that
        ' is, at least two categories were loaded.
        If UBound(gc_FileName) > 0 And UBound(gc_PlayDate) > 0 Then

          For Category As Integer = 0 To gc_Categories.Count - 1
            ' Categories whose names start with ":" get no history file.
            If Not gc_Categories(Category).StartsWith(":") Then
              filePath = HistoryFolder & "\" & gc_Categories(Category) & ".xml"

              If File.Exists(filePath) Then
                File.Delete(filePath)
              End If

              SaveSelections(filePath, gc_FileName(Category), gc_PlayDate(Category))
              Application.DoEvents()

            End If
          Next
        End If
      End If

      'Save the artist selection list
      filePath = HistoryFolder & "\Artist.xml"

      If File.Exists(filePath) Then File.Delete(filePath)

      ' Artist.xml is deleted first, so an empty artist list leaves no artist file at all.
      If gc_Artist IsNot Nothing And gc_Artist.Count > 0 Then
        SaveArtists(filePath, gc_Artist, gc_ArtistPlayDate)
      End If

    Catch ex As IndexOutOfRangeException

    Catch nullex As NullReferenceException

    End Try

  End Sub

  ''' <summary>
  ''' Disabling keeps labels enabled so progress text stays readable, and leaves only Cancel and the
  ''' progress bar usable.
  ''' </summary>
  Private Sub EnableControls(ByVal value As Boolean)
    'Turn controls on or off

    If Not value Then
      For Each ctrl As Control In Me.Controls
        If TypeOf (ctrl) Is Label Then
          ctrl.Enabled = True
        Else
          ctrl.Enabled = False
        End If
      Next ctrl
      ButtonCancel.Enabled = True
      ProgressBarPlaylists.Enabled = True

    Else
      For Each ctrl As Control In Me.Controls
        ctrl.Enabled = True
      Next ctrl

      ' Re-enabling everything would unlock the start picker, so it is locked again when today is
      ' the fixed start date.
      If UseTodayAsStartDate Then
        DateTimePickerStartDate.Enabled = False
      End If

      ButtonCancel.Enabled = False

    End If

  End Sub

  ''' <summary>
  ''' Copies CategoryName into gc_Categories, whose order defines the index of each category's
  ''' history arrays.
  ''' </summary>
  Private Shared Sub GetCategories()

    gc_Categories.Clear()

    For Each category As String In CategoryName
      gc_Categories.Add(category)
    Next

  End Sub

  ''' <summary>
  ''' Returns the category at the given position, or an empty string when the index is outside
  ''' gc_Categories.
  ''' </summary>
  Private Shared Function GetCategoryName(ByVal index As Integer) As String

    Dim category As String = ""

    For trait As Integer = 0 To gc_Categories.Count - 1
      If trait = index Then category = gc_Categories(trait)
    Next

    Return category

  End Function

  ''' <summary>
  ''' Returns the first matching position, compared case-insensitively under Option Compare Text; no
  ''' match also returns 0, the same as the first category.
  ''' </summary>
  Private Shared Function GetCategoryIndex(ByVal category As String) As Integer

    Dim traitIndex As Integer = 0

    For trait As Integer = 0 To gc_Categories.Count - 1
      If gc_Categories(trait) = category Then
        traitIndex = trait
        Exit For
      End If
    Next

    Return traitIndex

  End Function

  ''' <summary>
  ''' Paths and dates are read as two separate lists and paired by position, so the n-th path
  ''' belongs to the n-th date. The element names are those SaveSelections writes (no namespace).
  ''' </summary>
  Private Shared Sub ReadSelections(ByVal fileName As String, ByVal pathCollection As Collection(Of String), ByVal dateTimeCollection As Collection(Of DateTime))
    'Reads the selection history xml file and returns a collection of 
    'file path values

    Dim selectionNamespace As XNamespace = XNamespace.None
    Dim selectionName As XName = selectionNamespace.GetName("Selection")
    Dim pathName As XName = selectionNamespace.GetName("Path")
    Dim pathNames As IEnumerable(Of String)

    Dim dateTimeNamespace As XNamespace = XNamespace.None
    Dim dateTimeName As XName = dateTimeNamespace.GetName("DateTime")
    Dim dateTimeNames As IEnumerable(Of String)

    Dim pathValue As String
    Dim dateTimeValue As String

    If System.IO.File.Exists(fileName) Then

      Dim readerSettings As XmlReaderSettings = New XmlReaderSettings()
      ' With DTD processing prohibited, a history file containing a DTD raises XmlException
      ' instead of loading.
      readerSettings.DtdProcessing = DtdProcessing.Prohibit
      readerSettings.XmlResolver = Nothing

      Dim selectionDoc As XDocument

      Using reader As XmlReader = XmlReader.Create(fileName, readerSettings)
        selectionDoc = XDocument.Load(reader)
      End Using

      ' Elements(...).Value yields the first matching child's text, or Nothing for a Selection
      ' without that child.
      pathNames = From entry In selectionDoc.Descendants(selectionName) _
                  Select entry.Elements(pathName).Value

      pathCollection.Clear()

      For Each pathValue In pathNames
        pathCollection.Add(pathValue)
      Next pathValue

      dateTimeNames = From entry In selectionDoc.Descendants(selectionName) _
                          Select entry.Elements(dateTimeName).Value

      dateTimeCollection.Clear()

      For Each dateTimeValue In dateTimeNames
        ' Date.Parse reads the short date and time text SaveSelections wrote, so the current
        ' culture must read that format; a missing or malformed value throws here.
        dateTimeCollection.Add(Date.Parse(dateTimeValue))
      Next dateTimeValue

    End If

  End Sub

  Private Shared Sub ReadArtists(ByVal fileName As String, ByVal nameCollection As Collection(Of String), ByVal dateTimeCollection As Collection(Of DateTime))
    'Reads the artist history xml file and returns a collection of 
    'artist names and last play value.  
    'Name and DateTime values are "paired" in the two collections. 
    'e.g. nameCollection(2) corresponds to dateTimeCollection(2)

    Dim artistNamespace As XNamespace = XNamespace.None
    Dim artistName As XName = artistNamespace.GetName("Artist")
    Dim nameName As XName = artistNamespace.GetName("Name")
    Dim nameNames As IEnumerable(Of String)

    Dim dateTimeName As XName = artistNamespace.GetName("DateTime")
    Dim dateTimeNames As IEnumerable(Of String)

    Dim nameValue As String
    Dim dateTimeValue As String

    ' An XmlException shows a message box and returns with both collections as they were, because
    ' they are cleared only after the file has loaded.
    Try
      If System.IO.File.Exists(fileName) Then
        Dim readerSettings As XmlReaderSettings = New XmlReaderSettings()
        readerSettings.DtdProcessing = DtdProcessing.Prohibit
        readerSettings.XmlResolver = Nothing

        Dim artistDoc As XDocument

        Using reader As XmlReader = XmlReader.Create(fileName, readerSettings)
          artistDoc = XDocument.Load(reader)
        End Using

        nameNames = From artist In artistDoc.Descendants(artistName) _
                    Select artist.Elements(nameName).Value

        nameCollection.Clear()

        For Each nameValue In nameNames
          nameCollection.Add(nameValue)
        Next nameValue

        dateTimeNames = From artist In artistDoc.Descendants(artistName) _
                            Select artist.Elements(dateTimeName).Value

        dateTimeCollection.Clear()

        For Each dateTimeValue In dateTimeNames
          dateTimeCollection.Add(Date.Parse(dateTimeValue))
        Next dateTimeValue

      End If
    Catch ex As XmlException
      MessageBox.Show(fileName & " contains an XML exception: " & ex.Message)
    End Try

  End Sub

  ''' <summary>
  ''' Returns True only after the file is fully written; Nothing for either collection returns False
  ''' without touching the file, as do the caught I/O, argument and XML errors.
  ''' </summary>
  Private Shared Function SaveSelections(ByVal fileName As String, ByVal pathCollection As Collection(Of String), ByVal dateTimeCollection As Collection(Of DateTime)) As Boolean
    'Write the selection history to disk

    Dim writer As XmlWriter = Nothing

    Try
      ' Paths and dates are written by shared index, so dateTimeCollection needs at least as many
      ' items as pathCollection.
      If (pathCollection IsNot Nothing) And (dateTimeCollection IsNot Nothing) Then

        'Delete existing file to prevent misinterpreted xml characters
        If File.Exists(fileName) Then
          File.Delete(fileName)
        End If

        'Write the selections to disk
        Dim sw As StreamWriter = New StreamWriter(fileName, False, Encoding.UTF8)
        Dim settings As XmlWriterSettings = New XmlWriterSettings()

        settings.Indent = True
        settings.OmitXmlDeclaration = False
        settings.NewLineOnAttributes = True
        writer = XmlWriter.Create(sw, settings)

        writer.WriteStartElement("SelectionHistory")

        For Index As Integer = 0 To pathCollection.Count - 1
          writer.WriteStartElement("Selection")
          writer.WriteStartElement("Path")
          writer.WriteString(pathCollection.Item(Index).ToString)

          writer.WriteEndElement()
          writer.WriteStartElement("DateTime")
          ' Stored as the short date plus short time, so seconds are dropped and the text follows
          ' the current culture.
          writer.WriteString(dateTimeCollection.Item(Index).ToShortDateString & " " & dateTimeCollection.Item(Index).ToShortTimeString)

          writer.WriteEndElement()
          writer.WriteEndElement()

        Next Index

        writer.WriteEndElement()

        'End of list
        writer.Flush()
        writer.Close()
        sw.Close()

        ' The writer was already closed above; the Finally closes it again on this path as well as
        ' on any exception path.
        Return True

      End If

    Catch ex As FileNotFoundException
      Return False

    Catch ex As IOException
      Return False

    Catch ex As ArgumentNullException
      Return False

    Catch ex As ArgumentOutOfRangeException
      Return False

    Catch ex As XmlException
      Return False

    Finally

      ' Runs on success and on each caught exception, so the writer is closed even when writing
      ' stops partway.
      If writer IsNot Nothing Then
        writer.Close()
      End If
    End Try

  End Function

  ''' <summary>
  ''' Same format and return rules as SaveSelections, with Artist/Name elements in place of
  ''' Selection/Path.
  ''' </summary>
  Private Shared Function SaveArtists(ByVal fileName As String, ByVal nameCollection As Collection(Of String), ByVal dateTimeCollection As Collection(Of DateTime)) As Boolean
    'Write the artist history to disk

    Dim writer As XmlWriter = Nothing

    Try
      If (nameCollection IsNot Nothing) And (dateTimeCollection IsNot Nothing) Then

        'Delete existing file to prevent misinterpreted xml characters
        If File.Exists(fileName) Then
          File.Delete(fileName)
        End If

        'Write the selections to disk
        Dim sw As StreamWriter = New StreamWriter(fileName, False, Encoding.UTF8)
        Dim settings As XmlWriterSettings = New XmlWriterSettings()

        settings.Indent = True
        settings.OmitXmlDeclaration = False
        settings.NewLineOnAttributes = True
        writer = XmlWriter.Create(sw, settings)

        ' The root is named SelectionHistory here too; ReadArtists finds Artist elements by
        ' Descendants, so the root name is not checked.
        writer.WriteStartElement("SelectionHistory")

        For Index As Integer = 0 To nameCollection.Count - 1
          writer.WriteStartElement("Artist")
          writer.WriteStartElement("Name")
          writer.WriteString(nameCollection.Item(Index).ToString)

          writer.WriteEndElement()
          writer.WriteStartElement("DateTime")
          writer.WriteString(dateTimeCollection.Item(Index).ToShortDateString & " " & dateTimeCollection.Item(Index).ToShortTimeString)

          writer.WriteEndElement()
          writer.WriteEndElement()

        Next Index

        writer.WriteEndElement()

        'End of list
        writer.Flush()
        writer.Close()
        sw.Close()

        Return True

      End If

    Catch ex As FileNotFoundException
      Return False

    Catch ex As IOException
      Return False

    Catch ex As ArgumentNullException
      Return False

    Catch ex As XmlException
      Return False

    Finally

      If writer IsNot Nothing Then
        writer.Close()
      End If
    End Try

  End Function

  ''' <summary>
  ''' Resets the result label to green so a new run does not start with the red color of a failed
  ''' one.
  ''' </summary>
  Private Sub ClearControls()

    'Clear the panels before start
    ProgressBarPlaylists.Value = 0
    LabelCurrentPlaylist.Text = ""
    LabelUsingClock.Text = ""
    LabelFinishTime.Text = ""
    LabelResults.Text = ""
    LabelResults.ForeColor = Color.DarkGreen
    LabelError.Text = ""
    LabelError.Visible = False
    LabelStartTime.Text = ""
    LabelPlaylistTime.Text = ""
    LabelTotalTime.Text = ""

  End Sub

  ''' <summary>
  ''' Builds "E" + four-digit year + month + day + hour + "00": month 9, day 3, hour 7 give the year
  ''' followed by "09030700".
  ''' </summary>
  Private Shared Function CreatePlaylistName(playlistDate As Date) As String

    Dim playlistYear As String = playlistDate.Year.ToString("0000")
    Dim playlistDay As String = playlistDate.Day.ToString("00")
    Dim playlistMonth As String = playlistDate.Month.ToString("00")
    Dim playlistHour As String = playlistDate.Hour.ToString("00")


    Return "E" & playlistYear & playlistMonth & playlistDay & playlistHour & "00"
  End Function

End Class
