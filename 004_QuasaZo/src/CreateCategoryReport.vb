' Builds a text report of how often each defined category appears in playlist selections within a
' date range, then lets the user save, reformat or print it. The date pickers feed _StartDate and
' _EndDate. The Create Report button runs ShowReport, which first counts the matching playlist
' files with GetXmlFileCount to size the progress bar. CreateReport then tallies categories from
' each matching XML file into _CategoryCount, which runs parallel to _Category, and writes aligned
' lines into the rich text box. The print events page through that text using _FirstCharOnPage.
' Option Compare Text makes every string comparison with =, >= and <= case-insensitive, including
' the file-name range tests and category matching.
Option Compare Text

Imports System.IO
Imports System.Xml
Imports System.Collections.ObjectModel

Friend Class CreateCategoryReport

    Private Enum ReportType
        None
        Artist
        Category
        Selection
    End Enum


    ''' <summary>
    ''' Single shared panel, created on demand by CreateInstance; Clear and ResizePanel do nothing
    ''' until it exists.
    ''' </summary>
    Private Shared PanelInstance As CreateCategoryReport
    Private _StartDate As DateTime
    Private _EndDate As DateTime
    ''' <summary>
    ''' Character offset where the next printed page starts; BeginPrint resets it to 0 and PrintPage
    ''' advances it.
    ''' </summary>
    Private _FirstCharOnPage As Integer
    ''' <summary>
    ''' Parallel to _CategoryCount: the count at index i belongs to the category name at index i.
    ''' CreateReport rebuilds both before each run.
    ''' </summary>
    Private _Category As Collection(Of String) = New Collection(Of System.String)
    Private _CategoryCount As Collection(Of Integer) = New Collection(Of System.Int32)


    ''' <summary>
    ''' Lazy creation: the first call builds the panel, and later calls return that same object.
    ''' </summary>
    Public Shared Function CreateInstance() As CreateCategoryReport
        If (PanelInstance Is Nothing) Then
            PanelInstance = New CreateCategoryReport
        End If
        Return PanelInstance
    End Function


    ''' <summary>
    ''' Reapplies the last font to the report text and reloads the dates from the pickers; the
    ''' report text itself is left in place.
    ''' </summary>
    Public Shared Sub Clear()
        If PanelInstance IsNot Nothing Then
            PanelInstance.Initialize()
        End If
    End Sub


    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If PanelInstance IsNot Nothing Then
            PanelInstance.Size = New System.Drawing.Size(hostControl.Width, hostControl.Height)
        End If
    End Sub


#Region "Win Form Events"


    ''' <summary>
    ''' DoEvents runs before Initialize so the panel finishes drawing before the font is applied to
    ''' the text box.
    ''' </summary>
    Private Sub CreateCategoryReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.DoEvents() 'Allow the UI to finish redrawing.
        Initialize()
    End Sub


    Private Sub DateTimePickerStartDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePickerStartDate.ValueChanged
        _StartDate = DateTimePickerStartDate.Value
    End Sub

    Private Sub DateTimePickerEndDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePickerEndDate.ValueChanged
        _EndDate = DateTimePickerEndDate.Value
    End Sub


#Region "Print Document Events"

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        _FirstCharOnPage = 0
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The returned value is used as the first character of the next page. For example, with
        ' 5000 characters where the first page fits 2200, it returns 2200, which is below 5000, so
        ' another page is requested from there.
        _FirstCharOnPage = ExtendedRichTextBox1.FormatRange(False, e, _FirstCharOnPage, ExtendedRichTextBox1.TextLength)

        If _FirstCharOnPage < ExtendedRichTextBox1.TextLength Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Runs once after the last page, then starts the timer that clears the printer status set by
    ''' the Print button.
    ''' </summary>
    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.EndPrint
        ExtendedRichTextBox1.FormatRangeDone()
        TimerClearStatus.Start()
    End Sub

#End Region


    ''' <summary>
    ''' The timer stops itself, so the status clears once per print and the tick does not repeat.
    ''' </summary>
    Private Sub TimerClearStatus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerClearStatus.Tick
        ToolStripStatusLabelTask.Image = Nothing
        ToolStripStatusLabelInfo.Text = ""
        TimerClearStatus.Stop()
    End Sub


#Region "Toolbar Events"


    Private Sub ToolStripButtonCreateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonCreateReport.Click
        ShowReport()
    End Sub


    Private Sub ToolStripButtonSaveAsTextFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSaveAsTextFile.Click
        Dim arrReportLines() As String
        Dim textFileName As String
        Dim streamWriter As StreamWriter = Nothing
        Dim lineCount As Int32

        textFileName = ""
        ' With no remembered folder, the dialog starts in the reports folder; after a successful
        ' pick, the chosen file's folder becomes the new default.
        If String.IsNullOrEmpty(GlobalMembers.LastReportFolder) Then
            GlobalMembers.LastReportFolder = GlobalMembers.ReportsFolder
        End If
        SaveFileDialog1.InitialDirectory = GlobalMembers.LastReportFolder
        ' Slashes in the short date are replaced because they cannot appear in a file name.
        SaveFileDialog1.FileName = "Category Report - " & Date.Now.ToShortDateString.Replace("/", "-") & ".txt"
        SaveFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.DefaultExt = ".txt"
        SaveFileDialog1.AddExtension = True

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                textFileName = SaveFileDialog1.FileName

                GlobalMembers.LastReportFolder = Path.GetDirectoryName(textFileName)
                ' False means an existing file is overwritten, not appended to; the dialog has
                ' already asked the user to confirm.
                streamWriter = New StreamWriter(textFileName, False)
                ' The text is split on line feeds and each piece goes out through WriteLine, so
                ' the file gets the writer's own line endings.
                arrReportLines = Split(ExtendedRichTextBox1.Text, vbLf)
                For lineCount = 0 To arrReportLines.Length - 1
                    streamWriter.WriteLine(arrReportLines(lineCount))
                Next
                streamWriter.Flush()

            Catch ex As Exception
                MessageBox.Show("Unable to save text file. Additional information: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Finally closes the writer whether or not the write failed; it stays Nothing if
                ' the StreamWriter constructor threw.
                If streamWriter IsNot Nothing Then
                    streamWriter.Close()
                End If
            End Try
        End If
    End Sub


    Private Sub ToolStripButtonSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSelectAll.Click
        ExtendedRichTextBox1.SelectAll()
    End Sub


    Private Sub ToolStripButtonFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonFont.Click
        Dim isTextSelected As Boolean

        ' With no selection, the whole text is selected so the chosen font applies everywhere, and
        ' the selection is cleared again at the end.
        If ExtendedRichTextBox1.SelectionLength < 1 Then
            'If text is not selected, then apply the selected font to all text.
            ExtendedRichTextBox1.SelectAll()
            isTextSelected = False
        Else
            isTextSelected = True
        End If

        FontDialog1.Font = GlobalMembers.LastFont
        FontDialog1.FontMustExist = True
        ' Fixed-pitch fonts only, because the report lines up its columns by padding with spaces.
        FontDialog1.FixedPitchOnly = True
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            GlobalMembers.LastFont = FontDialog1.Font
            ExtendedRichTextBox1.SetSelectionBold(FontDialog1.Font.Bold)
            ExtendedRichTextBox1.SetSelectionFont(FontDialog1.Font.Name)
            ExtendedRichTextBox1.SetSelectionItalic(FontDialog1.Font.Italic)
            ' The point size is converted with CInt, so fractional sizes become whole numbers.
            ExtendedRichTextBox1.SetSelectionSize(CInt(FontDialog1.Font.Size))
            ExtendedRichTextBox1.SetSelectionUnderlined(FontDialog1.Font.Underline)
        End If

        'If the code had nothing selected when it first ran, then clear the selection when done.
        If isTextSelected = False Then
            ExtendedRichTextBox1.SelectionLength = 0
        End If

    End Sub


    Private Sub ToolStripButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonPrint.Click
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSelection = True
        PrintDialog1.AllowSomePages = False
        PrintDialog1.Document = PrintDocument1
        ' The dialog starts from the shared printer settings, and on OK they are stored back so
        ' the next print reuses the user's choices.
        PrintDialog1.PrinterSettings = GlobalMembers.PrinterSettings

        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            GlobalMembers.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.DocumentName = "Category Report"
            ToolStripStatusLabelTask.Image = My.Resources.Printer
            ToolStripStatusLabelInfo.Text = "Printing " & PrintDocument1.DocumentName
            PrintDocument1.Print()
        End If
    End Sub

#End Region

#End Region


    ''' <summary>
    ''' Applies the remembered font to all text, then drops the selection. Dates are copied from the
    ''' pickers because the ValueChanged handlers may not have fired for their starting values.
    ''' </summary>
    Private Sub Initialize()
        ExtendedRichTextBox1.SelectAll()
        ExtendedRichTextBox1.SetSelectionBold(GlobalMembers.LastFont.Bold)
        ExtendedRichTextBox1.SetSelectionFont(GlobalMembers.LastFont.Name)
        ExtendedRichTextBox1.SetSelectionItalic(GlobalMembers.LastFont.Italic)
        ExtendedRichTextBox1.SetSelectionSize(CInt(GlobalMembers.LastFont.Size))
        ExtendedRichTextBox1.SetSelectionUnderlined(GlobalMembers.LastFont.Underline)
        ExtendedRichTextBox1.SelectionLength = 0

        _StartDate = DateTimePickerStartDate.Value
        _EndDate = DateTimePickerEndDate.Value
    End Sub


#Region "Show Report Operations"


    Private Sub ShowReport()
        Dim playlistCount As Int32

        ToolStripProgressBarReport.Visible = True

        ' The matching files are counted first so the progress bar maximum equals the number of
        ' files CreateReport will step through. Both use the same pattern and name range.
        playlistCount = GetXmlFileCount(_StartDate, _EndDate)
        ToolStripProgressBarReport.Maximum = playlistCount
        ToolStripProgressBarReport.Value = 0
        If playlistCount = 0 Then
            MessageBox.Show("There are no playlists in the specified date range. Unable to create report.", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ToolStripStatusLabelInfo.Text = "Analyzing " & playlistCount.ToString("#.#") & " playlists."
            ToolStripStatusLabelTask.Image = My.Resources.Refresh

            ' Controls are disabled for the duration of the run. CreateReport catches its own
            ' exceptions, so they are always re-enabled afterwards.
            EnableControls(False)
            CreateReport(_StartDate, _EndDate)
            ToolStripStatusLabelTask.Image = Nothing
            ToolStripStatusLabelInfo.Text = ""
            EnableControls(True)
        End If

        ToolStripProgressBarReport.Value = 0
        ToolStripProgressBarReport.Visible = False
    End Sub


    ''' <summary>
    ''' Create a category report.
    ''' </summary>
    ''' <param name="startDate">First playlist date to include in the report.</param>
    ''' <param name="endDate">Last playlist date to include in the report.</param>
    Private Sub CreateReport(ByVal startDate As DateTime, ByVal endDate As DateTime)
        Dim searchPattern As String
        Dim dirxml As DirectoryInfo
        Dim endFileName As String
        Dim catLength As Int32
        Dim catLineLength As Int32
        Dim categoryIndex As Int32
        Dim startFileName As String
        Dim index As Int32
        Dim myFileInfo As FileInfo
        Dim playlist As XDocument
        Dim categoryElement As XElement
        Dim myCategories As XElement
        Dim categoryName2 As String
        Dim categoryIndex2 As Int32

        Try
            ' Both collections are cleared and refilled so every count starts at zero and the
            ' indexes of the two collections line up with GlobalCollections.CategoryName.
            _Category.Clear()
            _CategoryCount.Clear()

            'Get all categories.
            For Each item As String In GlobalCollections.CategoryName
                _Category.Add(item)
            Next
            'Crate a collection for the number of times the defined category is used in a selection.
            'ex. Avg Bio = 0.
            For index = 0 To _Category.Count - 1
                _CategoryCount.Add(0)
            Next

            '1) Set Search Pattern
            searchPattern = "E*.xml"

            '2) Set starting directory
            dirxml = New DirectoryInfo(GlobalMembers.PlaylistsFolder)

            '3) Get the start and end dates based upon the passed date.
            startFileName = TranslateDateToEnhancedFileName(startDate)
            endFileName = TranslateDateToEnhancedFileName(endDate)

            '4) Get array of file metadata
            'Loop through the files and count the number of times each category appears in a playlist.
            For Each myFileInfo In dirxml.GetFiles(searchPattern)
                ' File names are "E" followed by fixed-width date digits, so comparing them as
                ' strings gives chronological order. A name that begins with the end name but is
                ' longer sorts after it and is left out.
                If (Path.GetFileNameWithoutExtension(myFileInfo.FullName) >= startFileName) And _
        (Path.GetFileNameWithoutExtension(myFileInfo.FullName) <= endFileName) Then
                    playlist = XDocument.Load(myFileInfo.FullName)

                    ' The descendant axis collects the Category children of every Selection
                    ' element at any depth, skipping selections whose Category is empty. The
                    ' wrapper element exists only so the results can be looped over.
                    myCategories = <myArtists>
                                       <%= From selection In playlist...<Selection> _
                                           Where Not selection.<Category>.Value = "" _
                                           Select selection.<Category> %>
                                   </myArtists>

                    'Load the variables for each playlist..
                    For Each categoryElement In myCategories.Elements
                        ' Names missing from the defined list give -1 and are ignored. Each
                        ' occurrence counts, so a category used by three selections in one
                        ' playlist adds 3.
                        categoryIndex = GetCategoryIndex(categoryElement.Value)
                        If categoryIndex <> -1 Then
                            Me._CategoryCount(categoryIndex) += 1
                        End If
                    Next
                    ' DoEvents lets the progress bar repaint during what can be a long loop over
                    ' files.
                    Application.DoEvents() 'Allow the UI to finish redrawing.
                    ToolStripProgressBarReport.Value += 1

                End If
            Next

            ExtendedRichTextBox1.Clear()
            ' The header uses the fields rather than the parameters; ShowReport passes those same
            ' fields, so the dates match.
            ExtendedRichTextBox1.Text = "Category Usage Report for " & Me._StartDate.ToLongDateString & " to " & Me._EndDate.ToLongDateString & vbNewLine & vbNewLine

            '5) Find the length of the longest header (ex. Category Name).
            catLength = 0
            For index = 0 To _Category.Count - 1
                If _Category.Item(index).Length > catLength Then
                    catLength = _Category.Item(index).Length
                End If
            Next

            '6) Set the length of the first line in the report with the correct spacing.
            catLineLength = Math.Max(catLength, "Category".Length) + 4
            ExtendedRichTextBox1.Text &= "Category" & Space(catLineLength - "Category".Length) & "Times Used" & vbNewLine & vbNewLine

            '7) Build report.
            For Each categoryName2 In _Category
                ' GetCategoryIndex returns the first match, so if a name appears twice in the
                ' list, both lines show the first entry's count.
                categoryIndex2 = GetCategoryIndex(categoryName2)
                If categoryIndex2 <> -1 Then
                    ' The "#,#" format adds thousands separators, for example 1234 becomes
                    ' "1,234". A count of 0 formats as an empty string, so an unused category
                    ' shows only its padded name.
                    ExtendedRichTextBox1.Text &= categoryName2 & Space(catLineLength - categoryName2.Length) & CStr(_CategoryCount(GetCategoryIndex(categoryName2)).ToString("#,#")) & vbNewLine
                End If
            Next

        Catch ex As Exception
            ' Any failure, such as an unreadable XML file, ends the whole run with this message,
            ' and the text box keeps whatever was written before the error.
            MessageBox.Show("Unable to display report because of an unexpected error.", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Besides the toolbar and date pickers, this also blocks leaving the application and the
    ''' playlist navigation pane while a report is being built.
    ''' </summary>
    Private Sub EnableControls(ByVal value As Boolean)
        ToolStripReport.Enabled = value
        DateTimePickerEndDate.Enabled = value
        DateTimePickerStartDate.Enabled = value
        GlobalMembers.AllowExit = value
        MainForm.NavigationPanePlaylistManager.Enabled = value
    End Sub


    Private Shared Function GetXmlFileCount(ByVal startDate As DateTime, ByVal endDate As DateTime) As Int32
        Dim fileCount As Int32
        Dim searchPattern As String
        Dim dirxml As DirectoryInfo
        Dim endFileName As String
        Dim myFileInfo As FileInfo
        Dim startFileName As String

        ' The range bounds are built exactly as in CreateReport, so this count matches the number
        ' of files that CreateReport processes.
        startFileName = TranslateDateToEnhancedFileName(startDate)
        endFileName = TranslateDateToEnhancedFileName(endDate)
        ' 1) Set Search Pattern
        searchPattern = "E*.xml"

        ' 2) Set starting directory
        dirxml = New DirectoryInfo(GlobalMembers.PlaylistsFolder)

        ' 3) Get array of file metadata
        For Each myFileInfo In dirxml.GetFiles(searchPattern)
            If (Path.GetFileNameWithoutExtension(myFileInfo.FullName) >= startFileName) And _
                        (Path.GetFileNameWithoutExtension(myFileInfo.FullName) <= endFileName) Then
                fileCount += 1
            End If
        Next
        Return fileCount
    End Function


#End Region


#Region "Helper Functions"


    Private Function GetCategoryName(ByVal index As Int32) As String

        ' Returns the name at the given position, or an empty string when the index is negative or
        ' past the end of the list.
        GetCategoryName = ""
        For i As Int32 = 0 To _Category.Count - 1
            If (i = index) Then
                GetCategoryName = _Category.Item(i)
                Exit For
            Else
                GetCategoryName = ""
            End If
        Next

    End Function


    ''' <summary>
    ''' Returns the first matching index and -1 when there is no match. When the list is empty the
    ''' loop never runs and -1 is returned.
    ''' </summary>
    Private Function GetCategoryIndex(ByVal category As String) As Int32

        ' Because of Option Compare Text, this equality is case-insensitive, so "news" matches
        ' "News".
        GetCategoryIndex = -1
        For i As Int32 = 0 To _Category.Count - 1
            If (_Category.Item(i) = category) Then
                GetCategoryIndex = i
                Exit For
            Else
                GetCategoryIndex = -1
            End If
        Next

    End Function


    ''' <summary>
    ''' Produces "E" plus the four-digit year, then month, day and hour each padded to two digits,
    ''' then "00". For example, month 3 becomes "03" and hour 7 becomes "07". Minutes and seconds
    ''' are not used, and an exception gives an empty string.
    ''' </summary>
    Private Shared Function TranslateDateToEnhancedFileName(ByVal playlistDate As DateTime) As String
        Dim year As String
        Dim month As String
        Dim day As String
        Dim hour As String
        Try
            year = playlistDate.Year.ToString
            month = playlistDate.Month.ToString
            day = playlistDate.Day.ToString
            hour = playlistDate.Hour.ToString
            If month.Length = 1 Then
                month = "0" & month
            End If
            If day.Length = 1 Then
                day = "0" & day
            End If
            If hour.Length = 1 Then
                hour = "0" & hour
            End If

            TranslateDateToEnhancedFileName = "E" & year & month & day & hour & "00"

        Catch ex As Exception
            TranslateDateToEnhancedFileName = ""
        End Try
    End Function


    ''' <summary>
    ''' The reverse of TranslateDateToEnhancedFileName: it strips any path and extension and an
    ''' optional leading "E", then reads the year, month, day and hour from fixed positions. Any
    ''' characters after those are ignored and minutes and seconds are set to 0. Empty input, a
    ''' non-numeric part or an out-of-range value all return Date.MinValue.
    ''' </summary>
    Private Shared Function TranslateEnhancedFileNameToDate(ByVal fileName As String) As DateTime
        Dim year As Int32
        Dim month As Int32
        Dim day As Int32
        Dim hour As Int32
        Dim minute As Int32
        Dim second As Int32
        Try
            If (Not String.IsNullOrEmpty(fileName)) Then
                fileName = Path.GetFileNameWithoutExtension(fileName)

                'Remove starting "E".
                If fileName.StartsWith("E") Then
                    fileName = fileName.Substring(1)
                End If

                year = CInt(fileName.Substring(0, 4))
                month = CInt(fileName.Substring(4, 2))
                day = CInt(fileName.Substring(6, 2))
                hour = CInt(fileName.Substring(8, 2))
                minute = 0
                second = 0

                Return New DateTime(year, month, day, hour, minute, second)
            Else
                Return Date.MinValue
            End If

        Catch ex As InvalidCastException
            Return Date.MinValue
        Catch ex As Exception
            Return Date.MinValue
        End Try
    End Function


#End Region

End Class
