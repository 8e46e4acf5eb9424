' Stand-in for DirectoryTreeview (DirectoryTreeview.DirectoryTreeview and CShItem), a third-party
' folder tree over the Windows shell that can't be had here. A TreeView over System.IO with the
' members the tag editor (003) uses: the computer's drives and their folders, and for the selected
' folder a list of its files in the ListView it is given.
Namespace DirectoryTreeview

    ''' <summary>One folder or drive of the tree.</summary>
    Public Class CShItem

        Public Sub New(ByVal path As String, ByVal isDisk As Boolean)
            Me.Path = path
            Me.IsDisk = isDisk
        End Sub

        Public ReadOnly Property Path As String
        Public ReadOnly Property IsDisk As Boolean

    End Class

    Public Class DirectoryTreeview
        Inherits UserControl

        ''' <summary>How ChildListView shows the files; each view has one value under every name.</summary>
        Public Enum ViewType
            Details = 0
            LV_VIEW_DETAILS = Details
            vtComputer = Details
            LargeIcon = 1
            LV_VIEW_TILE = LargeIcon
            List = 2
            LV_VIEW_LIST = List
            SmallIcon = 3
            LV_VIEW_SMALLICON = SmallIcon
        End Enum

        ''' <summary>The folder the tree starts at (the shell's folder numbers).</summary>
        Public Enum InitialDir
            MyComputer = 17
        End Enum

        ''' <summary>The shell's path of the computer, which holds the drives.</summary>
        Private Const ComputerPath As String = "::{20D04FE0-3AEA-1069-A2D8-08002B30309D}"

        Private WithEvents _Tree As New TreeView With {.Dock = DockStyle.Fill, .HideSelection = False}

        Public Event DirectoryTreeNodeSelected(ByVal path As String, ByVal item As CShItem)

        Public Sub New()
            Controls.Add(_Tree)
        End Sub

        ''' <summary>The list that shows the files of the selected folder.</summary>
        Public Property ChildListView As ListView
        Public Property CollapseRoot As Boolean
        Public Property InitialDirectory As InitialDir = InitialDir.MyComputer
        Public Property InitialView As ViewType
        Public Property ShowHiddenFolders As Boolean
        ''' <summary>Where the number of files listed is shown, when UseLabel is set.</summary>
        Public Property StatusLabel As ToolStripItem
        Public Property UseLabel As Boolean

        Public ReadOnly Property SelectedItem As CShItem
            Get
                Return If(_Tree.SelectedNode Is Nothing, Nothing, CType(_Tree.SelectedNode.Tag, CShItem))
            End Get
        End Property

        Public Sub SetView(ByVal newView As ViewType)
            If ChildListView Is Nothing Then Exit Sub
            Select Case newView
                Case ViewType.LargeIcon : ChildListView.View = View.LargeIcon
                Case ViewType.List : ChildListView.View = View.List
                Case ViewType.SmallIcon : ChildListView.View = View.SmallIcon
                Case Else : ChildListView.View = View.Details
            End Select
        End Sub

        ''' <summary>
        ''' Lists the files of folder in ChildListView, each as its name with size, type and
        ''' modified date; for the computer, its drives.
        ''' </summary>
        Public Sub RefreshListView(ByVal folder As String)
            If ChildListView Is Nothing Then Exit Sub
            ChildListView.BeginUpdate()
            ChildListView.Items.Clear()
            If folder = ComputerPath Then
                For Each drive As DriveInfo In Drives()
                    ChildListView.Items.Add(New ListViewItem(New String() {drive.Name, "", DriveTypes(drive.DriveType), ""}))
                Next
            ElseIf Directory.Exists(folder) Then
                Dim files As New List(Of FileInfo)
                For Each file As FileInfo In New DirectoryInfo(folder).GetFiles()
                    If ShowHiddenFolders OrElse (file.Attributes And FileAttributes.Hidden) = 0 Then files.Add(file)
                Next
                files.Sort(Function(a, b) String.Compare(a.Name, b.Name, StringComparison.OrdinalIgnoreCase))
                For Each file As FileInfo In files
                    Dim type As String = If(file.Extension.Length > 1, file.Extension.Substring(1).ToUpper & " File", "File")
                    ChildListView.Items.Add(New ListViewItem(New String() {file.Name, Math.Ceiling(file.Length / 1024).ToString("N0") & " KB", type, file.LastWriteTime.ToString("g")}))
                Next
            End If
            ChildListView.EndUpdate()
            If UseLabel AndAlso StatusLabel IsNot Nothing Then
                Dim name As String = If(folder = ComputerPath, "Computer", Path.GetFileName(folder.TrimEnd("/"c, "\"c)))
                StatusLabel.Text = """" & If(name = "", folder, name) & """ " & ChildListView.Items.Count & " Objects"
            End If
        End Sub

        Private Shared Function Drives() As List(Of DriveInfo)
            Dim result As New List(Of DriveInfo)
            For Each drive As DriveInfo In DriveInfo.GetDrives()
                If drive.IsReady AndAlso DriveTypes.ContainsKey(drive.DriveType) Then result.Add(drive)
            Next
            Return result
        End Function

        Private Shared ReadOnly DriveTypes As New Dictionary(Of DriveType, String) From {
            {DriveType.Fixed, "Local Disk"}, {DriveType.Removable, "Removable Disk"},
            {DriveType.CDRom, "CD Drive"}, {DriveType.Network, "Network Drive"}}

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            Dim root As TreeNode = _Tree.Nodes.Add("Computer")
            root.Tag = New CShItem(ComputerPath, False)
            For Each drive As DriveInfo In Drives()
                AddFolder(root, drive.Name, drive.Name, True)
            Next
            If Not CollapseRoot Then root.Expand()
            _Tree.SelectedNode = root
        End Sub

        ''' <summary>Adds a folder node with a placeholder child, filled when it is expanded.</summary>
        Private Sub AddFolder(ByVal parent As TreeNode, ByVal text As String, ByVal path As String, ByVal isDisk As Boolean)
            Dim node As TreeNode = parent.Nodes.Add(text)
            node.Tag = New CShItem(path, isDisk)
            node.Nodes.Add("")
        End Sub

        Private Sub _Tree_BeforeExpand(ByVal sender As Object, ByVal e As TreeViewCancelEventArgs) Handles _Tree.BeforeExpand
            Dim item As CShItem = CType(e.Node.Tag, CShItem)
            If item.Path = ComputerPath OrElse e.Node.Nodes.Count <> 1 OrElse e.Node.Nodes(0).Tag IsNot Nothing Then Exit Sub
            e.Node.Nodes.Clear()
            Try
                Dim folders As New List(Of DirectoryInfo)(New DirectoryInfo(item.Path).GetDirectories())
                folders.Sort(Function(a, b) String.Compare(a.Name, b.Name, StringComparison.OrdinalIgnoreCase))
                For Each folder As DirectoryInfo In folders
                    If ShowHiddenFolders OrElse (folder.Attributes And FileAttributes.Hidden) = 0 Then
                        AddFolder(e.Node, folder.Name, folder.FullName, False)
                    End If
                Next
            Catch ex As UnauthorizedAccessException
            Catch ex As IOException
            End Try
        End Sub

        Private Sub _Tree_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles _Tree.AfterSelect
            Dim item As CShItem = CType(e.Node.Tag, CShItem)
            RefreshListView(item.Path)
            RaiseEvent DirectoryTreeNodeSelected(item.Path, item)
        End Sub

    End Class

End Namespace
