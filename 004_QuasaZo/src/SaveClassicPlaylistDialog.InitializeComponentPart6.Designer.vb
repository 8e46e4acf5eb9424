Partial Class SaveClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = _
            New System.ComponentModel.ComponentResourceManager(GetType(SaveClassicPlaylistDialog))
        Me.CheckBoxAll2200.Font = New System.Drawing.Font("Segoe UI", _
                                                          8.25!, _
                                                          System.Drawing.FontStyle.Regular, _
                                                          System.Drawing.GraphicsUnit.Point, _
                                                          CType(0, Byte))
        Me.CheckBoxAll2200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), _
                                                                     CType(CType(0, Byte), Integer), _
                                                                     CType(CType(0, Byte), Integer))
        Me.CheckBoxAll2200.Location = New System.Drawing.Point(11, 287)
        Me.CheckBoxAll2200.Name = "CheckBoxAll2200"
        Me.CheckBoxAll2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll2200.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll2200.TabIndex = 139
        Me.CheckBoxAll2200.TabStop = False
        Me.CheckBoxAll2200.Text = "All"
        Me.CheckBoxAll2200.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend2200
        '
        Me.CheckBoxWeekend2200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekend2200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend2200.Font = New System.Drawing.Font("Segoe UI", _
                                                              8.25!, _
                                                              System.Drawing.FontStyle.Regular, _
                                                              System.Drawing.GraphicsUnit.Point, _
                                                              CType(0, Byte))
        Me.CheckBoxWeekend2200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), _
                                                                         CType(CType(0, Byte), Integer), _
                                                                         CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend2200.Location = New System.Drawing.Point(125, 287)
        Me.CheckBoxWeekend2200.Name = "CheckBoxWeekend2200"
        Me.CheckBoxWeekend2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend2200.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend2200.TabIndex = 138
        Me.CheckBoxWeekend2200.TabStop = False
        Me.CheckBoxWeekend2200.Text = "Weekend"
        Me.CheckBoxWeekend2200.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday2200
        '
        Me.CheckBoxWeekday2200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekday2200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday2200.Font = New System.Drawing.Font("Segoe UI", _
                                                              8.25!, _
                                                              System.Drawing.FontStyle.Regular, _
                                                              System.Drawing.GraphicsUnit.Point, _
                                                              CType(0, Byte))
        Me.CheckBoxWeekday2200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), _
                                                                         CType(CType(128, Byte), Integer), _
                                                                         CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday2200.Location = New System.Drawing.Point(51, 287)
        Me.CheckBoxWeekday2200.Name = "CheckBoxWeekday2200"
        Me.CheckBoxWeekday2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday2200.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday2200.TabIndex = 137
        Me.CheckBoxWeekday2200.TabStop = False
        Me.CheckBoxWeekday2200.Text = "Weekdays"
        Me.CheckBoxWeekday2200.UseVisualStyleBackColor = False
        '
        'CheckBoxAll2300
        '
        Me.CheckBoxAll2300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxAll2300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll2300.Font = New System.Drawing.Font("Segoe UI", _
                                                          8.25!, _
                                                          System.Drawing.FontStyle.Regular, _
                                                          System.Drawing.GraphicsUnit.Point, _
                                                          CType(0, Byte))
        Me.CheckBoxAll2300.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), _
                                                                     CType(CType(0, Byte), Integer), _
                                                                     CType(CType(0, Byte), Integer))
        Me.CheckBoxAll2300.Location = New System.Drawing.Point(11, 311)
        Me.CheckBoxAll2300.Name = "CheckBoxAll2300"
        Me.CheckBoxAll2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll2300.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll2300.TabIndex = 136
        Me.CheckBoxAll2300.TabStop = False
        Me.CheckBoxAll2300.Text = "All"
        Me.CheckBoxAll2300.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend2300
        '
        Me.CheckBoxWeekend2300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekend2300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend2300.Font = New System.Drawing.Font("Segoe UI", _
                                                              8.25!, _
                                                              System.Drawing.FontStyle.Regular, _
                                                              System.Drawing.GraphicsUnit.Point, _
                                                              CType(0, Byte))
        Me.CheckBoxWeekend2300.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), _
                                                                         CType(CType(0, Byte), Integer), _
                                                                         CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend2300.Location = New System.Drawing.Point(125, 311)
        Me.CheckBoxWeekend2300.Name = "CheckBoxWeekend2300"
        Me.CheckBoxWeekend2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend2300.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend2300.TabIndex = 135
        Me.CheckBoxWeekend2300.TabStop = False
        Me.CheckBoxWeekend2300.Text = "Weekend"
        Me.CheckBoxWeekend2300.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday2300
        '
        Me.CheckBoxWeekday2300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekday2300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday2300.Font = New System.Drawing.Font("Segoe UI", _
                                                              8.25!, _
                                                              System.Drawing.FontStyle.Regular, _
                                                              System.Drawing.GraphicsUnit.Point, _
                                                              CType(0, Byte))
        Me.CheckBoxWeekday2300.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), _
                                                                         CType(CType(128, Byte), Integer), _
                                                                         CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday2300.Location = New System.Drawing.Point(51, 311)
        Me.CheckBoxWeekday2300.Name = "CheckBoxWeekday2300"
        Me.CheckBoxWeekday2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday2300.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday2300.TabIndex = 134
        Me.CheckBoxWeekday2300.TabStop = False
        Me.CheckBoxWeekday2300.Text = "Weekdays"
        Me.CheckBoxWeekday2300.UseVisualStyleBackColor = False
        '
        'LabelMonPM
        '
        Me.LabelMonPM.AutoSize = True
        Me.LabelMonPM.BackColor = System.Drawing.Color.Transparent
        Me.LabelMonPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMonPM.Font = New System.Drawing.Font("Segoe UI", _
                                                     9.0!, _
                                                     System.Drawing.FontStyle.Regular, _
                                                     System.Drawing.GraphicsUnit.Point, _
                                                     CType(0, Byte))
        Me.LabelMonPM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMonPM.Location = New System.Drawing.Point(209, 23)
        Me.LabelMonPM.Name = "LabelMonPM"
        Me.LabelMonPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelMonPM.Size = New System.Drawing.Size(32, 15)
        Me.LabelMonPM.TabIndex = 260
        Me.LabelMonPM.Text = "Mon"
        Me.LabelMonPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelTuePM
        '
        Me.LabelTuePM.AutoSize = True
        Me.LabelTuePM.BackColor = System.Drawing.Color.Transparent
        Me.LabelTuePM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTuePM.Font = New System.Drawing.Font("Segoe UI", _
                                                     9.0!, _
                                                     System.Drawing.FontStyle.Regular, _
                                                     System.Drawing.GraphicsUnit.Point, _
                                                     CType(0, Byte))
        Me.LabelTuePM.ForeColor = System.Drawing.Color.Blue
        Me.LabelTuePM.Location = New System.Drawing.Point(269, 23)
        Me.LabelTuePM.Name = "LabelTuePM"
        Me.LabelTuePM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTuePM.Size = New System.Drawing.Size(27, 15)
        Me.LabelTuePM.TabIndex = 259
        Me.LabelTuePM.Text = "Tue"
        Me.LabelTuePM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelWedPM
        '
        Me.LabelWedPM.AutoSize = True
        Me.LabelWedPM.BackColor = System.Drawing.Color.Transparent
        Me.LabelWedPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelWedPM.Font = New System.Drawing.Font("Segoe UI", _
                                                     9.0!, _
                                                     System.Drawing.FontStyle.Regular, _
                                                     System.Drawing.GraphicsUnit.Point, _
                                                     CType(0, Byte))
        Me.LabelWedPM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelWedPM.Location = New System.Drawing.Point(324, 23)
        Me.LabelWedPM.Name = "LabelWedPM"
        Me.LabelWedPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelWedPM.Size = New System.Drawing.Size(31, 15)
        Me.LabelWedPM.TabIndex = 258
        Me.LabelWedPM.Text = "Wed"
        Me.LabelWedPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelThuPM
        '
        Me.LabelThuPM.AutoSize = True
        Me.LabelThuPM.BackColor = System.Drawing.Color.Transparent
        Me.LabelThuPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelThuPM.Font = New System.Drawing.Font("Segoe UI", _
                                                     9.0!, _
                                                     System.Drawing.FontStyle.Regular, _
                                                     System.Drawing.GraphicsUnit.Point, _
                                                     CType(0, Byte))
        Me.LabelThuPM.ForeColor = System.Drawing.Color.Blue
        Me.LabelThuPM.Location = New System.Drawing.Point(378, 23)
        Me.LabelThuPM.Name = "LabelThuPM"
        Me.LabelThuPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelThuPM.Size = New System.Drawing.Size(28, 15)
        Me.LabelThuPM.TabIndex = 257
        Me.LabelThuPM.Text = "Thu"
        Me.LabelThuPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelFriPM
        '
        Me.LabelFriPM.AutoSize = True
        Me.LabelFriPM.BackColor = System.Drawing.Color.Transparent
        Me.LabelFriPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelFriPM.Font = New System.Drawing.Font("Segoe UI", _
                                                     9.0!, _
                                                     System.Drawing.FontStyle.Regular, _
                                                     System.Drawing.GraphicsUnit.Point, _
                                                     CType(0, Byte))
        Me.LabelFriPM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFriPM.Location = New System.Drawing.Point(436, 23)
        Me.LabelFriPM.Name = "LabelFriPM"
        Me.LabelFriPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelFriPM.Size = New System.Drawing.Size(20, 15)
        Me.LabelFriPM.TabIndex = 256
        Me.LabelFriPM.Text = "Fri"
        Me.LabelFriPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSatPM
        '
        Me.LabelSatPM.AutoSize = True
        Me.LabelSatPM.BackColor = System.Drawing.Color.Transparent
        Me.LabelSatPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelSatPM.Font = New System.Drawing.Font("Segoe UI", _
                                                     9.0!, _
                                                     System.Drawing.FontStyle.Regular, _
                                                     System.Drawing.GraphicsUnit.Point, _
                                                     CType(0, Byte))
        Me.LabelSatPM.ForeColor = System.Drawing.Color.Blue
        Me.LabelSatPM.Location = New System.Drawing.Point(490, 23)
        Me.LabelSatPM.Name = "LabelSatPM"
        Me.LabelSatPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSatPM.Size = New System.Drawing.Size(23, 15)
        Me.LabelSatPM.TabIndex = 255
        Me.LabelSatPM.Text = "Sat"
        Me.LabelSatPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSunPM
        '
        Me.LabelSunPM.AutoSize = True
        Me.LabelSunPM.BackColor = System.Drawing.Color.Transparent
        Me.LabelSunPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelSunPM.Font = New System.Drawing.Font("Segoe UI", _
                                                     9.0!, _
                                                     System.Drawing.FontStyle.Regular, _
                                                     System.Drawing.GraphicsUnit.Point, _
                                                     CType(0, Byte))
        Me.LabelSunPM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSunPM.Location = New System.Drawing.Point(545, 23)
        Me.LabelSunPM.Name = "LabelSunPM"
        Me.LabelSunPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSunPM.Size = New System.Drawing.Size(27, 15)
        Me.LabelSunPM.TabIndex = 254
        Me.LabelSunPM.Text = "Sun"
        Me.LabelSunPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SaveClassicPlaylistDialog
        '
        Me.AcceptButton = Me.ButtonClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(632, 457)
        Me.Controls.Add(Me.ProgressBarSavePlaylists)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonSave)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ButtonSelectAll)
        Me.Controls.Add(Me.TabControlSavePlaylists)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", _
                                          8.25!, _
                                          System.Drawing.FontStyle.Regular, _
                                          System.Drawing.GraphicsUnit.Point, _
                                          CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SaveClassicPlaylistDialog"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Save Classic Playlists"
        Me.TabControlSavePlaylists.ResumeLayout(False)
        Me.TabPageAM.ResumeLayout(False)
        Me.PanelAM.ResumeLayout(False)
        Me.PanelAM.PerformLayout()
        Me.TabPagePM.ResumeLayout(False)
        Me.PanelPM.ResumeLayout(False)
        Me.PanelPM.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
