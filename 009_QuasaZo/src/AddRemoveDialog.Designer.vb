<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddRemoveDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddRemoveDialog))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ListViewFeeds = New System.Windows.Forms.ListView()
        Me.ColumnHeaderName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderMinute = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderFileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderRemovePicture = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderFolder = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderUrl = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderActive = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PanelFeed = New System.Windows.Forms.Panel()
        Me.CheckBoxActive = New System.Windows.Forms.CheckBox()
        Me.ButtonSaveChanges = New System.Windows.Forms.Button()
        Me.LabelFeedUrl = New System.Windows.Forms.Label()
        Me.TextBoxFeedUrl = New System.Windows.Forms.TextBox()
        Me.ButtonRemoveFeed = New System.Windows.Forms.Button()
        Me.ButtonAddFeed = New System.Windows.Forms.Button()
        Me.ButtonBrowse = New System.Windows.Forms.Button()
        Me.LabelFolder = New System.Windows.Forms.Label()
        Me.TextBoxDownloadFolder = New System.Windows.Forms.TextBox()
        Me.LabelFileName = New System.Windows.Forms.Label()
        Me.TextBoxFileName = New System.Windows.Forms.TextBox()
        Me.CheckBoxRemovePicture = New System.Windows.Forms.CheckBox()
        Me.LabelMinute = New System.Windows.Forms.Label()
        Me.NumericUpDownMinute = New System.Windows.Forms.NumericUpDown()
        Me.TextBoxFeedName = New System.Windows.Forms.TextBox()
        Me.LabelFeedName = New System.Windows.Forms.Label()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.PanelFeed.SuspendLayout()
        CType(Me.NumericUpDownMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ListViewFeeds)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.PanelFeed)
        Me.SplitContainer1.Size = New System.Drawing.Size(741, 492)
        Me.SplitContainer1.SplitterDistance = 294
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 0
        '
        'ListViewFeeds
        '
        Me.ListViewFeeds.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderName, Me.ColumnHeaderMinute, Me.ColumnHeaderFileName, Me.ColumnHeaderRemovePicture, Me.ColumnHeaderFolder, Me.ColumnHeaderUrl, Me.ColumnHeaderActive})
        Me.ListViewFeeds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewFeeds.FullRowSelect = True
        Me.ListViewFeeds.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewFeeds.Location = New System.Drawing.Point(0, 0)
        Me.ListViewFeeds.MultiSelect = False
        Me.ListViewFeeds.Name = "ListViewFeeds"
        Me.ListViewFeeds.Size = New System.Drawing.Size(741, 294)
        Me.ListViewFeeds.TabIndex = 0
        Me.ListViewFeeds.UseCompatibleStateImageBehavior = False
        Me.ListViewFeeds.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderName
        '
        Me.ColumnHeaderName.Text = "Name"
        Me.ColumnHeaderName.Width = 120
        '
        'ColumnHeaderMinute
        '
        Me.ColumnHeaderMinute.Text = "Minute"
        '
        'ColumnHeaderFileName
        '
        Me.ColumnHeaderFileName.Text = "File Name"
        Me.ColumnHeaderFileName.Width = 120
        '
        'ColumnHeaderRemovePicture
        '
        Me.ColumnHeaderRemovePicture.Text = "Remove Picture"
        Me.ColumnHeaderRemovePicture.Width = 120
        '
        'ColumnHeaderFolder
        '
        Me.ColumnHeaderFolder.Text = "Folder"
        Me.ColumnHeaderFolder.Width = 120
        '
        'ColumnHeaderUrl
        '
        Me.ColumnHeaderUrl.Text = "URL"
        Me.ColumnHeaderUrl.Width = 120
        '
        'ColumnHeaderActive
        '
        Me.ColumnHeaderActive.Text = "Active"
        '
        'PanelFeed
        '
        Me.PanelFeed.Controls.Add(Me.CheckBoxActive)
        Me.PanelFeed.Controls.Add(Me.ButtonSaveChanges)
        Me.PanelFeed.Controls.Add(Me.LabelFeedUrl)
        Me.PanelFeed.Controls.Add(Me.TextBoxFeedUrl)
        Me.PanelFeed.Controls.Add(Me.ButtonRemoveFeed)
        Me.PanelFeed.Controls.Add(Me.ButtonAddFeed)
        Me.PanelFeed.Controls.Add(Me.ButtonBrowse)
        Me.PanelFeed.Controls.Add(Me.LabelFolder)
        Me.PanelFeed.Controls.Add(Me.TextBoxDownloadFolder)
        Me.PanelFeed.Controls.Add(Me.LabelFileName)
        Me.PanelFeed.Controls.Add(Me.TextBoxFileName)
        Me.PanelFeed.Controls.Add(Me.CheckBoxRemovePicture)
        Me.PanelFeed.Controls.Add(Me.LabelMinute)
        Me.PanelFeed.Controls.Add(Me.NumericUpDownMinute)
        Me.PanelFeed.Controls.Add(Me.TextBoxFeedName)
        Me.PanelFeed.Controls.Add(Me.LabelFeedName)
        Me.PanelFeed.Controls.Add(Me.ButtonCancel)
        Me.PanelFeed.Controls.Add(Me.ButtonOK)
        Me.PanelFeed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelFeed.Location = New System.Drawing.Point(0, 0)
        Me.PanelFeed.Name = "PanelFeed"
        Me.PanelFeed.Size = New System.Drawing.Size(741, 193)
        Me.PanelFeed.TabIndex = 0
        '
        'CheckBoxActive
        '
        Me.CheckBoxActive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxActive.AutoSize = True
        Me.CheckBoxActive.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxActive.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxActive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxActive.Location = New System.Drawing.Point(668, 31)
        Me.CheckBoxActive.Name = "CheckBoxActive"
        Me.CheckBoxActive.Size = New System.Drawing.Size(59, 19)
        Me.CheckBoxActive.TabIndex = 17
        Me.CheckBoxActive.Text = "A&ctive"
        Me.CheckBoxActive.UseVisualStyleBackColor = False
        '
        'ButtonSaveChanges
        '
        Me.ButtonSaveChanges.Enabled = False
        Me.ButtonSaveChanges.Location = New System.Drawing.Point(255, 150)
        Me.ButtonSaveChanges.Name = "ButtonSaveChanges"
        Me.ButtonSaveChanges.Size = New System.Drawing.Size(101, 24)
        Me.ButtonSaveChanges.TabIndex = 12
        Me.ButtonSaveChanges.Text = "&Save Changes"
        Me.ButtonSaveChanges.UseVisualStyleBackColor = True
        '
        'LabelFeedUrl
        '
        Me.LabelFeedUrl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelFeedUrl.AutoSize = True
        Me.LabelFeedUrl.BackColor = System.Drawing.Color.Transparent
        Me.LabelFeedUrl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFeedUrl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFeedUrl.Location = New System.Drawing.Point(13, 113)
        Me.LabelFeedUrl.Name = "LabelFeedUrl"
        Me.LabelFeedUrl.Size = New System.Drawing.Size(28, 15)
        Me.LabelFeedUrl.TabIndex = 10
        Me.LabelFeedUrl.Text = "&URL"
        '
        'TextBoxFeedUrl
        '
        Me.TextBoxFeedUrl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFeedUrl.BackColor = System.Drawing.Color.White
        Me.TextBoxFeedUrl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFeedUrl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxFeedUrl.Location = New System.Drawing.Point(86, 109)
        Me.TextBoxFeedUrl.Name = "TextBoxFeedUrl"
        Me.TextBoxFeedUrl.Size = New System.Drawing.Size(641, 23)
        Me.TextBoxFeedUrl.TabIndex = 11
        Me.TextBoxFeedUrl.TabStop = False
        '
        'ButtonRemoveFeed
        '
        Me.ButtonRemoveFeed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonRemoveFeed.Enabled = False
        Me.ButtonRemoveFeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonRemoveFeed.Location = New System.Drawing.Point(140, 150)
        Me.ButtonRemoveFeed.Name = "ButtonRemoveFeed"
        Me.ButtonRemoveFeed.Size = New System.Drawing.Size(101, 24)
        Me.ButtonRemoveFeed.TabIndex = 15
        Me.ButtonRemoveFeed.Text = "&Remove Feed"
        Me.ButtonRemoveFeed.UseVisualStyleBackColor = True
        '
        'ButtonAddFeed
        '
        Me.ButtonAddFeed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonAddFeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonAddFeed.Location = New System.Drawing.Point(25, 150)
        Me.ButtonAddFeed.Name = "ButtonAddFeed"
        Me.ButtonAddFeed.Size = New System.Drawing.Size(101, 24)
        Me.ButtonAddFeed.TabIndex = 16
        Me.ButtonAddFeed.Text = "&Add Feed"
        Me.ButtonAddFeed.UseVisualStyleBackColor = True
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonBrowse.Location = New System.Drawing.Point(652, 82)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(75, 23)
        Me.ButtonBrowse.TabIndex = 9
        Me.ButtonBrowse.Text = "&Browse"
        Me.ButtonBrowse.UseVisualStyleBackColor = True
        '
        'LabelFolder
        '
        Me.LabelFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelFolder.AutoSize = True
        Me.LabelFolder.BackColor = System.Drawing.Color.Transparent
        Me.LabelFolder.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFolder.Location = New System.Drawing.Point(13, 86)
        Me.LabelFolder.Name = "LabelFolder"
        Me.LabelFolder.Size = New System.Drawing.Size(40, 15)
        Me.LabelFolder.TabIndex = 7
        Me.LabelFolder.Text = "Fo&lder"
        '
        'TextBoxDownloadFolder
        '
        Me.TextBoxDownloadFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDownloadFolder.BackColor = System.Drawing.Color.White
        Me.TextBoxDownloadFolder.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDownloadFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxDownloadFolder.Location = New System.Drawing.Point(86, 82)
        Me.TextBoxDownloadFolder.Name = "TextBoxDownloadFolder"
        Me.TextBoxDownloadFolder.Size = New System.Drawing.Size(560, 23)
        Me.TextBoxDownloadFolder.TabIndex = 8
        Me.TextBoxDownloadFolder.TabStop = False
        '
        'LabelFileName
        '
        Me.LabelFileName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelFileName.AutoSize = True
        Me.LabelFileName.Location = New System.Drawing.Point(13, 59)
        Me.LabelFileName.Name = "LabelFileName"
        Me.LabelFileName.Size = New System.Drawing.Size(60, 15)
        Me.LabelFileName.TabIndex = 4
        Me.LabelFileName.Text = "File &Name"
        '
        'TextBoxFileName
        '
        Me.TextBoxFileName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileName.BackColor = System.Drawing.Color.White
        Me.TextBoxFileName.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxFileName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxFileName.Location = New System.Drawing.Point(86, 55)
        Me.TextBoxFileName.Name = "TextBoxFileName"
        Me.TextBoxFileName.Size = New System.Drawing.Size(492, 23)
        Me.TextBoxFileName.TabIndex = 5
        Me.TextBoxFileName.TabStop = False
        '
        'CheckBoxRemovePicture
        '
        Me.CheckBoxRemovePicture.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBoxRemovePicture.AutoSize = True
        Me.CheckBoxRemovePicture.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxRemovePicture.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxRemovePicture.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CheckBoxRemovePicture.Location = New System.Drawing.Point(584, 57)
        Me.CheckBoxRemovePicture.Name = "CheckBoxRemovePicture"
        Me.CheckBoxRemovePicture.Size = New System.Drawing.Size(143, 19)
        Me.CheckBoxRemovePicture.TabIndex = 6
        Me.CheckBoxRemovePicture.Text = "&Remove Picture in File"
        Me.CheckBoxRemovePicture.UseVisualStyleBackColor = False
        '
        'LabelMinute
        '
        Me.LabelMinute.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMinute.AutoSize = True
        Me.LabelMinute.Location = New System.Drawing.Point(412, 32)
        Me.LabelMinute.Name = "LabelMinute"
        Me.LabelMinute.Size = New System.Drawing.Size(195, 15)
        Me.LabelMinute.TabIndex = 2
        Me.LabelMinute.Text = "Download &Minute (Don't Duplicate)"
        '
        'NumericUpDownMinute
        '
        Me.NumericUpDownMinute.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownMinute.Location = New System.Drawing.Point(613, 28)
        Me.NumericUpDownMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownMinute.Name = "NumericUpDownMinute"
        Me.NumericUpDownMinute.Size = New System.Drawing.Size(49, 23)
        Me.NumericUpDownMinute.TabIndex = 3
        Me.NumericUpDownMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxFeedName
        '
        Me.TextBoxFeedName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFeedName.Location = New System.Drawing.Point(86, 28)
        Me.TextBoxFeedName.Name = "TextBoxFeedName"
        Me.TextBoxFeedName.Size = New System.Drawing.Size(316, 23)
        Me.TextBoxFeedName.TabIndex = 1
        '
        'LabelFeedName
        '
        Me.LabelFeedName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelFeedName.AutoSize = True
        Me.LabelFeedName.Location = New System.Drawing.Point(13, 32)
        Me.LabelFeedName.Name = "LabelFeedName"
        Me.LabelFeedName.Size = New System.Drawing.Size(67, 15)
        Me.LabelFeedName.TabIndex = 0
        Me.LabelFeedName.Text = "&Feed Name"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonCancel.Location = New System.Drawing.Point(639, 150)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(88, 24)
        Me.ButtonCancel.TabIndex = 14
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonOK.Location = New System.Drawing.Point(539, 150)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(88, 24)
        Me.ButtonOK.TabIndex = 13
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'AddRemoveDialog
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(741, 492)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AddRemoveDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Remove Feeds"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.PanelFeed.ResumeLayout(False)
        Me.PanelFeed.PerformLayout()
        CType(Me.NumericUpDownMinute, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ListViewFeeds As System.Windows.Forms.ListView
    Friend WithEvents PanelFeed As System.Windows.Forms.Panel
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents TextBoxFeedName As System.Windows.Forms.TextBox
    Friend WithEvents LabelFeedName As System.Windows.Forms.Label
    Friend WithEvents LabelMinute As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownMinute As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxRemovePicture As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxFileName As System.Windows.Forms.TextBox
    Friend WithEvents LabelFileName As System.Windows.Forms.Label
    Friend WithEvents ButtonRemoveFeed As System.Windows.Forms.Button
    Friend WithEvents ButtonAddFeed As System.Windows.Forms.Button
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
    Friend WithEvents LabelFolder As System.Windows.Forms.Label
    Friend WithEvents TextBoxDownloadFolder As System.Windows.Forms.TextBox
    Friend WithEvents LabelFeedUrl As System.Windows.Forms.Label
    Friend WithEvents TextBoxFeedUrl As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeaderName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderMinute As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderRemovePicture As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderFolder As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderUrl As System.Windows.Forms.ColumnHeader
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ButtonSaveChanges As System.Windows.Forms.Button
    Friend WithEvents ColumnHeaderActive As System.Windows.Forms.ColumnHeader
    Friend WithEvents CheckBoxActive As System.Windows.Forms.CheckBox
End Class
