Option Compare Text
Option Explicit On
Option Strict On

Imports System.IO
Imports System.Xml

Friend Class CreateArtistReport
	Inherits TaskPanelBase

#Region "Private Enumerations"

    Private Enum ReportType 'built-in report types (future use (maybe))
        None
        Artist
        Category
        Selection
    End Enum

#End Region

#Region "Private Fields"

    'Static Singleton Object Instance of Class
    Private Shared PanelInstance As CreateArtistReport

    ' Start and end date for report
    Private _StartDate As DateTime
    Private _EndDate As DateTime

    ' Used to control printing
    Private _FirstCharOnPage As Integer

    ''' <summary>
    ''' Parallel collections: _ArtistCount(i) is the count for _Artist(i), so they are always
    ''' cleared and added to together.
    ''' </summary>
    Private _Artist As New Collections.ObjectModel.Collection(Of String) ' array of all unique artists
    Private _ArtistCount As New Collections.ObjectModel.Collection(Of Integer) ' array of how many times used

#End Region

#Region "Public Methods"

    'Returns the current global instance of the this class for a
    'system created using a consistent pattern.
    Public Shared Function CreateInstance() As CreateArtistReport
        'Create the task panel if it has not been created yet.
        If PanelInstance Is Nothing Then
            ' Created once on first request; later calls return the same panel.
            PanelInstance = New CreateArtistReport
        End If
        Return PanelInstance
    End Function

    'Resets the panel back to its opening state.
    Public Shared Sub Clear()
        ' Does nothing until the panel has been created.
        If PanelInstance IsNot Nothing Then
            PanelInstance.Initialize()
        End If
    End Sub

    Public Shared Sub ResizePanel(ByVal hostControl As Control)
        If PanelInstance IsNot Nothing Then
            PanelInstance.Size = New Drawing.Size(hostControl.Width, hostControl.Height)
        End If
    End Sub

#End Region

#Region "Private Methods"


    'Panel load event handles initializing the display.
    Private Sub CreateArtistReport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Application.DoEvents()
        Initialize()
    End Sub

    ' start date range is changed, update start date
    Private Sub DateTimePickerStartDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DateTimePickerStartDate.ValueChanged
        _StartDate = DateTimePickerStartDate.Value
    End Sub

    ' end date range is changed, update the end date
    Private Sub DateTimePickerEndDate_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles DateTimePickerEndDate.ValueChanged
        _EndDate = DateTimePickerEndDate.Value
    End Sub

#Region "Printing Methods"

    ' print document has started printing
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        ' Start at the beginning of the text
        _FirstCharOnPage = 0
    End Sub

    ' print document is actually printing
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' format the page and increment
        _FirstCharOnPage = ExtendedRichTextBox1.FormatRange(False, e, _FirstCharOnPage, ExtendedRichTextBox1.TextLength)

        ' check for more pages
        If _FirstCharOnPage < ExtendedRichTextBox1.TextLength Then
            ' FormatRange returns the index of the first character not yet printed, so pages
            ' continue until it reaches TextLength.
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ' print document is complete
    Private Sub PrintDocument1_EndPrint(ByVal sender As Object, ByVal e As Printing.PrintEventArgs) Handles PrintDocument1.EndPrint

        ' complete formatting (clear buffer)
        ExtendedRichTextBox1.FormatRangeDone()

        ' clear print information
        TimerClearStatus.Start()

    End Sub

#End Region

    ' clear status timer has fired, remove info on printing
    Private Sub TimerClearStatus_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerClearStatus.Tick

        ' Runs once, 5 seconds after printing ends, because the timer stops itself below.
        ToolStripStatusLabelTask.Image = Nothing
        ToolStripStatusLabelInfo.Text = ""

        TimerClearStatus.Stop()
    End Sub

#Region "Actions on Region"

    ' create report button clicked
    Private Sub ToolStripButtonCreateReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonCreateReport.Click
        ShowReport()
    End Sub

    ' save report as text
    Private Sub ToolStripButtonSaveAsTextFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSaveAsTextFile.Click
        Dim strFile As String
        Dim sw As StreamWriter = Nothing
        Dim lines() As String
        Dim x As Integer

        strFile = ""

        If String.IsNullOrEmpty(LastReportFolder) Then LastReportFolder = ReportsFolder

        SaveFileDialog1.InitialDirectory = LastReportFolder
        ' Slashes from the short date are not allowed in file names.
        SaveFileDialog1.FileName = "Artist Report - " + DateTime.Now.ToShortDateString.Replace("/", "-") + ".txt"
        SaveFileDialog1.Filter = "Text Files (*.txt)|*.txt"
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.DefaultExt = ".txt"
        SaveFileDialog1.AddExtension = True

        ' if user clicks OK save file
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Try

                strFile = SaveFileDialog1.FileName
                ' The folder is remembered before writing, so it is kept even if the write fails.
                LastReportFolder = System.IO.Path.GetDirectoryName(strFile)
                sw = New StreamWriter(strFile, False)

                ' break up stream
                lines = Split(ExtendedRichTextBox1.Text, vbLf)

                ' write to file
                For x = 0 To lines.Length - 1
                    ' RichTextBox text uses LF line breaks; WriteLine ends each line with the
                    ' platform line ending instead.
                    sw.WriteLine(lines(x))
                Next

                sw.Flush()

            Catch ex As Exception

                MessageBox.Show("Unable to save text file. Additional information: " + ex.Message, g_DisplayProductTitle + " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Finally

                ' Closing in Finally releases the file even when writing fails.
                If sw IsNot Nothing Then sw.Close()

            End Try

        End If

    End Sub

    ' select all clicked
    Private Sub ToolStripButtonSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButtonSelectAll.Click
        ExtendedRichTextBox1.SelectAll()
    End Sub

    ' change font
    Private Sub ToolStripButtonFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonFont.Click

        Dim SelectAllText As Boolean

        ' SelectAllText is True when the user already had a selection. With none, the whole text
        ' is selected for the change and deselected again afterwards.
        If ExtendedRichTextBox1.SelectionLength < 1 Then
            ExtendedRichTextBox1.SelectAll()
            SelectAllText = False
        Else
            SelectAllText = True
        End If

        FontDialog1.Font = LastFont
        FontDialog1.FontMustExist = True
        ' The report lines up its columns with spaces, so only fixed-pitch fonts are offered.
        FontDialog1.FixedPitchOnly = True

        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' update last font variable
            LastFont = FontDialog1.Font
            ' update change to select area
            ExtendedRichTextBox1.SetSelectionBold(FontDialog1.Font.Bold)
            ExtendedRichTextBox1.SetSelectionFont(FontDialog1.Font.Name)
            ExtendedRichTextBox1.SetSelectionItalic(FontDialog1.Font.Italic)
            ' The size is rounded to a whole number: 9.75 becomes 10.
            ExtendedRichTextBox1.SetSelectionSize(CInt(FontDialog1.Font.Size))
            ExtendedRichTextBox1.SetSelectionUnderlined(FontDialog1.Font.Underline)
        End If

        If SelectAllText = False Then ExtendedRichTextBox1.SelectionLength = 0

    End Sub

    ' print report
    Private Sub ToolStripButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonPrint.Click
        ' show the printer dialog box
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = True
        PrintDialog1.AllowSelection = True
        PrintDialog1.AllowSomePages = False
        PrintDialog1.Document = PrintDocument1
        PrintDialog1.PrinterSettings = PrinterSettings

        If PrintDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then ' allow the user to choose the page range he or she would like to print
            ' Keep the chosen printer settings so the next dialog starts from them.
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrinterSettings = PrintDialog1.PrinterSettings

            PrintDocument1.DocumentName = "Artist Report"

            ToolStripStatusLabelTask.Image = My.Resources.Printer
            ToolStripStatusLabelInfo.Text = "Printing " + PrintDocument1.DocumentName

            PrintDocument1.Print()
        End If
    End Sub

#End Region

    ' initialize controls and set defaults
    Private Sub Initialize()
        ' Applies LastFont to all current text, then clears the selection.
        ExtendedRichTextBox1.SelectAll()

        ExtendedRichTextBox1.SetSelectionBold(LastFont.Bold)
        ExtendedRichTextBox1.SetSelectionFont(LastFont.Name)
        ExtendedRichTextBox1.SetSelectionItalic(LastFont.Italic)
        ExtendedRichTextBox1.SetSelectionSize(CInt(LastFont.Size))
        ExtendedRichTextBox1.SetSelectionUnderlined(LastFont.Underline)

        ExtendedRichTextBox1.SelectionLength = 0

        ' The fields otherwise change only on ValueChanged, so they are read from the pickers
        ' here. The pickers keep the time of day, and its hour becomes part of the file name
        ' bounds.
        _StartDate = DateTimePickerStartDate.Value
        _EndDate = DateTimePickerEndDate.Value

    End Sub

#Region "Report Methods"

    ' show report
    Private Sub ShowReport()
        Dim MaxNumDates As Integer

        ToolStripProgressBarReport.Visible = True

        ' get count of number of dates to analyze
        MaxNumDates = GetXmlFileCount(_StartDate, _EndDate)

        ' Each matching file advances the bar once per pass, two passes in all. Both passes must
        ' see the same files GetXmlFileCount counted, or Value runs past Maximum and throws.
        ToolStripProgressBarReport.Maximum = MaxNumDates * 2
        ToolStripProgressBarReport.Value = 0

        If MaxNumDates = 0 Then
            MessageBox.Show("There are no playlists in the specified date range. Unable to create report.", g_DisplayProductTitle + " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            ' MaxNumDates is at least 1 here, so "#.#" prints the plain count, e.g. 12 as "12".
            ToolStripStatusLabelInfo.Text = "Analyzing " + MaxNumDates.ToString("#.#") + " playlists."
            ToolStripStatusLabelTask.Image = My.Resources.Refresh

            EnableControls(False)

            ' analyze usage for each artist
            CreateReport(_StartDate, _EndDate)

            ToolStripStatusLabelInfo.Text = ""
            ToolStripStatusLabelTask.Image = Nothing

            EnableControls(True)
        End If

        ToolStripProgressBarReport.Value = 0
        ToolStripProgressBarReport.Visible = False


    End Sub

    ' analyze usage of artists in all playlists
    Private Sub CreateReport(startDate As DateTime, endDate As DateTime)
        Const myArtists As String = "myArtists"
        Const Selection As String = "Selection"

        ' With an empty namespace only unqualified elements match; a playlist using a default XML
        ' namespace yields no Selection elements.
        Dim noNamespace As XNamespace = "" ' no namespace specified for reading XML document
        Dim artistsElementName As XName = noNamespace.GetName(myArtists)
        Dim selectionElementName As XName = noNamespace.GetName(Selection)
        Dim artistElementName As XName = noNamespace.GetName("Artist")

        Dim myCollection As XElement
        Dim selectionArtists As IEnumerable(Of IEnumerable(Of XElement))
        Dim artistElements As IEnumerable(Of XElement)
        Dim artistElement As XElement

        Dim playlistDocument As XDocument
        Dim di As DirectoryInfo
        Dim pattern As String
        Dim f As FileInfo, topArtist() As String
        Dim startFilename, endFilename As String
        Dim ctr As Integer
        Dim index As Integer
        Dim maxLen As Integer
        Dim index2 As Integer
        Dim margin As Integer

        Try

            _Artist.Clear()
            _ArtistCount.Clear()

            pattern = "E*.xml"

            di = New DirectoryInfo(PlaylistsFolder)
            startFilename = TranslateDateToEnhancedFileName(startDate)
            endFilename = TranslateDateToEnhancedFileName(endDate)

            '  get list of top artists
            topArtist = Nothing
            ctr = 0

            ' create list of current artists
            For Each f In di.GetFiles(pattern)

                ' File names compare as text, which orders them by time only because every name is
                ' fixed-width: "E" + yyyy + MM + dd + HH + "00". Both ends are inclusive down to
                ' the hour the picker holds, so on the end date only files up to that hour count.
                If Path.GetFileNameWithoutExtension(f.FullName) >= startFilename And Path.GetFileNameWithoutExtension(f.FullName) <= endFilename Then

                    playlistDocument = XDocument.Load(f.FullName)
                    myCollection = New XElement(artistsElementName)

                    ' Value on the Artist sequence is the first Artist child's text, and a missing
                    ' child also equals "", so Selections without a first artist are skipped; all
                    ' Artist children of the rest are selected.
                    selectionArtists = From s In playlistDocument.Descendants(selectionElementName) _
                                    Where Not s.Elements(artistElementName).Value = ""
                         Select s.Elements(artistElementName)

                    ' Adding the nested sequences flattens them, so artistElements holds every Artist element
                    ' of the qualifying Selections, and a later empty Artist can still get
                    ' through.
                    myCollection.Add(selectionArtists)

                    artistElements = myCollection.Elements()

                    For Each artistElement In artistElements

                        ' get index to record in array
                        index = GetArtistIndex(artistElement.Value)

                        ' _Artist is empty during this first pass, so every artist occurrence,
                        ' duplicates included, is appended here; duplicates and empty names are
                        ' dropped when _Artist is built below.
                        If index <= 0 Then
                            ' new artist, add and increment counter
                            ReDim Preserve topArtist(ctr)
                            topArtist(ctr) = artistElement.Value
                            ctr += 1
                        End If
                    Next

                    ' Lets the progress bar repaint during the synchronous load;
                    ' EnableControls(False) keeps the user from starting another report meanwhile.
                    Application.DoEvents()
                    ToolStripProgressBarReport.Value += 1

                End If

            Next f

            ' Sorting makes the report alphabetical. If no artist was found, topArtist is still
            ' Nothing and Array.Sort throws ArgumentNullException, which the ArgumentException
            ' handler below catches.
            Array.Sort(topArtist)

            ' build list of artist and start counter for each
            For index = 0 To topArtist.Length - 1
                If topArtist(index) <> "" And GetArtistIndex(topArtist(index)) < 0 Then
                    _Artist.Add(topArtist(index))
                    _ArtistCount.Add(0)
                End If
            Next

            ' count usage for all artists
            For Each f In di.GetFiles(pattern)

                If Path.GetFileNameWithoutExtension(f.FullName) >= startFilename And Path.GetFileNameWithoutExtension(f.FullName) <= endFilename Then

                    playlistDocument = XDocument.Load(f.FullName)
                    myCollection = New XElement(artistsElementName)

                    selectionArtists = From s In playlistDocument.Descendants(selectionElementName) _
                                    Where Not s.Elements(artistElementName).Value = ""
                         Select s.Elements(artistElementName)

                    myCollection.Add(selectionArtists)

                    artistElements = myCollection.Elements()

                    For Each artistElement In artistElements

                        ' get index to record in array
                        index2 = GetArtistIndex(artistElement.Value)

                        ' Only names absent from _Artist, which are the empty ones, give -1 here.
                        If index2 >= 0 Then
                            ' record found, increment counter
                            _ArtistCount(index2) += 1
                        End If
                    Next

                    Application.DoEvents()
                    ToolStripProgressBarReport.Value += 1

                End If

            Next f

            ' generate report
            ExtendedRichTextBox1.Clear()
            ExtendedRichTextBox1.Text = "Artist Usage Report for " + _StartDate.ToLongDateString + " to " + _EndDate.ToLongDateString + vbCrLf + vbCrLf

            ' how wide is the longest title header
            maxLen = 0
            For index = 0 To _Artist.Count - 1
                If _Artist(index).Length > maxLen Then maxLen = _Artist(index).Length
            Next

            ' add 4 to allow for border
            margin = Math.Max(maxLen, "Artist".Length) + 4

            ' build report
            ExtendedRichTextBox1.Text += "Artist" + Space(margin - "Artist".Length) + "Times Used" + vbCrLf + vbCrLf

            ' Padding to margin, the longest name (or the heading) plus 4, lines up the counts: with a
            ' 10-character longest name, counts start at column 14.
            For Each row1 In _Artist

                ' add artist name
                index2 = GetArtistIndex(row1)

                If index2 <> -1 Then
                    With ExtendedRichTextBox1
                        ' Every listed artist appeared at least once, so "#,#" never formats a
                        ' zero here; 1234 shows as "1,234".
                        .Text += row1 + Space(margin - row1.Length) + _ArtistCount(GetArtistIndex(row1)).ToString("#,#") + vbCrLf
                    End With
                End If

            Next
        Catch ex As Exception

            ' Reached for any exception, such as the ArgumentNullException from an empty artist
            ' list, an out-of-range progress value or a playlist in range that cannot be read.
            MessageBox.Show("Unable to display report because of an unexpected error.", g_DisplayProductTitle & " Manager", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)

        End Try
    End Sub

    ' enables/disable control while querys are running
    Private Sub EnableControls(value As Boolean)

        ToolStripReport.Enabled = value
        DateTimePickerEndDate.Enabled = value
        DateTimePickerStartDate.Enabled = value

        GlobalMembers.AllowExit = value
        ' Disables navigation so the panel cannot be left while a report runs.
        My.Forms.MainForm.NavigationPanePlaylistManager.Enabled = value

    End Sub

    ' get number of playlists in between two days
    Private Shared Function GetXmlFileCount(startDate As DateTime, endDate As DateTime) As Integer
        Dim di As DirectoryInfo
        Dim pattern As String
        Dim startFilename As String
        Dim endFilename As String

        startFilename = TranslateDateToEnhancedFileName(startDate)
        endFilename = TranslateDateToEnhancedFileName(endDate)

        pattern = "E*.xml"

        di = New DirectoryInfo(PlaylistsFolder)

        For Each f As FileInfo In di.GetFiles(pattern)
            If Path.GetFileNameWithoutExtension(f.FullName) >= startFilename And Path.GetFileNameWithoutExtension(f.FullName) <= endFilename Then
                ' The function's own name is the counter and starts at 0; this filter must stay
                ' the same as in CreateReport.
                GetXmlFileCount += 1
            End If
        Next f

    End Function

    ' get artist name for given index
    Private Function GetArtistName(index As Integer) As String
        Dim ctr As Integer

        ' Returns "" when index is outside the list.
        GetArtistName = ""

        For ctr = 0 To _Artist.Count - 1
            If ctr = index Then
                GetArtistName = _Artist(ctr)
                Exit For
            Else
                GetArtistName = ""
            End If
        Next
    End Function

    ' get index
    Private Function GetArtistIndex(ByVal artist As String) As Integer
        Dim ctr As Integer

        GetArtistIndex = -1

        ' get index
        For ctr = 0 To _Artist.Count - 1
            ' Option Compare Text makes this match case-insensitive; the first match wins and -1
            ' means not found.
            If _Artist(ctr) = artist Then
                GetArtistIndex = ctr
                Exit For
            Else
                GetArtistIndex = -1
            End If
        Next
    End Function

    ' generate file name based in given date
    Private Shared Function TranslateDateToEnhancedFileName(playlistDate As DateTime) As String
        Dim tmp As String
        Dim hour As String
        Dim month As String
        Dim day As String
        Dim year As String

        Try
            year = playlistDate.Year.ToString
            month = playlistDate.Month.ToString
            day = playlistDate.Day.ToString
            hour = playlistDate.Hour.ToString

            If month.Length = 1 Then month = "0" + month
            If day.Length = 1 Then day = "0" + day
            If hour.Length = 1 Then hour = "0" + hour
            ' For 5 March 2024 at 09:40 this gives "E202403050900"; minutes are always written as
            ' "00".
            tmp = "E" + year + month + day + hour + "00"

        Catch ex As Exception

            tmp = ""

        End Try

        Return tmp

    End Function

    ' build time and date object from filename
    Private Shared Function TranslateEnhancedFileNameToDate(ByVal fileName As String) As Date
        Dim year As Integer
        Dim month As Integer
        Dim day As Integer
        Dim hour As Integer
        Dim minutes As Integer
        Dim seconds As Integer

        Try
            ' get year, month, day, hour
            If Not String.IsNullOrEmpty(fileName) Then

                fileName = Path.GetFileNameWithoutExtension(fileName)

                If fileName.StartsWith("E") Then fileName = fileName.Substring(1)

                ' After the prefix is removed, "202403050900" gives year 2024, month 3, day 5,
                ' hour 9; the minutes in the name are ignored.
                year = CInt(fileName.Substring(0, 4))
                month = CInt(fileName.Substring(4, 2))
                day = CInt(fileName.Substring(6, 2))
                hour = CInt(fileName.Substring(8, 2))

                ' default to 00 mins 00 secs
                minutes = 0
                seconds = 0

                Return New DateTime(year, month, day, hour, minutes, seconds)

            Else
                ' Empty names, and names too short or with non-numeric or out-of-range parts,
                ' return Date.MinValue instead of throwing.
                Return Date.MinValue
            End If

        Catch ex As InvalidCastException
            Return Date.MinValue
        Catch ex As Exception
            Return Date.MinValue
        End Try

    End Function

#End Region

#End Region

End Class
