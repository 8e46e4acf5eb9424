''' <summary>
''' Loads the icon library that sits beside the tests into an IconPicker and checks the list and the
''' 32-pixel images, then selects item 7 and checks that IconSelected is raised once with that index
''' and that IconIndex matches it.
''' </summary>
<TestFixture>
Public Class IconPickerTests

    <Test>
    Public Sub ListsTheIconsOfItsLibraryAndRaisesTheSelectedIndex()
        Dim library As String = Path.Combine(TestContext.CurrentContext.TestDirectory, "CategoryIcons.dll")
        Dim picked As New List(Of Integer)
        Using picker As New IconPicker()
            AddHandler picker.IconSelected, Sub(sender, e) picked.Add(e.ItemIndex)
            picker.LibraryPath = library
            Assert.That(picker.ListViewIcons.Items.Count, [Is].EqualTo(10))
            Assert.That(picker.ImageListLargeIcons.Images(7).Size, [Is].EqualTo(New Drawing.Size(32, 32)))

            picker.ListViewIcons.Items(7).Selected = True

            Assert.That(picked, [Is].EqualTo(New Integer() {7}))
            Assert.That(picker.IconIndex, [Is].EqualTo(7))
        End Using
    End Sub

End Class
