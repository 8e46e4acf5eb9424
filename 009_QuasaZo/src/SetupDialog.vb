' Loads the startup options and the per-feed lists from My.Settings, shows the feeds in a list
' view and writes everything back to settings on OK or Apply. Feed data is held in parallel global
' lists where one index means one feed: GetSettings fills them, the add/remove dialog edits them
' in place, PopulateListview shows them and SaveChanges stores them. The g_Initialized flag
' decides whether a checkbox event counts as a user change, and the three change flags choose
' which options SaveChanges writes.
Option Explicit On

Public Class SetupDialog
    ''' <summary>
    ''' Each flag is set by its checkbox handler and read by SaveChanges; nothing here clears them,
    ''' so once set, every later save rewrites that option.
    ''' </summary>
    Private _StartTrayChanged As Boolean
    Private _StartWithWindowsChanged As Boolean
    Private _ShowBalloonTipsChanged As Boolean
    ''' <summary>
    ''' Loop counter for the restore loop in ButtonAddRemoveManageFeed_Click; other loops declare
    ''' their own local _Index.
    ''' </summary>
    Private _Index As Integer

    Private Sub SetupDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Text = CompanyInfo.g_DisplayProductTitle & " Version " & g_Version & " Podcast Downloader"
        If Not g_Registered Then
            Text = Text & " (" & g_TrialDaysRemaining & " Trial Days Remaining)"
        End If
        ' GetSettings sets the checkboxes, and g_Initialized is only set to True after it, so
        ' later clicks are what the handlers treat as user changes.
        GetSettings()
        PopulateListview()
        g_Initialized = True
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' The feed lists are edited in place, so the stored ones are read back for the download timer.
        GetSettings()
        Close()
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        SaveChanges()
        Close()
    End Sub

    Private Sub ButtonApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonApply.Click
        SaveChanges()
    End Sub

    Private Sub ButtonAddRemoveManageFeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddRemoveManageFeed.Click
        Dim _Result As Windows.Forms.DialogResult
        ' The dialog edits the feed lists in place, so its Cancel puts back the feeds it was opened with.
        Dim _Feeds = {g_FeedName, g_FeedUrl, g_FeedDownloadFolder, g_FeedFileName, g_FeedRemovePicture, g_FeedDownloadMinute, g_FeedActive}
        ' Snapshot of each list as a string array, in the same order as _Feeds; with three feeds,
        ' _Opened(0) holds a copy of the three names.
        Dim _Opened()() As String = _Feeds.Select(Function(feed) feed.Cast(Of String).ToArray).ToArray

        ' Kept False while the add/remove dialog is open and set back to True after either
        ' outcome.
        g_Initialized = False
        _Result = AddRemoveDialog.ShowDialog()
        If _Result = Windows.Forms.DialogResult.OK Then
            ButtonApply.Enabled = True
            PopulateListview()
        Else
            ' Clearing and refilling each list restores its contents in the same list objects that
            ' the globals refer to.
            For _Index = 0 To _Feeds.Length - 1
                _Feeds(_Index).Clear()
                _Feeds(_Index).AddRange(_Opened(_Index))
            Next
        End If
        g_Initialized = True
    End Sub

    Private Sub CheckBoxStartTray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxStartTray.Click
        If g_Initialized Then
            _StartTrayChanged = True
            ButtonApply.Enabled = True
        End If
    End Sub

    Private Sub CheckBoxStartWithWindows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxStartWithWindows.Click
        If g_Initialized Then
            _StartWithWindowsChanged = True
            ButtonApply.Enabled = True
        End If
    End Sub
    Private Sub CheckBoxShowBalloonTips_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxShowBalloonTips.CheckedChanged
        If g_Initialized Then
            _ShowBalloonTipsChanged = True
            ButtonApply.Enabled = True
        End If
    End Sub

    Private Sub ContextMenuDownloadNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuDownloadNow.Click
        ' With no focused row there is no feed to download.
        If ListViewPodcasts.FocusedItem Is Nothing Then
            Exit Sub
        End If
        ' The controls stay disabled until ProcessFeed returns, and DoEvents lets the disabled
        ' state paint first.
        TableLayoutPanelButtons.Enabled = False
        ListViewPodcasts.Enabled = False
        GroupBoxOptions.Enabled = False
        GroupBoxManagePodcast.Enabled = False
        Application.DoEvents()
        ' The row index is the feed index because PopulateListview adds one row per feed in list
        ' order.
        StartupForm.ProcessFeed(ListViewPodcasts.FocusedItem.Index)
        Application.DoEvents()
        TableLayoutPanelButtons.Enabled = True
        ListViewPodcasts.Enabled = True
        GroupBoxOptions.Enabled = True
        GroupBoxManagePodcast.Enabled = True
    End Sub

    Private Sub GetSettings()
        ' Reload reads back the stored values, so any changes that were not applied are lost here.
        My.Settings.Reload()

        CheckBoxStartWithWindows.Checked = My.Settings.StartWithWindows
        CheckBoxStartTray.Checked = My.Settings.StartInTray
        CheckBoxShowBalloonTips.Checked = My.Settings.ShowBalloonTips
        g_ShowBalloonTips = My.Settings.ShowBalloonTips

        g_FeedName = My.Settings.FeedName
        g_FeedUrl = My.Settings.FeedUrl
        g_FeedDownloadFolder = My.Settings.FeedDownloadFolder
        g_FeedFileName = My.Settings.FeedFileName
        g_FeedRemovePicture = My.Settings.FeedRemovePicture
        g_FeedDownloadMinute = My.Settings.FeedDownloadMinute
        g_FeedActive = My.Settings.FeedActive

        ' PopulateListview reads only names, minutes and active flags, so filling in folders
        ' afterwards does not change the view.
        PopulateListview()

        'Adjust the download directory if empty
        For _Index As Integer = 0 To g_FeedDownloadFolder.Count - 1
            ' For example, an empty folder for a feed named News becomes the MyMusic folder path
            ' followed by "\News". This needs at least as many names as folders.
            If String.IsNullOrEmpty(g_FeedDownloadFolder(_Index)) Then
                g_FeedDownloadFolder(_Index) = _
                    Environment.GetFolderPath(Environment.SpecialFolder.MyMusic) _
                    & "\" & g_FeedName(_Index)
            End If
        Next

        ' Builds one default folder per name so the folder list lines up with the names; it adds
        ' nothing when there are no names.
        If g_FeedDownloadFolder.Count = 0 Then
            For _Index As Integer = 0 To g_FeedName.Count - 1
                g_FeedDownloadFolder.Add(Environment.GetFolderPath(Environment.SpecialFolder.MyMusic) _
                     & "\" & g_FeedName(_Index))
            Next
        End If
    End Sub

    Private Sub SaveChanges()
        ' Only options the user touched are written, while the feed lists below are always
        ' written.
        If _StartTrayChanged Then
            My.Settings.StartInTray = CheckBoxStartTray.Checked
        End If

        If _StartWithWindowsChanged Then
            ' The setting is stored even if the registry call fails, because that failure is only
            ' shown in a message box.
            If CheckBoxStartWithWindows.Checked Then
                My.Settings.StartWithWindows = True
                StartWindows()
            Else
                My.Settings.StartWithWindows = False
                NoStartWindows()
            End If
        End If

        If _ShowBalloonTipsChanged Then
            My.Settings.ShowBalloonTips = CheckBoxShowBalloonTips.Checked
            g_ShowBalloonTips = CheckBoxShowBalloonTips.Checked
        End If

        My.Settings.FeedName = g_FeedName
        My.Settings.FeedUrl = g_FeedUrl
        My.Settings.FeedDownloadFolder = g_FeedDownloadFolder
        My.Settings.FeedFileName = g_FeedFileName
        My.Settings.FeedRemovePicture = g_FeedRemovePicture
        My.Settings.FeedDownloadMinute = g_FeedDownloadMinute
        My.Settings.FeedActive = g_FeedActive

        My.Settings.Save()

        ContextMenuDownloadNow.Enabled = True
        ButtonApply.Enabled = False
    End Sub

    Public Shared Sub NoStartWindows()
        Dim _LocalMachineStartup As Microsoft.Win32.RegistryKey = Nothing

        Try
            ' Uses the same value name in the current user's Run key as StartWindows. A missing
            ' key or value raises an exception, which is reported in the message box.
            _LocalMachineStartup = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            _LocalMachineStartup.DeleteValue(g_Product & " Podcast Downloader")
        Catch _Ex As Exception
            MessageBox.Show("Unable to remove application as Windows startup program. Additional information:" & vbCrLf & _Ex.Message, " Podcast Downloader", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The key is closed whether or not the update succeeded, and the check covers the case
            ' where opening it failed.
            If _LocalMachineStartup IsNot Nothing Then
                _LocalMachineStartup.Close()
            End If
        End Try
    End Sub

    Public Shared Sub StartWindows()
        Dim _LocalMachineStartup As Microsoft.Win32.RegistryKey = Nothing

        Try
            _LocalMachineStartup = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            ' Storing the executable path under the Run key makes Windows start the program when
            ' this user logs on.
            _LocalMachineStartup.SetValue(g_Product & " Podcast Downloader", Application.ExecutablePath)
        Catch _Ex As Exception
            MessageBox.Show("Unable to set application as Windows startup program. Additional information:" & vbCrLf & _Ex.Message, " Podcast Downloader", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If _LocalMachineStartup IsNot Nothing Then
                _LocalMachineStartup.Close()
            End If
        End Try
    End Sub

    Private Sub PopulateListview()
        ' Rebuilds the list: each row shows a feed's name, with its download minute and active
        ' flag as sub-items.
        ListViewPodcasts.Items.Clear()
        For _Index As Integer = 0 To g_FeedName.Count - 1
            With ListViewPodcasts.Items.Add(g_FeedName(_Index))
                .SubItems.Add(g_FeedDownloadMinute(_Index))
                .SubItems.Add(g_FeedActive(_Index))
            End With
        Next
    End Sub

End Class
