''' <summary>
''' Shows the first embedded picture of the audio file named in g_FileName. Each Load releases the
''' previous image and stream, analyzes the file through the shared Genie instance and reads picture
''' 1. It reads from the ID3v2 tag when one exists and otherwise from the WMA picture list, then
''' hides the picture box when no picture is found. The picture's MemoryStream is kept in a field
''' because an image built with Image.FromStream needs its stream to stay open for as long as the
''' image is used. Escape or Enter closes the form, and every close reports OK.
''' </summary>
Public Class AlbumArtForm

    ''' <summary>
    ''' Stays open while the shown image exists and is disposed on the next Load.
    ''' </summary>
    Private _AlbumArtStream As System.IO.MemoryStream = Nothing

    Private Sub AlbumArtForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Any close, whether by key, button or window frame, sets DialogResult to OK, so the
        ' caller cannot tell how the form was closed.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub AlbumArtForm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Either key closes the form; the Or evaluates both comparisons, which is harmless here.
        If e.KeyCode = Keys.Escape Or e.KeyCode = Keys.Enter Then
            Me.Close()
        End If

    End Sub


    Private Sub AlbumArtForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The picture of the last showing is released before this file's picture is read.
        If PictureBoxAlbumArt.Image IsNot Nothing Then
            Dim oldImage As System.Drawing.Image = PictureBoxAlbumArt.Image
            PictureBoxAlbumArt.Image = Nothing
            oldImage.Dispose()
        End If
        ' The stream is released only after the image built from it has been disposed above.
        If _AlbumArtStream IsNot Nothing Then
            _AlbumArtStream.Dispose()
            _AlbumArtStream = Nothing
        End If

        Try
            'Get Album Art
            g_AudioFormat = Genie.AUDIOAnalyzeFile(g_FileName)
            ' Only Mpeg and Wma files are searched for a picture; other formats leave the box
            ' empty because the image was cleared above, with its visibility unchanged.
            If g_AudioFormat = AudioFormats.Mpeg Or g_AudioFormat = AudioFormats.Wma Then
                Dim stream As System.IO.MemoryStream = Nothing
                Dim img As System.Drawing.Image = Nothing
                Try
                    ' The ID3v2 path wins whenever a tag exists, so the WMA picture list is read
                    ' only for files without an ID3v2 tag.
                    If Genie.ID3V2Exists Then
                        If Genie.ID3V2GetPictures > 0 Then
                            Dim pic() As Byte = Genie.ID3V2GetPictureArray(1)
                            stream = New System.IO.MemoryStream(pic)
                            ' True turns on the image's embedded color management; a byte array
                            ' that is not a valid image throws here and lands in the outer Catch.
                            img = System.Drawing.Image.FromStream(stream, True)
                            Try
                                PictureBoxAlbumArt.Image = img
                                PictureBoxAlbumArt.Visible = True
                            Catch ex As Exception
                                PictureBoxAlbumArt.Image = Nothing
                                PictureBoxAlbumArt.Visible = False
                            End Try
                        Else
                            PictureBoxAlbumArt.Image = Nothing
                            PictureBoxAlbumArt.Visible = False
                        End If
                    Else
                        If Genie.WMAGetPictures > 0 Then
                            Dim pic() As Byte = Genie.WMAGetPictureArray(1)
                            stream = New System.IO.MemoryStream(pic)
                            img = System.Drawing.Image.FromStream(stream, True)
                            Try
                                PictureBoxAlbumArt.Image = img
                                PictureBoxAlbumArt.Visible = True
                            Catch ex As Exception
                                PictureBoxAlbumArt.Image = Nothing
                                PictureBoxAlbumArt.Visible = False
                            End Try
                        Else
                            PictureBoxAlbumArt.Image = Nothing
                            PictureBoxAlbumArt.Visible = False
                        End If
                    End If
                    ' The stream is handed to the field only when the reads succeed; if none was
                    ' made, this stores Nothing.
                    _AlbumArtStream = stream
                Catch ex As Exception
                    ' On failure the half-made stream is disposed here rather than left for the
                    ' next Load.
                    If stream IsNot Nothing Then
                        stream.Dispose()
                        stream = Nothing
                    End If
                End Try
            End If
        Catch ex As Exception
            ' A failure in file analysis clears the image but leaves Visible as it was.
            PictureBoxAlbumArt.Image = Nothing
        End Try

    End Sub

End Class
