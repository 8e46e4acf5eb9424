Imports System.Threading

''' <summary>
''' A station for the player's tests: the Locations, weather and settings a run reads, folders under
''' a fresh temporary root, short WAV files, this hour's playlist in the Manager's format, and a way
''' to run the main window until a condition holds.
''' </summary>
Friend Module Station
    Friend Root As String

    ''' <summary>Writes the registry the player reads and loads it the way Program.Main does.</summary>
    Friend Sub Build(weatherValid As Boolean, Optional temperature As String = "72")
        Root = Path.Combine(Path.GetTempPath(), "PlayerTests-" & Guid.NewGuid().ToString("N"))
        Dim folders As New Dictionary(Of String, String) From {
            {"Playlist Folder", "Playlists"}, {"Logs Folder", "Logs"}, {"RDS Folder", "RDS"},
            {"Time 12 Folder", "Time12"}, {"Time 24 Folder", "Time24"}, {"Celsius Folder", "Celsius"},
            {"Fahrenheit Folder", "Fahrenheit"}, {"Application Data Folder", "AppData"},
            {"Common Application Data Folder", "Common"}, {"Program Files Folder", "Programs"}}
        Using key = Registry.CurrentUser.CreateSubKey("Software\QuasaZo\DJPro\Locations")
            For Each folder In folders
                Directory.CreateDirectory(Path.Combine(Root, folder.Value))
                key.SetValue(folder.Key, Path.Combine(Root, folder.Value))
            Next
            key.SetValue("Program Log", Path.Combine(Root, "Logs", "Program.log"))
            key.SetValue("Product Error Log", Path.Combine(Root, "Logs", "Error.log"))
        End Using
        Directory.CreateDirectory(Path.Combine(Root, "Music"))
        Registry.CurrentUser.CreateSubKey("Software\QuasaZo\DJPro\Weather Valid").SetValue("TWC Weather Valid", weatherValid.ToString())
        Registry.CurrentUser.CreateSubKey("Software\QuasaZo\DJPro\TWC Current Conditions").SetValue("Temperature", temperature)
        SetRegistryDescriptions()
        SetCompany()
        InitApp()
        ReadRegistry()
        SetPlayerDefaultSettings()
        g_SoundPlayer.Time12HrExt = ".wav"
        g_SoundPlayer.Time24HrExt = ".wav"
        g_SoundPlayer.FahrenheitExt = ".wav"
        g_SoundPlayer.CelsiusExt = ".wav"
    End Sub

    ''' <summary>A silent 8 kHz mono 16-bit WAV file of the given length.</summary>
    Friend Function Wav(file As String, seconds As Double) As String
        Dim data As Integer = CInt(seconds * 8000) * 2
        Using writer As New BinaryWriter(IO.File.Create(file))
            writer.Write("RIFF".ToCharArray()) : writer.Write(36 + data) : writer.Write("WAVEfmt ".ToCharArray())
            writer.Write(16) : writer.Write(CShort(1)) : writer.Write(CShort(1)) : writer.Write(8000) : writer.Write(16000)
            writer.Write(CShort(2)) : writer.Write(CShort(16)) : writer.Write("data".ToCharArray()) : writer.Write(data)
            writer.Write(New Byte(data - 1) {})
        End Using
        Return file
    End Function

    ''' <summary>A tagged MP3 song in Music\ with its cover art (encoded by lame), a row for the playlist.</summary>
    Friend Function Mp3(name As String, seconds As Integer) As String()
        Dim cover = Path.Combine(Root, name & ".jpg"), file = Path.Combine(Root, "Music", name & ".mp3")
        Using art As New Drawing.Bitmap(8, 8)
            art.Save(cover, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Dim arguments = String.Format("--quiet --ta ""Artist {0}"" --tt ""Title {0}"" --tl ""Album {0}"" --tn 7 --ti ""{1}"" ""{2}"" ""{3}""",
                                      name, cover, Wav(Path.Combine(Root, name & ".wav"), seconds), file)
        Using lame = Process.Start(New ProcessStartInfo("lame", arguments) With {.UseShellExecute = False})
            lame.WaitForExit()
        End Using
        Return {file, seconds.ToString(), "Artist " & name, "Title " & name, "Rock"}
    End Function

    ''' <summary>A song in Music\, a row for the playlist.</summary>
    Friend Function Song(name As String, seconds As Integer) As String()
        Return {Wav(Path.Combine(Root, "Music", name & ".wav"), seconds), seconds.ToString(), "Artist " & name, name, "Rock"}
    End Function

    ''' <summary>A special row such as ":Time12".</summary>
    Friend Function Special(token As String) As String()
        Return {token, "1", "", token.TrimStart(":"c), token}
    End Function

    ''' <summary>The Time12 files of this minute and the next two (the player rounds to the nearest minute).</summary>
    Friend Sub TimeFiles()
        For minute As Integer = 0 To 2
            Wav(Path.Combine(Root, "Time12", Date.Now.AddMinutes(minute).ToString("HHmm") & ".wav"), 1)
        Next
    End Sub

    ''' <summary>Writes the playlist of this hour and the next (a run may cross the hour).</summary>
    Friend Sub Playlist(ParamArray rows As String()())
        Dim doc As New XElement("Playlist")
        For index As Integer = 0 To rows.Length - 1
            Dim row = rows(index)
            doc.Add(New XElement("Selection",
                New XElement("Number", index + 1), New XElement("Special", row(0).StartsWith(":")),
                New XElement("IconIndex", 0), New XElement("Seconds", row(1)), New XElement("Artist", row(2)),
                New XElement("Title", row(3)), New XElement("Category", row(4)), New XElement("Path", row(0))))
        Next
        For hour As Integer = 0 To 1
            doc.Save(Path.Combine(Root, "Playlists", "E" & Date.Now.AddHours(hour).ToString("yyyyMMddHH") & "00.xml"))
        Next
    End Sub

    ''' <summary>Removes the station's folders (each Build makes new ones).</summary>
    Friend Sub Remove()
        If Root IsNot Nothing AndAlso Directory.Exists(Root) Then Directory.Delete(Root, True)
    End Sub

    Friend Function ProgramLog() As String()
        Dim log = Path.Combine(Root, "Logs", "Program.log")
        If Not IO.File.Exists(log) Then Return New String() {}
        Return IO.File.ReadAllLines(log).Select(Function(line) line.Substring(line.IndexOf("  ") + 2)).ToArray()
    End Function

    ''' <summary>
    ''' Shows the window (its Shown event starts playback and keeps pumping messages) and, every
    ''' 100 ms, calls watch until it returns True or the time is up; then playback is ended through
    ''' the window's own SetPlayListNotLoaded. Returns whether watch was satisfied.
    ''' </summary>
    Friend Function Run(form As MainForm, seconds As Double, watch As Func(Of Boolean)) As Boolean
        Dim satisfied As Boolean = False, finished As Boolean = False, shown As Boolean = False
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Dim timer As New System.Windows.Forms.Timer() With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Once finished, dialogs still opening (a failed step) are closed too; a
                                   ' player still retrying a row of the emptied list is unwound (the main
                                   ' loop logs the exception and ends).
                                   If finished Then
                                       For Each dialog In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form).ToArray()
                                           dialog.Close()
                                       Next
                                       If Not shown AndAlso Date.Now > deadline.AddSeconds(2) Then Throw New TimeoutException("the player did not stop")
                                       Return
                                   End If
                                   satisfied = watch()
                                   If satisfied OrElse Date.Now > deadline Then
                                       finished = True
                                       deadline = Date.Now
                                       ' Dialogs still open (a failed step) are closed, so the window's loops unwind.
                                       For Each dialog In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot form).ToArray()
                                           dialog.Close()
                                       Next
                                       form.SetPlayListNotLoaded()
                                   End If
                               End Sub
        timer.Start()
        If Not form.Visible Then form.Show()
        shown = True
        Do Until finished OrElse Date.Now > deadline.AddSeconds(5)
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        timer.Dispose()
        Return satisfied
    End Function

    ''' <summary>
    ''' Runs the window through steps: each waits for its condition, then does its action (posted to
    ''' the window, as a click would be). Returns how many steps were done.
    ''' </summary>
    Friend Function Script(form As MainForm, seconds As Double, ParamArray steps As Tuple(Of Func(Of Boolean), Action)()) As Integer
        Dim done As Integer = 0
        Run(form, seconds, Function()
                               If done < steps.Length AndAlso steps(done).Item1.Invoke() Then
                                   Dim action = steps(done).Item2
                                   done += 1
                                   If action IsNot Nothing Then form.BeginInvoke(action)
                               End If
                               Return done = steps.Length
                           End Function)
        Return done
    End Function

    Friend Function [Step](condition As Func(Of Boolean), Optional action As Action = Nothing) As Tuple(Of Func(Of Boolean), Action)
        Return Tuple.Create(condition, action)
    End Function

    ''' <summary>Closes the open dialog of that type once one is shown, handing it to look first.</summary>
    Friend Function Answer(Of T As Form)(look As Action(Of T)) As Boolean
        Dim dialog = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) TypeOf f IsNot MainForm)
        If dialog Is Nothing OrElse Not dialog.Visible Then Return False
        look(dialog)
        dialog.Close()
        Return True
    End Function

    ''' <summary>Ends a program the player started, and the Registration.exe that program started.</summary>
    Friend Sub EndStarted(program As Process)
        Children(program.Id, "Registration").ForEach(Sub(p) p.Kill())
        program.Kill()
    End Sub

    ''' <summary>How many times the program log holds the line.</summary>
    Friend Function Logged(line As String) As Integer
        Return ProgramLog().Count(Function(entry) entry = line)
    End Function
End Module
