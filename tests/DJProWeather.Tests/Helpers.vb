Imports System.Net
Imports System.Net.Sockets

' Serves a folder from 127.0.0.1 on a free port with python3 -m http.server, as a run does; the
' program's URL setting (or a proxy setting) points at it. Dispose stops it.
Friend NotInheritable Class WebFolder
    Implements IDisposable

    Friend ReadOnly Root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Friend ReadOnly Port As Integer
    Private ReadOnly server As Process

    Friend Sub New()
        Directory.CreateDirectory(Root)
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Dim start As New ProcessStartInfo("python3", "-m http.server --bind 127.0.0.1 " & Port) With {
            .WorkingDirectory = Root, .UseShellExecute = False, .RedirectStandardError = True}
        server = Process.Start(start)
        server.BeginErrorReadLine()
        For attempt = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", Port)
                    Exit For
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(50)
            End Try
        Next
    End Sub

    Friend Function Url(name As String) As String
        Return "http://127.0.0.1:" & Port & "/" & name
    End Function

    Friend Sub Add(name As String, text As String)
        Dim file = Path.Combine(Root, name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, text)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        server.WaitForExit()
        Directory.Delete(Root, True)
    End Sub

End Class

Friend Module Dialogs

    ' Runs action and closes every modal window (message boxes, ShowDialog) that opens meanwhile,
    ' from a timer that ticks inside the window's own loop; with waitFor, lets the message loop run
    ' (ten seconds at most) until that many have opened. Returns each window's texts.
    Friend Function CloseDialogs(action As Action, Optional waitFor As Integer = 0) As List(Of String)
        Dim seen As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                        seen.Add(Texts(form))
                        form.Close()
                    Next
                End Sub
            timer.Start()
            action()
            Dim clock = Stopwatch.StartNew()
            Do While seen.Count < waitFor AndAlso clock.Elapsed.TotalSeconds < 10
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
        End Using
        Return seen
    End Function

    Private Function Texts(control As Control) As String
        ' Mono's message box draws its message itself, so it is read from the form's field.
        Dim message = control.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(control)
        Return control.Text & vbLf & If(message Is Nothing, "", message & vbLf) & String.Join(vbLf, control.Controls.Cast(Of Control)().Select(AddressOf Texts))
    End Function

End Module
