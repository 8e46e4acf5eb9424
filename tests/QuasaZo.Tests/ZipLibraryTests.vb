''' <summary>
''' Round-trips a folder of clock files through ZipLibrary and tries a missing source. ZipLibrary
''' reports through events, ZipComplete with a Complete flag and ZipError with a message, so each
''' test counts the events it expects and fails on the one it must not see.
''' </summary>
<TestFixture>
Public Class ZipLibraryTests

    Private _Folder As String

    <SetUp>
    Public Sub MakeFolder()
        ' One random folder per test holds the source, the archive and the restored copy; TearDown
        ' deletes all of it.
        _Folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(_Folder, "Clocks"))
    End Sub

    <TearDown>
    Public Sub RemoveFolder()
        Directory.Delete(_Folder, True)
    End Sub

    <Test>
    Public Sub ZipsAFolderAndUnzipsTheSameBytesElsewhere()
        Dim source As String = Path.Combine(_Folder, "Clocks")
        ' One binary file containing 0 and 255 and one text file with CRLF, so the byte comparison
        ' would catch any text translation.
        File.WriteAllBytes(Path.Combine(source, "Default.clk"), New Byte() {1, 2, 3, 0, 255})
        File.WriteAllText(Path.Combine(source, "Mon0800.clk"), "Music" & vbCrLf & "News")
        Dim zip As New ZipLibrary()
        Dim completed As Integer
        AddHandler zip.ZipComplete, Sub(sender, e) If e.Complete Then completed += 1
        AddHandler zip.ZipError, Sub(sender, e) Assert.Fail(e.Message)

        zip.ZipFiles(source, Path.Combine(_Folder, "Clocks.zip"), "", False)
        Dim target As String = Path.Combine(_Folder, "Restored")
        zip.UnzipFiles(Path.Combine(_Folder, "Clocks.zip"), target, "", False)

        ' Two: one from zipping and one from unzipping.
        Assert.That(completed, [Is].EqualTo(2))
        For Each name As String In New String() {"Default.clk", "Mon0800.clk"}
            Assert.That(File.ReadAllBytes(Path.Combine(target, name)), [Is].EqualTo(File.ReadAllBytes(Path.Combine(source, name))))
        Next
    End Sub

    <Test>
    Public Sub AMissingSourceRaisesZipErrorAndNoComplete()
        Dim zip As New ZipLibrary()
        Dim messages As New List(Of String)
        AddHandler zip.ZipError, Sub(sender, e) If e.ZipError Then messages.Add(e.Message)
        AddHandler zip.ZipComplete, Sub(sender, e) Assert.Fail("ZipComplete raised")

        zip.ZipFiles(Path.Combine(_Folder, "Missing"), Path.Combine(_Folder, "Clocks.zip"), "", False)

        Assert.That(messages.Count, [Is].EqualTo(1))
    End Sub

End Class
