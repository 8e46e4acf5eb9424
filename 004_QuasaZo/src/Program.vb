Option Explicit On
Option Strict On
Option Infer Off

Module Program

#Region "App Entry Point"
    ''' <summary>
    ''' The main entry point for the application.
    ''' </summary>
    <STAThread()> _
    Public Sub Main()
        ' Any exception during startup or while the main form runs ends here with one error box,
        ' after which the application exits.
        Try
            ' This gets the currently running process.
            Dim processName As String = Diagnostics.Process.GetCurrentProcess().ProcessName

            ' This checks for a duplicate instance of this program
            If CheckForDuplicateProcess(processName) Then
                ' A second copy exits silently and does not bring the first copy forward.
                Exit Sub
            End If

            ' Visual styles must be enabled before any form or control is created.
            Application.EnableVisualStyles()
            Application.DoEvents()

            'This placement is to allow the Company Name to be modified in one location This is the main application name controlled by this file CompanyInfo.vb
            CompanyInfo.SetCompany()

            'Get settings and store them in module Settings
            Settings.GetSettings()

            InitApp.InitializeApp()

            'Check if the application is registered
            If Not InitApp.CheckRegistrationStatus() Then
                'Launch Registration program if it exists, otherwise show error
                If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\" & "Registration.exe") Then
                    ' Start returns at once; the loops below wait on the registration tool through
                    ' InitApp.CheckLoadedStatus.
                    System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\" & "Registration.exe")
                Else
                    MessageBox.Show("""Registration.exe"" cannot be found. Please restore this file or reinstall." & CompanyInfo.g_DisplayProductTitle & " will now close.", _
                                    CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' Polls every half second until the registration tool reports loaded or one whole
                ' minute passes. TimeSpan.Minutes is the minutes part of the span, which equals
                ' elapsed whole minutes while the span stays under an hour.
                Dim StartTime As Date = Date.Now
                'Wait for up to 1 minute for the registration to be opened
                Do Until InitApp.CheckLoadedStatus() OrElse Date.Now.Subtract(StartTime).Minutes >= 1
                    'Allow the thread to sleep for 1/2 second
                    System.Threading.Thread.Sleep(500)
                    Application.DoEvents()
                Loop

                'This sets the number of days left if registration fails
                InitApp.TrialDaysRemaining = InitApp.GetDaysLeft()

                ' Second wait runs while the tool stays loaded, for at most 5 minutes, which is
                ' about 600 polls of 500 ms.
                StartTime = Date.Now
                'Wait for up to 5 minutes for the registration to be completed
                Do While (InitApp.CheckLoadedStatus() AndAlso Date.Now.Subtract(StartTime).Minutes < 5)
                    System.Threading.Thread.Sleep(500)
                    Application.DoEvents()
                Loop

                'If we still don't have a registration, then close the application unless they still have days remaining
                If Not InitApp.CheckRegistrationStatus() AndAlso InitApp.TrialDaysRemaining <= 0 Then Exit Sub
                ' Checked after the trial rule, so a cancel ends the program even with trial days
                ' left.
                If InitApp.CheckCancelStatus() = True Then Exit Sub
            Else
                'Global variable to track that the app is registered. We shouldn't have to look up registration status by reading the registry
                InitApp.Registered = True
            End If

            ' Show does not block; DoEvents lets the splash paint before Application.Run takes
            ' over the thread.
            If Not DisableStartupCategoryCheck Then
                SplashScreen.Show()
                Application.DoEvents()
            End If

            ' Blocks until MainForm closes, and Main returns after that.
            Application.Run(MainForm)
        Catch Ex As Exception
            'Show the error and exit
            MessageBox.Show(String.Concat(CompanyInfo.g_DisplayProductTitle & " has encountered a problem and needs to close.", vbNewLine, vbNewLine, _
                                          "Error Message: ", Ex.Message), CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Counts processes with the same name on the local machine, across all sessions. The current
    ''' process is one of them, so more than one means another copy. Matching is by name,
    ''' ignoring case, so any program with the same executable name also counts.
    ''' </summary>
    Private Function CheckForDuplicateProcess(ByVal processName As String) As Boolean

        ' GetProcessesByName skips a process that exits while the names are read.
        Dim Count As Integer = Diagnostics.Process.GetProcessesByName(processName).Length

        If Count > 1 Then
            Return True
        End If

        Return False
    End Function
#End Region

End Module
