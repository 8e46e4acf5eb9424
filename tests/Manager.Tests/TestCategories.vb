' What the Manager tests set up alike: the category lists and a folder of the test songs.
Friend Module TestCategories

    ''' <summary>
    ''' Empties all twelve parallel category lists. AddCategory later appends exactly one entry to
    ''' each of the same twelve lists, so index i of every list describes the same category, and a
    ''' test starts with none.
    ''' </summary>
    Friend Sub ClearCategories()
        For Each c As IList In {GlobalCollections.ArtistMinimumRepeatInterval, GlobalCollections.ArtistSelectionMethod,
                GlobalCollections.AverageTime, GlobalCollections.CategoryName, GlobalCollections.Description,
                GlobalCollections.FileCount, GlobalCollections.Folder, GlobalCollections.IconIndex,
                GlobalCollections.LastSelectedIndex, GlobalCollections.MinimumRepeatInterval,
                GlobalCollections.SelectionMethod, GlobalCollections.TextColor}
            c.Clear()
        Next
    End Sub

    ''' <summary>Copies song1.mp3 .. song<count>.mp3 of the test data into the folder.</summary>
    Friend Sub CopySongs(folder As String, count As Integer)
        ' The songs come from a ManagerTestData folder beside the test assembly. File.Copy throws
        ' if a target name already exists in the folder. A count of 0 copies nothing, because For
        ' 1 To 0 never runs.
        Dim data = Path.Combine(TestContext.CurrentContext.TestDirectory, "ManagerTestData")
        For i = 1 To count
            File.Copy(Path.Combine(data, "song" & i & ".mp3"), Path.Combine(folder, "song" & i & ".mp3"))
        Next
    End Sub

    ''' <summary>
    ''' Appends one category by adding a value to each list. The name also serves as the
    ''' description, the artist rules are off, the average time is 3, the text is black and the last
    ''' selected index starts at 0.
    ''' </summary>
    Friend Sub AddCategory(name As String, folder As String, repeatHours As Integer, method As SelectionMethod, icon As Integer)
        GlobalCollections.ArtistMinimumRepeatInterval.Add(0)
        GlobalCollections.ArtistSelectionMethod.Add(ArtistSelectionMethod.None)
        GlobalCollections.AverageTime.Add(3)
        GlobalCollections.CategoryName.Add(name)
        GlobalCollections.Description.Add(name)
        ' FileCount is taken from the folder at the moment of the call, so songs must be copied
        ' first. For example, after CopySongs(folder, 3) into an empty folder, the category
        ' records 3.
        GlobalCollections.FileCount.Add(Directory.GetFiles(folder).Length)
        GlobalCollections.Folder.Add(folder)
        GlobalCollections.IconIndex.Add(icon)
        GlobalCollections.LastSelectedIndex.Add(0)
        GlobalCollections.MinimumRepeatInterval.Add(repeatHours)
        GlobalCollections.SelectionMethod.Add(method)
        GlobalCollections.TextColor.Add(Color.Black)
    End Sub

End Module
