Imports System.Drawing.Printing
Imports System.Reflection

' Issue 7, job 6: the artist, selection and category reports over a day of playlists; the artist
' report saved as text and printed (no printer here: Mono's preview controller runs the pages).
<TestFixture>
Public Class ReportsTests

    Private _music As String
    Private ReadOnly _day As New Date(2031, 3, 4)

    <SetUp>
    Public Sub SetUp()
        Settings.GetSettings()
        InitApp.InitializeApp()
        For Each f In Directory.GetFiles(GlobalMembers.PlaylistsFolder)
            File.Delete(f)
        Next
        _music = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ManagerReports" & Guid.NewGuid().ToString("N"), "Music")).FullName
        CopySongs(_music, 3)
        ClearCategories()
        AddCategory("Music", _music, 0, SelectionMethod.Sequential, 0)
        File.WriteAllLines(GlobalMembers.DefaultClockFile, {"Music", "Music", "Music", ""})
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
        Using host As New Form, dog As New Timer With {.Interval = 8000}
            AddHandler dog.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot host).ToList()
                                         f.Close()
                                     Next
                                 End Sub
            dog.Start()
            host.Controls.Add(panel)
            host.Show()
            Dim controls = panel.Controls.Find("DateTimePickerStartDate", True).Concat(panel.Controls.Find("DateTimePickerEndDate", True)).Cast(Of DateTimePicker).ToArray()
            controls(0).Value = _day
            controls(1).Value = _day.AddHours(23)
            CType(panel.Controls.Find("ToolStripReport", True)(0), ToolStrip).Items("ToolStripButtonCreateReport").PerformClick()
            host.Controls.Remove(panel)
            Return panel.Controls.Find("ExtendedRichTextBox1", True)(0).Text
        End Using
    End Function

    <Test>
    Public Sub TheThreeReportsCountTheDaysPlaylists()
        Assert.That(Report(New CreateArtistReport), Does.Contain("Artist 1").And.Contains("Artist 3"))
        Assert.That(Report(New CreateSelectionReport), Does.Contain("Song 2"))
        Assert.That(Report(New CreateCategoryReport), Does.Contain("Music"))
    End Sub

    <Test>
    Public Sub TheArtistReportIsSavedAsTextAndPrinted()
        Dim panel As New CreateArtistReport, saved = Path.Combine(Path.GetDirectoryName(_music), "report.txt")
        Dim text = Report(panel)
        Using host As New Form, answer As New Timer With {.Interval = 300}
            host.Controls.Add(panel)
            host.Show()
            AddHandler answer.Tick, Sub()
                                        If Not Application.OpenForms.Cast(Of Form).Any(Function(f) f IsNot host AndAlso f.Visible) Then Return
                                        answer.Stop()
                                        Dim mono = GetType(FileDialog)
                                        CType(mono.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(panel.SaveFileDialog1), ComboBox).Text = saved
                                        CType(mono.GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(panel.SaveFileDialog1), Button).PerformClick()
                                    End Sub
            answer.Start()
            panel.ToolStripButtonSaveAsTextFile.PerformClick()
            Assert.That(File.ReadAllText(saved), Does.Contain("Artist 1"))

            ' No printer can be had here (Mono's PrintDocument.Print refuses even a preview), so
            ' the page handler is run as a print would, on a page-sized bitmap: FormatRange lays
            ' out the report and asks for a second page while text is left.
            Dim pages = 0
            Using page As New Bitmap(850, 1100), g = Graphics.FromImage(page)
                Dim e As PrintPageEventArgs
                Do
                    e = New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
                    GetType(CreateArtistReport).GetMethod("PrintDocument1_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(panel, {panel.PrintDocument1, e})
                    pages += 1
                Loop While e.HasMorePages AndAlso pages < 50
            End Using
            Assert.That(pages, [Is].InRange(1, 49))
        End Using
        panel.Dispose()
    End Sub

End Class
