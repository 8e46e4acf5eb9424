Imports System.Diagnostics
Imports System.Reflection
Imports AudioTagEditor

''' <summary>
''' What the tests share: a folder of sound files made with Debian's sox and lame, the editor's
''' main form showing that folder, and answers for the dialogs it opens.
''' </summary>
Friend Module Helpers

    Private _Template As String

    ''' <summary>
    ''' A new folder holding "Alpha Band - First Song.mp3" (ID3v2 and ID3v1 tags), "Beta - Second.mp3"
    ''' (no tag), "Gamma - Tone.wav" and "readme.txt".
    ''' </summary>
    Public Function MakeFolder() As String
        If _Template Is Nothing Then
            _Template = Path.Combine(Path.GetTempPath(), "ate-template-" & Guid.NewGuid.ToString("N"))
            Directory.CreateDirectory(_Template)
            Dim wav As String = Path.Combine(_Template, "Gamma - Tone.wav")
            Run("sox", "-n -r 44100 -c 2 """ & wav & """ synth 2 sine 440")
            Run("lame", "--quiet -b 128 --add-id3v2 --tt ""First Song"" --ta ""Alpha Band"" --tl ""Greatest"" --ty 2001 --tn 1 --tg Rock """ & wav & """ """ & Path.Combine(_Template, "Alpha Band - First Song.mp3") & """")
            Run("lame", "--quiet -b 192 """ & wav & """ """ & Path.Combine(_Template, "Beta - Second.mp3") & """")
            File.WriteAllText(Path.Combine(_Template, "readme.txt"), "notes")
            Using picture As New Bitmap(8, 8)
                picture.Save(Path.Combine(_Template, "cover.jpg"), Imaging.ImageFormat.Jpeg)
            End Using
        End If
        Dim folder As String = Path.Combine(Path.GetTempPath(), "ate-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        For Each file As String In Directory.GetFiles(_Template)
            If Not file.EndsWith(".jpg") Then IO.File.Copy(file, Path.Combine(folder, Path.GetFileName(file)))
        Next
        Return folder
    End Function

    ''' <summary>A blank JPEG picture for album art.</summary>
    Public Function Picture() As String
        MakeFolder()
        Return Path.Combine(_Template, "cover.jpg")
    End Function

    Private Sub Run(ByVal program As String, ByVal arguments As String)
        Using process As Process = Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False})
            process.WaitForExit()
        End Using
    End Sub

    ''' <summary>The main form, shown, with folder selected in its tree and its files listed.</summary>
    Public Function ShowFolder(ByVal folder As String) As MainForm
        UnansweredDialogs.Watch()
        ' Each test starts from the default settings.
        Global.AudioTagEditor.My.MySettings.Default.Reset()
        Dim form As MainForm = Global.AudioTagEditor.My.MyProject.Forms.MainForm
        form.Show()
        Application.DoEvents()
        SelectFolder(form, folder)
        Return form
    End Function

    ''' <summary>Expands the tree from the drive down to folder and selects it, as a click does.</summary>
    Public Sub SelectFolder(ByVal form As MainForm, ByVal folder As String)
        Dim tree As TreeView = CType(form.TreeViewFolders.Controls(0), TreeView)
        Dim node As TreeNode = tree.Nodes(0).Nodes(0)
        For Each part As String In folder.Split(New Char() {"/"c}, StringSplitOptions.RemoveEmptyEntries)
            node.Expand()
            node = node.Nodes.Cast(Of TreeNode).First(Function(child) child.Text = part)
        Next
        tree.SelectedNode = node
        Application.DoEvents()
    End Sub

    ''' <summary>The row of the named file in the main list.</summary>
    Public Function Row(ByVal form As MainForm, ByVal name As String) As ListViewItem
        Return form.ListViewObjects.Items.Cast(Of ListViewItem).First(Function(item) item.Text = name)
    End Function

    ''' <summary>Selects the named file in the list, which loads it into the editor.</summary>
    Public Function SelectFile(ByVal form As MainForm, ByVal name As String) As ListViewItem
        Dim item As ListViewItem = Row(form, name)
        item.Selected = True
        item.Focused = True
        Application.DoEvents()
        Return item
    End Function

    ''' <summary>Calls one of the form's own private handlers, as its event would.</summary>
    Public Sub Handle(ByVal target As Object, ByVal handler As String, ByVal e As EventArgs)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {target, e})
    End Sub

    ''' <summary>Waits up to seconds for done, keeping the form's messages going.</summary>
    Public Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until done() OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        ' A WithEvents field is a property.
        Dim info As FieldInfo = target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
        If info IsNot Nothing Then Return info.GetValue(target)
        Return target.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    Public Function Tag(ByVal file As String) As TagLib.File
        Return TagLib.File.Create(file)
    End Function

End Module

''' <summary>
''' Answers the modal dialogs the form opens, in order, as a user would: a result closes the next
''' dialog with it, a file answer types the name into a file dialog and presses Open or Save, and
''' an action does what it says with the dialog.
''' </summary>
Friend Class DialogAnswers
    Implements IDisposable

    Private ReadOnly _Answers As New Queue(Of Action(Of Form))
    Private WithEvents _Timer As New Timer With {.Interval = 150}
    Public ReadOnly Seen As New List(Of String)
    Public ReadOnly Dialogs As New List(Of Form)

    Public Sub New(ParamArray answers() As DialogResult)
        For Each answer As DialogResult In answers
            ThenAnswer(answer)
        Next
        _Timer.Start()
    End Sub

    Public Function ThenAnswer(ByVal answer As DialogResult) As DialogAnswers
        Return ThenDo(Sub(dialog) dialog.DialogResult = answer)
    End Function

    Public Function ThenFile(ByVal fileName As String) As DialogAnswers
        Return ThenDo(Sub(dialog)
                          ' Mono's file dialog takes the name in its file name box and its Open or
                          ' Save button.
                          Dim controls As List(Of Control) = AllControls(dialog)
                          controls.OfType(Of ComboBox).First(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                          controls.OfType(Of Button).First(Function(button) button.Text.Replace("&", "") = "Open" OrElse button.Text.Replace("&", "") = "Save").PerformClick()
                      End Sub)
    End Function

    Public Function ThenDo(ByVal answer As Action(Of Form)) As DialogAnswers
        _Answers.Enqueue(answer)
        Return Me
    End Function

    Private Sub _Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _Timer.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList
            If open.Modal AndAlso open.Visible AndAlso _Answers.Count > 0 Then
                Seen.Add(open.Text)
                Dialogs.Add(open)
                _Answers.Dequeue()(open)
                Exit For
            End If
        Next
    End Sub

    Public Shared Function AllControls(ByVal parent As Control) As List(Of Control)
        Dim result As New List(Of Control)
        For Each child As Control In parent.Controls
            result.Add(child)
            result.AddRange(AllControls(child))
        Next
        Return result
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _Timer.Dispose()
    End Sub

End Class

''' <summary>
''' Closes (Cancel) any dialog that no answer took within two seconds, so that a test fails
''' instead of waiting; Take gives their titles.
''' </summary>
Friend Module UnansweredDialogs

    Private WithEvents _Timer As Timer
    Private ReadOnly _FirstSeen As New Dictionary(Of Form, Date)
    Private ReadOnly _Closed As New List(Of String)

    Public Sub Watch()
        If _Timer IsNot Nothing Then Exit Sub
        _Timer = New Timer With {.Interval = 250}
        _Timer.Start()
    End Sub

    Public Function Take() As List(Of String)
        Dim result As New List(Of String)(_Closed)
        _Closed.Clear()
        Return result
    End Function

    Private Sub _Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _Timer.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not (open.Modal AndAlso open.Visible) Then Continue For
            If Not _FirstSeen.ContainsKey(open) Then _FirstSeen(open) = Now
            If Now - _FirstSeen(open) > TimeSpan.FromSeconds(2) Then
                _FirstSeen.Remove(open)
                _Closed.Add(open.Text)
                open.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

End Module
