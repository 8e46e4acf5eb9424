Partial Class OpenClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Me.PanelPM.Controls.Add(Me.CheckBoxThu1900)
        Me.PanelPM.Controls.Add(Me.CheckBoxFri1900)
        Me.PanelPM.Controls.Add(Me.CheckBoxSat1900)
        Me.PanelPM.Controls.Add(Me.CheckBoxSun1900)
        Me.PanelPM.Controls.Add(Me.CheckBoxMon2000)
        Me.PanelPM.Controls.Add(Me.CheckBoxTue2000)
        Me.PanelPM.Controls.Add(Me.CheckBoxWed2000)
        Me.PanelPM.Controls.Add(Me.CheckBoxThu2000)
        Me.PanelPM.Controls.Add(Me.CheckBoxFri2000)
        Me.PanelPM.Controls.Add(Me.CheckBoxSat2000)
        Me.PanelPM.Controls.Add(Me.CheckBoxSun2000)
        Me.PanelPM.Controls.Add(Me.CheckBoxMon2100)
        Me.PanelPM.Controls.Add(Me.CheckBoxTue2100)
        Me.PanelPM.Controls.Add(Me.CheckBoxWed2100)
        Me.PanelPM.Controls.Add(Me.CheckBoxThu2100)
        Me.PanelPM.Controls.Add(Me.CheckBoxFri2100)
        Me.PanelPM.Controls.Add(Me.CheckBoxSat2100)
        Me.PanelPM.Controls.Add(Me.CheckBoxSun2100)
        Me.PanelPM.Controls.Add(Me.CheckBoxMon2200)
        Me.PanelPM.Controls.Add(Me.CheckBoxTue2200)
        Me.PanelPM.Controls.Add(Me.CheckBoxWed2200)
        Me.PanelPM.Controls.Add(Me.CheckBoxThu2200)
        Me.PanelPM.Controls.Add(Me.CheckBoxFri2200)
        Me.PanelPM.Controls.Add(Me.CheckBoxSat2200)
        Me.PanelPM.Controls.Add(Me.CheckBoxSun2200)
        Me.PanelPM.Controls.Add(Me.CheckBoxMon2300)
        Me.PanelPM.Controls.Add(Me.CheckBoxTue2300)
        Me.PanelPM.Controls.Add(Me.CheckBoxWed2300)
        Me.PanelPM.Controls.Add(Me.CheckBoxThu2300)
        Me.PanelPM.Controls.Add(Me.CheckBoxFri2300)
        Me.PanelPM.Controls.Add(Me.CheckBoxSat2300)
        Me.PanelPM.Controls.Add(Me.CheckBoxSun2300)
        Me.PanelPM.Controls.Add(Me.LabelMonPM)
        Me.PanelPM.Controls.Add(Me.LabelTuePM)
        Me.PanelPM.Controls.Add(Me.LabelWedPM)
        Me.PanelPM.Controls.Add(Me.LabelThuPM)
        Me.PanelPM.Controls.Add(Me.LabelFriPM)
        Me.PanelPM.Controls.Add(Me.LabelSatPM)
        Me.PanelPM.Controls.Add(Me.LabelSunPM)
        Me.PanelPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelPM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPM.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelPM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PanelPM.Location = New System.Drawing.Point(0, 0)
        Me.PanelPM.Name = "PanelPM"
        Me.PanelPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PanelPM.Size = New System.Drawing.Size(416, 327)
        Me.PanelPM.TabIndex = 95
        Me.PanelPM.TabStop = true
        '
        'CheckBoxMon1200
        '
        Me.CheckBoxMon1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1200.Location = New System.Drawing.Point(13, 44)
        Me.CheckBoxMon1200.Name = "CheckBoxMon1200"
        Me.CheckBoxMon1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon1200.TabIndex = 179
        Me.CheckBoxMon1200.TabStop = false
        Me.CheckBoxMon1200.Text = "12:00"
        Me.CheckBoxMon1200.UseVisualStyleBackColor = false
        '
        'CheckBoxTue1200
        '
        Me.CheckBoxTue1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1200.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1200.Location = New System.Drawing.Point(69, 44)
        Me.CheckBoxTue1200.Name = "CheckBoxTue1200"
        Me.CheckBoxTue1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue1200.TabIndex = 178
        Me.CheckBoxTue1200.TabStop = false
        Me.CheckBoxTue1200.Text = "12:00"
        Me.CheckBoxTue1200.UseVisualStyleBackColor = false
        '
        'CheckBoxWed1200
        '
        Me.CheckBoxWed1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed1200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed1200.Location = New System.Drawing.Point(125, 44)
        Me.CheckBoxWed1200.Name = "CheckBoxWed1200"
        Me.CheckBoxWed1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed1200.TabIndex = 177
        Me.CheckBoxWed1200.TabStop = false
        Me.CheckBoxWed1200.Text = "12:00"
        Me.CheckBoxWed1200.UseVisualStyleBackColor = false
        '
        'CheckBoxThu1200
        '
        Me.CheckBoxThu1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu1200.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu1200.Location = New System.Drawing.Point(181, 44)
        Me.CheckBoxThu1200.Name = "CheckBoxThu1200"
        Me.CheckBoxThu1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu1200.TabIndex = 176
        Me.CheckBoxThu1200.TabStop = false
        Me.CheckBoxThu1200.Text = "12:00"
        Me.CheckBoxThu1200.UseVisualStyleBackColor = false
        '
        'CheckBoxFri1200
        '
        Me.CheckBoxFri1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri1200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri1200.Location = New System.Drawing.Point(237, 44)
        Me.CheckBoxFri1200.Name = "CheckBoxFri1200"
        Me.CheckBoxFri1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri1200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri1200.TabIndex = 175
        Me.CheckBoxFri1200.TabStop = false
        Me.CheckBoxFri1200.Text = "12:00"
        Me.CheckBoxFri1200.UseVisualStyleBackColor = false
        '
        'CheckBoxSat1200
        '
        Me.CheckBoxSat1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSat1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat1200.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat1200.Location = New System.Drawing.Point(293, 44)
        Me.CheckBoxSat1200.Name = "CheckBoxSat1200"
        Me.CheckBoxSat1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat1200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat1200.TabIndex = 174
        Me.CheckBoxSat1200.TabStop = false
        Me.CheckBoxSat1200.Text = "12:00"
        Me.CheckBoxSat1200.UseVisualStyleBackColor = false
        '
        'CheckBoxSun1200
        '
        Me.CheckBoxSun1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSun1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun1200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun1200.Location = New System.Drawing.Point(349, 44)
        Me.CheckBoxSun1200.Name = "CheckBoxSun1200"
        Me.CheckBoxSun1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun1200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun1200.TabIndex = 173
        Me.CheckBoxSun1200.TabStop = false
        Me.CheckBoxSun1200.Text = "12:00"
        Me.CheckBoxSun1200.UseVisualStyleBackColor = false
        '
        'CheckBoxMon1300
        '
        Me.CheckBoxMon1300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon1300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1300.Location = New System.Drawing.Point(13, 66)
        Me.CheckBoxMon1300.Name = "CheckBoxMon1300"
        Me.CheckBoxMon1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon1300.TabIndex = 172
        Me.CheckBoxMon1300.TabStop = false
        Me.CheckBoxMon1300.Text = "13:00"
        Me.CheckBoxMon1300.UseVisualStyleBackColor = false
        '
        'CheckBoxTue1300
        '
        Me.CheckBoxTue1300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue1300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1300.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1300.Location = New System.Drawing.Point(69, 66)
        Me.CheckBoxTue1300.Name = "CheckBoxTue1300"
        Me.CheckBoxTue1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue1300.TabIndex = 171
        Me.CheckBoxTue1300.TabStop = false
        Me.CheckBoxTue1300.Text = "13:00"
        Me.CheckBoxTue1300.UseVisualStyleBackColor = false
        '
        'CheckBoxWed1300
        '
        Me.CheckBoxWed1300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWed1300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed1300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed1300.Location = New System.Drawing.Point(125, 66)
        Me.CheckBoxWed1300.Name = "CheckBoxWed1300"
        Me.CheckBoxWed1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed1300.TabIndex = 170
        Me.CheckBoxWed1300.TabStop = false
        Me.CheckBoxWed1300.Text = "13:00"
        Me.CheckBoxWed1300.UseVisualStyleBackColor = false
        '
        'CheckBoxThu1300
        '
        Me.CheckBoxThu1300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxThu1300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu1300.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu1300.Location = New System.Drawing.Point(181, 66)
        Me.CheckBoxThu1300.Name = "CheckBoxThu1300"
        Me.CheckBoxThu1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu1300.TabIndex = 169
        Me.CheckBoxThu1300.TabStop = false
        Me.CheckBoxThu1300.Text = "13:00"
        Me.CheckBoxThu1300.UseVisualStyleBackColor = false
        '
        'CheckBoxFri1300
        '
        Me.CheckBoxFri1300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxFri1300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri1300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri1300.Location = New System.Drawing.Point(237, 66)
        Me.CheckBoxFri1300.Name = "CheckBoxFri1300"
        Me.CheckBoxFri1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri1300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri1300.TabIndex = 168
        Me.CheckBoxFri1300.TabStop = false
        Me.CheckBoxFri1300.Text = "13:00"
        Me.CheckBoxFri1300.UseVisualStyleBackColor = false
        '
        'CheckBoxSat1300
        '
        Me.CheckBoxSat1300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSat1300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat1300.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat1300.Location = New System.Drawing.Point(293, 66)
        Me.CheckBoxSat1300.Name = "CheckBoxSat1300"
        Me.CheckBoxSat1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat1300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat1300.TabIndex = 167
        Me.CheckBoxSat1300.TabStop = false
        Me.CheckBoxSat1300.Text = "13:00"
        Me.CheckBoxSat1300.UseVisualStyleBackColor = false
        '
        'CheckBoxSun1300
        '
        Me.CheckBoxSun1300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun1300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun1300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun1300.Location = New System.Drawing.Point(349, 66)
        Me.CheckBoxSun1300.Name = "CheckBoxSun1300"
        Me.CheckBoxSun1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun1300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun1300.TabIndex = 166
        Me.CheckBoxSun1300.TabStop = false
        Me.CheckBoxSun1300.Text = "13:00"
        Me.CheckBoxSun1300.UseVisualStyleBackColor = false
        '
        'CheckBoxMon1400
        '
        Me.CheckBoxMon1400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon1400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1400.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1400.Location = New System.Drawing.Point(13, 89)
        Me.CheckBoxMon1400.Name = "CheckBoxMon1400"
        Me.CheckBoxMon1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon1400.TabIndex = 165
        Me.CheckBoxMon1400.TabStop = false
        Me.CheckBoxMon1400.Text = "14:00"
        Me.CheckBoxMon1400.UseVisualStyleBackColor = false
        '
        'CheckBoxTue1400
        '
        Me.CheckBoxTue1400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue1400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1400.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1400.Location = New System.Drawing.Point(69, 89)
        Me.CheckBoxTue1400.Name = "CheckBoxTue1400"
        Me.CheckBoxTue1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue1400.TabIndex = 164
        Me.CheckBoxTue1400.TabStop = false
        Me.CheckBoxTue1400.Text = "14:00"
        Me.CheckBoxTue1400.UseVisualStyleBackColor = false
        '
        'CheckBoxWed1400
        '
        Me.CheckBoxWed1400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed1400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed1400.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed1400.Location = New System.Drawing.Point(125, 89)
        Me.CheckBoxWed1400.Name = "CheckBoxWed1400"
        Me.CheckBoxWed1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed1400.TabIndex = 163
        Me.CheckBoxWed1400.TabStop = false
        Me.CheckBoxWed1400.Text = "14:00"
        Me.CheckBoxWed1400.UseVisualStyleBackColor = false
        '
        'CheckBoxThu1400
        '
        Me.CheckBoxThu1400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu1400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu1400.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu1400.Location = New System.Drawing.Point(181, 89)
        Me.CheckBoxThu1400.Name = "CheckBoxThu1400"
        Me.CheckBoxThu1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu1400.TabIndex = 162
        Me.CheckBoxThu1400.TabStop = false
        Me.CheckBoxThu1400.Text = "14:00"
        Me.CheckBoxThu1400.UseVisualStyleBackColor = false
        '
        'CheckBoxFri1400
        '
        Me.CheckBoxFri1400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri1400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri1400.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri1400.Location = New System.Drawing.Point(237, 89)
        Me.CheckBoxFri1400.Name = "CheckBoxFri1400"
        Me.CheckBoxFri1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri1400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri1400.TabIndex = 161
        Me.CheckBoxFri1400.TabStop = false
        Me.CheckBoxFri1400.Text = "14:00"
        Me.CheckBoxFri1400.UseVisualStyleBackColor = false
        '
        'CheckBoxSat1400
        '
        Me.CheckBoxSat1400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSat1400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat1400.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat1400.Location = New System.Drawing.Point(293, 89)
        Me.CheckBoxSat1400.Name = "CheckBoxSat1400"
        Me.CheckBoxSat1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat1400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat1400.TabIndex = 160
        Me.CheckBoxSat1400.TabStop = false
        Me.CheckBoxSat1400.Text = "14:00"
        Me.CheckBoxSat1400.UseVisualStyleBackColor = false
        '
        'CheckBoxSun1400
        '
        Me.CheckBoxSun1400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSun1400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun1400.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun1400.Location = New System.Drawing.Point(349, 89)
        Me.CheckBoxSun1400.Name = "CheckBoxSun1400"
        Me.CheckBoxSun1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun1400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun1400.TabIndex = 159
        Me.CheckBoxSun1400.TabStop = false
        Me.CheckBoxSun1400.Text = "14:00"
        Me.CheckBoxSun1400.UseVisualStyleBackColor = false
        '
        'CheckBoxMon1500
        '
        Me.CheckBoxMon1500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon1500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1500.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1500.Location = New System.Drawing.Point(13, 111)
        Me.CheckBoxMon1500.Name = "CheckBoxMon1500"
        Me.CheckBoxMon1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon1500.TabIndex = 158
        Me.CheckBoxMon1500.TabStop = false
        Me.CheckBoxMon1500.Text = "15:00"
        Me.CheckBoxMon1500.UseVisualStyleBackColor = false
        '
        'CheckBoxTue1500
        '
        Me.CheckBoxTue1500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue1500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1500.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1500.Location = New System.Drawing.Point(69, 111)
        Me.CheckBoxTue1500.Name = "CheckBoxTue1500"
        Me.CheckBoxTue1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue1500.TabIndex = 157
        Me.CheckBoxTue1500.TabStop = false
        Me.CheckBoxTue1500.Text = "15:00"
        Me.CheckBoxTue1500.UseVisualStyleBackColor = false
        '
        'CheckBoxWed1500
        '
        Me.CheckBoxWed1500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWed1500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed1500.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed1500.Location = New System.Drawing.Point(125, 111)
        Me.CheckBoxWed1500.Name = "CheckBoxWed1500"
        Me.CheckBoxWed1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed1500.TabIndex = 156
        Me.CheckBoxWed1500.TabStop = false
        Me.CheckBoxWed1500.Text = "15:00"
        Me.CheckBoxWed1500.UseVisualStyleBackColor = false
        '
        'CheckBoxThu1500
        '
        Me.CheckBoxThu1500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxThu1500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu1500.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu1500.Location = New System.Drawing.Point(181, 111)
        Me.CheckBoxThu1500.Name = "CheckBoxThu1500"
        Me.CheckBoxThu1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu1500.TabIndex = 155
        Me.CheckBoxThu1500.TabStop = false
        Me.CheckBoxThu1500.Text = "15:00"
        Me.CheckBoxThu1500.UseVisualStyleBackColor = false
        '
        'CheckBoxFri1500
        '
        Me.CheckBoxFri1500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxFri1500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri1500.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri1500.Location = New System.Drawing.Point(237, 111)
        Me.CheckBoxFri1500.Name = "CheckBoxFri1500"
        Me.CheckBoxFri1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri1500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri1500.TabIndex = 154
        Me.CheckBoxFri1500.TabStop = false
        Me.CheckBoxFri1500.Text = "15:00"
        Me.CheckBoxFri1500.UseVisualStyleBackColor = false
        '
        'CheckBoxSat1500
        '
        Me.CheckBoxSat1500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSat1500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat1500.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat1500.Location = New System.Drawing.Point(293, 111)
        Me.CheckBoxSat1500.Name = "CheckBoxSat1500"
        Me.CheckBoxSat1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat1500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat1500.TabIndex = 153
        Me.CheckBoxSat1500.TabStop = false
        Me.CheckBoxSat1500.Text = "15:00"
        Me.CheckBoxSat1500.UseVisualStyleBackColor = false
        '
        'CheckBoxSun1500
        '
        Me.CheckBoxSun1500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun1500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun1500.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun1500.Location = New System.Drawing.Point(349, 111)
        Me.CheckBoxSun1500.Name = "CheckBoxSun1500"
        Me.CheckBoxSun1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun1500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun1500.TabIndex = 152
        Me.CheckBoxSun1500.TabStop = false
        Me.CheckBoxSun1500.Text = "15:00"
        Me.CheckBoxSun1500.UseVisualStyleBackColor = false
        '
        'CheckBoxMon1600
        '
        Me.CheckBoxMon1600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon1600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1600.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1600.Location = New System.Drawing.Point(13, 133)
        Me.CheckBoxMon1600.Name = "CheckBoxMon1600"
        Me.CheckBoxMon1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon1600.TabIndex = 151
        Me.CheckBoxMon1600.TabStop = false
        Me.CheckBoxMon1600.Text = "16:00"
        Me.CheckBoxMon1600.UseVisualStyleBackColor = false
        '
        'CheckBoxTue1600
        '
        Me.CheckBoxTue1600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue1600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1600.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1600.Location = New System.Drawing.Point(69, 133)
        Me.CheckBoxTue1600.Name = "CheckBoxTue1600"
        Me.CheckBoxTue1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue1600.TabIndex = 150
        Me.CheckBoxTue1600.TabStop = false
        Me.CheckBoxTue1600.Text = "16:00"
        Me.CheckBoxTue1600.UseVisualStyleBackColor = false
        '
        'CheckBoxWed1600
        '
        Me.CheckBoxWed1600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed1600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed1600.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed1600.Location = New System.Drawing.Point(125, 133)
        Me.CheckBoxWed1600.Name = "CheckBoxWed1600"
        Me.CheckBoxWed1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed1600.TabIndex = 149
        Me.CheckBoxWed1600.TabStop = false
        Me.CheckBoxWed1600.Text = "16:00"
        Me.CheckBoxWed1600.UseVisualStyleBackColor = false
        '
        'CheckBoxThu1600
        '
        Me.CheckBoxThu1600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu1600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu1600.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu1600.Location = New System.Drawing.Point(181, 133)
        Me.CheckBoxThu1600.Name = "CheckBoxThu1600"
        Me.CheckBoxThu1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu1600.TabIndex = 148
        Me.CheckBoxThu1600.TabStop = false
        Me.CheckBoxThu1600.Text = "16:00"
        Me.CheckBoxThu1600.UseVisualStyleBackColor = false
        '
        'CheckBoxFri1600
        '
        Me.CheckBoxFri1600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri1600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri1600.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri1600.Location = New System.Drawing.Point(237, 133)
        Me.CheckBoxFri1600.Name = "CheckBoxFri1600"
        Me.CheckBoxFri1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri1600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri1600.TabIndex = 147
        Me.CheckBoxFri1600.TabStop = false
        Me.CheckBoxFri1600.Text = "16:00"
        Me.CheckBoxFri1600.UseVisualStyleBackColor = false
        '
        'CheckBoxSat1600
        '
        Me.CheckBoxSat1600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSat1600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat1600.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat1600.Location = New System.Drawing.Point(293, 133)
        Me.CheckBoxSat1600.Name = "CheckBoxSat1600"
        Me.CheckBoxSat1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat1600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat1600.TabIndex = 146
        Me.CheckBoxSat1600.TabStop = false
        Me.CheckBoxSat1600.Text = "16:00"
        Me.CheckBoxSat1600.UseVisualStyleBackColor = false
        '
        'CheckBoxSun1600
        '
        Me.CheckBoxSun1600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSun1600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun1600.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun1600.Location = New System.Drawing.Point(349, 133)
        Me.CheckBoxSun1600.Name = "CheckBoxSun1600"
        Me.CheckBoxSun1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun1600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun1600.TabIndex = 145
        Me.CheckBoxSun1600.TabStop = false
        Me.CheckBoxSun1600.Text = "16:00"
        Me.CheckBoxSun1600.UseVisualStyleBackColor = false
        '
        'CheckBoxMon1700
        '
        Me.CheckBoxMon1700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon1700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1700.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1700.Location = New System.Drawing.Point(13, 156)
        Me.CheckBoxMon1700.Name = "CheckBoxMon1700"
        Me.CheckBoxMon1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon1700.TabIndex = 144
        Me.CheckBoxMon1700.TabStop = false
        Me.CheckBoxMon1700.Text = "17:00"
        Me.CheckBoxMon1700.UseVisualStyleBackColor = false
        '
        'CheckBoxTue1700
        '
        Me.CheckBoxTue1700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue1700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1700.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1700.Location = New System.Drawing.Point(69, 156)
        Me.CheckBoxTue1700.Name = "CheckBoxTue1700"
        Me.CheckBoxTue1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue1700.TabIndex = 143
        Me.CheckBoxTue1700.TabStop = false
        Me.CheckBoxTue1700.Text = "17:00"
        Me.CheckBoxTue1700.UseVisualStyleBackColor = false
        '
        'CheckBoxWed1700
        '
        Me.CheckBoxWed1700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWed1700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed1700.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed1700.Location = New System.Drawing.Point(125, 156)
        Me.CheckBoxWed1700.Name = "CheckBoxWed1700"
        Me.CheckBoxWed1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed1700.TabIndex = 142
        Me.CheckBoxWed1700.TabStop = false
        Me.CheckBoxWed1700.Text = "17:00"
        Me.CheckBoxWed1700.UseVisualStyleBackColor = false
        '
        'CheckBoxThu1700
        '
        Me.CheckBoxThu1700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxThu1700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu1700.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu1700.Location = New System.Drawing.Point(181, 156)
        Me.CheckBoxThu1700.Name = "CheckBoxThu1700"
        Me.CheckBoxThu1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu1700.TabIndex = 141
        Me.CheckBoxThu1700.TabStop = false
        Me.CheckBoxThu1700.Text = "17:00"
        Me.CheckBoxThu1700.UseVisualStyleBackColor = false
        '
        'CheckBoxFri1700
        '
        Me.CheckBoxFri1700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxFri1700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri1700.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri1700.Location = New System.Drawing.Point(237, 156)
        Me.CheckBoxFri1700.Name = "CheckBoxFri1700"
        Me.CheckBoxFri1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri1700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri1700.TabIndex = 140
        Me.CheckBoxFri1700.TabStop = false
        Me.CheckBoxFri1700.Text = "17:00"
        Me.CheckBoxFri1700.UseVisualStyleBackColor = false
        '
        'CheckBoxSat1700
        '
        Me.CheckBoxSat1700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSat1700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat1700.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat1700.Location = New System.Drawing.Point(293, 156)
        Me.CheckBoxSat1700.Name = "CheckBoxSat1700"
        Me.CheckBoxSat1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat1700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat1700.TabIndex = 139
        Me.CheckBoxSat1700.TabStop = false
        Me.CheckBoxSat1700.Text = "17:00"
        Me.CheckBoxSat1700.UseVisualStyleBackColor = false
        '
        'CheckBoxSun1700
        '
        Me.CheckBoxSun1700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun1700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun1700.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun1700.Location = New System.Drawing.Point(349, 156)
        Me.CheckBoxSun1700.Name = "CheckBoxSun1700"
        Me.CheckBoxSun1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun1700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun1700.TabIndex = 138
        Me.CheckBoxSun1700.TabStop = false
        Me.CheckBoxSun1700.Text = "17:00"
        Me.CheckBoxSun1700.UseVisualStyleBackColor = false
        '
        'CheckBoxMon1800
        '
        Me.CheckBoxMon1800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon1800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1800.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1800.Location = New System.Drawing.Point(13, 178)
        Me.CheckBoxMon1800.Name = "CheckBoxMon1800"
        Me.CheckBoxMon1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon1800.TabIndex = 137
        Me.CheckBoxMon1800.TabStop = false
        Me.CheckBoxMon1800.Text = "18:00"
        Me.CheckBoxMon1800.UseVisualStyleBackColor = false
        '
        'CheckBoxTue1800
        '
        Me.CheckBoxTue1800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue1800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1800.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1800.Location = New System.Drawing.Point(69, 178)
        Me.CheckBoxTue1800.Name = "CheckBoxTue1800"
        Me.CheckBoxTue1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue1800.TabIndex = 136
        Me.CheckBoxTue1800.TabStop = false
        Me.CheckBoxTue1800.Text = "18:00"
        Me.CheckBoxTue1800.UseVisualStyleBackColor = false
        '
        'CheckBoxWed1800
        '
        Me.CheckBoxWed1800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed1800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed1800.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed1800.Location = New System.Drawing.Point(125, 178)
        Me.CheckBoxWed1800.Name = "CheckBoxWed1800"
        Me.CheckBoxWed1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed1800.TabIndex = 135
        Me.CheckBoxWed1800.TabStop = false
        Me.CheckBoxWed1800.Text = "18:00"
        Me.CheckBoxWed1800.UseVisualStyleBackColor = false
        '
        'CheckBoxThu1800
        '
        Me.CheckBoxThu1800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu1800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu1800.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu1800.Location = New System.Drawing.Point(181, 178)
        Me.CheckBoxThu1800.Name = "CheckBoxThu1800"
        Me.CheckBoxThu1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu1800.TabIndex = 134
        Me.CheckBoxThu1800.TabStop = false
        Me.CheckBoxThu1800.Text = "18:00"
        Me.CheckBoxThu1800.UseVisualStyleBackColor = false
        '
        'CheckBoxFri1800
        '
        Me.CheckBoxFri1800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri1800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri1800.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri1800.Location = New System.Drawing.Point(237, 178)
        Me.CheckBoxFri1800.Name = "CheckBoxFri1800"
        Me.CheckBoxFri1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri1800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri1800.TabIndex = 133
        Me.CheckBoxFri1800.TabStop = false
        Me.CheckBoxFri1800.Text = "18:00"
        Me.CheckBoxFri1800.UseVisualStyleBackColor = false
        '
        'CheckBoxSat1800
        '
        Me.CheckBoxSat1800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSat1800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat1800.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat1800.Location = New System.Drawing.Point(293, 178)
        Me.CheckBoxSat1800.Name = "CheckBoxSat1800"
        Me.CheckBoxSat1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat1800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat1800.TabIndex = 132
        Me.CheckBoxSat1800.TabStop = false
        Me.CheckBoxSat1800.Text = "18:00"
        Me.CheckBoxSat1800.UseVisualStyleBackColor = false
        '
        'CheckBoxSun1800
        '
        Me.CheckBoxSun1800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSun1800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun1800.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun1800.Location = New System.Drawing.Point(349, 178)
        Me.CheckBoxSun1800.Name = "CheckBoxSun1800"
        Me.CheckBoxSun1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun1800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun1800.TabIndex = 131
        Me.CheckBoxSun1800.TabStop = false
        Me.CheckBoxSun1800.Text = "18:00"
        Me.CheckBoxSun1800.UseVisualStyleBackColor = false
        '
        'CheckBoxMon1900
        '
        Me.CheckBoxMon1900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon1900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1900.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1900.Location = New System.Drawing.Point(13, 200)
        Me.CheckBoxMon1900.Name = "CheckBoxMon1900"
        Me.CheckBoxMon1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon1900.TabIndex = 130
        Me.CheckBoxMon1900.TabStop = false
        Me.CheckBoxMon1900.Text = "19:00"
        Me.CheckBoxMon1900.UseVisualStyleBackColor = false
        '
        'CheckBoxTue1900
        '
        Me.CheckBoxTue1900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue1900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1900.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1900.Location = New System.Drawing.Point(69, 200)
        Me.CheckBoxTue1900.Name = "CheckBoxTue1900"
        Me.CheckBoxTue1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue1900.TabIndex = 129
        Me.CheckBoxTue1900.TabStop = false
        Me.CheckBoxTue1900.Text = "19:00"
        Me.CheckBoxTue1900.UseVisualStyleBackColor = false
        '
        'CheckBoxWed1900
        '
        Me.CheckBoxWed1900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWed1900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed1900.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed1900.Location = New System.Drawing.Point(125, 200)
        Me.CheckBoxWed1900.Name = "CheckBoxWed1900"
        Me.CheckBoxWed1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed1900.TabIndex = 128
        Me.CheckBoxWed1900.TabStop = false
        Me.CheckBoxWed1900.Text = "19:00"
        Me.CheckBoxWed1900.UseVisualStyleBackColor = false
        '
        'CheckBoxThu1900
        '
        Me.CheckBoxThu1900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxThu1900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu1900.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu1900.Location = New System.Drawing.Point(181, 200)
        Me.CheckBoxThu1900.Name = "CheckBoxThu1900"
        Me.CheckBoxThu1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu1900.TabIndex = 127
        Me.CheckBoxThu1900.TabStop = false
        Me.CheckBoxThu1900.Text = "19:00"
        Me.CheckBoxThu1900.UseVisualStyleBackColor = false
        '
        'CheckBoxFri1900
        '
        Me.CheckBoxFri1900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxFri1900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri1900.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri1900.Location = New System.Drawing.Point(237, 200)
        Me.CheckBoxFri1900.Name = "CheckBoxFri1900"
        Me.CheckBoxFri1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri1900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri1900.TabIndex = 126
        Me.CheckBoxFri1900.TabStop = false
        Me.CheckBoxFri1900.Text = "19:00"
        Me.CheckBoxFri1900.UseVisualStyleBackColor = false
        '
        'CheckBoxSat1900
        '
        Me.CheckBoxSat1900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSat1900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat1900.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat1900.Location = New System.Drawing.Point(293, 200)
        Me.CheckBoxSat1900.Name = "CheckBoxSat1900"
        Me.CheckBoxSat1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat1900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat1900.TabIndex = 125
        Me.CheckBoxSat1900.TabStop = false
        Me.CheckBoxSat1900.Text = "19:00"
        Me.CheckBoxSat1900.UseVisualStyleBackColor = false
        '
        'CheckBoxSun1900
        '
        Me.CheckBoxSun1900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun1900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun1900.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun1900.Location = New System.Drawing.Point(349, 200)
        Me.CheckBoxSun1900.Name = "CheckBoxSun1900"
        Me.CheckBoxSun1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun1900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun1900.TabIndex = 124
        Me.CheckBoxSun1900.TabStop = false
        Me.CheckBoxSun1900.Text = "19:00"
        Me.CheckBoxSun1900.UseVisualStyleBackColor = false
        '
        'CheckBoxMon2000
        '
        Me.CheckBoxMon2000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon2000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon2000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub

End Class
