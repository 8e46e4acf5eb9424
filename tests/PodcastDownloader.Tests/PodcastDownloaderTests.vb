Imports System.Threading
Imports QuasaZo

''' <summary>
''' The STA apartment lets WinForms dialogs run on the test thread, and Order fixes the sequence
''' because every test saves the user settings.
''' </summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class PodcastDownloaderTests

    Private _Server As FeedServer
    Private _Folder As String

    <SetUp>
    Public Sub SetUp()
        _Server = New FeedServer
        _Folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        ' Settings persist through Save, so each test starts from tray start, no Run entry and no
        ' balloons, and all seven feed lists empty; these lists are parallel, one index per feed.
        With QuasaZo.My.MySettings.Default
            .StartInTray = True
            .StartWithWindows = False
            .ShowBalloonTips = False
            For Each name In {"FeedName", "FeedUrl", "FeedDownloadFolder", "FeedFileName", "FeedRemovePicture", "FeedDownloadMinute", "FeedActive"}
                .Item(name) = New StringCollection
            Next
            .Save()
        End With
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' Setting a My.Forms default instance to Nothing disposes it, so the next access builds a
        ' new form with fresh state.
        QuasaZo.My.MyProject.Forms.AddRemoveDialog = Nothing
        QuasaZo.My.MyProject.Forms.SetupDialog = Nothing
        QuasaZo.My.MyProject.Forms.AboutDialog = Nothing
        QuasaZo.My.MyProject.Forms.StartupForm = Nothing
        _Server.Dispose()
        If Directory.Exists(_Folder) Then Directory.Delete(_Folder, True)
    End Sub

    ''' <summary>Stores one feed the way the setup dialog saves it.</summary>
    Private Sub StoreFeed(name As String, url As String, fileName As String, minute As Integer, active As Boolean)
        ' Each call appends to every parallel list, so the feed keeps one index across all of
        ' them; the minute and flags are stored as strings.
        With QuasaZo.My.MySettings.Default
            .FeedName.Add(name)
            .FeedUrl.Add(url)
            .FeedDownloadFolder.Add(Path.Combine(_Folder, name))
            .FeedFileName.Add(fileName)
            .FeedRemovePicture.Add("True")
            .FeedDownloadMinute.Add(minute.ToString())
            .FeedActive.Add(active.ToString())
            .Save()
        End With
    End Sub

    ''' <summary>
    ''' Pumps Windows messages so that timers on this thread fire, until done holds or the time runs
    ''' out; done is checked once more, so a condition met on the last pass still counts.
    ''' </summary>
    Private Shared Function Pump(done As Func(Of Boolean), seconds As Double) As Boolean
        Dim limit = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return done()
    End Function

    ''' <summary>Runs action once the dialog is up (it is shown modally by the click that follows).</summary>
    Private Shared Sub WhenShown(dialog As Func(Of Form), action As Action)
        ' The next click shows the dialog modally and blocks this thread in its own loop; this
        ' timer ticks inside that loop and disposes itself before acting, so the action runs once
        ' even if it opens another modal window.
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   If dialog().Visible Then
                                       timer.Dispose()
                                       action()
                                   End If
                               End Sub
        timer.Start()
    End Sub

    <Test, Order(1)>
    Public Sub StartupShowsSetupUnlessStartingInTray()
        ' With no network, Startup asks the user first, and that would block the test.
        Assume.That(Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable(), "with no network, Startup asks first")
        ' m_SetupDialog is read instead of SetupDialog, which would create the dialog; starting in
        ' the tray must leave it unbuilt.
        QuasaZo.My.MyProject.Forms.StartupForm.Show()
        Assert.That(QuasaZo.My.MyProject.Forms.m_SetupDialog, [Is].Null)

        ' Dropping the form makes the next access build a new StartupForm that reads StartInTray
        ' again.
        QuasaZo.My.MyProject.Forms.StartupForm = Nothing
        QuasaZo.My.MySettings.Default.StartInTray = False
        QuasaZo.My.MySettings.Default.Save()
        QuasaZo.My.MyProject.Forms.StartupForm.Show()
        Assert.That(QuasaZo.My.MyProject.Forms.m_SetupDialog.Visible, [Is].True)
        Assert.That(QuasaZo.My.MyProject.Forms.SetupDialog.Text, Does.Contain("Trial Days Remaining"))
    End Sub

    <Test, Order(2)>
    Public Sub FeedsPersistOnOkAndChangesAreDroppedOnCancel()
        Dim setup = QuasaZo.My.MyProject.Forms.SetupDialog
        setup.Show()
        ' Registered before the click below: once AddRemoveDialog is visible it adds the News
        ' feed, saves it and closes with OK.
        WhenShown(Function() QuasaZo.My.MyProject.Forms.AddRemoveDialog,
                  Sub()
                      With QuasaZo.My.MyProject.Forms.AddRemoveDialog
                          ' A nested watcher that closes whichever form is last open once a tick
                          ' finds it visible, so a window the Add click opens cannot hold the
                          ' steps.
                          WhenShown(Function() Application.OpenForms.Cast(Of Form)().Last(), Sub() Application.OpenForms.Cast(Of Form)().Last().Close())
                          .ButtonAddFeed.PerformClick()
                          .TextBoxFeedName.Text = "News"
                          .TextBoxFeedUrl.Text = _Server.Root & "feed.xml"
                          .TextBoxDownloadFolder.Text = _Folder
                          .TextBoxFileName.Text = "news.mp3"
                          .NumericUpDownMinute.Value = 15
                          .CheckBoxActive.Checked = True
                          .ButtonSaveChanges.PerformClick()
                          .ButtonOK.PerformClick()
                      End With
                  End Sub)
        ' The click returns only after AddRemoveDialog closes; the queued action runs in the
        ' meantime.
        setup.ButtonAddRemoveManageFeed.PerformClick()
        Assert.That(QuasaZo.My.MyProject.Forms.AddRemoveDialog.ButtonAddFeed.Enabled, [Is].True)
        setup.ButtonOK.PerformClick()

        ' Reload reads the stored values again, so the asserts check what was saved and not what
        ' is held in memory.
        QuasaZo.My.MySettings.Default.Reload()
        Assert.That(QuasaZo.My.MySettings.Default.FeedName.Cast(Of String), [Is].EqualTo({"News"}))
        Assert.That(QuasaZo.My.MySettings.Default.FeedUrl(0), [Is].EqualTo(_Server.Root & "feed.xml"))
        Assert.That(QuasaZo.My.MySettings.Default.FeedDownloadMinute(0), [Is].EqualTo("15"))
        Assert.That(QuasaZo.My.MySettings.Default.FeedActive(0), [Is].EqualTo("True"))

        ' A removal dropped by the dialog's Cancel, then one dropped by Setup's Cancel: the feed stays stored.
        For Each dialogOk In {False, True}
            ' Fetched again on each pass because the previous pass closed the dialog.
            setup = QuasaZo.My.MyProject.Forms.SetupDialog
            setup.Show()
            WhenShown(Function() QuasaZo.My.MyProject.Forms.AddRemoveDialog,
                      Sub()
                          With QuasaZo.My.MyProject.Forms.AddRemoveDialog
                              .ListViewFeeds.Items(0).Selected = True
                              .ButtonRemoveFeed.PerformClick()
                              If dialogOk Then .ButtonOK.PerformClick() Else .ButtonCancel.PerformClick()
                          End With
                      End Sub)
            setup.ButtonAddRemoveManageFeed.PerformClick()
            ' With the dialog's OK, the removal reaches Setup's list, which is now empty, and
            ' Setup's Cancel must drop it; with the dialog's Cancel, Setup's OK saves an unchanged
            ' list.
            If dialogOk Then
                Assert.That(setup.ListViewPodcasts.Items.Count, [Is].EqualTo(0))
                setup.ButtonCancel.PerformClick()
            Else
                setup.ButtonOK.PerformClick()
            End If

            ' g_FeedName is the program's in-memory list; it and the stored settings must both
            ' still hold only News.
            Assert.That(QuasaZo.Program.g_FeedName.Cast(Of String), [Is].EqualTo({"News"}))
            QuasaZo.My.MySettings.Default.Reload()
            Assert.That(QuasaZo.My.MySettings.Default.FeedName.Cast(Of String), [Is].EqualTo({"News"}))
            Assert.That(QuasaZo.My.MySettings.Default.FeedActive.Cast(Of String), [Is].EqualTo({"True"}))
        Next
    End Sub

    <Test, Order(3)>
    Public Sub DownloadNowSavesTheNewestEnclosureWithoutItsPicture()
        ' Stored inactive, so the only download is the one the menu click starts.
        StoreFeed("News", _Server.Root & "feed.xml", "news.mp3", 0, False)
        ' Balloons are switched on so that the success balloon's icon can be checked.
        QuasaZo.My.MySettings.Default.ShowBalloonTips = True
        QuasaZo.My.MySettings.Default.Save()
        QuasaZo.My.MyProject.Forms.StartupForm.Show()
        Dim setup = QuasaZo.My.MyProject.Forms.SetupDialog
        setup.Show()
        ' Download Now acts on the focused item, so the only feed is focused first.
        setup.ListViewPodcasts.FocusedItem = setup.ListViewPodcasts.Items(0)
        setup.ContextMenuDownloadNow.PerformClick()

        Dim file = Path.Combine(_Folder, "News", "news.mp3")
        Assert.That(IO.File.Exists(file), [Is].True)
        Using tags = TagLib.File.Create(file)
            ' The served file carries a front cover, so an empty Pictures list shows that
            ' FeedRemovePicture, stored as True, was applied while the audio still has a duration.
            Assert.That(tags.Tag.Pictures, [Is].Empty)
            Assert.That(tags.Properties.Duration, [Is].GreaterThan(TimeSpan.Zero))
        End Using
        Assert.That(QuasaZo.My.MyProject.Forms.StartupForm.NotifyIconNews.BalloonTipIcon, [Is].EqualTo(ToolTipIcon.Info))
    End Sub

    <Test, Order(4)>
    Public Sub ABadUrlGivesTheErrorBalloonAndNoFile()
        ' missing.xml is not in the server's map, so the fetch gets a 404.
        StoreFeed("News", _Server.Root & "missing.xml", "news.mp3", 0, False)
        QuasaZo.My.MyProject.Forms.StartupForm.Show()
        ' ProcessFeed is called directly for index 0 of the parallel lists instead of waiting for
        ' the schedule.
        QuasaZo.My.MyProject.Forms.StartupForm.ProcessFeed(0)

        Assert.That(QuasaZo.My.MyProject.Forms.StartupForm.NotifyIconNews.BalloonTipIcon, [Is].EqualTo(ToolTipIcon.Error))
        Assert.That(IO.File.Exists(Path.Combine(_Folder, "News", "news.mp3")), [Is].False)
    End Sub

    <Test, Order(5)>
    Public Sub AnActiveFeedDownloadsOnceAtItsMinute()
        ' Near the end of a minute the test waits until about 2 seconds into the next one, so the
        ' minute stored below is still current when the schedule checks; at second 55 the wait is
        ' (62 - 55) * 1000 = 7000 ms.
        If Date.Now.Second > 50 Then Thread.Sleep((62 - Date.Now.Second) * 1000)
        StoreFeed("News", _Server.Root & "feed.xml", "news.mp3", Date.Now.Minute, True)
        ' Same feed and minute but inactive, so sports.mp3 must not appear.
        StoreFeed("Sports", _Server.Root & "feed.xml", "sports.mp3", Date.Now.Minute, False)
        QuasaZo.My.MyProject.Forms.StartupForm.Show()

        Dim news = Path.Combine(_Folder, "News", "news.mp3")
        Assert.That(Pump(Function() IO.File.Exists(news), 5), [Is].True)
        IO.File.Delete(news)
        ' Another 2.5 s of pumping gives the schedule more ticks in the same minute; since
        ' news.mp3 does not come back, the feed downloads once at its minute, not on every tick.
        Pump(Function() False, 2.5)
        Assert.That(IO.File.Exists(news), [Is].False)
        Assert.That(IO.File.Exists(Path.Combine(_Folder, "Sports", "sports.mp3")), [Is].False)
    End Sub

    <Test, Order(6)>
    Public Sub StartWithWindowsWritesAndRemovesTheRunValue()
        ' Windows always has the Run key; a fresh Mono registry doesn't.
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run").Close()
        Dim setup = QuasaZo.My.MyProject.Forms.SetupDialog
        ' Control.OnClick is protected, so it is reached through reflection; on a check box it
        ' raises Click and toggles Checked, just as a user's click does.
        Dim click = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        QuasaZo.My.MyProject.Forms.StartupForm.Show()
        setup.Show()
        click.Invoke(setup.CheckBoxStartWithWindows, {EventArgs.Empty})
        ' Apply writes the Run value without closing the dialog, so the same dialog is toggled
        ' again below.
        setup.ButtonApply.PerformClick()
        Using run = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            ' Application.ExecutablePath is the path of this process's executable, here the test
            ' runner.
            Assert.That(run.GetValue("DJPro Podcast Downloader"), [Is].EqualTo(Application.ExecutablePath))
        End Using

        ' The second click clears the box, and Apply must delete the value.
        click.Invoke(setup.CheckBoxStartWithWindows, {EventArgs.Empty})
        setup.ButtonApply.PerformClick()
        Using run = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            Assert.That(run.GetValue("DJPro Podcast Downloader"), [Is].Null)
        End Using
    End Sub

    ''' <summary>Starts through the licence check in a trial, into the tray; its menu shows About, then Exit ends the program.</summary>
    <Test, Order(7)>
    Public Sub StartsInATrialInTheTrayAndItsMenuShowsAboutAndExits()
        Dim user = ContinueAtRegistration()
        Dim aboutShown As String = Nothing
        Dim timer As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   ' m_StartupForm is read so that polling never creates the form;
                                   ' the timer waits until Main has built the tray form and its
                                   ' handle.
                                   Dim tray = QuasaZo.My.MyProject.Forms.m_StartupForm
                                   If tray Is Nothing OrElse Not tray.IsHandleCreated Then Exit Sub
                                   ' Disposed first so that the clicks below run only once.
                                   timer.Dispose()
                                   tray.MenuTrayAbout.PerformClick()
                                   ' The title is read just after the click returns, while the
                                   ' About dialog is still open.
                                   If QuasaZo.My.MyProject.Forms.AboutDialog.Visible Then aboutShown = QuasaZo.My.MyProject.Forms.AboutDialog.Text
                                   ' Exit must end Main's message loop so that Main returns to the
                                   ' test.
                                   tray.MenuTrayExit.PerformClick()
                               End Sub
        timer.Start()

        QuasaZo.Program.Main()

        user.Join()
        Assert.That(QuasaZo.Program.g_TrialDaysRemaining, [Is].EqualTo(30))
        ' A start into the tray never builds the setup dialog.
        Assert.That(QuasaZo.My.MyProject.Forms.m_SetupDialog, [Is].Null)
        Assert.That(aboutShown, [Is].EqualTo("About Virtual DJ 3"))
        ' Exit disposes the tray form.
        Assert.That(QuasaZo.My.MyProject.Forms.m_StartupForm.IsDisposed, [Is].True)
    End Sub

End Class
