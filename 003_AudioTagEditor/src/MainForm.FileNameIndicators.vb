' Renames the file in g_FileName by changing a marker in its base name: a trailing "~c", a leading
' "!", a leading "The ", or a general cleanup that trims, respaces and title-cases the name. Every
' method follows the same path. It closes the media player if it is open, builds the target path
' in g_NewFileName from g_FileName's directory, the new base name and the original extension, then
' clears a read-only attribute if the user agrees. After that it sets g_FileNameChanged, passes
' g_ListViewItem to ChangeItem, disables the editor's controls, clears g_ImageLocation and
' g_FileName, and deselects and reselects the list item. Failures from a fixed set of IO and
' argument exceptions are gathered into one message, which the Finally block shows.
Imports System.IO
Imports QuasaZo
Imports System.Threading

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With remove False, appends "~c" to the base name; with True, strips a trailing "~c" or "~C".
    ''' For C:\Music\Song~C.mp3 and remove True the target becomes C:\Music\Song.mp3. Asking to add
    ''' a marker already present, or to remove one that is absent, only shows a notice and returns
    ''' without touching the file.
    ''' </summary>
    Private Sub RemoveColdEndingIndicator(ByVal [remove] As Boolean)
        ' Set only when the file is found read-only, before the user is asked whether to go on.
        Dim [readOnly] As Boolean
        Dim errorMessage As String = ""
        Dim cultureInfo As System.Globalization.CultureInfo = _
            Thread.CurrentThread.CurrentCulture
        Dim textInfo As System.Globalization.TextInfo = cultureInfo.TextInfo

        Try
            ' The file is not changed while the player has it open, so the player is stopped and
            ' closed first; declining the prompt returns with nothing changed.
            If _MediaPlayer.Opened = True Then
                Dim resp As DialogResult
                ' When prompting is switched off, the answer is taken as Yes and the player is
                ' closed without asking.
                If _PromptToCloseMediaPlayer = True Then
                    resp = MessageBox.Show("The Media Player must be stopped and closed before changes can be made to the file." & ControlChars.NewLine & "Do you want to close the Media Player?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Else
                    resp = System.Windows.Forms.DialogResult.Yes
                End If
                If resp = System.Windows.Forms.DialogResult.Yes Then
                    _MediaPlayer.StopPlay()
                    _MediaPlayer.Close()
                    Me.UseWaitCursor = True
                    Cursor.Current = Cursors.WaitCursor
                    ' Opened can still be True right after Close, so messages are pumped until it
                    ' turns False; the wait cursor is shown only for this loop.
                    Do While _MediaPlayer.Opened = True
                        Application.DoEvents()
                    Loop
                    Me.UseWaitCursor = False
                    Cursor.Current = Cursors.Default
                Else
                    Exit Sub
                End If
            End If
            ' Only the base name is edited here; the directory and extension are attached again
            ' once the marker has been handled.
            g_NewFileName = System.IO.Path.GetFileNameWithoutExtension(g_FileName)
            ' Only these two casings count as the marker; a name ending in anything else is
            ' treated as unmarked.
            If g_NewFileName.EndsWith("~c") = True Or g_NewFileName.EndsWith("~C") = True Then
                If [remove] = False Then
                    MessageBox.Show("File name already contains a cold ending indicator ""~c"".", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK)
                    Exit Sub
                Else
                    ' Both casings are two characters long, so either is removed by cutting the
                    ' last two characters.
                    If g_NewFileName.EndsWith("~c") = True Then
                        g_NewFileName = g_NewFileName.Substring(0, g_NewFileName.Length - 2)
                    ElseIf g_NewFileName.EndsWith("~C") = True Then
                        g_NewFileName = g_NewFileName.Substring(0, g_NewFileName.Length - 2)
                    End If
                End If
            Else
                If [remove] = False Then
                    g_NewFileName = g_NewFileName & "~c"
                Else
                    MessageBox.Show("File name does not contains a cold ending indicator ""~c"".", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK)
                    Exit Sub
                End If
            End If
            ' Keeps the original folder and extension; adding the marker to C:\Music\Song.mp3
            ' gives C:\Music\Song~c.mp3.
            g_NewFileName = Path.GetDirectoryName(g_FileName) & "\" & g_NewFileName & System.IO.Path.GetExtension(g_FileName)
            ' Tests only the ReadOnly bit of the attribute flags, whatever other attributes are
            ' set.
            If (File.GetAttributes(g_FileName) And FileAttributes.ReadOnly) _
                = FileAttributes.ReadOnly Then
                [readOnly] = True
                Dim resp As DialogResult = MessageBox.Show("The file is read-only. Do you want to rename it anyway?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If resp = System.Windows.Forms.DialogResult.Yes Then
                    ' Clears only the ReadOnly bit and leaves the other attributes as they were,
                    ' before ChangeItem runs.
                    File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) And Not FileAttributes.ReadOnly)
                Else
                    Exit Sub
                End If
            End If
            ' Both g_NewFileName and g_FileNameChanged are set before ChangeItem is called, so it
            ' runs with the new target path and the flag already in place.
            g_FileNameChanged = True
            ChangeItem(g_ListViewItem)
            ' Once the item is changed, the editor's text boxes, buttons, album art and play
            ' controls are disabled, and the stored image location and file name are cleared.
            EnableTextBoxes(False)
            EnableButtons(False)
            EnableAlbumArt(False)
            EnablePlayControls(False)
            g_ImageLocation = ""
            g_FileName = ""
            If _AutoSizeColumns = True Then ResizeListView()
            ' Deselecting, pumping pending messages and then selecting again makes the list
            ' register a fresh selection of the same item, not an unchanged one.
            g_ListViewItem.Selected = False
            Application.DoEvents()
            g_ListViewItem.Selected = True
            If [readOnly] = True Then
                File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) Or FileAttributes.ReadOnly)
            End If
        Catch pathTooLongException As PathTooLongException
            errorMessage = pathTooLongException.Message
        Catch unauthorizedAccessException As UnauthorizedAccessException
            errorMessage = unauthorizedAccessException.Message
        Catch argumentException As ArgumentException
            ' This clause also takes ArgumentNullException and other exceptions derived from
            ' ArgumentException.
            errorMessage = argumentException.Message
        Catch fileNotFoundException As FileNotFoundException
            errorMessage = fileNotFoundException.Message
        Catch directoryNotFoundException As DirectoryNotFoundException
            errorMessage = directoryNotFoundException.Message
        Catch ioException As IOException
            errorMessage = ioException.Message
        Catch notSupportedException As NotSupportedException
            errorMessage = notSupportedException.Message
        Finally
            ' Runs on every exit, including the early Exit Sub paths, but shows a dialog only when
            ' a catch clause stored a message; exceptions of types not listed above pass on
            ' without a dialog here.
            If Not String.IsNullOrEmpty(errorMessage) = True Then
                MessageBox.Show("Unable to modify file name """ & System.IO.Path.GetFileName(g_FileName) & ControlChars.NewLine & _
                    "Additional information: " & errorMessage, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The same flow for a leading "!": remove False prefixes "!", and True strips one "!". For
    ''' C:\Music\!Song.mp3 and remove True the target is C:\Music\Song.mp3; a name starting "!!"
    ''' loses only the first one.
    ''' </summary>
    Private Sub RemoveDontPlayIndicator(ByVal [remove] As Boolean)
        Dim [readOnly] As Boolean
        Dim errorMessage As String = ""
        Dim cultureInfo As System.Globalization.CultureInfo = _
            Thread.CurrentThread.CurrentCulture
        Dim textInfo As System.Globalization.TextInfo = cultureInfo.TextInfo

        Try
            ' Same player shutdown as in the cold-ending method; answering No leaves the file as
            ' it is.
            If _MediaPlayer.Opened = True Then
                Dim resp As DialogResult
                If _PromptToCloseMediaPlayer = True Then
                    resp = MessageBox.Show("The Media Player must be stopped and closed before changes can be made to the file." & ControlChars.NewLine & "Do you want to close the Media Player?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Else
                    resp = System.Windows.Forms.DialogResult.Yes
                End If
                If resp = System.Windows.Forms.DialogResult.Yes Then
                    _MediaPlayer.StopPlay()
                    _MediaPlayer.Close()
                    Me.UseWaitCursor = True
                    Cursor.Current = Cursors.WaitCursor
                    Do While _MediaPlayer.Opened = True
                        Application.DoEvents()
                    Loop
                    Me.UseWaitCursor = False
                    Cursor.Current = Cursors.Default
                Else
                    Exit Sub
                End If
            End If
            g_NewFileName = System.IO.Path.GetFileNameWithoutExtension(g_FileName)
            ' Only the first character is tested, so a "!" elsewhere in the name does not count as
            ' the marker.
            If g_NewFileName.StartsWith("!") = True Then
                If [remove] = False Then
                    MessageBox.Show("File name already starts with a don't play indicator ""!"".", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK)
                    Exit Sub
                Else
                    If g_NewFileName.StartsWith("!") = True Then
                        ' Substring(1) drops exactly the one character just tested.
                        g_NewFileName = g_NewFileName.Substring(1)
                    End If
                End If
            Else
                If [remove] = False Then
                    ' Adding to "Song" gives "!Song", and the full path is rebuilt around it next.
                    g_NewFileName = "!" & g_NewFileName
                Else
                    MessageBox.Show("File name does not start with a don't play indicator ""!"".", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK)
                    Exit Sub
                End If
            End If
            g_NewFileName = Path.GetDirectoryName(g_FileName) & "\" & g_NewFileName & System.IO.Path.GetExtension(g_FileName)
            ' A read-only file is renamed only after the user agrees and its ReadOnly bit has been
            ' cleared.
            If (File.GetAttributes(g_FileName) And FileAttributes.ReadOnly) _
                = FileAttributes.ReadOnly Then
                [readOnly] = True
                Dim resp As DialogResult = MessageBox.Show("The file is read-only. Do you want to rename it anyway?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If resp = System.Windows.Forms.DialogResult.Yes Then
                    File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) And Not FileAttributes.ReadOnly)
                Else
                    Exit Sub
                End If
            End If
            ' The flag and target path are already set when ChangeItem receives the selected list
            ' item.
            g_FileNameChanged = True
            ChangeItem(g_ListViewItem)
            EnableTextBoxes(False)
            EnableButtons(False)
            EnableAlbumArt(False)
            EnablePlayControls(False)
            g_ImageLocation = ""
            g_FileName = ""
            If _AutoSizeColumns = True Then ResizeListView()
            ' Reselects the same item after pending messages are processed, as in the other marker
            ' methods.
            g_ListViewItem.Selected = False
            Application.DoEvents()
            g_ListViewItem.Selected = True
            If [readOnly] = True Then
                File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) Or FileAttributes.ReadOnly)
            End If
        Catch pathTooLongException As PathTooLongException
            errorMessage = pathTooLongException.Message
        Catch unauthorizedAccessException As UnauthorizedAccessException
            errorMessage = unauthorizedAccessException.Message
        Catch argumentException As ArgumentException
            errorMessage = argumentException.Message
        Catch fileNotFoundException As FileNotFoundException
            errorMessage = fileNotFoundException.Message
        Catch directoryNotFoundException As DirectoryNotFoundException
            errorMessage = directoryNotFoundException.Message
        Catch ioException As IOException
            errorMessage = ioException.Message
        Catch notSupportedException As NotSupportedException
            errorMessage = notSupportedException.Message
        Finally
            If Not String.IsNullOrEmpty(errorMessage) = True Then
                MessageBox.Show("Unable to modify file name """ & System.IO.Path.GetFileName(g_FileName) & ControlChars.NewLine & _
                    "Additional information: " & errorMessage, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' The same flow for a leading "The ": remove False prefixes "The ", and True cuts the first
    ''' four characters. "The Beatles" becomes "Beatles" on removal, and "Beatles" becomes "The
    ''' Beatles" on adding.
    ''' </summary>
    Private Sub RemoveLeadingThe(ByVal [remove] As Boolean)
        Dim [readOnly] As Boolean
        Dim errorMessage As String = ""
        Dim cultureInfo As System.Globalization.CultureInfo = _
            Thread.CurrentThread.CurrentCulture
        Dim textInfo As System.Globalization.TextInfo = cultureInfo.TextInfo

        Try
            If _MediaPlayer.Opened = True Then
                Dim resp As DialogResult
                If _PromptToCloseMediaPlayer = True Then
                    resp = MessageBox.Show("The Media Player must be stopped and closed before changes can be made to the file." & ControlChars.NewLine & "Do you want to close the Media Player?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Else
                    resp = System.Windows.Forms.DialogResult.Yes
                End If
                If resp = System.Windows.Forms.DialogResult.Yes Then
                    _MediaPlayer.StopPlay()
                    _MediaPlayer.Close()
                    Me.UseWaitCursor = True
                    Cursor.Current = Cursors.WaitCursor
                    Do While _MediaPlayer.Opened = True
                        Application.DoEvents()
                    Loop
                    Me.UseWaitCursor = False
                    Cursor.Current = Cursors.Default
                Else
                    Exit Sub
                End If
            End If
            g_NewFileName = System.IO.Path.GetFileNameWithoutExtension(g_FileName)
            ' The trailing space keeps names such as "Theatre" or "Theme" from matching, and only
            ' the two casings "The " and "the " are recognised.
            If g_NewFileName.StartsWith("The ") = True Or g_NewFileName.StartsWith("the ") = True Then
                If [remove] = False Then
                    MessageBox.Show("File name already starts with ""The"".", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK)
                    Exit Sub
                Else
                    If g_NewFileName.StartsWith("The ") = True Or g_NewFileName.StartsWith("the ") = True Then
                        ' Both recognised prefixes are four characters including the space, so
                        ' Substring(4) removes the whole prefix and nothing more.
                        g_NewFileName = g_NewFileName.Substring(4)
                    End If
                End If
            Else
                If [remove] = False Then
                    ' Always adds the capitalised form, whatever casing the user might expect.
                    g_NewFileName = "The " & g_NewFileName
                Else
                    MessageBox.Show("File name does not start with ""The"".", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK)
                    Exit Sub
                End If
            End If
            ' C:\Music\Beatles.mp3 becomes C:\Music\The Beatles.mp3 when adding.
            g_NewFileName = Path.GetDirectoryName(g_FileName) & "\" & g_NewFileName & System.IO.Path.GetExtension(g_FileName)
            If (File.GetAttributes(g_FileName) And FileAttributes.ReadOnly) _
                = FileAttributes.ReadOnly Then
                [readOnly] = True
                Dim resp As DialogResult = MessageBox.Show("The file is read-only. Do you want to rename it anyway?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If resp = System.Windows.Forms.DialogResult.Yes Then
                    File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) And Not FileAttributes.ReadOnly)
                Else
                    Exit Sub
                End If
            End If
            ' From here on the steps match the other marker methods: mark the change, update the
            ' list item, then reset the editor.
            g_FileNameChanged = True
            ChangeItem(g_ListViewItem)
            EnableTextBoxes(False)
            EnableButtons(False)
            EnableAlbumArt(False)
            EnablePlayControls(False)
            g_ImageLocation = ""
            g_FileName = ""
            If _AutoSizeColumns = True Then ResizeListView()
            g_ListViewItem.Selected = False
            Application.DoEvents()
            g_ListViewItem.Selected = True
            If [readOnly] = True Then
                File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) Or FileAttributes.ReadOnly)
            End If
        Catch pathTooLongException As PathTooLongException
            errorMessage = pathTooLongException.Message
        Catch unauthorizedAccessException As UnauthorizedAccessException
            errorMessage = unauthorizedAccessException.Message
        Catch argumentException As ArgumentException
            errorMessage = argumentException.Message
        Catch fileNotFoundException As FileNotFoundException
            errorMessage = fileNotFoundException.Message
        Catch directoryNotFoundException As DirectoryNotFoundException
            errorMessage = directoryNotFoundException.Message
        Catch ioException As IOException
            errorMessage = ioException.Message
        Catch notSupportedException As NotSupportedException
            errorMessage = notSupportedException.Message
        Finally
            ' Shows the stored message from whichever listed exception interrupted the rename.
            If Not String.IsNullOrEmpty(errorMessage) = True Then
                MessageBox.Show("Unable to modify file name """ & System.IO.Path.GetFileName(g_FileName) & ControlChars.NewLine & _
                    "Additional information: " & errorMessage, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Normalises the base name in five steps: cut at the first " [", turn underscores into spaces,
    ''' collapse double spaces once, title-case with the current culture's TextInfo, then optionally
    ''' put back a cold-ending marker. Tracing "my_song  name [live]~c" gives "my_song  name", then
    ''' "my song  name", then "my song name", then "My Song Name", and "My Song Name~c" when
    ''' _PreserveColdEndingIndicator is on.
    ''' </summary>
    Private Sub CleanupFilename()
        ' Recorded before any editing, because cutting at " [" can remove the marker from the end
        ' of the name.
        Dim coldEnding As Boolean
        Dim [readOnly] As Boolean
        Dim errorMessage As String = ""
        Dim cultureInfo As System.Globalization.CultureInfo = _
             Thread.CurrentThread.CurrentCulture
        Dim textInfo As System.Globalization.TextInfo = cultureInfo.TextInfo

        Try
            If _MediaPlayer.Opened = True Then
                Dim resp As DialogResult
                If _PromptToCloseMediaPlayer = True Then
                    resp = MessageBox.Show("The Media Player must be stopped and closed before changes can be made to the file." & ControlChars.NewLine & "Do you want to close the Media Player?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Else
                    resp = System.Windows.Forms.DialogResult.Yes
                End If
                If resp = System.Windows.Forms.DialogResult.Yes Then
                    _MediaPlayer.StopPlay()
                    _MediaPlayer.Close()
                    Me.UseWaitCursor = True
                    Cursor.Current = Cursors.WaitCursor
                    Do While _MediaPlayer.Opened = True
                        Application.DoEvents()
                    Loop
                    Me.UseWaitCursor = False
                    Cursor.Current = Cursors.Default
                Else
                    Exit Sub
                End If
            End If
            g_NewFileName = System.IO.Path.GetFileNameWithoutExtension(g_FileName)
            If g_NewFileName.EndsWith("~c") = True Or g_NewFileName.EndsWith("~C") = True Then
                coldEnding = True
            End If
            ' Everything from the first " [" onward, including the space, is dropped.
            If g_NewFileName.Contains(" [") Then g_NewFileName = g_NewFileName.Substring(0, g_NewFileName.IndexOf(" ["))
            g_NewFileName = g_NewFileName.Replace("_", " ")
            ' A single pass: "a   b" with three spaces comes out as "a  b", so longer runs keep
            ' some extra spaces.
            g_NewFileName = g_NewFileName.Replace("  ", " ")
            ' Title-casing uses the thread's current culture. It lowers letters after the first of
            ' each word but leaves words written entirely in capitals as they are, so "my SONG
            ' name" becomes "My SONG Name".
            g_NewFileName = textInfo.ToTitleCase(g_NewFileName)
            ' With this setting off, a marker lost to the " [" cut stays lost, and a kept one is
            ' left in whatever case title-casing gave it.
            If _PreserveColdEndingIndicator = True Then
                If coldEnding = True Then
                    ' Appends "~c" when truncation removed the marker; otherwise an upper-case
                    ' "~C" is rewritten as "~c".
                    If g_NewFileName.EndsWith("~c") = False And g_NewFileName.EndsWith("~C") = False Then
                        g_NewFileName = g_NewFileName & "~c"
                    ElseIf g_NewFileName.EndsWith("~C") = True Then
                        g_NewFileName = g_NewFileName.Substring(0, g_NewFileName.Length - 2) & "~c"
                    End If
                End If
            End If
            g_NewFileName = Path.GetDirectoryName(g_FileName) & "\" & g_NewFileName & Path.GetExtension(g_FileName)
            ' Compares full paths, so when the name needs no change the method returns before the
            ' read-only prompt and before ChangeItem, leaving the file untouched.
            If g_NewFileName = g_FileName Then
                MessageBox.Show("File name is already clean.", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK)
                Exit Sub
            End If
            ' Reached only when the name will change, so an unchanged read-only file is never
            ' asked about.
            If (File.GetAttributes(g_FileName) And FileAttributes.ReadOnly) _
                = FileAttributes.ReadOnly Then
                [readOnly] = True
                Dim resp As DialogResult = MessageBox.Show("The file is read-only. Do you want to rename it anyway?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If resp = System.Windows.Forms.DialogResult.Yes Then
                    File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) And Not FileAttributes.ReadOnly)
                Else
                    Exit Sub
                End If
            End If
            ' From here the cleaned name goes through the same update and reset steps as the
            ' marker methods.
            g_FileNameChanged = True
            ChangeItem(g_ListViewItem)
            EnableTextBoxes(False)
            EnableButtons(False)
            EnableAlbumArt(False)
            EnablePlayControls(False)
            g_ImageLocation = ""
            g_FileName = ""
            If _AutoSizeColumns = True Then ResizeListView()
            g_ListViewItem.Selected = False
            Application.DoEvents()
            g_ListViewItem.Selected = True
            If [readOnly] = True Then
                File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) Or FileAttributes.ReadOnly)
            End If
        Catch pathTooLongException As PathTooLongException
            errorMessage = pathTooLongException.Message
        Catch unauthorizedAccessException As UnauthorizedAccessException
            errorMessage = unauthorizedAccessException.Message
        Catch argumentException As ArgumentException
            errorMessage = argumentException.Message
        Catch fileNotFoundException As FileNotFoundException
            errorMessage = fileNotFoundException.Message
        Catch directoryNotFoundException As DirectoryNotFoundException
            errorMessage = directoryNotFoundException.Message
        Catch ioException As IOException
            errorMessage = ioException.Message
        Catch notSupportedException As NotSupportedException
            errorMessage = notSupportedException.Message
        Finally
            ' Only the wording differs from the marker methods: this dialog reports a failed
            ' cleanup.
            If Not String.IsNullOrEmpty(errorMessage) = True Then
                MessageBox.Show("Unable to cleanup file name """ & System.IO.Path.GetFileName(g_FileName) & ControlChars.NewLine & _
                    "Additional information: " & errorMessage, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

End Class
