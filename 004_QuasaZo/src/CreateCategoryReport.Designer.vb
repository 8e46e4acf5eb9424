<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateCategoryReport
    Inherits QuasaZo.TaskPanelBase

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
        Me.components = New System.ComponentModel.Container()
        Me.LabelSummary = New System.Windows.Forms.Label()
        Me.LabelSeparator = New System.Windows.Forms.Label()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.PictureBoxPanel = New System.Windows.Forms.PictureBox()
        Me.PanelCreateCategoryReport = New System.Windows.Forms.Panel()
        Me.ExtendedRichTextBox1 = New QuasaZo.ExtendedRichTextBox()
        Me.ToolStripReport = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonCreateReport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonSaveAsTextFile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonSelectAll = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonFont = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonPrint = New System.Windows.Forms.ToolStripButton()
        Me.TableLayoutPanelDateRange = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelReportEndDate = New System.Windows.Forms.Label()
        Me.DateTimePickerEndDate = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerStartDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelReportStartDate = New System.Windows.Forms.Label()
        Me.StatusStripReport = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabelTask = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabelInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBarReport = New System.Windows.Forms.ToolStripProgressBar()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TimerClearStatus = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCreateCategoryReport.SuspendLayout()
        Me.ToolStripReport.SuspendLayout()
        Me.TableLayoutPanelDateRange.SuspendLayout()
        Me.StatusStripReport.SuspendLayout()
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
        Me.LabelSummary.Size = New System.Drawing.Size(284, 17)
        Me.LabelSummary.TabIndex = 17
        Me.LabelSummary.Text = "Analyze category scheduling with this report"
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
        Me.LabelTitle.Size = New System.Drawing.Size(221, 25)
        Me.LabelTitle.TabIndex = 15
        Me.LabelTitle.Text = "Create Category Report"
        '
        'PictureBoxPanel
        '
        Me.PictureBoxPanel.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPanel.Image = My.Resources.Resources.Categories_48x48
        Me.PictureBoxPanel.Location = New System.Drawing.Point(22, 20)
        Me.PictureBoxPanel.Name = "PictureBoxPanel"
        Me.PictureBoxPanel.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxPanel.TabIndex = 14
        Me.PictureBoxPanel.TabStop = False
        '
        'PanelCreateCategoryReport
        '
        Me.PanelCreateCategoryReport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCreateCategoryReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCreateCategoryReport.Controls.Add(Me.ExtendedRichTextBox1)
        Me.PanelCreateCategoryReport.Controls.Add(Me.ToolStripReport)
        Me.PanelCreateCategoryReport.Controls.Add(Me.TableLayoutPanelDateRange)
        Me.PanelCreateCategoryReport.Controls.Add(Me.StatusStripReport)
        Me.PanelCreateCategoryReport.Location = New System.Drawing.Point(0, 126)
        Me.PanelCreateCategoryReport.Name = "PanelCreateCategoryReport"
        Me.PanelCreateCategoryReport.Size = New System.Drawing.Size(750, 513)
        Me.PanelCreateCategoryReport.TabIndex = 19
        '
        'ExtendedRichTextBox1
        '
        Me.ExtendedRichTextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.ExtendedRichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExtendedRichTextBox1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtendedRichTextBox1.Location = New System.Drawing.Point(0, 50)
        Me.ExtendedRichTextBox1.Name = "ExtendedRichTextBox1"
        Me.ExtendedRichTextBox1.ReadOnly = True
        Me.ExtendedRichTextBox1.Size = New System.Drawing.Size(748, 439)
        Me.ExtendedRichTextBox1.TabIndex = 4
        Me.ExtendedRichTextBox1.Text = ""
        '
        'ToolStripReport
        '
        Me.ToolStripReport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonCreateReport, Me.ToolStripSeparator5, Me.ToolStripButtonSaveAsTextFile, Me.ToolStripSeparator2, Me.ToolStripButtonSelectAll, Me.ToolStripSeparator3, Me.ToolStripButtonFont, Me.ToolStripSeparator4, Me.ToolStripButtonPrint})
        Me.ToolStripReport.Location = New System.Drawing.Point(0, 25)
        Me.ToolStripReport.Name = "ToolStripReport"
        Me.ToolStripReport.Size = New System.Drawing.Size(748, 25)
        Me.ToolStripReport.TabIndex = 3
        Me.ToolStripReport.Text = "ToolStrip1"
        '
        'ToolStripButtonCreateReport
        '
        Me.ToolStripButtonCreateReport.Image = My.Resources.Resources.Report3_24x24
        Me.ToolStripButtonCreateReport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonCreateReport.Name = "ToolStripButtonCreateReport"
        Me.ToolStripButtonCreateReport.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripButtonCreateReport.Text = "Create Report"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonSaveAsTextFile
        '
        Me.ToolStripButtonSaveAsTextFile.Image = My.Resources.Resources.TextFile
        Me.ToolStripButtonSaveAsTextFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSaveAsTextFile.Name = "ToolStripButtonSaveAsTextFile"
        Me.ToolStripButtonSaveAsTextFile.Size = New System.Drawing.Size(92, 22)
        Me.ToolStripButtonSaveAsTextFile.Text = "Save As Text"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonSelectAll
        '
        Me.ToolStripButtonSelectAll.Image = My.Resources.Resources.SelectAll
        Me.ToolStripButtonSelectAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonSelectAll.Name = "ToolStripButtonSelectAll"
        Me.ToolStripButtonSelectAll.Size = New System.Drawing.Size(75, 22)
        Me.ToolStripButtonSelectAll.Text = "Select All"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonFont
        '
        Me.ToolStripButtonFont.Image = My.Resources.Resources.Font_16x16
        Me.ToolStripButtonFont.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonFont.Name = "ToolStripButtonFont"
        Me.ToolStripButtonFont.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripButtonFont.Text = "Font"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButtonPrint
        '
        Me.ToolStripButtonPrint.Image = My.Resources.Resources.Printer
        Me.ToolStripButtonPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButtonPrint.Name = "ToolStripButtonPrint"
        Me.ToolStripButtonPrint.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButtonPrint.Text = "Print"
        '
        'TableLayoutPanelDateRange
        '
        Me.TableLayoutPanelDateRange.ColumnCount = 4
        Me.TableLayoutPanelDateRange.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanelDateRange.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanelDateRange.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanelDateRange.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanelDateRange.Controls.Add(Me.LabelReportEndDate, 2, 0)
        Me.TableLayoutPanelDateRange.Controls.Add(Me.DateTimePickerEndDate, 3, 0)
        Me.TableLayoutPanelDateRange.Controls.Add(Me.DateTimePickerStartDate, 1, 0)
        Me.TableLayoutPanelDateRange.Controls.Add(Me.LabelReportStartDate, 0, 0)
        Me.TableLayoutPanelDateRange.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanelDateRange.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanelDateRange.Name = "TableLayoutPanelDateRange"
        Me.TableLayoutPanelDateRange.RowCount = 1
        Me.TableLayoutPanelDateRange.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelDateRange.Size = New System.Drawing.Size(748, 25)
        Me.TableLayoutPanelDateRange.TabIndex = 2
        '
        'LabelReportEndDate
        '
        Me.LabelReportEndDate.AutoSize = True
        Me.LabelReportEndDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelReportEndDate.Location = New System.Drawing.Point(376, 0)
        Me.LabelReportEndDate.Name = "LabelReportEndDate"
        Me.LabelReportEndDate.Size = New System.Drawing.Size(143, 25)
        Me.LabelReportEndDate.TabIndex = 3
        Me.LabelReportEndDate.Text = "Report End Date"
        Me.LabelReportEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DateTimePickerEndDate
        '
        Me.DateTimePickerEndDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateTimePickerEndDate.Location = New System.Drawing.Point(525, 3)
        Me.DateTimePickerEndDate.Name = "DateTimePickerEndDate"
        Me.DateTimePickerEndDate.Size = New System.Drawing.Size(220, 23)
        Me.DateTimePickerEndDate.TabIndex = 0
        '
        'DateTimePickerStartDate
        '
        Me.DateTimePickerStartDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateTimePickerStartDate.Location = New System.Drawing.Point(152, 3)
        Me.DateTimePickerStartDate.Name = "DateTimePickerStartDate"
        Me.DateTimePickerStartDate.Size = New System.Drawing.Size(218, 23)
        Me.DateTimePickerStartDate.TabIndex = 1
        '
        'LabelReportStartDate
        '
        Me.LabelReportStartDate.AutoSize = True
        Me.LabelReportStartDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelReportStartDate.Location = New System.Drawing.Point(3, 0)
        Me.LabelReportStartDate.Name = "LabelReportStartDate"
        Me.LabelReportStartDate.Size = New System.Drawing.Size(143, 25)
        Me.LabelReportStartDate.TabIndex = 2
        Me.LabelReportStartDate.Text = "Report Start Date"
        Me.LabelReportStartDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStripReport
        '
        Me.StatusStripReport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabelTask, Me.ToolStripStatusLabelInfo, Me.ToolStripProgressBarReport})
        Me.StatusStripReport.Location = New System.Drawing.Point(0, 489)
        Me.StatusStripReport.Name = "StatusStripReport"
        Me.StatusStripReport.Size = New System.Drawing.Size(748, 22)
        Me.StatusStripReport.TabIndex = 0
        Me.StatusStripReport.Text = "StatusStrip1"
        '
        'ToolStripStatusLabelTask
        '
        Me.ToolStripStatusLabelTask.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabelTask.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripStatusLabelTask.Name = "ToolStripStatusLabelTask"
        Me.ToolStripStatusLabelTask.Size = New System.Drawing.Size(0, 17)
        Me.ToolStripStatusLabelTask.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabelInfo
        '
        Me.ToolStripStatusLabelInfo.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabelInfo.Name = "ToolStripStatusLabelInfo"
        Me.ToolStripStatusLabelInfo.Size = New System.Drawing.Size(733, 17)
        Me.ToolStripStatusLabelInfo.Spring = True
        Me.ToolStripStatusLabelInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBarReport
        '
        Me.ToolStripProgressBarReport.Name = "ToolStripProgressBarReport"
        Me.ToolStripProgressBarReport.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBarReport.Visible = False
        '
        'TimerClearStatus
        '
        Me.TimerClearStatus.Interval = 5000
        '
        'CreateCategoryReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.PanelCreateCategoryReport)
        Me.Controls.Add(Me.LabelSummary)
        Me.Controls.Add(Me.LabelSeparator)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.PictureBoxPanel)
        Me.Name = "CreateCategoryReport"
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCreateCategoryReport.ResumeLayout(False)
        Me.PanelCreateCategoryReport.PerformLayout()
        Me.ToolStripReport.ResumeLayout(False)
        Me.ToolStripReport.PerformLayout()
        Me.TableLayoutPanelDateRange.ResumeLayout(False)
        Me.TableLayoutPanelDateRange.PerformLayout()
        Me.StatusStripReport.ResumeLayout(False)
        Me.StatusStripReport.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents LabelSummary As System.Windows.Forms.Label
    Private WithEvents LabelSeparator As System.Windows.Forms.Label
    Private WithEvents LabelTitle As System.Windows.Forms.Label
    Private WithEvents PictureBoxPanel As System.Windows.Forms.PictureBox
    Friend WithEvents PanelCreateCategoryReport As System.Windows.Forms.Panel
    Friend WithEvents ExtendedRichTextBox1 As QuasaZo.ExtendedRichTextBox
    Friend WithEvents ToolStripReport As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonCreateReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSaveAsTextFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonSelectAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonFont As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanelDateRange As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelReportEndDate As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents LabelReportStartDate As System.Windows.Forms.Label
    Friend WithEvents StatusStripReport As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabelTask As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBarReport As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TimerClearStatus As System.Windows.Forms.Timer
End Class
