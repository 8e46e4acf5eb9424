#Region "Imports statements"
Imports System
Imports System.Windows.Forms
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.Threading
Imports Player.InitializeApp
Imports Player.ReadWeather
Imports Player.RegistryModule
Imports Player.PlayerSettings
Imports Player.CompanyInfo
Imports System.Diagnostics
#End Region

Friend Module Program

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for dialogs, clipboard and other COM-based
    ''' features.
    ''' </summary>
    <STAThread()>
    Public Sub Main()
        Dim cp As String
        Dim t As DateTime

        Try
            cp = System.Diagnostics.Process.GetCurrentProcess.ProcessName

            ' The duplicate check runs first, so a second copy exits before it touches the
            ' registry, settings or logs.
            If (CheckForDuplicateProcess(cp) = True) Then Exit Sub
            Application.EnableVisualStyles()

            SetRegistryDescriptions()
            SetCompany() 'Has to be after setting registry descriptions, before InitApp
            InitApp()

            If (CheckRegistrationStatus() = False) Then
                'start registration application 
                If (System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Registration.exe") = True) Then
                    System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\Registration.exe")
                Else
                    MessageBox.Show("""Registration.exe"" cannot be found. Please restore this file or reinstall." & g_DisplayProductTitle & " will now close.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                'Wait for registration to load
                t = DateTime.Now
                ' Polls every 500 ms for at most one minute. DoEvents keeps messages pumped while
                ' waiting. Minutes is the TimeSpan component, not the total, which gives the same
                ' limit while the wait stays under an hour.
                Do While CheckLoadedStatus() = False AndAlso DateTime.Now.Subtract(t).Minutes < 1
                    System.Threading.Thread.Sleep(500)
                    Application.DoEvents()
                Loop

                'get days remaining
                g_TrialDaysRemaining = GetDaysLeft()

                'Wait until registration closes
                t = DateTime.Now
                ' Gives the registration program up to five minutes before startup continues
                ' anyway.
                Do While CheckLoadedStatus() = True AndAlso DateTime.Now.Subtract(t).Minutes < 5
                    System.Threading.Thread.Sleep(500)
                    Application.DoEvents()
                Loop

                ' An unregistered copy keeps running while trial days remain. Zero or fewer ends
                ' startup.
                If (CheckRegistrationStatus() = False) Then
                    If (g_TrialDaysRemaining <= 0) Then Exit Sub
                End If

                ' Cancelling in the registration program ends startup even when trial days remain.
                If CheckCancelStatus() = True Then Exit Sub
            Else
                g_Registered = True
            End If

            'Check for existence of playlists
            If (System.IO.Directory.GetFiles(g_Location.PlaylistFolder, "*.xml").Length = 0) Then
                MessageBox.Show(g_DisplayProductTitle & " Player can not function without valid playlists." & vbNewLine & vbNewLine & _
                                "Please run " & g_DisplayProductTitle & " Manager before using the " & g_DisplayProductTitle & " Player", g_DisplayProductTitle & " Player", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' The Manager is started without waiting and the player exits either way.
                If (System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Manager.exe")) Then Shell(My.Application.Info.DirectoryPath & "\Manager.exe", vbNormalFocus)
                Exit Sub
            End If

            'Get settings from registry
            Call ReadRegistry()

            'Load old player settings
            Call GetPlayerSettings()
            ' The log flags only exist after GetPlayerSettings, so clearing must follow it.
            If (g_SoundPlayer.ClearErrorLogAtStartup = True) Then Call DeleteErrorLog()
            If (g_SoundPlayer.ClearProgramLogAtStartup = True) Then Call DeleteProgramLog()

            Application.Run(MainForm)
        Catch ex As Exception
            ' Any startup failure ends Main after this message, so the main form is never shown.
            MessageBox.Show("Error initializing application in ""Sub Main.""" & vbNewLine & ex.Message, g_DisplayProductTitle & " Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The current process matches its own name, so a count above one means another copy is
    ''' running. The match is exact, so a copy started from a renamed executable is not counted.
    ''' Only the processes of that name are asked for: Mono reads a name when it is asked, and a
    ''' stranger process that exits meanwhile would throw.
    ''' </summary>
    Private Function CheckForDuplicateProcess(ByVal processName As String) As Boolean
        Dim x As Integer
        Dim p() As Process = System.Diagnostics.Process.GetProcessesByName(processName)
        Dim p1 As Process

        'Get number of processes.
        x = 0
        For Each p1 In p
            If (p1.ProcessName.Equals(processName) = True) Then x += 1
        Next
        'Verify process exists only once.
        If (x > 1) Then Return True
        Return False
    End Function

    Private Sub DeleteErrorLog()
        Try
            If (System.IO.File.Exists(g_Location.ProductErrorLog) = True) Then My.Computer.FileSystem.DeleteFile(g_Location.ProductErrorLog)
        Catch ex As Exception
            MessageBox.Show("Unable to delete error log. Additional information: " & ex.Message, g_DisplayProductTitle & " Player", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DeleteProgramLog()
        Try
            If (System.IO.File.Exists(g_Location.ProgramLog) = True) Then My.Computer.FileSystem.DeleteFile(g_Location.ProgramLog)
        Catch ex As Exception
            MessageBox.Show("Unable to delete program log. Additional information: " & ex.Message, g_DisplayProductTitle & " Player", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

End Module
