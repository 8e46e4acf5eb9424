<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BackupRestore
    Inherits TaskPanelBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.LabelSummary = New System.Windows.Forms.Label
        Me.LabelSeparator = New System.Windows.Forms.Label
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.PictureBoxPanel = New System.Windows.Forms.PictureBox
        Me.GroupBoxBackupRestore = New System.Windows.Forms.GroupBox
        Me.RadioButtonRestore = New System.Windows.Forms.RadioButton
        Me.RadioButtonBackup = New System.Windows.Forms.RadioButton
        Me.RadioButtonRemovableDrive = New System.Windows.Forms.RadioButton
        Me.RadioButtonFolder = New System.Windows.Forms.RadioButton
        Me.ComboBoxRemovableDrive = New System.Windows.Forms.ComboBox
        Me.TextBoxFolder = New System.Windows.Forms.TextBox
        Me.ButtonBrowse = New System.Windows.Forms.Button
        Me.ProgressBarBackupRestore = New System.Windows.Forms.ProgressBar
        Me.ButtonBackupRestore = New System.Windows.Forms.Button
        Me.CheckBoxFormatDrive = New System.Windows.Forms.CheckBox
        Me.LabelResults = New System.Windows.Forms.Label
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.TimerResults = New System.Windows.Forms.Timer(Me.components)
        Me.LabelProgress = New System.Windows.Forms.Label
        Me.ButtonRefresh = New System.Windows.Forms.Button
        Me.LabelCaution = New System.Windows.Forms.Label
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxBackupRestore.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelSummary
        '
        Me.LabelSummary.AutoSize = True
        Me.LabelSummary.BackColor = System.Drawing.Color.Transparent
        Me.LabelSummary.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSummary.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelSummary.Location = New System.Drawing.Point(87, 76)
        Me.LabelSummary.Name = "LabelSummary"
        Me.LabelSummary.Size = New System.Drawing.Size(489, 17)
        Me.LabelSummary.TabIndex = 17
        Me.LabelSummary.Text = "Backup and restore categories and clocks to/from removable media or folders"
        '
        'LabelSeparator
        '
        Me.LabelSeparator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSeparator.BackColor = System.Drawing.Color.Black
        Me.LabelSeparator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSeparator.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LabelSeparator.Location = New System.Drawing.Point(87, 98)
        Me.LabelSeparator.Name = "LabelSeparator"
        Me.LabelSeparator.Size = New System.Drawing.Size(642, 3)
        Me.LabelSeparator.TabIndex = 16
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelTitle.Location = New System.Drawing.Point(87, 32)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(163, 25)
        Me.LabelTitle.TabIndex = 15
        Me.LabelTitle.Text = "Backup / Restore"
        '
        'PictureBoxPanel
        '
        Me.PictureBoxPanel.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPanel.Image = My.Resources.Resources.USBDrive_48x48
        Me.PictureBoxPanel.Location = New System.Drawing.Point(22, 20)
        Me.PictureBoxPanel.Name = "PictureBoxPanel"
        Me.PictureBoxPanel.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxPanel.TabIndex = 14
        Me.PictureBoxPanel.TabStop = False
        '
        'GroupBoxBackupRestore
        '
        Me.GroupBoxBackupRestore.Controls.Add(Me.RadioButtonRestore)
        Me.GroupBoxBackupRestore.Controls.Add(Me.RadioButtonBackup)
        Me.GroupBoxBackupRestore.Location = New System.Drawing.Point(87, 123)
        Me.GroupBoxBackupRestore.Name = "GroupBoxBackupRestore"
        Me.GroupBoxBackupRestore.Size = New System.Drawing.Size(212, 62)
        Me.GroupBoxBackupRestore.TabIndex = 18
        Me.GroupBoxBackupRestore.TabStop = False
        '
        'RadioButtonRestore
        '
        Me.RadioButtonRestore.AutoSize = True
        Me.RadioButtonRestore.Location = New System.Drawing.Point(123, 25)
        Me.RadioButtonRestore.Name = "RadioButtonRestore"
        Me.RadioButtonRestore.Size = New System.Drawing.Size(64, 19)
        Me.RadioButtonRestore.TabIndex = 1
        Me.RadioButtonRestore.TabStop = True
        Me.RadioButtonRestore.Text = "&Restore"
        Me.RadioButtonRestore.UseVisualStyleBackColor = True
        '
        'RadioButtonBackup
        '
        Me.RadioButtonBackup.AutoSize = True
        Me.RadioButtonBackup.Location = New System.Drawing.Point(33, 25)
        Me.RadioButtonBackup.Name = "RadioButtonBackup"
        Me.RadioButtonBackup.Size = New System.Drawing.Size(64, 19)
        Me.RadioButtonBackup.TabIndex = 0
        Me.RadioButtonBackup.TabStop = True
        Me.RadioButtonBackup.Text = "&Backup"
        Me.RadioButtonBackup.UseVisualStyleBackColor = True
        '
        'RadioButtonRemovableDrive
        '
        Me.RadioButtonRemovableDrive.AutoSize = True
        Me.RadioButtonRemovableDrive.Location = New System.Drawing.Point(90, 219)
        Me.RadioButtonRemovableDrive.Name = "RadioButtonRemovableDrive"
        Me.RadioButtonRemovableDrive.Size = New System.Drawing.Size(114, 19)
        Me.RadioButtonRemovableDrive.TabIndex = 19
        Me.RadioButtonRemovableDrive.TabStop = True
        Me.RadioButtonRemovableDrive.Text = "Removable &Drive"
        Me.RadioButtonRemovableDrive.UseVisualStyleBackColor = True
        '
        'RadioButtonFolder
        '
        Me.RadioButtonFolder.AutoSize = True
        Me.RadioButtonFolder.Location = New System.Drawing.Point(90, 276)
        Me.RadioButtonFolder.Name = "RadioButtonFolder"
        Me.RadioButtonFolder.Size = New System.Drawing.Size(58, 19)
        Me.RadioButtonFolder.TabIndex = 20
        Me.RadioButtonFolder.TabStop = True
        Me.RadioButtonFolder.Text = "&Folder"
        Me.RadioButtonFolder.UseVisualStyleBackColor = True
        '
        'ComboBoxRemovableDrive
        '
        Me.ComboBoxRemovableDrive.FormattingEnabled = True
        Me.ComboBoxRemovableDrive.Location = New System.Drawing.Point(210, 218)
        Me.ComboBoxRemovableDrive.Name = "ComboBoxRemovableDrive"
        Me.ComboBoxRemovableDrive.Size = New System.Drawing.Size(238, 23)
        Me.ComboBoxRemovableDrive.TabIndex = 21
        '
        'TextBoxFolder
        '
        Me.TextBoxFolder.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFolder.Location = New System.Drawing.Point(210, 272)
        Me.TextBoxFolder.Name = "TextBoxFolder"
        Me.TextBoxFolder.ReadOnly = True
        Me.TextBoxFolder.Size = New System.Drawing.Size(426, 23)
        Me.TextBoxFolder.TabIndex = 22
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBrowse.Location = New System.Drawing.Point(652, 271)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(75, 23)
        Me.ButtonBrowse.TabIndex = 23
        Me.ButtonBrowse.Text = "Br&owse"
        Me.ButtonBrowse.UseVisualStyleBackColor = True
        '
        'ProgressBarBackupRestore
        '
        Me.ProgressBarBackupRestore.Location = New System.Drawing.Point(87, 343)
        Me.ProgressBarBackupRestore.Name = "ProgressBarBackupRestore"
        Me.ProgressBarBackupRestore.Size = New System.Drawing.Size(640, 23)
        Me.ProgressBarBackupRestore.TabIndex = 24
        '
        'ButtonBackupRestore
        '
        Me.ButtonBackupRestore.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBackupRestore.Location = New System.Drawing.Point(87, 389)
        Me.ButtonBackupRestore.Name = "ButtonBackupRestore"
        Me.ButtonBackupRestore.Size = New System.Drawing.Size(75, 23)
        Me.ButtonBackupRestore.TabIndex = 25
        Me.ButtonBackupRestore.Text = "B&ackup"
        Me.ButtonBackupRestore.UseVisualStyleBackColor = True
        '
        'CheckBoxFormatDrive
        '
        Me.CheckBoxFormatDrive.AutoSize = True
        Me.CheckBoxFormatDrive.Location = New System.Drawing.Point(463, 220)
        Me.CheckBoxFormatDrive.Name = "CheckBoxFormatDrive"
        Me.CheckBoxFormatDrive.Size = New System.Drawing.Size(173, 19)
        Me.CheckBoxFormatDrive.TabIndex = 26
        Me.CheckBoxFormatDrive.Text = "For&mat Drive Before Backup"
        Me.CheckBoxFormatDrive.UseVisualStyleBackColor = True
        '
        'LabelResults
        '
        Me.LabelResults.AutoSize = True
        Me.LabelResults.Location = New System.Drawing.Point(185, 393)
        Me.LabelResults.Name = "LabelResults"
        Me.LabelResults.Size = New System.Drawing.Size(0, 15)
        Me.LabelResults.TabIndex = 27
        '
        'TimerResults
        '
        Me.TimerResults.Interval = 15000
        '
        'LabelProgress
        '
        Me.LabelProgress.AutoSize = True
        Me.LabelProgress.Location = New System.Drawing.Point(89, 322)
        Me.LabelProgress.Name = "LabelProgress"
        Me.LabelProgress.Size = New System.Drawing.Size(0, 15)
        Me.LabelProgress.TabIndex = 28
        '
        'ButtonRefresh
        '
        Me.ButtonRefresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRefresh.Location = New System.Drawing.Point(652, 218)
        Me.ButtonRefresh.Name = "ButtonRefresh"
        Me.ButtonRefresh.Size = New System.Drawing.Size(75, 23)
        Me.ButtonRefresh.TabIndex = 29
        Me.ButtonRefresh.Text = "&Refresh"
        Me.ButtonRefresh.UseVisualStyleBackColor = True
        '
        'LabelCaution
        '
        Me.LabelCaution.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LabelCaution.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCaution.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCaution.ForeColor = System.Drawing.Color.Red
        Me.LabelCaution.Location = New System.Drawing.Point(84, 564)
        Me.LabelCaution.Name = "LabelCaution"
        Me.LabelCaution.Size = New System.Drawing.Size(645, 45)
        Me.LabelCaution.TabIndex = 30
        Me.LabelCaution.Text = "Caution: Uninstalling this software will delete any backups saved to the default " & _
            "folders. Before uninstalling, be sure to make a backup to a removable drive such" & _
            " as a floppy disk or USB drive."
        '
        'BackupRestore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.LabelCaution)
        Me.Controls.Add(Me.ButtonRefresh)
        Me.Controls.Add(Me.LabelProgress)
        Me.Controls.Add(Me.LabelResults)
        Me.Controls.Add(Me.CheckBoxFormatDrive)
        Me.Controls.Add(Me.ButtonBackupRestore)
        Me.Controls.Add(Me.ProgressBarBackupRestore)
        Me.Controls.Add(Me.ButtonBrowse)
        Me.Controls.Add(Me.TextBoxFolder)
        Me.Controls.Add(Me.ComboBoxRemovableDrive)
        Me.Controls.Add(Me.RadioButtonFolder)
        Me.Controls.Add(Me.RadioButtonRemovableDrive)
        Me.Controls.Add(Me.GroupBoxBackupRestore)
        Me.Controls.Add(Me.LabelSummary)
        Me.Controls.Add(Me.LabelSeparator)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.PictureBoxPanel)
        Me.Name = "BackupRestore"
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxBackupRestore.ResumeLayout(False)
        Me.GroupBoxBackupRestore.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents LabelSummary As System.Windows.Forms.Label
    Private WithEvents LabelSeparator As System.Windows.Forms.Label
    Private WithEvents LabelTitle As System.Windows.Forms.Label
    Private WithEvents PictureBoxPanel As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxBackupRestore As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonRestore As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonBackup As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonRemovableDrive As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFolder As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBoxRemovableDrive As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxFolder As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
    Friend WithEvents ProgressBarBackupRestore As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonBackupRestore As System.Windows.Forms.Button
    Friend WithEvents CheckBoxFormatDrive As System.Windows.Forms.CheckBox
    Friend WithEvents LabelResults As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TimerResults As System.Windows.Forms.Timer
    Friend WithEvents LabelProgress As System.Windows.Forms.Label
    Friend WithEvents ButtonRefresh As System.Windows.Forms.Button
    Friend WithEvents LabelCaution As System.Windows.Forms.Label

End Class
