' Builds a usage report from the playlist XML files whose names fall within a date and hour range:
' it counts how often each selection title appears and shows the result in a rich text box, where
' the user can restyle, save or print it. ShowReport counts the matching files and sizes the
' progress bar for two passes. CreateReport then reads each file twice: first to gather the titles
' into the sorted, de-duplicated _Selection list, then to tally uses into the parallel
' _SelectionCount list. Option Compare Text makes the file name range tests and the title matching
' case-insensitive. Printing pages through the text box, using _FirstCharOnPage as the state
' carried between print events.
Option Compare Text

Imports System.Collections.ObjectModel
Imports System.IO

Partial Friend Class CreateSelectionReport
    Inherits TaskPanelBase

    Private Enum ReportType As Integer
        None
        Artist
        Category
        Selection
    End Enum
    ''' <summary>
    ''' The single panel handed out by CreateInstance; the shared Clear and ResizePanel do nothing
    ''' until it exists.
    ''' </summary>
    Private Shared PanelInstance As CreateSelectionReport
    Private _StartDate As DateTime
    Private _EndDate As DateTime
    ''' <summary>
    ''' Index of the first character still to be printed. It is reset at BeginPrint and advanced by
    ''' each PrintPage.
    ''' </summary>
    Private _FirstCharOnPage As Integer
    ''' <summary>
    ''' Distinct selection titles, in sorted order. The entry at each position pairs with the count
    ''' at the same position in _SelectionCount, so the two lists must always be added to together.
    ''' </summary>
    Private _Selection As New Collection(Of String)
    Private _SelectionCount As New Collection(Of Integer)

    Public Shared Function CreateInstance() As CreateSelectionReport
        If PanelInstance Is Nothing Then
            PanelInstance = New CreateSelectionReport()
        End If

        Return PanelInstance
    End Function

    Public Shared Sub Clear()
        If PanelInstance IsNot Nothing Then
            PanelInstance.Initialize()
        End If
    End Sub

    ''' <summary>
    ''' Makes the panel fill the host control's current client size.
    ''' </summary>
    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If PanelInstance IsNot Nothing Then
            PanelInstance.Size = New Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

    Private Sub CreateSelectionReport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Lets pending messages run before Initialize restyles the text box.
        Application.DoEvents()
        Initialize()
    End Sub

    Private Sub DateTimePickerStartDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DateTimePickerStartDate.ValueChanged
        _StartDate = DateTimePickerStartDate.Value
    End Sub

    Private Sub DateTimePickerEndDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DateTimePickerEndDate.ValueChanged
        _EndDate = DateTimePickerEndDate.Value
    End Sub

    ''' <summary>
    ''' Each print job must start from the first character, or a second print would resume where the
    ''' last one stopped.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        _FirstCharOnPage = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' FormatRange lays out text from _FirstCharOnPage onto this page. Its return value becomes
        ' the start of the next page, and pages continue until it reaches the end of the text.
        _FirstCharOnPage = ExtendedRichTextBox1.FormatRange(False, e, _FirstCharOnPage, ExtendedRichTextBox1.TextLength)
        If _FirstCharOnPage < ExtendedRichTextBox1.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        ' Lets the text box finish its print formatting once all pages are done, then clears the
        ' printing status.
        ExtendedRichTextBox1.FormatRangeDone()
        ToolStripStatusLabelTask.Image = Nothing
        ToolStripStatusLabelInfo.Text = ""
    End Sub

    Private Sub TimerClearStatus_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerClearStatus.Tick
        ToolStripStatusLabelTask.Image = Nothing
        ToolStripStatusLabelInfo.Text = ""
        ' Stopping here makes the status clear a one-shot action.
        TimerClearStatus.Stop()
    End Sub

    Private Sub ToolStripButtonCreateReport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonCreateReport.Click
        ShowReport()
    End Sub

    Private Sub ToolStripButtonSaveAsTextFile_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonSaveAsTextFile.Click
        Dim sw As StreamWriter = Nothing
        Dim fileName As String = ""

        If String.IsNullOrEmpty(LastReportFolder) Then
            LastReportFolder = ReportsFolder
        End If
        SaveFileDialog1.InitialDirectory = LastReportFolder
        ' Slashes in the short date are replaced because they are not allowed in a file name.
        SaveFileDialog1.FileName = "Selection Report - " & DateTime.Now.ToShortDateString.Replace("/", "-") & ".txt"
        SaveFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.DefaultExt = ".txt"
        SaveFileDialog1.AddExtension = True

        If (SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Try
                fileName = SaveFileDialog1.FileName
                LastReportFolder = Path.GetDirectoryName(fileName)
                sw = New StreamWriter(fileName, False)
                ' Splitting on line feeds and rewriting each piece with WriteLine gives every line
                ' in the file the writer's own line ending. A limit of -1 means there is no cap on
                ' the number of pieces.
                Dim fileContents() As String = Split(ExtendedRichTextBox1.Text, vbLf, -1, CompareMethod.Text)
                For i As Integer = 0 To fileContents.Length - 1
                    sw.WriteLine(fileContents(i))
                Next
                sw.Flush()
            Catch ex As Exception
                MessageBox.Show("Unable to save text file. Additional information: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' The writer is closed whether the write succeeded or threw, so the file is not
                ' left open.
                If sw IsNot Nothing Then
                    sw.Close()
                End If
            End Try
        End If

    End Sub

    Private Sub ToolStripButtonSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonSelectAll.Click
        ExtendedRichTextBox1.SelectAll()
    End Sub

    Private Sub ToolStripButtonFont_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonFont.Click
        Dim selectAll As Boolean

        ' With nothing selected, the font applies to the whole text. In that case selectAll is
        ' False, which tells the code afterwards to collapse the selection it made only for this
        ' call.
        If ExtendedRichTextBox1.SelectionLength < 1 Then
            ExtendedRichTextBox1.SelectAll()
            selectAll = False
        Else
            selectAll = True
        End If

        FontDialog1.Font = LastFont
        FontDialog1.FontMustExist = True
        ' Only fixed-pitch fonts are offered, so the space-padded columns of the report stay
        ' aligned.
        FontDialog1.FixedPitchOnly = True
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            LastFont = FontDialog1.Font
            ExtendedRichTextBox1.SetSelectionBold(FontDialog1.Font.Bold)
            ExtendedRichTextBox1.SetSelectionFont(FontDialog1.Font.Name)
            ExtendedRichTextBox1.SetSelectionItalic(FontDialog1.Font.Italic)
            ExtendedRichTextBox1.SetSelectionSize(CInt(FontDialog1.Font.Size))
            ExtendedRichTextBox1.SetSelectionUnderlined(FontDialog1.Font.Underline)
        End If

        If selectAll = False Then
            ExtendedRichTextBox1.SelectionLength = 0
        End If
    End Sub

    Private Sub ToolStripButtonPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonPrint.Click
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSelection = True
        PrintDialog1.AllowSomePages = False
        PrintDialog1.Document = PrintDocument1
        ' Reuses the printer settings kept from the last print. The settings the user confirms are
        ' then stored back for the next time.
        PrintDialog1.PrinterSettings = PrinterSettings
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.DocumentName = "Selection Report"
            ToolStripStatusLabelTask.Image = My.Resources.Printer
            ToolStripStatusLabelInfo.Text = "Printing " & PrintDocument1.DocumentName
            PrintDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' Applies the last chosen font to all existing text and seeds the date fields from the
    ''' pickers. This is needed because the ValueChanged handlers only run when a date actually
    ''' changes.
    ''' </summary>
    Private Sub Initialize()
        ExtendedRichTextBox1.SelectAll()
        ExtendedRichTextBox1.SetSelectionBold(LastFont.Bold)
        ExtendedRichTextBox1.SetSelectionFont(LastFont.Name)
        ExtendedRichTextBox1.SetSelectionItalic(LastFont.Italic)
        ExtendedRichTextBox1.SetSelectionSize(CInt(LastFont.Size))
        ExtendedRichTextBox1.SetSelectionUnderlined(LastFont.Underline)
        ExtendedRichTextBox1.SelectionLength = 0

        _StartDate = DateTimePickerStartDate.Value
        _EndDate = DateTimePickerEndDate.Value
    End Sub

    Private Sub ShowReport()
        Dim totalFiles As Integer

        ToolStripProgressBarReport.Visible = True
        totalFiles = GetXmlFileCount(_StartDate, _EndDate)
        ' The maximum is doubled because CreateReport reads every matching file twice and advances
        ' the bar once per file on each pass. For example, 5 files give a maximum of 10.
        ToolStripProgressBarReport.Maximum = (totalFiles * 2)
        ToolStripProgressBarReport.Value = 0
        If totalFiles = 0 Then
            MessageBox.Show("There are no playlists in the specified date range. Unable to create report.", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ToolStripStatusLabelInfo.Text = "Analyzing " & totalFiles.ToString("#.#") & " playlists."
            ToolStripStatusLabelTask.Image = My.Resources.Refresh
            ' Controls stay disabled while the report runs because CreateReport calls
            ' Application.DoEvents. Without this, the user could start another report or change
            ' the dates partway through.
            EnableControls(False)
            CreateReport(_StartDate, _EndDate)
            ToolStripStatusLabelTask.Image = Nothing
            ToolStripStatusLabelInfo.Text = ""
            EnableControls(True)
        End If
        ToolStripProgressBarReport.Value = 0
        ToolStripProgressBarReport.Visible = False
    End Sub

    Private Sub CreateReport(ByVal startDate As DateTime, ByVal endDate As DateTime)
        Try
            ' Both parallel lists are emptied so that a new report never carries over titles or
            ' counts from the previous one.
            _Selection.Clear()
            _SelectionCount.Clear()

            Const myXmlFileSpec As String = "E*.xml"
            Dim xDir As New DirectoryInfo(PlaylistsFolder)
            Dim startFileSpec As String = TranslateDateToEnhancedFileName(startDate)
            Dim endFileSpec As String = TranslateDateToEnhancedFileName(endDate)
            Dim selections() As String = Nothing
            Dim fileCount As Integer = 0
            For Each fi As FileInfo In xDir.GetFiles(myXmlFileSpec)
                ' File names are compared as strings against bounds from
                ' TranslateDateToEnhancedFileName. The zero-padded, fixed-width date and hour
                ' parts make text order match time order, and a name equal to either bound is
                ' included.
                If (System.IO.Path.GetFileNameWithoutExtension(fi.FullName) >= startFileSpec) _
                And (System.IO.Path.GetFileNameWithoutExtension(fi.FullName) <= endFileSpec) Then
                    Dim doc As XDocument = XDocument.Load(fi.FullName)
                    ' Gathers every Title element of every Selection element in the document,
                    ' skipping empty titles.
                    Dim xTitles As XElement = <myTitles>
                                                  <%= From selection In doc...<Selection> _
                                                      Where Not selection.<Title>.Value = "" _
                                                      Select selection.<Title> %>
                                              </myTitles>
                    For Each myNode As XElement In xTitles.Elements
                        'Because of a code change, myNode.Value now contains a selection name only,
                        'i.e., the name of an action song or some other selection.
                        Dim index As Integer = GetSelectionIndex(myNode.Value)
                        ' _Selection was emptied above, and GetSelectionIndex returns 0 on an
                        ' empty list, so every title passes this test. All titles, duplicates
                        ' included, are collected into the array.
                        If index <= 0 Then
                            ReDim Preserve selections(fileCount)
                            selections(fileCount) = myNode.Value
                            fileCount = fileCount + 1
                        End If
                    Next
                    Application.DoEvents()
                    ToolStripProgressBarReport.Value += 1
                End If
            Next
            ' If no title was found, the selections array is still Nothing and Array.Sort throws.
            ' The Catch below then shows the error message instead of a report.
            Array.Sort(selections)
            For i As Integer = 0 To selections.Length - 1
                ' Keeps only the first of each group of equal titles. The Count = 0 test is needed
                ' because GetSelectionIndex returns 0, not -1, while the list is empty. Titles
                ' that differ only in case count as equal here.
                If Not String.IsNullOrEmpty(selections(i)) And (_Selection.Count = 0 OrElse GetSelectionIndex(selections(i)) = -1) Then
                    _Selection.Add(selections(i))
                    _SelectionCount.Add(0)
                End If
            Next

            For Each fi As FileInfo In xDir.GetFiles(myXmlFileSpec)
                If (System.IO.Path.GetFileNameWithoutExtension(fi.FullName) >= startFileSpec) _
                And (System.IO.Path.GetFileNameWithoutExtension(fi.FullName) <= endFileSpec) Then
                    Dim doc As XDocument = XDocument.Load(fi.FullName)
                    Dim xTitles As XElement = <myTitles>
                                                  <%= From selection In doc...<Selection> _
                                                      Where Not selection.<Title>.Value = "" _
                                                      Select selection.<Title> %>
                                              </myTitles>
                    For Each myNode As XElement In xTitles.Elements
                        'Because of a code change, myNode.Value now contains a selection name only,
                        'i.e., the name of an action song or some other selection.
                        Dim index As Integer = GetSelectionIndex(myNode.Value)
                        ' Every gathered title is already in _Selection, so each occurrence adds
                        ' one to its matching count.
                        If index >= 0 Then
                            _SelectionCount(index) += 1
                        End If
                    Next
                    Application.DoEvents()
                    ToolStripProgressBarReport.Value += 1
                End If
            Next

            ExtendedRichTextBox1.Clear()
            ExtendedRichTextBox1.Text = "Selection Usage Report for " & _
                        _StartDate.ToLongDateString & " to " & _EndDate.ToLongDateString & vbCrLf & vbCrLf
            Dim maxLength As Integer = 0
            For i As Integer = 0 To _Selection.Count - 1
                If _Selection(i).Length > maxLength Then
                    maxLength = _Selection(i).Length
                End If
            Next
            ' The column width is the longer of the widest title and the "Selection" heading, plus
            ' 4. For example, a longest title of 11 characters gives 15, so the heading is padded
            ' with 6 spaces.
            Dim tabLength As Integer = Math.Max(maxLength, "Selection".Length) + 4
            ExtendedRichTextBox1.Text &= "Selection" & Space(tabLength - "Selection".Length) & "Times Used" & vbCrLf & vbCrLf
            For Each selectionName As String In _Selection
                Dim index As Integer = GetSelectionIndex(selectionName)
                If index <> -1 Then
                    ExtendedRichTextBox1.Text &= selectionName & Space(tabLength - selectionName.Length) & _
                        _SelectionCount(GetSelectionIndex(selectionName)).ToString("#,#") & vbCrLf
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("Unable to display report because of an unexpected error.", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    Private Sub EnableControls(ByVal value As Boolean)
        ToolStripReport.Enabled = value
        DateTimePickerEndDate.Enabled = value
        DateTimePickerStartDate.Enabled = value
        ' Also blocks leaving the application and navigating away while a report is running.
        GlobalMembers.AllowExit = value
        MainForm.NavigationPanePlaylistManager.Enabled = value
    End Sub

    ''' <summary>
    ''' Counts the files that CreateReport will read, using the same file pattern and name bounds,
    ''' so that the progress bar maximum matches the work done.
    ''' </summary>
    Private Shared Function GetXmlFileCount(ByVal startDate As DateTime, ByVal endDate As DateTime) As Integer
        Dim fileCount As Integer
        Dim startFileSpec As String = TranslateDateToEnhancedFileName(startDate)
        Dim endFileSpec As String = TranslateDateToEnhancedFileName(endDate)
        Const myXmlFileSpec As String = "E*.xml"
        Dim xDir As New DirectoryInfo(PlaylistsFolder)

        For Each fi As FileInfo In xDir.GetFiles(myXmlFileSpec)
            If (System.IO.Path.GetFileNameWithoutExtension(fi.FullName) >= startFileSpec) _
            And (System.IO.Path.GetFileNameWithoutExtension(fi.FullName) <= endFileSpec) Then
                fileCount += 1
            End If
        Next
        Return fileCount
    End Function

    ''' <summary>
    ''' Returns the title at the given position, or an empty string when the position is outside the
    ''' list.
    ''' </summary>
    Private Function GetSelectionName(ByVal index As Integer) As String
        Dim selection As String = ""

        For i As Integer = 0 To _Selection.Count - 1
            If i = index Then
                selection = _Selection(i)
                Exit For
            Else
                selection = ""
            End If
        Next
        Return selection
    End Function

    ''' <summary>
    ''' Returns the position of the first title equal to the argument, ignoring case, or -1 when
    ''' none matches. On an empty list the loop never runs, so the result is 0, which callers must
    ''' allow for.
    ''' </summary>
    Private Function GetSelectionIndex(ByVal selection As String) As Integer
        Dim index As Integer = 0

        For i As Integer = 0 To _Selection.Count - 1
            If _Selection(i) = selection Then
                index = i
                Exit For
            Else
                index = -1
            End If
        Next
        Return index
    End Function

    Private Shared Function TranslateDateToEnhancedFileName(ByVal playlistDate As DateTime) As String
        Dim enhancedFileName As String

        Try
            Dim year, month, day, hour As String
            year = playlistDate.Year.ToString
            month = playlistDate.Month.ToString
            day = playlistDate.Day.ToString
            hour = playlistDate.Hour.ToString
            If month.Length = 1 Then month = "0" & month
            If day.Length = 1 Then day = "0" & day
            If hour.Length = 1 Then hour = "0" & hour
            ' The result has the form "E", then the four-digit year, two-digit month, day and
            ' hour, then "00". For example, month 3, day 5 and hour 9 give "E" followed by the
            ' year and "03050900".
            enhancedFileName = "E" & year & month & day & hour & "00"
        Catch ex As Exception
            enhancedFileName = ""
        End Try
        Return enhancedFileName
    End Function

    ''' <summary>
    ''' Reads a date and hour back from a name in the form TranslateDateToEnhancedFileName produces,
    ''' with an optional leading "E" and extension. The minutes and seconds are always zero.
    ''' </summary>
    Private Shared Function TranslateEnhancedFileNameToDate(ByVal fileName As String) As DateTime
        Dim thisDate As DateTime

        Try
            If Not String.IsNullOrEmpty(fileName) Then
                fileName = System.IO.Path.GetFileNameWithoutExtension(fileName)
                If fileName.StartsWith("E") Then fileName = fileName.Substring(1)
                Dim yr As Integer = CInt(fileName.Substring(0, 4))
                Dim mo As Integer = CInt(fileName.Substring(4, 2))
                Dim da As Integer = CInt(fileName.Substring(6, 2))
                Dim hr As Integer = CInt(fileName.Substring(8, 2))
                Dim mn As Integer = 0
                Dim se As Integer = 0
                thisDate = New DateTime(yr, mo, da, hr, mn, se)
                Return thisDate
            Else
                ' Returning Nothing from a DateTime function gives DateTime.MinValue. Any empty or
                ' unparseable name produces that value.
                Return Nothing
            End If
        Catch ex As InvalidCastException
            Return Nothing
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

End Class
