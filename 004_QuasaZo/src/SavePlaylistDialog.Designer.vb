<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SavePlaylistDialog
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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SavePlaylistDialog))
      Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
      Me.ButtonOK = New System.Windows.Forms.Button
      Me.ButtonCancel = New System.Windows.Forms.Button
      Me.MonthCalendarDate = New System.Windows.Forms.MonthCalendar
      Me.DateTimePickerTime = New System.Windows.Forms.DateTimePicker
      Me.LabelDirections = New System.Windows.Forms.Label
      Me.TextBoxPlaylistName = New System.Windows.Forms.TextBox
      Me.LabelPlaylistName = New System.Windows.Forms.Label
      Me.LabelDate = New System.Windows.Forms.Label
      Me.LabelTime = New System.Windows.Forms.Label
      Me.TableLayoutPanel1.SuspendLayout()
      Me.SuspendLayout()
      '
      'TableLayoutPanel1
      '
      Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.TableLayoutPanel1.ColumnCount = 2
      Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
      Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
      Me.TableLayoutPanel1.Controls.Add(Me.ButtonOK, 0, 0)
      Me.TableLayoutPanel1.Controls.Add(Me.ButtonCancel, 1, 0)
      Me.TableLayoutPanel1.Location = New System.Drawing.Point(323, 232)
      Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
      Me.TableLayoutPanel1.RowCount = 1
      Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
      Me.TableLayoutPanel1.Size = New System.Drawing.Size(170, 29)
      Me.TableLayoutPanel1.TabIndex = 0
      '
      'ButtonOK
      '
      Me.ButtonOK.Anchor = System.Windows.Forms.AnchorStyles.None
      Me.ButtonOK.Location = New System.Drawing.Point(3, 3)
      Me.ButtonOK.Name = "ButtonOK"
      Me.ButtonOK.Size = New System.Drawing.Size(78, 23)
      Me.ButtonOK.TabIndex = 0
      Me.ButtonOK.Text = "OK"
      '
      'ButtonCancel
      '
      Me.ButtonCancel.Anchor = System.Windows.Forms.AnchorStyles.None
      Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.ButtonCancel.Location = New System.Drawing.Point(88, 3)
      Me.ButtonCancel.Name = "ButtonCancel"
      Me.ButtonCancel.Size = New System.Drawing.Size(78, 23)
      Me.ButtonCancel.TabIndex = 1
      Me.ButtonCancel.Text = "Cancel"
      '
      'MonthCalendarDate
      '
      Me.MonthCalendarDate.Location = New System.Drawing.Point(56, 54)
      Me.MonthCalendarDate.Name = "MonthCalendar1"
      Me.MonthCalendarDate.TabIndex = 1
      '
      'DateTimePickerTime
      '
      Me.DateTimePickerTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.DateTimePickerTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
      Me.DateTimePickerTime.Location = New System.Drawing.Point(383, 54)
      Me.DateTimePickerTime.Name = "DateTimePicker1"
      Me.DateTimePickerTime.ShowUpDown = True
      Me.DateTimePickerTime.Size = New System.Drawing.Size(107, 23)
      Me.DateTimePickerTime.TabIndex = 3
      '
      'LabelDirections
      '
      Me.LabelDirections.AutoSize = True
      Me.LabelDirections.Location = New System.Drawing.Point(13, 19)
      Me.LabelDirections.Name = "LabelDirections"
      Me.LabelDirections.Size = New System.Drawing.Size(444, 15)
      Me.LabelDirections.TabIndex = 4
      Me.LabelDirections.Text = "Select date and time for playlist. Time will be rounded down to the last whole ho" & _
          "ur."
      '
      'TextBoxPlaylistName
      '
      Me.TextBoxPlaylistName.BackColor = System.Drawing.SystemColors.Window
      Me.TextBoxPlaylistName.Location = New System.Drawing.Point(383, 193)
      Me.TextBoxPlaylistName.Name = "TextBoxPlaylistName"
      Me.TextBoxPlaylistName.ReadOnly = True
      Me.TextBoxPlaylistName.Size = New System.Drawing.Size(112, 23)
      Me.TextBoxPlaylistName.TabIndex = 5
      '
      'LabelPlaylistName
      '
      Me.LabelPlaylistName.AutoSize = True
      Me.LabelPlaylistName.Location = New System.Drawing.Point(295, 196)
      Me.LabelPlaylistName.Name = "LabelPlaylistName"
      Me.LabelPlaylistName.Size = New System.Drawing.Size(79, 15)
      Me.LabelPlaylistName.TabIndex = 6
      Me.LabelPlaylistName.Text = "Playlist Name"
      '
      'LabelDate
      '
      Me.LabelDate.AutoSize = True
      Me.LabelDate.Location = New System.Drawing.Point(13, 60)
      Me.LabelDate.Name = "LabelDate"
      Me.LabelDate.Size = New System.Drawing.Size(31, 15)
      Me.LabelDate.TabIndex = 7
      Me.LabelDate.Text = "Date"
      '
      'LabelTime
      '
      Me.LabelTime.AutoSize = True
      Me.LabelTime.Location = New System.Drawing.Point(343, 60)
      Me.LabelTime.Name = "LabelTime"
      Me.LabelTime.Size = New System.Drawing.Size(34, 15)
      Me.LabelTime.TabIndex = 8
      Me.LabelTime.Text = "Time"
      '
      'SavePlaylistDialog
      '
      Me.AcceptButton = Me.ButtonOK
      Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
      Me.CancelButton = Me.ButtonCancel
      Me.ClientSize = New System.Drawing.Size(507, 279)
      Me.Controls.Add(Me.LabelTime)
      Me.Controls.Add(Me.LabelDate)
      Me.Controls.Add(Me.LabelPlaylistName)
      Me.Controls.Add(Me.TextBoxPlaylistName)
      Me.Controls.Add(Me.LabelDirections)
      Me.Controls.Add(Me.DateTimePickerTime)
      Me.Controls.Add(Me.MonthCalendarDate)
      Me.Controls.Add(Me.TableLayoutPanel1)
      Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "SavePlaylistDialog"
      Me.ShowInTaskbar = False
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
      Me.Text = "Save Playlist Dialog"
      Me.TableLayoutPanel1.ResumeLayout(False)
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
   Friend WithEvents ButtonOK As System.Windows.Forms.Button
   Friend WithEvents ButtonCancel As System.Windows.Forms.Button
   Friend WithEvents MonthCalendarDate As System.Windows.Forms.MonthCalendar
   Friend WithEvents DateTimePickerTime As System.Windows.Forms.DateTimePicker
   Friend WithEvents LabelDirections As System.Windows.Forms.Label
   Friend WithEvents TextBoxPlaylistName As System.Windows.Forms.TextBox
   Friend WithEvents LabelPlaylistName As System.Windows.Forms.Label
   Friend WithEvents LabelDate As System.Windows.Forms.Label
   Friend WithEvents LabelTime As System.Windows.Forms.Label
End Class
