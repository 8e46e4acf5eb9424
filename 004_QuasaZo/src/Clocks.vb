' Edits a clock as plain text in a rich text box, one category name per line. Category names come
' from the CategoryName collection, whose parallel AverageTime, IconIndex, TextColor and FileCount
' collections are read by the same index. Each edit clears the saved flag, recomputes a quick
' total time and asks a timer to rebuild the preview list with running totals. The open, save and
' default-clock routines share LastFileOpened and the _FileSaved flag, and keep LabelMustSave and
' GlobalMethods.AllowExit in step after each load or write. Hourly clocks are named by a
' three-letter day plus a four-digit hour, and Back and Next derive neighbouring names to walk
' through them, while Option Compare Text makes string = and Select Case comparisons in this class
' case-insensitive.
Option Compare Text

Imports System.IO

Partial Friend Class Clocks
    Inherits TaskPanelBase

#Region "Private, Optional, Dim Statements"
    ''' <summary>Prevent creating multiple instance of this form</summary>
    Private Shared PanelInstance As Clocks
    ''' <summary>
    ''' Becomes True at the end of Initialize. TextChanged checks it before starting the estimate
    ''' timer, so the default clock loaded during the first Initialize does not request a preview.
    ''' </summary>
    Private _Initialized As Boolean
    ''' <summary>
    ''' Cleared by every TextChanged and set back to True by the load and save paths. Because
    ''' RichTextBox.LoadFile raises TextChanged, loaders set it True after loading, not before.
    ''' QueryFileSaved reads it to decide whether to prompt.
    ''' </summary>
    Private _FileSaved As Boolean
    ''' <summary>
    ''' Set by OpenFile, OpenHourlyFile, OpenDefaultClock, SaveAsDefaultClock and OpenBrowsedClock,
    ''' and read through the DefaultClockLoaded property.
    ''' </summary>
    Private _DefaultClockLoaded As Boolean
    ''' <summary>
    ''' Set True by OpenFile and OpenHourlyFile when FormatMethods.PrettyPrintClockFileName gives a
    ''' non-empty name for a file that is not the default clock.
    ''' </summary>
    Private _HourlyClockLoaded As Boolean
    ''' <summary>
    ''' Pending-request flag between TextChanged and TimerEstimateTime_Tick. The tick rebuilds the
    ''' preview only when this is set, then clears it and stops the timer, so several edits made
    ''' before one tick lead to a single rebuild.
    ''' </summary>
    Private _RequestEstTime As Boolean

#End Region

#Region "Public Shared Methods"
    ''' <summary>
    ''' Creates the panel on the first call and hands the same object back on every later call, so
    ''' Clear and ResizePanel act on that object.
    ''' </summary>
    Public Shared Function CreateInstance() As Clocks
        If PanelInstance Is Nothing Then
            PanelInstance = New Clocks()
        End If

        Return PanelInstance
    End Function

    ''' <summary>
    ''' Re-runs Initialize on the existing panel, which reloads the category list and context menu
    ''' and then replaces the editor through OpenDefaultClock. Initialize marks the clock saved
    ''' first, so unsaved edits are dropped without a prompt. Does nothing if no panel has been
    ''' created yet.
    ''' </summary>
    Public Shared Sub Clear()
        Try
            If PanelInstance Is Nothing = False Then
                PanelInstance.Initialize()
            End If

        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Makes the panel as wide and tall as the host control. The Resize handler then refits the
    ''' list columns.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If PanelInstance Is Nothing = False Then
            PanelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

#End Region

#Region "Form"

    ''' <summary>
    ''' The first Initialize happens here, once the form's controls exist.
    ''' </summary>
    Private Sub Clocks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Initialize()
    End Sub

    ''' <summary>
    ''' Every column of both list views is refitted to its header text, not to its contents, each
    ''' time the panel is resized.
    ''' </summary>
    Private Sub Clocks_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim I As Integer

        For I = 0 To Me.ListViewCategories.Columns.Count - 1
            Me.ListViewCategories.Columns(I).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Next I

        For I = 0 To Me.ListViewClockPreview.Columns.Count - 1
            Me.ListViewClockPreview.Columns(I).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
        Next I
    End Sub

#End Region

#Region "ButtonNext_Click"

    ''' <summary>
    ''' Moves to the next hourly clock after LastFileOpened, stepping forward one hour at a time
    ''' while no file exists. GetNextFileName cycles through 7 days of 24 names, 168 in all, so the
    ''' limit of 169 steps covers more than a full week. A name that cannot be parsed turns into an
    ''' empty string, and then every later step does too, so the loop runs to the limit and reports
    ''' that nothing was found.
    ''' </summary>
    Private Sub ButtonNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonNext.Click
        Dim fileName As String
        Dim Index As Integer

        fileName = GetNextFileName(LastFileOpened)

        If IO.File.Exists(fileName) Then
            ' The adjacent hour exists, so it opens directly through OpenBrowsedClock, which may
            ' first ask about saving the current clock.
            OpenBrowsedClock(fileName)
        Else
            Index = 0
            Do Until File.Exists(fileName) = True Or Index >= 169
                fileName = GetNextFileName(fileName)
                Index = Index + 1
                ' Lets the form repaint and handle input while the search runs.
                Application.DoEvents()
            Loop
            If Index < 169 Then
                OpenBrowsedClock(fileName)
            Else
                MessageBox.Show("Next Hourly Clock Not Found", CompanyInfo.g_DisplayProductTitle.ToString & " Manager", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

#End Region

#Region "ButtonBack_Click"

    ''' <summary>
    ''' Steps backwards one hour at a time from LastFileOpened, with the same limit of 169 tries as
    ''' the forward search, and opens the first existing clock it meets.
    ''' </summary>
    Private Sub ButtonBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        Dim fileName As String
        Dim Index As Integer

        fileName = GetPreviousFileName(LastFileOpened)

        If File.Exists(fileName) Then
            OpenBrowsedClock(fileName)
        Else
            Index = 0
            ' Dir returns a non-empty name once the candidate file exists, which ends the search.
            Do Until Dir(fileName) <> "" Or Index >= 169
                fileName = GetPreviousFileName(fileName)
                Index = Index + 1
                Application.DoEvents()
            Loop
            If Index < 169 Then
                OpenBrowsedClock(fileName)
            Else
                MessageBox.Show("Previous Hourly Clock Not Found", CompanyInfo.g_DisplayProductTitle.ToString & " Manager", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

#End Region

#Region "ContextMenu"

    ''' <summary>
    ''' Shared Click handler for the category items built by AddCategoriesToContextMenu. The item's
    ''' text, the category name, replaces the current selection and is followed by a line feed,
    ''' which keeps one category per line.
    ''' </summary>
    Private Sub FolderToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        RichTextBoxEdit.SelectedText = sender.ToString & vbLf
    End Sub

    Private Sub ContextMenuCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuCopy.Click
        ' The clipboard is emptied first, so only the selected text is left on it.
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(Me.RichTextBoxEdit.SelectedText)
    End Sub

    Private Sub ContextMenuCut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuCut.Click
        My.Computer.Clipboard.Clear()
        My.Computer.Clipboard.SetText(Me.RichTextBoxEdit.SelectedText)
        ' Removing the selection after copying it makes this a cut. The edit raises TextChanged,
        ' which marks the clock unsaved.
        Me.RichTextBoxEdit.SelectedText = ""
    End Sub

    Private Sub ContextMenuPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContextMenuPaste.Click
        ' Inserts the clipboard text at the caret, replacing any selection.
        RichTextBoxEdit.SelectedText = My.Computer.Clipboard.GetText()
    End Sub

    Private Sub ContextMenuRedo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuRedo.Click
        Me.RichTextBoxEdit.Redo()
    End Sub

    Private Sub ContextMenuUndo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContextMenuUndo.Click
        Me.RichTextBoxEdit.Undo()
    End Sub

#End Region

#Region "Clocks Methods"

    Private Sub ListViewCategories_ItemActivate(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewCategories.ItemActivate
        ' Activating a category inserts its name and a line feed at the caret, which is how a
        ' folder is added to the clock.
        RichTextBoxEdit.SelectedText = ListViewCategories.FocusedItem.Text & vbLf
    End Sub

    Private Sub ListViewCategories_ItemSelectionChanged(ByVal sender As Object, ByVal e As ListViewItemSelectionChangedEventArgs) Handles ListViewCategories.ItemSelectionChanged
        Dim itemText As String

        ' A drag starts as soon as an item becomes selected. DoDragDrop blocks until the drop
        ' ends, and RichTextBoxEdit_DragDrop takes up the text.
        If e.IsSelected = True Then
            itemText = e.Item.Text

            If EnableDragAndDrop = True Then
                If String.IsNullOrEmpty(itemText) = False Then
                    ListViewCategories.DoDragDrop(itemText, DragDropEffects.Copy Or DragDropEffects.Move)
                End If
            End If
        End If
    End Sub

    Private Sub ListViewCategories_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewCategories.MouseEnter
        Dim Location As Point

        Location = New Point(ListViewCategories.Left + 10, ListViewCategories.Height \ 2)

        ' The instruction text mentions drag and drop only when EnableDragAndDrop allows it.
        If EnableDragAndDrop = True Then
            LabelInstructions.Text = "Select and then double-click or drag and drop folder to add to clock in center window."
        Else
            LabelInstructions.Text = "Select and then double-click to add to clock in center window."
        End If

    End Sub

    Private Sub ListViewClockPreview_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles ListViewClockPreview.MouseEnter
        Dim Location As Point = New Point(ListViewClockPreview.Left + 10, ListViewClockPreview.Height \ 2)
        ' The tooltip disappears after 2000 milliseconds.
        ToolTip1.Show("Estimated time for currently loaded clock.", ListViewCategories, Location, 2000)
    End Sub

    Private Sub RichTextBoxEdit_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles RichTextBoxEdit.DragEnter
        If EnableDragAndDrop = True Then
            ' Only text data is accepted, and only as a copy. Anything else gets the no-drop
            ' effect.
            If e.Data.GetDataPresent(DataFormats.Text) = True Then
                e.Effect = DragDropEffects.Copy
            Else
                e.Effect = DragDropEffects.None
            End If
        End If
    End Sub

    Private Sub RichTextBoxEdit_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles RichTextBoxEdit.DragDrop
        If EnableDragAndDrop = True Then
            ' The dropped text gets a trailing line feed, so each dropped category lands on its
            ' own line. It goes in at the current selection rather than at the point of the drop.
            RichTextBoxEdit.SelectedText = e.Data.GetData(DataFormats.Text).ToString & vbLf
        End If
    End Sub

    Private Sub RichTextBoxEdit_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles RichTextBoxEdit.MouseDown
        If EnableDragAndDrop = True Then
            ' Pressing the mouse while some text is selected starts a drag of that text.
            If String.IsNullOrEmpty(RichTextBoxEdit.SelectedText) = False Then
                RichTextBoxEdit.DoDragDrop(RichTextBoxEdit.SelectedText, DragDropEffects.Copy Or DragDropEffects.Move)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change to the editor, programmatic loads included. It marks the clock unsaved,
    ''' enables the editing toolbar buttons, requests the deferred preview and computes a quick
    ''' total time from the text.
    ''' </summary>
    Private Sub RichTextBoxEdit_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBoxEdit.TextChanged
        Dim clockEntry As String
        Dim categoryText As String
        Dim specialCategories() As String = Nothing
        Dim idx As Integer
        Dim res As Integer
        Dim updateTime As String
        Dim Index As Integer
        Dim clockTime As Integer

        Try

            ' Set before anything else, so even a failing estimate leaves the clock marked
            ' unsaved. Callers that load a file reset it afterwards.
            _FileSaved = False
            Call GlobalMethods.AllowExit("Clocks")
            LabelMustSave.Visible = True

            ' An empty editor skips all of this and resets the time label to zero.
            If RichTextBoxEdit.Text <> "" Then
                If LastFileOpened <> "" Then

                    'I removed check to see if file exists because it will have just been
                    'opened and doesn't have to be created. - 04/06/2012
                    MainForm.ToolStripButtonSave.Enabled = True
                End If

                ' Before Initialize finishes, no preview is requested. After that, the request is
                ' picked up by TimerEstimateTime_Tick.
                If _Initialized = True Then
                    _RequestEstTime = True
                    TimerEstimateTime.Start()
                End If

                MainForm.ToolStripButtonSaveAs.Enabled = True
                MainForm.LinkLabelSaveDefaultClock.Enabled = True
                MainForm.LinkLabelSaveHourlyClock.Enabled = True

                MainForm.ToolStripButtonSelectAll.Enabled = True

                MainForm.ToolStripButtonRedo.Enabled = True
                MainForm.ToolStripButtonUndo.Enabled = True

                ' The text is cut into lines at each line feed. The loop stops at the first empty
                ' line, where the line feed sits at position 0, or when no line feed is left. Each
                ' pass grows specialCategories first, so leaving through Exit Do leaves the last
                ' slot as Nothing. Example: News, line feed, Sports, line feed, Weather gives
                ' News, Sports and Nothing, so a final line with no trailing line feed is not
                ' counted in this estimate.
                If CategoryName.Count > 0 Then
                    clockEntry = RichTextBoxEdit.Text

                    Index = 0
                    Do While Len(clockEntry) <> 0
                        ReDim Preserve specialCategories(Index)

                        res = clockEntry.IndexOf(ControlChars.Lf)

                        If res <= 0 Then
                            Exit Do
                        Else
                            If clockEntry.Substring(0, res) = " " Then
                            Else
                                specialCategories(Index) = clockEntry.Substring(0, res)
                                clockEntry = clockEntry.Substring(res + 1)
                                Index += 1
                            End If
                        End If
                        Application.DoEvents()
                    Loop

                    clockTime = 0

                    'specialCategories is declared as a string array and holds all of the folders
                    'in the clock. The number of folders is equal to the upper bound of 
                    'specialCategories, which is assigned to the total variable.
                    Dim total As Integer = specialCategories.Length - 1
                    ' Times has one slot per entry of specialCategories. Each non-empty entry is
                    ' compared with CategoryName after both are trimmed and lower-cased, and the
                    ' first match adds that category's AverageTime to clockTime. Example: News at
                    ' 120 and Sports at 300 give clockTime 420.
                    Dim Times(total) As Integer
                    For idx = 0 To total
                        'This loop goes through the main array, categoryName, checking for a match
                        'of each item in the specialCategories array. 
                        For Index = 0 To CategoryName.Count - 1
                            If String.IsNullOrEmpty(specialCategories(idx)) = False Then
                                updateTime = specialCategories(idx).Trim.ToLower
                                categoryText = CategoryName.Item(Index).Trim.ToLower
                                If updateTime = categoryText Then
                                    'Once found, set Times(idx) to the average time from categories dialog
                                    'for the category that matched in specialCategories(idx)
                                    Times(idx) = GlobalCollections.AverageTime.Item(Index)

                                    'Add time for folder to total clock time
                                    clockTime += Times(idx)

                                    'Break out of the loop comparing categoryName to specialCategories(idx)
                                    'since found. Continue on with next folder in clock.
                                    Exit For
                                End If
                            End If
                            ' DoEvents keeps the form responsive while the nested loops run.
                            Application.DoEvents()
                        Next
                        Application.DoEvents()
                    Next
                End If

                Me.ToolStripStatusLabelTime.Enabled = True
                ' Shows the quick total, which stays 0 when there are no categories. The preview
                ' built later by the timer overwrites this label with its own total.
                Me.ToolStripStatusLabelTime.Text = FormatMethods.FormatLongTime(clockTime)
            Else
                Me.ToolStripStatusLabelTime.Text = "00:00:00"
                Me.ToolStripStatusLabelTime.Enabled = False
            End If

        Catch ex As NullReferenceException
            ' Any failure during the estimate leaves the time label disabled at zero. The text and
            ' the unsaved flag are kept.
            Me.ToolStripStatusLabelTime.Enabled = False
            Me.ToolStripStatusLabelTime.Text = "00:00:00"

        Catch ex As Exception
            Me.ToolStripStatusLabelTime.Enabled = False
            Me.ToolStripStatusLabelTime.Text = "00:00:00"
        End Try

    End Sub

    Private Sub RichTextBoxEdit_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBoxEdit.SelectionChanged

        ' Cut, Copy and Delete on the main toolbar are enabled only while some text is selected.
        If Me.RichTextBoxEdit.SelectionLength > 0 Then
            MainForm.ToolStripButtonCut.Enabled = True
            MainForm.ToolStripButtonCopy.Enabled = True
            MainForm.ToolStripButtonDelete.Enabled = True
        Else
            MainForm.ToolStripButtonCut.Enabled = False
            MainForm.ToolStripButtonCopy.Enabled = False
            MainForm.ToolStripButtonDelete.Enabled = False
        End If
    End Sub

    Private Sub TimerEstimateTime_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerEstimateTime.Tick
        ' Acts only when TextChanged has left a request. The timer is stopped before the rebuild,
        ' so it does not fire again until the next edit starts it.
        If _RequestEstTime = True Then
            _RequestEstTime = False
            TimerEstimateTime.Stop()
            DisplayClockPreview()
        End If


    End Sub

    ''' <summary>
    ''' Setting True also re-allows exit and hides LabelMustSave. Setting False only stores the flag
    ''' and leaves the label and exit state as they were.
    ''' </summary>
    Friend Property FileSaved() As Boolean
        Get
            Return _FileSaved
        End Get
        Set(ByVal value As Boolean)
            _FileSaved = value
            If value = True Then

                Call GlobalMethods.AllowExit(True)
                LabelMustSave.Visible = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' Plain accessor. The loaders write the field directly, so no side effects run when a file is
    ''' loaded.
    ''' </summary>
    Friend Property DefaultClockLoaded() As Boolean
        Get
            Return _DefaultClockLoaded
        End Get
        Set(ByVal value As Boolean)
            _DefaultClockLoaded = value
        End Set
    End Property

    Friend Property HourlyClockLoaded() As Boolean
        Get
            Return _HourlyClockLoaded
        End Get
        Set(ByVal value As Boolean)
            _HourlyClockLoaded = value
        End Set
    End Property

    ''' <summary>
    ''' Lets the user pick a .clk file in ClocksFolder, loads it as plain text and classifies it as
    ''' the default clock, an hourly clock with Back and Next enabled, or an ordinary clock.
    ''' Cancelling the dialog leaves through Exit Function, which returns the Boolean default False.
    ''' A missing file returns True after clearing the header and LastFileOpened, and other errors
    ''' are logged and return False.
    ''' </summary>
    Friend Function OpenFile() As Boolean
        Dim fileSelected As String

        Try

            'Clear Status Strip
            Me.ToolStripStatusLabelFileName.Enabled = False
            ' Placeholder until one of the branches below writes the shortened path.
            Me.ToolStripStatusLabelFileName.Text = "00:00"

            OpenFileDialog1.InitialDirectory = ClocksFolder

            OpenFileDialog1.FileName = ""

            OpenFileDialog1.Title = "Open Clock File"
            OpenFileDialog1.ShowReadOnly = False
            OpenFileDialog1.CheckPathExists = True
            OpenFileDialog1.Filter = "Clock Files (*.clk)|*.clk"

            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                fileSelected = OpenFileDialog1.FileName
            Else
                Exit Function
            End If

            ' LoadFile raises TextChanged, which clears _FileSaved, so the saved state is restored
            ' only after this call.
            Me.RichTextBoxEdit.LoadFile(fileSelected, RichTextBoxStreamType.PlainText)

            _FileSaved = True
            Call GlobalMethods.AllowExit(True)
            LabelMustSave.Visible = False
            LastFileOpened = fileSelected

            ' The default-clock test comes first, so it wins over the hourly-name test for the
            ' same file.
            If GlobalMethods.IsFileDefaultClock(fileSelected) Then
                Me.ButtonBack.Enabled = False
                Me.ButtonNext.Enabled = False
                Me.TextBoxEditHeader.Text = "Default.clk"
                _HourlyClockLoaded = False
                _DefaultClockLoaded = True
                Me.ToolStripStatusLabelFileName.Text = Shortener.PathShortener(fileSelected, 80)
            ElseIf FormatMethods.PrettyPrintClockFileName(fileSelected) <> "" Then
                Me.ButtonBack.Enabled = True
                Me.ButtonNext.Enabled = True
                Me.TextBoxEditHeader.Text = FormatMethods.PrettyPrintClockFileName(fileSelected)
                _HourlyClockLoaded = True
                _DefaultClockLoaded = False
                Me.ToolStripStatusLabelFileName.Text = Shortener.PathShortener(fileSelected, 80)
            Else
                Me.ButtonBack.Enabled = False
                Me.ButtonNext.Enabled = False
                Me.TextBoxEditHeader.Text = Path.GetFileName(fileSelected)
                _HourlyClockLoaded = False
                _DefaultClockLoaded = False
                Me.ToolStripStatusLabelFileName.Text = Shortener.PathShortener(fileSelected, 80)
            End If

            ' Puts the caret at the start of the loaded text.
            RichTextBoxEdit.SelectionStart = 0

            Return True

        Catch ex As FileNotFoundException
            MessageBox.Show("File Not Found", CompanyInfo.g_DisplayProductTitle.ToString & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LastFileOpened = ""
            Me.ToolStripStatusLabelFileName.Text = ""
            Me.TextBoxEditHeader.Text = "No File is Loaded"
            Me.ButtonBack.Enabled = False
            Me.ButtonNext.Enabled = False
            ' A missing file still counts as handled for the caller and returns True.
            Return True

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "OpenFile", ex.Message)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Writes the editor to LastFileOpened and keeps the previous version as a .bak file beside it.
    ''' With no file open, it returns True without writing.
    ''' </summary>
    Friend Function SaveFile() As Boolean
        Dim fileSelected As String
        Dim backupPath As String
        Dim xStreamWriter As StreamWriter = Nothing

        Try


            If String.IsNullOrEmpty(LastFileOpened) Then
                Return True
            End If

            fileSelected = LastFileOpened

            ' If there is a currently opened file, create a backup copy, deleting first if there already is a backup.
            If File.Exists(fileSelected) Then
                ' The backup name keeps the folder and base name and swaps the extension, so
                ' C:\Clocks\Mon0900.clk becomes C:\Clocks\Mon0900.bak. An older backup is deleted
                ' first because RenameFile throws when the target name already exists.
                backupPath = Path.GetDirectoryName(fileSelected) & "\" & Path.GetFileNameWithoutExtension(fileSelected) & ".bak"

                If File.Exists(backupPath) Then
                    File.Delete(backupPath)
                End If

                My.Computer.FileSystem.RenameFile(fileSelected, Path.GetFileName(backupPath))
            End If

            ' The original name is free after the rename, so the writer creates a new file. If the
            ' write then fails, the earlier contents survive only in the .bak file.
            xStreamWriter = New StreamWriter(fileSelected)

            ' Lines are split on line feeds and each is written with WriteLine, so every element,
            ' the last one included, ends with the writer's newline.
            Dim outlines() As String = Split(RichTextBoxEdit.Text, vbLf)
            Dim Index As Integer
            For index = 0 To outlines.Length - 1
                xStreamWriter.WriteLine(outlines(index))
            Next

            xStreamWriter.Flush()

            'Once saved, no need to warn that file needs to be saved
            _FileSaved = True
            Call GlobalMethods.AllowExit(True)
            LabelMustSave.Visible = False
            ' Save stays disabled until TextChanged enables it again on the next edit.
            MainForm.ToolStripButtonSave.Enabled = False

            LastFileOpened = fileSelected

            Return True

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "SaveFile", ex.Message)
            Return False

        Finally
            If xStreamWriter Is Nothing = False Then
                ' Closing in Finally releases the file even when the write fails.
                xStreamWriter.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Asks for a new name and writes the editor there without making a backup. Cancel returns
    ''' False. Unlike SaveFile, it leaves the Save button and the editor header as they are, but the
    ''' new path becomes LastFileOpened, so later saves go there.
    ''' </summary>
    Friend Function SaveFileAs() As Boolean
        Dim fileSelected As String
        Dim xStreamWriter As StreamWriter = Nothing

        Try

            SaveFileDialog1.InitialDirectory = ClocksFolder

            SaveFileDialog1.FileName = ""

            SaveFileDialog1.Title = "Save As..."
            SaveFileDialog1.CheckPathExists = True
            SaveFileDialog1.Filter = "Clock Files (*.clk)|*.clk"

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Return False
            Else
                fileSelected = SaveFileDialog1.FileName
            End If

            'If fileSelected cannot be created or updated for Read/Write access, then calls the
            'catch section of this try block.
            xStreamWriter = New StreamWriter(fileSelected)

            ' Place each line of RichTextBox in an array so know when reaches
            'last line to prevent extra line termination being written.
            Dim outlines() As String = Split(RichTextBoxEdit.Text, vbLf)
            Dim Index As Integer
            For index = 0 To outlines.Length - 1
                xStreamWriter.WriteLine(outlines(index))
            Next

            xStreamWriter.Flush()

            'Write file name to form
            LastFileOpened = fileSelected

            _FileSaved = True
            Call GlobalMethods.AllowExit(True)
            LabelMustSave.Visible = False

            Me.ToolStripStatusLabelFileName.Text = Shortener.PathShortener(fileSelected, 80)

            Return True

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "SaveFileAs", ex.Message)
            Return False

        Finally
            If xStreamWriter Is Nothing = False Then
                xStreamWriter.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Runs the same backup-then-write sequence as SaveFile and is used by OpenBrowsedClock before
    ''' it switches clocks. The text is written in one piece with Write instead of line by line.
    ''' </summary>
    Friend Function SaveOpenedFile() As Boolean
        Dim fileSelected As String
        Dim backupPath As String
        Dim xStreamWriter As StreamWriter = Nothing

        Try

            If String.IsNullOrEmpty(LastFileOpened) Then
                Return True
            End If

            fileSelected = LastFileOpened

            ' If there is a currently opened file, create a backup copy, deleting first if there already is a backup.
            If File.Exists(fileSelected) Then
                backupPath = Path.GetDirectoryName(fileSelected) & "\" & Path.GetFileNameWithoutExtension(fileSelected) & ".bak"

                If File.Exists(backupPath) Then
                    File.Delete(backupPath)
                End If

                My.Computer.FileSystem.RenameFile(fileSelected, Path.GetFileName(backupPath))
            End If

            ' False means the file is overwritten, not appended to.
            xStreamWriter = New StreamWriter(fileSelected, False)
            ' Written verbatim, so the RichTextBox's line feeds stay as they are and nothing is
            ' added after the last line. SaveFile, in contrast, ends every line with the writer's
            ' newline.
            xStreamWriter.Write(RichTextBoxEdit.Text)
            xStreamWriter.Flush()

            'Once saved, no need to warn that file needs to be saved
            _FileSaved = True
            Call GlobalMethods.AllowExit(True)
            LabelMustSave.Visible = False
            MainForm.ToolStripButtonSave.Enabled = False

            LastFileOpened = fileSelected

            Return True

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "SaveOpenedFile", ex.Message)
            Return False

        Finally
            If xStreamWriter Is Nothing = False Then
                xStreamWriter.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Loads DefaultClockFile into the editor, then reads it again to check every category line
    ''' against CategoryName. Returns False when there are no categories, when the file is missing,
    ''' when a line names no known category, or when the file has no line to check.
    ''' </summary>
    Friend Function LoadDefaultClockFile() As Boolean
        Dim fileLine As String
        Dim fileSelected As String
        Dim lineCount As Integer
        Dim ignoreIdx As Integer
        Dim allClear As Boolean = True

        Dim xStreamReader As StreamReader = Nothing

        Try

            'If there are no categories then all folders in clock will be invalid.
            'And if that's all that is in the clock then edit box would be empty
            'when open it. If close a clock with folders, default clock would be
            'loaded. So to avoid this problem, exit if no categories.
            If CategoryName.Count <= 0 Then
                Return False
            End If

            'Status Strip
            Me.ToolStripStatusLabelTime.Enabled = False
            ' Resets the time label before loading. The TextChanged raised by the load then
            ' recomputes it.
            Me.ToolStripStatusLabelTime.Text = "00:00"

            fileSelected = DefaultClockFile

            If IO.File.Exists(fileSelected) Then
                ' The editor shows the file before it is validated, so even a False result leaves
                ' the default clock text, LastFileOpened and the header in place.
                Me.RichTextBoxEdit.LoadFile(fileSelected, RichTextBoxStreamType.PlainText)

                _FileSaved = True
                Call GlobalMethods.AllowExit(True)
                LabelMustSave.Visible = False

                LastFileOpened = fileSelected
                Me.ToolStripStatusLabelFileName.Text = Shortener.PathShortener(fileSelected, 80)
                Me.TextBoxEditHeader.Text = "Default Clock"
                Me.ButtonBack.Enabled = False
                Me.ButtonNext.Enabled = False

                RichTextBoxEdit.SelectionStart = 0

                'Check to be sure that all of the categories in the file exist in the categories dialog
                xStreamReader = New StreamReader(fileSelected)
                lineCount = 0
                ' Here allClear means the current line matched no category. It starts True,
                ' becomes False on a match, and its value after the loop decides the result. A
                ' file made only of skipped lines keeps it True and returns False.
                allClear = True
                Do Until xStreamReader.EndOfStream
                    fileLine = xStreamReader.ReadLine()
                    If fileLine.StartsWith(" ") Or fileLine.StartsWith("'") Or fileLine.StartsWith(";") Or _
                       fileLine.StartsWith("#") Or (String.IsNullOrEmpty(fileLine) = True) Then
                        'Ignore any indented lines (used to remove folder from clock temporarily),
                        'Ignore the folder if one line starts with a single quote,
                        ';;; This is comment line
                        '###Ignore folder if one line starts with a pound sign
                    Else
                        fileLine = fileLine.TrimEnd
                        ' The comparison is case-insensitive. Once a match is found, Exit For
                        ' keeps allClear False; otherwise the last failed comparison leaves it
                        ' True. Example: with categories News and Sports, the line sports matches
                        ' on the second pass.
                        For ignoreIdx = 0 To CategoryName.Count - 1
                            If CategoryName(ignoreIdx).ToLower = fileLine.ToLower Then
                                allClear = False
                                Exit For
                            Else
                                allClear = True
                            End If
                        Next
                        If allClear = True Then
                            'If restoring backup files, then don't show any messages
                            If Restoring = True Then
                                Exit Do
                            End If

                            MessageBox.Show("An invalid category '" & fileLine & "' has been detected." & vbCrLf & vbCrLf & _
                                            "Please check Default Clock: " & fileSelected & " for errors, or run Maintain Categories." & vbCrLf, _
                                            CompanyInfo.g_DisplayProductTitle.ToString & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Do
                        Else
                            lineCount += 1
                        End If
                    End If
                    Application.DoEvents()
                Loop
            End If

            ' allClear is True here for a missing file, an unknown category, or a file with no
            ' line to check. Because the loop stops at the first unknown line, reaching the end
            ' with False means every checked line matched.
            If allClear = True Then
                Return False
            End If
            Return True

        Catch ex As FileNotFoundException
            ErrorLog.LogError(" Manager", "LoadDefaultClockFile", ex.Message)
            Return False

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "LoadDefaultClockFile", ex.Message)
            Return False
        Finally
            If xStreamReader Is Nothing = False Then
                xStreamReader.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Cancel keeps the current clock and still returns True, as does Yes when the save is cancelled
    ''' or fails. Otherwise Yes and No both clear the editor and try to load the default clock.
    ''' </summary>
    Friend Function OpenDefaultClock() As Boolean
        Dim result As DialogResult

        Try

            ' With an empty editor or an already saved clock, this returns No without a prompt, so
            ' the editor is replaced straight away.
            result = QueryFileSaved()

            Select Case result
                Case DialogResult.Cancel

                    ' -Cancel-     - Do not exit until file has been saved
                    Return True

                Case DialogResult.Yes

                    ' -YES-        - Save the currently opened file; a cancelled or failed save keeps it
                    If Not SaveFileAs() Then Return True

                    ' Clearing the editor raises TextChanged, which marks the empty editor
                    ' unsaved. LoadDefaultClockFile resets that when it finds the file.
                    RichTextBoxEdit.Text = ""
                    Me.TextBoxEditHeader.Text = "No File is Loaded"
                    Me.ButtonBack.Enabled = False
                    Me.ButtonNext.Enabled = False

                    'Check for default file. If present load it, otherwise let user know to set one up.
                    If LoadDefaultClockFile() = True Then
                        _DefaultClockLoaded = True
                        Me.ToolStripStatusLabelFileName.Text = Shortener.PathShortener(DefaultClockFile, 80)
                        Me.TextBoxEditHeader.Text = "Default Clock"
                        Me.ButtonBack.Enabled = False
                        Me.ButtonNext.Enabled = False
                        RichTextBoxEdit.SelectionStart = 0
                    Else
                        'If can't find it, a message was sent by the function so don't duplicate it here.
                        _DefaultClockLoaded = False
                        Me.ButtonBack.Enabled = False
                        Me.ButtonNext.Enabled = False
                    End If

                Case DialogResult.No

                    ' -NO-         - Exit without saving

                    RichTextBoxEdit.Text = ""
                    Me.TextBoxEditHeader.Text = "No File is Loaded"
                    Me.ButtonBack.Enabled = False
                    Me.ButtonNext.Enabled = False

                    'Check for default file. If present load it, otherwise let user know to set one up.
                    If LoadDefaultClockFile() = True Then
                        _DefaultClockLoaded = True
                        Me.ToolStripStatusLabelFileName.Text = Shortener.PathShortener(DefaultClockFile, 80)
                        Me.TextBoxEditHeader.Text = "Default Clock"
                        Me.ButtonBack.Enabled = False
                        Me.ButtonNext.Enabled = False
                    Else
                        'If can't find it, a message was sent by the function so don't duplicate it here.
                        _DefaultClockLoaded = False
                        Me.ButtonBack.Enabled = False
                        Me.ButtonNext.Enabled = False
                    End If

            End Select

            ' Any answer other than Cancel reaches this point and returns True, whether or not a
            ' default clock was loaded.
            Return True

        Catch ex As Exception
            MessageBox.Show("Error Opening Default Clock: " & ex.Message, CompanyInfo.g_DisplayProductTitle.ToString & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Asks for confirmation, then writes the editor to DefaultClockFile through
    ''' SaveDefaultClockFile and shows the clock as the default. Answering No changes nothing and
    ''' still returns True.
    ''' </summary>
    Friend Function SaveAsDefaultClock() As Boolean
        Dim result As DialogResult

        Try

            result = MessageBox.Show("Are you sure that you want to save the currently loaded clock as the default clock.", _
                                     "Save as Default Clock", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If result = Windows.Forms.DialogResult.Yes Then
                SaveDefaultClockFile()
                MessageBox.Show("The currently loaded clock has been saved as the default clock.", "File Saved as Default Clock", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)

                _DefaultClockLoaded = True
                Me.TextBoxEditHeader.Text = "Default Clock"
                Me.ToolStripStatusLabelFileName.Text = Shortener.PathShortener(DefaultClockFile, 80)
            End If

            Return True

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "SaveAsDefaultClock", ex.Message)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Uses the same backup and line-by-line write as SaveFile, but always writes to
    ''' DefaultClockFile. That path then becomes LastFileOpened, so a later SaveFile also writes to
    ''' the default clock.
    ''' </summary>
    Friend Function SaveDefaultClockFile() As Boolean
        Dim fileSelected As String
        Dim backupPath As String
        Dim xStreamWriter As StreamWriter = Nothing

        Try

            fileSelected = DefaultClockFile

            ' If there is a currently opened file, create a backup copy, deleting first if there already is a backup.
            If File.Exists(fileSelected) Then
                backupPath = Path.GetDirectoryName(fileSelected) & "\" & Path.GetFileNameWithoutExtension(fileSelected) & ".bak"

                If File.Exists(backupPath) Then
                    File.Delete(backupPath)
                End If

                My.Computer.FileSystem.RenameFile(fileSelected, Path.GetFileName(backupPath))
            End If

            xStreamWriter = New StreamWriter(fileSelected, False)

            Dim outlines() As String = Split(RichTextBoxEdit.Text, vbLf)
            Dim Index As Integer
            For index = 0 To outlines.Length - 1
                xStreamWriter.WriteLine(outlines(index))
            Next

            xStreamWriter.Flush()

            'Once saved, no need to warn that file needs to be saved
            _FileSaved = True
            MainForm.ToolStripButtonSave.Enabled = False
            Call GlobalMethods.AllowExit(True)
            LabelMustSave.Visible = False

            LastFileOpened = fileSelected

            Return True

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "SaveDefaultClockFile", ex.Message)
            Return False

        Finally
            If xStreamWriter Is Nothing = False Then
                xStreamWriter.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Resets the unsaved state without writing any file.
    ''' </summary>
    Friend Sub HourlyClocksSaved()
        _FileSaved = True
        Call GlobalMethods.AllowExit(True)
        LabelMustSave.Visible = False
    End Sub

#End Region

#Region "Private Subs and Functions"

    ''' <summary>
    ''' Order matters here. The image list is attached before PopulateListView sets ImageIndex
    ''' values, and the clock is marked saved so that QueryFileSaved in OpenDefaultClock returns No
    ''' without prompting. _Initialized is set last, so on the first run the default clock's load
    ''' does not start the estimate timer.
    ''' </summary>
    Private Sub Initialize()
        ListViewCategories.SmallImageList = MainForm.ImageListCategorySmallIcons
        ListViewClockPreview.SmallImageList = MainForm.ImageListCategorySmallIcons
        PopulateListView()
        AddCategoriesToContextMenu()
        _FileSaved = True
        Call GlobalMethods.AllowExit(True)
        LabelMustSave.Visible = False

        OpenDefaultClock()

        _Initialized = True

    End Sub

    ''' <summary>
    ''' Returns the first index whose name equals categoryText, or -1 when none does. Option Compare
    ''' Text makes the match case-insensitive, but surrounding spaces still count.
    ''' </summary>
    Private Shared Function GetCategoryIndex(ByVal categoryText As String) As Integer
        Dim index As Integer

        For index = 0 To CategoryName.Count - 1
            If categoryText = CategoryName.Item(index) Then
                Return index
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Builds one row per category from the parallel collections: icon, colour, file count and
    ''' average time. The #,# format shows 1234 as 1,234 and shows a count of 0 as an empty cell.
    ''' </summary>
    Private Sub PopulateListView()
        ListViewCategories.Items.Clear()
        Dim index As Integer
        Dim item As ListViewItem

        For index = 0 To CategoryName.Count - 1
            item = ListViewCategories.Items.Add(CategoryName.Item(index))
            item.ImageIndex = IconIndex(index)
            item.ForeColor = TextColor(index)
            item.SubItems.Add(FileCount(index).ToString("#,#"))
            item.SubItems.Add(FormatMethods.FormatShortTime(GlobalCollections.AverageTime(index)))
        Next

    End Sub

    ''' <summary>
    ''' Case-insensitive through Option Compare Text. When no name matches, the function ends
    ''' without a Return and yields the Boolean default False.
    ''' </summary>
    Private Shared Function CategoryExists(ByVal categoryText As String) As Boolean
        Dim idx As Integer

        For idx = 0 To CategoryName.Count - 1
            If CategoryName.Item(idx) = categoryText Then
                Return True
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns No when nothing would be lost: an empty editor, which also resets the unsaved state,
    ''' or a clock already saved. Otherwise it asks Yes, No or Cancel. Callers treat No as leave to
    ''' discard the editor, Yes as save first and Cancel as keep the current clock.
    ''' </summary>
    Public Function QueryFileSaved() As DialogResult
        Dim result As String
        Dim prompt As DialogResult

        If String.IsNullOrEmpty(RichTextBoxEdit.Text) = True Then
            _FileSaved = True
            Call GlobalMethods.AllowExit(True)
            LabelMustSave.Visible = False

            Return DialogResult.No
        End If

        If _FileSaved = False Then
            ' The currently opened clock has not been saved. Do you want to save it now?
            result = "The current file has not been saved." & vbCrLf & "Do you want to save it now?"
            prompt = MessageBox.Show(result, "File Not Saved", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        ElseIf _FileSaved = True Then
            prompt = DialogResult.No
        End If

        Return prompt

    End Function

    ''' <summary>
    ''' Derives the next hour's clock name from a name like Mon0900.clk. The first three characters
    ''' are the day, the rest is read with Val, and 100 is added. Example: Mon0900 gives 1000 and
    ''' Mon1000.clk, while Mon0800 gives 900, padded to 0900. Past 2300 the hour wraps to 0000 and
    ''' the day advances, so Sun2300 gives Mon0000. A successful result is placed in ClocksFolder,
    ''' whatever folder the input came from.
    ''' </summary>
    Private Shared Function GetNextFileName(ByVal fileName As String) As String
        Dim day As String
        Dim timeEntry As String
        Dim dayEntry As String
        Dim clockHour As String

        Try

            day = Path.GetFileNameWithoutExtension(fileName)

            dayEntry = day.Substring(0, 3)
            timeEntry = day.Substring(3)

            ' Str puts a space before positive numbers, hence the Trim. Val ignores the leading
            ' zeros of the hour.
            clockHour = Str(Val(timeEntry) + 100).Trim

            If clockHour.Length = 3 Then
                clockHour = "0" & clockHour
            ElseIf clockHour = "0" Then
                clockHour = "0000"
            ElseIf Val(clockHour) > 2300 Then
                clockHour = "0000"

                ' Only a recognised day can roll over, and it is written capitalised. Any other
                ' three letters give an empty string, as does a name shorter than three characters
                ' through the caught exception.
                Select Case LCase(dayEntry)
                    Case "mon"
                        dayEntry = "Tue"
                    Case "tue"
                        dayEntry = "Wed"
                    Case "wed"
                        dayEntry = "Thu"
                    Case "thu"
                        dayEntry = "Fri"
                    Case "fri"
                        dayEntry = "Sat"
                    Case "sat"
                        dayEntry = "Sun"
                    Case "sun"
                        dayEntry = "Mon"
                    Case Else
                        Return ""
                End Select
            End If

            Return ClocksFolder & "\" & dayEntry & clockHour & ".clk"

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "GetNextFileName", ex.Message)
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Works in reverse of GetNextFileName by subtracting 100 from the hour. Example: Tue1000 gives
    ''' 900, padded to Tue0900, and Tue0100 gives 0, written as 0000. Tue0000 gives -100, which
    ''' wraps to 2300 on the previous day, giving Mon2300.
    ''' </summary>
    Private Shared Function GetPreviousFileName(ByVal fileName As String) As String
        Dim day As String
        Dim timeEntry As String
        Dim dayEntry As String
        Dim clockHour As String

        Try

            day = Path.GetFileNameWithoutExtension(fileName)

            dayEntry = day.Substring(0, 3)
            timeEntry = day.Substring(3)

            ' Trim removes the space Str puts before non-negative values. A negative result keeps
            ' its minus sign and is caught by the below-zero branch.
            clockHour = Trim(Str(Val(timeEntry) - 100))

            If Len(clockHour) = 3 Then
                clockHour = "0" & clockHour
            ElseIf clockHour = "0" Then
                clockHour = "0000"
            ElseIf Val(clockHour) < 0 Then
                clockHour = "2300"

                Select Case LCase(dayEntry)
                    Case "mon"
                        dayEntry = "Sun"
                    Case "tue"
                        dayEntry = "Mon"
                    Case "wed"
                        dayEntry = "Tue"
                    Case "thu"
                        dayEntry = "Wed"
                    Case "fri"
                        dayEntry = "Thu"
                    Case "sat"
                        dayEntry = "Fri"
                    Case "sun"
                        dayEntry = "Sat"
                    Case Else
                        Return ""
                End Select
            End If

            Return ClocksFolder & "\" & dayEntry & clockHour & ".clk"

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "GetPreviousFileName", ex.Message)
            Return ""

        End Try

    End Function

    ''' <summary>
    ''' Switches the editor to a clock found by Back or Next, asking first about unsaved changes.
    ''' Yes saves the current text to its own file with SaveOpenedFile, with no dialog, and stops if
    ''' that fails. No discards the text, and Cancel keeps it and returns False. The new file is
    ''' marked saved afterwards because loading it raised TextChanged.
    ''' </summary>
    Private Function OpenBrowsedClock(ByVal fileName As String) As Boolean

        Try

            Select Case Me.QueryFileSaved()
                Case DialogResult.Yes

                    'Save current file before opening browsed file; a failed save keeps it open
                    If Not Me.SaveOpenedFile() Then Return False
                    Me.OpenHourlyFile(fileName)
                    _FileSaved = True
                    Call GlobalMethods.AllowExit(True)
                    LabelMustSave.Visible = False
                    _DefaultClockLoaded = False


                Case DialogResult.No
                    'Open the browsed file without file being saved
                    Me.OpenHourlyFile(fileName)
                    _FileSaved = True
                    Call GlobalMethods.AllowExit(True)
                    LabelMustSave.Visible = False
                    _DefaultClockLoaded = False

                Case DialogResult.Cancel
                    'Keep the current clock open
                    Return False

            End Select
            ' Reached only for Yes and No. LastFileOpened is set here so the next Back or Next
            ' steps from this file.
            RichTextBoxEdit.ReadOnly = False
            LastFileOpened = fileName
            Return True

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "OpenBrowsedFileName", ex.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Loads a file and sets the header, status strip and Back/Next buttons with the same three-way
    ''' classification as OpenFile, but leaves the saved flag to the caller. A missing file shows a
    ''' message, clears LastFileOpened and returns True.
    ''' </summary>
    Private Function OpenHourlyFile(ByVal fileName As String) As Boolean

        Try

            'Status Strip
            Me.ToolStripStatusLabelTime.Enabled = False
            Me.ToolStripStatusLabelTime.Text = "00:00"

            Me.RichTextBoxEdit.LoadFile(fileName, RichTextBoxStreamType.PlainText)

            LastFileOpened = fileName

            If GlobalMethods.IsFileDefaultClock(fileName) Then
                Me.ButtonBack.Enabled = False
                Me.ButtonNext.Enabled = False
                Me.TextBoxEditHeader.Text = "Default.clk"
                _HourlyClockLoaded = False
                _DefaultClockLoaded = True
                Me.ToolStripStatusLabelFileName.Text = Shortener.PathShortener(fileName, 80)
            ElseIf FormatMethods.PrettyPrintClockFileName(fileName) <> "" Then
                Me.ButtonBack.Enabled = True
                Me.ButtonNext.Enabled = True
                Me.TextBoxEditHeader.Text = FormatMethods.PrettyPrintClockFileName(fileName)
                _HourlyClockLoaded = True
                _DefaultClockLoaded = False
                Me.ToolStripStatusLabelFileName.Text = Shortener.PathShortener(fileName, 80)
            Else
                Me.ButtonBack.Enabled = False
                Me.ButtonNext.Enabled = False
                Me.TextBoxEditHeader.Text = Path.GetFileName(fileName)
                _HourlyClockLoaded = False
                _DefaultClockLoaded = False
                Me.ToolStripStatusLabelFileName.Text = Shortener.PathShortener(fileName, 80)
            End If

            RichTextBoxEdit.SelectionStart = 0

            Return True

        Catch ex As FileNotFoundException
            MessageBox.Show("File Not Found", CompanyInfo.g_DisplayProductTitle.ToString & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            LastFileOpened = ""
            Me.ToolStripStatusLabelFileName.Text = ""
            Me.TextBoxEditHeader.Text = "No File is Loaded"
            Me.ButtonBack.Enabled = False
            Me.ButtonNext.Enabled = False
            Return True

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "OpenHourlyFile", ex.Message)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the preview list from the editor text. Each line matching a category, trimmed and
    ''' compared case-insensitively, becomes a row with that category's average time and the running
    ''' total, and the final total goes to the status strip. Lines that match nothing are skipped.
    ''' With no categories or empty text, it returns False and leaves the previous rows in place.
    ''' </summary>
    Private Function DisplayClockPreview() As Boolean
        Dim selectionLine As String = ""
        Dim lineSplit() As String = Nothing
        Dim lvItem As ListViewItem
        Dim clockTime As Integer
        Dim totalTime As Integer
        Dim idx As Integer
        Dim Index As Integer

        Try

            If CategoryName.Count > 0 And Not String.IsNullOrEmpty(RichTextBoxEdit.Text) Then

                ListViewClockPreview.Items.Clear()

                Me.ToolStripStatusLabelTime.Enabled = False
                Me.ToolStripStatusLabelTime.Text = "00:00"

                selectionLine = RichTextBoxEdit.Text

                lineSplit = Split(selectionLine, vbLf)

                ' Every average time must lie between 0 and 3600 before anything is listed. The
                ' first one outside that range stops the preview with a message, and the list
                ' stays empty because it was already cleared.
                For index = 0 To CategoryName.Count - 1
                    clockTime = GlobalCollections.AverageTime(index)
                    If clockTime < 0 Or clockTime > 3600 Then
                        MessageBox.Show("Unable to Estimate Time, category " & CategoryName(index) & _
                        " has an average time greater than 1 hour or less than 1 second", CompanyInfo.g_DisplayProductTitle.ToString & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Return False
                    End If
                Next

                totalTime = 0

                ' BeginUpdate holds repainting until EndUpdate, so all the rows appear at once.
                ListViewClockPreview.BeginUpdate()

                For idx = 0 To lineSplit.Length - 1
                    For index = 0 To CategoryName.Count - 1
                        ' Example: lines News at 120 and Sports at 300 give two rows whose
                        ' running-total column holds 120 and then 420. Unlike the quick estimate
                        ' in TextChanged, a last line with no trailing line feed is counted too.
                        If lineSplit(idx).Trim.ToLower = CategoryName.Item(index).Trim.ToLower Then
                            lvItem = ListViewClockPreview.Items.Add(CategoryName.Item(index))
                            lvItem.ImageIndex = IconIndex(index)
                            lvItem.ForeColor = TextColor.Item(index)
                            lvItem.SubItems.Add(FormatMethods.FormatTime(GlobalCollections.AverageTime(index)))
                            totalTime += GlobalCollections.AverageTime(index)
                            lvItem.SubItems.Add(FormatMethods.FormatLongTime(totalTime))
                            Exit For
                        End If
                    Next
                Next

                ListViewClockPreview.EndUpdate()

                Me.ToolStripStatusLabelTime.Enabled = True
                ' This total replaces the quick estimate that TextChanged wrote into the same
                ' label.
                Me.ToolStripStatusLabelTime.Text = FormatMethods.FormatTime(totalTime)

                Dim I As Integer
                ' Columns are refitted to their headers after the rows change, as the Resize
                ' handler does.
                For I = 0 To Me.ListViewClockPreview.Columns.Count - 1
                    Me.ListViewClockPreview.Columns(I).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                Next I

                Return True
            End If

            Return False

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "DisplayClockPreview", ex.Message)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the ContextMenuInsertFolder submenu with one item per category, using the same icon
    ''' index as the category list. With no categories, the old items stay in place and False is
    ''' returned.
    ''' </summary>
    Private Function AddCategoriesToContextMenu() As Boolean
        Dim item As ToolStripMenuItem
        Dim index As Integer

        Try
            If CategoryName.Count > 0 Then

                ContextMenuInsertFolder.DropDownItems.Clear()

                For index = 0 To CategoryName.Count - 1
                    item = New ToolStripMenuItem(CategoryName.Item(index), MainForm.ImageListCategorySmallIcons.Images(IconIndex(index)))
                    ContextMenuInsertFolder.DropDownItems.Add(item)
                    ' Items are created at run time, so each one gets the shared handler that
                    ' inserts its name into the editor.
                    AddHandler item.Click, AddressOf FolderToolStripMenuItem_Click
                Next

                Return True
            End If

            Return False

        Catch ex As Exception
            ErrorLog.LogError(" Manager", "AddCategoriesToContextMenu", ex.Message)
            Return False

        End Try

    End Function

#End Region

End Class
