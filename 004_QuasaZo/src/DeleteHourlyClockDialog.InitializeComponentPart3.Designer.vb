Partial Class DeleteHourlyClockDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        PanelPM.Controls.Add(CheckBoxMon1900)
        PanelPM.Controls.Add(CheckBoxTue1900)
        PanelPM.Controls.Add(CheckBoxWed1900)
        PanelPM.Controls.Add(CheckBoxThu1900)
        PanelPM.Controls.Add(CheckBoxFri1900)
        PanelPM.Controls.Add(CheckBoxSat1900)
        PanelPM.Controls.Add(CheckBoxSun1900)
        PanelPM.Controls.Add(CheckBoxMon2000)
        PanelPM.Controls.Add(CheckBoxTue2000)
        PanelPM.Controls.Add(CheckBoxWed2000)
        PanelPM.Controls.Add(CheckBoxThu2000)
        PanelPM.Controls.Add(CheckBoxFri2000)
        PanelPM.Controls.Add(CheckBoxSat2000)
        PanelPM.Controls.Add(CheckBoxSun2000)
        PanelPM.Controls.Add(CheckBoxMon2100)
        PanelPM.Controls.Add(CheckBoxTue2100)
        PanelPM.Controls.Add(CheckBoxWed2100)
        PanelPM.Controls.Add(CheckBoxThu2100)
        PanelPM.Controls.Add(CheckBoxFri2100)
        PanelPM.Controls.Add(CheckBoxSat2100)
        PanelPM.Controls.Add(CheckBoxSun2100)
        PanelPM.Controls.Add(CheckBoxMon2200)
        PanelPM.Controls.Add(CheckBoxTue2200)
        PanelPM.Controls.Add(CheckBoxWed2200)
        PanelPM.Controls.Add(CheckBoxThu2200)
        PanelPM.Controls.Add(CheckBoxFri2200)
        PanelPM.Controls.Add(CheckBoxSat2200)
        PanelPM.Controls.Add(CheckBoxSun2200)
        PanelPM.Controls.Add(CheckBoxMon2300)
        PanelPM.Controls.Add(CheckBoxTue2300)
        PanelPM.Controls.Add(CheckBoxWed2300)
        PanelPM.Controls.Add(CheckBoxThu2300)
        PanelPM.Controls.Add(CheckBoxFri2300)
        PanelPM.Controls.Add(CheckBoxSat2300)
        PanelPM.Controls.Add(CheckBoxSun2300)
        PanelPM.Controls.Add(LabelMonPM)
        PanelPM.Controls.Add(LabelTuePM)
        PanelPM.Controls.Add(LabelWedPM)
        PanelPM.Controls.Add(LabelThuPM)
        PanelPM.Controls.Add(LabelFriPM)
        PanelPM.Controls.Add(LabelSatPM)
        PanelPM.Controls.Add(LabelSunPM)
        PanelPM.Cursor = System.Windows.Forms.Cursors.Default
        PanelPM.Dock = System.Windows.Forms.DockStyle.Fill
        PanelPM.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PanelPM.ForeColor = System.Drawing.SystemColors.WindowText
        PanelPM.Location = New System.Drawing.Point(0, 0)
        PanelPM.Name = "PanelPM"
        PanelPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        PanelPM.Size = New System.Drawing.Size(416, 327)
        PanelPM.TabIndex = 95
        PanelPM.TabStop = True
        '
        'CheckBoxMon1200
        '
        CheckBoxMon1200.BackColor = System.Drawing.Color.Transparent
        CheckBoxMon1200.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon1200.ForeColor = System.Drawing.Color.Black
        CheckBoxMon1200.Location = New System.Drawing.Point(13, 44)
        CheckBoxMon1200.Name = "CheckBoxMon1200"
        CheckBoxMon1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon1200.Size = New System.Drawing.Size(54, 16)
        CheckBoxMon1200.TabIndex = 179
        CheckBoxMon1200.TabStop = False
        CheckBoxMon1200.Text = "12:00"
        CheckBoxMon1200.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1200
        '
        CheckBoxTue1200.BackColor = System.Drawing.Color.Transparent
        CheckBoxTue1200.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue1200.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue1200.Location = New System.Drawing.Point(69, 44)
        CheckBoxTue1200.Name = "CheckBoxTue1200"
        CheckBoxTue1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue1200.Size = New System.Drawing.Size(54, 16)
        CheckBoxTue1200.TabIndex = 178
        CheckBoxTue1200.TabStop = False
        CheckBoxTue1200.Text = "12:00"
        CheckBoxTue1200.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1200
        '
        CheckBoxWed1200.BackColor = System.Drawing.Color.Transparent
        CheckBoxWed1200.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed1200.ForeColor = System.Drawing.Color.Black
        CheckBoxWed1200.Location = New System.Drawing.Point(125, 44)
        CheckBoxWed1200.Name = "CheckBoxWed1200"
        CheckBoxWed1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed1200.Size = New System.Drawing.Size(54, 16)
        CheckBoxWed1200.TabIndex = 177
        CheckBoxWed1200.TabStop = False
        CheckBoxWed1200.Text = "12:00"
        CheckBoxWed1200.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1200
        '
        CheckBoxThu1200.BackColor = System.Drawing.Color.Transparent
        CheckBoxThu1200.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu1200.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu1200.Location = New System.Drawing.Point(181, 44)
        CheckBoxThu1200.Name = "CheckBoxThu1200"
        CheckBoxThu1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu1200.Size = New System.Drawing.Size(54, 16)
        CheckBoxThu1200.TabIndex = 176
        CheckBoxThu1200.TabStop = False
        CheckBoxThu1200.Text = "12:00"
        CheckBoxThu1200.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1200
        '
        CheckBoxFri1200.BackColor = System.Drawing.Color.Transparent
        CheckBoxFri1200.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri1200.ForeColor = System.Drawing.Color.Black
        CheckBoxFri1200.Location = New System.Drawing.Point(237, 44)
        CheckBoxFri1200.Name = "CheckBoxFri1200"
        CheckBoxFri1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri1200.Size = New System.Drawing.Size(54, 16)
        CheckBoxFri1200.TabIndex = 175
        CheckBoxFri1200.TabStop = False
        CheckBoxFri1200.Text = "12:00"
        CheckBoxFri1200.UseVisualStyleBackColor = False
        '
        'CheckBoxSat1200
        '
        CheckBoxSat1200.BackColor = System.Drawing.Color.Transparent
        CheckBoxSat1200.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat1200.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat1200.Location = New System.Drawing.Point(293, 44)
        CheckBoxSat1200.Name = "CheckBoxSat1200"
        CheckBoxSat1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat1200.Size = New System.Drawing.Size(54, 16)
        CheckBoxSat1200.TabIndex = 174
        CheckBoxSat1200.TabStop = False
        CheckBoxSat1200.Text = "12:00"
        CheckBoxSat1200.UseVisualStyleBackColor = False
        '
        'CheckBoxSun1200
        '
        CheckBoxSun1200.BackColor = System.Drawing.Color.Transparent
        CheckBoxSun1200.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun1200.ForeColor = System.Drawing.Color.Black
        CheckBoxSun1200.Location = New System.Drawing.Point(349, 44)
        CheckBoxSun1200.Name = "CheckBoxSun1200"
        CheckBoxSun1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun1200.Size = New System.Drawing.Size(54, 16)
        CheckBoxSun1200.TabIndex = 173
        CheckBoxSun1200.TabStop = False
        CheckBoxSun1200.Text = "12:00"
        CheckBoxSun1200.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1300
        '
        CheckBoxMon1300.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxMon1300.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon1300.ForeColor = System.Drawing.Color.Black
        CheckBoxMon1300.Location = New System.Drawing.Point(13, 66)
        CheckBoxMon1300.Name = "CheckBoxMon1300"
        CheckBoxMon1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon1300.Size = New System.Drawing.Size(54, 16)
        CheckBoxMon1300.TabIndex = 172
        CheckBoxMon1300.TabStop = False
        CheckBoxMon1300.Text = "13:00"
        CheckBoxMon1300.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1300
        '
        CheckBoxTue1300.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxTue1300.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue1300.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue1300.Location = New System.Drawing.Point(69, 66)
        CheckBoxTue1300.Name = "CheckBoxTue1300"
        CheckBoxTue1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue1300.Size = New System.Drawing.Size(54, 16)
        CheckBoxTue1300.TabIndex = 171
        CheckBoxTue1300.TabStop = False
        CheckBoxTue1300.Text = "13:00"
        CheckBoxTue1300.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1300
        '
        CheckBoxWed1300.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxWed1300.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed1300.ForeColor = System.Drawing.Color.Black
        CheckBoxWed1300.Location = New System.Drawing.Point(125, 66)
        CheckBoxWed1300.Name = "CheckBoxWed1300"
        CheckBoxWed1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed1300.Size = New System.Drawing.Size(54, 16)
        CheckBoxWed1300.TabIndex = 170
        CheckBoxWed1300.TabStop = False
        CheckBoxWed1300.Text = "13:00"
        CheckBoxWed1300.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1300
        '
        CheckBoxThu1300.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxThu1300.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu1300.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu1300.Location = New System.Drawing.Point(181, 66)
        CheckBoxThu1300.Name = "CheckBoxThu1300"
        CheckBoxThu1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu1300.Size = New System.Drawing.Size(54, 16)
        CheckBoxThu1300.TabIndex = 169
        CheckBoxThu1300.TabStop = False
        CheckBoxThu1300.Text = "13:00"
        CheckBoxThu1300.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1300
        '
        CheckBoxFri1300.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxFri1300.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri1300.ForeColor = System.Drawing.Color.Black
        CheckBoxFri1300.Location = New System.Drawing.Point(237, 66)
        CheckBoxFri1300.Name = "CheckBoxFri1300"
        CheckBoxFri1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri1300.Size = New System.Drawing.Size(54, 16)
        CheckBoxFri1300.TabIndex = 168
        CheckBoxFri1300.TabStop = False
        CheckBoxFri1300.Text = "13:00"
        CheckBoxFri1300.UseVisualStyleBackColor = False
        '
        'CheckBoxSat1300
        '
        CheckBoxSat1300.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSat1300.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat1300.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat1300.Location = New System.Drawing.Point(293, 66)
        CheckBoxSat1300.Name = "CheckBoxSat1300"
        CheckBoxSat1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat1300.Size = New System.Drawing.Size(54, 16)
        CheckBoxSat1300.TabIndex = 167
        CheckBoxSat1300.TabStop = False
        CheckBoxSat1300.Text = "13:00"
        CheckBoxSat1300.UseVisualStyleBackColor = False
        '
        'CheckBoxSun1300
        '
        CheckBoxSun1300.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSun1300.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun1300.ForeColor = System.Drawing.Color.Black
        CheckBoxSun1300.Location = New System.Drawing.Point(349, 66)
        CheckBoxSun1300.Name = "CheckBoxSun1300"
        CheckBoxSun1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun1300.Size = New System.Drawing.Size(54, 16)
        CheckBoxSun1300.TabIndex = 166
        CheckBoxSun1300.TabStop = False
        CheckBoxSun1300.Text = "13:00"
        CheckBoxSun1300.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1400
        '
        CheckBoxMon1400.BackColor = System.Drawing.Color.Transparent
        CheckBoxMon1400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon1400.ForeColor = System.Drawing.Color.Black
        CheckBoxMon1400.Location = New System.Drawing.Point(13, 89)
        CheckBoxMon1400.Name = "CheckBoxMon1400"
        CheckBoxMon1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon1400.Size = New System.Drawing.Size(54, 16)
        CheckBoxMon1400.TabIndex = 165
        CheckBoxMon1400.TabStop = False
        CheckBoxMon1400.Text = "14:00"
        CheckBoxMon1400.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1400
        '
        CheckBoxTue1400.BackColor = System.Drawing.Color.Transparent
        CheckBoxTue1400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue1400.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue1400.Location = New System.Drawing.Point(69, 89)
        CheckBoxTue1400.Name = "CheckBoxTue1400"
        CheckBoxTue1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue1400.Size = New System.Drawing.Size(54, 16)
        CheckBoxTue1400.TabIndex = 164
        CheckBoxTue1400.TabStop = False
        CheckBoxTue1400.Text = "14:00"
        CheckBoxTue1400.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1400
        '
        CheckBoxWed1400.BackColor = System.Drawing.Color.Transparent
        CheckBoxWed1400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed1400.ForeColor = System.Drawing.Color.Black
        CheckBoxWed1400.Location = New System.Drawing.Point(125, 89)
        CheckBoxWed1400.Name = "CheckBoxWed1400"
        CheckBoxWed1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed1400.Size = New System.Drawing.Size(54, 16)
        CheckBoxWed1400.TabIndex = 163
        CheckBoxWed1400.TabStop = False
        CheckBoxWed1400.Text = "14:00"
        CheckBoxWed1400.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1400
        '
        CheckBoxThu1400.BackColor = System.Drawing.Color.Transparent
        CheckBoxThu1400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu1400.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu1400.Location = New System.Drawing.Point(181, 89)
        CheckBoxThu1400.Name = "CheckBoxThu1400"
        CheckBoxThu1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu1400.Size = New System.Drawing.Size(54, 16)
        CheckBoxThu1400.TabIndex = 162
        CheckBoxThu1400.TabStop = False
        CheckBoxThu1400.Text = "14:00"
        CheckBoxThu1400.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1400
        '
        CheckBoxFri1400.BackColor = System.Drawing.Color.Transparent
        CheckBoxFri1400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri1400.ForeColor = System.Drawing.Color.Black
        CheckBoxFri1400.Location = New System.Drawing.Point(237, 89)
        CheckBoxFri1400.Name = "CheckBoxFri1400"
        CheckBoxFri1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri1400.Size = New System.Drawing.Size(54, 16)
        CheckBoxFri1400.TabIndex = 161
        CheckBoxFri1400.TabStop = False
        CheckBoxFri1400.Text = "14:00"
        CheckBoxFri1400.UseVisualStyleBackColor = False
        '
        'CheckBoxSat1400
        '
        CheckBoxSat1400.BackColor = System.Drawing.Color.Transparent
        CheckBoxSat1400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat1400.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat1400.Location = New System.Drawing.Point(293, 89)
        CheckBoxSat1400.Name = "CheckBoxSat1400"
        CheckBoxSat1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat1400.Size = New System.Drawing.Size(54, 16)
        CheckBoxSat1400.TabIndex = 160
        CheckBoxSat1400.TabStop = False
        CheckBoxSat1400.Text = "14:00"
        CheckBoxSat1400.UseVisualStyleBackColor = False
        '
        'CheckBoxSun1400
        '
        CheckBoxSun1400.BackColor = System.Drawing.Color.Transparent
        CheckBoxSun1400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun1400.ForeColor = System.Drawing.Color.Black
        CheckBoxSun1400.Location = New System.Drawing.Point(349, 89)
        CheckBoxSun1400.Name = "CheckBoxSun1400"
        CheckBoxSun1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun1400.Size = New System.Drawing.Size(54, 16)
        CheckBoxSun1400.TabIndex = 159
        CheckBoxSun1400.TabStop = False
        CheckBoxSun1400.Text = "14:00"
        CheckBoxSun1400.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1500
        '
        CheckBoxMon1500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxMon1500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon1500.ForeColor = System.Drawing.Color.Black
        CheckBoxMon1500.Location = New System.Drawing.Point(13, 111)
        CheckBoxMon1500.Name = "CheckBoxMon1500"
        CheckBoxMon1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon1500.Size = New System.Drawing.Size(54, 16)
        CheckBoxMon1500.TabIndex = 158
        CheckBoxMon1500.TabStop = False
        CheckBoxMon1500.Text = "15:00"
        CheckBoxMon1500.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1500
        '
        CheckBoxTue1500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxTue1500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue1500.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue1500.Location = New System.Drawing.Point(69, 111)
        CheckBoxTue1500.Name = "CheckBoxTue1500"
        CheckBoxTue1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue1500.Size = New System.Drawing.Size(54, 16)
        CheckBoxTue1500.TabIndex = 157
        CheckBoxTue1500.TabStop = False
        CheckBoxTue1500.Text = "15:00"
        CheckBoxTue1500.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1500
        '
        CheckBoxWed1500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxWed1500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed1500.ForeColor = System.Drawing.Color.Black
        CheckBoxWed1500.Location = New System.Drawing.Point(125, 111)
        CheckBoxWed1500.Name = "CheckBoxWed1500"
        CheckBoxWed1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed1500.Size = New System.Drawing.Size(54, 16)
        CheckBoxWed1500.TabIndex = 156
        CheckBoxWed1500.TabStop = False
        CheckBoxWed1500.Text = "15:00"
        CheckBoxWed1500.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1500
        '
        CheckBoxThu1500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxThu1500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu1500.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu1500.Location = New System.Drawing.Point(181, 111)
        CheckBoxThu1500.Name = "CheckBoxThu1500"
        CheckBoxThu1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu1500.Size = New System.Drawing.Size(54, 16)
        CheckBoxThu1500.TabIndex = 155
        CheckBoxThu1500.TabStop = False
        CheckBoxThu1500.Text = "15:00"
        CheckBoxThu1500.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1500
        '
        CheckBoxFri1500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxFri1500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri1500.ForeColor = System.Drawing.Color.Black
        CheckBoxFri1500.Location = New System.Drawing.Point(237, 111)
        CheckBoxFri1500.Name = "CheckBoxFri1500"
        CheckBoxFri1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri1500.Size = New System.Drawing.Size(54, 16)
        CheckBoxFri1500.TabIndex = 154
        CheckBoxFri1500.TabStop = False
        CheckBoxFri1500.Text = "15:00"
        CheckBoxFri1500.UseVisualStyleBackColor = False
        '
        'CheckBoxSat1500
        '
        CheckBoxSat1500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSat1500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat1500.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat1500.Location = New System.Drawing.Point(293, 111)
        CheckBoxSat1500.Name = "CheckBoxSat1500"
        CheckBoxSat1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat1500.Size = New System.Drawing.Size(54, 16)
        CheckBoxSat1500.TabIndex = 153
        CheckBoxSat1500.TabStop = False
        CheckBoxSat1500.Text = "15:00"
        CheckBoxSat1500.UseVisualStyleBackColor = False
        '
        'CheckBoxSun1500
        '
        CheckBoxSun1500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSun1500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun1500.ForeColor = System.Drawing.Color.Black
        CheckBoxSun1500.Location = New System.Drawing.Point(349, 111)
        CheckBoxSun1500.Name = "CheckBoxSun1500"
        CheckBoxSun1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun1500.Size = New System.Drawing.Size(54, 16)
        CheckBoxSun1500.TabIndex = 152
        CheckBoxSun1500.TabStop = False
        CheckBoxSun1500.Text = "15:00"
        CheckBoxSun1500.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1600
        '
        CheckBoxMon1600.BackColor = System.Drawing.Color.Transparent
        CheckBoxMon1600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon1600.ForeColor = System.Drawing.Color.Black
        CheckBoxMon1600.Location = New System.Drawing.Point(13, 133)
        CheckBoxMon1600.Name = "CheckBoxMon1600"
        CheckBoxMon1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon1600.Size = New System.Drawing.Size(54, 16)
        CheckBoxMon1600.TabIndex = 151
        CheckBoxMon1600.TabStop = False
        CheckBoxMon1600.Text = "16:00"
        CheckBoxMon1600.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1600
        '
        CheckBoxTue1600.BackColor = System.Drawing.Color.Transparent
        CheckBoxTue1600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue1600.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue1600.Location = New System.Drawing.Point(69, 133)
        CheckBoxTue1600.Name = "CheckBoxTue1600"
        CheckBoxTue1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue1600.Size = New System.Drawing.Size(54, 16)
        CheckBoxTue1600.TabIndex = 150
        CheckBoxTue1600.TabStop = False
        CheckBoxTue1600.Text = "16:00"
        CheckBoxTue1600.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1600
        '
        CheckBoxWed1600.BackColor = System.Drawing.Color.Transparent
        CheckBoxWed1600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed1600.ForeColor = System.Drawing.Color.Black
        CheckBoxWed1600.Location = New System.Drawing.Point(125, 133)
        CheckBoxWed1600.Name = "CheckBoxWed1600"
        CheckBoxWed1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed1600.Size = New System.Drawing.Size(54, 16)
        CheckBoxWed1600.TabIndex = 149
        CheckBoxWed1600.TabStop = False
        CheckBoxWed1600.Text = "16:00"
        CheckBoxWed1600.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1600
        '
        CheckBoxThu1600.BackColor = System.Drawing.Color.Transparent
        CheckBoxThu1600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu1600.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu1600.Location = New System.Drawing.Point(181, 133)
        CheckBoxThu1600.Name = "CheckBoxThu1600"
        CheckBoxThu1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu1600.Size = New System.Drawing.Size(54, 16)
        CheckBoxThu1600.TabIndex = 148
        CheckBoxThu1600.TabStop = False
        CheckBoxThu1600.Text = "16:00"
        CheckBoxThu1600.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1600
        '
        CheckBoxFri1600.BackColor = System.Drawing.Color.Transparent
        CheckBoxFri1600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri1600.ForeColor = System.Drawing.Color.Black
        CheckBoxFri1600.Location = New System.Drawing.Point(237, 133)
        CheckBoxFri1600.Name = "CheckBoxFri1600"
        CheckBoxFri1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri1600.Size = New System.Drawing.Size(54, 16)
        CheckBoxFri1600.TabIndex = 147
        CheckBoxFri1600.TabStop = False
        CheckBoxFri1600.Text = "16:00"
        CheckBoxFri1600.UseVisualStyleBackColor = False
        '
        'CheckBoxSat1600
        '
        CheckBoxSat1600.BackColor = System.Drawing.Color.Transparent
        CheckBoxSat1600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat1600.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat1600.Location = New System.Drawing.Point(293, 133)
        CheckBoxSat1600.Name = "CheckBoxSat1600"
        CheckBoxSat1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat1600.Size = New System.Drawing.Size(54, 16)
        CheckBoxSat1600.TabIndex = 146
        CheckBoxSat1600.TabStop = False
        CheckBoxSat1600.Text = "16:00"
        CheckBoxSat1600.UseVisualStyleBackColor = False
        '
        'CheckBoxSun1600
        '
        CheckBoxSun1600.BackColor = System.Drawing.Color.Transparent
        CheckBoxSun1600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun1600.ForeColor = System.Drawing.Color.Black
        CheckBoxSun1600.Location = New System.Drawing.Point(349, 133)
        CheckBoxSun1600.Name = "CheckBoxSun1600"
        CheckBoxSun1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun1600.Size = New System.Drawing.Size(54, 16)
        CheckBoxSun1600.TabIndex = 145
        CheckBoxSun1600.TabStop = False
        CheckBoxSun1600.Text = "16:00"
        CheckBoxSun1600.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1700
        '
        CheckBoxMon1700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxMon1700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon1700.ForeColor = System.Drawing.Color.Black
        CheckBoxMon1700.Location = New System.Drawing.Point(13, 156)
        CheckBoxMon1700.Name = "CheckBoxMon1700"
        CheckBoxMon1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon1700.Size = New System.Drawing.Size(54, 16)
        CheckBoxMon1700.TabIndex = 144
        CheckBoxMon1700.TabStop = False
        CheckBoxMon1700.Text = "17:00"
        CheckBoxMon1700.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1700
        '
        CheckBoxTue1700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxTue1700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue1700.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue1700.Location = New System.Drawing.Point(69, 156)
        CheckBoxTue1700.Name = "CheckBoxTue1700"
        CheckBoxTue1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue1700.Size = New System.Drawing.Size(54, 16)
        CheckBoxTue1700.TabIndex = 143
        CheckBoxTue1700.TabStop = False
        CheckBoxTue1700.Text = "17:00"
        CheckBoxTue1700.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1700
        '
        CheckBoxWed1700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxWed1700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed1700.ForeColor = System.Drawing.Color.Black
        CheckBoxWed1700.Location = New System.Drawing.Point(125, 156)
        CheckBoxWed1700.Name = "CheckBoxWed1700"
        CheckBoxWed1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed1700.Size = New System.Drawing.Size(54, 16)
        CheckBoxWed1700.TabIndex = 142
        CheckBoxWed1700.TabStop = False
        CheckBoxWed1700.Text = "17:00"
        CheckBoxWed1700.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1700
        '
        CheckBoxThu1700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxThu1700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu1700.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu1700.Location = New System.Drawing.Point(181, 156)
        CheckBoxThu1700.Name = "CheckBoxThu1700"
        CheckBoxThu1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu1700.Size = New System.Drawing.Size(54, 16)
        CheckBoxThu1700.TabIndex = 141
        CheckBoxThu1700.TabStop = False
        CheckBoxThu1700.Text = "17:00"
        CheckBoxThu1700.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1700
        '
        CheckBoxFri1700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxFri1700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri1700.ForeColor = System.Drawing.Color.Black
        CheckBoxFri1700.Location = New System.Drawing.Point(237, 156)
        CheckBoxFri1700.Name = "CheckBoxFri1700"
        CheckBoxFri1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri1700.Size = New System.Drawing.Size(54, 16)
        CheckBoxFri1700.TabIndex = 140
        CheckBoxFri1700.TabStop = False
        CheckBoxFri1700.Text = "17:00"
        CheckBoxFri1700.UseVisualStyleBackColor = False
        '
        'CheckBoxSat1700
        '
        CheckBoxSat1700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSat1700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat1700.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat1700.Location = New System.Drawing.Point(293, 156)
        CheckBoxSat1700.Name = "CheckBoxSat1700"
        CheckBoxSat1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat1700.Size = New System.Drawing.Size(54, 16)
        CheckBoxSat1700.TabIndex = 139
        CheckBoxSat1700.TabStop = False
        CheckBoxSat1700.Text = "17:00"
        CheckBoxSat1700.UseVisualStyleBackColor = False
        '
        'CheckBoxSun1700
        '
        CheckBoxSun1700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSun1700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun1700.ForeColor = System.Drawing.Color.Black
        CheckBoxSun1700.Location = New System.Drawing.Point(349, 156)
        CheckBoxSun1700.Name = "CheckBoxSun1700"
        CheckBoxSun1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun1700.Size = New System.Drawing.Size(54, 16)
        CheckBoxSun1700.TabIndex = 138
        CheckBoxSun1700.TabStop = False
        CheckBoxSun1700.Text = "17:00"
        CheckBoxSun1700.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1800
        '
        CheckBoxMon1800.BackColor = System.Drawing.Color.Transparent
        CheckBoxMon1800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon1800.ForeColor = System.Drawing.Color.Black
        CheckBoxMon1800.Location = New System.Drawing.Point(13, 178)
        CheckBoxMon1800.Name = "CheckBoxMon1800"
        CheckBoxMon1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon1800.Size = New System.Drawing.Size(54, 16)
        CheckBoxMon1800.TabIndex = 137
        CheckBoxMon1800.TabStop = False
        CheckBoxMon1800.Text = "18:00"
        CheckBoxMon1800.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1800
        '
        CheckBoxTue1800.BackColor = System.Drawing.Color.Transparent
        CheckBoxTue1800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue1800.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue1800.Location = New System.Drawing.Point(69, 178)
        CheckBoxTue1800.Name = "CheckBoxTue1800"
        CheckBoxTue1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue1800.Size = New System.Drawing.Size(54, 16)
        CheckBoxTue1800.TabIndex = 136
        CheckBoxTue1800.TabStop = False
        CheckBoxTue1800.Text = "18:00"
        CheckBoxTue1800.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1800
        '
        CheckBoxWed1800.BackColor = System.Drawing.Color.Transparent
        CheckBoxWed1800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed1800.ForeColor = System.Drawing.Color.Black
        CheckBoxWed1800.Location = New System.Drawing.Point(125, 178)
        CheckBoxWed1800.Name = "CheckBoxWed1800"
        CheckBoxWed1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed1800.Size = New System.Drawing.Size(54, 16)
        CheckBoxWed1800.TabIndex = 135
        CheckBoxWed1800.TabStop = False
        CheckBoxWed1800.Text = "18:00"
        CheckBoxWed1800.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1800
        '
        CheckBoxThu1800.BackColor = System.Drawing.Color.Transparent
        CheckBoxThu1800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu1800.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu1800.Location = New System.Drawing.Point(181, 178)
        CheckBoxThu1800.Name = "CheckBoxThu1800"
        CheckBoxThu1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu1800.Size = New System.Drawing.Size(54, 16)
        CheckBoxThu1800.TabIndex = 134
        CheckBoxThu1800.TabStop = False
        CheckBoxThu1800.Text = "18:00"
        CheckBoxThu1800.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1800
        '
        CheckBoxFri1800.BackColor = System.Drawing.Color.Transparent
        CheckBoxFri1800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri1800.ForeColor = System.Drawing.Color.Black
        CheckBoxFri1800.Location = New System.Drawing.Point(237, 178)
        CheckBoxFri1800.Name = "CheckBoxFri1800"
        CheckBoxFri1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri1800.Size = New System.Drawing.Size(54, 16)
        CheckBoxFri1800.TabIndex = 133
        CheckBoxFri1800.TabStop = False
        CheckBoxFri1800.Text = "18:00"
        CheckBoxFri1800.UseVisualStyleBackColor = False
        '
        'CheckBoxSat1800
        '
        CheckBoxSat1800.BackColor = System.Drawing.Color.Transparent
        CheckBoxSat1800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat1800.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat1800.Location = New System.Drawing.Point(293, 178)
        CheckBoxSat1800.Name = "CheckBoxSat1800"
        CheckBoxSat1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat1800.Size = New System.Drawing.Size(54, 16)
        CheckBoxSat1800.TabIndex = 132
        CheckBoxSat1800.TabStop = False
        CheckBoxSat1800.Text = "18:00"
        CheckBoxSat1800.UseVisualStyleBackColor = False
        '
        'CheckBoxSun1800
        '
        CheckBoxSun1800.BackColor = System.Drawing.Color.Transparent
        CheckBoxSun1800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun1800.ForeColor = System.Drawing.Color.Black
        CheckBoxSun1800.Location = New System.Drawing.Point(349, 178)
        CheckBoxSun1800.Name = "CheckBoxSun1800"
        CheckBoxSun1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun1800.Size = New System.Drawing.Size(54, 16)
        CheckBoxSun1800.TabIndex = 131
        CheckBoxSun1800.TabStop = False
        CheckBoxSun1800.Text = "18:00"
        CheckBoxSun1800.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1900
        '
        CheckBoxMon1900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxMon1900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon1900.ForeColor = System.Drawing.Color.Black
        CheckBoxMon1900.Location = New System.Drawing.Point(13, 200)
        CheckBoxMon1900.Name = "CheckBoxMon1900"
        CheckBoxMon1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon1900.Size = New System.Drawing.Size(54, 16)
        CheckBoxMon1900.TabIndex = 130
        CheckBoxMon1900.TabStop = False
        CheckBoxMon1900.Text = "19:00"
        CheckBoxMon1900.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1900
        '
        CheckBoxTue1900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxTue1900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue1900.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue1900.Location = New System.Drawing.Point(69, 200)
        CheckBoxTue1900.Name = "CheckBoxTue1900"
        CheckBoxTue1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue1900.Size = New System.Drawing.Size(54, 16)
        CheckBoxTue1900.TabIndex = 129
        CheckBoxTue1900.TabStop = False
        CheckBoxTue1900.Text = "19:00"
        CheckBoxTue1900.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1900
        '
        CheckBoxWed1900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxWed1900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed1900.ForeColor = System.Drawing.Color.Black
        CheckBoxWed1900.Location = New System.Drawing.Point(125, 200)
        CheckBoxWed1900.Name = "CheckBoxWed1900"
        CheckBoxWed1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed1900.Size = New System.Drawing.Size(54, 16)
        CheckBoxWed1900.TabIndex = 128
        CheckBoxWed1900.TabStop = False
        CheckBoxWed1900.Text = "19:00"
        CheckBoxWed1900.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1900
        '
        CheckBoxThu1900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxThu1900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu1900.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu1900.Location = New System.Drawing.Point(181, 200)
        CheckBoxThu1900.Name = "CheckBoxThu1900"
        CheckBoxThu1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu1900.Size = New System.Drawing.Size(54, 16)
        CheckBoxThu1900.TabIndex = 127
        CheckBoxThu1900.TabStop = False
        CheckBoxThu1900.Text = "19:00"
        CheckBoxThu1900.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1900
        '
        CheckBoxFri1900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxFri1900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri1900.ForeColor = System.Drawing.Color.Black
        CheckBoxFri1900.Location = New System.Drawing.Point(237, 200)
        CheckBoxFri1900.Name = "CheckBoxFri1900"
        CheckBoxFri1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri1900.Size = New System.Drawing.Size(54, 16)
        CheckBoxFri1900.TabIndex = 126
        CheckBoxFri1900.TabStop = False
        CheckBoxFri1900.Text = "19:00"
        CheckBoxFri1900.UseVisualStyleBackColor = False
        '
        'CheckBoxSat1900
        '
        CheckBoxSat1900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSat1900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat1900.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat1900.Location = New System.Drawing.Point(293, 200)
        CheckBoxSat1900.Name = "CheckBoxSat1900"
        CheckBoxSat1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat1900.Size = New System.Drawing.Size(54, 16)
        CheckBoxSat1900.TabIndex = 125
        CheckBoxSat1900.TabStop = False
        CheckBoxSat1900.Text = "19:00"
        CheckBoxSat1900.UseVisualStyleBackColor = False
        '
        'CheckBoxSun1900
        '
        CheckBoxSun1900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSun1900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun1900.ForeColor = System.Drawing.Color.Black
        CheckBoxSun1900.Location = New System.Drawing.Point(349, 200)
        CheckBoxSun1900.Name = "CheckBoxSun1900"
        CheckBoxSun1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun1900.Size = New System.Drawing.Size(54, 16)
        CheckBoxSun1900.TabIndex = 124
        CheckBoxSun1900.TabStop = False
        CheckBoxSun1900.Text = "19:00"
        CheckBoxSun1900.UseVisualStyleBackColor = False
        '
        'CheckBoxMon2000
        '
        CheckBoxMon2000.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
