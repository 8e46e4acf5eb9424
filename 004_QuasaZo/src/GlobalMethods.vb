' Shared helpers that load, save, prune and extend the category data held as twelve parallel
' collections in GlobalCollections, where one index across all collections describes one category.
' LoadCategories replaces those collections from the category file. Edits go through
' RemoveCategoryAt or CheckTimeTemperatureCategories, and StoreCategories writes the result back
' after renaming the old file to a .bak name. The rest of the class enables or disables the main
' form's Exit item and navigation pages, opens the error log in Notepad, and tests whether a file
' name is the default clock. Option Compare Text makes the class's plain String "=" comparisons
' case-insensitive.
Option Compare Text

Imports System.IO

Friend Class GlobalMethods

#Region "Arrays and Collections"

  ''' <summary>
  ''' Returns False without touching the collections if the category file is missing or the reader
  ''' fails, so the caller keeps whatever categories were already loaded.
  ''' </summary>
  Friend Shared Function LoadCategories() As Boolean
    If Not File.Exists(GlobalMembers.CategoryFile) Then Return False
    Dim o As ReadCategories = New ReadCategories()
    o.FileName = GlobalMembers.CategoryFile
    If Not o.GetCategories Then Return False
    ' empty the collections
    GlobalCollections.ArtistMinimumRepeatInterval.Clear()
    GlobalCollections.ArtistSelectionMethod.Clear()
    GlobalCollections.AverageTime.Clear()
    GlobalCollections.CategoryName.Clear()
    GlobalCollections.Description.Clear()
    GlobalCollections.FileCount.Clear()
    GlobalCollections.Folder.Clear()
    GlobalCollections.IconIndex.Clear()
    GlobalCollections.LastSelectedIndex.Clear()
    GlobalCollections.MinimumRepeatInterval.Clear()
    GlobalCollections.SelectionMethod.Clear()
    GlobalCollections.TextColor.Clear()
    ' fill the collections
    GlobalCollections.ArtistMinimumRepeatInterval = o.ArtistMinimumRepeatInterval
    GlobalCollections.ArtistSelectionMethod = o.ArtistSelectionMethod
    GlobalCollections.AverageTime = o.AverageTime
    GlobalCollections.CategoryName = o.CategoryName
    GlobalCollections.Description = o.Description
    GlobalCollections.FileCount = o.FileCount
    GlobalCollections.Folder = o.Folder
    GlobalCollections.IconIndex = o.IconIndex
    GlobalCollections.LastSelectedIndex = o.LastSelectedIndex
    GlobalCollections.MinimumRepeatInterval = o.MinimumRepeatInterval
    GlobalCollections.SelectionMethod = o.SelectionMethod
    GlobalCollections.TextColor = o.TextColor
    Return True
  End Function

  ''' <summary>
  ''' Returns True only when SaveSettings succeeds; an IOException during the backup or save gives
  ''' False, and any other exception reaches the caller.
  ''' </summary>
  Friend Shared Function StoreCategories() As Boolean
    Dim o As New SaveCategories()
    Try
      '*** set the comment
      o.Comment = System.DateTime.Now.ToShortDateString & " " & Date.Now.ToShortTimeString
      '*** put the categories into the serialization object
      o.ArtistMinimumRepeatInterval = GlobalCollections.ArtistMinimumRepeatInterval
      o.ArtistSelectionMethod = GlobalCollections.ArtistSelectionMethod
      o.AverageTime = GlobalCollections.AverageTime
      o.CategoryName = GlobalCollections.CategoryName
      o.Description = GlobalCollections.Description
      o.FileCount = GlobalCollections.FileCount
      o.Folder = GlobalCollections.Folder
      o.IconIndex = GlobalCollections.IconIndex
      o.LastSelectedIndex = GlobalCollections.LastSelectedIndex
      o.MinimumRepeatInterval = GlobalCollections.MinimumRepeatInterval
      o.SelectionMethod = GlobalCollections.SelectionMethod
      o.TextColor = GlobalCollections.TextColor
      '*** to avoid any possibility of clutter,
      '*** delete any extraneous backup
      If File.Exists(GlobalMembers.CategoryBackupFile) Then
        File.Delete(GlobalMembers.CategoryBackupFile)
      End If
      '*** if the file exists for keeping categories
      '*** rename it with the .bak extension
      If File.Exists(GlobalMembers.CategoryFile) Then
        ' RenameFile takes only a new name, so the file stays in its folder; for example a
        ' category file named "Categories.xml" becomes "Categories.bak" beside it.
        Dim s As String = Path.GetFileNameWithoutExtension(GlobalMembers.CategoryFile) & ".bak"
        ' After this rename the category file no longer exists under its own name until
        ' SaveSettings writes it again; if that save fails, LoadCategories will later return False
        ' for the missing file.
        My.Computer.FileSystem.RenameFile(GlobalMembers.CategoryFile, s)
      End If
      '*** save the new file
      o.FileName = GlobalMembers.CategoryFile
      If Not o.SaveSettings() Then Return False
      '*** return success
      Return True
    Catch ex As IOException

    End Try
    Return False
  End Function

  ''' <summary>
  ''' Removes one category by deleting the same index from every parallel collection, which keeps
  ''' each remaining category's twelve values at a shared index; the index must be valid for every
  ''' collection.
  ''' </summary>
  Friend Shared Sub RemoveCategoryAt(ByVal index As Integer)
    GlobalCollections.ArtistMinimumRepeatInterval.RemoveAt(index)
    GlobalCollections.ArtistSelectionMethod.RemoveAt(index)
    GlobalCollections.AverageTime.RemoveAt(index)
    GlobalCollections.CategoryName.RemoveAt(index)
    GlobalCollections.Description.RemoveAt(index)
    GlobalCollections.FileCount.RemoveAt(index)
    GlobalCollections.Folder.RemoveAt(index)
    GlobalCollections.IconIndex.RemoveAt(index)
    GlobalCollections.LastSelectedIndex.RemoveAt(index)
    GlobalCollections.MinimumRepeatInterval.RemoveAt(index)
    GlobalCollections.SelectionMethod.RemoveAt(index)
    GlobalCollections.TextColor.RemoveAt(index)
  End Sub

  ''' <summary>
  ''' Appends any of the four special time and temperature categories whose name is missing, giving
  ''' each one a single entry in every parallel collection so alignment holds, then saves once if
  ''' anything was added.
  ''' </summary>
  Friend Shared Function CheckTimeTemperatureCategories() As Boolean
    Try
      ' use this to determine which categories
      ' are not in the template
      ' if none of the categories needs to be inserted
      ' (unlikely), no need to store
      Dim store As Boolean = False
      ' check the time/temperature categories
      ' which are not in the template
      '*** Celsius
      If Not GlobalCollections.CategoryName.Contains(":Celsius") Then
        ' Every value is a fixed default; the new category goes to the end, so its index equals
        ' the previous category count.
        GlobalCollections.ArtistMinimumRepeatInterval.Add(0)
        GlobalCollections.ArtistSelectionMethod.Add(ArtistSelectionMethod.None)
        GlobalCollections.AverageTime.Add(2)
        GlobalCollections.CategoryName.Add(":Celsius")
        GlobalCollections.Description.Add("Celsius Temperature Sound Files")
        GlobalCollections.FileCount.Add(86)
        GlobalCollections.Folder.Add(GlobalMembers.CelsiusFolder)
        GlobalCollections.IconIndex.Add(1)
        GlobalCollections.LastSelectedIndex.Add(0)
        GlobalCollections.MinimumRepeatInterval.Add(0)
        GlobalCollections.SelectionMethod.Add(SelectionMethod.Special)
        GlobalCollections.TextColor.Add(Color.DodgerBlue)
        '*** mark the store flag
        store = True
      End If
      '*** Fahrenheit
      If Not GlobalCollections.CategoryName.Contains(":Fahrenheit") Then
        GlobalCollections.ArtistMinimumRepeatInterval.Add(0)
        GlobalCollections.ArtistSelectionMethod.Add(ArtistSelectionMethod.None)
        GlobalCollections.AverageTime.Add(2)
        GlobalCollections.CategoryName.Add(":Fahrenheit")
        GlobalCollections.Description.Add("Fahrenheit Temperature Sound Files")
        GlobalCollections.FileCount.Add(147)
        GlobalCollections.Folder.Add(GlobalMembers.FahrenheitFolder)
        GlobalCollections.IconIndex.Add(2)
        GlobalCollections.LastSelectedIndex.Add(0)
        GlobalCollections.MinimumRepeatInterval.Add(0)
        GlobalCollections.SelectionMethod.Add(SelectionMethod.Special)
        GlobalCollections.TextColor.Add(Color.DodgerBlue)
        '*** mark the store flag
        store = True
      End If
      '*** Time12
      If Not GlobalCollections.CategoryName.Contains(":Time12") Then
        GlobalCollections.ArtistMinimumRepeatInterval.Add(0)
        GlobalCollections.ArtistSelectionMethod.Add(ArtistSelectionMethod.None)
        GlobalCollections.AverageTime.Add(2)
        GlobalCollections.CategoryName.Add(":Time12")
        GlobalCollections.Description.Add("12-Hour Time Check Sound Files")
        GlobalCollections.FileCount.Add(1440)
        GlobalCollections.Folder.Add(GlobalMembers.Time12Folder)
        GlobalCollections.IconIndex.Add(7)
        GlobalCollections.LastSelectedIndex.Add(0)
        GlobalCollections.MinimumRepeatInterval.Add(0)
        GlobalCollections.SelectionMethod.Add(SelectionMethod.Special)
        GlobalCollections.TextColor.Add(Color.DodgerBlue)
        '*** mark the store flag
        store = True
      End If
      '*** Time24
      If Not GlobalCollections.CategoryName.Contains(":Time24") Then
        GlobalCollections.ArtistMinimumRepeatInterval.Add(0)
        GlobalCollections.ArtistSelectionMethod.Add(ArtistSelectionMethod.None)
        GlobalCollections.AverageTime.Add(2)
        GlobalCollections.CategoryName.Add(":Time24")
        GlobalCollections.Description.Add("24-Hour Time Check Sound Files")
        GlobalCollections.FileCount.Add(1440)
        GlobalCollections.Folder.Add(GlobalMembers.Time24Folder)
        GlobalCollections.IconIndex.Add(7)
        GlobalCollections.LastSelectedIndex.Add(0)
        GlobalCollections.MinimumRepeatInterval.Add(0)
        GlobalCollections.SelectionMethod.Add(SelectionMethod.Special)
        GlobalCollections.TextColor.Add(Color.DodgerBlue)
        '*** mark the store flag
        store = True
      End If
      '*** only store if new information was created
      If store Then StoreCategories()
      Return True
    Catch ex As System.Exception

      Return False
    End Try
  End Function

#End Region

  ''' <summary>
  ''' Enables or disables the Exit menu item and all five navigation pages together, then records
  ''' the same value in GlobalMembers.AllowExit.
  ''' </summary>
  Friend Shared Sub AllowExit(ByVal value As Boolean)
    MainForm.ToolStripMenuItemExit.Enabled = value

    MainForm.NavigationPanePageBackupRestore.Enabled = value
    MainForm.NavigationPanePageCategories.Enabled = value
    MainForm.NavigationPanePageClocks.Enabled = value
    MainForm.NavigationPanePagePlaylists.Enabled = value
    MainForm.NavigationPanePageReports.Enabled = value
    ' Refresh redraws the navigation pane so the changed Enabled states show at once.
    MainForm.NavigationPanePlaylistManager.Refresh()
    '*** Store the value
    GlobalMembers.AllowExit = value
  End Sub

  ''' <summary>
  ''' Overload that always allows exit and, by panel name, leaves one navigation page enabled, all
  ''' of them, or none.
  ''' </summary>
  Friend Shared Sub AllowExit(ByVal panel As String)
    '*** Allow "Exit" except when dealing with
    '*** filter expression text buttons
    MainForm.ToolStripMenuItemExit.Enabled = True
    '*** Do not allow exiting
    Select Case panel.ToLower
      Case "all"
        MainForm.NavigationPanePageBackupRestore.Enabled = True
        MainForm.NavigationPanePageCategories.Enabled = True
        MainForm.NavigationPanePageClocks.Enabled = True
        MainForm.NavigationPanePagePlaylists.Enabled = True
        MainForm.NavigationPanePageReports.Enabled = True
      Case "playlists"
        MainForm.NavigationPanePageBackupRestore.Enabled = False
        MainForm.NavigationPanePageCategories.Enabled = False
        MainForm.NavigationPanePageClocks.Enabled = False
        MainForm.NavigationPanePagePlaylists.Enabled = True
        MainForm.NavigationPanePageReports.Enabled = False
      Case "categories"
        MainForm.NavigationPanePageBackupRestore.Enabled = False
        MainForm.NavigationPanePageCategories.Enabled = True
        MainForm.NavigationPanePageClocks.Enabled = False
        MainForm.NavigationPanePagePlaylists.Enabled = False
        MainForm.NavigationPanePageReports.Enabled = False
      Case "clocks"
        MainForm.NavigationPanePageBackupRestore.Enabled = False
        MainForm.NavigationPanePageCategories.Enabled = False
        MainForm.NavigationPanePageClocks.Enabled = True
        MainForm.NavigationPanePagePlaylists.Enabled = False
        MainForm.NavigationPanePageReports.Enabled = False
      Case "backuprestore"
        MainForm.NavigationPanePageBackupRestore.Enabled = True
        MainForm.NavigationPanePageCategories.Enabled = False
        MainForm.NavigationPanePageClocks.Enabled = False
        MainForm.NavigationPanePagePlaylists.Enabled = False
        MainForm.NavigationPanePageReports.Enabled = False
      Case "reports"
        MainForm.NavigationPanePageBackupRestore.Enabled = False
        MainForm.NavigationPanePageCategories.Enabled = False
        MainForm.NavigationPanePageClocks.Enabled = False
        MainForm.NavigationPanePagePlaylists.Enabled = False
        MainForm.NavigationPanePageReports.Enabled = True
      Case "none"
        MainForm.NavigationPanePageBackupRestore.Enabled = False
        MainForm.NavigationPanePageCategories.Enabled = False
        MainForm.NavigationPanePageClocks.Enabled = False
        MainForm.NavigationPanePagePlaylists.Enabled = False
        MainForm.NavigationPanePageReports.Enabled = False
      ' An unrecognised name acts like "all" and enables every page.
      Case Else
        MainForm.NavigationPanePageBackupRestore.Enabled = True
        MainForm.NavigationPanePageCategories.Enabled = True
        MainForm.NavigationPanePageClocks.Enabled = True
        MainForm.NavigationPanePagePlaylists.Enabled = True
        MainForm.NavigationPanePageReports.Enabled = True
    End Select
    MainForm.NavigationPanePlaylistManager.Refresh()
    '*** Store the value
    GlobalMembers.AllowExit = True
  End Sub

  ''' <summary>
  ''' Does nothing when the error log file is absent; otherwise Notepad from the %windir% folder is
  ''' started with the log path as its argument and given focus.
  ''' </summary>
  Friend Shared Sub DisplayErrorLog()
    Dim s As String = Environment.ExpandEnvironmentVariables("%windir%")
    If File.Exists(GlobalMembers.ProductErrorLog) Then
      Shell(s & "\notepad.exe " & GlobalMembers.ProductErrorLog, AppWinStyle.NormalFocus)
    End If
  End Sub

  ''' <summary>
  ''' Compares only the base name, ignoring folder and extension; for example
  ''' "C:\Clocks\Default.clk" gives "Default", which matches "default" and returns True.
  ''' </summary>
  Friend Shared Function IsFileDefaultClock(ByVal fileName As String) As Boolean
    Try
      Dim name As String = Path.GetFileNameWithoutExtension(fileName)

      ' LCase plus Option Compare Text both make this test case-insensitive, so "DEFAULT" also
      ' matches.
      If LCase(name) = "default" Then
        Return True
      Else
        Return False
      End If
    Catch ex As System.Exception
      ' Errors such as an invalid path are logged under this method's name and treated as not the
      ' default clock.
      Call ErrorLog.LogError(" Manager", "IsFileDefaultClock", ex.Message)
      Return False
    End Try
  End Function

End Class
