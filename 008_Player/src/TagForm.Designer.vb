<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TagForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.LabelArtist = New System.Windows.Forms.Label() With {.Text = "Artist:", .Location = New System.Drawing.Point(12, 12), .Size = New System.Drawing.Size(90, 20)}
        Me.LabelArtistValue = New System.Windows.Forms.Label() With {.Name = "LabelArtistValue", .AutoEllipsis = True, .Location = New System.Drawing.Point(105, 12), .Size = New System.Drawing.Size(260, 20)}
        Me.Controls.Add(Me.LabelArtist)
        Me.Controls.Add(Me.LabelArtistValue)
        Me.LabelTitle = New System.Windows.Forms.Label() With {.Text = "Title:", .Location = New System.Drawing.Point(12, 36), .Size = New System.Drawing.Size(90, 20)}
        Me.LabelTitleValue = New System.Windows.Forms.Label() With {.Name = "LabelTitleValue", .AutoEllipsis = True, .Location = New System.Drawing.Point(105, 36), .Size = New System.Drawing.Size(260, 20)}
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.LabelTitleValue)
        Me.LabelAlbum = New System.Windows.Forms.Label() With {.Text = "Album:", .Location = New System.Drawing.Point(12, 60), .Size = New System.Drawing.Size(90, 20)}
        Me.LabelAlbumValue = New System.Windows.Forms.Label() With {.Name = "LabelAlbumValue", .AutoEllipsis = True, .Location = New System.Drawing.Point(105, 60), .Size = New System.Drawing.Size(260, 20)}
        Me.Controls.Add(Me.LabelAlbum)
        Me.Controls.Add(Me.LabelAlbumValue)
        Me.LabelYear = New System.Windows.Forms.Label() With {.Text = "Year:", .Location = New System.Drawing.Point(12, 84), .Size = New System.Drawing.Size(90, 20)}
        Me.LabelYearValue = New System.Windows.Forms.Label() With {.Name = "LabelYearValue", .AutoEllipsis = True, .Location = New System.Drawing.Point(105, 84), .Size = New System.Drawing.Size(260, 20)}
        Me.Controls.Add(Me.LabelYear)
        Me.Controls.Add(Me.LabelYearValue)
        Me.LabelGenre = New System.Windows.Forms.Label() With {.Text = "Genre:", .Location = New System.Drawing.Point(12, 108), .Size = New System.Drawing.Size(90, 20)}
        Me.LabelGenreValue = New System.Windows.Forms.Label() With {.Name = "LabelGenreValue", .AutoEllipsis = True, .Location = New System.Drawing.Point(105, 108), .Size = New System.Drawing.Size(260, 20)}
        Me.Controls.Add(Me.LabelGenre)
        Me.Controls.Add(Me.LabelGenreValue)
        Me.LabelComment = New System.Windows.Forms.Label() With {.Text = "Comment:", .Location = New System.Drawing.Point(12, 132), .Size = New System.Drawing.Size(90, 20)}
        Me.LabelCommentValue = New System.Windows.Forms.Label() With {.Name = "LabelCommentValue", .AutoEllipsis = True, .Location = New System.Drawing.Point(105, 132), .Size = New System.Drawing.Size(260, 20)}
        Me.Controls.Add(Me.LabelComment)
        Me.Controls.Add(Me.LabelCommentValue)
        Me.LabelDuration = New System.Windows.Forms.Label() With {.Text = "Duration:", .Location = New System.Drawing.Point(12, 156), .Size = New System.Drawing.Size(90, 20)}
        Me.LabelDurationValue = New System.Windows.Forms.Label() With {.Name = "LabelDurationValue", .AutoEllipsis = True, .Location = New System.Drawing.Point(105, 156), .Size = New System.Drawing.Size(260, 20)}
        Me.Controls.Add(Me.LabelDuration)
        Me.Controls.Add(Me.LabelDurationValue)
        Me.LabelBitRate = New System.Windows.Forms.Label() With {.Text = "Bit Rate:", .Location = New System.Drawing.Point(12, 180), .Size = New System.Drawing.Size(90, 20)}
        Me.LabelBitRateValue = New System.Windows.Forms.Label() With {.Name = "LabelBitRateValue", .AutoEllipsis = True, .Location = New System.Drawing.Point(105, 180), .Size = New System.Drawing.Size(260, 20)}
        Me.Controls.Add(Me.LabelBitRate)
        Me.Controls.Add(Me.LabelBitRateValue)
        Me.LabelSampleRate = New System.Windows.Forms.Label() With {.Text = "Sample Rate:", .Location = New System.Drawing.Point(12, 204), .Size = New System.Drawing.Size(90, 20)}
        Me.LabelSampleRateValue = New System.Windows.Forms.Label() With {.Name = "LabelSampleRateValue", .AutoEllipsis = True, .Location = New System.Drawing.Point(105, 204), .Size = New System.Drawing.Size(260, 20)}
        Me.Controls.Add(Me.LabelSampleRate)
        Me.Controls.Add(Me.LabelSampleRateValue)
        Me.LabelChannels = New System.Windows.Forms.Label() With {.Text = "Channel Mode:", .Location = New System.Drawing.Point(12, 228), .Size = New System.Drawing.Size(90, 20)}
        Me.LabelChannelsValue = New System.Windows.Forms.Label() With {.Name = "LabelChannelsValue", .AutoEllipsis = True, .Location = New System.Drawing.Point(105, 228), .Size = New System.Drawing.Size(260, 20)}
        Me.Controls.Add(Me.LabelChannels)
        Me.Controls.Add(Me.LabelChannelsValue)
        Me.PictureBoxAlbumArt = New System.Windows.Forms.PictureBox() With {.Name = "PictureBoxAlbumArt", .Location = New System.Drawing.Point(375, 12), .Size = New System.Drawing.Size(200, 200), .SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom}
        Me.ButtonClose = New System.Windows.Forms.Button() With {.Name = "ButtonClose", .Text = "Close", .Location = New System.Drawing.Point(500, 256), .Size = New System.Drawing.Size(75, 25)}
        Me.Controls.Add(Me.PictureBoxAlbumArt)
        Me.Controls.Add(Me.ButtonClose)
        Me.AcceptButton = Me.ButtonClose
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(587, 293)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TagForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tag Information"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents LabelArtist As System.Windows.Forms.Label
    Friend WithEvents LabelArtistValue As System.Windows.Forms.Label
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents LabelTitleValue As System.Windows.Forms.Label
    Friend WithEvents LabelAlbum As System.Windows.Forms.Label
    Friend WithEvents LabelAlbumValue As System.Windows.Forms.Label
    Friend WithEvents LabelYear As System.Windows.Forms.Label
    Friend WithEvents LabelYearValue As System.Windows.Forms.Label
    Friend WithEvents LabelGenre As System.Windows.Forms.Label
    Friend WithEvents LabelGenreValue As System.Windows.Forms.Label
    Friend WithEvents LabelComment As System.Windows.Forms.Label
    Friend WithEvents LabelCommentValue As System.Windows.Forms.Label
    Friend WithEvents LabelDuration As System.Windows.Forms.Label
    Friend WithEvents LabelDurationValue As System.Windows.Forms.Label
    Friend WithEvents LabelBitRate As System.Windows.Forms.Label
    Friend WithEvents LabelBitRateValue As System.Windows.Forms.Label
    Friend WithEvents LabelSampleRate As System.Windows.Forms.Label
    Friend WithEvents LabelSampleRateValue As System.Windows.Forms.Label
    Friend WithEvents LabelChannels As System.Windows.Forms.Label
    Friend WithEvents LabelChannelsValue As System.Windows.Forms.Label
    Friend WithEvents PictureBoxAlbumArt As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
End Class
