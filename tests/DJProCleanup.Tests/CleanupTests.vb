''' <summary>
''' Seeds the per-user folders and registry values that the cleanup program works on, runs its Main
''' once, then checks what it removed and what it left. The product's roaming folder, the Player and
''' DJProWeather settings folders, and the product registry key must be gone. A sibling Other
''' settings folder and the separate trial value must survive, so the test fails if the cleanup
''' deletes too widely.
''' </summary>
<TestFixture>
Public Class CleanupTests

    <Test>
    Public Sub UninstallDeletesTheSuiteFoldersAndKeyAndNothingElse()
        Dim appData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        Dim localData = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Dim productLogs = Path.Combine(appData, "QuasaZo", "DJPro", "Logs")
        Dim playerSettings = Path.Combine(localData, "QuasaZo", "Player.exe_Url_abc", "1.0")
        Dim weatherSettings = Path.Combine(localData, "QuasaZo", "DJProWeather.exe_Url_abc")
        Dim otherSettings = Path.Combine(localData, "QuasaZo", "Other.exe_Url_abc")
        For Each folder In {productLogs, playerSettings, weatherSettings, otherSettings}
            Directory.CreateDirectory(folder)
        Next
        File.WriteAllText(Path.Combine(productLogs, "Program.log"), "log")
        Registry.CurrentUser.CreateSubKey("Software\QuasaZo\DJPro\Locations").SetValue("Playlist Folder", "x")
        Registry.CurrentUser.CreateSubKey("Software\System Software\Quartz\DJP3").SetValue("Trial Days Remaining", "30")

        Global.DJProCleanup.Program.Main()

        Assert.That(Directory.Exists(Path.Combine(appData, "QuasaZo", "DJPro")), [Is].False)
        ' GetDirectoryName drops the 1.0 version folder, so this checks that the whole
        ' Player.exe_Url_abc folder went, not just its version subfolder.
        Assert.That(Directory.Exists(Path.GetDirectoryName(playerSettings)), [Is].False)
        Assert.That(Directory.Exists(weatherSettings), [Is].False)
        Assert.That(Directory.Exists(otherSettings), [Is].True)
        Assert.That(Registry.CurrentUser.OpenSubKey("Software\QuasaZo\DJPro"), [Is].Null)
        Assert.That(Registry.CurrentUser.OpenSubKey("Software\System Software\Quartz\DJP3").GetValue("Trial Days Remaining"), [Is].EqualTo("30"))
    End Sub

End Class
