''' <summary>
''' Shows the tag information of g_TagInfoFilename, read through the shared AudioGenie tag reader,
''' with the embedded or folder art unless HideAlbumArtInTagInfo is set.
''' </summary>
Friend Class TagForm

    Private Sub TagForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' g_SoundTag is one reader shared by the program, so its FileName is set before any
            ' tag is read, and every value below comes from that file.
            g_SoundTag.FileName = g_TagInfoFilename
            Me.Text = IO.Path.GetFileName(g_TagInfoFilename) & " - Tag Information"
            LabelArtistValue.Text = g_SoundTag.Artist
            LabelTitleValue.Text = g_SoundTag.Title
            LabelAlbumValue.Text = g_SoundTag.Album
            LabelYearValue.Text = g_SoundTag.Year
            LabelGenreValue.Text = g_SoundTag.Genre
            LabelCommentValue.Text = g_SoundTag.Comment
            LabelDurationValue.Text = g_SoundTag.Duration
            LabelBitRateValue.Text = g_SoundTag.BitRate
            LabelSampleRateValue.Text = g_SoundTag.SampleRate
            LabelChannelsValue.Text = g_SoundTag.Channels
            ' The image is cleared first so that, when the art is hidden or none is found, the box
            ' holds no image and the next line hides it.
            PictureBoxAlbumArt.Image = Nothing
            If Not g_SoundPlayer.HideAlbumArtInTagInfo Then PictureBoxAlbumArt.Image = MainForm.ReturnAlbumArtImage(g_TagInfoFilename)
            PictureBoxAlbumArt.Visible = PictureBoxAlbumArt.Image IsNot Nothing
        Catch ex As Exception
            ' A failure is only logged. The form still opens, with the labels that were filled
            ' before the failure.
            ErrorLog.LogError(g_ProgramName, "TagForm_Load", ex.Message)
        End Try
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub

End Class
