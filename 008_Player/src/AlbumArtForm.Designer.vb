<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AlbumArtForm
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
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

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AlbumArtForm))
    Me.PictureBoxAlbumArt = New System.Windows.Forms.PictureBox()
    CType(Me.PictureBoxAlbumArt, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PictureBoxAlbumArt
    '
    Me.PictureBoxAlbumArt.BackColor = System.Drawing.Color.White
    Me.PictureBoxAlbumArt.Dock = System.Windows.Forms.DockStyle.Fill
    Me.PictureBoxAlbumArt.Location = New System.Drawing.Point(0, 0)
    Me.PictureBoxAlbumArt.Name = "PictureBoxAlbumArt"
    Me.PictureBoxAlbumArt.Size = New System.Drawing.Size(400, 400)
    Me.PictureBoxAlbumArt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
    Me.PictureBoxAlbumArt.TabIndex = 0
    Me.PictureBoxAlbumArt.TabStop = False
    '
    'AlbumArtForm
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(400, 400)
    Me.Controls.Add(Me.PictureBoxAlbumArt)
    Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "AlbumArtForm"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Album Art"
    CType(Me.PictureBoxAlbumArt, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents PictureBoxAlbumArt As System.Windows.Forms.PictureBox
End Class
