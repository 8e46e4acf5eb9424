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

    Public Function Tag(ByVal file As String) As TagLib.File
        Return TagLib.File.Create(file)
    End Function

End Module

''' <summary>
''' Answers the modal dialogs the form opens, in order, as a user would: each answer closes the
''' next dialog with its result; a file dialog first gets the given file name.
''' </summary>
Friend Class DialogAnswers
    Implements IDisposable

    Private ReadOnly _Answers As New Queue(Of Tuple(Of DialogResult, FileDialog, String))
    Private WithEvents _Timer As New Timer With {.Interval = 150}
    Public ReadOnly Seen As New List(Of String)

    Public Sub New(ParamArray answers() As DialogResult)
        For Each answer As DialogResult In answers
            _Answers.Enqueue(Tuple.Create(Of DialogResult, FileDialog, String)(answer, Nothing, Nothing))
        Next
        _Timer.Start()
    End Sub

    ''' <summary>Adds a file dialog's answer: OK with fileName.</summary>
    Public Function ThenFile(ByVal dialog As FileDialog, ByVal fileName As String) As DialogAnswers
        _Answers.Enqueue(Tuple.Create(DialogResult.OK, dialog, fileName))
        Return Me
    End Function

    Public Function ThenAnswer(ByVal answer As DialogResult) As DialogAnswers
        _Answers.Enqueue(Tuple.Create(Of DialogResult, FileDialog, String)(answer, Nothing, Nothing))
        Return Me
    End Function

    Private Sub _Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _Timer.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToList
            If open.Modal AndAlso open.Visible AndAlso _Answers.Count > 0 Then
                Dim answer = _Answers.Dequeue()
                Seen.Add(open.Text & ": " & String.Join(" ", open.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                If answer.Item2 IsNot Nothing Then answer.Item2.FileName = answer.Item3
                open.DialogResult = answer.Item1
                Exit For
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _Timer.Dispose()
    End Sub

End Class
