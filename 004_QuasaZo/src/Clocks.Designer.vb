<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class Clocks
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LabelSummary = New System.Windows.Forms.Label()
        Me.LabelSeparator = New System.Windows.Forms.Label()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.StatusStripClocks = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelFileName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextMenuStripEdit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ContextMenuInsertFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContextMenuRedo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuUndo = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TimerEstimateTime = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBoxPanel = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanelClocks = New System.Windows.Forms.TableLayoutPanel()
        Me.ListViewCategories = New System.Windows.Forms.ListView()
        Me.ColumnHeaderCategory = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderItems = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LabelCategories = New System.Windows.Forms.Label()
        Me.TableLayoutPanelEdit = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonNext = New System.Windows.Forms.Button()
        Me.TextBoxEditHeader = New System.Windows.Forms.TextBox()
        Me.ButtonBack = New System.Windows.Forms.Button()
        Me.LabelClockPreview = New System.Windows.Forms.Label()
        Me.ListViewClockPreview = New System.Windows.Forms.ListView()
        Me.ColumnHeaderSelection = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderSelectionTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderTotalTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RichTextBoxEdit = New System.Windows.Forms.RichTextBox()
        Me.LabelEditClock = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelInstructions = New System.Windows.Forms.Label()
        Me.LabelMustSave = New System.Windows.Forms.Label()
        Me.StatusStripClocks.SuspendLayout()
        Me.ContextMenuStripEdit.SuspendLayout()
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanelClocks.SuspendLayout()
        Me.TableLayoutPanelEdit.SuspendLayout()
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
        Me.LabelSummary.Size = New System.Drawing.Size(262, 17)
        Me.LabelSummary.TabIndex = 2
        Me.LabelSummary.Text = "Create and edit default and hourly clocks"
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
        Me.LabelSeparator.TabIndex = 1
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.BackColor = System.Drawing.Color.Transparent
        Me.LabelTitle.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelTitle.Location = New System.Drawing.Point(87, 32)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(69, 25)
        Me.LabelTitle.TabIndex = 3
        Me.LabelTitle.Text = "Clocks"
        '
        'StatusStripClocks
        '
        Me.StatusStripClocks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatusStripClocks.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelFileName, Me.ToolStripStatusLabelTime})
        Me.StatusStripClocks.Location = New System.Drawing.Point(0, 617)
        Me.StatusStripClocks.Name = "StatusStripClocks"
        Me.StatusStripClocks.Size = New System.Drawing.Size(750, 22)
        Me.StatusStripClocks.TabIndex = 5
        Me.StatusStripClocks.Text = "StatusStrip1"
        '
        'ToolStripStatusLabelFileName
        '
        Me.ToolStripStatusLabelFileName.AutoSize = False
        Me.ToolStripStatusLabelFileName.AutoToolTip = True
        Me.ToolStripStatusLabelFileName.Name = "ToolStripStatusLabelFileName"
        Me.ToolStripStatusLabelFileName.Size = New System.Drawing.Size(635, 17)
        Me.ToolStripStatusLabelFileName.Spring = True
        Me.ToolStripStatusLabelFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripStatusLabelTime
        '
        Me.ToolStripStatusLabelTime.AutoSize = False
        Me.ToolStripStatusLabelTime.AutoToolTip = True
        Me.ToolStripStatusLabelTime.Name = "ToolStripStatusLabelTime"
        Me.ToolStripStatusLabelTime.Size = New System.Drawing.Size(100, 17)
        Me.ToolStripStatusLabelTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ContextMenuStripEdit
        '
        Me.ContextMenuStripEdit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStripEdit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContextMenuInsertFolder, Me.ToolStripSeparator4, Me.ContextMenuCut, Me.ContextMenuCopy, Me.ContextMenuPaste, Me.ContextMenuDelete, Me.ToolStripSeparator1, Me.ContextMenuRedo, Me.ContextMenuUndo})
        Me.ContextMenuStripEdit.Name = "ContextMenuStripCategory"
        Me.ContextMenuStripEdit.Size = New System.Drawing.Size(140, 170)
        '
        'ContextMenuInsertFolder
        '
        Me.ContextMenuInsertFolder.Name = "ContextMenuInsertFolder"
        Me.ContextMenuInsertFolder.Size = New System.Drawing.Size(139, 22)
        Me.ContextMenuInsertFolder.Text = "Insert Folder"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(136, 6)
        '
        'ContextMenuCut
        '
        Me.ContextMenuCut.Image = My.Resources.Resources.Cut
        Me.ContextMenuCut.Name = "ContextMenuCut"
        Me.ContextMenuCut.Size = New System.Drawing.Size(139, 22)
        Me.ContextMenuCut.Text = "Cut"
        '
        'ContextMenuCopy
        '
        Me.ContextMenuCopy.Image = My.Resources.Resources.Copy
        Me.ContextMenuCopy.Name = "ContextMenuCopy"
        Me.ContextMenuCopy.Size = New System.Drawing.Size(139, 22)
        Me.ContextMenuCopy.Text = "Copy"
        '
        'ContextMenuPaste
        '
        Me.ContextMenuPaste.Image = My.Resources.Resources.Paste
        Me.ContextMenuPaste.Name = "ContextMenuPaste"
        Me.ContextMenuPaste.Size = New System.Drawing.Size(139, 22)
        Me.ContextMenuPaste.Text = "Paste"
        '
        'ContextMenuDelete
        '
        Me.ContextMenuDelete.Image = My.Resources.Resources.Delete
        Me.ContextMenuDelete.Name = "ContextMenuDelete"
        Me.ContextMenuDelete.Size = New System.Drawing.Size(139, 22)
        Me.ContextMenuDelete.Text = "Delete"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(136, 6)
        '
        'ContextMenuRedo
        '
        Me.ContextMenuRedo.Image = My.Resources.Resources.Redo
        Me.ContextMenuRedo.Name = "ContextMenuRedo"
        Me.ContextMenuRedo.Size = New System.Drawing.Size(139, 22)
        Me.ContextMenuRedo.Text = "Redo"
        '
        'ContextMenuUndo
        '
        Me.ContextMenuUndo.Image = My.Resources.Resources.Undo
        Me.ContextMenuUndo.Name = "ContextMenuUndo"
        Me.ContextMenuUndo.Size = New System.Drawing.Size(139, 22)
        Me.ContextMenuUndo.Text = "Undo"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TimerEstimateTime
        '
        Me.TimerEstimateTime.Interval = 1000
        '
        'PictureBoxPanel
        '
        Me.PictureBoxPanel.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPanel.Image = My.Resources.Resources.Clocks_48x48
        Me.PictureBoxPanel.Location = New System.Drawing.Point(22, 20)
        Me.PictureBoxPanel.Name = "PictureBoxPanel"
        Me.PictureBoxPanel.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxPanel.TabIndex = 18
        Me.PictureBoxPanel.TabStop = False
        '
        'TableLayoutPanelClocks
        '
        Me.TableLayoutPanelClocks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanelClocks.ColumnCount = 3
        Me.TableLayoutPanelClocks.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanelClocks.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanelClocks.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.TableLayoutPanelClocks.Controls.Add(Me.ListViewCategories, 0, 1)
        Me.TableLayoutPanelClocks.Controls.Add(Me.LabelCategories, 0, 0)
        Me.TableLayoutPanelClocks.Controls.Add(Me.TableLayoutPanelEdit, 1, 0)
        Me.TableLayoutPanelClocks.Controls.Add(Me.LabelClockPreview, 2, 0)
        Me.TableLayoutPanelClocks.Controls.Add(Me.ListViewClockPreview, 2, 1)
        Me.TableLayoutPanelClocks.Controls.Add(Me.RichTextBoxEdit, 1, 1)
        Me.TableLayoutPanelClocks.Location = New System.Drawing.Point(13, 135)
        Me.TableLayoutPanelClocks.Name = "TableLayoutPanelClocks"
        Me.TableLayoutPanelClocks.RowCount = 2
        Me.TableLayoutPanelClocks.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanelClocks.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanelClocks.Size = New System.Drawing.Size(734, 460)
        Me.TableLayoutPanelClocks.TabIndex = 6
        '
        'ListViewCategories
        '
        Me.ListViewCategories.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderCategory, Me.ColumnHeaderItems, Me.ColumnHeaderTime})
        Me.ListViewCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewCategories.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewCategories.Location = New System.Drawing.Point(3, 37)
        Me.ListViewCategories.Name = "ListViewCategories"
        Me.ListViewCategories.Size = New System.Drawing.Size(250, 420)
        Me.ListViewCategories.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewCategories.TabIndex = 0
        Me.ListViewCategories.UseCompatibleStateImageBehavior = False
        Me.ListViewCategories.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderCategory
        '
        Me.ColumnHeaderCategory.Text = "Category"
        Me.ColumnHeaderCategory.Width = 129
        '
        'ColumnHeaderItems
        '
        Me.ColumnHeaderItems.Text = "# Items"
        Me.ColumnHeaderItems.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeaderItems.Width = 52
        '
        'ColumnHeaderTime
        '
        Me.ColumnHeaderTime.Text = "Ave Time"
        Me.ColumnHeaderTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeaderTime.Width = 65
        '
        'LabelCategories
        '
        Me.LabelCategories.AutoSize = True
        Me.LabelCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelCategories.Location = New System.Drawing.Point(3, 0)
        Me.LabelCategories.Name = "LabelCategories"
        Me.LabelCategories.Size = New System.Drawing.Size(250, 34)
        Me.LabelCategories.TabIndex = 5
        Me.LabelCategories.Text = "Categories"
        Me.LabelCategories.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanelEdit
        '
        Me.TableLayoutPanelEdit.ColumnCount = 3
        Me.TableLayoutPanelEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanelEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 56.0!))
        Me.TableLayoutPanelEdit.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 22.0!))
        Me.TableLayoutPanelEdit.Controls.Add(Me.ButtonNext, 2, 0)
        Me.TableLayoutPanelEdit.Controls.Add(Me.TextBoxEditHeader, 1, 0)
        Me.TableLayoutPanelEdit.Controls.Add(Me.ButtonBack, 0, 0)
        Me.TableLayoutPanelEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanelEdit.Location = New System.Drawing.Point(259, 3)
        Me.TableLayoutPanelEdit.Name = "TableLayoutPanelEdit"
        Me.TableLayoutPanelEdit.RowCount = 1
        Me.TableLayoutPanelEdit.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelEdit.Size = New System.Drawing.Size(214, 28)
        Me.TableLayoutPanelEdit.TabIndex = 4
        '
        'ButtonNext
        '
        Me.ButtonNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonNext.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNext.Location = New System.Drawing.Point(169, 3)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.Size = New System.Drawing.Size(42, 22)
        Me.ButtonNext.TabIndex = 2
        Me.ButtonNext.Text = "Next"
        Me.ButtonNext.UseVisualStyleBackColor = True
        '
        'TextBoxEditHeader
        '
        Me.TextBoxEditHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBoxEditHeader.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxEditHeader.Location = New System.Drawing.Point(50, 3)
        Me.TextBoxEditHeader.Name = "TextBoxEditHeader"
        Me.TextBoxEditHeader.ReadOnly = True
        Me.TextBoxEditHeader.Size = New System.Drawing.Size(113, 23)
        Me.TextBoxEditHeader.TabIndex = 1
        Me.TextBoxEditHeader.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonBack
        '
        Me.ButtonBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonBack.Location = New System.Drawing.Point(3, 3)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.Size = New System.Drawing.Size(40, 22)
        Me.ButtonBack.TabIndex = 0
        Me.ButtonBack.Text = "Back"
        Me.ButtonBack.UseVisualStyleBackColor = True
        '
        'LabelClockPreview
        '
        Me.LabelClockPreview.AutoSize = True
        Me.LabelClockPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelClockPreview.Location = New System.Drawing.Point(479, 0)
        Me.LabelClockPreview.Name = "LabelClockPreview"
        Me.LabelClockPreview.Size = New System.Drawing.Size(252, 34)
        Me.LabelClockPreview.TabIndex = 3
        Me.LabelClockPreview.Text = "Clock Preview"
        Me.LabelClockPreview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListViewClockPreview
        '
        Me.ListViewClockPreview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderSelection, Me.ColumnHeaderSelectionTime, Me.ColumnHeaderTotalTime})
        Me.ListViewClockPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewClockPreview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListViewClockPreview.Location = New System.Drawing.Point(479, 37)
        Me.ListViewClockPreview.Name = "ListViewClockPreview"
        Me.ListViewClockPreview.Size = New System.Drawing.Size(252, 420)
        Me.ListViewClockPreview.TabIndex = 2
        Me.ListViewClockPreview.UseCompatibleStateImageBehavior = False
        Me.ListViewClockPreview.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderSelection
        '
        Me.ColumnHeaderSelection.Text = "Selection"
        Me.ColumnHeaderSelection.Width = 127
        '
        'ColumnHeaderSelectionTime
        '
        Me.ColumnHeaderSelectionTime.Text = "Time"
        Me.ColumnHeaderSelectionTime.Width = 50
        '
        'ColumnHeaderTotalTime
        '
        Me.ColumnHeaderTotalTime.Text = "Total Time"
        Me.ColumnHeaderTotalTime.Width = 70
        '
        'RichTextBoxEdit
        '
        Me.RichTextBoxEdit.AllowDrop = True
        Me.RichTextBoxEdit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBoxEdit.ContextMenuStrip = Me.ContextMenuStripEdit
        Me.RichTextBoxEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxEdit.Location = New System.Drawing.Point(259, 37)
        Me.RichTextBoxEdit.Name = "RichTextBoxEdit"
        Me.RichTextBoxEdit.Size = New System.Drawing.Size(214, 420)
        Me.RichTextBoxEdit.TabIndex = 1
        Me.RichTextBoxEdit.Text = ""
        '
        'LabelEditClock
        '
        Me.LabelEditClock.AutoSize = True
        Me.LabelEditClock.Location = New System.Drawing.Point(330, 117)
        Me.LabelEditClock.Name = "LabelEditClock"
        Me.LabelEditClock.Size = New System.Drawing.Size(99, 15)
        Me.LabelEditClock.TabIndex = 0
        Me.LabelEditClock.Text = "Edit/Create Clock"
        '
        'LabelInstructions
        '
        Me.LabelInstructions.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelInstructions.AutoSize = True
        Me.LabelInstructions.ForeColor = System.Drawing.Color.DimGray
        Me.LabelInstructions.Location = New System.Drawing.Point(13, 596)
        Me.LabelInstructions.Name = "LabelInstructions"
        Me.LabelInstructions.Size = New System.Drawing.Size(0, 15)
        Me.LabelInstructions.TabIndex = 4
        '
        'LabelMustSave
        '
        Me.LabelMustSave.AutoSize = True
        Me.LabelMustSave.BackColor = System.Drawing.Color.Transparent
        Me.LabelMustSave.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMustSave.ForeColor = System.Drawing.Color.Red
        Me.LabelMustSave.Location = New System.Drawing.Point(478, 76)
        Me.LabelMustSave.Name = "LabelMustSave"
        Me.LabelMustSave.Size = New System.Drawing.Size(251, 17)
        Me.LabelMustSave.TabIndex = 19
        Me.LabelMustSave.Text = "NOTE: You must save file to exit panel."
        Me.LabelMustSave.Visible = False
        '
        'Clocks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.LabelMustSave)
        Me.Controls.Add(Me.LabelInstructions)
        Me.Controls.Add(Me.LabelEditClock)
        Me.Controls.Add(Me.StatusStripClocks)
        Me.Controls.Add(Me.TableLayoutPanelClocks)
        Me.Controls.Add(Me.LabelSummary)
        Me.Controls.Add(Me.LabelSeparator)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.PictureBoxPanel)
        Me.Name = "Clocks"
        Me.StatusStripClocks.ResumeLayout(False)
        Me.StatusStripClocks.PerformLayout()
        Me.ContextMenuStripEdit.ResumeLayout(False)
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanelClocks.ResumeLayout(False)
        Me.TableLayoutPanelClocks.PerformLayout()
        Me.TableLayoutPanelEdit.ResumeLayout(False)
        Me.TableLayoutPanelEdit.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents LabelSummary As System.Windows.Forms.Label
    Private WithEvents LabelSeparator As System.Windows.Forms.Label
    Private WithEvents LabelTitle As System.Windows.Forms.Label
    Private WithEvents PictureBoxPanel As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStripClocks As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelFileName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TimerEstimateTime As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStripEdit As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuInsertFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanelClocks As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelCategories As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanelEdit As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents TextBoxEditHeader As System.Windows.Forms.TextBox
    Friend WithEvents ButtonBack As System.Windows.Forms.Button
    Friend WithEvents LabelClockPreview As System.Windows.Forms.Label
    Friend WithEvents ListViewCategories As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderCategory As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderItems As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents RichTextBoxEdit As System.Windows.Forms.RichTextBox
    Friend WithEvents ListViewClockPreview As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderSelection As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderSelectionTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderTotalTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelEditClock As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelInstructions As System.Windows.Forms.Label
    Friend WithEvents LabelMustSave As System.Windows.Forms.Label
End Class
