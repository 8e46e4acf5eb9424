''' <summary>
''' Shows the image held in PublicMethods.g_AlbumArtImage in PictureBoxAlbumArt when the form loads,
''' and leaves the box empty if there is no image or if reading it throws. Releasing Escape, Space
''' or Enter closes the form, and the FormClosed handler then sets DialogResult to OK.
''' </summary>
Public Class AlbumArtForm

  Private Sub AlbumArtForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    Me.DialogResult = System.Windows.Forms.DialogResult.OK

  End Sub

  Private Sub AlbumArtForm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

    If e.KeyCode = Keys.Escape Or e.KeyCode = Keys.Space Or e.KeyCode = Keys.Enter Then
      Me.Close()
    End If

  End Sub

  Private Sub AlbumArtForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

    Try

      If Not PublicMethods.g_AlbumArtImage Is Nothing Then
        PictureBoxAlbumArt.Image = PublicMethods.g_AlbumArtImage

      Else
        PictureBoxAlbumArt.Image = Nothing

      End If

    Catch ex As Exception
      PictureBoxAlbumArt.Image = Nothing

    End Try

  End Sub

End Class
