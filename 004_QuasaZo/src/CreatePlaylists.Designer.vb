<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreatePlaylists
    Inherits TaskPanelBase

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelSummary = New System.Windows.Forms.Label()
        Me.LabelSeparator = New System.Windows.Forms.Label()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.PictureBoxPanel = New System.Windows.Forms.PictureBox()
        Me.CheckBoxIgnoreSelectionErrors = New System.Windows.Forms.CheckBox()
        Me.ButtonCreatePlaylists = New System.Windows.Forms.Button()
        Me.ProgressBarPlaylists = New System.Windows.Forms.ProgressBar()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.LabelPlaylistTime = New System.Windows.Forms.Label()
        Me.LabelUsingClock = New System.Windows.Forms.Label()
        Me.LabelResults = New System.Windows.Forms.Label()
        Me.CheckBoxFillShortHours = New System.Windows.Forms.CheckBox()
        Me.ComboBoxCategory = New System.Windows.Forms.ComboBox()
        Me.LabelCurrentPlaylist = New System.Windows.Forms.Label()
        Me.LabelStart = New System.Windows.Forms.Label()
        Me.LabelStartTime = New System.Windows.Forms.Label()
        Me.LabelFinishTime = New System.Windows.Forms.Label()
        Me.LabelFinish = New System.Windows.Forms.Label()
        Me.LabelTotalTime = New System.Windows.Forms.Label()
        Me.LabelTotal = New System.Windows.Forms.Label()
        Me.LabelError = New System.Windows.Forms.Label()
        Me.LabelPlaylistCreationTime = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DateTimePickerStartDate = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerEndDate = New System.Windows.Forms.DateTimePicker()
        Me.CheckBoxUseTodayAsStartDate = New System.Windows.Forms.CheckBox()
        Me.ButtonClearHistory = New System.Windows.Forms.Button()
        Me.TextBoxPlaylistDays = New System.Windows.Forms.TextBox()
        Me.ButtonClearPlaylists = New System.Windows.Forms.Button()
        Me.NumericUpDownMaximumSelectionAttempts = New System.Windows.Forms.NumericUpDown()
        Me.LabelMaximumSelectionAttempts = New System.Windows.Forms.Label()
        Me.LabelMaximumArtistSelectionAttempts = New System.Windows.Forms.Label()
        Me.LabelTimeTolerance = New System.Windows.Forms.Label()
        Me.LabelPlaylistCreationOptions = New System.Windows.Forms.Label()
        Me.LabelSeparator4 = New System.Windows.Forms.Label()
        Me.LabelSeparator3 = New System.Windows.Forms.Label()
        Me.LabelStartDate = New System.Windows.Forms.Label()
        Me.LabelEndDate = New System.Windows.Forms.Label()
        Me.LabelDateRange = New System.Windows.Forms.Label()
        Me.LabelSeparator5 = New System.Windows.Forms.Label()
        Me.LabelPlaylistDays = New System.Windows.Forms.Label()
        Me.TimerClear = New System.Windows.Forms.Timer(Me.components)
        Me.CollapsibleGroupBoxAdvancedSettings = New CollapsibleGroupBox(Me.components)
        Me.NumericUpDownTimeTolerance = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownMaximumArtistSelectionAttempts = New System.Windows.Forms.NumericUpDown()
        Me.TimerClearLabels = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownMaximumSelectionAttempts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CollapsibleGroupBoxAdvancedSettings.SuspendLayout()
        CType(Me.NumericUpDownTimeTolerance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownMaximumArtistSelectionAttempts, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LabelSummary.Size = New System.Drawing.Size(102, 17)
        Me.LabelSummary.TabIndex = 36
        Me.LabelSummary.Text = "Create playlists"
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
        Me.LabelSeparator.TabIndex = 35
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelTitle.Location = New System.Drawing.Point(87, 32)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(82, 25)
        Me.LabelTitle.TabIndex = 38
        Me.LabelTitle.Text = "Playlists"
        '
        'PictureBoxPanel
        '
        Me.PictureBoxPanel.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPanel.Image = My.Resources.Resources.Playlist_48x48
        Me.PictureBoxPanel.Location = New System.Drawing.Point(22, 20)
        Me.PictureBoxPanel.Name = "PictureBoxPanel"
        Me.PictureBoxPanel.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxPanel.TabIndex = 18
        Me.PictureBoxPanel.TabStop = False
        '
        'CheckBoxIgnoreSelectionErrors
        '
        Me.CheckBoxIgnoreSelectionErrors.AutoSize = True
        Me.CheckBoxIgnoreSelectionErrors.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxIgnoreSelectionErrors.Location = New System.Drawing.Point(369, 177)
        Me.CheckBoxIgnoreSelectionErrors.Name = "CheckBoxIgnoreSelectionErrors"
        Me.CheckBoxIgnoreSelectionErrors.Size = New System.Drawing.Size(259, 19)
        Me.CheckBoxIgnoreSelectionErrors.TabIndex = 3
        Me.CheckBoxIgnoreSelectionErrors.Text = "&Ignore Selection Errors (Not Recommended)"
        Me.ToolTip1.SetToolTip(Me.CheckBoxIgnoreSelectionErrors, "Ignore errors after the specified selection or artist attemps have been exceeded")
        Me.CheckBoxIgnoreSelectionErrors.UseVisualStyleBackColor = True
        '
        'ButtonCreatePlaylists
        '
        Me.ButtonCreatePlaylists.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonCreatePlaylists.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCreatePlaylists.Location = New System.Drawing.Point(541, 599)
        Me.ButtonCreatePlaylists.Name = "ButtonCreatePlaylists"
        Me.ButtonCreatePlaylists.Size = New System.Drawing.Size(99, 23)
        Me.ButtonCreatePlaylists.TabIndex = 11
        Me.ButtonCreatePlaylists.Text = "Create &Playlists"
        Me.ToolTip1.SetToolTip(Me.ButtonCreatePlaylists, "Create playlists for the specified start date and number of days")
        Me.ButtonCreatePlaylists.UseVisualStyleBackColor = True
        '
        'ProgressBarPlaylists
        '
        Me.ProgressBarPlaylists.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarPlaylists.Location = New System.Drawing.Point(87, 555)
        Me.ProgressBarPlaylists.Maximum = 168
        Me.ProgressBarPlaylists.Name = "ProgressBarPlaylists"
        Me.ProgressBarPlaylists.Size = New System.Drawing.Size(640, 23)
        Me.ProgressBarPlaylists.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.ProgressBarPlaylists, "Shows playlist creation progress")
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancel.Enabled = False
        Me.ButtonCancel.Location = New System.Drawing.Point(650, 599)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 12
        Me.ButtonCancel.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.ButtonCancel, "Cancel playlist creation")
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'LabelPlaylistTime
        '
        Me.LabelPlaylistTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelPlaylistTime.AutoEllipsis = True
        Me.LabelPlaylistTime.ForeColor = System.Drawing.Color.Navy
        Me.LabelPlaylistTime.Location = New System.Drawing.Point(87, 529)
        Me.LabelPlaylistTime.Name = "LabelPlaylistTime"
        Me.LabelPlaylistTime.Size = New System.Drawing.Size(640, 16)
        Me.LabelPlaylistTime.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.LabelPlaylistTime, "Total time of playlist being created.")
        '
        'LabelUsingClock
        '
        Me.LabelUsingClock.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelUsingClock.AutoEllipsis = True
        Me.LabelUsingClock.Location = New System.Drawing.Point(87, 511)
        Me.LabelUsingClock.Name = "LabelUsingClock"
        Me.LabelUsingClock.Size = New System.Drawing.Size(640, 16)
        Me.LabelUsingClock.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.LabelUsingClock, "Indicates hourly clock or default clock being used")
        '
        'LabelResults
        '
        Me.LabelResults.AutoEllipsis = True
        Me.LabelResults.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelResults.Location = New System.Drawing.Point(235, 75)
        Me.LabelResults.Name = "LabelResults"
        Me.LabelResults.Size = New System.Drawing.Size(492, 18)
        Me.LabelResults.TabIndex = 37
        Me.LabelResults.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'CheckBoxFillShortHours
        '
        Me.CheckBoxFillShortHours.AutoSize = True
        Me.CheckBoxFillShortHours.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxFillShortHours.Location = New System.Drawing.Point(369, 202)
        Me.CheckBoxFillShortHours.Name = "CheckBoxFillShortHours"
        Me.CheckBoxFillShortHours.Size = New System.Drawing.Size(299, 19)
        Me.CheckBoxFillShortHours.TabIndex = 4
        Me.CheckBoxFillShortHours.Text = "&Fill Short Playlists with Selection from this Category:"
        Me.ToolTip1.SetToolTip(Me.CheckBoxFillShortHours, "Fill playlists that are shorter than one hour with specified category")
        Me.CheckBoxFillShortHours.UseVisualStyleBackColor = True
        '
        'ComboBoxCategory
        '
        Me.ComboBoxCategory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxCategory.FormattingEnabled = True
        Me.ComboBoxCategory.Location = New System.Drawing.Point(369, 227)
        Me.ComboBoxCategory.Name = "ComboBoxCategory"
        Me.ComboBoxCategory.Size = New System.Drawing.Size(301, 23)
        Me.ComboBoxCategory.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.ComboBoxCategory, "Select category to fill short playlist hours")
        '
        'LabelCurrentPlaylist
        '
        Me.LabelCurrentPlaylist.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelCurrentPlaylist.AutoEllipsis = True
        Me.LabelCurrentPlaylist.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelCurrentPlaylist.Location = New System.Drawing.Point(87, 493)
        Me.LabelCurrentPlaylist.Name = "LabelCurrentPlaylist"
        Me.LabelCurrentPlaylist.Size = New System.Drawing.Size(640, 16)
        Me.LabelCurrentPlaylist.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.LabelCurrentPlaylist, "Name and date of playlist currently being created")
        '
        'LabelStart
        '
        Me.LabelStart.AutoSize = True
        Me.LabelStart.Location = New System.Drawing.Point(86, 153)
        Me.LabelStart.Name = "LabelStart"
        Me.LabelStart.Size = New System.Drawing.Size(61, 15)
        Me.LabelStart.TabIndex = 30
        Me.LabelStart.Text = "Start Time"
        '
        'LabelStartTime
        '
        Me.LabelStartTime.Location = New System.Drawing.Point(169, 153)
        Me.LabelStartTime.Name = "LabelStartTime"
        Me.LabelStartTime.Size = New System.Drawing.Size(116, 15)
        Me.LabelStartTime.TabIndex = 25
        '
        'LabelFinishTime
        '
        Me.LabelFinishTime.Location = New System.Drawing.Point(169, 178)
        Me.LabelFinishTime.Name = "LabelFinishTime"
        Me.LabelFinishTime.Size = New System.Drawing.Size(116, 15)
        Me.LabelFinishTime.TabIndex = 26
        '
        'LabelFinish
        '
        Me.LabelFinish.AutoSize = True
        Me.LabelFinish.Location = New System.Drawing.Point(86, 178)
        Me.LabelFinish.Name = "LabelFinish"
        Me.LabelFinish.Size = New System.Drawing.Size(68, 15)
        Me.LabelFinish.TabIndex = 29
        Me.LabelFinish.Text = "Finish Time"
        '
        'LabelTotalTime
        '
        Me.LabelTotalTime.Location = New System.Drawing.Point(169, 203)
        Me.LabelTotalTime.Name = "LabelTotalTime"
        Me.LabelTotalTime.Size = New System.Drawing.Size(116, 15)
        Me.LabelTotalTime.TabIndex = 27
        '
        'LabelTotal
        '
        Me.LabelTotal.AutoSize = True
        Me.LabelTotal.Location = New System.Drawing.Point(87, 203)
        Me.LabelTotal.Name = "LabelTotal"
        Me.LabelTotal.Size = New System.Drawing.Size(64, 15)
        Me.LabelTotal.TabIndex = 28
        Me.LabelTotal.Text = "Total Time"
        '
        'LabelError
        '
        Me.LabelError.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelError.BackColor = System.Drawing.Color.Transparent
        Me.LabelError.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelError.Location = New System.Drawing.Point(87, 477)
        Me.LabelError.Name = "LabelError"
        Me.LabelError.Size = New System.Drawing.Size(583, 75)
        Me.LabelError.TabIndex = 16
        Me.LabelError.Visible = False
        '
        'LabelPlaylistCreationTime
        '
        Me.LabelPlaylistCreationTime.AutoSize = True
        Me.LabelPlaylistCreationTime.Location = New System.Drawing.Point(86, 117)
        Me.LabelPlaylistCreationTime.Name = "LabelPlaylistCreationTime"
        Me.LabelPlaylistCreationTime.Size = New System.Drawing.Size(122, 15)
        Me.LabelPlaylistCreationTime.TabIndex = 32
        Me.LabelPlaylistCreationTime.Text = "Playlist Creation Time"
        '
        'DateTimePickerStartDate
        '
        Me.DateTimePickerStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerStartDate.Location = New System.Drawing.Point(87, 451)
        Me.DateTimePickerStartDate.Name = "DateTimePickerStartDate"
        Me.DateTimePickerStartDate.Size = New System.Drawing.Size(208, 23)
        Me.DateTimePickerStartDate.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.DateTimePickerStartDate, "Start date for playlist creation.")
        '
        'DateTimePickerEndDate
        '
        Me.DateTimePickerEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DateTimePickerEndDate.Enabled = False
        Me.DateTimePickerEndDate.Location = New System.Drawing.Point(338, 451)
        Me.DateTimePickerEndDate.Name = "DateTimePickerEndDate"
        Me.DateTimePickerEndDate.Size = New System.Drawing.Size(208, 23)
        Me.DateTimePickerEndDate.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.DateTimePickerEndDate, "End date for playlist creation.")
        '
        'CheckBoxUseTodayAsStartDate
        '
        Me.CheckBoxUseTodayAsStartDate.AutoSize = True
        Me.CheckBoxUseTodayAsStartDate.Location = New System.Drawing.Point(369, 152)
        Me.CheckBoxUseTodayAsStartDate.Name = "CheckBoxUseTodayAsStartDate"
        Me.CheckBoxUseTodayAsStartDate.Size = New System.Drawing.Size(149, 19)
        Me.CheckBoxUseTodayAsStartDate.TabIndex = 2
        Me.CheckBoxUseTodayAsStartDate.Text = "&Use Today as Start Date"
        Me.ToolTip1.SetToolTip(Me.CheckBoxUseTodayAsStartDate, "Use today's date as start day")
        Me.CheckBoxUseTodayAsStartDate.UseVisualStyleBackColor = True
        '
        'ButtonClearHistory
        '
        Me.ButtonClearHistory.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearHistory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonClearHistory.Location = New System.Drawing.Point(432, 599)
        Me.ButtonClearHistory.Name = "ButtonClearHistory"
        Me.ButtonClearHistory.Size = New System.Drawing.Size(99, 23)
        Me.ButtonClearHistory.TabIndex = 10
        Me.ButtonClearHistory.Text = "Clear &History"
        Me.ToolTip1.SetToolTip(Me.ButtonClearHistory, "Clear selection and artist history")
        Me.ButtonClearHistory.UseVisualStyleBackColor = True
        '
        'TextBoxPlaylistDays
        '
        Me.TextBoxPlaylistDays.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPlaylistDays.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBoxPlaylistDays.Location = New System.Drawing.Point(588, 451)
        Me.TextBoxPlaylistDays.Name = "TextBoxPlaylistDays"
        Me.TextBoxPlaylistDays.ReadOnly = True
        Me.TextBoxPlaylistDays.Size = New System.Drawing.Size(82, 23)
        Me.TextBoxPlaylistDays.TabIndex = 22
        Me.TextBoxPlaylistDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBoxPlaylistDays, "Number of playlist days to be created")
        '
        'ButtonClearPlaylists
        '
        Me.ButtonClearPlaylists.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonClearPlaylists.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonClearPlaylists.Location = New System.Drawing.Point(323, 599)
        Me.ButtonClearPlaylists.Name = "ButtonClearPlaylists"
        Me.ButtonClearPlaylists.Size = New System.Drawing.Size(99, 23)
        Me.ButtonClearPlaylists.TabIndex = 9
        Me.ButtonClearPlaylists.Text = "Clear P&laylists"
        Me.ToolTip1.SetToolTip(Me.ButtonClearPlaylists, "Deletes all previously created playlists")
        Me.ButtonClearPlaylists.UseVisualStyleBackColor = True
        '
        'NumericUpDownMaximumSelectionAttempts
        '
        Me.NumericUpDownMaximumSelectionAttempts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumericUpDownMaximumSelectionAttempts.Location = New System.Drawing.Point(13, 29)
        Me.NumericUpDownMaximumSelectionAttempts.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDownMaximumSelectionAttempts.Name = "NumericUpDownMaximumSelectionAttempts"
        Me.NumericUpDownMaximumSelectionAttempts.Size = New System.Drawing.Size(62, 23)
        Me.NumericUpDownMaximumSelectionAttempts.TabIndex = 0
        Me.NumericUpDownMaximumSelectionAttempts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownMaximumSelectionAttempts.ThousandsSeparator = True
        Me.ToolTip1.SetToolTip(Me.NumericUpDownMaximumSelectionAttempts, "Maximum number of attempts made to schedule a selection")
        '
        'LabelMaximumSelectionAttempts
        '
        Me.LabelMaximumSelectionAttempts.AutoSize = True
        Me.LabelMaximumSelectionAttempts.Location = New System.Drawing.Point(81, 33)
        Me.LabelMaximumSelectionAttempts.Name = "LabelMaximumSelectionAttempts"
        Me.LabelMaximumSelectionAttempts.Size = New System.Drawing.Size(164, 15)
        Me.LabelMaximumSelectionAttempts.TabIndex = 3
        Me.LabelMaximumSelectionAttempts.Text = "&Maximum Selection Attempts"
        Me.ToolTip1.SetToolTip(Me.LabelMaximumSelectionAttempts, "Maximum number attempts to schedule a selection.  0 turns off this feature.")
        '
        'LabelMaximumArtistSelectionAttempts
        '
        Me.LabelMaximumArtistSelectionAttempts.AutoSize = True
        Me.LabelMaximumArtistSelectionAttempts.Location = New System.Drawing.Point(81, 62)
        Me.LabelMaximumArtistSelectionAttempts.Name = "LabelMaximumArtistSelectionAttempts"
        Me.LabelMaximumArtistSelectionAttempts.Size = New System.Drawing.Size(195, 15)
        Me.LabelMaximumArtistSelectionAttempts.TabIndex = 4
        Me.LabelMaximumArtistSelectionAttempts.Text = "Ma&ximum Artist Selection Attempts"
        Me.ToolTip1.SetToolTip(Me.LabelMaximumArtistSelectionAttempts, "Maximum number of attempts to schedule an artist 0 turns off this feature.")
        '
        'LabelTimeTolerance
        '
        Me.LabelTimeTolerance.AutoSize = True
        Me.LabelTimeTolerance.Location = New System.Drawing.Point(81, 91)
        Me.LabelTimeTolerance.Name = "LabelTimeTolerance"
        Me.LabelTimeTolerance.Size = New System.Drawing.Size(210, 15)
        Me.LabelTimeTolerance.TabIndex = 5
        Me.LabelTimeTolerance.Text = "&Time Tolerance (sec) for Last Selection"
        Me.ToolTip1.SetToolTip(Me.LabelTimeTolerance, "Maximum number of seconds past one hour for the last selection in a playlist. 0 t" & _
        "urns off this feature.")
        '
        'LabelPlaylistCreationOptions
        '
        Me.LabelPlaylistCreationOptions.AutoSize = True
        Me.LabelPlaylistCreationOptions.Location = New System.Drawing.Point(366, 117)
        Me.LabelPlaylistCreationOptions.Name = "LabelPlaylistCreationOptions"
        Me.LabelPlaylistCreationOptions.Size = New System.Drawing.Size(137, 15)
        Me.LabelPlaylistCreationOptions.TabIndex = 23
        Me.LabelPlaylistCreationOptions.Text = "Playlist Creation Options"
        '
        'LabelSeparator4
        '
        Me.LabelSeparator4.BackColor = System.Drawing.Color.Black
        Me.LabelSeparator4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSeparator4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LabelSeparator4.Location = New System.Drawing.Point(366, 138)
        Me.LabelSeparator4.Name = "LabelSeparator4"
        Me.LabelSeparator4.Size = New System.Drawing.Size(304, 3)
        Me.LabelSeparator4.TabIndex = 24
        '
        'LabelSeparator3
        '
        Me.LabelSeparator3.BackColor = System.Drawing.Color.Black
        Me.LabelSeparator3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSeparator3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LabelSeparator3.Location = New System.Drawing.Point(86, 138)
        Me.LabelSeparator3.Name = "LabelSeparator3"
        Me.LabelSeparator3.Size = New System.Drawing.Size(208, 3)
        Me.LabelSeparator3.TabIndex = 33
        '
        'LabelStartDate
        '
        Me.LabelStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelStartDate.AutoSize = True
        Me.LabelStartDate.Location = New System.Drawing.Point(86, 430)
        Me.LabelStartDate.Name = "LabelStartDate"
        Me.LabelStartDate.Size = New System.Drawing.Size(58, 15)
        Me.LabelStartDate.TabIndex = 17
        Me.LabelStartDate.Text = "&Start Date"
        '
        'LabelEndDate
        '
        Me.LabelEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelEndDate.AutoSize = True
        Me.LabelEndDate.Location = New System.Drawing.Point(338, 430)
        Me.LabelEndDate.Name = "LabelEndDate"
        Me.LabelEndDate.Size = New System.Drawing.Size(54, 15)
        Me.LabelEndDate.TabIndex = 20
        Me.LabelEndDate.Text = "&End Date"
        '
        'LabelDateRange
        '
        Me.LabelDateRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelDateRange.AutoSize = True
        Me.LabelDateRange.Location = New System.Drawing.Point(83, 398)
        Me.LabelDateRange.Name = "LabelDateRange"
        Me.LabelDateRange.Size = New System.Drawing.Size(155, 15)
        Me.LabelDateRange.TabIndex = 19
        Me.LabelDateRange.Text = "Playlist Creation Date Range"
        '
        'LabelSeparator5
        '
        Me.LabelSeparator5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelSeparator5.BackColor = System.Drawing.Color.Black
        Me.LabelSeparator5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSeparator5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LabelSeparator5.Location = New System.Drawing.Point(87, 419)
        Me.LabelSeparator5.Name = "LabelSeparator5"
        Me.LabelSeparator5.Size = New System.Drawing.Size(583, 3)
        Me.LabelSeparator5.TabIndex = 18
        '
        'LabelPlaylistDays
        '
        Me.LabelPlaylistDays.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelPlaylistDays.AutoSize = True
        Me.LabelPlaylistDays.Location = New System.Drawing.Point(588, 430)
        Me.LabelPlaylistDays.Name = "LabelPlaylistDays"
        Me.LabelPlaylistDays.Size = New System.Drawing.Size(72, 15)
        Me.LabelPlaylistDays.TabIndex = 21
        Me.LabelPlaylistDays.Text = "Playlist Days"
        '
        'TimerClear
        '
        Me.TimerClear.Enabled = True
        Me.TimerClear.Interval = 1000
        '
        'CollapsibleGroupBoxAdvancedSettings
        '
        Me.CollapsibleGroupBoxAdvancedSettings.AllowDrop = True
        Me.CollapsibleGroupBoxAdvancedSettings.Collapsed = True
        Me.CollapsibleGroupBoxAdvancedSettings.Controls.Add(Me.LabelMaximumSelectionAttempts)
        Me.CollapsibleGroupBoxAdvancedSettings.Controls.Add(Me.NumericUpDownMaximumArtistSelectionAttempts)
        Me.CollapsibleGroupBoxAdvancedSettings.Controls.Add(Me.LabelTimeTolerance)
        Me.CollapsibleGroupBoxAdvancedSettings.Controls.Add(Me.NumericUpDownTimeTolerance)
        Me.CollapsibleGroupBoxAdvancedSettings.Controls.Add(Me.NumericUpDownMaximumSelectionAttempts)
        Me.CollapsibleGroupBoxAdvancedSettings.Controls.Add(Me.LabelMaximumArtistSelectionAttempts)
        Me.CollapsibleGroupBoxAdvancedSettings.FullHeight = 120
        Me.CollapsibleGroupBoxAdvancedSettings.Location = New System.Drawing.Point(369, 257)
        Me.CollapsibleGroupBoxAdvancedSettings.Name = "CollapsibleGroupBoxAdvancedSettings"
        Me.CollapsibleGroupBoxAdvancedSettings.Size = New System.Drawing.Size(301, 25)
        Me.CollapsibleGroupBoxAdvancedSettings.TabIndex = 6
        Me.CollapsibleGroupBoxAdvancedSettings.Text = "Advanced Settings"
        '
        'NumericUpDownTimeTolerance
        '
        Me.NumericUpDownTimeTolerance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumericUpDownTimeTolerance.Location = New System.Drawing.Point(13, 87)
        Me.NumericUpDownTimeTolerance.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericUpDownTimeTolerance.Name = "NumericUpDownTimeTolerance"
        Me.NumericUpDownTimeTolerance.Size = New System.Drawing.Size(62, 23)
        Me.NumericUpDownTimeTolerance.TabIndex = 2
        Me.NumericUpDownTimeTolerance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownTimeTolerance.ThousandsSeparator = True
        '
        'NumericUpDownMaximumArtistSelectionAttempts
        '
        Me.NumericUpDownMaximumArtistSelectionAttempts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumericUpDownMaximumArtistSelectionAttempts.Location = New System.Drawing.Point(13, 58)
        Me.NumericUpDownMaximumArtistSelectionAttempts.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDownMaximumArtistSelectionAttempts.Name = "NumericUpDownMaximumArtistSelectionAttempts"
        Me.NumericUpDownMaximumArtistSelectionAttempts.Size = New System.Drawing.Size(62, 23)
        Me.NumericUpDownMaximumArtistSelectionAttempts.TabIndex = 1
        Me.NumericUpDownMaximumArtistSelectionAttempts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownMaximumArtistSelectionAttempts.ThousandsSeparator = True
        '
        'TimerClearLabels
        '
        Me.TimerClearLabels.Interval = 30000
        '
        'CreatePlaylists
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.CollapsibleGroupBoxAdvancedSettings)
        Me.Controls.Add(Me.ButtonClearPlaylists)
        Me.Controls.Add(Me.TextBoxPlaylistDays)
        Me.Controls.Add(Me.ButtonClearHistory)
        Me.Controls.Add(Me.CheckBoxUseTodayAsStartDate)
        Me.Controls.Add(Me.LabelPlaylistDays)
        Me.Controls.Add(Me.LabelDateRange)
        Me.Controls.Add(Me.LabelSeparator5)
        Me.Controls.Add(Me.DateTimePickerEndDate)
        Me.Controls.Add(Me.DateTimePickerStartDate)
        Me.Controls.Add(Me.LabelEndDate)
        Me.Controls.Add(Me.LabelStartDate)
        Me.Controls.Add(Me.LabelSeparator3)
        Me.Controls.Add(Me.LabelPlaylistCreationOptions)
        Me.Controls.Add(Me.LabelSeparator4)
        Me.Controls.Add(Me.LabelPlaylistCreationTime)
        Me.Controls.Add(Me.LabelError)
        Me.Controls.Add(Me.LabelTotalTime)
        Me.Controls.Add(Me.LabelTotal)
        Me.Controls.Add(Me.LabelFinishTime)
        Me.Controls.Add(Me.LabelFinish)
        Me.Controls.Add(Me.LabelStartTime)
        Me.Controls.Add(Me.LabelStart)
        Me.Controls.Add(Me.LabelCurrentPlaylist)
        Me.Controls.Add(Me.ComboBoxCategory)
        Me.Controls.Add(Me.CheckBoxFillShortHours)
        Me.Controls.Add(Me.LabelResults)
        Me.Controls.Add(Me.LabelUsingClock)
        Me.Controls.Add(Me.LabelPlaylistTime)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ProgressBarPlaylists)
        Me.Controls.Add(Me.ButtonCreatePlaylists)
        Me.Controls.Add(Me.CheckBoxIgnoreSelectionErrors)
        Me.Controls.Add(Me.LabelSummary)
        Me.Controls.Add(Me.LabelSeparator)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.PictureBoxPanel)
        Me.Name = "CreatePlaylists"
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownMaximumSelectionAttempts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CollapsibleGroupBoxAdvancedSettings.ResumeLayout(False)
        Me.CollapsibleGroupBoxAdvancedSettings.PerformLayout()
        CType(Me.NumericUpDownTimeTolerance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownMaximumArtistSelectionAttempts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CheckBoxIgnoreSelectionErrors As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonCreatePlaylists As System.Windows.Forms.Button
    Friend WithEvents ProgressBarPlaylists As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents LabelPlaylistTime As System.Windows.Forms.Label
    Friend WithEvents LabelUsingClock As System.Windows.Forms.Label
    Friend WithEvents LabelResults As System.Windows.Forms.Label
    Friend WithEvents CheckBoxFillShortHours As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxCategory As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCurrentPlaylist As System.Windows.Forms.Label
    Friend WithEvents LabelStart As System.Windows.Forms.Label
    Friend WithEvents LabelStartTime As System.Windows.Forms.Label
    Friend WithEvents LabelFinishTime As System.Windows.Forms.Label
    Friend WithEvents LabelFinish As System.Windows.Forms.Label
    Friend WithEvents LabelTotalTime As System.Windows.Forms.Label
    Friend WithEvents LabelTotal As System.Windows.Forms.Label
    Friend WithEvents LabelError As System.Windows.Forms.Label
    Friend WithEvents LabelPlaylistCreationTime As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelPlaylistCreationOptions As System.Windows.Forms.Label
    Private WithEvents LabelSeparator4 As System.Windows.Forms.Label
    Private WithEvents LabelSeparator3 As System.Windows.Forms.Label
    Friend WithEvents LabelStartDate As System.Windows.Forms.Label
    Friend WithEvents LabelEndDate As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelDateRange As System.Windows.Forms.Label
    Private WithEvents LabelSeparator5 As System.Windows.Forms.Label
    Friend WithEvents LabelPlaylistDays As System.Windows.Forms.Label
    Friend WithEvents CheckBoxUseTodayAsStartDate As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonClearHistory As System.Windows.Forms.Button
    Friend WithEvents TextBoxPlaylistDays As System.Windows.Forms.TextBox
    Friend WithEvents TimerClear As System.Windows.Forms.Timer
    Friend WithEvents ButtonClearPlaylists As System.Windows.Forms.Button
    Friend WithEvents CollapsibleGroupBoxAdvancedSettings As CollapsibleGroupBox
    Friend WithEvents LabelTimeTolerance As System.Windows.Forms.Label
    Friend WithEvents LabelMaximumArtistSelectionAttempts As System.Windows.Forms.Label
    Friend WithEvents LabelMaximumSelectionAttempts As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownMaximumSelectionAttempts As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownTimeTolerance As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownMaximumArtistSelectionAttempts As System.Windows.Forms.NumericUpDown
    Friend WithEvents TimerClearLabels As System.Windows.Forms.Timer
    Private WithEvents LabelSummary As System.Windows.Forms.Label
    Private WithEvents LabelSeparator As System.Windows.Forms.Label
    Private WithEvents LabelTitle As System.Windows.Forms.Label
    Private WithEvents PictureBoxPanel As System.Windows.Forms.PictureBox
End Class
