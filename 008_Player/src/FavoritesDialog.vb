' Lets the user keep ten favourite folders, held in the shared array g_FavoriteFolders, and pick
' an audio file from one of them or a time or temperature announcement. On load, each of ten link
' labels shows a folder's last path segment, the combo box lists the full paths, and the selection
' is restored from g_FavoriteIndex. Choosing a favourite, from the combo box or a link, highlights
' its link and fills the list view with the folder's .wav, .wma and .mp3 files. Selecting a file
' writes its full path to g_FavoriteFileName, which the double-click and the two announcement
' links return with OK. Closing writes the combo index back to g_FavoriteIndex, and the browse
' links replace a folder in the shared array.
Imports System.IO

Public Class FavoritesDialog
    ''' <summary>
    ''' Every close path raises this event: OK, Cancel, the announcement links, a double-click and
    ''' the window's close box. The index is therefore saved whatever the DialogResult, so a
    ''' cancelled dialog still updates g_FavoriteIndex. With no selection (index -1), the saved
    ''' value falls back to the first favourite.
    ''' </summary>
    Private Sub FavoritesDialog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ComboBoxFavorites.SelectedIndex >= 0 Then
            g_FavoriteIndex = ComboBoxFavorites.SelectedIndex
        Else
            g_FavoriteIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' When g_FavoriteFolders is Nothing, nothing is filled: the labels keep their designer text
    ''' and the combo box stays empty. Otherwise the code expects at least ten entries, none of them
    ''' Nothing, because indexes 0 to 9 are read directly.
    ''' </summary>
    Private Sub FavoritesDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If g_FavoriteFolders Is Nothing Then
        Else
            ' The label shows the text after the last backslash, so "C:\Music\Jazz" shows "Jazz".
            ' With no backslash, LastIndexOf gives -1, the +1 makes it 0, and the whole string is
            ' shown. A path ending in a backslash, such as "C:\", gives empty text. The tooltip
            ' always carries the full path.
            LinkLabelFavorite01.Text = g_FavoriteFolders(0).Substring(g_FavoriteFolders(0).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite01, g_FavoriteFolders(0))
            LinkLabelFavorite02.Text = g_FavoriteFolders(1).Substring(g_FavoriteFolders(1).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite02, g_FavoriteFolders(1))
            LinkLabelFavorite03.Text = g_FavoriteFolders(2).Substring(g_FavoriteFolders(2).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite03, g_FavoriteFolders(2))
            LinkLabelFavorite04.Text = g_FavoriteFolders(3).Substring(g_FavoriteFolders(3).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite04, g_FavoriteFolders(3))
            LinkLabelFavorite05.Text = g_FavoriteFolders(4).Substring(g_FavoriteFolders(4).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite05, g_FavoriteFolders(4))
            LinkLabelFavorite06.Text = g_FavoriteFolders(5).Substring(g_FavoriteFolders(5).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite06, g_FavoriteFolders(5))
            LinkLabelFavorite07.Text = g_FavoriteFolders(6).Substring(g_FavoriteFolders(6).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite07, g_FavoriteFolders(6))
            LinkLabelFavorite08.Text = g_FavoriteFolders(7).Substring(g_FavoriteFolders(7).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite08, g_FavoriteFolders(7))
            LinkLabelFavorite09.Text = g_FavoriteFolders(8).Substring(g_FavoriteFolders(8).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite09, g_FavoriteFolders(8))
            LinkLabelFavorite10.Text = g_FavoriteFolders(9).Substring(g_FavoriteFolders(9).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite10, g_FavoriteFolders(9))

            'Clear combobox
            ComboBoxFavorites.Items.Clear()
            ' The combo items are added in the same order as the link labels, so combo index n
            ' matches g_FavoriteFolders(n) and link label n+1. ShowFavorite and HighlightLinkLabel
            ' rely on that match.
            For index As Integer = 0 To 9
                ComboBoxFavorites.Items.Add(g_FavoriteFolders(index))
            Next index
            ' Setting SelectedIndex raises SelectedIndexChanged, which fills the list view for the
            ' restored favourite. It can already show the "no files" message while the dialog is
            ' loading. A stored index beyond the last item falls back to 0, and the shared value
            ' is reset to match.
            If g_FavoriteIndex <= ComboBoxFavorites.Items.Count - 1 Then
                ComboBoxFavorites.SelectedIndex = g_FavoriteIndex
            Else
                ComboBoxFavorites.SelectedIndex = 0
                g_FavoriteIndex = 0
            End If

            'Set Favorite Hyperlink color.
            HighlightLinkLabel(g_FavoriteIndex)

            'Announce time or temperature.
            If g_SoundPlayer.AnnLocalTime Or g_SoundPlayer.AnnUTCTime Then
                ' The time link is shown and usable only when the sound player announces local or
                ' UTC time. VB's Or evaluates both properties.
                LinkLabelTimeCheck.Visible = True
                LinkLabelTimeCheck.Enabled = True
            Else
                LinkLabelTimeCheck.Visible = False
                LinkLabelTimeCheck.Enabled = False
            End If

            ' The temperature link stays visible in every case but is clickable only when the
            ' weather data is flagged valid. When it is not, the status label is shown next to the
            ' disabled link.
            LinkLabelTemperatureCheck.Visible = True
            If g_TwcWeatherValid.TWCWeatherValid = True Then
                LinkLabelTemperatureCheck.Enabled = True
                LabelTemperatureStatus.Visible = False
            Else
                LinkLabelTemperatureCheck.Enabled = False
                LabelTemperatureStatus.Visible = True
            End If

        End If


    End Sub

#Region "Form Controls Events"
    ''' <summary>
    ''' Close raises FormClosing, so the chosen favourite index is saved as well as the OK result.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' The favourite index is still saved on close, and any folder changes made through the browse
    ''' links have already been written to g_FavoriteFolders.
    ''' </summary>
    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reached both from the combo box event and directly from ShowFavorite. FillListView returns
    ''' an empty string when the folder is missing, holds no matching files, or cannot be read. Any
    ''' of these shows the information message, and the list view is left empty because FillListView
    ''' clears it first.
    ''' </summary>
    Private Sub ComboBoxFavorites_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxFavorites.SelectedIndexChanged
        Dim selectedFolder As Integer
        selectedFolder = ComboBoxFavorites.SelectedIndex
        HighlightLinkLabel(selectedFolder)

        If String.IsNullOrEmpty(FillListView(g_FavoriteFolders(selectedFolder))) Then
            MessageBox.Show("This folder contains no .wav, .wma, or .mp3 files or cannot be found.", CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub
    ''' <summary>
    ''' BrowseFolder opens at the slot's current folder when it exists. An empty result means the
    ''' user cancelled, and the slot is left untouched. A chosen folder is written straight into the
    ''' shared array, so the change stands even if this dialog is later cancelled.
    ''' </summary>
    Private Sub LinkLabelBrowse01_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBrowse01.LinkClicked
        Dim lastpath As String = ""

        lastpath = BrowseFolder(g_FavoriteFolders(0))
        If String.IsNullOrEmpty(lastpath) Then
        Else
            g_FavoriteFolders(0) = lastpath
            LinkLabelFavorite01.Text = g_FavoriteFolders(0).Substring(g_FavoriteFolders(0).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite01, g_FavoriteFolders(0))

            ' Rebuilding the combo box shows the new full path. If this slot was the selected one,
            ' its list view is refilled from the new folder.
            UpdateComboBox()
        End If

    End Sub

    ''' <summary>
    ''' Same steps as the first browse handler, for slot 1 and the second link label.
    ''' </summary>
    Private Sub LinkLabelBrowse02_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBrowse02.LinkClicked
        Dim lastpath As String = ""

        lastpath = BrowseFolder(g_FavoriteFolders(1))
        If String.IsNullOrEmpty(lastpath) Then
        Else
            g_FavoriteFolders(1) = lastpath
            LinkLabelFavorite02.Text = g_FavoriteFolders(1).Substring(g_FavoriteFolders(1).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite02, g_FavoriteFolders(1))


            UpdateComboBox()
        End If
    End Sub
    ''' <summary>
    ''' Same steps as the first browse handler, for slot 2 and the third link label.
    ''' </summary>
    Private Sub LinkLabelBrowse03_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBrowse03.LinkClicked
        Dim lastpath As String = ""

        lastpath = BrowseFolder(g_FavoriteFolders(2))
        If String.IsNullOrEmpty(lastpath) Then
        Else
            g_FavoriteFolders(2) = lastpath
            LinkLabelFavorite03.Text = g_FavoriteFolders(2).Substring(g_FavoriteFolders(2).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite03, g_FavoriteFolders(2))

            UpdateComboBox()
        End If
    End Sub
    Private Sub LinkLabelBrowse04_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBrowse04.LinkClicked
        Dim lastpath As String = ""

        lastpath = BrowseFolder(g_FavoriteFolders(3))
        If String.IsNullOrEmpty(lastpath) Then
        Else
            g_FavoriteFolders(3) = lastpath
            LinkLabelFavorite04.Text = g_FavoriteFolders(3).Substring(g_FavoriteFolders(3).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite04, g_FavoriteFolders(3))

            UpdateComboBox()
        End If
    End Sub
    Private Sub LinkLabelBrowse05_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBrowse05.LinkClicked
        Dim lastpath As String = ""

        lastpath = BrowseFolder(g_FavoriteFolders(4))
        If String.IsNullOrEmpty(lastpath) Then
        Else
            g_FavoriteFolders(4) = lastpath
            LinkLabelFavorite05.Text = g_FavoriteFolders(4).Substring(g_FavoriteFolders(4).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite05, g_FavoriteFolders(4))

            UpdateComboBox()
        End If
    End Sub
    ''' <summary>
    ''' Same steps as the first browse handler, for slot 5 and the sixth link label.
    ''' </summary>
    Private Sub LinkLabelBrowse06_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBrowse06.LinkClicked
        Dim lastpath As String = ""

        lastpath = BrowseFolder(g_FavoriteFolders(5))
        If String.IsNullOrEmpty(lastpath) Then
        Else
            g_FavoriteFolders(5) = lastpath
            LinkLabelFavorite06.Text = g_FavoriteFolders(5).Substring(g_FavoriteFolders(5).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite06, g_FavoriteFolders(5))

            UpdateComboBox()
        End If
    End Sub
    Private Sub LinkLabelBrowse07_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBrowse07.LinkClicked
        Dim lastpath As String = ""

        lastpath = BrowseFolder(g_FavoriteFolders(6))
        If String.IsNullOrEmpty(lastpath) Then
        Else
            g_FavoriteFolders(6) = lastpath
            LinkLabelFavorite07.Text = g_FavoriteFolders(6).Substring(g_FavoriteFolders(6).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite07, g_FavoriteFolders(6))

            UpdateComboBox()
        End If
    End Sub
    Private Sub LinkLabelBrowse08_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBrowse08.LinkClicked
        Dim lastpath As String = ""

        lastpath = BrowseFolder(g_FavoriteFolders(7))
        If String.IsNullOrEmpty(lastpath) Then
        Else
            g_FavoriteFolders(7) = lastpath
            LinkLabelFavorite08.Text = g_FavoriteFolders(7).Substring(g_FavoriteFolders(7).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite08, g_FavoriteFolders(7))

            UpdateComboBox()
        End If
    End Sub
    Private Sub LinkLabelBrowse09_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBrowse09.LinkClicked
        Dim lastpath As String = ""

        lastpath = BrowseFolder(g_FavoriteFolders(8))
        If String.IsNullOrEmpty(lastpath) Then
        Else
            g_FavoriteFolders(8) = lastpath
            LinkLabelFavorite09.Text = g_FavoriteFolders(8).Substring(g_FavoriteFolders(8).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite09, g_FavoriteFolders(8))

            UpdateComboBox()
        End If
    End Sub
    ''' <summary>
    ''' Same steps as the first browse handler, for the last slot (index 9) and the tenth link
    ''' label.
    ''' </summary>
    Private Sub LinkLabelBrowse10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBrowse10.LinkClicked
        Dim lastpath As String = ""

        lastpath = BrowseFolder(g_FavoriteFolders(9))

        If String.IsNullOrEmpty(lastpath) Then
        Else
            g_FavoriteFolders(9) = lastpath
            LinkLabelFavorite10.Text = g_FavoriteFolders(9).Substring(g_FavoriteFolders(9).LastIndexOf("\") + 1)
            ToolTip1.SetToolTip(LinkLabelFavorite10, g_FavoriteFolders(9))

            UpdateComboBox()
        End If
    End Sub
    ''' <summary>
    ''' Each favourite link passes its zero-based slot, so the first link label maps to index 0 and
    ''' the tenth to index 9.
    ''' </summary>
    Private Sub LinkLabelFavorite01_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelFavorite01.LinkClicked
        ShowFavorite(0)
    End Sub
    Private Sub LinkLabelFavorite02_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelFavorite02.LinkClicked
        ShowFavorite(1)
    End Sub
    Private Sub LinkLabelFavorite03_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelFavorite03.LinkClicked
        ShowFavorite(2)
    End Sub
    Private Sub LinkLabelFavorite04_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelFavorite04.LinkClicked
        ShowFavorite(3)
    End Sub
    Private Sub LinkLabelFavorite05_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelFavorite05.LinkClicked
        ShowFavorite(4)
    End Sub
    Private Sub LinkLabelFavorite06_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelFavorite06.LinkClicked
        ShowFavorite(5)
    End Sub
    Private Sub LinkLabelFavorite07_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelFavorite07.LinkClicked
        ShowFavorite(6)
    End Sub
    Private Sub LinkLabelFavorite08_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelFavorite08.LinkClicked
        ShowFavorite(7)
    End Sub
    Private Sub LinkLabelFavorite09_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelFavorite09.LinkClicked
        ShowFavorite(8)
    End Sub
    Private Sub LinkLabelFavorite10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelFavorite10.LinkClicked
        ShowFavorite(9)

    End Sub

    Private Sub LinkLabelTimeCheck_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelTimeCheck.LinkClicked
        ' A fixed keyword is stored instead of a file path, so whatever reads g_FavoriteFileName
        ' after OK must tell these keywords apart from real paths.
        g_FavoriteFileName = "TimeCheck"
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub LinkLabelTemperatureCheck_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelTemperatureCheck.LinkClicked
        ' Reachable only when the weather data was valid at load, because the link is disabled
        ' otherwise.
        g_FavoriteFileName = "TemperatureCheck"
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The item is read at the index last recorded by ItemSelectionChanged, not from SelectedItems.
    ''' An out-of-range index raises ArgumentOutOfRangeException, which the ArgumentException
    ''' handler catches. The error is then shown and the dialog stays open without a result.
    ''' </summary>
    Private Sub ListViewFolder_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewFolder.DoubleClick
        Dim errorMessage As String = ""
        Try
            If ListViewFolder.SelectedItems.Count > 0 Then
                ' Sub-item 1 holds the file's full path, as FillListView adds it. The visible
                ' first column holds only the file name.
                g_FavoriteFileName = ListViewFolder.Items(g_LastSelectedFavoriteListViewIndex).SubItems(1).Text
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch indexEx As IndexOutOfRangeException
            errorMessage = indexEx.Message
        Catch argEx As ArgumentException
            errorMessage = argEx.Message
        Finally
            ' errorMessage is set only inside the Catch blocks, so the message appears only after
            ' a caught failure.
            If String.IsNullOrEmpty(errorMessage) Then
            Else
                MessageBox.Show("Selection error: " & errorMessage, CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Every selection change records the item's index, including a deselection. A selected item
    ''' writes its full path to g_FavoriteFileName; a deselected one clears it. Pressing OK with
    ''' nothing selected therefore returns an empty file name.
    ''' </summary>
    Private Sub ListViewFolder_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewFolder.ItemSelectionChanged
        Dim errorMessage As String = ""
        Try
            g_LastSelectedFavoriteListViewIndex = e.ItemIndex
            If e.IsSelected Then
                g_FavoriteFileName = ListViewFolder.Items(e.ItemIndex).SubItems(1).Text
            Else
                g_FavoriteFileName = ""
            End If
        Catch indexEx As IndexOutOfRangeException
            errorMessage = indexEx.Message
        Catch argEx As ArgumentException
            errorMessage = argEx.Message
        Finally
            If String.IsNullOrEmpty(errorMessage) Then
            Else
                ' The same error text is shown as in the double-click handler, here with the error
                ' icon; g_FavoriteFileName keeps whatever value it had before the failure.
                MessageBox.Show("Selection error: " & errorMessage, CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

#End Region

#Region "Private Methods"
    Private Function BrowseFolder(ByVal lastFolder As String) As String
        ''*********************************************************************
        '''   Purpose:  Open a folder browse dialog.
        '''   Results:  Returns a string containing the path of the selected folder. If the user cancels
        ''               the dialog, returns an empty string.
        ''*********************************************************************
        Dim selFolder As String

        ' The description text is set on every call because one dialog component is shared by all
        ' ten browse links.
        FolderBrowserDialogFavorites.Description = "Browse for New Favorite Category"

        ' A favourite path that no longer exists, or is empty, opens the browser at the user's
        ' desktop instead.
        If IO.Directory.Exists(lastFolder) Then
            FolderBrowserDialogFavorites.SelectedPath = lastFolder
        Else
            FolderBrowserDialogFavorites.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        End If

        ' The new-folder button is hidden, so the user picks among folders already present.
        FolderBrowserDialogFavorites.ShowNewFolderButton = False

        If FolderBrowserDialogFavorites.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            selFolder = FolderBrowserDialogFavorites.SelectedPath
        Else
            selFolder = ""
        End If
        Return selFolder

    End Function
    ''' <summary>
    ''' Returns the number of listed audio files as a string, for example "2" for a folder holding
    ''' a.wav, b.txt and c.Mp3. It returns "" when the folder is missing, when no file matches, or
    ''' when an access or I/O error occurs; callers test only for emptiness. Only the folder's top
    ''' level is read, because GetFiles is called without a subdirectory option.
    ''' </summary>
    Private Function FillListView(ByVal folder As String) As String
        Dim fileNumTotal As String = ""
        Dim listviewItem As ListViewItem = Nothing

        Try
            ' The list is cleared before the existence check, so entries from the previously shown
            ' favourite disappear even when the new folder fails.
            ListViewFolder.Items.Clear()
            If IO.Directory.Exists(folder) Then
                Dim di As New IO.DirectoryInfo(folder)

                'Add files to listview.
                For Each fileItem As FileInfo In di.GetFiles("*.*")
                    ' Extensions are lower-cased before comparing, so ".MP3" and ".Wav" also
                    ' match. The second argument picks image 0, 1 or 2 from the list view's image
                    ' list by file type. Each item's sub-item keeps the full path that the
                    ' selection handlers read back.
                    If fileItem.Extension.ToLower = ".wav" Then
                        listviewItem = ListViewFolder.Items.Add(fileItem.Name, 0)
                        listviewItem.SubItems.Add(fileItem.FullName)
                    ElseIf fileItem.Extension.ToLower = ".wma" Then
                        listviewItem = ListViewFolder.Items.Add(fileItem.Name, 1)
                        listviewItem.SubItems.Add(fileItem.FullName)
                    ElseIf fileItem.Extension.ToLower = ".mp3" Then
                        listviewItem = ListViewFolder.Items.Add(fileItem.Name, 2)
                        listviewItem.SubItems.Add(fileItem.FullName)
                    End If
                Next fileItem
                ' An existing folder with no matching files returns "", the same as a missing
                ' folder, so the caller shows one message for both cases.
                If ListViewFolder.Items.Count > 0 Then
                    fileNumTotal = ListViewFolder.Items.Count.ToString
                Else
                    fileNumTotal = ""
                End If
            Else
                fileNumTotal = ""
            End If
        Catch ex As ObjectDisposedException
            ' ObjectDisposedException is reported here. Access and I/O errors from reading the
            ' folder leave the result empty, so the caller shows its message.
            MessageBox.Show("ListView Error: " & ex.Message)
        Catch ex As UnauthorizedAccessException
            fileNumTotal = ""
        Catch ex As IOException
            fileNumTotal = ""
        End Try

        Return fileNumTotal

    End Function
    ''' <summary>
    ''' The current selection is read before clearing, because clearing the items drops it.
    ''' Restoring the same index afterwards raises SelectedIndexChanged, which re-highlights the
    ''' link and refills the list view from that slot's possibly new folder. No index is restored
    ''' when nothing was selected.
    ''' </summary>
    Private Sub UpdateComboBox()
        'Clear and load user favorites in combobox
        Dim selectedIndex As Integer = ComboBoxFavorites.SelectedIndex
        ComboBoxFavorites.Items.Clear()
        For index As Integer = 0 To 9
            ComboBoxFavorites.Items.Add(g_FavoriteFolders(index))
        Next index
        If selectedIndex >= 0 Then
            ComboBoxFavorites.SelectedIndex = selectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Selects the favourite in the combo box, whose handler highlights its link and fills the list
    ''' view. A favourite that is already selected raises no change event, so the handler is run
    ''' for it directly.
    ''' </summary>
    Private Sub ShowFavorite(ByVal index As Integer)
        If ComboBoxFavorites.SelectedIndex <> index Then
            ComboBoxFavorites.SelectedIndex = index
        Else
            ComboBoxFavorites_SelectedIndexChanged(ComboBoxFavorites, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' All ten links are first reset to the normal control text colour, then only the link for the
    ''' given zero-based index is coloured orange-red. An index outside 0 to 9, such as -1, leaves
    ''' every link in the normal colour.
    ''' </summary>
    Private Sub HighlightLinkLabel(ByVal index As Integer)
        LinkLabelFavorite01.LinkColor = Color.FromKnownColor(KnownColor.ControlText)
        LinkLabelFavorite02.LinkColor = Color.FromKnownColor(KnownColor.ControlText)
        LinkLabelFavorite03.LinkColor = Color.FromKnownColor(KnownColor.ControlText)
        LinkLabelFavorite04.LinkColor = Color.FromKnownColor(KnownColor.ControlText)
        LinkLabelFavorite05.LinkColor = Color.FromKnownColor(KnownColor.ControlText)
        LinkLabelFavorite06.LinkColor = Color.FromKnownColor(KnownColor.ControlText)
        LinkLabelFavorite07.LinkColor = Color.FromKnownColor(KnownColor.ControlText)
        LinkLabelFavorite08.LinkColor = Color.FromKnownColor(KnownColor.ControlText)
        LinkLabelFavorite09.LinkColor = Color.FromKnownColor(KnownColor.ControlText)
        LinkLabelFavorite10.LinkColor = Color.FromKnownColor(KnownColor.ControlText)

        ' Case n colours link label n+1, matching the combo box order set up at load and in
        ' UpdateComboBox.
        Select Case index
            Case 0
                LinkLabelFavorite01.LinkColor = System.Drawing.Color.OrangeRed
            Case 1
                LinkLabelFavorite02.LinkColor = System.Drawing.Color.OrangeRed
            Case 2
                LinkLabelFavorite03.LinkColor = System.Drawing.Color.OrangeRed
            Case 3
                LinkLabelFavorite04.LinkColor = System.Drawing.Color.OrangeRed
            Case 4
                LinkLabelFavorite05.LinkColor = System.Drawing.Color.OrangeRed
            Case 5
                LinkLabelFavorite06.LinkColor = System.Drawing.Color.OrangeRed
            Case 6
                LinkLabelFavorite07.LinkColor = System.Drawing.Color.OrangeRed
            Case 7
                LinkLabelFavorite08.LinkColor = System.Drawing.Color.OrangeRed
            Case 8
                LinkLabelFavorite09.LinkColor = System.Drawing.Color.OrangeRed
            Case 9
                LinkLabelFavorite10.LinkColor = System.Drawing.Color.OrangeRed
        End Select
    End Sub
#End Region

End Class
