Imports System.Threading
Imports System.Net.NetworkInformation
Imports System.Collections.Specialized

Module Program
    ''' <summary>
    ''' Parallel lists, one entry per feed: the same index in each list refers to the same feed, as
    ''' the folder defaulting in GetSettings relies on.
    ''' </summary>
    Public g_FeedName As StringCollection = New StringCollection
    Public g_FeedUrl As StringCollection = New StringCollection
    Public g_FeedDownloadFolder As StringCollection = New StringCollection
    Public g_FeedFileName As StringCollection = New StringCollection
    Public g_FeedRemovePicture As StringCollection = New StringCollection
    Public g_FeedDownloadMinute As StringCollection = New StringCollection
    Public g_FeedActive As StringCollection = New StringCollection
    Public g_HostReachable As Boolean
    Public g_AppDataFolder As String
    Public g_Initialized As Boolean
    Public g_Registered As Boolean
    Public g_TrialDaysRemaining As Integer
    Public g_ShowBalloonTips As Boolean

    Private _PingCompleted As Boolean
    Private PingHandler As System.Net.NetworkInformation.PingCompletedEventHandler

    ''' <summary>
    ''' Windows Forms and its dialogs need a single-threaded apartment.
    ''' </summary>
    <STAThread()> _
    Public Sub Main()
        Try
            'Set company information
            CompanyInfo.SetCompany()

            'Initialize application
            InitializeApp.InitApp()

            'Get the application data folder
            g_AppDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

            'Check if product is registered
            If Not InitializeApp.CheckRegistrationStatus Then
                'Check if Registration.exe exists in the same folder
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Registration.exe") Then
                    ' The registration program runs as its own process and is not waited on
                    ' directly. The two loops below track it only through the loaded and cancel
                    ' signals.
                    Process.Start(My.Application.Info.DirectoryPath & "\Registration.exe")
                Else
                    'File not found - raise message and quit
                    MessageBox.Show("""Registration.exe"" cannot be found. Please restore this file or reinstall." & CompanyInfo.g_DisplayProductTitle & " will now close.", CompanyInfo.g_DisplayProductTitle & " Podcast Downloader", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    Exit Sub
                End If
                'Wait for 1 minutes for the loaded signal to be set by registration object
                Dim _timeout As Date = Date.Now
                ' TimeSpan.Minutes is the minutes part, not the total, but it is exact for limits
                ' under an hour. If the signal never appears, the loop gives up after one minute.
                Do Until InitializeApp.CheckLoadedStatus OrElse Date.Now.Subtract(_timeout).Minutes >= 1
                    Thread.Sleep(500)
                    ' Sleeping in short steps and pumping messages keeps this thread responsive
                    ' while it polls.
                    Application.DoEvents()
                Loop
                'Get the trial days remaining
                g_TrialDaysRemaining = InitializeApp.GetDaysLeft
                'registration/expiration screen is showing -- wait up to 5 minutes for either registration or cancellation
                _timeout = Date.Now
                ' Waits for as long as the registration screen holds the loaded signal, and at
                ' most five minutes.
                Do While InitializeApp.CheckLoadedStatus AndAlso Date.Now.Subtract(_timeout).Minutes < 5
                    Thread.Sleep(500)
                    Application.DoEvents()
                Loop
                'Once loaded signal has been released, check to see if the user registered or if it's canceling
                'If CheckRegistrationStatus shows true or CheckGracePeriodStatus shows true then proceed - 
                'otherwise quit;
                If Not InitializeApp.CheckRegistrationStatus AndAlso g_TrialDaysRemaining <= 0 Then Exit Sub
                ' Checked after the trial test, so cancelling quits even while trial days remain.
                If InitializeApp.CheckCancelStatus Then Exit Sub
            Else
                ' Registered copies skip both waits and the trial check.
                g_Registered = True
            End If

            'Start program
            Application.EnableVisualStyles()
            ' StartupForm is the default form instance, so its closing ends the message loop.
            Application.Run(StartupForm)
        Catch ex As Exception
            MessageBox.Show("Main: " & ex.Message, CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    Public Sub Startup()
        Try
            'Set company information
            CompanyInfo.SetCompany()

            'Initialize application
            InitializeApp.InitApp()

            'Check internet connection status. Warn if there's no internet connection
            If Not My.Computer.Network.IsAvailable Then
                'No network. Raise question
                Dim _answer As System.Windows.Forms.DialogResult = MessageBox.Show("Your computer does not appear to have an network connection configured." & vbNewLine & _
                                                                                   "Please consult your computer operating system documentation for instructions." & vbNewLine & vbNewLine & _
                                                                                   "Do you want to attempt to run this program anyway?", _
                                                                                   CompanyInfo.g_DisplayProductTitle & " Podcast Downloader", _
                                                                                   MessageBoxButtons.YesNo, _
                                                                                   MessageBoxIcon.Question, _
                                                                                   MessageBoxDefaultButton.Button2)
                'Quit program if answer is No
                If _answer = DialogResult.No Then
                    ' Exit Sub is still needed because Application.Exit returns to the caller.
                    CloseApplication()
                    Exit Sub
                End If
            End If

            'Retrieve podcast feeds settings
            GetSettings()

            'Get starting in tray setting
            If My.Settings.StartInTray = False Then
                'Starting normally
                'Show setup to enable adding of feeds
                ' -- First set the Initialized signal to false, this allows the setupcode to pick up that this is an initial run
                g_Initialized = False
                ' -- Display the dialog
                SetupDialog.Show()
            Else
                'Starting minimized to tray
                'No action required
            End If

        Catch ex As Exception
            MessageBox.Show("An error has occurred in procedure ""Startup""" & vbNewLine & _
                            "The system returned the following information:" & vbNewLine & _
                            ex.Message & vbNewLine & _
                            " Podcast Downloader must now close.", _
                            " Podcast Downloader", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Any failure during startup closes the whole application, not just this step.
            CloseApplication()
        End Try
    End Sub

    ''' <summary>
    ''' Reloading discards unsaved in-memory changes and reads the stored values again.
    ''' </summary>
    Private Sub GetSettings()
        'Refresh the settings to ensure the values are correctly loaded
        My.Settings.Reload()
        'Retrieve settings values
        g_FeedName = My.Settings.FeedName
        g_FeedUrl = My.Settings.FeedUrl
        g_FeedDownloadFolder = My.Settings.FeedDownloadFolder
        g_FeedFileName = My.Settings.FeedFileName
        g_FeedRemovePicture = My.Settings.FeedRemovePicture
        g_FeedDownloadMinute = My.Settings.FeedDownloadMinute
        g_FeedActive = My.Settings.FeedActive
        g_ShowBalloonTips = My.Settings.ShowBalloonTips

        'Make sure that all download folders exist. In some cases, they
        'may not have a value set
        Dim _down As Integer
        Dim _downCount As Integer

        ' Each empty folder gets a default, for example feed "News" becomes "<My Music>\News".
        ' This needs at least as many feed names as folder entries, or the index fails.
        For _down = 0 To g_FeedDownloadFolder.Count - 1
            If String.IsNullOrEmpty(g_FeedDownloadFolder(_down)) Then
                g_FeedDownloadFolder(_down) = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic) & "\" & g_FeedName(_down)
            End If
        Next
        'Make sure that there are no gaps in downloadfolder count
        If g_FeedDownloadFolder.Count = 0 Then
            ' Fills in folders only when none are stored at all. A folder list that is shorter but
            ' not empty is left unchanged.
            For _downCount = 0 To g_FeedName.Count - 1
                g_FeedDownloadFolder.Add(Environment.GetFolderPath(Environment.SpecialFolder.MyMusic) & "\" & g_FeedName(_downCount))
            Next
        End If

    End Sub

    ''' <summary>
    ''' The tray icon is disposed first so it does not stay in the notification area after exit.
    ''' </summary>
    Public Sub CloseApplication()
        Try
            'Dispose of taskbar icon
            If Not StartupForm.NotifyIconNews Is Nothing Then
                StartupForm.NotifyIconNews.Dispose()
            End If

            'Close modeless forms
            If Not My.Forms.m_AboutDialog Is Nothing Then
                ' Each form is tested through its My.Forms backing field, because reading the
                ' default instance property would create a form just to dispose it.
                AboutDialog.Dispose()
            End If
            If Not My.Forms.m_SetupDialog Is Nothing Then
                SetupDialog.Dispose()
            End If
            If Not My.Forms.m_AddRemoveDialog Is Nothing Then
                AddRemoveDialog.Dispose()
            End If
            If Not My.Forms.m_StartupForm Is Nothing Then
                StartupForm.Dispose()
            End If
            'Exit purely based on Closing() events
            If Application.AllowQuit Then
                ' Application.Exit lets the forms run their closing events. When quitting is not
                ' allowed, End stops the process at once without them.
                Application.Exit()
            Else
                'Use hammer to exit when forcing
                End
            End If
        Catch ex As Exception
            ' If closing fails, the process is still ended with End.
            MessageBox.Show(CompanyInfo.g_DisplayProductTitle & " Podcast Downloader is unable to close normally. The system returned this information:" & vbNewLine & _
                            ex.Message, CompanyInfo.g_DisplayProductTitle & " Podcast Downloader", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try
    End Sub

    ''' <summary>
    ''' Raised upon the completion (success or fail) of a network ping
    ''' </summary>
    ''' <param name="sender">Pings sending object</param>
    ''' <param name="e">Arguments regarding the ping result</param>
    Private Sub PingCompleted(ByVal sender As Object, _
                              ByVal e As System.Net.NetworkInformation.PingCompletedEventArgs)
        'Function has responded
        _PingCompleted = True
        'Check for error code and ping result
        If e.Error Is Nothing AndAlso e.Reply.Status = Net.NetworkInformation.IPStatus.Success Then
            ' Reply is read only when no error occurred. Any status other than Success counts as
            ' unreachable.
            g_HostReachable = True
        Else
            g_HostReachable = False
        End If

    End Sub

End Module
