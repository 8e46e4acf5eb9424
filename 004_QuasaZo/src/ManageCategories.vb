' Lets the user create, edit, delete and time-average the categories held in the parallel lists of
' GlobalCollections, where one index across every list describes one category. Option Compare Text
' makes every `=` string comparison here case-insensitive, so lookups and the colon-name checks
' ignore case. Selecting a list item copies that index into the private category fields and the
' controls. The edit handlers then change the fields and mark the panel unsaved. Save either
' appends a new index (SaveCategory) or overwrites the existing one (UpdateCategory), and both
' persist through StoreCategories. An AverageTime object reports progress, completion or error
' through events, and AverageAll waits on the shared _Completed flag to run it over every category
' in turn.
Option Compare Text

Partial Friend Class ManageCategories

#Region "#Declarations"
    'Object references
    Private Shared PanelInstance As ManageCategories

    'Form variables
    Private _LastCategoryFolder As String
    ''' <summary>
    ''' Drives the Save button through TimerEnable_Tick and triggers the save prompts in the Clear
    ''' and average-all handlers; set by every edit handler and reset after a load, save or delete.
    ''' </summary>
    Private _NotSaved As Boolean
    Private _Initialized As Boolean
    ''' <summary>
    ''' True only after a list item has been loaded into the form; together with a selected item it
    ''' gates deletion.
    ''' </summary>
    Private _ExistingCategory As Boolean
    ''' <summary>
    ''' Set by the AverageTime Completed and ErrorMessage handlers; AverageAll clears it before each
    ''' category and loops until it turns True.
    ''' </summary>
    Private _Completed As Boolean

    'Registry key variables
    Private _Company As String = My.Application.Info.CompanyName
    ''' <summary>
    ''' Company and product names form the registry path used when a colon category's folder is
    ''' written in UpdateCategory.
    ''' </summary>
    Private _Product As String = My.Application.Info.ProductName

    'Category variables
    Private _ArtistMinimumRepeatInterval As Integer
    ''' <summary>
    ''' Fields from here down hold one category's values, mirroring one index of the
    ''' GlobalCollections lists, and are written back by SaveCategory or UpdateCategory.
    ''' </summary>
    Private _ArtistSelectionMethod As ArtistSelectionMethod
    Private _AverageTime As Integer
    Private _CategoryName As String
    Private _Description As String
    Private _FileCount As Integer
    Private _Folder As String
    Private _IconIndex As Integer
    Private _LastSelectedIndex As Integer
    Private _MinimumRepeatInterval As Integer
    Private _SelectionMethod As SelectionMethod
    Private _TextColor As Color = Color.Black
    ''' <summary>
    ''' Sum of FileCount over all categories, rebuilt by PopulateListView and shown by Initialize.
    ''' </summary>
    Private _TotalFiles As Integer

    'AverageTime class variables
    Private WithEvents _Average As AverageTime

#End Region

#Region "#Public Procedures"

    ''' <summary>
    ''' Builds the designer controls. Data loading waits for the Load event, which calls Initialize.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Lazily creates the single shared panel, so every caller gets the same instance and its
    ''' unsaved state.
    ''' </summary>
    Public Shared Function CreateInstance() As ManageCategories
        If PanelInstance Is Nothing Then
            PanelInstance = New ManageCategories()
        End If
        Return PanelInstance
    End Function

    ''' <summary>
    ''' Resets the shared panel to a blank form with a freshly reloaded list. It does nothing if
    ''' CreateInstance has never been called.
    ''' </summary>
    Public Shared Sub Clear()
        Try
            If Not PanelInstance Is Nothing Then
                PanelInstance.ClearControls()
                PanelInstance.ClearVariables()
                PanelInstance.Initialize()
            End If
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Sizes the shared panel to fill the given host control. It is a no-op before the instance
    ''' exists.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If Not PanelInstance Is Nothing Then
            PanelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

#End Region

#Region "#Event Handlers"

    Private Sub ManageCategories_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The picker loads category icons from a library beside the executable. An
            ' ArgumentOutOfRangeException is logged as the library being absent, and Initialize
            ' still runs.
            IconPicker1.LibraryPath = My.Application.Info.DirectoryPath & "\CategoryIcons.dll"
        Catch ex As ArgumentOutOfRangeException
            ErrorLog.LogError(" Manager", "ManageCategories", "CategoryIcons.dll not found")
        End Try
        Initialize()
    End Sub

    ''' <summary>
    ''' Restores the UI after a failed average and marks the form unsaved. Setting _Completed ends
    ''' the wait loop in AverageAll, so one failing folder does not hang the run.
    ''' </summary>
    Private Sub AverageTime_Error(ByVal sender As Object, ByVal e As AverageTimeErrorEventArgs) Handles _Average.ErrorMessage
        ErrorLog.LogError("Manager", "AverageTime", e.ErrorMessage)
        DisplayMessage = e.ErrorMessage
        ButtonAverageTime.Enabled = True
        ListViewCategories.Enabled = True
        ProgressBarStatus.Value = 0
        ProgressBarStatus.Visible = False
        _NotSaved = True
        GlobalMethods.AllowExit("Categories")
        LabelMustSave.Visible = True
        _Completed = True
    End Sub

    Private Sub AverageTime_Progress(ByVal sender As Object, ByVal e As AverageTimeProgressEventArgs) Handles _Average.Progress
        ' Only counts from 1 up to the bar's Maximum are applied. If the Maximum changed in
        ' between and the assignment still fails, the bar is pinned full instead.
        If e.FileCount <= ProgressBarStatus.Maximum And e.FileCount > 0 Then
            Try
                ProgressBarStatus.Value = e.FileCount
            Catch ex As ArgumentOutOfRangeException
                ProgressBarStatus.Value = ProgressBarStatus.Maximum
            End Try
        End If
    End Sub

    Private Sub AverageTime_Completed(ByVal sender As Object, ByVal e As AverageTimeCompletedEventArgs) Handles _Average.Completed
        ' Only a successful completion stores the new duration and sets _Completed. A Completed
        ' event whose Completed flag is False leaves AverageAll still waiting.
        If e.Completed Then
            _AverageTime = _Average.AverageDuration
            TextBoxAverageTime.Text = FormatShortTime(_AverageTime)
            DisplayMessage = "Average time for category " & _CategoryName & " is " & FormatShortTime(_AverageTime) & "."
            ButtonAverageTime.Enabled = True
            ListViewCategories.Enabled = True
            ProgressBarStatus.Value = 0
            ProgressBarStatus.Visible = False
            ' A new average exists only in memory until saved, so the form is flagged unsaved.
            _NotSaved = True
            GlobalMethods.AllowExit("Categories")
            LabelMustSave.Visible = True
            _Completed = True
        End If
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        If String.IsNullOrEmpty(_CategoryName) Then
            MessageBox.Show("Enter a category name before trying to save.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' An existing name is validated without the duplicate-name check, because its own entry
        ' would fail it, and is then overwritten in place. A new name is validated with that check
        ' and appended.
        If CategoryExists(_CategoryName) Then
            If IsValidCategory(False) Then
                If UpdateCategory(_CategoryName) Then
                    DisplayMessage = "Category updated."
                    _NotSaved = False
                    GlobalMethods.AllowExit(True)
                    LabelMustSave.Visible = False
                    ' Repopulating reselects the first list item, which reloads that category into
                    ' the form.
                    PopulateListView()
                Else
                    DisplayMessage = "An error occurred and the category was not updated."
                    _NotSaved = True
                    GlobalMethods.AllowExit("Categories")
                    LabelMustSave.Visible = True
                End If
            Else
                _NotSaved = True
                GlobalMethods.AllowExit("Categories")
                LabelMustSave.Visible = True
            End If
        Else
            If IsValidCategory(True) Then
                If SaveCategory() Then
                    DisplayMessage = "Category saved."
                    ' After a new category is stored the form is blanked, and PopulateListView
                    ' then loads the first category.
                    ClearControls()
                    ClearVariables()
                    _NotSaved = False
                    GlobalMethods.AllowExit(True)
                    LabelMustSave.Visible = False
                    PopulateListView()
                Else
                    DisplayMessage = "An error occurred and the category was not saved."
                    _NotSaved = True
                    GlobalMethods.AllowExit("Categories")
                    LabelMustSave.Visible = True
                End If
            Else
                ' A failed validation has already shown its reasons; the category stays unsaved.
                ButtonSave.Enabled = True
            End If
        End If
    End Sub

    Private Sub ButtonAverageTime_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAverageTime.Click
        ' List and button stay disabled while averaging so the selected category and its folder
        ' cannot change underneath the running AverageTime. DoEvents repaints them before the file
        ' count blocks.
        ButtonAverageTime.Enabled = False
        ListViewCategories.Enabled = False
        GlobalMethods.AllowExit(False)
        Application.DoEvents()
        Try
            ' Assigning a new object to the WithEvents field moves the Handles bindings to it, so
            ' each run reports through the handlers above.
            _Average = New AverageTime
            If System.IO.Directory.Exists(_Folder) Then
                DisplayMessage = "Averaging time for category """ & _CategoryName & """."
                ProgressBarStatus.Visible = True
                ProgressBarStatus.Style = ProgressBarStyle.Marquee
                ProgressBarStatus.MarqueeAnimationSpeed = 50
                ' Counting happens under a marquee bar. The bar then switches to blocks with
                ' Maximum equal to the count, so each Progress FileCount maps directly onto it;
                ' 250 files gives Maximum 250, and a report of 125 fills half.
                _FileCount = _Average.GetFileCount(_Folder)
                ProgressBarStatus.Style = ProgressBarStyle.Blocks
                ProgressBarStatus.Minimum = 0
                ProgressBarStatus.Maximum = _FileCount
                ProgressBarStatus.Value = 0
                ' The custom format "#,#" groups thousands (1234 shows as "1,234"), and a count of
                ' zero shows as an empty box.
                TextBoxFileCount.Text = _FileCount.ToString("#,#")

                _Average.Folder = _Folder
                _Average.Average()
            Else
                MessageBox.Show("Please choose a folder first.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                ButtonAverageTime.Enabled = True
                ListViewCategories.Enabled = True
            End If
        Catch ex As Exception
            DisplayMessage = "Unable to average time: " & ex.Message
            ButtonAverageTime.Enabled = True
            ListViewCategories.Enabled = True
        End Try
        ' Exit is re-allowed as soon as Average returns; the Completed or ErrorMessage handler
        ' re-enables the button and list.
        GlobalMethods.AllowExit(True)
        LabelMustSave.Visible = False
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' The default button is No, so pressing Enter keeps the edits.
        If MessageBox.Show("Are you sure you want to cancel?", g_DisplayProductTitle & " Manager", MessageBoxButtons.YesNo, _
                                 MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            ClearVariables()
            ClearControls()
            GlobalMethods.AllowExit(True)
            LabelMustSave.Visible = False
        End If
    End Sub

    Private Sub ButtonBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonBrowse.Click
        ' The first browse starts in the user's My Music folder; later browses reopen the last
        ' folder chosen.
        If String.IsNullOrEmpty(_LastCategoryFolder) Then
            _LastCategoryFolder = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
        End If
        FolderBrowserDialog1.Description = "Browse for Category folder."
        FolderBrowserDialog1.SelectedPath = _LastCategoryFolder
        FolderBrowserDialog1.ShowNewFolderButton = False
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            _Folder = FolderBrowserDialog1.SelectedPath
            _LastCategoryFolder = FolderBrowserDialog1.SelectedPath
            TextBoxFolder.Text = PathShortener(_LastCategoryFolder, 65)
            ' A blank name is filled from the last path segment, so choosing C:\Music\Jazz names
            ' the category "Jazz".
            If String.IsNullOrEmpty(TextBoxCategoryName.Text) Then
                TextBoxCategoryName.Text = IO.Path.GetFileName(_LastCategoryFolder)
                _CategoryName = TextBoxCategoryName.Text.Trim
            End If

            _NotSaved = True
            GlobalMethods.AllowExit("Categories")
            LabelMustSave.Visible = True
        End If
    End Sub

    Private Sub ButtonDeleteCategory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDeleteCategory.Click
        ' Names starting with a colon are the built-in time and temperature categories and are
        ' always refused here. Otherwise a loaded category with a list selection is required.
        If _CategoryName.StartsWith(":") Then
            MessageBox.Show("Time and temperature categories cannot be deleted.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK)
        ElseIf _ExistingCategory And ListViewCategories.SelectedItems.Count > 0 Then
            If MessageBox.Show("Are you sure you want to delete category """ & _CategoryName & """?", g_DisplayProductTitle & " Manager", MessageBoxButtons.YesNo, _
                                    MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The name is copied because ClearVariables empties _CategoryName before the
                ' confirmation message is built.
                Dim name As String = _CategoryName
                If RemoveCategory(name) Then
                    ClearControls()
                    ClearVariables()
                    PopulateListView()
                    _NotSaved = False
                    GlobalMethods.AllowExit(True)
                    LabelMustSave.Visible = False
                    _ExistingCategory = False
                    DisplayMessage = "Category """ & name & """ deleted."
                Else
                    DisplayMessage = "Unable to delete category."
                End If
            End If
        Else
            MessageBox.Show("No category in the Category List is selected.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK)
        End If
    End Sub

    Private Sub ButtonAverageTimeAllCategories_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAverageTimeAllCategories.Click
        ' Pending edits are offered a save first, because AverageAll reloads each category over
        ' the form's fields.
        If _NotSaved Then
            If MessageBox.Show("Do you wish to save changes?", g_DisplayProductTitle & " Manager", MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ButtonSave.PerformClick()
            End If
        End If
        ' The whole panel and the navigation pane are disabled for the run so the user cannot
        ' change selection while AverageAll drives it.
        Me.Enabled = False
        GlobalMethods.AllowExit(False)
        MainForm.NavigationPanePlaylistManager.Enabled = False
        AverageAll()
        MainForm.NavigationPanePlaylistManager.Enabled = True
        Me.Enabled = True
        GlobalMethods.AllowExit(True)
        LabelMustSave.Visible = False
    End Sub

    Private Sub ButtonClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClear.Click
        ' Declining the save prompt discards the edits; either way the form is blanked and left as
        ' a new, unsaved-free entry.
        If _NotSaved Then
            If MessageBox.Show("Do you wish to save changes?", g_DisplayProductTitle & " Manager", MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ButtonSave.PerformClick()
            End If
        End If
        ClearControls()
        ClearVariables()
        _NotSaved = False
        GlobalMethods.AllowExit(True)
        LabelMustSave.Visible = False
        _ExistingCategory = False
    End Sub

    Private Sub ButtonResetLastSelectedFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonResetLastSelectedFile.Click
        ' Setting the value raises ValueChanged, which updates _LastSelectedIndex, disables this
        ' button and marks the form unsaved.
        NumericUpDownLastSelectedFileIndex.Value = 0
    End Sub

    Private Sub ColorPicker1_ColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ColorPicker1.ColorChanged
        _TextColor = ColorPicker1.Color
        TextBoxTextColorText.ForeColor = _TextColor
        ' The colour is shown as hex ARGB with a leading "#"; opaque black gives ToArgb FF000000
        ' and so "#FF000000", matching the cleared form.
        TextBoxColorValue.Text = "#" & _TextColor.ToArgb.ToString("X")
        _NotSaved = True
        GlobalMethods.AllowExit("Categories")
        LabelMustSave.Visible = True
    End Sub

    Private Sub ComboBoxSelectionMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSelectionMethod.SelectedIndexChanged
        ' The combo's index is cast straight to the enum, so the item order added in Initialize
        ' must match the numeric values of SelectionMethod.
        _SelectionMethod = CType(ComboBoxSelectionMethod.SelectedIndex, SelectionMethod)
        ' Only Random uses the minimum repeat interval and only Sequential uses the last-selected
        ' file index; every other method disables both.
        Select Case _SelectionMethod
            Case SelectionMethod.None
                NumericUpDownLastSelectedFileIndex.Enabled = False
                NumericUpDownMinimumRepeatInterval.Enabled = False
            Case SelectionMethod.NoRepeat
                NumericUpDownLastSelectedFileIndex.Enabled = False
                NumericUpDownMinimumRepeatInterval.Enabled = False
            Case SelectionMethod.Random
                NumericUpDownLastSelectedFileIndex.Enabled = False
                NumericUpDownMinimumRepeatInterval.Enabled = True
            Case SelectionMethod.Sequential
                NumericUpDownLastSelectedFileIndex.Enabled = True
                NumericUpDownMinimumRepeatInterval.Enabled = False
            Case SelectionMethod.Special
                NumericUpDownLastSelectedFileIndex.Enabled = False
                NumericUpDownMinimumRepeatInterval.Enabled = False
        End Select
        _NotSaved = True
        GlobalMethods.AllowExit("Categories")
        LabelMustSave.Visible = True
    End Sub

    Private Sub ComboBoxArtistSelectionMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxArtistSelectionMethod.SelectedIndexChanged
        ' The same direct cast applies here, so the combo order in Initialize must match
        ' ArtistSelectionMethod.
        _ArtistSelectionMethod = CType(ComboBoxArtistSelectionMethod.SelectedIndex, ArtistSelectionMethod)
        If _ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats Then
            NumericUpDownArtistMinimumRepeatInterval.Enabled = True
        Else
            NumericUpDownArtistMinimumRepeatInterval.Enabled = False
        End If
        _NotSaved = True
        GlobalMethods.AllowExit("Categories")
        LabelMustSave.Visible = True
    End Sub

    Private Sub IconPicker1_IconSelected(ByVal sender As System.Object, ByVal e As IconPickerEventArgs) Handles IconPicker1.IconSelected
        If e.IsSelected Then
            ' The picker's item index is used directly as the index into the main form's small
            ' icon list, so both must list the icons in the same order.
            PictureBoxIcon.Image = MainForm.ImageListCategorySmallIcons.Images(e.ItemIndex)
            LabelIconIndex.Text = "Icon Index " & e.ItemIndex.ToString
            _IconIndex = e.ItemIndex
            _NotSaved = True
            GlobalMethods.AllowExit("Categories")
            LabelMustSave.Visible = True
        End If
    End Sub

    Private Sub ListViewCategories_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewCategories.ItemSelectionChanged
        ' Deselection events are ignored; only the newly selected item is loaded.
        If e.IsSelected Then
            Try
                Dim name As String = ListViewCategories.Items(e.ItemIndex).Text
                ' The category is found by its display text. If no list entry matches, the index
                ' is -1 and nothing is loaded.
                Dim index As Integer = GetCategoryIndex(name)
                If index >= 0 Then
                    _ArtistMinimumRepeatInterval = GlobalCollections.ArtistMinimumRepeatInterval(index)
                    NumericUpDownArtistMinimumRepeatInterval.Value = _ArtistMinimumRepeatInterval
                    _ArtistSelectionMethod = GlobalCollections.ArtistSelectionMethod(index)
                    ComboBoxArtistSelectionMethod.SelectedIndex = _ArtistSelectionMethod
                    If _ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats Then
                        NumericUpDownArtistMinimumRepeatInterval.Enabled = True
                    Else
                        NumericUpDownArtistMinimumRepeatInterval.Enabled = False
                    End If
                    _AverageTime = GlobalCollections.AverageTime(index)
                    TextBoxAverageTime.Text = FormatShortTime(_AverageTime)
                    _CategoryName = GlobalCollections.CategoryName(index)
                    TextBoxCategoryName.Text = _CategoryName
                    ' The name is the lookup key for UpdateCategory, so a loaded category cannot
                    ' be renamed. The Window back colour keeps the read-only box looking editable.
                    TextBoxCategoryName.ReadOnly = True
                    TextBoxCategoryName.BackColor = Color.FromKnownColor(KnownColor.Window)
                    _Description = GlobalCollections.Description(index)
                    TextBoxDescription.Text = _Description
                    _FileCount = GlobalCollections.FileCount(index)
                    TextBoxFileCount.Text = _FileCount.ToString("#,#")
                    ' The index may run one past the file count, so 120 files allow values 0
                    ' through 121.
                    NumericUpDownLastSelectedFileIndex.Maximum = _FileCount + 1
                    ' With an empty LastSelectedIndex list, the previous value of
                    ' _LastSelectedIndex stays in place.
                    If GlobalCollections.LastSelectedIndex.Count > 0 Then
                        _LastSelectedIndex = GlobalCollections.LastSelectedIndex(index)
                        NumericUpDownLastSelectedFileIndex.Value = _LastSelectedIndex
                    End If
                    ' Zero means there is nothing to reset, so the reset button is disabled.
                    If _LastSelectedIndex = 0 Then
                        ButtonResetLastSelectedFile.Enabled = False
                    Else
                        ButtonResetLastSelectedFile.Enabled = True
                    End If
                    _Folder = GlobalCollections.Folder(index)
                    TextBoxFolder.Text = PathShortener(_Folder, 50)
                    _IconIndex = GlobalCollections.IconIndex(index)
                    ' An icon index beyond the image list throws ArgumentOutOfRangeException,
                    ' which the ArgumentException handler below catches. Loading then stops
                    ' partway, with the earlier fields already changed.
                    PictureBoxIcon.Image = MainForm.ImageListCategorySmallIcons.Images(_IconIndex)
                    LabelIconIndex.Text = "Icon Index " & _IconIndex.ToString
                    _MinimumRepeatInterval = GlobalCollections.MinimumRepeatInterval(index)
                    NumericUpDownMinimumRepeatInterval.Value = _MinimumRepeatInterval
                    _SelectionMethod = GlobalCollections.SelectionMethod(index)
                    ComboBoxSelectionMethod.SelectedIndex = _SelectionMethod
                    If _SelectionMethod = SelectionMethod.Random Then
                        NumericUpDownMinimumRepeatInterval.Enabled = True
                    Else
                        NumericUpDownMinimumRepeatInterval.Enabled = False
                    End If
                    If _SelectionMethod = SelectionMethod.Sequential Then
                        NumericUpDownLastSelectedFileIndex.Enabled = True
                    Else
                        NumericUpDownLastSelectedFileIndex.Enabled = False
                    End If
                    _TextColor = GlobalCollections.TextColor(index)
                    ' A stored colour that is numeric and whose text starts with a minus sign is
                    ' replaced with black, and the category is written back at once.
                    If IsNumeric(_TextColor) And _TextColor.ToString.StartsWith("-") Then
                        _TextColor = Color.Black
                        UpdateCategory(_CategoryName)
                    End If
                    TextBoxTextColorText.ForeColor = _TextColor
                    ' Unlike the colour picker handler, this display omits the leading "#".
                    TextBoxColorValue.Text = _TextColor.ToArgb.ToString("X")
                    ColorPicker1.Color = _TextColor
                    ' The assignments above raise the text, value and selection handlers, which
                    ' all mark the form unsaved. These lines reset that state last so that a
                    ' freshly loaded category counts as saved.
                    _Initialized = True
                    _NotSaved = False
                    GlobalMethods.AllowExit(True)
                    LabelMustSave.Visible = False
                    _ExistingCategory = True
                End If
            Catch ex As ArgumentException
                ' The log entry uses the source name "Creator", unlike the "Manager" source used
                ' elsewhere in this panel.
                ErrorLog.LogError("Creator", "ManageCategories", ex.Message)
            End Try
        End If
    End Sub

    Private Sub NumericUpDownMinimumRepeatInterval_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownMinimumRepeatInterval.ValueChanged
        _MinimumRepeatInterval = Convert.ToInt32(NumericUpDownMinimumRepeatInterval.Value)
        _NotSaved = True
        GlobalMethods.AllowExit("Categories")
        LabelMustSave.Visible = True
    End Sub

    Private Sub NumericUpDownArtistMinimumRepeatInterval_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownArtistMinimumRepeatInterval.ValueChanged
        _ArtistMinimumRepeatInterval = Convert.ToInt32(NumericUpDownArtistMinimumRepeatInterval.Value)
        _NotSaved = True
        GlobalMethods.AllowExit("Categories")
        LabelMustSave.Visible = True
    End Sub

    Private Sub NumericUpDownLastSelectedFileIndex_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDownLastSelectedFileIndex.ValueChanged
        ' A value of zero disables the reset button, and any other value enables it.
        _LastSelectedIndex = Convert.ToInt32(NumericUpDownLastSelectedFileIndex.Value)
        If _LastSelectedIndex = 0 Then
            ButtonResetLastSelectedFile.Enabled = False
        Else
            ButtonResetLastSelectedFile.Enabled = True
        End If
        _NotSaved = True
        GlobalMethods.AllowExit("Categories")
        LabelMustSave.Visible = True
    End Sub

    Private Sub TextBoxCategoryName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxCategoryName.TextChanged
        ' The stored name is trimmed, so "  Jazz " is checked and saved as "Jazz".
        _CategoryName = TextBoxCategoryName.Text.Trim
        _NotSaved = True
        GlobalMethods.AllowExit("Categories")
        LabelMustSave.Visible = True
    End Sub

    Private Sub TextBoxDescription_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxDescription.TextChanged
        _Description = TextBoxDescription.Text.Trim
        _NotSaved = True
        GlobalMethods.AllowExit("Categories")
        LabelMustSave.Visible = True
    End Sub

    Private Sub TimerEnable_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerEnable.Tick
        ' Polled on the timer rather than set per event. Save follows _NotSaved, and the delete
        ' and average-all buttons need at least one list item.
        ButtonSave.Enabled = _NotSaved
        If ListViewCategories.Items.Count > 0 Then
            ButtonAverageTimeAllCategories.Enabled = True
        Else
            ButtonAverageTimeAllCategories.Enabled = False
        End If
        If ListViewCategories.Items.Count > 0 Then
            ButtonDeleteCategory.Enabled = True
        Else
            ButtonDeleteCategory.Enabled = False
        End If
    End Sub

    Private Sub TimerClear_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerClear.Tick
        ' Each message stays until one TimerClear interval has passed, then the timer stops
        ' itself.
        StatusLabelMessage.Text = ""
        TimerClear.Stop()
    End Sub

#End Region

#Region "#Private Procedures"

    ''' <summary>
    ''' Every status message goes through this setter so the clear timer is always started with it.
    ''' </summary>
    Private WriteOnly Property DisplayMessage() As String
        Set(ByVal value As String)
            StatusLabelMessage.Text = value
            TimerClear.Start()
        End Set
    End Property

    ''' <summary>
    ''' Averages every category in list order, reusing one AverageTime object. For each item it
    ''' selects the item, counts files, starts Average, waits for the _Completed flag and then
    ''' writes the category back. The message pump keeps running throughout, so progress events can
    ''' still be handled during the wait.
    ''' </summary>
    Private Sub AverageAll()
        Try
            _Average = New AverageTime
            For I As Integer = 0 To ListViewCategories.Items.Count - 1
                ' Selecting the item raises ItemSelectionChanged, which loads that category's
                ' folder, name and other fields into the private variables used below.
                ListViewCategories.Items(I).Selected = True
                Application.DoEvents()
                ' Reset before starting so the wait below stops only on this category's Completed
                ' or ErrorMessage event.
                _Completed = False
                DisplayMessage = "Averaging time for category """ & _CategoryName & """."
                ProgressBarStatus.Visible = True
                ProgressBarStatus.Style = ProgressBarStyle.Marquee
                Application.DoEvents()
                _FileCount = _Average.GetFileCount(_Folder)
                ProgressBarStatus.Style = ProgressBarStyle.Blocks
                ProgressBarStatus.Minimum = 0
                ProgressBarStatus.Maximum = _FileCount
                ProgressBarStatus.Value = 0
                TextBoxFileCount.Text = _FileCount.ToString("#,#")

                _Average.Folder = _Folder
                _Average.Average()

                ' Busy-waits while pumping messages. Only the Completed handler with a true flag,
                ' or the ErrorMessage handler, sets _Completed.
                Do Until _Completed
                    Application.DoEvents()
                Loop
                GlobalMethods.AllowExit(False)
                Application.DoEvents()
                ' Blocks the UI thread for two seconds before the update is written.
                Threading.Thread.Sleep(2000)
                If UpdateCategory(_CategoryName) = False Then
                    DisplayMessage = "Unable to update category " & _CategoryName
                    _NotSaved = True
                    GlobalMethods.AllowExit("Categories")
                    ' A failed update triggers the full Save handler, which validates the category
                    ' and may show its own message box before the loop moves on.
                    ButtonSave.PerformClick()
                Else
                    _NotSaved = False
                    GlobalMethods.AllowExit(True)
                    LabelMustSave.Visible = False
                End If
            Next
            ' This is reached only when every category finished without an exception.
            DisablePlaylistCreation = False
            DisplayMessage = "All category times averaged and saved."
            ProgressBarStatus.Visible = False
        Catch ex As Exception
            DisplayMessage = "Unable to average time: " & ex.Message
            ProgressBarStatus.Visible = False
        End Try
    End Sub

    Private Sub Initialize()
        Try
            ' With an empty image list the preview picture is simply left unset.
            PictureBoxIcon.Image = MainForm.ImageListCategorySmallIcons.Images(0)
        Catch ex As ArgumentOutOfRangeException
            'ignore
        End Try

        My.Settings.Reload()
        ' The combos are refilled on every Initialize. Item positions are the enum values read
        ' back by the selection handlers.
        With ComboBoxSelectionMethod
            .Items.Clear()
            .Items.Add("None")
            .Items.Add("Sequential")
            .Items.Add("Random")
            .Items.Add("No Repeats")
            .Items.Add("Special")
        End With

        With ComboBoxArtistSelectionMethod
            .Items.Clear()
            .Items.Add("None")
            .Items.Add("Minimize Repeats")
        End With

        ' The list view shares the main form's image list, so each category's stored IconIndex is
        ' its ImageIndex.
        ListViewCategories.SmallImageList = MainForm.ImageListCategorySmallIcons
        PopulateListView()
        ' The total comes from the PopulateListView call just above, so it reflects the lists as
        ' they were at Initialize.
        LabelCategoryList.Text = "Category List - " & _TotalFiles.ToString("#,#") & " Total Files"
        _Initialized = True
    End Sub

    ''' <summary>
    ''' Linear search over the names; with Option Compare Text "jazz" matches "Jazz". Returns the
    ''' first match, or -1.
    ''' </summary>
    Private Shared Function GetCategoryIndex(ByVal categoryName As String) As Integer
        For I As Integer = 0 To GlobalCollections.CategoryName.Count - 1
            If categoryName = GlobalCollections.CategoryName(I) Then
                Return I
            End If
        Next
        Return -1 'category not found
    End Function

    Private Sub PopulateListView()
        Try
            Dim item As ListViewItem
            Dim index As Integer
            ' The view and the total are rebuilt from scratch each time, so repeated calls never
            ' duplicate items.
            ListViewCategories.Items.Clear()
            _TotalFiles = 0
            ' If one of the parallel lists is shorter than CategoryName, the
            ' ArgumentOutOfRangeException ends the fill, keeping the items added so far.
            For index = 0 To GlobalCollections.CategoryName.Count - 1
                item = ListViewCategories.Items.Add(GlobalCollections.CategoryName(index))
                item.ImageIndex = GlobalCollections.IconIndex(index)
                item.ForeColor = GlobalCollections.TextColor(index)
                _TotalFiles += GlobalCollections.FileCount(index)
            Next
        Catch ex As ArgumentOutOfRangeException
            'suppress any errors
        End Try
        Try
            ' Selecting the first item loads it into the form. With an empty list the exception is
            ' swallowed and the form is left as it was.
            ListViewCategories.Items(0).Selected = True
        Catch ex As Exception
            'supress any errors
        End Try
    End Sub

    ''' <summary>
    ''' Removes one category by name from the lists and persists the change. It returns False when
    ''' the name is unknown, when the index is out of range or when StoreCategories fails.
    ''' </summary>
    Private Shared Function RemoveCategory(ByVal categoryName As String) As Boolean
        'Removes the selected named category and retruns a boolean value.

        If Not CategoryExists(categoryName) Then Return False 'category not found

        Try
            Dim index As Integer = GetCategoryIndex(categoryName)

            RemoveCategoryAt(index)

            ' The removal has already happened in memory, so a False return here means the lists
            ' and the stored data differ.
            If StoreCategories() Then Return True
            Return False

        Catch ex As IndexOutOfRangeException
            Return False
        Catch ex As ArgumentOutOfRangeException
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Appends the form's values as a new last index in every list. It returns True only if
    ''' StoreCategories succeeds.
    ''' </summary>
    Private Function SaveCategory() As Boolean
        'Called if category name is not found in the collection
        'and a valid category object is created with the specified name.

        If String.IsNullOrEmpty(_Description) Then _Description = String.Empty
        ' The checks only turn Nothing into String.Empty, so no Nothing string is added to the
        ' lists.
        If String.IsNullOrEmpty(_Folder) Then _Folder = String.Empty
        If String.IsNullOrEmpty(_CategoryName) Then _CategoryName = String.Empty

        ' All twelve lists get one entry each, so the new category's index is Count - 1 in every
        ' list. That index is what the rollback below removes.
        GlobalCollections.ArtistMinimumRepeatInterval.Add(_ArtistMinimumRepeatInterval)
        GlobalCollections.ArtistSelectionMethod.Add(_ArtistSelectionMethod)
        GlobalCollections.AverageTime.Add(_AverageTime)
        GlobalCollections.CategoryName.Add(_CategoryName)
        GlobalCollections.Description.Add(_Description)
        GlobalCollections.FileCount.Add(_FileCount)
        GlobalCollections.Folder.Add(_Folder)
        GlobalCollections.IconIndex.Add(_IconIndex)
        GlobalCollections.LastSelectedIndex.Add(_LastSelectedIndex)
        GlobalCollections.MinimumRepeatInterval.Add(_MinimumRepeatInterval)
        GlobalCollections.SelectionMethod.Add(_SelectionMethod)
        GlobalCollections.TextColor.Add(_TextColor)
        If StoreCategories() Then Return True
        ' The new entries are taken back out of every list so the lists match the file.
        RemoveCategoryAt(GlobalCollections.CategoryName.Count - 1)
        Return False
    End Function

    ''' <summary>
    ''' Overwrites the entry found by name with the form's values and persists it. It returns False
    ''' if the name is unknown or the store fails.
    ''' </summary>
    Private Function UpdateCategory(ByVal categoryName As String) As Boolean
        If Not CategoryExists(categoryName) Then Return False 'category not found

        Dim index As Integer = GetCategoryIndex(categoryName)
        If String.IsNullOrEmpty(_Description) Then _Description = String.Empty
        If String.IsNullOrEmpty(_Folder) Then _Folder = String.Empty
        If String.IsNullOrEmpty(_CategoryName) Then _CategoryName = String.Empty

        GlobalCollections.ArtistMinimumRepeatInterval(index) = _ArtistMinimumRepeatInterval
        GlobalCollections.ArtistSelectionMethod(index) = _ArtistSelectionMethod
        GlobalCollections.AverageTime(index) = _AverageTime
        GlobalCollections.CategoryName(index) = _CategoryName
        GlobalCollections.Description(index) = _Description
        GlobalCollections.FileCount(index) = _FileCount
        GlobalCollections.Folder(index) = _Folder
        GlobalCollections.IconIndex(index) = _IconIndex
        ' LastSelectedIndex is written only when that list has entries; an empty list is left
        ' empty.
        If GlobalCollections.LastSelectedIndex.Count > 0 Then GlobalCollections.LastSelectedIndex(index) = _LastSelectedIndex
        GlobalCollections.MinimumRepeatInterval(index) = _MinimumRepeatInterval
        GlobalCollections.SelectionMethod(index) = _SelectionMethod
        GlobalCollections.TextColor(index) = _TextColor

        If GlobalCollections.CategoryName(index).StartsWith(":") Then
            'Since all category object properties of special time/temperature categories
            'are kept in special collections we will set the appropriate item in the 
            'special collection whenever a category name starts with a colon.
            RegistryModule.SetRegistryDescriptions()
            ' ToLower plus Option Compare Text make the match case-insensitive. The folder is
            ' copied into _Location and written to the registry under the company and product
            ' names; a colon name not listed here changes only the lists.
            Select Case GlobalCollections.CategoryName(index).ToLower
                Case ":celsius"
                    _Location.CelsiusFolder = GlobalCollections.Folder(index)
                    RegistryModule.SetStringValue(_Company, _Product, _RegistryKeys.LocationsKey, _LocationDescriptions.CelsiusFolderDescription, _Location.CelsiusFolder)
                Case ":fahrenheit"
                    _Location.FahrenheitFolder = GlobalCollections.Folder(index)
                    RegistryModule.SetStringValue(_Company, _Product, _RegistryKeys.LocationsKey, _LocationDescriptions.FahrenheitFolderDescription, _Location.FahrenheitFolder)
                Case ":time12"
                    _Location.Time12hrFolder = GlobalCollections.Folder(index)
                    RegistryModule.SetStringValue(_Company, _Product, _RegistryKeys.LocationsKey, _LocationDescriptions.Time12hrFolderDescription, _Location.Time12hrFolder)
                Case ":time24"
                    _Location.Time24hrFolder = GlobalCollections.Folder(index)
                    RegistryModule.SetStringValue(_Company, _Product, _RegistryKeys.LocationsKey, _LocationDescriptions.Time24hrFolderDescription, _Location.Time24hrFolder)
            End Select
        End If
        ' The registry write above happens even if this store then fails.
        If StoreCategories() Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Collects every character of the name that is invalid in a file name and returns True only if
    ''' none was found. "Rock/Pop" contains "/" and so fails.
    ''' </summary>
    Private Shared Function IsValidName(ByVal name As String) As Boolean
        'Tests the category name for any or invalid path or file characters.
        Dim result As String = ""
        ' The colon is among the invalid file-name characters, which is why the special colon
        ' names are exempted from this test in IsValidCategory.
        Dim invalidChars As String = New String(System.IO.Path.GetInvalidFileNameChars())
        For index As Integer = 0 To name.Length - 1
            For item As Integer = 0 To invalidChars.Length - 1
                If invalidChars.Chars(item) = name.Chars(index) Then
                    result &= invalidChars.Chars(item)
                End If
            Next
        Next
        If String.IsNullOrEmpty(result) Then Return True
        Return False
    End Function

    Private Function IsValidCategory(ByVal nameCheck As Boolean) As Boolean
        ' Every failing rule appends its reason to one message, so the user sees all folder, file
        ' and duplicate problems together. The name checks form an ElseIf chain and report only
        ' the first name problem.
        Dim invalid As String = "This category cannot be saved for the following reasons:" & vbCrLf & vbCrLf
        Dim valid As Boolean = True

        'CategoryName is blank or invalid
        If String.IsNullOrEmpty(_CategoryName) Then
            invalid &= "Category name cannot be left blank." & vbCrLf
            valid = False
        ElseIf _CategoryName.StartsWith(":") And _
            Not _CategoryName = ":Celsius" And _
            Not _CategoryName = ":Fahrenheit" And _
            Not _CategoryName = ":Time12" And _
            Not _CategoryName = ":Time24" Then
            ' With Option Compare Text these comparisons ignore case, so ":celsius" also passes.
            invalid &= "Only time and temperature categories can start with a colon." & vbCrLf
            valid = False
        ElseIf _CategoryName.Length < 3 Then
            ' Lengths run from 3 to 30; "Jz" is rejected and ":Time12", at seven characters,
            ' passes.
            invalid &= "Category name must contain at least 3 characters."
            valid = False
        ElseIf _CategoryName.Length > 30 Then
            invalid &= "Category names cannot contain more than 30 characters."
            valid = False
        ElseIf Not IsValidName(_CategoryName) And _
            Not _CategoryName = ":Celsius" And _
            Not _CategoryName = ":Fahrenheit" And _
            Not _CategoryName = ":Time12" And _
            Not _CategoryName = ":Time24" Then
            invalid &= "Category name contains illegal characters."
            valid = False
        End If

        'Category folder not selected or invalid
        If String.IsNullOrEmpty(_Folder) Then
            ' A folder must be chosen and must exist on disk at save time.
            invalid &= "A folder must be selected." & vbCrLf
            valid = False
        ElseIf Not System.IO.Directory.Exists(_Folder) Then
            invalid &= "Folder: " & _Folder & " is not a valid folder." & vbCrLf
            valid = False
        End If

        'Check for existing category name
        If nameCheck Then
            ' Only new categories run the duplicate check; the case-insensitive CategoryExists
            ' also rejects "jazz" when "Jazz" exists.
            If String.IsNullOrEmpty(_CategoryName) Then
                invalid &= "Category name cannot be blank." & vbCrLf
                valid = False
            ElseIf CategoryExists(_CategoryName) Then
                invalid &= "Category name """ & _CategoryName & """ is already in use." & vbCrLf
                valid = False
            End If
        End If

        'There are no files
        If _FileCount = 0 And Not String.IsNullOrEmpty(_Folder) And System.IO.Directory.Exists(_Folder) Then
            ' An existing folder with a zero file count means either no sound files were found or
            ' the average was never run.
            invalid &= "There are no sound files or time was not averaged." & vbCrLf
            valid = False
        End If

        'There is a file count but no average time
        If _FileCount > 0 And _AverageTime = 0 Then
            ' A counted folder still needs a non-zero average time before it can be saved.
            invalid &= "Time was not averaged or an error occurred." & vbCrLf
            valid = False
        End If
        ' The collected reasons are shown once, and the caller decides what to do with the result.
        If Not valid Then MessageBox.Show(invalid, g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Return valid
    End Function

    ''' <summary>
    ''' Case-insensitive linear search; when no name matches, the loop ends and the function returns
    ''' its default False.
    ''' </summary>
    Private Shared Function CategoryExists(ByVal categoryName As String) As Boolean
        For I As Integer = 0 To GlobalCollections.CategoryName.Count - 1
            If GlobalCollections.CategoryName(I) = categoryName Then
                Return True
            End If
        Next
    End Function

    Private Sub ClearControls()
        ' Only text boxes placed directly on the panel are blanked; text boxes inside container
        ' controls keep their text.
        For Each ctrl As Control In Me.Controls
            If TypeOf ctrl Is TextBox Then ctrl.Text = ""
        Next
        ComboBoxArtistSelectionMethod.Text = ""
        ComboBoxSelectionMethod.Text = ""
        NumericUpDownArtistMinimumRepeatInterval.Value = 0
        NumericUpDownMinimumRepeatInterval.Value = 0
        IconPicker1.Initialize()
        PictureBoxIcon.Image = MainForm.ImageListCategorySmallIcons.Images(0)
        LabelIconIndex.Text = "Icon Index 0"
        TextBoxTextColorText.ForeColor = Color.Black
        TextBoxTextColorText.Text = "Text Sample"
        ' The sample text and colour value are restored after the loop above blanked them, so they
        ' match the reset _TextColor of black.
        TextBoxColorValue.Text = "#FF000000"
        TextBoxCategoryName.ReadOnly = False
    End Sub

    ''' <summary>
    ''' Resets the in-memory category to defaults without touching the controls, so it is paired
    ''' with ClearControls.
    ''' </summary>
    Private Sub ClearVariables()
        _ArtistMinimumRepeatInterval = 0
        _ArtistSelectionMethod = ArtistSelectionMethod.None
        _AverageTime = 0
        _CategoryName = ""
        _Description = ""
        _FileCount = 0
        _Folder = ""
        _IconIndex = 0
        _LastSelectedIndex = 0
        _MinimumRepeatInterval = 0
        ' The selection method defaults to Random, not None, so a new category starts with random
        ' selection unless the combo is changed.
        _SelectionMethod = SelectionMethod.Random
        _TextColor = Color.Black
    End Sub

#End Region

End Class
