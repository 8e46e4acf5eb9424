Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Serves a podcast feed and its MP3 from 127.0.0.1 on a free port; any other path is a 404.
''' </summary>
Public NotInheritable Class FeedServer
    Implements IDisposable

    ''' <summary>
    ''' HttpListener serves only the prefix that the constructor adds, which is Root.
    ''' </summary>
    Private ReadOnly _Listener As New HttpListener
    ''' <summary>
    ''' Maps a request's absolute path, such as /feed.xml, to its body; it is filled before the
    ''' serving thread starts, so that thread only reads it.
    ''' </summary>
    Private ReadOnly _Files As New Dictionary(Of String, Byte())
    Public ReadOnly Root As String

    Public Sub New()
        ' Port 0 has the system pick a free loopback port; the probe is stopped so that
        ' HttpListener can bind that same port.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Root = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        ' The feed lists two items but only new.mp3 is served, so a client that takes the item
        ' with the later pubDate gets a file and old.mp3 gives a 404.
        _Files("/feed.xml") = Text.Encoding.UTF8.GetBytes(
            "<?xml version=""1.0""?><rss version=""2.0""><channel><title>News</title>" &
            "<item><title>Old</title><pubDate>Tue, 01 Dec 2026 10:00:00 GMT</pubDate><enclosure url=""" & Root & "old.mp3"" type=""audio/mpeg"" /></item>" &
            "<item><title>New</title><pubDate>Mon, 14 Dec 2026 10:00:00 GMT</pubDate><enclosure url=""" & Root & "new.mp3"" type=""audio/mpeg"" /></item>" &
            "</channel></rss>")
        _Files("/new.mp3") = Mp3WithPicture()
        _Listener.Prefixes.Add(Root)
        _Listener.Start()
        ' A background thread, so the serving loop does not keep the process alive.
        Dim worker As New Thread(AddressOf Serve) With {.IsBackground = True}
        worker.Start()
    End Sub

    Private Sub Serve()
        Try
            Do
                ' GetContext blocks until a request arrives; once Dispose stops the listener it
                ' throws, and the Catch ends the thread.
                Dim context = _Listener.GetContext()
                Dim body As Byte() = Nothing
                If _Files.TryGetValue(context.Request.Url.AbsolutePath, body) Then
                    context.Response.OutputStream.Write(body, 0, body.Length)
                Else
                    context.Response.StatusCode = 404
                End If
                context.Response.Close()
            Loop
        Catch ex As Exception
            ' The listener was stopped.
        End Try
    End Sub

    ''' <summary>Silent MPEG-1 Layer III frames (128 kbit/s, 44.1 kHz) with a front cover in their ID3v2 tag.</summary>
    Private Shared Function Mp3WithPicture() As Byte()
        ' TagLib works on files, so the frames are written to a temporary file that is tagged,
        ' read back and deleted.
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".mp3")
        Using stream As New FileStream(file, FileMode.Create)
            ' Forty frames, each 4 header bytes followed by 413 zero bytes, form the audio; the
            ' download test reads a duration from it.
            For frame = 1 To 40
                stream.Write({&HFF, &HFB, &H90, &H0}, 0, 4)
                stream.Write(New Byte(412) {}, 0, 413)
            Next
        End Using
        Using tags = TagLib.File.Create(file)
            ' A short byte vector tagged image/png as the front cover; the download test checks
            ' that it is gone from the saved file.
            Dim cover As New TagLib.Picture(New TagLib.ByteVector(New Byte() {&H89, &H50, &H4E, &H47, 1, 2, 3})) With {.MimeType = "image/png", .Type = TagLib.PictureType.FrontCover}
            tags.Tag.Pictures = {cover}
            tags.Save()
        End Using
        Mp3WithPicture = IO.File.ReadAllBytes(file)
        IO.File.Delete(file)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _Listener.Stop()
    End Sub
End Class
