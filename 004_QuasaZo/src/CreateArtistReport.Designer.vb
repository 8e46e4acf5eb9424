<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateArtistReport
    Inherits TaskPanelBase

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
        Me.PanelCreateArtistReport = New System.Windows.Forms.Panel()
        Me.ExtendedRichTextBox1 = New ExtendedRichTextBox()
        Me.ToolStripReport = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonCreateReport = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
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
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.PictureBoxPanel = New System.Windows.Forms.PictureBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TimerClearStatus = New System.Windows.Forms.Timer(Me.components)
        Me.PanelCreateArtistReport.SuspendLayout()
        Me.ToolStripReport.SuspendLayout()
        Me.TableLayoutPanelDateRange.SuspendLayout()
        Me.StatusStripReport.SuspendLayout()
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.LabelSummary.Size = New System.Drawing.Size(263, 17)
        Me.LabelSummary.TabIndex = 17
        Me.LabelSummary.Text = "Analyze artist scheduling with this report"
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
        Me.LabelTitle.Size = New System.Drawing.Size(188, 25)
        Me.LabelTitle.TabIndex = 15
        Me.LabelTitle.Text = "Create Artist Report"
        '
        'PanelCreateArtistReport
        '
        Me.PanelCreateArtistReport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelCreateArtistReport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCreateArtistReport.Controls.Add(Me.ExtendedRichTextBox1)
        Me.PanelCreateArtistReport.Controls.Add(Me.ToolStripReport)
        Me.PanelCreateArtistReport.Controls.Add(Me.TableLayoutPanelDateRange)
        Me.PanelCreateArtistReport.Controls.Add(Me.StatusStripReport)
        Me.PanelCreateArtistReport.Location = New System.Drawing.Point(0, 126)
        Me.PanelCreateArtistReport.Name = "PanelCreateArtistReport"
        Me.PanelCreateArtistReport.Size = New System.Drawing.Size(750, 513)
        Me.PanelCreateArtistReport.TabIndex = 18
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
        Me.ToolStripReport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonCreateReport, Me.ToolStripSeparator1, Me.ToolStripButtonSaveAsTextFile, Me.ToolStripSeparator2, Me.ToolStripButtonSelectAll, Me.ToolStripSeparator3, Me.ToolStripButtonFont, Me.ToolStripSeparator4, Me.ToolStripButtonPrint})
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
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
        'PictureBoxPanel
        '
        Me.PictureBoxPanel.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxPanel.Image = My.Resources.Resources.Artist_48x48
        Me.PictureBoxPanel.Location = New System.Drawing.Point(22, 20)
        Me.PictureBoxPanel.Name = "PictureBoxPanel"
        Me.PictureBoxPanel.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxPanel.TabIndex = 14
        Me.PictureBoxPanel.TabStop = False
        '
        'TimerClearStatus
        '
        Me.TimerClearStatus.Interval = 5000
        '
        'CreateArtistReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.PanelCreateArtistReport)
        Me.Controls.Add(Me.LabelSummary)
        Me.Controls.Add(Me.LabelSeparator)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.PictureBoxPanel)
        Me.Name = "CreateArtistReport"
        Me.PanelCreateArtistReport.ResumeLayout(False)
        Me.PanelCreateArtistReport.PerformLayout()
        Me.ToolStripReport.ResumeLayout(False)
        Me.ToolStripReport.PerformLayout()
        Me.TableLayoutPanelDateRange.ResumeLayout(False)
        Me.TableLayoutPanelDateRange.PerformLayout()
        Me.StatusStripReport.ResumeLayout(False)
        Me.StatusStripReport.PerformLayout()
        CType(Me.PictureBoxPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents LabelSummary As Label
    Private WithEvents LabelSeparator As Label
    Private WithEvents LabelTitle As Label
    Private WithEvents PictureBoxPanel As PictureBox
    Friend WithEvents PanelCreateArtistReport As Panel
    Friend WithEvents StatusStripReport As StatusStrip
    Friend WithEvents ToolStripStatusLabelTask As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelInfo As ToolStripStatusLabel
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents ToolStripReport As ToolStrip
    Friend WithEvents TableLayoutPanelDateRange As TableLayoutPanel
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents DateTimePickerEndDate As DateTimePicker
    Friend WithEvents DateTimePickerStartDate As DateTimePicker
    Friend WithEvents LabelReportStartDate As Label
    Friend WithEvents LabelReportEndDate As Label
    Friend WithEvents ExtendedRichTextBox1 As ExtendedRichTextBox
    Friend WithEvents ToolStripButtonCreateReport As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripButtonSaveAsTextFile As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripButtonSelectAll As ToolStripButton
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripProgressBarReport As ToolStripProgressBar
    Friend WithEvents ToolStripButtonFont As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripButtonPrint As ToolStripButton
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents TimerClearStatus As Timer
End Class
