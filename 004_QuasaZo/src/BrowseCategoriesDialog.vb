' Lets the user pick a category, lists the .wav, .wma and .mp3 files in that category's folder,
' and hands back the chosen file's full path in BrowsedCategoryFileName. Picking in the category
' list sets the combo box, and the combo box's change handler refills the file list through
' FillListView. File selection records the item's index and path, and OK or a double-click closes
' with DialogResult.OK. On close, the combo index is written back to CategoryIndex so the next
' opening reselects that category. CategoryName and Folder are matched by position.
Imports System.IO

Public Class BrowseCategoriesDialog

    ''' <summary>
    ''' Runs on every close, Cancel included, so the last viewed category is remembered. With
    ''' nothing selected it falls back to the first category.
    ''' </summary>
    Private Sub BrowseCategoriesDialog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ComboBoxFavorites.SelectedIndex >= 0 Then
            CategoryIndex = ComboBoxFavorites.SelectedIndex
        Else
            CategoryIndex = 0
        End If
    End Sub

    Private Sub BrowseCategoriesDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If there is no category list, the controls keep their designer contents and
        ' CategoryIndex is left untouched.
        If CategoryName IsNot Nothing Then
            ListViewCategories.Items.Clear()
            ComboBoxFavorites.Items.Clear()
            For x As Integer = 0 To CategoryName.Count - 1
                ComboBoxFavorites.Items.Add(CategoryName(x))
                ListViewCategories.Items.Add(CategoryName(x))
            Next
            ' Setting SelectedIndex raises ComboBoxFavorites_SelectedIndexChanged, which fills the
            ' file list. An index past the end falls back to 0; for example, 5 with three
            ' categories becomes 0.
            If CategoryIndex <= ComboBoxFavorites.Items.Count - 1 Then
                ComboBoxFavorites.SelectedIndex = CategoryIndex
            Else
                If ComboBoxFavorites.Items.Count > 0 Then ComboBoxFavorites.SelectedIndex = 0
                CategoryIndex = 0
            End If
        End If
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' FillListView resets the index to -1, so pressing OK with no selection in the current
        ' folder cancels.
        If LastSelectedCategoryListViewIndex >= 0 AndAlso LastSelectedCategoryListViewIndex < ListViewFolder.Items.Count Then
            ' Sub-item 1 holds the full path added by FillListView, while the visible column shows
            ' only the file name.
            BrowsedCategoryFileName = ListViewFolder.Items(LastSelectedCategoryListViewIndex).SubItems(1).Text
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            BrowsedCategoryFileName = ""
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        BrowsedCategoryFileName = ""
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ComboBoxFavorites_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxFavorites.SelectedIndexChanged
        Dim index As Integer
        index = ComboBoxFavorites.SelectedIndex
        Dim fileCount As String = FillListView(Folder(index))
        ' An empty string means the folder is missing and "0" means it has no matching files; both
        ' show the same notice.
        If String.IsNullOrEmpty(fileCount) OrElse fileCount = "0" Then
            MessageBox.Show("This folder contains no .wav, .wma,  or .mp3 files or cannot be found.", CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub ListViewFolder_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewFolder.DoubleClick
        Try
            If Me.ListViewFolder.SelectedItems.Count > 0 Then
                ' Reads the index stored by the ItemSelectionChanged handler rather than
                ' SelectedItems.
                BrowsedCategoryFileName = ListViewFolder.Items(LastSelectedCategoryListViewIndex).SubItems(1).Text
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Selection error: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub ListViewFolder_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewFolder.ItemSelectionChanged

        Try
            ' Also runs on deselection, so the stored index and path follow the last item whose
            ' state changed.
            LastSelectedCategoryListViewIndex = e.ItemIndex
            BrowsedCategoryFileName = ListViewFolder.Items(e.ItemIndex).SubItems(1).Text
        Catch ex As Exception
            MessageBox.Show("Selection error: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ListViewCategories_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewCategories.ItemSelectionChanged
        Dim index As Integer = e.ItemIndex
        ' Deselection of the old item also raises this event and is ignored here.
        If Not e.IsSelected Then Exit Sub
        Dim sameIndex As Boolean = (ComboBoxFavorites.SelectedIndex = index)
        ComboBoxFavorites.SelectedIndex = index
        BrowsedCategoryCategoryName = e.Item.Text
        ' Assigning an unchanged SelectedIndex raises no change event, so the handler is called
        ' directly to reload the folder.
        If sameIndex Then ComboBoxFavorites_SelectedIndexChanged(ComboBoxFavorites, EventArgs.Empty)
    End Sub

    Private Function FillListView(ByVal folder As String) As String
        Dim retStr As String = ""
        Dim quickList As ListViewItem = Nothing
        Try
            Me.ListViewFolder.Items.Clear()
            LastSelectedCategoryListViewIndex = -1
            If Directory.Exists(folder) Then
                Dim subFolder As DirectoryInfo = New DirectoryInfo(folder)
                ' Extensions are compared in lower case, and other file types are skipped. The
                ' image index 0, 1 or 2 picks the icon for wav, wma or mp3.
                For Each folderFile As FileInfo In subFolder.GetFiles("*.*")
                    Select Case folderFile.Extension.ToLower
                        Case ".wav"
                            quickList = ListViewFolder.Items.Add(folderFile.Name, 0)
                            quickList.SubItems.Add(folderFile.FullName)
                        Case ".wma"
                            quickList = ListViewFolder.Items.Add(folderFile.Name, 1)
                            quickList.SubItems.Add(folderFile.FullName)
                        Case ".mp3"
                            quickList = ListViewFolder.Items.Add(folderFile.Name, 2)
                            quickList.SubItems.Add(folderFile.FullName)
                    End Select
                Next
                ' The count is returned as text so the caller can tell a missing folder ("") from
                ' an empty one ("0"). After an exception, the empty string is returned.
                retStr = ListViewFolder.Items.Count.ToString
            Else
                retStr = ""
            End If
        Catch ex As Exception
            MessageBox.Show("ListView Error: " & ex.Message)
        End Try
        Return retStr
    End Function

    ''' <summary>
    ''' Refills both category controls from CategoryName in the same order, keeping their indexes
    ''' aligned with Folder. CategoryName must be set, and the current selection is not restored.
    ''' </summary>
    Private Sub UpdateControls()
        ComboBoxFavorites.Items.Clear()
        ListViewCategories.Items.Clear()
        For x As Integer = 0 To CategoryName.Count - 1
            ComboBoxFavorites.Items.Add(CategoryName(x))
            ListViewCategories.Items.Add(CategoryName(x))
        Next
    End Sub

End Class
