Imports System.Reflection

' The New Category wizard and Manage Categories, through their own panels.
<TestFixture>
Public Class CategoriesTests

    ''' <summary>
    ''' The Oldies music folder, inside a per-test GUID parent folder that TearDown deletes whole.
    ''' </summary>
    Private _music As String

    <SetUp>
    Public Sub SetUp()
        Settings.GetSettings()
        InitApp.InitializeApp()
        ' With the saved categories file deleted, a test reads back only what it saved itself.
        If File.Exists(GlobalMembers.CategoryFile) Then File.Delete(GlobalMembers.CategoryFile)
        ' The icons MainForm loads from CategoryIcons.dll at its start.
        Do While Global.QuasaZo.My.MyProject.Forms.MainForm.ImageListCategorySmallIcons.Images.Count < 3
            ' Blank 16×16 images give the list at least three entries, so icon index 2, chosen in
            ' the wizard test, exists.
            Global.QuasaZo.My.MyProject.Forms.MainForm.ImageListCategorySmallIcons.Images.Add(New Bitmap(16, 16))
        Loop
        ' Empties the parallel category lists, so the first AddCategory call becomes index 0.
        ClearCategories()
        ' The leaf name Oldies becomes the wizard's suggested category name through
        ' Path.GetFileName.
        _music = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ManagerCategories" & Guid.NewGuid().ToString("N"), "Oldies")).FullName
        ' These three songs are what the file counts of 3 below count.
        CopySongs(_music, 3)
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' Deletes the GUID parent, not only Oldies, so the test leaves nothing behind in the temp
        ' folder.
        Directory.Delete(Path.GetDirectoryName(_music), True)
    End Sub

    ' Closes every form but the host after a while, so that an unexpected message box fails the
    ' test instead of blocking it.
    Private Shared Function Watchdog(host As Form) As Timer
        ' Ten seconds is far longer than any step waits, so this fires only when a window is left
        ' open.
        Dim timer As New Timer With {.Interval = 10000}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       ' Closing a modal box lets its blocking call return, so the
                                       ' test runs on to its assertions.
                                       If f IsNot host Then f.Close()
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function

    ' Answers the message boxes as the user would: presses the button with the given caption.
    Private Shared Function Answer(host As Form, caption As String) As Timer
        ' Buttons are matched by caption with the & access-key marker removed, so "&Yes" matches
        ' "Yes".
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   ' ToList copies the open forms first, since a click may close a
                                   ' form and change Application.OpenForms during the loop.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f IsNot host Then
                                           For Each b In f.Controls.OfType(Of Button)().Where(Function(x) x.Text.Replace("&", "") = caption).ToList()
                                               b.PerformClick()
                                           Next
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function

    Private Shared Sub Pump(milliseconds As Integer)
        ' Sleep(20) between DoEvents calls keeps the loop from spinning while timers and queued
        ' events run.
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Shared Sub AddCategory(name As String, folder As String)
        ' Appends to all twelve parallel lists together, because one index names one category
        ' across every list.
        GlobalCollections.ArtistMinimumRepeatInterval.Add(0)
        GlobalCollections.ArtistSelectionMethod.Add(ArtistSelectionMethod.None)
        GlobalCollections.AverageTime.Add(0)
        GlobalCollections.CategoryName.Add(name)
        GlobalCollections.Description.Add(name)
        GlobalCollections.FileCount.Add(0)
        GlobalCollections.Folder.Add(folder)
        GlobalCollections.IconIndex.Add(0)
        GlobalCollections.LastSelectedIndex.Add(0)
        GlobalCollections.MinimumRepeatInterval.Add(0)
        GlobalCollections.SelectionMethod.Add(SelectionMethod.Sequential)
        GlobalCollections.TextColor.Add(Color.Black)
    End Sub

    <Test>
    Public Sub ManageCategoriesEditsAveragesDeletesAndSaves()
        AddCategory("Oldies", _music)
        AddCategory("Jingles", Path.GetDirectoryName(_music))
        ' Stores both categories, so the panel starts with two; the reload at the end shows what
        ' its edits saved.
        Assert.That(GlobalMethods.StoreCategories(), [Is].True)
        ' Leaving the Using disposes both timers; the Answer timer presses Yes on any box that
        ' asks, such as a delete confirmation.
        Using host As New Form, panel As New ManageCategories, dog = Watchdog(host), yes = Answer(host, "Yes")
            host.Controls.Add(panel)
            host.Show()
            panel.ListViewCategories.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Oldies").Selected = True
            panel.TextBoxDescription.Text = "Songs of the sixties"
            panel.ButtonAverageTime.PerformClick()
            Pump(700) ' the panel's timer enables Save
            panel.ButtonSave.PerformClick()
            Assert.That(panel.StatusLabelMessage.Text, [Is].EqualTo("Category updated."))

            panel.ListViewCategories.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Jingles").Selected = True
            panel.ButtonDeleteCategory.PerformClick()
            Assert.That(panel.StatusLabelMessage.Text, [Is].EqualTo("Category ""Jingles"" deleted."))

            GlobalCollections.FileCount(0) = 0 ' Average All counts and averages again
            panel.ButtonAverageTimeAllCategories.PerformClick()
            Assert.That(panel.StatusLabelMessage.Text, [Is].EqualTo("All category times averaged and saved."))
        End Using

        ' Clearing and reloading reads back the saved file rather than the in-memory lists the
        ' panel edited.
        ClearCategories()
        Assert.That(GlobalMethods.LoadCategories(), [Is].True)
        Assert.That(GlobalCollections.CategoryName, [Is].EqualTo({"Oldies"}))
        Assert.That(GlobalCollections.Description(0), [Is].EqualTo("Songs of the sixties"))
        Assert.That(GlobalCollections.FileCount(0), [Is].EqualTo(3))
        ' A range rather than an exact number of seconds allows for the measured length of the
        ' copied songs.
        Assert.That(GlobalCollections.AverageTime(0), [Is].InRange(2, 4))
    End Sub

    <Test>
    Public Sub TheNewCategoryWizardSavesItsStepsIntoCategoriesXml()
        Using host As New Form, panel As New NewCategory, dog = Watchdog(host)
            host.Controls.Add(panel)
            host.Show()
            panel.ButtonNext.PerformClick() ' Start: 1 - Select Folder
            ' What the folder dialog sets once a folder is chosen (Mono's dialog can't be driven here).
            GetType(NewCategory).GetField("_LastCategoryFolder", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(panel, _music)
            ' If a field name does not match, GetField returns Nothing and SetValue throws.
            GetType(NewCategory).GetField("_Folder", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(panel, _music)
            panel.TextBoxCategoryName.Text = Path.GetFileName(_music)
            ' Set directly because no folder dialog is used here.
            panel.ButtonNextSelectFolder.Enabled = True
            panel.ButtonNextSelectFolder.PerformClick() ' 2 - Edit Category Name
            ' Overrides the suggested Oldies name, so the saved name proves that this step's edit
            ' was kept.
            panel.TextBoxCategoryName.Text = "Golden Oldies"
            panel.ButtonNextEditCategoryName.PerformClick() ' 3 - Enter Description
            panel.TextBoxDescription.Text = "Songs of the sixties"
            panel.ButtonNextEnterDescription.PerformClick() ' 4 - Average Time
            panel.ButtonAverageTime.PerformClick()
            Assert.That(panel.TextBoxFileCount.Text, [Is].EqualTo("3"))
            panel.ButtonNextAverageTime.PerformClick() ' 5 - Selection method: Sequential under 20 files
            Assert.That(panel.ComboBoxSelectionMethod.SelectedIndex, [Is].EqualTo(CInt(SelectionMethod.Sequential)))
            panel.ButtonNextChooseSelectionMethod.PerformClick() ' 6 - Artist selection
            ' Assigning the enum value to SelectedIndex relies on the combo box listing the
            ' methods in the enum's order.
            panel.ComboBoxArtistSelectionMethod.SelectedIndex = ArtistSelectionMethod.MinimizeRepeats
            panel.NumericUpDownArtistMinimumRepeatInterval.Value = 2
            panel.ButtonNextChooseArtistSelection.PerformClick() ' 7 - Text colour
            panel.ColorPicker1.Color = Color.Red
            panel.ButtonNextSelectTextColor.PerformClick() ' 8 - Icon
            ' Item 2 of the picker's first ListView becomes IconIndex 2 in the saved category.
            panel.IconPicker1.Controls.OfType(Of ListView)().First().Items(2).Selected = True
            panel.ButtonNextSelectIcon.PerformClick() ' 9 - Review and Save
            ' On the last step the shared Next button becomes Save.
            Assert.That(panel.ButtonNext.Text, [Is].EqualTo("&Save"))
            panel.ButtonNext.PerformClick()
            Assert.That(panel.LabelResults.Text, [Is].EqualTo("Category saved."))
        End Using

        ClearCategories()
        Assert.That(GlobalMethods.LoadCategories(), [Is].True)
        Assert.That(GlobalCollections.CategoryName, [Is].EqualTo({"Golden Oldies"}))
        Assert.That(GlobalCollections.Description(0), [Is].EqualTo("Songs of the sixties"))
        Assert.That(GlobalCollections.Folder(0), [Is].EqualTo(_music))
        Assert.That(GlobalCollections.FileCount(0), [Is].EqualTo(3))
        Assert.That(GlobalCollections.AverageTime(0), [Is].InRange(2, 4))
        Assert.That(GlobalCollections.SelectionMethod(0), [Is].EqualTo(SelectionMethod.Sequential))
        Assert.That(GlobalCollections.ArtistSelectionMethod(0), [Is].EqualTo(ArtistSelectionMethod.MinimizeRepeats))
        Assert.That(GlobalCollections.ArtistMinimumRepeatInterval(0), [Is].EqualTo(2))
        ' Compared by ARGB because a colour read back from the file is not equal to the named
        ' Color.Red, even with the same value.
        Assert.That(GlobalCollections.TextColor(0).ToArgb(), [Is].EqualTo(Color.Red.ToArgb()))
        Assert.That(GlobalCollections.IconIndex(0), [Is].EqualTo(2))
    End Sub

End Class
