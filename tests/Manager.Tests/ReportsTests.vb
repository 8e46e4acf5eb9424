Imports System.Drawing.Printing
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

' The artist, selection and category reports over a day of playlists; the artist
' report saved as text and printed (on a PostScript page as Mono's printing makes it).
<TestFixture>
Public Class ReportsTests

    ''' <summary>
    ''' The songs folder sits inside a GUID-named temp folder that TearDown deletes.
    ''' </summary>
    Private _music As String
    ''' <summary>
    ''' The report day: playlists are made for its hours 0, 1 and 2.
    ''' </summary>
    Private ReadOnly _day As New Date(2031, 3, 4)

    <SetUp>
    Public Sub SetUp()
        Settings.GetSettings()
        InitApp.InitializeApp()
        ' Empties the folder so that only this fixture's playlists can fall inside the report
        ' range.
        For Each f In Directory.GetFiles(GlobalMembers.PlaylistsFolder)
            File.Delete(f)
        Next
        _music = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ManagerReports" & Guid.NewGuid().ToString("N"), "Music")).FullName
        CopySongs(_music, 3)
        ClearCategories()
        AddCategory("Pop", _music, 0, SelectionMethod.Sequential, 0)
        ' Three Pop lines per hour, and the empty last line adds no row.
        File.WriteAllLines(GlobalMembers.DefaultClockFile, {"Pop", "Pop", "Pop", ""})
        ' Hours 0 to 2 of the day give the names E20310304 followed by 0000, 0100 and 0200.
        For h = 0 To 2
            Dim generator As New GeneratePlaylist With {.Year = 2031, .Month = 3, .DayOfMonth = 4, .Hour = h,
                                                        .Clock = "Default", .PlaylistName = _day.AddHours(h).ToString("'E'yyyyMMddHH'00'")}
            generator.CreatePlaylist()
        Next
    End Sub

    <TearDown>
    Public Sub TearDown()
        Directory.Delete(Path.GetDirectoryName(_music), True)
    End Sub

    ' Shows the panel, sets the dates and presses Create Report; returns the report's text.
    Private Function Report(panel As UserControl) As String
        ' The 8 s timer closes any window left open over the host, so a stuck dialog fails the
        ' test rather than blocking it.
        Using host As New Form, dog As New Timer With {.Interval = 8000}
            AddHandler dog.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot host).ToList()
                                         f.Close()
                                     Next
                                 End Sub
            dog.Start()
            host.Controls.Add(panel)
            host.Show()
            ' The pickers are found by name through nested controls because the panel is only
            ' typed as UserControl. Index 0 is the start picker and index 1 the end picker.
            Dim controls = panel.Controls.Find("DateTimePickerStartDate", True).Concat(panel.Controls.Find("DateTimePickerEndDate", True)).Cast(Of DateTimePicker).ToArray()
            controls(0).Value = _day
            ' Running from midnight to 23:00 covers every hour written for the day.
            controls(1).Value = _day.AddHours(23)
            CType(panel.Controls.Find("ToolStripReport", True)(0), ToolStrip).Items("ToolStripButtonCreateReport").PerformClick()
            ' Taken out before the host is disposed, since a form disposes the controls it holds.
            ' The panel then survives to be read here and shown again later.
            host.Controls.Remove(panel)
            Return panel.Controls.Find("ExtendedRichTextBox1", True)(0).Text
        End Using
    End Function

    <Test>
    Public Sub TheThreeReportsCountTheDaysPlaylists()
        Assert.That(Report(New CreateArtistReport), Does.Contain("Artist 1").And.Contains("Artist 3"))
        Assert.That(Report(New CreateSelectionReport), Does.Contain("Song 2"))
        Assert.That(Report(New CreateCategoryReport), Does.Contain("Pop")) ' a name shorter than the heading "Category"
    End Sub

    <Test>
    Public Sub AReportOverAnUnreadablePlaylistLeavesItsToolbarEnabled()
        ' Truncated XML for hour 5, which falls inside the report range and cannot be parsed.
        File.WriteAllText(Path.Combine(GlobalMembers.PlaylistsFolder, _day.AddHours(5).ToString("'E'yyyyMMddHH'00'") & ".xml"), "<Playlist><Selection>")
        For Each panel As UserControl In {New CreateArtistReport, New CreateSelectionReport, New CreateCategoryReport}
            Report(panel)
            ' The panel's name in the message shows which report failed.
            Assert.That(panel.Controls.Find("ToolStripReport", True)(0).Enabled, [Is].True, panel.Name)
        Next
    End Sub

    ''' <summary>
    ''' libgdiplus exports that give a Graphics drawing into a PostScript file and end each page.
    ''' </summary>
    <DllImport("gdiplus")>
    Private Shared Function GdipGetPostScriptGraphicsContext(file As String, width As Integer, height As Integer, dpiX As Double, dpiY As Double, ByRef graphics As IntPtr) As Integer
    End Function

    <DllImport("gdiplus")>
    Private Shared Function GdipGetPostScriptSavePage(graphics As IntPtr) As Integer
    End Function

    ' The text of a PostScript file, by ghostscript's txtwrite device.
    Private Shared Function Ghostscript(file As String, options As String) As String
        ' txtwrite turns the PostScript into text, and -sOutputFile=- sends it to standard output.
        ' -dNOPAUSE and -dBATCH let gs run without prompts and then exit.
        Using gs = Process.Start(New ProcessStartInfo("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=txtwrite " & options & " -sOutputFile=- " & file) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return gs.StandardOutput.ReadToEnd()
        End Using
    End Function

    <Test>
    Public Sub TheArtistReportIsSavedAsTextAndPrinted()
        ' A long report: 100 more artists in one more hour of the day.
        File.WriteAllText(Path.Combine(GlobalMembers.PlaylistsFolder, _day.AddHours(5).ToString("'E'yyyyMMddHH'00'") & ".xml"),
                          "<Playlist>" & String.Concat(Enumerable.Range(100, 100).Select(Function(i) "<Selection><Artist>Long Artist " & i & "</Artist></Selection>")) & "</Playlist>")
        ' Saved beside the songs folder, so TearDown removes it along with them.
        Dim panel As New CreateArtistReport, saved = Path.Combine(Path.GetDirectoryName(_music), "report.txt")
        Dim text = Report(panel)
        ' A new host is needed because Report's host is disposed, and the timer answers the save
        ' dialog.
        Using host As New Form, answer As New Timer With {.Interval = 300}
            host.Controls.Add(panel)
            host.Show()
            AddHandler answer.Tick, Sub()
                                        ' Does nothing until a dialog is visible, then stops
                                        ' itself so that it acts only once.
                                        If Not Application.OpenForms.Cast(Of Form).Any(Function(f) f IsNot host AndAlso f.Visible) Then Return
                                        answer.Stop()
                                        Dim mono = GetType(FileDialog)
                                        ' Types the path into Mono's private name box and presses
                                        ' its Save button.
                                        CType(mono.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(panel.SaveFileDialog1), ComboBox).Text = saved
                                        CType(mono.GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(panel.SaveFileDialog1), Button).PerformClick()
                                    End Sub
            answer.Start()
            panel.ToolStripButtonSaveAsTextFile.PerformClick()
            Assert.That(File.ReadAllText(saved), Does.Contain("Artist 1"))

            ' No printer is used here: the page handler runs as Mono's printing runs it, on the
            ' Graphics of a PostScript page (A4, 1-inch margins), which ghostscript reads back.
            Dim ps = Path.Combine(Path.GetDirectoryName(_music), "report.ps"), native As IntPtr, pages = 0
            ' 595 x 842 points is A4, drawn at 300 dpi.
            GdipGetPostScriptGraphicsContext(ps, 595, 842, 300, 300, native)
            Using g = Graphics.FromHdc(native)
                Dim e As PrintPageEventArgs
                Do
                    ' Bounds are in hundredths of an inch. A4 is 827 x 1169, and 1-inch margins of
                    ' 100 leave 827 - 200 = 627 by 1169 - 200 = 969, starting at 100,100.
                    e = New PrintPageEventArgs(g, New Rectangle(100, 100, 627, 969), New Rectangle(0, 0, 827, 1169), Nothing)
                    ' Calls the private page handler with PrintDocument1 as sender, one page per
                    ' call.
                    GetType(CreateArtistReport).GetMethod("PrintDocument1_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(panel, {panel.PrintDocument1, e})
                    GdipGetPostScriptSavePage(native)
                    ' Counted so that the loop stops at 50 pages if HasMorePages never turns
                    ' false.
                    pages += 1
                Loop While e.HasMorePages AndAlso pages < 50
            End Using
            Dim printed = Ghostscript(ps, "")
            ' More than one page but below the cap shows that the report ended on its own.
            Assert.That(pages, [Is].InRange(2, 49))
            ' The report's first line, split on either line ending, has to be printed unbroken.
            Assert.That(printed, Does.Contain(text.Split({vbLf, vbCr}, StringSplitOptions.None)(0))) ' the title, whole
            For i = 100 To 199
                ' Each added artist must appear exactly once, with none lost or repeated at a page
                ' break.
                Assert.That(Regex.Matches(printed, "Long Artist " & i).Count, [Is].EqualTo(1), "Long Artist " & i)
            Next
            ' The first line at the 1-inch margin (72 pt), in the report's 9 pt.
            Dim first = Regex.Match(Ghostscript(ps, "-dTextFormat=0"), "<span bbox=""(\d+) \d+ \d+ \d+"" font=""[^""]*"" size=""([\d.]+)""")
            Assert.That(CDbl(first.Groups(1).Value), [Is].InRange(71, 73))
            ' Invariant culture lets the decimal point parse in any locale.
            Assert.That(Double.Parse(first.Groups(2).Value, Globalization.CultureInfo.InvariantCulture), [Is].InRange(8.5, 9.5))
        End Using
        panel.Dispose()
    End Sub

End Class
