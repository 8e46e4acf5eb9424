<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetupDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetupDialog))
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.TabControlSetup = New System.Windows.Forms.TabControl
        Me.TabPageGeneral = New System.Windows.Forms.TabPage
        Me.ListViewPodcasts = New System.Windows.Forms.ListView
        Me.ColumnHeaderPodcastName = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeaderMinute = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeaderActice = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStripListview = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuDownloadNow = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBoxManagePodcast = New System.Windows.Forms.GroupBox
        Me.ButtonAddRemoveManageFeed = New System.Windows.Forms.Button
        Me.GroupBoxOptions = New System.Windows.Forms.GroupBox
        Me.CheckBoxStartWithWindows = New System.Windows.Forms.CheckBox
        Me.CheckBoxStartTray = New System.Windows.Forms.CheckBox
        Me.PictureBoxHeading = New System.Windows.Forms.PictureBox
        Me.ButtonApply = New System.Windows.Forms.Button
        Me.TableLayoutPanelButtons = New System.Windows.Forms.TableLayoutPanel
        Me.DownloadFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBoxShowBalloonTips = New System.Windows.Forms.CheckBox
        Me.TabControlSetup.SuspendLayout()
        Me.TabPageGeneral.SuspendLayout()
        Me.ContextMenuStripListview.SuspendLayout()
        Me.GroupBoxManagePodcast.SuspendLayout()
        Me.GroupBoxOptions.SuspendLayout()
        CType(Me.PictureBoxHeading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanelButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonOK
        '
        Me.ButtonOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonOK.Location = New System.Drawing.Point(9, 3)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(88, 24)
        Me.ButtonOK.TabIndex = 1
        Me.ButtonOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.ButtonOK, "Close this dialog, saving changes, to tray icon")
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonCancel.Location = New System.Drawing.Point(109, 3)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(88, 24)
        Me.ButtonCancel.TabIndex = 3
        Me.ButtonCancel.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.ButtonCancel, "Close this dialog, discarding changes, to tray icon ")
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'TabControlSetup
        '
        Me.TabControlSetup.Controls.Add(Me.TabPageGeneral)
        Me.TabControlSetup.Location = New System.Drawing.Point(12, 12)
        Me.TabControlSetup.Name = "TabControlSetup"
        Me.TabControlSetup.SelectedIndex = 0
        Me.TabControlSetup.Size = New System.Drawing.Size(570, 426)
        Me.TabControlSetup.TabIndex = 0
        '
        'TabPageGeneral
        '
        Me.TabPageGeneral.Controls.Add(Me.ListViewPodcasts)
        Me.TabPageGeneral.Controls.Add(Me.GroupBoxManagePodcast)
        Me.TabPageGeneral.Controls.Add(Me.GroupBoxOptions)
        Me.TabPageGeneral.Controls.Add(Me.PictureBoxHeading)
        Me.TabPageGeneral.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageGeneral.Location = New System.Drawing.Point(4, 24)
        Me.TabPageGeneral.Name = "TabPageGeneral"
        Me.TabPageGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageGeneral.Size = New System.Drawing.Size(562, 398)
        Me.TabPageGeneral.TabIndex = 0
        Me.TabPageGeneral.Text = "General"
        Me.TabPageGeneral.UseVisualStyleBackColor = True
        '
        'ListViewPodcasts
        '
        Me.ListViewPodcasts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderPodcastName, Me.ColumnHeaderMinute, Me.ColumnHeaderActice})
        Me.ListViewPodcasts.ContextMenuStrip = Me.ContextMenuStripListview
        Me.ListViewPodcasts.Location = New System.Drawing.Point(16, 104)
        Me.ListViewPodcasts.Name = "ListViewPodcasts"
        Me.ListViewPodcasts.Size = New System.Drawing.Size(530, 213)
        Me.ListViewPodcasts.TabIndex = 3
        Me.ListViewPodcasts.UseCompatibleStateImageBehavior = False
        Me.ListViewPodcasts.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderPodcastName
        '
        Me.ColumnHeaderPodcastName.Text = "Podcast Name"
        Me.ColumnHeaderPodcastName.Width = 330
        '
        'ColumnHeaderMinute
        '
        Me.ColumnHeaderMinute.Text = "Download Minute"
        Me.ColumnHeaderMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeaderMinute.Width = 120
        '
        'ColumnHeaderActice
        '
        Me.ColumnHeaderActice.Text = "Active"
        Me.ColumnHeaderActice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ContextMenuStripListview
        '
        Me.ContextMenuStripListview.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuDownloadNow})
        Me.ContextMenuStripListview.Name = "ContextMenuStripListview"
        Me.ContextMenuStripListview.Size = New System.Drawing.Size(182, 26)
        '
        'ContextMenuDownloadNow
        '
        Me.ContextMenuDownloadNow.Name = "ContextMenuDownloadNow"
        Me.ContextMenuDownloadNow.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.ContextMenuDownloadNow.Size = New System.Drawing.Size(181, 22)
        Me.ContextMenuDownloadNow.Text = "Download Now"
        '
        'GroupBoxManagePodcast
        '
        Me.GroupBoxManagePodcast.Controls.Add(Me.ButtonAddRemoveManageFeed)
        Me.GroupBoxManagePodcast.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxManagePodcast.Location = New System.Drawing.Point(103, 19)
        Me.GroupBoxManagePodcast.Name = "GroupBoxManagePodcast"
        Me.GroupBoxManagePodcast.Size = New System.Drawing.Size(443, 73)
        Me.GroupBoxManagePodcast.TabIndex = 2
        Me.GroupBoxManagePodcast.TabStop = False
        Me.GroupBoxManagePodcast.Text = "Manage Podcasts"
        '
        'ButtonAddRemoveManageFeed
        '
        Me.ButtonAddRemoveManageFeed.Location = New System.Drawing.Point(104, 32)
        Me.ButtonAddRemoveManageFeed.Name = "ButtonAddRemoveManageFeed"
        Me.ButtonAddRemoveManageFeed.Size = New System.Drawing.Size(235, 23)
        Me.ButtonAddRemoveManageFeed.TabIndex = 5
        Me.ButtonAddRemoveManageFeed.Text = "Add-&Remove-Manage Feeds"
        Me.ButtonAddRemoveManageFeed.UseVisualStyleBackColor = True
        '
        'GroupBoxOptions
        '
        Me.GroupBoxOptions.Controls.Add(Me.CheckBoxShowBalloonTips)
        Me.GroupBoxOptions.Controls.Add(Me.CheckBoxStartWithWindows)
        Me.GroupBoxOptions.Controls.Add(Me.CheckBoxStartTray)
        Me.GroupBoxOptions.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxOptions.Location = New System.Drawing.Point(17, 323)
        Me.GroupBoxOptions.Name = "GroupBoxOptions"
        Me.GroupBoxOptions.Size = New System.Drawing.Size(530, 55)
        Me.GroupBoxOptions.TabIndex = 1
        Me.GroupBoxOptions.TabStop = False
        Me.GroupBoxOptions.Text = "Options"
        '
        'CheckBoxStartWithWindows
        '
        Me.CheckBoxStartWithWindows.AutoSize = True
        Me.CheckBoxStartWithWindows.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxStartWithWindows.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxStartWithWindows.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxStartWithWindows.Location = New System.Drawing.Point(218, 22)
        Me.CheckBoxStartWithWindows.Name = "CheckBoxStartWithWindows"
        Me.CheckBoxStartWithWindows.Size = New System.Drawing.Size(130, 19)
        Me.CheckBoxStartWithWindows.TabIndex = 2
        Me.CheckBoxStartWithWindows.Text = "Start With &Windows"
        Me.ToolTip1.SetToolTip(Me.CheckBoxStartWithWindows, "Start this application when Windows starts")
        Me.CheckBoxStartWithWindows.UseVisualStyleBackColor = False
        '
        'CheckBoxStartTray
        '
        Me.CheckBoxStartTray.AutoSize = True
        Me.CheckBoxStartTray.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxStartTray.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxStartTray.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxStartTray.Location = New System.Drawing.Point(41, 22)
        Me.CheckBoxStartTray.Name = "CheckBoxStartTray"
        Me.CheckBoxStartTray.Size = New System.Drawing.Size(156, 19)
        Me.CheckBoxStartTray.TabIndex = 1
        Me.CheckBoxStartTray.Text = "Start in &Notification Area"
        Me.ToolTip1.SetToolTip(Me.CheckBoxStartTray, "Start as tray icon")
        Me.CheckBoxStartTray.UseVisualStyleBackColor = False
        '
        'PictureBoxHeading
        '
        Me.PictureBoxHeading.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxHeading.Image = My.Resources.Resources.Feed_48
        Me.PictureBoxHeading.Location = New System.Drawing.Point(16, 25)
        Me.PictureBoxHeading.Name = "PictureBoxHeading"
        Me.PictureBoxHeading.Size = New System.Drawing.Size(64, 64)
        Me.PictureBoxHeading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxHeading.TabIndex = 1
        Me.PictureBoxHeading.TabStop = False
        '
        'ButtonApply
        '
        Me.ButtonApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonApply.Enabled = False
        Me.ButtonApply.Location = New System.Drawing.Point(209, 3)
        Me.ButtonApply.Name = "ButtonApply"
        Me.ButtonApply.Size = New System.Drawing.Size(88, 24)
        Me.ButtonApply.TabIndex = 2
        Me.ButtonApply.Text = "&Apply"
        Me.ToolTip1.SetToolTip(Me.ButtonApply, "Save changes now")
        Me.ButtonApply.UseVisualStyleBackColor = True
        '
        'TableLayoutPanelButtons
        '
        Me.TableLayoutPanelButtons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanelButtons.ColumnCount = 3
        Me.TableLayoutPanelButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanelButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanelButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanelButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelButtons.Controls.Add(Me.ButtonApply, 2, 0)
        Me.TableLayoutPanelButtons.Controls.Add(Me.ButtonCancel, 1, 0)
        Me.TableLayoutPanelButtons.Controls.Add(Me.ButtonOK, 0, 0)
        Me.TableLayoutPanelButtons.Location = New System.Drawing.Point(282, 450)
        Me.TableLayoutPanelButtons.Name = "TableLayoutPanelButtons"
        Me.TableLayoutPanelButtons.RowCount = 1
        Me.TableLayoutPanelButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelButtons.Size = New System.Drawing.Size(300, 30)
        Me.TableLayoutPanelButtons.TabIndex = 5
        '
        'CheckBoxShowBalloonTips
        '
        Me.CheckBoxShowBalloonTips.AutoSize = True
        Me.CheckBoxShowBalloonTips.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxShowBalloonTips.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxShowBalloonTips.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxShowBalloonTips.Location = New System.Drawing.Point(367, 22)
        Me.CheckBoxShowBalloonTips.Name = "CheckBoxShowBalloonTips"
        Me.CheckBoxShowBalloonTips.Size = New System.Drawing.Size(123, 19)
        Me.CheckBoxShowBalloonTips.TabIndex = 3
        Me.CheckBoxShowBalloonTips.Text = "Show &Balloon Tips"
        Me.ToolTip1.SetToolTip(Me.CheckBoxShowBalloonTips, "Show routine balloon tips")
        Me.CheckBoxShowBalloonTips.UseVisualStyleBackColor = False
        '
        'SetupDialog
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(594, 492)
        Me.Controls.Add(Me.TableLayoutPanelButtons)
        Me.Controls.Add(Me.TabControlSetup)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetupDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Podcast Downloader"
        Me.TabControlSetup.ResumeLayout(False)
        Me.TabPageGeneral.ResumeLayout(False)
        Me.ContextMenuStripListview.ResumeLayout(False)
        Me.GroupBoxManagePodcast.ResumeLayout(False)
        Me.GroupBoxOptions.ResumeLayout(False)
        Me.GroupBoxOptions.PerformLayout()
        CType(Me.PictureBoxHeading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanelButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents TabControlSetup As System.Windows.Forms.TabControl
    Friend WithEvents TabPageGeneral As System.Windows.Forms.TabPage
    Friend WithEvents PictureBoxHeading As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxOptions As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBoxStartWithWindows As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxStartTray As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonApply As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanelButtons As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBoxManagePodcast As System.Windows.Forms.GroupBox
    Friend WithEvents DownloadFolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ButtonAddRemoveManageFeed As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuStripListview As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuDownloadNow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListViewPodcasts As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderPodcastName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderMinute As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderActice As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckBoxShowBalloonTips As System.Windows.Forms.CheckBox
End Class
