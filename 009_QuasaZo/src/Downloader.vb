' Downloads one file at a time. DownloadFile checks its inputs, then starts a BackgroundWorker
' whose DoWork handler makes the blocking WebClient.DownloadFile call. Meanwhile the caller's
' thread loops on Application.DoEvents until the worker finishes, so the call returns only after
' the download ends while the UI keeps processing messages. The worker reports errors back through
' the shared _ErrorMessage field. Failures appear as balloon tips on StartupForm.NotifyIconNews,
' and _FileDownloaded tells the caller whether the file arrived.
Imports System
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Windows.Forms

Module Downloader

  ''' <summary>
  ''' WithEvents lets the Handles clause attach DoWork to whichever instance is assigned here.
  ''' </summary>
  Private WithEvents _BackgroundWorker As BackgroundWorker = Nothing

  ''' <summary>
  ''' Reset to False on each accepted call and set True only after the worker finishes with an empty
  ''' _ErrorMessage.
  ''' </summary>
  Public _FileDownloaded As Boolean
  Private _Url As String
  Private _DownloadPath As String
  Private _ErrorMessage As String

  Private _Client As WebClient

  Public Sub DownloadFile(ByVal url As String, ByVal fileName As String)

    ' DoEvents lets UI events run during a download, so a second call can arrive mid-download;
    ' IsBusy rejects it before it can overwrite the shared fields.
    If _BackgroundWorker IsNot Nothing AndAlso _BackgroundWorker.IsBusy Then

      With StartupForm.NotifyIconNews
        .BalloonTipIcon = ToolTipIcon.Error
        .BalloonTipTitle = g_Downloader
        .BalloonTipText = "File download failed. Another download is in progress."
        .ShowBalloonTip(5000)
      End With

      Exit Sub
    End If

    _FileDownloaded = False
    _ErrorMessage = ""

    Try

      ' Or evaluates both sides, so Path.GetDirectoryName runs even when url is empty. A malformed
      ' fileName then raises an exception that the general handler reports.
      If String.IsNullOrEmpty(url) _
      Or Not Directory.Exists(Path.GetDirectoryName(fileName)) Then

        With StartupForm.NotifyIconNews
          .BalloonTipIcon = ToolTipIcon.Error
          .BalloonTipTitle = g_Downloader
          .BalloonTipText = "File download failed. URL or download path are not valid."
          .ShowBalloonTip(5000)
        End With

        _FileDownloaded = False

        Exit Sub
      End If

      _Url = url
      _DownloadPath = fileName

      _BackgroundWorker = New BackgroundWorker
      _Client = New WebClient

      _BackgroundWorker.WorkerReportsProgress = True
      _BackgroundWorker.WorkerSupportsCancellation = True

      _BackgroundWorker.RunWorkerAsync()

      While _BackgroundWorker.IsBusy
        Application.DoEvents()
      End While

      ' Throwing routes control to the WebException handler, which shows the message the worker
      ' captured.
      If Not String.IsNullOrEmpty(_ErrorMessage) Then Throw New WebException

      _FileDownloaded = True

    Catch ex As WebException

      With StartupForm.NotifyIconNews
        .BalloonTipIcon = ToolTipIcon.Error
        .BalloonTipTitle = g_Downloader
        .BalloonTipText = "File download failed. " + _ErrorMessage
        .ShowBalloonTip(5000)
      End With

    Catch ex As Exception

      With StartupForm.NotifyIconNews
        .BalloonTipIcon = ToolTipIcon.Error
        .BalloonTipTitle = g_Downloader
        .BalloonTipText = "File download failed. " + ex.Message
        .ShowBalloonTip(5000)
      End With

    Finally

      If _Client IsNot Nothing Then

        _Client.CancelAsync()
        _Client.Dispose()
      End If

      If _BackgroundWorker IsNot Nothing Then

        _BackgroundWorker.CancelAsync()
        _BackgroundWorker.Dispose()
      End If
    End Try
  End Sub

  ''' <summary>
  ''' Runs on a worker thread. A malformed URL or a failed transfer lands in the Catch, which stores
  ''' the message instead of letting it escape, so DownloadFile sees it once IsBusy turns False.
  ''' </summary>
  Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _BackgroundWorker.DoWork
    Try
      Dim uri As New Uri(_Url)

      _Client.DownloadFile(uri, _DownloadPath)
    Catch ex As Exception
      _ErrorMessage = ex.Message

      _Client.CancelAsync()
      _BackgroundWorker.CancelAsync()
    End Try
  End Sub

End Module
