<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ManageCategories
    Inherits TaskPanelBase

    'Component overrides dispose to clean up the component list.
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

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.LabelSummary = New System.Windows.Forms.Label
        Me.LabelSeparator = New System.Windows.Forms.Label
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.PictureBoxPanel = New System.Windows.Forms.PictureBox
        Me.TextBoxColorValue = New System.Windows.Forms.TextBox
        Me.LabelColorValue = New System.Windows.Forms.Label
        Me.LabelIconIndex = New System.Windows.Forms.Label
        Me.PictureBoxIcon = New System.Windows.Forms.PictureBox
        Me.LabelSelectIcon = New System.Windows.Forms.Label
        Me.LabelTextColor = New System.Windows.Forms.Label
        Me.TextBoxTextColorText = New System.Windows.Forms.TextBox
        Me.NumericUpDownArtistMinimumRepeatInterval = New System.Windows.Forms.NumericUpDown
        Me.LabelArtistMinimumRepeatInterval = New System.Windows.Forms.Label
        Me.LabelArtistSelection = New System.Windows.Forms.Label
        Me.ComboBoxArtistSelectionMethod = New System.Windows.Forms.ComboBox
        Me.NumericUpDownMinimumRepeatInterval = New System.Windows.Forms.NumericUpDown
        Me.LabelMinimumRepeatInterval = New System.Windows.Forms.Label
        Me.LabelSelectionMethod = New System.Windows.Forms.Label
        Me.ComboBoxSelectionMethod = New System.Windows.Forms.ComboBox
        Me.ButtonAverageTime = New System.Windows.Forms.Button
        Me.LabelAverageTime = New System.Windows.Forms.Label
        Me.TextBoxAverageTime = New System.Windows.Forms.TextBox
        Me.ButtonBrowse = New System.Windows.Forms.Button
        Me.LabelFileCount = New System.Windows.Forms.Label
        Me.TextBoxFileCount = New System.Windows.Forms.TextBox
        Me.LabelFolder = New System.Windows.Forms.Label
        Me.TextBoxFolder = New System.Windows.Forms.TextBox
        Me.LabelDescription = New System.Windows.Forms.Label
        Me.TextBoxDescription = New System.Windows.Forms.TextBox
        Me.LabelCategoryName = New System.Windows.Forms.Label
        Me.TextBoxCategoryName = New System.Windows.Forms.TextBox
        Me.ButtonAverageTimeAllCategories = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonSave = New System.Windows.Forms.Button
        Me.ButtonDeleteCategory = New System.Windows.Forms.Button
        Me.ListViewCategories = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.LabelCategoryList = New System.Windows.Forms.Label
        Me.LabelInstructions = New System.Windows.Forms.Label
        Me.ButtonClear = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.TimerEnable = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.StatusLabelMessage = New System.Windows.Forms.ToolStripStatusLabel
        Me.ProgressBarStatus = New System.Windows.Forms.ToolStripProgressBar
        Me.TimerClear = New System.Windows.Forms.Timer(Me.components)
        Me.IconPicker1 = New IconPicker
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonResetLastSelectedFile = New System.Windows.Forms.Button
        Me.NumericUpDownLastSelectedFileIndex = New System.Windows.Forms.NumericUpDown
        Me.LabelLastSelectedFileIndex = New System.Windows.Forms.Label
        Me.ColorPicker1 = New ColorPicker
        Me.LabelMustSave = New System.Windows.Forms.Label
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownArtistMinimumRepeatInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownMinimumRepeatInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.NumericUpDownLastSelectedFileIndex, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LabelSummary.Size = New System.Drawing.Size(177, 17)
        Me.LabelSummary.TabIndex = 42
        Me.LabelSummary.Text = "Manage existing categories"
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
        Me.LabelSeparator.TabIndex = 41
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelTitle.Location = New System.Drawing.Point(87, 32)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(183, 25)
        Me.LabelTitle.TabIndex = 43
        Me.LabelTitle.Text = "Manage Categories"
        '
        'PictureBoxPanel
        '
        Me.PictureBoxPanel.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPanel.Image = Global.QuasaZo.My.Resources.Resources.Categories_48x48
        Me.PictureBoxPanel.Location = New System.Drawing.Point(22, 20)
        Me.PictureBoxPanel.Name = "PictureBoxPanel"
        Me.PictureBoxPanel.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxPanel.TabIndex = 18
        Me.PictureBoxPanel.TabStop = False
        '
        'TextBoxColorValue
        '
        Me.TextBoxColorValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxColorValue.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxColorValue.Location = New System.Drawing.Point(502, 401)
        Me.TextBoxColorValue.Name = "TextBoxColorValue"
        Me.TextBoxColorValue.ReadOnly = True
        Me.TextBoxColorValue.Size = New System.Drawing.Size(72, 23)
        Me.TextBoxColorValue.TabIndex = 28
        Me.TextBoxColorValue.Text = "#FF000000"
        Me.TextBoxColorValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBoxColorValue, "Hexidecimal ARGB value of this color.")
        '
        'LabelColorValue
        '
        Me.LabelColorValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelColorValue.AutoSize = True
        Me.LabelColorValue.Location = New System.Drawing.Point(460, 405)
        Me.LabelColorValue.Name = "LabelColorValue"
        Me.LabelColorValue.Size = New System.Drawing.Size(36, 15)
        Me.LabelColorValue.TabIndex = 27
        Me.LabelColorValue.Text = "Value"
        '
        'LabelIconIndex
        '
        Me.LabelIconIndex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelIconIndex.AutoSize = True
        Me.LabelIconIndex.Location = New System.Drawing.Point(275, 487)
        Me.LabelIconIndex.Name = "LabelIconIndex"
        Me.LabelIconIndex.Size = New System.Drawing.Size(70, 15)
        Me.LabelIconIndex.TabIndex = 33
        Me.LabelIconIndex.Text = "Icon Index 0"
        Me.ToolTip1.SetToolTip(Me.LabelIconIndex, "Index for this icon.")
        '
        'PictureBoxIcon
        '
        Me.PictureBoxIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxIcon.Location = New System.Drawing.Point(339, 457)
        Me.PictureBoxIcon.Name = "PictureBoxIcon"
        Me.PictureBoxIcon.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxIcon.TabIndex = 90
        Me.PictureBoxIcon.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxIcon, "Icon displayed for this category.")
        '
        'LabelSelectIcon
        '
        Me.LabelSelectIcon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSelectIcon.AutoSize = True
        Me.LabelSelectIcon.Location = New System.Drawing.Point(297, 430)
        Me.LabelSelectIcon.Name = "LabelSelectIcon"
        Me.LabelSelectIcon.Size = New System.Drawing.Size(64, 15)
        Me.LabelSelectIcon.TabIndex = 30
        Me.LabelSelectIcon.Text = "Select &Icon"
        '
        'LabelTextColor
        '
        Me.LabelTextColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTextColor.AutoSize = True
        Me.LabelTextColor.Location = New System.Drawing.Point(300, 405)
        Me.LabelTextColor.Name = "LabelTextColor"
        Me.LabelTextColor.Size = New System.Drawing.Size(61, 15)
        Me.LabelTextColor.TabIndex = 24
        Me.LabelTextColor.Text = "Text Color"
        '
        'TextBoxTextColorText
        '
        Me.TextBoxTextColorText.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxTextColorText.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxTextColorText.Location = New System.Drawing.Point(367, 401)
        Me.TextBoxTextColorText.Name = "TextBoxTextColorText"
        Me.TextBoxTextColorText.ReadOnly = True
        Me.TextBoxTextColorText.Size = New System.Drawing.Size(82, 23)
        Me.TextBoxTextColorText.TabIndex = 25
        Me.TextBoxTextColorText.Text = "Text Sample"
        Me.TextBoxTextColorText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBoxTextColorText, "Color of text.")
        '
        'NumericUpDownArtistMinimumRepeatInterval
        '
        Me.NumericUpDownArtistMinimumRepeatInterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownArtistMinimumRepeatInterval.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumericUpDownArtistMinimumRepeatInterval.Enabled = False
        Me.NumericUpDownArtistMinimumRepeatInterval.Location = New System.Drawing.Point(667, 343)
        Me.NumericUpDownArtistMinimumRepeatInterval.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownArtistMinimumRepeatInterval.Name = "NumericUpDownArtistMinimumRepeatInterval"
        Me.NumericUpDownArtistMinimumRepeatInterval.Size = New System.Drawing.Size(62, 23)
        Me.NumericUpDownArtistMinimumRepeatInterval.TabIndex = 20
        Me.NumericUpDownArtistMinimumRepeatInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.NumericUpDownArtistMinimumRepeatInterval, "Set the minimum hours before an artist is repeated.")
        Me.NumericUpDownArtistMinimumRepeatInterval.Visible = False
        '
        'LabelArtistMinimumRepeatInterval
        '
        Me.LabelArtistMinimumRepeatInterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelArtistMinimumRepeatInterval.AutoSize = True
        Me.LabelArtistMinimumRepeatInterval.Location = New System.Drawing.Point(520, 347)
        Me.LabelArtistMinimumRepeatInterval.Name = "LabelArtistMinimumRepeatInterval"
        Me.LabelArtistMinimumRepeatInterval.Size = New System.Drawing.Size(141, 15)
        Me.LabelArtistMinimumRepeatInterval.TabIndex = 19
        Me.LabelArtistMinimumRepeatInterval.Text = "Minimum &Repeat Interval"
        Me.LabelArtistMinimumRepeatInterval.Visible = False
        '
        'LabelArtistSelection
        '
        Me.LabelArtistSelection.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelArtistSelection.AutoSize = True
        Me.LabelArtistSelection.Location = New System.Drawing.Point(275, 347)
        Me.LabelArtistSelection.Name = "LabelArtistSelection"
        Me.LabelArtistSelection.Size = New System.Drawing.Size(86, 15)
        Me.LabelArtistSelection.TabIndex = 17
        Me.LabelArtistSelection.Text = "&Artist Selection"
        '
        'ComboBoxArtistSelectionMethod
        '
        Me.ComboBoxArtistSelectionMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxArtistSelectionMethod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxArtistSelectionMethod.FormattingEnabled = True
        Me.ComboBoxArtistSelectionMethod.Location = New System.Drawing.Point(367, 343)
        Me.ComboBoxArtistSelectionMethod.Name = "ComboBoxArtistSelectionMethod"
        Me.ComboBoxArtistSelectionMethod.Size = New System.Drawing.Size(140, 23)
        Me.ComboBoxArtistSelectionMethod.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.ComboBoxArtistSelectionMethod, "Change artist selection method.")
        '
        'NumericUpDownMinimumRepeatInterval
        '
        Me.NumericUpDownMinimumRepeatInterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownMinimumRepeatInterval.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumericUpDownMinimumRepeatInterval.Enabled = False
        Me.NumericUpDownMinimumRepeatInterval.Location = New System.Drawing.Point(667, 314)
        Me.NumericUpDownMinimumRepeatInterval.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownMinimumRepeatInterval.Name = "NumericUpDownMinimumRepeatInterval"
        Me.NumericUpDownMinimumRepeatInterval.Size = New System.Drawing.Size(62, 23)
        Me.NumericUpDownMinimumRepeatInterval.TabIndex = 16
        Me.NumericUpDownMinimumRepeatInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.NumericUpDownMinimumRepeatInterval, "Set minimum hours before a selection is repeated.")
        Me.NumericUpDownMinimumRepeatInterval.Visible = False
        '
        'LabelMinimumRepeatInterval
        '
        Me.LabelMinimumRepeatInterval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMinimumRepeatInterval.AutoSize = True
        Me.LabelMinimumRepeatInterval.Location = New System.Drawing.Point(520, 318)
        Me.LabelMinimumRepeatInterval.Name = "LabelMinimumRepeatInterval"
        Me.LabelMinimumRepeatInterval.Size = New System.Drawing.Size(141, 15)
        Me.LabelMinimumRepeatInterval.TabIndex = 15
        Me.LabelMinimumRepeatInterval.Text = "&Minimum Repeat Interval"
        Me.LabelMinimumRepeatInterval.Visible = False
        '
        'LabelSelectionMethod
        '
        Me.LabelSelectionMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSelectionMethod.AutoSize = True
        Me.LabelSelectionMethod.Location = New System.Drawing.Point(261, 318)
        Me.LabelSelectionMethod.Name = "LabelSelectionMethod"
        Me.LabelSelectionMethod.Size = New System.Drawing.Size(100, 15)
        Me.LabelSelectionMethod.TabIndex = 13
        Me.LabelSelectionMethod.Text = "&Selection Method"
        '
        'ComboBoxSelectionMethod
        '
        Me.ComboBoxSelectionMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSelectionMethod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxSelectionMethod.FormattingEnabled = True
        Me.ComboBoxSelectionMethod.Location = New System.Drawing.Point(367, 314)
        Me.ComboBoxSelectionMethod.Name = "ComboBoxSelectionMethod"
        Me.ComboBoxSelectionMethod.Size = New System.Drawing.Size(140, 23)
        Me.ComboBoxSelectionMethod.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.ComboBoxSelectionMethod, "Change the selection method.")
        '
        'ButtonAverageTime
        '
        Me.ButtonAverageTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAverageTime.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAverageTime.Location = New System.Drawing.Point(654, 284)
        Me.ButtonAverageTime.Name = "ButtonAverageTime"
        Me.ButtonAverageTime.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAverageTime.TabIndex = 12
        Me.ButtonAverageTime.Text = "&Average"
        Me.ToolTip1.SetToolTip(Me.ButtonAverageTime, "Compute the average time for this category.")
        Me.ButtonAverageTime.UseVisualStyleBackColor = True
        '
        'LabelAverageTime
        '
        Me.LabelAverageTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelAverageTime.AutoSize = True
        Me.LabelAverageTime.Location = New System.Drawing.Point(481, 288)
        Me.LabelAverageTime.Name = "LabelAverageTime"
        Me.LabelAverageTime.Size = New System.Drawing.Size(80, 15)
        Me.LabelAverageTime.TabIndex = 10
        Me.LabelAverageTime.Text = "Average Time"
        '
        'TextBoxAverageTime
        '
        Me.TextBoxAverageTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxAverageTime.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAverageTime.Location = New System.Drawing.Point(567, 285)
        Me.TextBoxAverageTime.Name = "TextBoxAverageTime"
        Me.TextBoxAverageTime.ReadOnly = True
        Me.TextBoxAverageTime.Size = New System.Drawing.Size(72, 23)
        Me.TextBoxAverageTime.TabIndex = 11
        Me.TextBoxAverageTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBoxAverageTime, "Average time for all sound files in this category.")
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBrowse.Location = New System.Drawing.Point(654, 255)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(75, 23)
        Me.ButtonBrowse.TabIndex = 7
        Me.ButtonBrowse.Text = "&Browse"
        Me.ToolTip1.SetToolTip(Me.ButtonBrowse, "Change this category's sound file folder.")
        Me.ButtonBrowse.UseVisualStyleBackColor = True
        '
        'LabelFileCount
        '
        Me.LabelFileCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelFileCount.AutoSize = True
        Me.LabelFileCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFileCount.Location = New System.Drawing.Point(300, 288)
        Me.LabelFileCount.Name = "LabelFileCount"
        Me.LabelFileCount.Size = New System.Drawing.Size(61, 15)
        Me.LabelFileCount.TabIndex = 8
        Me.LabelFileCount.Text = "File Count"
        '
        'TextBoxFileCount
        '
        Me.TextBoxFileCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFileCount.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFileCount.Location = New System.Drawing.Point(367, 285)
        Me.TextBoxFileCount.Name = "TextBoxFileCount"
        Me.TextBoxFileCount.ReadOnly = True
        Me.TextBoxFileCount.Size = New System.Drawing.Size(72, 23)
        Me.TextBoxFileCount.TabIndex = 9
        Me.TextBoxFileCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBoxFileCount, "Total number of sound files in this folder.")
        '
        'LabelFolder
        '
        Me.LabelFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelFolder.AutoSize = True
        Me.LabelFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFolder.Location = New System.Drawing.Point(321, 259)
        Me.LabelFolder.Name = "LabelFolder"
        Me.LabelFolder.Size = New System.Drawing.Size(40, 15)
        Me.LabelFolder.TabIndex = 5
        Me.LabelFolder.Text = "Folder"
        '
        'TextBoxFolder
        '
        Me.TextBoxFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxFolder.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFolder.Location = New System.Drawing.Point(367, 256)
        Me.TextBoxFolder.Name = "TextBoxFolder"
        Me.TextBoxFolder.ReadOnly = True
        Me.TextBoxFolder.Size = New System.Drawing.Size(272, 23)
        Me.TextBoxFolder.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.TextBoxFolder, "Folder where this category's sound files are stored.")
        '
        'LabelDescription
        '
        Me.LabelDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDescription.AutoSize = True
        Me.LabelDescription.Location = New System.Drawing.Point(294, 230)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(67, 15)
        Me.LabelDescription.TabIndex = 3
        Me.LabelDescription.Text = "&Description"
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxDescription.Location = New System.Drawing.Point(367, 227)
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.Size = New System.Drawing.Size(362, 23)
        Me.TextBoxDescription.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.TextBoxDescription, "Description or notes for this category.")
        '
        'LabelCategoryName
        '
        Me.LabelCategoryName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCategoryName.AutoSize = True
        Me.LabelCategoryName.Location = New System.Drawing.Point(271, 201)
        Me.LabelCategoryName.Name = "LabelCategoryName"
        Me.LabelCategoryName.Size = New System.Drawing.Size(90, 15)
        Me.LabelCategoryName.TabIndex = 1
        Me.LabelCategoryName.Text = "Category &Name"
        '
        'TextBoxCategoryName
        '
        Me.TextBoxCategoryName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxCategoryName.Location = New System.Drawing.Point(367, 198)
        Me.TextBoxCategoryName.Name = "TextBoxCategoryName"
        Me.TextBoxCategoryName.Size = New System.Drawing.Size(236, 23)
        Me.TextBoxCategoryName.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TextBoxCategoryName, "Name of category. Cannot be changed for existing categories.")
        '
        'ButtonAverageTimeAllCategories
        '
        Me.ButtonAverageTimeAllCategories.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonAverageTimeAllCategories.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAverageTimeAllCategories.Enabled = False
        Me.ButtonAverageTimeAllCategories.Location = New System.Drawing.Point(278, 576)
        Me.ButtonAverageTimeAllCategories.Name = "ButtonAverageTimeAllCategories"
        Me.ButtonAverageTimeAllCategories.Size = New System.Drawing.Size(182, 23)
        Me.ButtonAverageTimeAllCategories.TabIndex = 35
        Me.ButtonAverageTimeAllCategories.Text = "Average All Category Times"
        Me.ToolTip1.SetToolTip(Me.ButtonAverageTimeAllCategories, "Average time for all categories.")
        Me.ButtonAverageTimeAllCategories.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancel.Location = New System.Drawing.Point(565, 576)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 37
        Me.ButtonCancel.Text = "&Cancel"
        Me.ToolTip1.SetToolTip(Me.ButtonCancel, "Cancel changes and restore original display.")
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonSave.Enabled = False
        Me.ButtonSave.Location = New System.Drawing.Point(654, 576)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(75, 23)
        Me.ButtonSave.TabIndex = 38
        Me.ButtonSave.Text = "&Save"
        Me.ToolTip1.SetToolTip(Me.ButtonSave, "Save changes to category file.")
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonDeleteCategory
        '
        Me.ButtonDeleteCategory.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonDeleteCategory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDeleteCategory.Enabled = False
        Me.ButtonDeleteCategory.Location = New System.Drawing.Point(474, 576)
        Me.ButtonDeleteCategory.Name = "ButtonDeleteCategory"
        Me.ButtonDeleteCategory.Size = New System.Drawing.Size(75, 23)
        Me.ButtonDeleteCategory.TabIndex = 36
        Me.ButtonDeleteCategory.Text = "D&elete"
        Me.ToolTip1.SetToolTip(Me.ButtonDeleteCategory, "Delete the selected category.")
        Me.ButtonDeleteCategory.UseVisualStyleBackColor = True
        '
        'ListViewCategories
        '
        Me.ListViewCategories.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListViewCategories.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListViewCategories.FullRowSelect = True
        Me.ListViewCategories.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewCategories.Location = New System.Drawing.Point(22, 148)
        Me.ListViewCategories.Name = "ListViewCategories"
        Me.ListViewCategories.Size = New System.Drawing.Size(231, 451)
        Me.ListViewCategories.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewCategories.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.ListViewCategories, "Select category to edit properties.")
        Me.ListViewCategories.UseCompatibleStateImageBehavior = False
        Me.ListViewCategories.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 225
        '
        'LabelCategoryList
        '
        Me.LabelCategoryList.AutoSize = True
        Me.LabelCategoryList.Location = New System.Drawing.Point(19, 125)
        Me.LabelCategoryList.Name = "LabelCategoryList"
        Me.LabelCategoryList.Size = New System.Drawing.Size(76, 15)
        Me.LabelCategoryList.TabIndex = 40
        Me.LabelCategoryList.Text = "Category List"
        '
        'LabelInstructions
        '
        Me.LabelInstructions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelInstructions.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInstructions.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelInstructions.Location = New System.Drawing.Point(275, 128)
        Me.LabelInstructions.Name = "LabelInstructions"
        Me.LabelInstructions.Size = New System.Drawing.Size(453, 65)
        Me.LabelInstructions.TabIndex = 44
        Me.LabelInstructions.Text = "Use this panel to create new categories, and manage or delete existing categories" & _
            ". Use the New Category panel to create new categories using a wizard."
        '
        'ButtonClear
        '
        Me.ButtonClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClear.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonClear.Location = New System.Drawing.Point(654, 193)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(75, 23)
        Me.ButtonClear.TabIndex = 45
        Me.ButtonClear.Text = "C&lear"
        Me.ToolTip1.SetToolTip(Me.ButtonClear, "Clear this panel. Can be used to enter new category information.")
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'TimerEnable
        '
        Me.TimerEnable.Enabled = True
        Me.TimerEnable.Interval = 500
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabelMessage, Me.ProgressBarStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 617)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(750, 22)
        Me.StatusStrip1.TabIndex = 39
        '
        'StatusLabelMessage
        '
        Me.StatusLabelMessage.Name = "StatusLabelMessage"
        Me.StatusLabelMessage.Size = New System.Drawing.Size(735, 17)
        Me.StatusLabelMessage.Spring = True
        Me.StatusLabelMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBarStatus
        '
        Me.ProgressBarStatus.AutoSize = False
        Me.ProgressBarStatus.Name = "ProgressBarStatus"
        Me.ProgressBarStatus.Size = New System.Drawing.Size(200, 16)
        Me.ProgressBarStatus.Visible = False
        '
        'TimerClear
        '
        Me.TimerClear.Interval = 10000
        '
        'IconPicker1
        '
        Me.IconPicker1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IconPicker1.LibraryPath = """CategoryIcons.dll"""
        Me.IconPicker1.Location = New System.Drawing.Point(368, 430)
        Me.IconPicker1.Name = "IconPicker1"
        Me.IconPicker1.Size = New System.Drawing.Size(361, 72)
        Me.IconPicker1.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.IconPicker1, "Click to select an icon.")
        Me.IconPicker1.ViewType = System.Windows.Forms.View.SmallIcon
        '
        'ButtonResetLastSelectedFile
        '
        Me.ButtonResetLastSelectedFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonResetLastSelectedFile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonResetLastSelectedFile.Enabled = False
        Me.ButtonResetLastSelectedFile.Location = New System.Drawing.Point(435, 372)
        Me.ButtonResetLastSelectedFile.Name = "ButtonResetLastSelectedFile"
        Me.ButtonResetLastSelectedFile.Size = New System.Drawing.Size(75, 23)
        Me.ButtonResetLastSelectedFile.TabIndex = 23
        Me.ButtonResetLastSelectedFile.Text = "R&eset"
        Me.ToolTip1.SetToolTip(Me.ButtonResetLastSelectedFile, "Reset last selected file.")
        Me.ButtonResetLastSelectedFile.UseVisualStyleBackColor = True
        '
        'NumericUpDownLastSelectedFileIndex
        '
        Me.NumericUpDownLastSelectedFileIndex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericUpDownLastSelectedFileIndex.Enabled = False
        Me.NumericUpDownLastSelectedFileIndex.Location = New System.Drawing.Point(365, 372)
        Me.NumericUpDownLastSelectedFileIndex.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDownLastSelectedFileIndex.Name = "NumericUpDownLastSelectedFileIndex"
        Me.NumericUpDownLastSelectedFileIndex.Size = New System.Drawing.Size(62, 23)
        Me.NumericUpDownLastSelectedFileIndex.TabIndex = 22
        Me.NumericUpDownLastSelectedFileIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NumericUpDownLastSelectedFileIndex.ThousandsSeparator = True
        '
        'LabelLastSelectedFileIndex
        '
        Me.LabelLastSelectedFileIndex.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelLastSelectedFileIndex.AutoSize = True
        Me.LabelLastSelectedFileIndex.Location = New System.Drawing.Point(259, 376)
        Me.LabelLastSelectedFileIndex.Name = "LabelLastSelectedFileIndex"
        Me.LabelLastSelectedFileIndex.Size = New System.Drawing.Size(96, 15)
        Me.LabelLastSelectedFileIndex.TabIndex = 21
        Me.LabelLastSelectedFileIndex.Text = "&Last Selected File"
        '
        'ColorPicker1
        '
        Me.ColorPicker1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ColorPicker1.Appearance = ColorPickerAppearance.Value
        Me.ColorPicker1.Location = New System.Drawing.Point(590, 402)
        Me.ColorPicker1.Name = "ColorPicker1"
        Me.ColorPicker1.Size = New System.Drawing.Size(138, 21)
        Me.ColorPicker1.TabIndex = 91
        '
        'LabelMustSave
        '
        Me.LabelMustSave.AutoSize = True
        Me.LabelMustSave.BackColor = System.Drawing.Color.Transparent
        Me.LabelMustSave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMustSave.ForeColor = System.Drawing.Color.Red
        Me.LabelMustSave.Location = New System.Drawing.Point(454, 76)
        Me.LabelMustSave.Name = "LabelMustSave"
        Me.LabelMustSave.Size = New System.Drawing.Size(275, 17)
        Me.LabelMustSave.TabIndex = 92
        Me.LabelMustSave.Text = "NOTE: You must save change to exit panel."
        Me.LabelMustSave.Visible = False
        '
        'ManageCategories
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.LabelMustSave)
        Me.Controls.Add(Me.ColorPicker1)
        Me.Controls.Add(Me.ButtonResetLastSelectedFile)
        Me.Controls.Add(Me.LabelLastSelectedFileIndex)
        Me.Controls.Add(Me.NumericUpDownLastSelectedFileIndex)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.LabelInstructions)
        Me.Controls.Add(Me.LabelCategoryList)
        Me.Controls.Add(Me.ListViewCategories)
        Me.Controls.Add(Me.ButtonDeleteCategory)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonAverageTimeAllCategories)
        Me.Controls.Add(Me.TextBoxColorValue)
        Me.Controls.Add(Me.LabelColorValue)
        Me.Controls.Add(Me.LabelIconIndex)
        Me.Controls.Add(Me.PictureBoxIcon)
        Me.Controls.Add(Me.LabelSelectIcon)
        Me.Controls.Add(Me.IconPicker1)
        Me.Controls.Add(Me.LabelTextColor)
        Me.Controls.Add(Me.TextBoxTextColorText)
        Me.Controls.Add(Me.NumericUpDownArtistMinimumRepeatInterval)
        Me.Controls.Add(Me.LabelArtistMinimumRepeatInterval)
        Me.Controls.Add(Me.LabelArtistSelection)
        Me.Controls.Add(Me.ComboBoxArtistSelectionMethod)
        Me.Controls.Add(Me.NumericUpDownMinimumRepeatInterval)
        Me.Controls.Add(Me.LabelMinimumRepeatInterval)
        Me.Controls.Add(Me.LabelSelectionMethod)
        Me.Controls.Add(Me.ComboBoxSelectionMethod)
        Me.Controls.Add(Me.ButtonAverageTime)
        Me.Controls.Add(Me.LabelAverageTime)
        Me.Controls.Add(Me.TextBoxAverageTime)
        Me.Controls.Add(Me.ButtonBrowse)
        Me.Controls.Add(Me.LabelFileCount)
        Me.Controls.Add(Me.TextBoxFileCount)
        Me.Controls.Add(Me.LabelFolder)
        Me.Controls.Add(Me.TextBoxFolder)
        Me.Controls.Add(Me.LabelDescription)
        Me.Controls.Add(Me.TextBoxDescription)
        Me.Controls.Add(Me.LabelCategoryName)
        Me.Controls.Add(Me.TextBoxCategoryName)
        Me.Controls.Add(Me.LabelSummary)
        Me.Controls.Add(Me.LabelSeparator)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.PictureBoxPanel)
        Me.Name = "ManageCategories"
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownArtistMinimumRepeatInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownMinimumRepeatInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.NumericUpDownLastSelectedFileIndex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents LabelSummary As System.Windows.Forms.Label
    Private WithEvents LabelSeparator As System.Windows.Forms.Label
    Private WithEvents LabelTitle As System.Windows.Forms.Label
    Private WithEvents PictureBoxPanel As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxColorValue As System.Windows.Forms.TextBox
    Friend WithEvents LabelColorValue As System.Windows.Forms.Label
    Friend WithEvents LabelIconIndex As System.Windows.Forms.Label
    Friend WithEvents PictureBoxIcon As System.Windows.Forms.PictureBox
    Friend WithEvents LabelSelectIcon As System.Windows.Forms.Label
    Friend WithEvents IconPicker1 As IconPicker
    Friend WithEvents LabelTextColor As System.Windows.Forms.Label
    Friend WithEvents TextBoxTextColorText As System.Windows.Forms.TextBox
    Friend WithEvents NumericUpDownArtistMinimumRepeatInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelArtistMinimumRepeatInterval As System.Windows.Forms.Label
    Friend WithEvents LabelArtistSelection As System.Windows.Forms.Label
    Friend WithEvents ComboBoxArtistSelectionMethod As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownMinimumRepeatInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelMinimumRepeatInterval As System.Windows.Forms.Label
    Friend WithEvents LabelSelectionMethod As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSelectionMethod As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonAverageTime As System.Windows.Forms.Button
    Friend WithEvents LabelAverageTime As System.Windows.Forms.Label
    Friend WithEvents TextBoxAverageTime As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
    Friend WithEvents LabelFileCount As System.Windows.Forms.Label
    Friend WithEvents TextBoxFileCount As System.Windows.Forms.TextBox
    Friend WithEvents LabelFolder As System.Windows.Forms.Label
    Friend WithEvents TextBoxFolder As System.Windows.Forms.TextBox
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents LabelCategoryName As System.Windows.Forms.Label
    Friend WithEvents TextBoxCategoryName As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAverageTimeAllCategories As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonDeleteCategory As System.Windows.Forms.Button
    Friend WithEvents ListViewCategories As System.Windows.Forms.ListView
    Friend WithEvents LabelCategoryList As System.Windows.Forms.Label
    Friend WithEvents LabelInstructions As System.Windows.Forms.Label
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TimerEnable As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabelMessage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TimerClear As System.Windows.Forms.Timer
    Friend WithEvents ProgressBarStatus As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents NumericUpDownLastSelectedFileIndex As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelLastSelectedFileIndex As System.Windows.Forms.Label
    Friend WithEvents ButtonResetLastSelectedFile As System.Windows.Forms.Button
    Friend WithEvents ColorPicker1 As ColorPicker
    Private WithEvents LabelMustSave As System.Windows.Forms.Label
End Class
