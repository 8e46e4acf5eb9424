Imports System.Diagnostics
Imports AudioTagEditor

''' <summary>
''' The start (Program.Main): the licence check runs Registration.exe, where the user goes on with
''' the trial, then the file-extension gate asks to show hidden extensions.
''' </summary>
<TestFixture>
Public Class StartTests

    Private Const Advanced As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced"

    <SetUp>
    Public Sub HideExtensions()
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(Advanced)
            key.SetValue("HideFileExt", 1, RegistryValueKind.DWord)
        End Using
    End Sub

    <Test>
    Public Sub ATrialStartThatShowsExtensionsOpensTheEditor()
        Dim title As String = Nothing
        Using answers As New DialogAnswers(DialogResult.Yes, DialogResult.OK), user As New RegistrationUser(), closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList
                                            If TypeOf form Is MainForm AndAlso form.Visible Then
                                                title = form.Text
                                                form.Close()
                                            End If
                                        Next
                                    End Sub
            closer.Start()
            Global.AudioTagEditor.Program.Main()
        End Using
        Assert.That(title, Does.EndWith("Trial Days Remaining)"))
        Assert.That(HideFileExt(), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub KeepingExtensionsHiddenClosesTheEditor()
        Using answers As New DialogAnswers(DialogResult.No, DialogResult.OK), user As New RegistrationUser()
            Global.AudioTagEditor.Program.Main()
            Assert.That(answers.Seen.Count, [Is].EqualTo(2))
        End Using
        Assert.That(Application.OpenForms.Cast(Of Form).Any(Function(form) TypeOf form Is MainForm), [Is].False)
        Assert.That(HideFileExt(), [Is].EqualTo(1))
    End Sub

    Private Shared Function HideFileExt() As Object
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(Advanced)
            Return key.GetValue("HideFileExt")
        End Using
    End Function

End Class

''' <summary>
''' Acts as the user at the Registration window: once Registration.exe is up (Loaded and the trial
''' days written) it presses Continue: the window is closed (Registration.exe has exited), and
''' only then is Loaded cleared, so the program goes on with no Registration window left to vanish.
''' </summary>
Friend Class RegistrationUser
    Implements IDisposable

    Private WithEvents _Timer As New Timer With {.Interval = 100}
    Private _SeenLoaded As Boolean

    Public Sub New()
        _Timer.Start()
    End Sub

    Private Sub _Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _Timer.Tick
        ' Each look opens the key anew and closes it: Mono keeps an open key's values and would not
        ' see what Registration.exe writes.
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\System Software\Quartz\DJP3")
            If CStr(key.GetValue("Loaded", "")) <> "True" OrElse CStr(key.GetValue("Trial Days Remaining", "")) = "" Then Exit Sub
            ' The program first sees Loaded on its own, then the window is continued.
            If Not _SeenLoaded Then
                _SeenLoaded = True
                Exit Sub
            End If
            EndRegistration()
            key.SetValue("Loaded", "False")
        End Using
        _Timer.Stop()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Timer.Dispose()
    End Sub

End Class
