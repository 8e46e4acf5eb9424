' Declares, for a Windows Forms window, a MenuStrip plus public WithEvents ToolStripMenuItem
' fields for its menus and for items named for a tray context menu, so any MainForm method can
' bind to their events with a Handles clause, and each binding follows whatever item is later
' assigned to the field, which holds Nothing until then.
Partial Friend Class MainForm
	Inherits System.Windows.Forms.Form
	Public WithEvents MenuMute As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuVolume As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuSoundTag As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuOperation As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuRunManager As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuMiscellaneous As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuProgramLog As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuErrorLog As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuLogs As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuGeneralOptions As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuOverlapAdjust As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuAdvanced As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuOptions As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuHelpIndex As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuAbout As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MenuHelpMenu As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ContextMenuTrayPauseNow As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ContextMenuTrayResumePlay As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ContextMenuTrayMute As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ContextMenuTrayShow As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ContextMenuTrayExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
End Class
