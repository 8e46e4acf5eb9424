''' <summary>RDS files, the notification area.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class RdsTrayTests

    <TearDown>
    Public Sub RemoveStation()
        Station.Remove()
    End Sub

    <Test>
    Public Sub RdsSupportWritesTheCurrentTrackAndItsArt()
        Station.Build(weatherValid:=False)
        ' With RDS on, the player writes RDS.txt and the album art under the RDS folder.
        g_SoundPlayer.EnableRDSSupport = True
        Station.Playlist(Song("One", 2), Mp3("Two", 3), Song("Three", 2))
        Dim rds = Path.Combine(Station.Root, "RDS", "RDS.txt")
        Dim fields As String() = Nothing
        Using form As New MainForm()
            Station.Run(form, 10, Function()
                                      ' The file is read only after Two is logged, so it describes
                                      ' Two. It holds quoted fields separated by ","; trimming
                                      ' whitespace and the outer quotes, then splitting on ","
                                      ' between quotes, turns "A","B" into A and B.
                                      If Logged("Two") = 1 AndAlso File.Exists(rds) Then fields = File.ReadAllText(rds).Trim().Trim(""""c).Split({""","""}, StringSplitOptions.None)
                                      Return fields IsNot Nothing
                                  End Function)
        End Using
        Assert.That(fields, [Is].Not.Null, "RDS.txt was not written")
        Dim albumArt = Path.Combine(Station.Root, "RDS") & "\AlbumArt.jpg"
        ' Field 5 is not checked.
        Assert.That(fields.Take(5), [Is].EqualTo({"Artist Two", "Title Two", "", "Album Two", "7"}))
        ' Field 7 is compared with itself, so it is only required to exist.
        Assert.That(fields.Skip(6).Take(5), [Is].EqualTo({"E" & Date.Now.ToString("yyyyMMddHH") & "00", fields(7), "2", "2", albumArt}))
        Assert.That(fields.Length, [Is].EqualTo(12))
        ' The written art has the 8-pixel width of the track's cover.
        Using image = Drawing.Image.FromFile(Path.Combine(Station.Root, "RDS", "AlbumArt.jpg"))
            Assert.That(image.Width, [Is].EqualTo(8))
        End Using
    End Sub

    <Test>
    Public Sub CloseGoesToTheNotificationAreaAndBack()
        Station.Build(weatherValid:=False)
        g_SoundPlayer.MinToNotifyArea = True
        g_SoundPlayer.CloseToNotifyArea = True
        ' One is short enough to be closed while it plays. Two is long, so playback is still in
        ' Two when its start is checked.
        Station.Playlist(Song("One", 4), Song("Two", 30))
        Dim rows As Integer
        Using form As New MainForm()
            Dim steps = Station.Script(form, 15,
                [Step](Function() Logged("One") = 1, Sub() form.Close()),
                [Step](Function() form.NotifyIconTray.Visible AndAlso Not form.ShowInTaskbar, Sub() form.ContextMenuTrayShow.PerformClick()),
                [Step](Function() form.ShowInTaskbar AndAlso form.WindowState = FormWindowState.Normal),
                [Step](Function()
                           ' Counted on each poll, so the value compared with 2 is the one taken
                           ' when Two starts.
                           rows = form.ListViewPlaylist.Items.Count
                           Return Logged("Two") = 1
                       End Function))
            Assert.That(steps, [Is].EqualTo(4), "playback goes on through the return")
        End Using
        Assert.That(rows, [Is].EqualTo(2), "the list is as it was")
    End Sub
End Class
