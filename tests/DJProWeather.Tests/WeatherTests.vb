Imports QuasaZo

''' <summary>
''' Drives the weather tray program in-process against a local web server that serves canned
''' observation files. SetUp rebuilds the first-start options before every test, and TearDown drops
''' the default form instances so that each test gets fresh forms.
''' </summary>
<TestFixture>
Public Class WeatherTests

    Private web As WebFolder
    ''' <summary>
    ''' index.xml sits beside the program's assembly; tests that rewrite it rely on TearDown putting
    ''' back the text that StartServer read once.
    ''' </summary>
    Private ReadOnly index As String = Path.Combine(Path.GetDirectoryName(GetType(WeatherModule).Assembly.Location), "index.xml")
    Private shippedIndex As String

    ''' <summary>
    ''' Assigning Nothing to one of these default instances disposes it, so the next access builds a
    ''' new form.
    ''' </summary>
    Private Shared ReadOnly Property Forms As QuasaZo.My.MyProject.MyForms
        Get
            Return QuasaZo.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Only the station, the conditions text and the Fahrenheit temperature vary; passing NA as
    ''' tempF gives an observation with no numeric temperature, which the KMEM test uses.
    ''' </summary>
    Private Shared Function Observation(station As String, weather As String, tempF As String) As String
        Return "<?xml version=""1.0"" encoding=""ISO-8859-1""?><current_observation version=""1.0"">" &
            "<location>" & station & " Airport</location><station_id>" & station & "</station_id>" &
            "<weather>" & weather & "</weather><temp_f>" & tempF & "</temp_f><temp_c>22</temp_c>" &
            "<relative_humidity>65</relative_humidity><wind_dir>Southwest</wind_dir><wind_mph>12</wind_mph>" &
            "<windchill_string>70 F (21 C)</windchill_string><windchill_f>70</windchill_f><windchill_c>21</windchill_c>" &
            "</current_observation>"
    End Function

    ''' <summary>
    ''' Each argument is STATE:STATION. For example, "TN:KNQA" gives state TN, id KNQA, name "KNQA
    ''' Field" and an xml_url of obs/KNQA.xml on the local server, so a station chosen from this
    ''' list is fetched locally. It reads web, so it is valid only after StartServer.
    ''' </summary>
    Private Function StationIndex(ParamArray stations As String()) As String
        Return "<?xml version=""1.0""?><wx_station_index>" & String.Concat(stations.Select(Function(s) s.Split(":"c)).Select(
            Function(s) "<station><station_id>" & s(1) & "</station_id><state>" & s(0) & "</state><station_name>" & s(1) &
                " Field</station_name><xml_url>" & web.Url("obs/" & s(1) & ".xml") & "</xml_url></station>")) & "</wx_station_index>"
    End Function

    <OneTimeSetUp>
    Public Sub StartServer()
        web = New WebFolder()
        web.Add("obs/KHKA.xml", Observation("KHKA", "Partly Cloudy", "72"))
        web.Add("obs/KMEM.xml", Observation("KMEM", "Fog", "NA"))
        web.Add("obs/KNQA.xml", Observation("KNQA", "Light Rain", "58"))
        web.Add("obs/KLIT.xml", Observation("KLIT", "Light Rain and Fog/Mist with Thunderstorms in the Vicinity", "72"))
        ' Read before any test rewrites index.xml, so TearDown can restore the shipped list.
        shippedIndex = File.ReadAllText(index)
    End Sub

    <OneTimeTearDown>
    Public Sub StopServer()
        web.Dispose()
    End Sub

    ' The options as the first start writes them, the URL pointed at the local server.
    <SetUp>
    Public Sub FirstStart()
        ' The False argument lets the delete pass when the key is absent, as on a machine that
        ' never ran the program.
        Registry.CurrentUser.DeleteSubKeyTree(WeatherModule.strRegKey, False)
        Registry.CurrentUser.DeleteSubKeyTree("Software\QuasaZo\DJPro", False)
        WeatherModule.SetRegistryDescriptions()
        ' On a missing options key FirstTimeUse shows a message box; CloseDialogs dismisses it so
        ' SetUp cannot hang.
        CloseDialogs(AddressOf WeatherModule.FirstTimeUse)
        ' Replaces the default URL with the local KHKA copy, and ReadRegistry then reloads the
        ' options so that later fetches go to the local server.
        Registry.CurrentUser.CreateSubKey(WeatherModule.strRegKey).SetValue("URL", web.Url("obs/KHKA.xml"))
        WeatherModule.ReadRegistry()
    End Sub

    <TearDown>
    Public Sub CloseForms()
        ' Discarding the forms here keeps a window shown, hidden or closed by one test from
        ' leaking into the next.
        Forms.StartupForm = Nothing
        Forms.SetupForm = Nothing
        Forms.WeatherForm = Nothing
        Forms.AboutDialog = Nothing
        File.WriteAllText(index, shippedIndex)
    End Sub

    Private Shared Function Weather(key As String, name As String) As Object
        ' The ?. yields Nothing, rather than throwing, when the subkey was never written.
        Return Registry.CurrentUser.OpenSubKey("Software\QuasaZo\DJPro\" & key)?.GetValue(name)
    End Function

    <Test>
    Public Sub FirstStartShowsTheFirstUseMessageAndWritesTheEightDefaultOptions()
        ' SetUp already ran FirstTimeUse, so the options key is deleted again to make this call
        ' see a first start.
        Registry.CurrentUser.DeleteSubKeyTree(WeatherModule.strRegKey)

        Dim shown = CloseDialogs(AddressOf WeatherModule.FirstTimeUse)

        Assert.That(shown, Has.Count.EqualTo(1))
        Dim options = Registry.CurrentUser.OpenSubKey(WeatherModule.strRegKey)
        ' Exactly eight values, so any extra or missing default changes the count.
        Assert.That(options.GetValueNames(), Has.Length.EqualTo(8))
        Assert.That(options.GetValue("Station"), [Is].EqualTo("KHKA"))
        Assert.That(options.GetValue("Start in Tray"), [Is].EqualTo("True"))
        Assert.That(options.GetValue("Icon Color"), [Is].EqualTo("Black"))
    End Sub

    <Test>
    Public Sub StartFetchesTheObservationIntoTheTrayAndHandsTheTemperatureToThePlayer()
        ' Show runs the tray start-up, which fetches the KHKA observation set in SetUp; an empty
        ' list means that no error box opened.
        Dim shown = CloseDialogs(AddressOf Forms.StartupForm.Show)

        Assert.That(shown, [Is].Empty)
        Assert.That(Forms.StartupForm.myNotifyIcon.Text, [Is].EqualTo("Partly Cloudy" & vbCrLf & "Temperature: 72°F"))
        Assert.That(Weather("TWC Current Conditions", "Temperature"), [Is].EqualTo("72"))
        Assert.That(Weather("Weather Valid", "TWC Weather Valid"), [Is].EqualTo("True"))
        ' The default options start in the tray (Start in Tray is True), and the weather window
        ' must stay hidden.
        Assert.That(Forms.WeatherForm.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub ALongWeatherTextIsCutSoTheTrayTextKeepsTheTemperatureWithinItsLimit()
        ' KLIT's conditions text is 58 characters; with CR LF and the 17-character "Temperature:
        ' 72°F" the tooltip would be 77, so the conditions must be cut to at most 44 to stay
        ' within 63.
        Registry.CurrentUser.CreateSubKey(WeatherModule.strRegKey).SetValue("URL", web.Url("obs/KLIT.xml"))
        WeatherModule.ReadRegistry()

        Dim shown = CloseDialogs(AddressOf Forms.StartupForm.Show)

        Assert.That(shown, [Is].Empty)
        Assert.That(Forms.StartupForm.myNotifyIcon.Text, Does.EndWith(vbCrLf & "Temperature: 72°F").And.Length.AtMost(63))
    End Sub

    <Test>
    Public Sub AnObservationWithoutATemperatureWritesWeatherValidFalse()
        ' The parse itself succeeds and fills CurWX even though the temperature is NA.
        Assert.That(WeatherModule.GetStationData(web.Url("obs/KMEM.xml"), WeatherModule.CurWX), [Is].True)

        ' Writing the registry from that observation must raise no box and record the weather as
        ' invalid instead.
        Dim shown = CloseDialogs(AddressOf RegistryModule.WriteWeatherRegistry)

        Assert.That(shown, [Is].Empty)
        Assert.That(Weather("Weather Valid", "TWC Weather Valid"), [Is].EqualTo("False"))
    End Sub

    <Test>
    Public Sub WeatherWindowShowsTheConditionsOfTheObservation()
        ' Loads KHKA into CurWX directly, without starting the tray, so the window shows exactly
        ' this observation.
        WeatherModule.GetStationData(web.Url("obs/KHKA.xml"), WeatherModule.CurWX)

        Forms.StartupForm.menuTrayWeather.PerformClick()

        Dim window = Forms.WeatherForm
        Assert.That(window.Visible, [Is].True)
        Assert.That(window.lblObsStation.Text, [Is].EqualTo(" KHKA Airport"))
        Assert.That(window.lblConditions.Text, [Is].EqualTo("Partly Cloudy"))
        ' Built from temp_f, temp_c, windchill_f and windchill_c: 72, 22, 70 and 21 from
        ' Observation.
        Assert.That(window.lblTemperature.Text, [Is].EqualTo("Temperature: 72°F (22°C), Wind Chill 70°F (21°C)"))
        Assert.That(window.lblHumidity.Text, [Is].EqualTo("Humidity: 65%"))
        Assert.That(window.lblWind.Text, [Is].EqualTo("Wind: Southwest at 12 mph"))
    End Sub

    <Test>
    Public Sub SetupListsEveryStationOfTheChosenStateFromIndexXml()
        Forms.StartupForm.menuTraySetup.PerformClick()
        Dim setup = Forms.SetupForm

        Assert.That(setup.cboState.Items, [Is].EqualTo({"AR", "TN"}))
        setup.cboState.SelectedItem = "TN"
        Assert.That(setup.lvwStations.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text), [Is].EqualTo({"KMEM"}))
        setup.cboState.SelectedItem = "AR"
        ' The expected order is not alphabetical (KFSM would come first), so the test pins the
        ' order in which the list is filled.
        Assert.That(setup.lvwStations.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text), [Is].EqualTo({"KHKA", "KLIT", "KFSM"}))
        ' Selecting a row by itself updates the module's Options, before any Save.
        setup.lvwStations.Items(2).Selected = True
        Assert.That(WeatherModule.Options.Station, [Is].EqualTo("KFSM"))
        Assert.That(WeatherModule.Options.URL, [Is].EqualTo("http://www.weather.gov/data/current_obs/KFSM.xml"))
    End Sub

    <Test>
    Public Sub SetupSavesTheStationColourAndStartOptionsAndRefetches()
        ' Removes a Run entry left by an earlier run, so the assertion below proves that Save
        ' wrote it.
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run").DeleteValue("DJProWeather", False)
        ' TN then lists KMEM and KNQA, so row 1 is KNQA, whose URL points at the local server.
        File.WriteAllText(index, StationIndex("AR:KHKA", "TN:KMEM", "TN:KNQA"))
        Forms.StartupForm.menuTraySetup.PerformClick()
        Dim setup = Forms.SetupForm

        setup.cboState.SelectedItem = "TN"
        setup.lvwStations.Items(1).Selected = True
        setup.rbtRed.Checked = True
        ' DoDefaultAction toggles each check box as a click would: Start in Tray goes from its
        ' default True to False.
        setup.chkStartTray.AccessibilityObject.DoDefaultAction()
        setup.chkStartWindows.AccessibilityObject.DoDefaultAction()
        Dim shown = CloseDialogs(AddressOf setup.btnSave.PerformClick)

        Assert.That(shown, [Is].Empty)
        Dim options = Registry.CurrentUser.OpenSubKey(WeatherModule.strRegKey)
        Assert.That(options.GetValue("Station"), [Is].EqualTo("KNQA"))
        Assert.That(options.GetValue("URL"), [Is].EqualTo(web.Url("obs/KNQA.xml")))
        Assert.That(options.GetValue("Icon Color"), [Is].EqualTo("Red"))
        Assert.That(options.GetValue("Start in Tray"), [Is].EqualTo("False"))
        Assert.That(Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("DJProWeather"),
                    Does.EndWith("DJProWeather.exe"))
        ' 58 is KNQA's temperature, so the player value and the tray text prove that the refetch
        ' used the newly saved station.
        Assert.That(Weather("TWC Current Conditions", "Temperature"), [Is].EqualTo("58"))
        Assert.That(Forms.StartupForm.myNotifyIcon.Text, Does.EndWith("Temperature: 58°F"))
    End Sub

    <Test>
    Public Sub SetupUpdateDownloadsTheStationListThroughTheProxyForTheNextSetup()
        web.Add("http:/www.weather.gov/data/current_obs/index.xml", StationIndex("AR:KHKA", "MO:KSTL", "TN:KMEM"))
        ' Client is the module's shared web client; sending it through the local server keeps the
        ' update off the network.
        WeatherModule.Client.Proxy = New Net.WebProxy(web.Url(""))
        Forms.StartupForm.menuTraySetup.PerformClick()

        ' waitFor 1 keeps the message loop running until the update's message box has opened,
        ' since it may open only after the click returns.
        Dim shown = CloseDialogs(AddressOf Forms.SetupForm.btnUpdate.PerformClick, waitFor:=1)
        ' Closing disposes the form, so the next menu click builds a new Setup that reads
        ' index.xml again.
        Forms.SetupForm.Close()
        Forms.StartupForm.menuTraySetup.PerformClick()

        Assert.That(shown, Has.Count.EqualTo(1))
        ' MO exists only in the downloaded list, which proves the update replaced index.xml.
        Assert.That(Forms.SetupForm.cboState.Items, [Is].EqualTo({"AR", "MO", "TN"}))
    End Sub

    <Test>
    Public Sub SetupUpdateThatFindsNoStationListSaysSoAndKeepsIndexXml()
        ' An empty folder makes the server answer 404 for every request, so the update finds no
        ' station list.
        Using empty As New WebFolder()
            WeatherModule.Client.Proxy = New Net.WebProxy(empty.Url(""))
            Forms.StartupForm.menuTraySetup.PerformClick()

            Dim shown = CloseDialogs(AddressOf Forms.SetupForm.btnUpdate.PerformClick, waitFor:=1)

            Assert.That(shown.Single(), Does.Contain("Station List Not Updated"))
            ' The failed update must leave the shipped index.xml untouched.
            Assert.That(File.ReadAllText(index), [Is].EqualTo(shippedIndex))
        End Using
    End Sub

    <Test>
    Public Sub AboutShowsThisProgramsCompanyValues()
        CompanyInfo.SetCompany()

        Dim shown = CloseDialogs(AddressOf Forms.StartupForm.menuTrayAbout.PerformClick)

        Assert.That(shown.Single(), Does.Contain(CompanyInfo.g_DisplayProductTitle).And.Contain(CompanyInfo.g_DisplayPhoneNumber))
    End Sub

    <Test>
    Public Sub ExitHidesTheTrayIconAndClosesTheProgram()
        Dim tray = Forms.StartupForm
        ' The tray is shown first, so Exit acts on a running tray rather than on a form that was
        ' never shown.
        CloseDialogs(AddressOf tray.Show)

        tray.menuTrayExit.PerformClick()

        Assert.That(tray.myNotifyIcon.Visible, [Is].False)
        ' Either a disposed form or a hidden one counts as closed.
        Assert.That(tray.IsDisposed OrElse Not tray.Visible, [Is].True)
    End Sub

End Class
