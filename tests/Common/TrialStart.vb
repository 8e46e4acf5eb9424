' Linked into the test projects that start a program through its licence check: the test acts as
' the user at the Registration window, in a trial (it never registers).
Imports System.Threading

Friend Module TrialStart

    ''' <summary>
    ''' Once the Registration.exe this process started has loaded (Loaded and the trial days
    ''' written), presses Continue as the user does: closes it, and once it has exited sets Loaded
    ''' back to False, so the program goes on with no Registration window left to vanish.
    ''' </summary>
    Friend Function ContinueAtRegistration() As Thread
        Dim licence = "Software\System Software\Quartz\DJP3"
        Dim user As New Thread(Sub()
                                   Dim deadline = Date.Now.AddSeconds(40)
                                   Do Until Date.Now > deadline
                                       Using key = Registry.CurrentUser.OpenSubKey(licence)
                                           If key IsNot Nothing AndAlso CStr(key.GetValue("Loaded")) = "True" AndAlso key.GetValue("Trial Days Remaining") IsNot Nothing Then Exit Do
                                       End Using
                                       Thread.Sleep(200)
                                   Loop
                                   Thread.Sleep(1500)
                                   EndRegistration()
                                   Using key = Registry.CurrentUser.CreateSubKey(licence) ' closed, or Mono keeps this process's copy
                                       key.SetValue("Loaded", "False")
                                   End Using
                               End Sub)
        user.Start()
        Return user
    End Function

    ''' <summary>Ends the Registration.exe this process started, as its window closes, and waits until it has exited.</summary>
    Friend Sub EndRegistration()
        Children(Process.GetCurrentProcess().Id, "Registration").ForEach(Sub(registration)
                                                                             registration.Kill()
                                                                             registration.WaitForExit()
                                                                         End Sub)
    End Sub

    ''' <summary>Processes running name.exe started by the given one (Linux /proc; Mono names them mono-sgen).</summary>
    Friend Function Children(parent As Integer, name As String) As List(Of Process)
        Return Directory.GetDirectories("/proc").Where(Function(d) IsNumeric(Path.GetFileName(d))).Where(Function(d)
                Try
                    Return File.ReadAllLines(d & "/status").Contains("PPid:" & vbTab & parent) AndAlso File.ReadAllText(d & "/cmdline").Contains(name & ".exe")
                Catch ex As IOException
                    Return False
                End Try
            End Function).Select(Function(d) Process.GetProcessById(CInt(Path.GetFileName(d)))).ToList()
    End Function

End Module
