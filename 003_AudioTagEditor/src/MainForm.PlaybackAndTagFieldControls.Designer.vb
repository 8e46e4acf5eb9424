Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparatorPosition As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPause As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSaveViewType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuRenameFromTag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuCleanupFilename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ButtonRenameFromTag As System.Windows.Forms.Button
    Friend WithEvents MenuCopyFromFileName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAssumeTrackArtistTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAssumeArtistTitleTrack As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuRenameFromTag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuIncludeTrackNumber As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCleanupFileName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPreserveColdEndingIndicator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuAddColdEndingIndicator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuRemoveColdEndingIndicator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSetAudioEditor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuEditAudioFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripButtonPlayEnding As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuPlayEnding As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPromptToCloseMediaPlayer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabelTotalTime As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabelSlash As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabelPosition As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TimerUpdate As System.Windows.Forms.Timer
    Friend WithEvents ToolStripTrackBarPosition As ToolStripTrackBar
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonAddAlbumArt As System.Windows.Forms.Button
    Friend WithEvents ButtonRemoveAlbumArt As System.Windows.Forms.Button
    Friend WithEvents TextBoxTitle As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxArtist As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAlbum As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxYear As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTrack As System.Windows.Forms.TextBox
    Friend WithEvents TimerSave As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextBoxComposer As System.Windows.Forms.TextBox
    Friend WithEvents LabelComposer As System.Windows.Forms.Label
    Friend WithEvents TextBoxCopyright As System.Windows.Forms.TextBox
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents PanelAlbumArt As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxAlbumArt As System.Windows.Forms.PictureBox
    Friend WithEvents LabelNoImage As System.Windows.Forms.Label
    Friend WithEvents ButtonSaveAlbumArt As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ContextMenuAddDontPlayIndicator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuRemoveDontPlayIndicator As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator

End Class
