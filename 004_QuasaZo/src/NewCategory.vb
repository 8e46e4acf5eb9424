' Runs a nine-step wizard panel that collects a new category's folder, name, description, average
' duration, selection methods, text color and icon, then checks the entries and appends them to
' the shared category lists. A single shared panel is created on demand and reset through Clear.
' _Step holds the current CategoryStep: the Next and Back handlers move it by one and pass it to
' PerformStep, which enables and highlights only that step's controls. Control event handlers copy
' user input into the private fields, and Save runs IsValidCategory and then SaveCategory, which
' writes the lists out through StoreCategories. Option Compare Text makes the string comparisons
' here ignore case, including the duplicate-name check and the Save caption test.
Option Compare Text
Imports System.IO
Partial Class NewCategory

    Inherits QuasaZo.TaskPanelBase


    ''' <summary>
    ''' Step numbers in wizard order. _Step stores them as an Integer so Next and Back can add or
    ''' subtract one and then clamp to the range SelectFolder to ReviewAndSave. None (0) means no
    ''' wizard is running, and the Next button then reads Start.
    ''' </summary>
    Private Enum CategoryStep
        None = 0
        SelectFolder = 1
        EditCategoryName = 2
        EnterDescription = 3
        AverageTime = 4
        ChooseSelectionMethod = 5
        ChooseArtistSelection = 6
        SelectTextColor = 7
        SelectIcon = 8
        ReviewAndSave = 9
    End Enum

    ''' <summary>
    ''' The one panel that CreateInstance hands out. Clear and ResizePanel act on it and do nothing
    ''' while it is still Nothing.
    ''' </summary>
    Private Shared PanelInstance As NewCategory

    ''' <summary>
    ''' Current step as a CategoryStep value. It starts at 0 (None), so the first Next click moves
    ''' it to SelectFolder.
    ''' </summary>
    Private _Step As Integer
    ''' <summary>
    ''' Folder the browse dialog opens in. ClearVariables leaves it alone, so a later run of the
    ''' wizard opens where the previous one last browsed.
    ''' </summary>
    Private _LastCategoryFolder As String
    Private _ArtistMinimumRepeatInterval As Integer
    ''' <summary>
    ''' Holds ComboBoxArtistSelectionMethod.SelectedIndex cast to the enum, so the combo's item
    ''' order must match the enum values.
    ''' </summary>
    Private _ArtistSelectionMethod As ArtistSelectionMethod
    Private _AverageTime As Integer
    Private _CategoryName As String
    Private _Description As String
    ''' <summary>
    ''' Set from AverageTime.GetFileCount. It decides which selection method step 5 preselects and
    ''' feeds two of the save checks.
    ''' </summary>
    Private _FileCount As Integer
    Private _Folder As String
    Private _IconIndex As Integer
    Private _LastSelectedIndex As Integer
    Private _MinimumRepeatInterval As Integer
    ''' <summary>
    ''' Holds ComboBoxSelectionMethod.SelectedIndex cast to the enum, so the item order set in
    ''' Initialize must match the enum values.
    ''' </summary>
    Private _SelectionMethod As SelectionMethod
    ''' <summary>
    ''' The black default matches the color preview and "#FF000000" text that ClearControls sets.
    ''' </summary>
    Private _TextColor As Color = Color.Black

    ''' <summary>
    ''' Local copy of the shared UseBalloonTips setting. PerformStep reads it to decide whether to
    ''' pop up a balloon for each step.
    ''' </summary>
    Private _UseBalloonTips As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Creates the panel lazily. Repeated calls return the same panel, still holding whatever was
    ''' entered in it.
    ''' </summary>
    Public Shared Function CreateInstance() As NewCategory
        If (PanelInstance Is Nothing) Then
            PanelInstance = New NewCategory()
        End If
        Return PanelInstance
    End Function 'CreateInstance
    ''' <summary>
    ''' Order matters: controls and fields are emptied first, then Initialize refills the combos,
    ''' reloads the categories and syncs the balloon-tip setting.
    ''' </summary>
    Public Shared Sub Clear()
        Try
            ' Reset for new task panel.
            If PanelInstance IsNot Nothing Then

                PanelInstance.ClearControls()
                PanelInstance.ClearVariables()
                PanelInstance.Initialize()
            End If
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Sizes the panel to the host's width and height. Before the first CreateInstance the call is
    ''' ignored.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If PanelInstance IsNot Nothing Then
            PanelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub
    ''' <summary>
    ''' Each Average click assigns a new AverageTime here, and WithEvents moves the three handlers
    ''' below onto that new object.
    ''' </summary>
    Private WithEvents _Average As AverageTime

    ''' <summary>
    ''' If setting the icon library path throws ArgumentOutOfRangeException, the error is logged and
    ''' loading continues to Initialize.
    ''' </summary>
    Private Sub NewCategory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            IconPicker1.LibraryPath = My.Application.Info.DirectoryPath & "\CategoryIcons.dll"
        Catch ex As ArgumentOutOfRangeException
            ErrorLog.LogError(" Manager", "NewCategory_Load", "CategoryIcons.dll not found")
        End Try

        Initialize()
    End Sub
    ''' <summary>
    ''' Shows the error text raised by AverageTime in a message box.
    ''' </summary>
    Private Sub AverageTime_Error(ByVal sender As Object, ByVal e As AverageTimeErrorEventArgs) Handles _Average.ErrorMessage
        MessageBox.Show(e.ErrorMessage, g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    ''' <summary>
    ''' A ProgressBar throws if Value is set outside Minimum..Maximum, so only counts from 1 to the
    ''' Maximum set from GetFileCount are shown. For example, with Maximum 120 a report of 121 is
    ''' skipped.
    ''' </summary>
    Private Sub AverageTime_Progress(ByVal sender As Object, ByVal e As AverageTimeProgressEventArgs) Handles _Average.Progress
        If e.FileCount <= ProgressBarAverageTime.Maximum And e.FileCount > 0 Then
            ProgressBarAverageTime.Value = e.FileCount
        End If

    End Sub
    ''' <summary>
    ''' Only a completed run copies AverageDuration into _AverageTime, which IsValidCategory later
    ''' requires to be non-zero. The Average button is enabled again only on this path.
    ''' </summary>
    Private Sub AverageTime_Completed(ByVal sender As Object, ByVal e As AverageTimeCompletedEventArgs) Handles _Average.Completed
        If e.Completed Then
            _AverageTime = _Average.AverageDuration
            TextBoxAverageTime.Text = FormatShortTime(_AverageTime)
            LabelAveragingTime.Text = "Average Time for Category " & _CategoryName & " is " & FormatShortTime(_AverageTime) & "."
            LabelAveragingTime.ForeColor = Color.Blue
            ButtonAverageTime.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' From step 3 this goes to 2. From step 1 it clamps back to 1, so Back never returns the
    ''' wizard to None.
    ''' </summary>
    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        _Step -= 1
        If _Step < CategoryStep.SelectFolder Then _Step = CategoryStep.SelectFolder
        PerformStep(_Step)

    End Sub

    ''' <summary>
    ''' All nine Next buttons share this handler. ButtonNext's caption chooses between saving and
    ''' advancing: it reads "&amp;Save" only at step 9, and Option Compare Text makes the test
    ''' ignore case.
    ''' </summary>
    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click, ButtonNextAverageTime.Click, ButtonNextChooseArtistSelection.Click, ButtonNextChooseSelectionMethod.Click, ButtonNextEditCategoryName.Click, ButtonNextEnterDescription.Click, ButtonNextSelectFolder.Click, ButtonNextSelectIcon.Click, ButtonNextSelectTextColor.Click
        If (ButtonNext.Text = "&Save") Then

            ' On success Next stays disabled until ClearControls re-enables it with the Start
            ' caption. Both failure paths re-enable Next and Back so the entries can be corrected.
            ButtonNext.Enabled = False
            PictureBoxSave.Visible = False
            ' Validate.
            If IsValidCategory() Then
                If SaveCategory() Then
                    LabelResults.Text = "Category saved."
                    EnableControls(False)
                    ResetColors()
                    ClearControls()
                    ClearVariables()
                    ' Returning to None means the next click, now captioned Start, goes to step 1.
                    _Step = CategoryStep.None
                    ' Undoes the AllowExit(False) that PerformStep sets at every step.
                    GlobalMethods.AllowExit(True)
                Else
                    LabelResults.Text = "An error occurred and the category was not saved."
                    ButtonBack.Enabled = True
                    ButtonNext.Enabled = True
                End If
            Else
                ButtonBack.Enabled = True
                ButtonNext.Enabled = True

            End If
        Else
            ' A Start click moves 0 to 1, and a click at step 8 gives 9, where the caption becomes
            ' Save. The clamp keeps the step at 9.
            _Step += 1
            If _Step > CategoryStep.ReviewAndSave Then _Step = CategoryStep.ReviewAndSave
            PerformStep(_Step)
        End If
    End Sub
    ''' <summary>
    ''' Counts the files in the chosen folder, sizes the progress bar to that count and starts
    ''' averaging.
    ''' </summary>
    Private Sub ButtonAverageTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAverageTime.Click
        ToolTip1.Hide(PictureBoxAverageTime)
        ButtonAverageTime.Enabled = False
        ' Lets the disabled button and hidden balloon repaint before GetFileCount runs on this
        ' thread.
        Application.DoEvents()
        ' A fresh object for every run, so no state from an earlier run is reused.
        _Average = New AverageTime

        If Directory.Exists(_Folder) Then
            LabelAveragingTime.Visible = True
            ProgressBarAverageTime.Visible = True
            ' Marquee style runs while the total is still unknown. Once counting finishes, Blocks
            ' style with Maximum set to the count lets the Progress events fill the bar.
            ProgressBarAverageTime.Style = ProgressBarStyle.Marquee
            _FileCount = _Average.GetFileCount(_Folder)
            ProgressBarAverageTime.Style = ProgressBarStyle.Blocks
            ProgressBarAverageTime.Minimum = 0
            ProgressBarAverageTime.Maximum = _FileCount
            ProgressBarAverageTime.Value = 0
            ' The "#,#" format shows 1234 as "1,234"; a count of zero gives empty text.
            TextBoxFileCount.Text = _FileCount.ToString("#,#")
            _Average.Folder = _Folder
            _Average.Average()
            ' Next is enabled as soon as Average() returns. IsValidCategory still rejects a zero
            ' average at save time.
            ButtonNextAverageTime.Enabled = True
        Else
            ' Shown when no folder was chosen or the folder no longer exists; the Average button
            ' is enabled again so the user can retry.
            MessageBox.Show("Please choose a folder.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ButtonAverageTime.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Only SaveCategory adds to the shared lists, so cancelling discards the entries by resetting
    ''' the panel the same way a successful save does.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        If MessageBox.Show("Are you sure you want to cancel?", g_DisplayProductTitle & " Manager", _
        MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) _
        = DialogResult.Yes Then
            EnableControls(False)
            ResetColors()
            HideNextButtons()
            ClearControls()
            ClearVariables()
            _Step = CategoryStep.None
            GlobalMethods.AllowExit(True)
        End If
    End Sub
    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
        ToolTip1.Hide(PictureBoxBrowseFolder)
        ' The first time the dialog is used, it opens in the user's Music folder.
        If String.IsNullOrEmpty(_LastCategoryFolder) Then
            _LastCategoryFolder = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
        End If
        FolderBrowserDialog1.Description = "Browse for Category folder."
        FolderBrowserDialog1.SelectedPath = _LastCategoryFolder
        FolderBrowserDialog1.ShowNewFolderButton = False

        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then

            ' _Folder is the path that gets saved. TextBoxFolder only shows a shortened form of
            ' it.
            _Folder = FolderBrowserDialog1.SelectedPath
            _LastCategoryFolder = FolderBrowserDialog1.SelectedPath
            TextBoxFolder.Text = PathShortener(_LastCategoryFolder, 65)
            ' The default name is the last path segment, so C:\Music\Jazz gives "Jazz". Setting
            ' Text also fires TextBoxCategoryName_TextChanged.
            TextBoxCategoryName.Text = Path.GetFileName(_LastCategoryFolder)
            _CategoryName = TextBoxCategoryName.Text.Trim
            ' Step 1's Next is enabled only after a folder is chosen; cancelling the dialog leaves
            ' it disabled.
            ButtonNextSelectFolder.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Keeps the field that PerformStep reads and the shared UseBalloonTips setting equal. It also
    ''' fires when Initialize sets Checked.
    ''' </summary>
    Private Sub CheckBoxUseBalloonTips_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxUseBalloonTips.CheckedChanged
        If CheckBoxUseBalloonTips.Checked Then
            _UseBalloonTips = True
            UseBalloonTips = True
        Else
            _UseBalloonTips = False
            UseBalloonTips = False
        End If

    End Sub

    Private Sub ColorPicker1_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorPicker1.ColorChanged
        ToolTip1.Hide(PictureBoxTextColor)
        _TextColor = ColorPicker1.Color
        TextBoxTextColorSolid.BackColor = _TextColor
        TextBoxTextColorText.ForeColor = _TextColor
        ' ToArgb on black gives FF000000 in hex, so the text reads "#FF000000", the same text
        ' ClearControls writes.
        TextBoxColorValue.Text = "#" & _TextColor.ToArgb.ToString("X")
    End Sub
    Private Sub ComboBoxSelectionMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSelectionMethod.SelectedIndexChanged
        ToolTip1.Hide(PictureBoxSelectionMethod)
        ' Only Random enables the minimum repeat interval box. This also fires when PerformStep or
        ' ClearControls set SelectedIndex to a different index.
        _SelectionMethod = ComboBoxSelectionMethod.SelectedIndex
        Select Case _SelectionMethod
            Case SelectionMethod.None
                NumericUpDownMinimumRepeatInterval.Enabled = False

            Case SelectionMethod.NoRepeat
                NumericUpDownMinimumRepeatInterval.Enabled = False

            Case SelectionMethod.Random
                NumericUpDownMinimumRepeatInterval.Enabled = True

            Case SelectionMethod.Sequential
                NumericUpDownMinimumRepeatInterval.Enabled = False

            Case SelectionMethod.Special
                NumericUpDownMinimumRepeatInterval.Enabled = False

        End Select
    End Sub
    Private Sub ComboBoxArtistSelectionMethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxArtistSelectionMethod.SelectedIndexChanged
        ToolTip1.Hide(PictureBoxArtistSelection)
        _ArtistSelectionMethod = ComboBoxArtistSelectionMethod.SelectedIndex

        ' Only MinimizeRepeats enables the artist repeat interval box.
        If _ArtistSelectionMethod = ArtistSelectionMethod.MinimizeRepeats Then
            NumericUpDownArtistMinimumRepeatInterval.Enabled = True
        Else
            NumericUpDownArtistMinimumRepeatInterval.Enabled = False
        End If

    End Sub

    Private Sub IconPicker1_IconSelected(ByVal sender As Object, ByVal e As IconPickerEventArgs) Handles IconPicker1.IconSelected
        If e.IsSelected Then
            ToolTip1.Hide(PictureBoxSelectIcon)
            ' e.ItemIndex is used both to pick the preview from MainForm's small icon list and as
            ' the saved index, so the picker's order must match that image list.
            PictureBoxIcon.Image = MainForm.ImageListCategorySmallIcons.Images.Item(e.ItemIndex)
            LabelIconIndex.Text = "Icon Index " & e.ItemIndex.ToString
            _IconIndex = e.ItemIndex
        End If
    End Sub
    Private Sub NumericUpDownMinimumRepeatInterval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownMinimumRepeatInterval.ValueChanged
        ' NumericUpDown.Value is a Decimal, and it is narrowed to Integer on assignment.
        _MinimumRepeatInterval = NumericUpDownMinimumRepeatInterval.Value
    End Sub
    Private Sub NumericUpDownArtistMinimumRepeatInterval_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownArtistMinimumRepeatInterval.ValueChanged
        _ArtistMinimumRepeatInterval = NumericUpDownArtistMinimumRepeatInterval.Value
    End Sub

    Private Sub TextBoxCategoryName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxCategoryName.TextChanged
        ToolTip1.Hide(PictureBoxCategoryName)
        ' Stored trimmed, so "  Jazz " is kept as "Jazz" while the text box keeps the spaces.
        _CategoryName = TextBoxCategoryName.Text.Trim
    End Sub
    Private Sub TextBoxDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDescription.TextChanged
        ToolTip1.Hide(PictureBoxDescription)
        _Description = TextBoxDescription.Text.Trim
    End Sub

    ''' <summary>
    ''' Any value outside 1 to 9 only calls GlobalMethods.AllowExit(False) and changes nothing else on the panel.
    ''' </summary>
    Private Sub PerformStep(ByVal currentStep As Integer)
        ' Change instructions and navigation buttons depending on step.

        GlobalMethods.AllowExit(False)
        ' Each case first calls EnableControls(False), ResetColors and HideNextButtons to wipe the
        ' previous step. It then enables only that step's controls, colors their labels blue,
        ' shows its picture box and instructions, and shows its own Next button.
        Select Case currentStep
            Case CategoryStep.SelectFolder
                EnableControls(False)
                ResetColors()
                HideNextButtons()
                ButtonCancel.Enabled = True
                ' Back is disabled on the first step, where ButtonBack_Click would clamp to this
                ' step anyway.
                ButtonBack.Enabled = False

                ' Replaces the "&Start" caption, so later clicks advance instead of starting.
                ButtonNext.Text = "Next >"
                ButtonBrowse.Enabled = True
                LabelFolder.ForeColor = Color.Blue
                TextBoxFolder.Enabled = True
                PictureBoxBrowseFolder.Visible = True
                LabelStep.Text = "1 - Select Folder"
                LabelInstructions.Text = "Select the folder for this category by pressing the Browse button. Press Next when ready."
                If _UseBalloonTips Then
                    Dim message As String = "Select the folder for this category by pressing the Browse button." _
                    & vbCrLf & "Press Next when ready."
                    ToolTip1.ToolTipTitle = "1 - Select Folder"
                    ToolTip1.SetToolTip(PictureBoxBrowseFolder, message)
                    ' Int16.MaxValue as the duration keeps the balloon up for 32,767 ms, about 33
                    ' seconds. SetToolTip above leaves the same text as the hover tip.
                    ToolTip1.Show(message, PictureBoxBrowseFolder, System.Int16.MaxValue)
                End If
                ButtonNextSelectFolder.Visible = True
                ' Stays disabled until ButtonBrowse_Click gets a folder from the dialog.
                ButtonNextSelectFolder.Enabled = False

            Case CategoryStep.EditCategoryName
                EnableControls(False)
                ResetColors()
                HideNextButtons()
                ButtonBack.Enabled = True
                TextBoxCategoryName.Enabled = True
                LabelCategoryName.ForeColor = Color.Blue
                PictureBoxBrowseFolder.Visible = False
                PictureBoxCategoryName.Visible = True

                LabelStep.Text = "2 - Edit Category Name"
                LabelInstructions.Text = "If desired, edit the category name which was derived from the folder name. Press Next when ready."
                If _UseBalloonTips Then
                    ' Each step shows its balloon on its own picture box, so the previous step's
                    ' balloon is hidden first.
                    ToolTip1.Hide(PictureBoxBrowseFolder)
                    Dim message As String = "If desired, edit the category name which was derived from" _
                     & vbCrLf & "the folder name." _
                    & vbCrLf & "Press Next when ready."

                    ToolTip1.ToolTipTitle = "2 - Edit Category Name"
                    ToolTip1.SetToolTip(PictureBoxCategoryName, message)
                    ToolTip1.Show(message, PictureBoxCategoryName, System.Int16.MaxValue)
                End If

                ButtonNextEditCategoryName.Visible = True
                ButtonNextEditCategoryName.Enabled = True

            Case CategoryStep.EnterDescription
                EnableControls(False)
                ResetColors()
                HideNextButtons()
                TextBoxDescription.Enabled = True
                LabelDescription.ForeColor = Color.Blue
                PictureBoxCategoryName.Visible = False
                PictureBoxDescription.Visible = True
                LabelStep.Text = "3 - Enter Description"
                LabelInstructions.Text = "If desired, enter a description of this category. Press Next when ready."
                If _UseBalloonTips Then
                    ToolTip1.Hide(PictureBoxCategoryName)
                    Dim message As String = "If desired, enter a description of this category." _
                    & vbCrLf & "Press Next when ready."

                    ToolTip1.ToolTipTitle = "3 - Enter Description"
                    ToolTip1.SetToolTip(PictureBoxDescription, message)
                    ToolTip1.Show(message, PictureBoxDescription, System.Int16.MaxValue)
                End If

                ButtonNextEnterDescription.Visible = True
                ButtonNextEnterDescription.Enabled = True

            Case CategoryStep.AverageTime
                EnableControls(False)
                ResetColors()
                HideNextButtons()
                ButtonAverageTime.Enabled = True
                LabelAverageTime.ForeColor = Color.Blue
                LabelFileCount.ForeColor = Color.Blue
                TextBoxFileCount.Enabled = True
                TextBoxAverageTime.Enabled = True
                PictureBoxDescription.Visible = False
                PictureBoxAverageTime.Visible = True

                LabelStep.Text = "4 - Average Time"
                LabelInstructions.Text = "Press the highlighted Average button to count and average the duration of all of the sound files in this category's folder. This may take a little while. Press Next when complete."
                If _UseBalloonTips Then
                    ToolTip1.Hide(PictureBoxDescription)
                    Dim message As String = "Press the highlighted Average button to count and average the duration" _
                   & vbCrLf & "of all of the sound files in this category's folder." _
                   & vbCrLf & "This may take a little while." _
                   & vbCrLf & "Press Next when complete."

                    ToolTip1.ToolTipTitle = "4 - Average Time"
                    ToolTip1.SetToolTip(PictureBoxAverageTime, message)
                    ToolTip1.Show(message, PictureBoxAverageTime, System.Int16.MaxValue)
                End If

                ButtonNextAverageTime.Visible = True
                ' Stays disabled until ButtonAverageTime_Click has run the averaging for an
                ' existing folder.
                ButtonNextAverageTime.Enabled = False

            Case CategoryStep.ChooseSelectionMethod
                EnableControls(False)
                ResetColors()
                HideNextButtons()

                ComboBoxSelectionMethod.Enabled = True
                LabelSelectionMethod.ForeColor = Color.Blue
                LabelMinimumRepeatInterval.ForeColor = Color.Blue
                ' Nineteen files preselect index 1 (Sequential) with the interval box off; twenty
                ' or more preselect index 2 (Random) with it on. Coming back to step 5 overwrites
                ' any earlier choice.
                If _FileCount < 20 Then
                    ' Setting SelectedIndex fires ComboBoxSelectionMethod_SelectedIndexChanged
                    ' when the index changes. That handler sets the same field and box state, so
                    ' both paths agree.
                    ComboBoxSelectionMethod.SelectedIndex = 1
                    _SelectionMethod = SelectionMethod.Sequential
                    NumericUpDownMinimumRepeatInterval.Enabled = False
                Else
                    ComboBoxSelectionMethod.SelectedIndex = 2
                    _SelectionMethod = SelectionMethod.Random
                    NumericUpDownMinimumRepeatInterval.Enabled = True
                End If

                PictureBoxAverageTime.Visible = False
                PictureBoxSelectionMethod.Visible = True
                LabelStep.Text = "5 - Choose Selection Method"
                LabelInstructions.Text = "Based on the number of sound files in this category's folder, a selection method of Sequential or Random has been preselected. Press Next when ready."
                If _UseBalloonTips Then
                    ToolTip1.Hide(PictureBoxAverageTime)
                    Dim message As String = "Based on the number of sound files in this category's folder," _
                    & vbCrLf & "a selection method of Sequential or Random has been preselected." _
                    & vbCrLf & "Press Next when ready."

                    ToolTip1.ToolTipTitle = "5 - Choose Selection Method"
                    ToolTip1.SetToolTip(PictureBoxSelectionMethod, message)
                    ToolTip1.Show(message, PictureBoxSelectionMethod, System.Int16.MaxValue)
                End If

                ButtonNextChooseSelectionMethod.Visible = True
                ButtonNextChooseSelectionMethod.Enabled = True

            Case CategoryStep.ChooseArtistSelection
                EnableControls(False)
                ResetColors()
                HideNextButtons()
                ComboBoxArtistSelectionMethod.Enabled = True
                NumericUpDownArtistMinimumRepeatInterval.Enabled = False
                LabelArtistSelection.ForeColor = Color.Blue
                LabelArtistMinimumRepeatInterval.ForeColor = Color.Blue
                ' Every time step 6 is entered, the artist method goes back to None, which also
                ' leaves its interval box disabled.
                ComboBoxArtistSelectionMethod.SelectedIndex = ArtistSelectionMethod.None
                PictureBoxSelectionMethod.Visible = False
                PictureBoxArtistSelection.Visible = True
                LabelStep.Text = "6 - Choose Artist Selection Method"
                LabelInstructions.Text = "The artist selection method has been disabled. This may be enabled for categories with songs containing tags with artist and title information. Press Next when ready."
                If _UseBalloonTips Then
                    ToolTip1.Hide(PictureBoxSelectionMethod)
                    Dim message As String = "The artist selection method has been disabled." _
                    & vbCrLf & "This may be enabled for categories with songs containing tags with" _
                    & vbCrLf & "artist and title information." _
                    & vbCrLf & "Press Next when ready."

                    ToolTip1.ToolTipTitle = "6 - Choose Artist Selection Method"
                    ToolTip1.SetToolTip(PictureBoxArtistSelection, message)
                    ToolTip1.Show(message, PictureBoxArtistSelection, System.Int16.MaxValue)
                End If

                ButtonNextChooseArtistSelection.Visible = True
                ButtonNextChooseArtistSelection.Enabled = True

            Case CategoryStep.SelectTextColor
                EnableControls(False)
                ResetColors()
                HideNextButtons()
                ColorPicker1.Enabled = True
                TextBoxColorValue.Enabled = True
                TextBoxTextColorSolid.Enabled = True
                TextBoxTextColorText.Enabled = True
                LabelTextColor.ForeColor = Color.Blue
                LabelColorValue.ForeColor = Color.Blue
                PictureBoxArtistSelection.Visible = False
                PictureBoxTextColor.Visible = True

                LabelStep.Text = "7 - Choose Text Color"
                LabelInstructions.Text = "Assigning a text color is optional, but may help you group or distinguish categories in Playlist Creator. The text color is not used in any programs other than Playlist Creator. Press Next when ready."
                If _UseBalloonTips Then
                    ToolTip1.Hide(PictureBoxArtistSelection)
                    Dim message As String = "Assigning a text color is optional, but may help you group or" _
                    & vbCrLf & "distinguish categories in Playlist Creator. The text color is not used in" _
                    & vbCrLf & "any programs other than Playlist Creator." _
                    & vbCrLf & "Press Next when ready."

                    ToolTip1.ToolTipTitle = "7 - Choose Text Color"
                    ToolTip1.SetToolTip(PictureBoxTextColor, message)
                    ToolTip1.Show(message, PictureBoxTextColor, System.Int16.MaxValue)
                End If

                ButtonNextSelectTextColor.Visible = True
                ButtonNextSelectTextColor.Enabled = True

            Case CategoryStep.SelectIcon
                EnableControls(False)
                ResetColors()
                HideNextButtons()
                ' Resetting the caption here matters after a failed save: Back then leads to this
                ' step, and the caption must no longer read "&Save".
                ButtonNext.Text = "Next >"
                IconPicker1.Enabled = True
                LabelSelectIcon.ForeColor = Color.Blue
                LabelCategoryIcon.ForeColor = Color.Blue
                LabelIconIndex.ForeColor = Color.Blue
                PictureBoxTextColor.Visible = False
                PictureBoxSelectIcon.Visible = True

                LabelStep.Text = "8 - Choose Icon"
                LabelInstructions.Text = "Choose an icon that will be displayed with this category in all of the programs in this suite. Press Next when ready."
                If _UseBalloonTips Then
                    ToolTip1.Hide(PictureBoxTextColor)
                    Dim message As String = "Choose an icon that will be displayed with this category" _
                    & vbCrLf & "in all of the programs in this suite." _
                     & vbCrLf & "Press Next when ready."

                    ToolTip1.ToolTipTitle = "8 - Choose Icon"
                    ToolTip1.SetToolTip(PictureBoxSelectIcon, message)
                    ToolTip1.Show(message, PictureBoxSelectIcon, System.Int16.MaxValue)
                End If

                ButtonNextSelectIcon.Visible = True
                ButtonNextSelectIcon.Enabled = True

            Case CategoryStep.ReviewAndSave
                ' Opens every field for final edits. EnableControls keeps the Cancel, Next and
                ' Back states it found.
                EnableControls(True)
                ResetColors()
                HideNextButtons()
                ' Back is disabled on the review step and is re-enabled only when validation or
                ' saving fails.
                ButtonBack.Enabled = False

                ' This caption sends the next ButtonNext_Click into its save branch.
                ButtonNext.Text = "&Save"
                LabelAveragingTime.Visible = False
                ProgressBarAverageTime.Visible = False
                PictureBoxSelectIcon.Visible = False
                PictureBoxSave.Visible = True

                LabelStep.Text = "9 - Review and Save"
                LabelInstructions.Text = "Review and make any desired changes. Press Save to create this new category, or you may Cancel and discard all entries."
                If _UseBalloonTips Then
                    ToolTip1.Hide(PictureBoxSelectIcon)
                    Dim message As String = "Review and make any desired changes." _
                   & vbCrLf & "Press Save to create this new category," _
                & vbCrLf & "or you may Cancel and discard all entries."

                    ToolTip1.ToolTipTitle = "9 - Review and Save"
                    ToolTip1.SetToolTip(PictureBoxSave, message)
                    ToolTip1.Show(message, PictureBoxSave, System.Int16.MaxValue)
                End If
        End Select

    End Sub
    Private Sub Initialize()

        Try
            ' If the icon list is empty, the exception is swallowed and the preview stays blank.
            PictureBoxIcon.Image = MainForm.ImageListCategorySmallIcons.Images.Item(0)
        Catch ex As ArgumentOutOfRangeException

        End Try
        ' The item order defines the indices stored as selection methods. PerformStep relies on 1
        ' being Sequential and 2 being Random.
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
        ComboBoxArtistSelectionMethod.SelectedIndex = ArtistSelectionMethod.None
        ComboBoxSelectionMethod.SelectedIndex = SelectionMethod.None
        ' Categories are loaded only if the file exists, giving CategoryExists a list to check. A
        ' failed load only warns, and the panel stays usable.
        If File.Exists(CategoryFile) Then
            If Not LoadCategories() Then
                MessageBox.Show("Warning: Unable to load Categories.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
        ' Syncs the checkbox and the local field with the shared setting. Setting Checked also
        ' runs the CheckedChanged handler.
        If UseBalloonTips Then
            _UseBalloonTips = True
            CheckBoxUseBalloonTips.Checked = True
        Else
            _UseBalloonTips = False
            CheckBoxUseBalloonTips.Checked = False
        End If

        ' Balloon tips fade and animate; PerformStep shows them with a long duration.
        ToolTip1.IsBalloon = True
        ToolTip1.UseFading = True
        ToolTip1.UseAnimation = True
        ToolTip1.Active = True
    End Sub
    Private Function SaveCategory() As Boolean
        ' Null strings become empty strings, so each list always receives a string.
        If String.IsNullOrEmpty(_Description) Then _Description = String.Empty
        If String.IsNullOrEmpty(_Folder) Then _Folder = String.Empty
        If String.IsNullOrEmpty(_CategoryName) Then _CategoryName = String.Empty

        ' Each shared list gets exactly one value, in the same position, so index Count - 1 across
        ' all lists describes the new category. Adding to some lists and not others would misalign
        ' every later index.
        ArtistMinimumRepeatInterval.Add(_ArtistMinimumRepeatInterval)
        GlobalCollections.ArtistSelectionMethod.Add(_ArtistSelectionMethod)
        GlobalCollections.AverageTime.Add(_AverageTime)
        CategoryName.Add(_CategoryName)
        Description.Add(_Description)
        FileCount.Add(_FileCount)
        Folder.Add(_Folder)
        IconIndex.Add(_IconIndex)
        LastSelectedIndex.Add(_LastSelectedIndex)
        MinimumRepeatInterval.Add(_MinimumRepeatInterval)
        GlobalCollections.SelectionMethod.Add(_SelectionMethod)
        TextColor.Add(_TextColor)
        ' StoreCategories writes all the lists out, and its result decides whether the new entries
        ' stay.
        If StoreCategories() Then
            Return True
        Else
            ' The new entries are taken back out of every list so the lists match the file.
            RemoveCategoryAt(CategoryName.Count - 1)
            Return False
        End If

    End Function
    ''' <summary>
    ''' Checks every character of the name against Path.GetInvalidFileNameChars and returns False if
    ''' any match. For example, "Rock/Pop" finds "/" and fails.
    ''' </summary>
    Private Shared Function IsValidName(ByVal name As String) As Boolean
        Dim foundChars As String = ""
        Dim invalidChar As Char

        Dim invalidChars As String = New String(Path.GetInvalidFileNameChars())
        Dim length As Integer = 0
        Dim counter As Integer = 0
        ' The last character index; for an empty name it is -1, the loop never runs, and the
        ' result is True.
        length = name.Length - 1
        Dim string_collection As String = invalidChars
        For counter = 0 To length
            For Each invalidChar In string_collection
                If invalidChar = name.Chars(counter) Then
                    foundChars = foundChars & invalidChar
                End If
            Next
        Next
        If String.IsNullOrEmpty(foundChars) Then
            Return True
        Else : Return False
        End If
    End Function
    ''' <summary>
    ''' Collects every failing rule into one message instead of stopping at the first, shows it
    ''' once, and returns False. The name rules form an ElseIf chain, so only the first failing one
    ''' is reported: ":x" gets the colon message but not the length one.
    ''' </summary>
    Private Function IsValidCategory() As Boolean
        Dim message As String = "This category cannot be saved for the following reasons:" _
        & vbCrLf & vbCrLf
        Dim isIt As Boolean = True

        ' Assume Yes - attempt to disprove it.
        If String.IsNullOrEmpty(_CategoryName) Then
            message &= "Category name cannot be left blank." & vbCrLf
            isIt = False
        ElseIf _CategoryName.StartsWith(":"c) Then
            message &= "Only time and temperature categories can start with a colon." & vbCrLf
            isIt = False
        ElseIf _CategoryName.Length < 3 Then
            message &= "Category name must contain at least 3 characters."
            isIt = False
        ElseIf _CategoryName.Length > 30 Then
            message &= "Category names cannot contain more than 30 characters."
            isIt = False
        ElseIf Not IsValidName(_CategoryName) Then
            message &= "Category name contains illegal characters."
            isIt = False
        End If

        If String.IsNullOrEmpty(_Folder) Then
            message &= "A folder must be selected." & vbCrLf
            isIt = False

        ElseIf Not Directory.Exists(_Folder) Then
            message &= "Folder: " & _Folder & " is not a valid folder." & vbCrLf
            isIt = False
        End If

        If String.IsNullOrEmpty(_CategoryName) Then
            message &= "Category name cannot be blank." & vbCrLf
            isIt = False
        ElseIf CategoryExists(_CategoryName) Then
            message &= "Category name: " & _CategoryName & " is already in use." & vbCrLf
            isIt = False
        End If

        ' A zero count for an existing folder means either averaging was never run or the count
        ' came back empty.
        If _FileCount = 0 And Not String.IsNullOrEmpty(_Folder) And Directory.Exists(_Folder) Then
            message &= "There are no sounds files or time was not averaged." & vbCrLf
            isIt = False
        End If

        ' Files were counted but no average arrived, for example when the Completed event never
        ' reported success.
        If _FileCount > 0 And _AverageTime = 0 Then
            message &= "Time was not averaged or an error occurred." & vbCrLf
            isIt = False
        End If
        If Not isIt Then
            MessageBox.Show(message, g_DisplayProductTitle & " Manager", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Return isIt
    End Function
    ''' <summary>
    ''' Linear scan of the shared names. When nothing matches, the loop ends and the function
    ''' returns its default, False.
    ''' </summary>
    Private Shared Function CategoryExists(ByVal nameToCheck As String) As Boolean
        Dim Index As Integer
        For Index = 0 To CategoryName.Count - 1
            If CategoryName(Index) = nameToCheck Then
                Return True
            End If
        Next Index
    End Function


    ''' <summary>
    ''' Walks only the panel's direct child controls, so controls nested inside containers are not
    ''' touched. The per-step Next buttons are Buttons too, so passing False disables them, and
    ''' PerformStep then re-enables the current one.
    ''' </summary>
    Private Sub EnableControls(ByVal value As Boolean)
        Dim isCancelEnabled As Boolean = ButtonCancel.Enabled
        Dim isNextEnabled As Boolean = ButtonNext.Enabled
        Dim isBackEnabled As Boolean = ButtonBack.Enabled

        For Each ctl As Control In Me.Controls
            If TypeOf (ctl) Is Button Then
                ctl.Enabled = value
            End If
        Next
        For Each ctl As Control In Me.Controls
            If TypeOf (ctl) Is TextBox Then
                ctl.Enabled = value
            End If
        Next
        For Each ctl As Control In Me.Controls
            If TypeOf (ctl) Is ComboBox Then
                ctl.Enabled = value
            End If
        Next
        For Each ctl As Control In Me.Controls
            If TypeOf (ctl) Is NumericUpDown Then
                ctl.Enabled = value
            End If
        Next
        ColorPicker1.Enabled = value
        IconPicker1.Enabled = value
        ' With False, the averaging label and progress bar are hidden; ButtonAverageTime_Click
        ' shows them again.
        LabelAveragingTime.Visible = value
        ProgressBarAverageTime.Visible = value
        ' Restores the three navigation buttons saved above, so toggling the fields never changes
        ' wizard navigation.
        ButtonCancel.Enabled = isCancelEnabled
        ButtonNext.Enabled = isNextEnabled
        ButtonBack.Enabled = isBackEnabled
    End Sub
    ''' <summary>
    ''' Returns button and field-label text to ControlText so PerformStep can color only the current
    ''' step's labels blue.
    ''' </summary>
    Private Sub ResetColors()


        Dim defaultColor As Color = Color.FromKnownColor(KnownColor.ControlText)
        For Each ctl As Control In Me.Controls

            If TypeOf (ctl) Is Button Then
                ctl.ForeColor = defaultColor
            End If
        Next

        LabelFolder.ForeColor = defaultColor
        LabelFileCount.ForeColor = defaultColor
        LabelTextColor.ForeColor = defaultColor
        LabelCategoryIcon.ForeColor = defaultColor
        LabelIconIndex.ForeColor = defaultColor
        LabelColorValue.ForeColor = defaultColor
        LabelSelectIcon.ForeColor = defaultColor
        LabelArtistMinimumRepeatInterval.ForeColor = defaultColor
        LabelArtistSelection.ForeColor = defaultColor
        LabelAverageTime.ForeColor = defaultColor
        LabelCategoryName.ForeColor = defaultColor
        LabelDescription.ForeColor = defaultColor
        LabelMinimumRepeatInterval.ForeColor = defaultColor
        LabelSelectIcon.ForeColor = defaultColor
        LabelSelectionMethod.ForeColor = defaultColor

        LabelAveragingTime.ForeColor = defaultColor
        ' Dark green marks a running wizard; ClearControls sets this label to red while waiting
        ' for Start.
        LabelStep.ForeColor = Color.DarkGreen
        ' Restores the caption that AverageTime_Completed replaces with the result.
        LabelAveragingTime.Text = "Averaging Time"

    End Sub
    ''' <summary>
    ''' Puts the panel back to its state before Start: empty text boxes, first combo items, default
    ''' icon and black color preview, and no step picture boxes shown.
    ''' </summary>
    Private Sub ClearControls()
        For Each ctl As Control In Me.Controls
            If TypeOf (ctl) Is TextBox Then
                ctl.Text = ""
            End If
        Next ctl
        ComboBoxArtistSelectionMethod.SelectedIndex = 0
        ComboBoxSelectionMethod.SelectedIndex = 0
        ' Nothing converts to a Decimal zero here.
        NumericUpDownArtistMinimumRepeatInterval.Value = Nothing
        NumericUpDownMinimumRepeatInterval.Value = Nothing
        LabelStep.ForeColor = Color.Red
        LabelStep.Text = "Press Start to begin --------------------------------------->"
        LabelInstructions.Text = ""
        ' The "&Start" caption makes the next ButtonNext_Click advance from None to step 1 instead
        ' of saving.
        ButtonNext.Text = "&Start"
        ButtonNext.Enabled = True
        ButtonBack.Enabled = False
        ButtonCancel.Enabled = False
        IconPicker1.Initialize()
        PictureBoxIcon.Image = MainForm.ImageListCategorySmallIcons.Images.Item(0)
        LabelIconIndex.Text = "Icon Index 0"
        TextBoxTextColorSolid.BackColor = Color.Black
        TextBoxTextColorText.ForeColor = Color.Black
        ' Matches the black _TextColor that ClearVariables restores.
        TextBoxColorValue.Text = "#FF000000"
        TextBoxTextColorText.Text = "Category Text Sample"
        PictureBoxArtistSelection.Visible = False
        PictureBoxAverageTime.Visible = False
        PictureBoxBrowseFolder.Visible = False
        PictureBoxCategoryName.Visible = False
        PictureBoxDescription.Visible = False
        PictureBoxSave.Visible = False
        PictureBoxSelectIcon.Visible = False
        PictureBoxSelectionMethod.Visible = False
        PictureBoxTextColor.Visible = False

    End Sub
    ''' <summary>
    ''' Nothing gives 0 for the Integer and enum fields. _LastCategoryFolder is kept so the browse
    ''' dialog reopens where it was.
    ''' </summary>
    Private Sub ClearVariables()

        _ArtistMinimumRepeatInterval = Nothing
        _ArtistSelectionMethod = Nothing
        _AverageTime = Nothing
        _CategoryName = ""
        _Description = ""
        _FileCount = Nothing
        _Folder = ""
        _IconIndex = Nothing
        _LastSelectedIndex = Nothing
        _MinimumRepeatInterval = Nothing
        _SelectionMethod = Nothing

        _TextColor = Color.Black
    End Sub
    ''' <summary>
    ''' Hides all eight per-step Next buttons; each PerformStep case then shows only its own.
    ''' ButtonNext itself is left alone.
    ''' </summary>
    Private Sub HideNextButtons()
        ButtonNextSelectFolder.Visible = False
        ButtonNextEditCategoryName.Visible = False
        ButtonNextEnterDescription.Visible = False
        ButtonNextAverageTime.Visible = False
        ButtonNextChooseSelectionMethod.Visible = False
        ButtonNextChooseArtistSelection.Visible = False
        ButtonNextSelectTextColor.Visible = False
        ButtonNextSelectIcon.Visible = False
    End Sub

End Class
