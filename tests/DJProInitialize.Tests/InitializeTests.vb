''' <summary>
''' Runs the initializer's Main with nothing set up first, then checks two values: the playlist
''' folder path under roaming application data in the Locations key, and TWC Weather Valid written
''' as the string False.
''' </summary>
<TestFixture>
Public Class InitializeTests

    <Test>
    Public Sub FirstRunWritesTheLocationsAndWeatherValues()
        Global.DJProInitialize.Program.Main()

        Dim appData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        Using locations = Registry.CurrentUser.OpenSubKey("Software\QuasaZo\DJPro\Locations")
            Assert.That(locations.GetValue("Playlist Folder"), [Is].EqualTo(appData & "\QuasaZo\DJPro\Playlists"))
        End Using
        Using weather = Registry.CurrentUser.OpenSubKey("Software\QuasaZo\DJPro\Weather Valid")
            Assert.That(weather.GetValue("TWC Weather Valid"), [Is].EqualTo("False"))
        End Using
    End Sub

End Class
