<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StartupForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.NotifyIconNews = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MenuTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuTrayAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuTraySetup = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuTrayExit = New System.Windows.Forms.ToolStripMenuItem
        Me.TimerDownload = New System.Windows.Forms.Timer(Me.components)
        Me.MenuTray.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIconNews
        '
        Me.NotifyIconNews.ContextMenuStrip = Me.MenuTray
        Me.NotifyIconNews.Text = "Podcast Downloader"
        Me.NotifyIconNews.Visible = True
        '
        'MenuTray
        '
        Me.MenuTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuTrayAbout, Me.MenuTraySetup, Me.MenuTrayExit})
        Me.MenuTray.Name = "MenuTray"
        Me.MenuTray.Size = New System.Drawing.Size(119, 70)
        '
        'MenuTrayAbout
        '
        Me.MenuTrayAbout.Image = My.Resources.Resources.About
        Me.MenuTrayAbout.Name = "MenuTrayAbout"
        Me.MenuTrayAbout.Size = New System.Drawing.Size(118, 22)
        Me.MenuTrayAbout.Text = "About"
        '
        'MenuTraySetup
        '
        Me.MenuTraySetup.Image = My.Resources.Resources.Feed_16
        Me.MenuTraySetup.Name = "MenuTraySetup"
        Me.MenuTraySetup.Size = New System.Drawing.Size(118, 22)
        Me.MenuTraySetup.Text = "Setup"
        '
        'MenuTrayExit
        '
        Me.MenuTrayExit.Image = My.Resources.Resources._Exit
        Me.MenuTrayExit.Name = "MenuTrayExit"
        Me.MenuTrayExit.Size = New System.Drawing.Size(118, 22)
        Me.MenuTrayExit.Text = "Exit"
        '
        'TimerDownload
        '
        Me.TimerDownload.Interval = 1000
        '
        'StartupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 37)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "StartupForm"
        Me.Opacity = 0
        Me.ShowInTaskbar = False
        Me.Text = "Podcast Downloader"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.MenuTray.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NotifyIconNews As System.Windows.Forms.NotifyIcon
    Friend WithEvents MenuTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuTrayAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTraySetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTrayExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerDownload As System.Windows.Forms.Timer
End Class
