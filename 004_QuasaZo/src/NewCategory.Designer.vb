<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewCategory
    Inherits QuasaZo.TaskPanelBase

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
        Me.components = New System.ComponentModel.Container()
        Me.LabelSummary = New System.Windows.Forms.Label()
        Me.LabelSeparator = New System.Windows.Forms.Label()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.PictureBoxPanel = New System.Windows.Forms.PictureBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonNext = New System.Windows.Forms.Button()
        Me.ButtonBack = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.LabelInstructions = New System.Windows.Forms.Label()
        Me.LabelStep = New System.Windows.Forms.Label()
        Me.TextBoxCategoryName = New System.Windows.Forms.TextBox()
        Me.LabelCategoryName = New System.Windows.Forms.Label()
        Me.LabelDescription = New System.Windows.Forms.Label()
        Me.TextBoxDescription = New System.Windows.Forms.TextBox()
        Me.LabelFolder = New System.Windows.Forms.Label()
        Me.TextBoxFolder = New System.Windows.Forms.TextBox()
        Me.LabelFileCount = New System.Windows.Forms.Label()
        Me.TextBoxFileCount = New System.Windows.Forms.TextBox()
        Me.ButtonBrowse = New System.Windows.Forms.Button()
        Me.LabelAverageTime = New System.Windows.Forms.Label()
        Me.TextBoxAverageTime = New System.Windows.Forms.TextBox()
        Me.ButtonAverageTime = New System.Windows.Forms.Button()
        Me.ComboBoxSelectionMethod = New System.Windows.Forms.ComboBox()
        Me.LabelSelectionMethod = New System.Windows.Forms.Label()
        Me.LabelMinimumRepeatInterval = New System.Windows.Forms.Label()
        Me.NumericUpDownMinimumRepeatInterval = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxArtistSelectionMethod = New System.Windows.Forms.ComboBox()
        Me.LabelArtistSelection = New System.Windows.Forms.Label()
        Me.NumericUpDownArtistMinimumRepeatInterval = New System.Windows.Forms.NumericUpDown()
        Me.LabelArtistMinimumRepeatInterval = New System.Windows.Forms.Label()
        Me.LabelTextColor = New System.Windows.Forms.Label()
        Me.TextBoxTextColorText = New System.Windows.Forms.TextBox()
        Me.TextBoxTextColorSolid = New System.Windows.Forms.TextBox()
        Me.IconPicker1 = New IconPicker()
        Me.ProgressBarAverageTime = New System.Windows.Forms.ProgressBar()
        Me.LabelAveragingTime = New System.Windows.Forms.Label()
        Me.LabelSelectIcon = New System.Windows.Forms.Label()
        Me.PictureBoxIcon = New System.Windows.Forms.PictureBox()
        Me.LabelCategoryIcon = New System.Windows.Forms.Label()
        Me.LabelIconIndex = New System.Windows.Forms.Label()
        Me.LabelColorValue = New System.Windows.Forms.Label()
        Me.TextBoxColorValue = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBoxUseBalloonTips = New System.Windows.Forms.CheckBox()
        Me.PictureBoxCategoryName = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDescription = New System.Windows.Forms.PictureBox()
        Me.PictureBoxBrowseFolder = New System.Windows.Forms.PictureBox()
        Me.PictureBoxAverageTime = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSelectionMethod = New System.Windows.Forms.PictureBox()
        Me.PictureBoxArtistSelection = New System.Windows.Forms.PictureBox()
        Me.PictureBoxTextColor = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSelectIcon = New System.Windows.Forms.PictureBox()
        Me.PictureBoxSave = New System.Windows.Forms.PictureBox()
        Me.ButtonNextEditCategoryName = New System.Windows.Forms.Button()
        Me.ButtonNextSelectFolder = New System.Windows.Forms.Button()
        Me.ButtonNextEnterDescription = New System.Windows.Forms.Button()
        Me.ButtonNextAverageTime = New System.Windows.Forms.Button()
        Me.ButtonNextChooseSelectionMethod = New System.Windows.Forms.Button()
        Me.ButtonNextChooseArtistSelection = New System.Windows.Forms.Button()
        Me.ButtonNextSelectTextColor = New System.Windows.Forms.Button()
        Me.ButtonNextSelectIcon = New System.Windows.Forms.Button()
        Me.LabelResults = New System.Windows.Forms.Label()
        Me.ColorPicker1 = New ColorPicker()
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.NumericUpDownMinimumRepeatInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownArtistMinimumRepeatInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCategoryName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBrowseFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxAverageTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSelectionMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxArtistSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxTextColor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSelectIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxSave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelSummary
        '
        Me.LabelSummary.AutoSize = True
        Me.LabelSummary.BackColor = System.Drawing.Color.Transparent
        Me.LabelSummary.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSummary.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelSummary.Location = New System.Drawing.Point(85, 76)
        Me.LabelSummary.Name = "LabelSummary"
        Me.LabelSummary.Size = New System.Drawing.Size(137, 17)
        Me.LabelSummary.TabIndex = 35
        Me.LabelSummary.Text = "Create new category."
        '
        'LabelSeparator
        '
        Me.LabelSeparator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSeparator.BackColor = System.Drawing.Color.Black
        Me.LabelSeparator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSeparator.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.LabelSeparator.Location = New System.Drawing.Point(85, 98)
        Me.LabelSeparator.Name = "LabelSeparator"
        Me.LabelSeparator.Size = New System.Drawing.Size(642, 3)
        Me.LabelSeparator.TabIndex = 34
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelTitle.Location = New System.Drawing.Point(85, 32)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(138, 25)
        Me.LabelTitle.TabIndex = 36
        Me.LabelTitle.Text = "New Category"
        '
        'PictureBoxPanel
        '
        Me.PictureBoxPanel.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPanel.Image = My.Resources.Categories_48x48
        Me.PictureBoxPanel.Location = New System.Drawing.Point(20, 20)
        Me.PictureBoxPanel.Name = "PictureBoxPanel"
        Me.PictureBoxPanel.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxPanel.TabIndex = 22
        Me.PictureBoxPanel.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonNext, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonBack, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonCancel, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(491, 493)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(231, 30)
        Me.TableLayoutPanel1.TabIndex = 15
        '
        'ButtonNext
        '
        Me.ButtonNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonNext.Location = New System.Drawing.Point(153, 3)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNext.TabIndex = 2
        Me.ButtonNext.Text = "&Start"
        Me.ButtonNext.UseVisualStyleBackColor = True
        '
        'ButtonBack
        '
        Me.ButtonBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBack.Enabled = False
        Me.ButtonBack.Location = New System.Drawing.Point(78, 3)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.Size = New System.Drawing.Size(69, 23)
        Me.ButtonBack.TabIndex = 1
        Me.ButtonBack.Text = "< &Back"
        Me.ButtonBack.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCancel.Enabled = False
        Me.ButtonCancel.Location = New System.Drawing.Point(3, 3)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(69, 23)
        Me.ButtonCancel.TabIndex = 0
        Me.ButtonCancel.Text = "&Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'LabelInstructions
        '
        Me.LabelInstructions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelInstructions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelInstructions.Location = New System.Drawing.Point(82, 523)
        Me.LabelInstructions.Name = "LabelInstructions"
        Me.LabelInstructions.Size = New System.Drawing.Size(386, 86)
        Me.LabelInstructions.TabIndex = 14
        '
        'LabelStep
        '
        Me.LabelStep.AutoEllipsis = True
        Me.LabelStep.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStep.ForeColor = System.Drawing.Color.Red
        Me.LabelStep.Location = New System.Drawing.Point(82, 498)
        Me.LabelStep.Name = "LabelStep"
        Me.LabelStep.Size = New System.Drawing.Size(406, 20)
        Me.LabelStep.TabIndex = 15
        Me.LabelStep.Text = "Press Start to begin --------------------------------------->"
        '
        'TextBoxCategoryName
        '
        Me.TextBoxCategoryName.Enabled = False
        Me.TextBoxCategoryName.Location = New System.Drawing.Point(189, 117)
        Me.TextBoxCategoryName.Name = "TextBoxCategoryName"
        Me.TextBoxCategoryName.Size = New System.Drawing.Size(432, 23)
        Me.TextBoxCategoryName.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TextBoxCategoryName, "Name for category. Cannot contain characters not legal in a file name.")
        '
        'LabelCategoryName
        '
        Me.LabelCategoryName.AutoSize = True
        Me.LabelCategoryName.Location = New System.Drawing.Point(93, 120)
        Me.LabelCategoryName.Name = "LabelCategoryName"
        Me.LabelCategoryName.Size = New System.Drawing.Size(90, 15)
        Me.LabelCategoryName.TabIndex = 0
        Me.LabelCategoryName.Text = "Category &Name"
        '
        'LabelDescription
        '
        Me.LabelDescription.AutoSize = True
        Me.LabelDescription.Location = New System.Drawing.Point(116, 149)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(67, 15)
        Me.LabelDescription.TabIndex = 2
        Me.LabelDescription.Text = "&Description"
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Enabled = False
        Me.TextBoxDescription.Location = New System.Drawing.Point(189, 146)
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.Size = New System.Drawing.Size(432, 23)
        Me.TextBoxDescription.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TextBoxDescription, "Description or notes for this category.")
        '
        'LabelFolder
        '
        Me.LabelFolder.AutoSize = True
        Me.LabelFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFolder.Location = New System.Drawing.Point(143, 178)
        Me.LabelFolder.Name = "LabelFolder"
        Me.LabelFolder.Size = New System.Drawing.Size(40, 15)
        Me.LabelFolder.TabIndex = 33
        Me.LabelFolder.Text = "Folder"
        '
        'TextBoxFolder
        '
        Me.TextBoxFolder.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFolder.Enabled = False
        Me.TextBoxFolder.Location = New System.Drawing.Point(189, 175)
        Me.TextBoxFolder.Name = "TextBoxFolder"
        Me.TextBoxFolder.ReadOnly = True
        Me.TextBoxFolder.Size = New System.Drawing.Size(351, 23)
        Me.TextBoxFolder.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.TextBoxFolder, "Use Browse button to change Folder.")
        '
        'LabelFileCount
        '
        Me.LabelFileCount.AutoSize = True
        Me.LabelFileCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFileCount.Location = New System.Drawing.Point(122, 207)
        Me.LabelFileCount.Name = "LabelFileCount"
        Me.LabelFileCount.Size = New System.Drawing.Size(61, 15)
        Me.LabelFileCount.TabIndex = 23
        Me.LabelFileCount.Text = "File Count"
        '
        'TextBoxFileCount
        '
        Me.TextBoxFileCount.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxFileCount.Enabled = False
        Me.TextBoxFileCount.Location = New System.Drawing.Point(189, 204)
        Me.TextBoxFileCount.Name = "TextBoxFileCount"
        Me.TextBoxFileCount.ReadOnly = True
        Me.TextBoxFileCount.Size = New System.Drawing.Size(109, 23)
        Me.TextBoxFileCount.TabIndex = 31
        Me.TextBoxFileCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBoxFileCount, "Total number of sound files in this category.")
        '
        'ButtonBrowse
        '
        Me.ButtonBrowse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBrowse.Enabled = False
        Me.ButtonBrowse.Location = New System.Drawing.Point(546, 174)
        Me.ButtonBrowse.Name = "ButtonBrowse"
        Me.ButtonBrowse.Size = New System.Drawing.Size(75, 23)
        Me.ButtonBrowse.TabIndex = 4
        Me.ButtonBrowse.Text = "&Browse"
        Me.ToolTip1.SetToolTip(Me.ButtonBrowse, "Set folder for this category's sound files.")
        Me.ButtonBrowse.UseVisualStyleBackColor = True
        '
        'LabelAverageTime
        '
        Me.LabelAverageTime.AutoSize = True
        Me.LabelAverageTime.Location = New System.Drawing.Point(345, 207)
        Me.LabelAverageTime.Name = "LabelAverageTime"
        Me.LabelAverageTime.Size = New System.Drawing.Size(80, 15)
        Me.LabelAverageTime.TabIndex = 30
        Me.LabelAverageTime.Text = "Average Time"
        '
        'TextBoxAverageTime
        '
        Me.TextBoxAverageTime.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAverageTime.Enabled = False
        Me.TextBoxAverageTime.Location = New System.Drawing.Point(431, 204)
        Me.TextBoxAverageTime.Name = "TextBoxAverageTime"
        Me.TextBoxAverageTime.ReadOnly = True
        Me.TextBoxAverageTime.Size = New System.Drawing.Size(109, 23)
        Me.TextBoxAverageTime.TabIndex = 29
        Me.TextBoxAverageTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.TextBoxAverageTime, "Average time for all sound files in this category.")
        '
        'ButtonAverageTime
        '
        Me.ButtonAverageTime.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonAverageTime.Enabled = False
        Me.ButtonAverageTime.Location = New System.Drawing.Point(546, 203)
        Me.ButtonAverageTime.Name = "ButtonAverageTime"
        Me.ButtonAverageTime.Size = New System.Drawing.Size(75, 23)
        Me.ButtonAverageTime.TabIndex = 5
        Me.ButtonAverageTime.Text = "&Average"
        Me.ToolTip1.SetToolTip(Me.ButtonAverageTime, "Calculate average time for sound files in this category.")
        Me.ButtonAverageTime.UseVisualStyleBackColor = True
        '
        'ComboBoxSelectionMethod
        '
        Me.ComboBoxSelectionMethod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxSelectionMethod.Enabled = False
        Me.ComboBoxSelectionMethod.FormattingEnabled = True
        Me.ComboBoxSelectionMethod.Location = New System.Drawing.Point(189, 233)
        Me.ComboBoxSelectionMethod.Name = "ComboBoxSelectionMethod"
        Me.ComboBoxSelectionMethod.Size = New System.Drawing.Size(153, 23)
        Me.ComboBoxSelectionMethod.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.ComboBoxSelectionMethod, "Change selection method.")
        '
        'LabelSelectionMethod
        '
        Me.LabelSelectionMethod.AutoSize = True
        Me.LabelSelectionMethod.Location = New System.Drawing.Point(83, 236)
        Me.LabelSelectionMethod.Name = "LabelSelectionMethod"
        Me.LabelSelectionMethod.Size = New System.Drawing.Size(100, 15)
        Me.LabelSelectionMethod.TabIndex = 22
        Me.LabelSelectionMethod.Text = "&Selection Method"
        '
        'LabelMinimumRepeatInterval
        '
        Me.LabelMinimumRepeatInterval.AutoSize = True
        Me.LabelMinimumRepeatInterval.Location = New System.Drawing.Point(451, 235)
        Me.LabelMinimumRepeatInterval.Name = "LabelMinimumRepeatInterval"
        Me.LabelMinimumRepeatInterval.Size = New System.Drawing.Size(141, 15)
        Me.LabelMinimumRepeatInterval.TabIndex = 7
        Me.LabelMinimumRepeatInterval.Text = "&Minimum Repeat Interval"
        Me.LabelMinimumRepeatInterval.Visible = False
        '
        'NumericUpDownMinimumRepeatInterval
        '
        Me.NumericUpDownMinimumRepeatInterval.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumericUpDownMinimumRepeatInterval.Enabled = False
        Me.NumericUpDownMinimumRepeatInterval.Location = New System.Drawing.Point(601, 233)
        Me.NumericUpDownMinimumRepeatInterval.Name = "NumericUpDownMinimumRepeatInterval"
        Me.NumericUpDownMinimumRepeatInterval.Size = New System.Drawing.Size(42, 23)
        Me.NumericUpDownMinimumRepeatInterval.TabIndex = 8
        Me.NumericUpDownMinimumRepeatInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.NumericUpDownMinimumRepeatInterval, "Mimimum hours before a selection is repeated.")
        Me.NumericUpDownMinimumRepeatInterval.Visible = False
        '
        'ComboBoxArtistSelectionMethod
        '
        Me.ComboBoxArtistSelectionMethod.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxArtistSelectionMethod.Enabled = False
        Me.ComboBoxArtistSelectionMethod.FormattingEnabled = True
        Me.ComboBoxArtistSelectionMethod.Location = New System.Drawing.Point(189, 262)
        Me.ComboBoxArtistSelectionMethod.Name = "ComboBoxArtistSelectionMethod"
        Me.ComboBoxArtistSelectionMethod.Size = New System.Drawing.Size(153, 23)
        Me.ComboBoxArtistSelectionMethod.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.ComboBoxArtistSelectionMethod, "Change artist selection method.")
        '
        'LabelArtistSelection
        '
        Me.LabelArtistSelection.AutoSize = True
        Me.LabelArtistSelection.Location = New System.Drawing.Point(97, 265)
        Me.LabelArtistSelection.Name = "LabelArtistSelection"
        Me.LabelArtistSelection.Size = New System.Drawing.Size(86, 15)
        Me.LabelArtistSelection.TabIndex = 21
        Me.LabelArtistSelection.Text = "&Artist Selection"
        '
        'NumericUpDownArtistMinimumRepeatInterval
        '
        Me.NumericUpDownArtistMinimumRepeatInterval.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumericUpDownArtistMinimumRepeatInterval.Enabled = False
        Me.NumericUpDownArtistMinimumRepeatInterval.Location = New System.Drawing.Point(601, 262)
        Me.NumericUpDownArtistMinimumRepeatInterval.Name = "NumericUpDownArtistMinimumRepeatInterval"
        Me.NumericUpDownArtistMinimumRepeatInterval.Size = New System.Drawing.Size(42, 23)
        Me.NumericUpDownArtistMinimumRepeatInterval.TabIndex = 11
        Me.NumericUpDownArtistMinimumRepeatInterval.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.NumericUpDownArtistMinimumRepeatInterval, "Minimum hours before artist is repeated.")
        Me.NumericUpDownArtistMinimumRepeatInterval.Visible = False
        '
        'LabelArtistMinimumRepeatInterval
        '
        Me.LabelArtistMinimumRepeatInterval.AutoSize = True
        Me.LabelArtistMinimumRepeatInterval.Location = New System.Drawing.Point(451, 264)
        Me.LabelArtistMinimumRepeatInterval.Name = "LabelArtistMinimumRepeatInterval"
        Me.LabelArtistMinimumRepeatInterval.Size = New System.Drawing.Size(141, 15)
        Me.LabelArtistMinimumRepeatInterval.TabIndex = 10
        Me.LabelArtistMinimumRepeatInterval.Text = "Minimum &Repeat Interval"
        Me.LabelArtistMinimumRepeatInterval.Visible = False
        '
        'LabelTextColor
        '
        Me.LabelTextColor.AutoSize = True
        Me.LabelTextColor.Location = New System.Drawing.Point(122, 294)
        Me.LabelTextColor.Name = "LabelTextColor"
        Me.LabelTextColor.Size = New System.Drawing.Size(61, 15)
        Me.LabelTextColor.TabIndex = 20
        Me.LabelTextColor.Text = "Text Color"
        '
        'TextBoxTextColorText
        '
        Me.TextBoxTextColorText.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxTextColorText.Enabled = False
        Me.TextBoxTextColorText.Location = New System.Drawing.Point(189, 291)
        Me.TextBoxTextColorText.Name = "TextBoxTextColorText"
        Me.TextBoxTextColorText.ReadOnly = True
        Me.TextBoxTextColorText.Size = New System.Drawing.Size(109, 23)
        Me.TextBoxTextColorText.TabIndex = 24
        Me.TextBoxTextColorText.Text = "Text Sample"
        Me.TextBoxTextColorText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBoxTextColorText, "Color of category text.")
        '
        'TextBoxTextColorSolid
        '
        Me.TextBoxTextColorSolid.BackColor = System.Drawing.SystemColors.ControlText
        Me.TextBoxTextColorSolid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxTextColorSolid.Location = New System.Drawing.Point(304, 290)
        Me.TextBoxTextColorSolid.Name = "TextBoxTextColorSolid"
        Me.TextBoxTextColorSolid.ReadOnly = True
        Me.TextBoxTextColorSolid.Size = New System.Drawing.Size(64, 23)
        Me.TextBoxTextColorSolid.TabIndex = 26
        Me.TextBoxTextColorSolid.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'IconPicker1
        '
        Me.IconPicker1.Enabled = False
        Me.IconPicker1.LibraryPath = """CategoryIcons.dll"""
        Me.IconPicker1.Location = New System.Drawing.Point(189, 330)
        Me.IconPicker1.Name = "IconPicker1"
        Me.IconPicker1.Size = New System.Drawing.Size(432, 62)
        Me.IconPicker1.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.IconPicker1, "Click to select an icon.")
        Me.IconPicker1.ViewType = System.Windows.Forms.View.SmallIcon
        '
        'ProgressBarAverageTime
        '
        Me.ProgressBarAverageTime.Location = New System.Drawing.Point(85, 461)
        Me.ProgressBarAverageTime.Name = "ProgressBarAverageTime"
        Me.ProgressBarAverageTime.Size = New System.Drawing.Size(637, 23)
        Me.ProgressBarAverageTime.TabIndex = 16
        Me.ProgressBarAverageTime.Visible = False
        '
        'LabelAveragingTime
        '
        Me.LabelAveragingTime.AutoSize = True
        Me.LabelAveragingTime.Location = New System.Drawing.Point(83, 439)
        Me.LabelAveragingTime.Name = "LabelAveragingTime"
        Me.LabelAveragingTime.Size = New System.Drawing.Size(91, 15)
        Me.LabelAveragingTime.TabIndex = 17
        Me.LabelAveragingTime.Text = "Averaging Time"
        Me.LabelAveragingTime.Visible = False
        '
        'LabelSelectIcon
        '
        Me.LabelSelectIcon.AutoSize = True
        Me.LabelSelectIcon.Location = New System.Drawing.Point(119, 330)
        Me.LabelSelectIcon.Name = "LabelSelectIcon"
        Me.LabelSelectIcon.Size = New System.Drawing.Size(64, 15)
        Me.LabelSelectIcon.TabIndex = 19
        Me.LabelSelectIcon.Text = "Select &Icon"
        '
        'PictureBoxIcon
        '
        Me.PictureBoxIcon.Location = New System.Drawing.Point(189, 398)
        Me.PictureBoxIcon.Name = "PictureBoxIcon"
        Me.PictureBoxIcon.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxIcon.TabIndex = 57
        Me.PictureBoxIcon.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxIcon, "Icon displayed for this category.")
        '
        'LabelCategoryIcon
        '
        Me.LabelCategoryIcon.AutoSize = True
        Me.LabelCategoryIcon.Location = New System.Drawing.Point(102, 398)
        Me.LabelCategoryIcon.Name = "LabelCategoryIcon"
        Me.LabelCategoryIcon.Size = New System.Drawing.Size(81, 15)
        Me.LabelCategoryIcon.TabIndex = 18
        Me.LabelCategoryIcon.Text = "Category Icon"
        '
        'LabelIconIndex
        '
        Me.LabelIconIndex.AutoSize = True
        Me.LabelIconIndex.Location = New System.Drawing.Point(221, 398)
        Me.LabelIconIndex.Name = "LabelIconIndex"
        Me.LabelIconIndex.Size = New System.Drawing.Size(70, 15)
        Me.LabelIconIndex.TabIndex = 25
        Me.LabelIconIndex.Text = "Icon Index 0"
        Me.ToolTip1.SetToolTip(Me.LabelIconIndex, "Index for this category's icon.")
        '
        'LabelColorValue
        '
        Me.LabelColorValue.AutoSize = True
        Me.LabelColorValue.Location = New System.Drawing.Point(374, 295)
        Me.LabelColorValue.Name = "LabelColorValue"
        Me.LabelColorValue.Size = New System.Drawing.Size(36, 15)
        Me.LabelColorValue.TabIndex = 27
        Me.LabelColorValue.Text = "Value"
        '
        'TextBoxColorValue
        '
        Me.TextBoxColorValue.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxColorValue.Enabled = False
        Me.TextBoxColorValue.Location = New System.Drawing.Point(416, 291)
        Me.TextBoxColorValue.Name = "TextBoxColorValue"
        Me.TextBoxColorValue.ReadOnly = True
        Me.TextBoxColorValue.Size = New System.Drawing.Size(72, 23)
        Me.TextBoxColorValue.TabIndex = 28
        Me.TextBoxColorValue.Text = "#FF000000"
        Me.TextBoxColorValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextBoxColorValue, "Hexidecimal ARGB value of category color.")
        '
        'CheckBoxUseBalloonTips
        '
        Me.CheckBoxUseBalloonTips.AutoSize = True
        Me.CheckBoxUseBalloonTips.Location = New System.Drawing.Point(491, 544)
        Me.CheckBoxUseBalloonTips.Name = "CheckBoxUseBalloonTips"
        Me.CheckBoxUseBalloonTips.Size = New System.Drawing.Size(123, 19)
        Me.CheckBoxUseBalloonTips.TabIndex = 58
        Me.CheckBoxUseBalloonTips.Text = "Show Ball&oon Tips"
        Me.CheckBoxUseBalloonTips.UseVisualStyleBackColor = True
        '
        'PictureBoxCategoryName
        '
        Me.PictureBoxCategoryName.Image = My.Resources.Green
        Me.PictureBoxCategoryName.Location = New System.Drawing.Point(627, 120)
        Me.PictureBoxCategoryName.Name = "PictureBoxCategoryName"
        Me.PictureBoxCategoryName.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxCategoryName.TabIndex = 59
        Me.PictureBoxCategoryName.TabStop = False
        Me.PictureBoxCategoryName.Visible = False
        '
        'PictureBoxDescription
        '
        Me.PictureBoxDescription.Image = My.Resources.Green
        Me.PictureBoxDescription.Location = New System.Drawing.Point(627, 149)
        Me.PictureBoxDescription.Name = "PictureBoxDescription"
        Me.PictureBoxDescription.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxDescription.TabIndex = 60
        Me.PictureBoxDescription.TabStop = False
        Me.PictureBoxDescription.Visible = False
        '
        'PictureBoxBrowseFolder
        '
        Me.PictureBoxBrowseFolder.Image = My.Resources.Green
        Me.PictureBoxBrowseFolder.Location = New System.Drawing.Point(627, 177)
        Me.PictureBoxBrowseFolder.Name = "PictureBoxBrowseFolder"
        Me.PictureBoxBrowseFolder.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxBrowseFolder.TabIndex = 61
        Me.PictureBoxBrowseFolder.TabStop = False
        Me.PictureBoxBrowseFolder.Visible = False
        '
        'PictureBoxAverageTime
        '
        Me.PictureBoxAverageTime.Image = My.Resources.Green
        Me.PictureBoxAverageTime.Location = New System.Drawing.Point(627, 206)
        Me.PictureBoxAverageTime.Name = "PictureBoxAverageTime"
        Me.PictureBoxAverageTime.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxAverageTime.TabIndex = 62
        Me.PictureBoxAverageTime.TabStop = False
        Me.PictureBoxAverageTime.Visible = False
        '
        'PictureBoxSelectionMethod
        '
        Me.PictureBoxSelectionMethod.Image = My.Resources.Green
        Me.PictureBoxSelectionMethod.Location = New System.Drawing.Point(348, 236)
        Me.PictureBoxSelectionMethod.Name = "PictureBoxSelectionMethod"
        Me.PictureBoxSelectionMethod.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxSelectionMethod.TabIndex = 63
        Me.PictureBoxSelectionMethod.TabStop = False
        Me.PictureBoxSelectionMethod.Visible = False
        '
        'PictureBoxArtistSelection
        '
        Me.PictureBoxArtistSelection.Image = My.Resources.Green
        Me.PictureBoxArtistSelection.Location = New System.Drawing.Point(348, 265)
        Me.PictureBoxArtistSelection.Name = "PictureBoxArtistSelection"
        Me.PictureBoxArtistSelection.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxArtistSelection.TabIndex = 64
        Me.PictureBoxArtistSelection.TabStop = False
        Me.PictureBoxArtistSelection.Visible = False
        '
        'PictureBoxTextColor
        '
        Me.PictureBoxTextColor.Image = My.Resources.Green
        Me.PictureBoxTextColor.Location = New System.Drawing.Point(627, 294)
        Me.PictureBoxTextColor.Name = "PictureBoxTextColor"
        Me.PictureBoxTextColor.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxTextColor.TabIndex = 65
        Me.PictureBoxTextColor.TabStop = False
        Me.PictureBoxTextColor.Visible = False
        '
        'PictureBoxSelectIcon
        '
        Me.PictureBoxSelectIcon.Image = My.Resources.Green
        Me.PictureBoxSelectIcon.Location = New System.Drawing.Point(630, 372)
        Me.PictureBoxSelectIcon.Name = "PictureBoxSelectIcon"
        Me.PictureBoxSelectIcon.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxSelectIcon.TabIndex = 66
        Me.PictureBoxSelectIcon.TabStop = False
        Me.PictureBoxSelectIcon.Visible = False
        '
        'PictureBoxSave
        '
        Me.PictureBoxSave.Image = My.Resources.Green
        Me.PictureBoxSave.Location = New System.Drawing.Point(674, 529)
        Me.PictureBoxSave.Name = "PictureBoxSave"
        Me.PictureBoxSave.Size = New System.Drawing.Size(16, 16)
        Me.PictureBoxSave.TabIndex = 67
        Me.PictureBoxSave.TabStop = False
        Me.PictureBoxSave.Visible = False
        '
        'ButtonNextEditCategoryName
        '
        Me.ButtonNextEditCategoryName.Location = New System.Drawing.Point(652, 116)
        Me.ButtonNextEditCategoryName.Name = "ButtonNextEditCategoryName"
        Me.ButtonNextEditCategoryName.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNextEditCategoryName.TabIndex = 68
        Me.ButtonNextEditCategoryName.Text = "Next >"
        Me.ButtonNextEditCategoryName.UseVisualStyleBackColor = True
        Me.ButtonNextEditCategoryName.Visible = False
        '
        'ButtonNextSelectFolder
        '
        Me.ButtonNextSelectFolder.Location = New System.Drawing.Point(652, 174)
        Me.ButtonNextSelectFolder.Name = "ButtonNextSelectFolder"
        Me.ButtonNextSelectFolder.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNextSelectFolder.TabIndex = 69
        Me.ButtonNextSelectFolder.Text = "Next >"
        Me.ButtonNextSelectFolder.UseVisualStyleBackColor = True
        Me.ButtonNextSelectFolder.Visible = False
        '
        'ButtonNextEnterDescription
        '
        Me.ButtonNextEnterDescription.Location = New System.Drawing.Point(652, 145)
        Me.ButtonNextEnterDescription.Name = "ButtonNextEnterDescription"
        Me.ButtonNextEnterDescription.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNextEnterDescription.TabIndex = 70
        Me.ButtonNextEnterDescription.Text = "Next >"
        Me.ButtonNextEnterDescription.UseVisualStyleBackColor = True
        Me.ButtonNextEnterDescription.Visible = False
        '
        'ButtonNextAverageTime
        '
        Me.ButtonNextAverageTime.Location = New System.Drawing.Point(652, 203)
        Me.ButtonNextAverageTime.Name = "ButtonNextAverageTime"
        Me.ButtonNextAverageTime.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNextAverageTime.TabIndex = 71
        Me.ButtonNextAverageTime.Text = "Next >"
        Me.ButtonNextAverageTime.UseVisualStyleBackColor = True
        Me.ButtonNextAverageTime.Visible = False
        '
        'ButtonNextChooseSelectionMethod
        '
        Me.ButtonNextChooseSelectionMethod.Location = New System.Drawing.Point(370, 232)
        Me.ButtonNextChooseSelectionMethod.Name = "ButtonNextChooseSelectionMethod"
        Me.ButtonNextChooseSelectionMethod.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNextChooseSelectionMethod.TabIndex = 72
        Me.ButtonNextChooseSelectionMethod.Text = "Next >"
        Me.ButtonNextChooseSelectionMethod.UseVisualStyleBackColor = True
        Me.ButtonNextChooseSelectionMethod.Visible = False
        '
        'ButtonNextChooseArtistSelection
        '
        Me.ButtonNextChooseArtistSelection.Location = New System.Drawing.Point(370, 261)
        Me.ButtonNextChooseArtistSelection.Name = "ButtonNextChooseArtistSelection"
        Me.ButtonNextChooseArtistSelection.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNextChooseArtistSelection.TabIndex = 73
        Me.ButtonNextChooseArtistSelection.Text = "Next >"
        Me.ButtonNextChooseArtistSelection.UseVisualStyleBackColor = True
        Me.ButtonNextChooseArtistSelection.Visible = False
        '
        'ButtonNextSelectTextColor
        '
        Me.ButtonNextSelectTextColor.Location = New System.Drawing.Point(652, 290)
        Me.ButtonNextSelectTextColor.Name = "ButtonNextSelectTextColor"
        Me.ButtonNextSelectTextColor.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNextSelectTextColor.TabIndex = 74
        Me.ButtonNextSelectTextColor.Text = "Next >"
        Me.ButtonNextSelectTextColor.UseVisualStyleBackColor = True
        Me.ButtonNextSelectTextColor.Visible = False
        '
        'ButtonNextSelectIcon
        '
        Me.ButtonNextSelectIcon.Location = New System.Drawing.Point(652, 369)
        Me.ButtonNextSelectIcon.Name = "ButtonNextSelectIcon"
        Me.ButtonNextSelectIcon.Size = New System.Drawing.Size(75, 23)
        Me.ButtonNextSelectIcon.TabIndex = 75
        Me.ButtonNextSelectIcon.Text = "Next >"
        Me.ButtonNextSelectIcon.UseVisualStyleBackColor = True
        Me.ButtonNextSelectIcon.Visible = False
        '
        'LabelResults
        '
        Me.LabelResults.AutoEllipsis = True
        Me.LabelResults.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelResults.Location = New System.Drawing.Point(235, 75)
        Me.LabelResults.Name = "LabelResults"
        Me.LabelResults.Size = New System.Drawing.Size(492, 18)
        Me.LabelResults.TabIndex = 76
        Me.LabelResults.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ColorPicker1
        '
        Me.ColorPicker1.Appearance = CType(2, ColorPickerAppearance)
        Me.ColorPicker1.Enabled = False
        Me.ColorPicker1.Location = New System.Drawing.Point(494, 292)
        Me.ColorPicker1.Name = "ColorPicker1"
        Me.ColorPicker1.Size = New System.Drawing.Size(127, 21)
        Me.ColorPicker1.TabIndex = 77
        '
        'NewCategory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.ColorPicker1)
        Me.Controls.Add(Me.LabelResults)
        Me.Controls.Add(Me.ButtonNextSelectIcon)
        Me.Controls.Add(Me.ButtonNextSelectTextColor)
        Me.Controls.Add(Me.ButtonNextChooseArtistSelection)
        Me.Controls.Add(Me.ButtonNextChooseSelectionMethod)
        Me.Controls.Add(Me.ButtonNextAverageTime)
        Me.Controls.Add(Me.ButtonNextEnterDescription)
        Me.Controls.Add(Me.ButtonNextSelectFolder)
        Me.Controls.Add(Me.ButtonNextEditCategoryName)
        Me.Controls.Add(Me.PictureBoxSave)
        Me.Controls.Add(Me.PictureBoxSelectIcon)
        Me.Controls.Add(Me.PictureBoxTextColor)
        Me.Controls.Add(Me.PictureBoxArtistSelection)
        Me.Controls.Add(Me.PictureBoxSelectionMethod)
        Me.Controls.Add(Me.PictureBoxAverageTime)
        Me.Controls.Add(Me.PictureBoxBrowseFolder)
        Me.Controls.Add(Me.PictureBoxDescription)
        Me.Controls.Add(Me.PictureBoxCategoryName)
        Me.Controls.Add(Me.CheckBoxUseBalloonTips)
        Me.Controls.Add(Me.TextBoxColorValue)
        Me.Controls.Add(Me.LabelColorValue)
        Me.Controls.Add(Me.LabelIconIndex)
        Me.Controls.Add(Me.LabelCategoryIcon)
        Me.Controls.Add(Me.PictureBoxIcon)
        Me.Controls.Add(Me.LabelSelectIcon)
        Me.Controls.Add(Me.LabelAveragingTime)
        Me.Controls.Add(Me.ProgressBarAverageTime)
        Me.Controls.Add(Me.IconPicker1)
        Me.Controls.Add(Me.TextBoxTextColorSolid)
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
        Me.Controls.Add(Me.LabelStep)
        Me.Controls.Add(Me.LabelInstructions)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.LabelSummary)
        Me.Controls.Add(Me.LabelSeparator)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.PictureBoxPanel)
        Me.Name = "NewCategory"
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.NumericUpDownMinimumRepeatInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownArtistMinimumRepeatInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCategoryName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBrowseFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxAverageTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSelectionMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxArtistSelection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxTextColor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSelectIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxSave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents LabelSummary As System.Windows.Forms.Label
    Private WithEvents LabelSeparator As System.Windows.Forms.Label
    Private WithEvents LabelTitle As System.Windows.Forms.Label
    Private WithEvents PictureBoxPanel As System.Windows.Forms.PictureBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonBack As System.Windows.Forms.Button
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents LabelInstructions As System.Windows.Forms.Label
    Friend WithEvents LabelStep As System.Windows.Forms.Label
    Friend WithEvents TextBoxCategoryName As System.Windows.Forms.TextBox
    Friend WithEvents LabelCategoryName As System.Windows.Forms.Label
    Friend WithEvents LabelDescription As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents LabelFolder As System.Windows.Forms.Label
    Friend WithEvents TextBoxFolder As System.Windows.Forms.TextBox
    Friend WithEvents LabelFileCount As System.Windows.Forms.Label
    Friend WithEvents TextBoxFileCount As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBrowse As System.Windows.Forms.Button
    Friend WithEvents LabelAverageTime As System.Windows.Forms.Label
    Friend WithEvents TextBoxAverageTime As System.Windows.Forms.TextBox
    Friend WithEvents ButtonAverageTime As System.Windows.Forms.Button
    Friend WithEvents ComboBoxSelectionMethod As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSelectionMethod As System.Windows.Forms.Label
    Friend WithEvents LabelMinimumRepeatInterval As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownMinimumRepeatInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxArtistSelectionMethod As System.Windows.Forms.ComboBox
    Friend WithEvents LabelArtistSelection As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownArtistMinimumRepeatInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelArtistMinimumRepeatInterval As System.Windows.Forms.Label
    Friend WithEvents LabelTextColor As System.Windows.Forms.Label
    Friend WithEvents TextBoxTextColorText As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxTextColorSolid As System.Windows.Forms.TextBox
    Friend WithEvents IconPicker1 As IconPicker
    Friend WithEvents ProgressBarAverageTime As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelAveragingTime As System.Windows.Forms.Label
    Friend WithEvents LabelSelectIcon As System.Windows.Forms.Label
    Friend WithEvents PictureBoxIcon As System.Windows.Forms.PictureBox
    Friend WithEvents LabelCategoryIcon As System.Windows.Forms.Label
    Friend WithEvents LabelIconIndex As System.Windows.Forms.Label
    Friend WithEvents LabelColorValue As System.Windows.Forms.Label
    Friend WithEvents TextBoxColorValue As System.Windows.Forms.TextBox
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBoxUseBalloonTips As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBoxCategoryName As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDescription As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBrowseFolder As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxAverageTime As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSelectionMethod As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxArtistSelection As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxTextColor As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSelectIcon As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxSave As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonNextEditCategoryName As System.Windows.Forms.Button
    Friend WithEvents ButtonNextSelectFolder As System.Windows.Forms.Button
    Friend WithEvents ButtonNextEnterDescription As System.Windows.Forms.Button
    Friend WithEvents ButtonNextAverageTime As System.Windows.Forms.Button
    Friend WithEvents ButtonNextChooseSelectionMethod As System.Windows.Forms.Button
    Friend WithEvents ButtonNextChooseArtistSelection As System.Windows.Forms.Button
    Friend WithEvents ButtonNextSelectTextColor As System.Windows.Forms.Button
    Friend WithEvents ButtonNextSelectIcon As System.Windows.Forms.Button
    Friend WithEvents LabelResults As System.Windows.Forms.Label
    Friend WithEvents ColorPicker1 As ColorPicker
End Class
