Imports System.Reflection

''' <summary>
''' Acts at the keyboard while a test runs: keeps the text of each message box and closes it, and
''' hands every other modal window to Answer (once each).
''' </summary>
Friend Class User
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 50}
    Private ReadOnly _answered As New HashSet(Of Form)
    Public ReadOnly Messages As New List(Of String)
    Public Answer As Action(Of Form)

    Public Sub New()
        AddHandler _timer.Tick, AddressOf Tick
        _timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each window In Application.OpenForms.Cast(Of Form)().ToArray()
            If window.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(window)))
                window.Close()
            ElseIf window.Modal AndAlso Answer IsNot Nothing AndAlso _answered.Add(window) Then
                Answer(window)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
