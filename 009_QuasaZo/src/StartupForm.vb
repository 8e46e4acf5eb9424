Imports System.IO
Imports System.Xml

''' <summary>
''' The hidden tray form: its tray icon carries the menu and the balloon tips, and its timer
''' downloads each active feed at its download minute, once an hour.
''' </summary>
Public Class StartupForm
    ''' <summary>
    ''' The last minute the timer looked at, so that each minute of the hour is handled once.
    ''' </summary>
    Private _LastMinute As Integer = -1

    Private Sub StartupForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NotifyIconNews.Icon = Icon.FromHandle(My.Resources.Feed_16.GetHicon)
        Program.Startup()
        TimerDownload.Enabled = True
    End Sub

    Private Sub StartupForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Hide()
    End Sub

    Private Sub TimerDownload_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerDownload.Tick
        If Date.Now.Minute = _LastMinute Then Exit Sub
        _LastMinute = Date.Now.Minute
        For _Index As Integer = 0 To g_FeedName.Count - 1
            If g_FeedActive(_Index) = "True" AndAlso g_FeedDownloadMinute(_Index) = _LastMinute.ToString Then
                ProcessFeed(_Index)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Downloads the newest enclosure of feed index into its folder under its file name, and
    ''' removes the embedded pictures when the feed asks for it.
    ''' </summary>
    Public Sub ProcessFeed(ByVal index As Integer)
        Dim _FileName As String = g_FeedDownloadFolder(index) & "\" & g_FeedFileName(index)
        Try
            Dim _Feed As New XmlDocument
            _Feed.Load(g_FeedUrl(index))
            ' Items usually come newest first; a later publication date wins over the order.
            Dim _Newest As XmlElement = Nothing
            Dim _NewestDate As Date = Date.MinValue
            For Each _Item As XmlElement In _Feed.SelectNodes("/rss/channel/item[enclosure/@url]")
                Dim _Published As Date = Date.MinValue
                Date.TryParse(_Item.SelectSingleNode("pubDate")?.InnerText, _Published)
                If _Newest Is Nothing OrElse _Published > _NewestDate Then
                    _Newest = _Item
                    _NewestDate = _Published
                End If
            Next
            If _Newest Is Nothing Then Throw New XmlException("The feed holds no enclosure.")

            Directory.CreateDirectory(g_FeedDownloadFolder(index))
            Downloader.DownloadFile(_Newest.SelectSingleNode("enclosure/@url").Value, _FileName)
            If Not Downloader._FileDownloaded Then Exit Sub

            If g_FeedRemovePicture(index) = "True" Then
                Using _Tags As TagLib.File = TagLib.File.Create(_FileName)
                    _Tags.Tag.Pictures = New TagLib.IPicture() {}
                    _Tags.Save()
                End Using
            End If

            If g_ShowBalloonTips Then
                With NotifyIconNews
                    .BalloonTipIcon = ToolTipIcon.Info
                    .BalloonTipTitle = g_Downloader
                    .BalloonTipText = g_FeedName(index) & " downloaded to " & _FileName
                    .ShowBalloonTip(5000)
                End With
            End If
        Catch ex As Exception
            With NotifyIconNews
                .BalloonTipIcon = ToolTipIcon.Error
                .BalloonTipTitle = g_Downloader
                .BalloonTipText = g_FeedName(index) & ": download failed. " & ex.Message
                .ShowBalloonTip(5000)
            End With
        End Try
    End Sub

    Private Sub MenuTrayAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTrayAbout.Click
        AboutDialog.Show()
    End Sub

    Private Sub MenuTraySetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTraySetup.Click
        SetupDialog.Show()
    End Sub

    Private Sub MenuTrayExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuTrayExit.Click
        Program.CloseApplication()
    End Sub

End Class
