Partial Class SaveHourlyClockDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'CheckBoxThu0300
        '
        CheckBoxThu0300.Location = New System.Drawing.Point(371, 119)
        CheckBoxThu0300.Name = "CheckBoxThu0300"
        CheckBoxThu0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu0300.Size = New System.Drawing.Size(54, 17)
        CheckBoxThu0300.TabIndex = 101
        CheckBoxThu0300.TabStop = False
        CheckBoxThu0300.Text = "03:00"
        CheckBoxThu0300.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0300
        '
        CheckBoxFri0300.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxFri0300.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri0300.ForeColor = System.Drawing.Color.Black
        CheckBoxFri0300.Location = New System.Drawing.Point(427, 119)
        CheckBoxFri0300.Name = "CheckBoxFri0300"
        CheckBoxFri0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri0300.Size = New System.Drawing.Size(54, 17)
        CheckBoxFri0300.TabIndex = 100
        CheckBoxFri0300.TabStop = False
        CheckBoxFri0300.Text = "03:00"
        CheckBoxFri0300.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0300
        '
        CheckBoxSat0300.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSat0300.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat0300.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat0300.Location = New System.Drawing.Point(483, 119)
        CheckBoxSat0300.Name = "CheckBoxSat0300"
        CheckBoxSat0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat0300.Size = New System.Drawing.Size(54, 17)
        CheckBoxSat0300.TabIndex = 99
        CheckBoxSat0300.TabStop = False
        CheckBoxSat0300.Text = "03:00"
        CheckBoxSat0300.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0300
        '
        CheckBoxSun0300.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSun0300.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun0300.ForeColor = System.Drawing.Color.Black
        CheckBoxSun0300.Location = New System.Drawing.Point(539, 119)
        CheckBoxSun0300.Name = "CheckBoxSun0300"
        CheckBoxSun0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun0300.Size = New System.Drawing.Size(54, 17)
        CheckBoxSun0300.TabIndex = 98
        CheckBoxSun0300.TabStop = False
        CheckBoxSun0300.Text = "03:00"
        CheckBoxSun0300.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0400
        '
        CheckBoxMon0400.BackColor = System.Drawing.Color.Transparent
        CheckBoxMon0400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon0400.ForeColor = System.Drawing.Color.Black
        CheckBoxMon0400.Location = New System.Drawing.Point(203, 143)
        CheckBoxMon0400.Name = "CheckBoxMon0400"
        CheckBoxMon0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon0400.Size = New System.Drawing.Size(54, 17)
        CheckBoxMon0400.TabIndex = 97
        CheckBoxMon0400.TabStop = False
        CheckBoxMon0400.Text = "04:00"
        CheckBoxMon0400.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0400
        '
        CheckBoxTue0400.BackColor = System.Drawing.Color.Transparent
        CheckBoxTue0400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue0400.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue0400.Location = New System.Drawing.Point(259, 143)
        CheckBoxTue0400.Name = "CheckBoxTue0400"
        CheckBoxTue0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue0400.Size = New System.Drawing.Size(54, 17)
        CheckBoxTue0400.TabIndex = 96
        CheckBoxTue0400.TabStop = False
        CheckBoxTue0400.Text = "04:00"
        CheckBoxTue0400.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0400
        '
        CheckBoxWed0400.BackColor = System.Drawing.Color.Transparent
        CheckBoxWed0400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed0400.ForeColor = System.Drawing.Color.Black
        CheckBoxWed0400.Location = New System.Drawing.Point(315, 143)
        CheckBoxWed0400.Name = "CheckBoxWed0400"
        CheckBoxWed0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed0400.Size = New System.Drawing.Size(54, 17)
        CheckBoxWed0400.TabIndex = 95
        CheckBoxWed0400.TabStop = False
        CheckBoxWed0400.Text = "04:00"
        CheckBoxWed0400.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0400
        '
        CheckBoxThu0400.BackColor = System.Drawing.Color.Transparent
        CheckBoxThu0400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu0400.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu0400.Location = New System.Drawing.Point(371, 143)
        CheckBoxThu0400.Name = "CheckBoxThu0400"
        CheckBoxThu0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu0400.Size = New System.Drawing.Size(54, 17)
        CheckBoxThu0400.TabIndex = 94
        CheckBoxThu0400.TabStop = False
        CheckBoxThu0400.Text = "04:00"
        CheckBoxThu0400.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0400
        '
        CheckBoxFri0400.BackColor = System.Drawing.Color.Transparent
        CheckBoxFri0400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri0400.ForeColor = System.Drawing.Color.Black
        CheckBoxFri0400.Location = New System.Drawing.Point(427, 143)
        CheckBoxFri0400.Name = "CheckBoxFri0400"
        CheckBoxFri0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri0400.Size = New System.Drawing.Size(54, 17)
        CheckBoxFri0400.TabIndex = 93
        CheckBoxFri0400.TabStop = False
        CheckBoxFri0400.Text = "04:00"
        CheckBoxFri0400.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0400
        '
        CheckBoxSat0400.BackColor = System.Drawing.Color.Transparent
        CheckBoxSat0400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat0400.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat0400.Location = New System.Drawing.Point(483, 143)
        CheckBoxSat0400.Name = "CheckBoxSat0400"
        CheckBoxSat0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat0400.Size = New System.Drawing.Size(54, 17)
        CheckBoxSat0400.TabIndex = 92
        CheckBoxSat0400.TabStop = False
        CheckBoxSat0400.Text = "04:00"
        CheckBoxSat0400.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0400
        '
        CheckBoxSun0400.BackColor = System.Drawing.Color.Transparent
        CheckBoxSun0400.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun0400.ForeColor = System.Drawing.Color.Black
        CheckBoxSun0400.Location = New System.Drawing.Point(539, 143)
        CheckBoxSun0400.Name = "CheckBoxSun0400"
        CheckBoxSun0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun0400.Size = New System.Drawing.Size(54, 17)
        CheckBoxSun0400.TabIndex = 91
        CheckBoxSun0400.TabStop = False
        CheckBoxSun0400.Text = "04:00"
        CheckBoxSun0400.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0500
        '
        CheckBoxMon0500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxMon0500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon0500.ForeColor = System.Drawing.Color.Black
        CheckBoxMon0500.Location = New System.Drawing.Point(203, 167)
        CheckBoxMon0500.Name = "CheckBoxMon0500"
        CheckBoxMon0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon0500.Size = New System.Drawing.Size(54, 17)
        CheckBoxMon0500.TabIndex = 90
        CheckBoxMon0500.TabStop = False
        CheckBoxMon0500.Text = "05:00"
        CheckBoxMon0500.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0500
        '
        CheckBoxTue0500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxTue0500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue0500.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue0500.Location = New System.Drawing.Point(259, 167)
        CheckBoxTue0500.Name = "CheckBoxTue0500"
        CheckBoxTue0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue0500.Size = New System.Drawing.Size(54, 17)
        CheckBoxTue0500.TabIndex = 89
        CheckBoxTue0500.TabStop = False
        CheckBoxTue0500.Text = "05:00"
        CheckBoxTue0500.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0500
        '
        CheckBoxWed0500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxWed0500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed0500.ForeColor = System.Drawing.Color.Black
        CheckBoxWed0500.Location = New System.Drawing.Point(315, 167)
        CheckBoxWed0500.Name = "CheckBoxWed0500"
        CheckBoxWed0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed0500.Size = New System.Drawing.Size(54, 17)
        CheckBoxWed0500.TabIndex = 88
        CheckBoxWed0500.TabStop = False
        CheckBoxWed0500.Text = "05:00"
        CheckBoxWed0500.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0500
        '
        CheckBoxThu0500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxThu0500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu0500.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu0500.Location = New System.Drawing.Point(371, 167)
        CheckBoxThu0500.Name = "CheckBoxThu0500"
        CheckBoxThu0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu0500.Size = New System.Drawing.Size(54, 17)
        CheckBoxThu0500.TabIndex = 87
        CheckBoxThu0500.TabStop = False
        CheckBoxThu0500.Text = "05:00"
        CheckBoxThu0500.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0500
        '
        CheckBoxFri0500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxFri0500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri0500.ForeColor = System.Drawing.Color.Black
        CheckBoxFri0500.Location = New System.Drawing.Point(427, 167)
        CheckBoxFri0500.Name = "CheckBoxFri0500"
        CheckBoxFri0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri0500.Size = New System.Drawing.Size(54, 17)
        CheckBoxFri0500.TabIndex = 86
        CheckBoxFri0500.TabStop = False
        CheckBoxFri0500.Text = "05:00"
        CheckBoxFri0500.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0500
        '
        CheckBoxSat0500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSat0500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat0500.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat0500.Location = New System.Drawing.Point(483, 167)
        CheckBoxSat0500.Name = "CheckBoxSat0500"
        CheckBoxSat0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat0500.Size = New System.Drawing.Size(54, 17)
        CheckBoxSat0500.TabIndex = 85
        CheckBoxSat0500.TabStop = False
        CheckBoxSat0500.Text = "05:00"
        CheckBoxSat0500.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0500
        '
        CheckBoxSun0500.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSun0500.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun0500.ForeColor = System.Drawing.Color.Black
        CheckBoxSun0500.Location = New System.Drawing.Point(539, 167)
        CheckBoxSun0500.Name = "CheckBoxSun0500"
        CheckBoxSun0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun0500.Size = New System.Drawing.Size(54, 17)
        CheckBoxSun0500.TabIndex = 84
        CheckBoxSun0500.TabStop = False
        CheckBoxSun0500.Text = "05:00"
        CheckBoxSun0500.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0600
        '
        CheckBoxMon0600.BackColor = System.Drawing.Color.Transparent
        CheckBoxMon0600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon0600.ForeColor = System.Drawing.Color.Black
        CheckBoxMon0600.Location = New System.Drawing.Point(203, 191)
        CheckBoxMon0600.Name = "CheckBoxMon0600"
        CheckBoxMon0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon0600.Size = New System.Drawing.Size(54, 17)
        CheckBoxMon0600.TabIndex = 83
        CheckBoxMon0600.TabStop = False
        CheckBoxMon0600.Text = "06:00"
        CheckBoxMon0600.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0600
        '
        CheckBoxTue0600.BackColor = System.Drawing.Color.Transparent
        CheckBoxTue0600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue0600.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue0600.Location = New System.Drawing.Point(259, 191)
        CheckBoxTue0600.Name = "CheckBoxTue0600"
        CheckBoxTue0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue0600.Size = New System.Drawing.Size(54, 17)
        CheckBoxTue0600.TabIndex = 82
        CheckBoxTue0600.TabStop = False
        CheckBoxTue0600.Text = "06:00"
        CheckBoxTue0600.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0600
        '
        CheckBoxWed0600.BackColor = System.Drawing.Color.Transparent
        CheckBoxWed0600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed0600.ForeColor = System.Drawing.Color.Black
        CheckBoxWed0600.Location = New System.Drawing.Point(315, 191)
        CheckBoxWed0600.Name = "CheckBoxWed0600"
        CheckBoxWed0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed0600.Size = New System.Drawing.Size(54, 17)
        CheckBoxWed0600.TabIndex = 81
        CheckBoxWed0600.TabStop = False
        CheckBoxWed0600.Text = "06:00"
        CheckBoxWed0600.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0600
        '
        CheckBoxThu0600.BackColor = System.Drawing.Color.Transparent
        CheckBoxThu0600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu0600.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu0600.Location = New System.Drawing.Point(371, 191)
        CheckBoxThu0600.Name = "CheckBoxThu0600"
        CheckBoxThu0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu0600.Size = New System.Drawing.Size(54, 17)
        CheckBoxThu0600.TabIndex = 80
        CheckBoxThu0600.TabStop = False
        CheckBoxThu0600.Text = "06:00"
        CheckBoxThu0600.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0600
        '
        CheckBoxFri0600.BackColor = System.Drawing.Color.Transparent
        CheckBoxFri0600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri0600.ForeColor = System.Drawing.Color.Black
        CheckBoxFri0600.Location = New System.Drawing.Point(427, 191)
        CheckBoxFri0600.Name = "CheckBoxFri0600"
        CheckBoxFri0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri0600.Size = New System.Drawing.Size(54, 17)
        CheckBoxFri0600.TabIndex = 79
        CheckBoxFri0600.TabStop = False
        CheckBoxFri0600.Text = "06:00"
        CheckBoxFri0600.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0600
        '
        CheckBoxSat0600.BackColor = System.Drawing.Color.Transparent
        CheckBoxSat0600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat0600.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat0600.Location = New System.Drawing.Point(483, 191)
        CheckBoxSat0600.Name = "CheckBoxSat0600"
        CheckBoxSat0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat0600.Size = New System.Drawing.Size(54, 17)
        CheckBoxSat0600.TabIndex = 78
        CheckBoxSat0600.TabStop = False
        CheckBoxSat0600.Text = "06:00"
        CheckBoxSat0600.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0600
        '
        CheckBoxSun0600.BackColor = System.Drawing.Color.Transparent
        CheckBoxSun0600.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun0600.ForeColor = System.Drawing.Color.Black
        CheckBoxSun0600.Location = New System.Drawing.Point(539, 191)
        CheckBoxSun0600.Name = "CheckBoxSun0600"
        CheckBoxSun0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun0600.Size = New System.Drawing.Size(54, 17)
        CheckBoxSun0600.TabIndex = 77
        CheckBoxSun0600.TabStop = False
        CheckBoxSun0600.Text = "06:00"
        CheckBoxSun0600.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0700
        '
        CheckBoxMon0700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxMon0700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon0700.ForeColor = System.Drawing.Color.Black
        CheckBoxMon0700.Location = New System.Drawing.Point(203, 215)
        CheckBoxMon0700.Name = "CheckBoxMon0700"
        CheckBoxMon0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon0700.Size = New System.Drawing.Size(54, 17)
        CheckBoxMon0700.TabIndex = 76
        CheckBoxMon0700.TabStop = False
        CheckBoxMon0700.Text = "07:00"
        CheckBoxMon0700.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0700
        '
        CheckBoxTue0700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxTue0700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue0700.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue0700.Location = New System.Drawing.Point(259, 215)
        CheckBoxTue0700.Name = "CheckBoxTue0700"
        CheckBoxTue0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue0700.Size = New System.Drawing.Size(54, 17)
        CheckBoxTue0700.TabIndex = 75
        CheckBoxTue0700.TabStop = False
        CheckBoxTue0700.Text = "07:00"
        CheckBoxTue0700.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0700
        '
        CheckBoxWed0700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxWed0700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed0700.ForeColor = System.Drawing.Color.Black
        CheckBoxWed0700.Location = New System.Drawing.Point(315, 215)
        CheckBoxWed0700.Name = "CheckBoxWed0700"
        CheckBoxWed0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed0700.Size = New System.Drawing.Size(54, 17)
        CheckBoxWed0700.TabIndex = 74
        CheckBoxWed0700.TabStop = False
        CheckBoxWed0700.Text = "07:00"
        CheckBoxWed0700.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0700
        '
        CheckBoxThu0700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxThu0700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu0700.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu0700.Location = New System.Drawing.Point(371, 215)
        CheckBoxThu0700.Name = "CheckBoxThu0700"
        CheckBoxThu0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu0700.Size = New System.Drawing.Size(54, 17)
        CheckBoxThu0700.TabIndex = 73
        CheckBoxThu0700.TabStop = False
        CheckBoxThu0700.Text = "07:00"
        CheckBoxThu0700.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0700
        '
        CheckBoxFri0700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxFri0700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri0700.ForeColor = System.Drawing.Color.Black
        CheckBoxFri0700.Location = New System.Drawing.Point(427, 215)
        CheckBoxFri0700.Name = "CheckBoxFri0700"
        CheckBoxFri0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri0700.Size = New System.Drawing.Size(54, 17)
        CheckBoxFri0700.TabIndex = 72
        CheckBoxFri0700.TabStop = False
        CheckBoxFri0700.Text = "07:00"
        CheckBoxFri0700.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0700
        '
        CheckBoxSat0700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSat0700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat0700.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat0700.Location = New System.Drawing.Point(483, 215)
        CheckBoxSat0700.Name = "CheckBoxSat0700"
        CheckBoxSat0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat0700.Size = New System.Drawing.Size(54, 17)
        CheckBoxSat0700.TabIndex = 71
        CheckBoxSat0700.TabStop = False
        CheckBoxSat0700.Text = "07:00"
        CheckBoxSat0700.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0700
        '
        CheckBoxSun0700.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSun0700.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun0700.ForeColor = System.Drawing.Color.Black
        CheckBoxSun0700.Location = New System.Drawing.Point(539, 215)
        CheckBoxSun0700.Name = "CheckBoxSun0700"
        CheckBoxSun0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun0700.Size = New System.Drawing.Size(54, 17)
        CheckBoxSun0700.TabIndex = 70
        CheckBoxSun0700.TabStop = False
        CheckBoxSun0700.Text = "07:00"
        CheckBoxSun0700.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0800
        '
        CheckBoxMon0800.BackColor = System.Drawing.Color.Transparent
        CheckBoxMon0800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon0800.ForeColor = System.Drawing.Color.Black
        CheckBoxMon0800.Location = New System.Drawing.Point(203, 239)
        CheckBoxMon0800.Name = "CheckBoxMon0800"
        CheckBoxMon0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon0800.Size = New System.Drawing.Size(54, 17)
        CheckBoxMon0800.TabIndex = 69
        CheckBoxMon0800.TabStop = False
        CheckBoxMon0800.Text = "08:00"
        CheckBoxMon0800.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0800
        '
        CheckBoxTue0800.BackColor = System.Drawing.Color.Transparent
        CheckBoxTue0800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue0800.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue0800.Location = New System.Drawing.Point(259, 239)
        CheckBoxTue0800.Name = "CheckBoxTue0800"
        CheckBoxTue0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue0800.Size = New System.Drawing.Size(54, 17)
        CheckBoxTue0800.TabIndex = 68
        CheckBoxTue0800.TabStop = False
        CheckBoxTue0800.Text = "08:00"
        CheckBoxTue0800.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0800
        '
        CheckBoxWed0800.BackColor = System.Drawing.Color.Transparent
        CheckBoxWed0800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed0800.ForeColor = System.Drawing.Color.Black
        CheckBoxWed0800.Location = New System.Drawing.Point(315, 239)
        CheckBoxWed0800.Name = "CheckBoxWed0800"
        CheckBoxWed0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed0800.Size = New System.Drawing.Size(54, 17)
        CheckBoxWed0800.TabIndex = 67
        CheckBoxWed0800.TabStop = False
        CheckBoxWed0800.Text = "08:00"
        CheckBoxWed0800.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0800
        '
        CheckBoxThu0800.BackColor = System.Drawing.Color.Transparent
        CheckBoxThu0800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu0800.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu0800.Location = New System.Drawing.Point(371, 239)
        CheckBoxThu0800.Name = "CheckBoxThu0800"
        CheckBoxThu0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu0800.Size = New System.Drawing.Size(54, 17)
        CheckBoxThu0800.TabIndex = 66
        CheckBoxThu0800.TabStop = False
        CheckBoxThu0800.Text = "08:00"
        CheckBoxThu0800.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0800
        '
        CheckBoxFri0800.BackColor = System.Drawing.Color.Transparent
        CheckBoxFri0800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri0800.ForeColor = System.Drawing.Color.Black
        CheckBoxFri0800.Location = New System.Drawing.Point(427, 239)
        CheckBoxFri0800.Name = "CheckBoxFri0800"
        CheckBoxFri0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri0800.Size = New System.Drawing.Size(54, 17)
        CheckBoxFri0800.TabIndex = 65
        CheckBoxFri0800.TabStop = False
        CheckBoxFri0800.Text = "08:00"
        CheckBoxFri0800.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0800
        '
        CheckBoxSat0800.BackColor = System.Drawing.Color.Transparent
        CheckBoxSat0800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat0800.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat0800.Location = New System.Drawing.Point(483, 239)
        CheckBoxSat0800.Name = "CheckBoxSat0800"
        CheckBoxSat0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat0800.Size = New System.Drawing.Size(54, 17)
        CheckBoxSat0800.TabIndex = 64
        CheckBoxSat0800.TabStop = False
        CheckBoxSat0800.Text = "08:00"
        CheckBoxSat0800.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0800
        '
        CheckBoxSun0800.BackColor = System.Drawing.Color.Transparent
        CheckBoxSun0800.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun0800.ForeColor = System.Drawing.Color.Black
        CheckBoxSun0800.Location = New System.Drawing.Point(539, 239)
        CheckBoxSun0800.Name = "CheckBoxSun0800"
        CheckBoxSun0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun0800.Size = New System.Drawing.Size(54, 17)
        CheckBoxSun0800.TabIndex = 63
        CheckBoxSun0800.TabStop = False
        CheckBoxSun0800.Text = "08:00"
        CheckBoxSun0800.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0900
        '
        CheckBoxMon0900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxMon0900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon0900.ForeColor = System.Drawing.Color.Black
        CheckBoxMon0900.Location = New System.Drawing.Point(203, 263)
        CheckBoxMon0900.Name = "CheckBoxMon0900"
        CheckBoxMon0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon0900.Size = New System.Drawing.Size(54, 17)
        CheckBoxMon0900.TabIndex = 62
        CheckBoxMon0900.TabStop = False
        CheckBoxMon0900.Text = "09:00"
        CheckBoxMon0900.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0900
        '
        CheckBoxTue0900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxTue0900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue0900.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue0900.Location = New System.Drawing.Point(259, 263)
        CheckBoxTue0900.Name = "CheckBoxTue0900"
        CheckBoxTue0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue0900.Size = New System.Drawing.Size(54, 17)
        CheckBoxTue0900.TabIndex = 61
        CheckBoxTue0900.TabStop = False
        CheckBoxTue0900.Text = "09:00"
        CheckBoxTue0900.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0900
        '
        CheckBoxWed0900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxWed0900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed0900.ForeColor = System.Drawing.Color.Black
        CheckBoxWed0900.Location = New System.Drawing.Point(315, 263)
        CheckBoxWed0900.Name = "CheckBoxWed0900"
        CheckBoxWed0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed0900.Size = New System.Drawing.Size(54, 17)
        CheckBoxWed0900.TabIndex = 60
        CheckBoxWed0900.TabStop = False
        CheckBoxWed0900.Text = "09:00"
        CheckBoxWed0900.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0900
        '
        CheckBoxThu0900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxThu0900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu0900.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu0900.Location = New System.Drawing.Point(371, 263)
        CheckBoxThu0900.Name = "CheckBoxThu0900"
        CheckBoxThu0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu0900.Size = New System.Drawing.Size(54, 17)
        CheckBoxThu0900.TabIndex = 59
        CheckBoxThu0900.TabStop = False
        CheckBoxThu0900.Text = "09:00"
        CheckBoxThu0900.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0900
        '
        CheckBoxFri0900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxFri0900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri0900.ForeColor = System.Drawing.Color.Black
        CheckBoxFri0900.Location = New System.Drawing.Point(427, 263)
        CheckBoxFri0900.Name = "CheckBoxFri0900"
        CheckBoxFri0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri0900.Size = New System.Drawing.Size(54, 17)
        CheckBoxFri0900.TabIndex = 58
        CheckBoxFri0900.TabStop = False
        CheckBoxFri0900.Text = "09:00"
        CheckBoxFri0900.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0900
        '
        CheckBoxSat0900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSat0900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat0900.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat0900.Location = New System.Drawing.Point(483, 263)
        CheckBoxSat0900.Name = "CheckBoxSat0900"
        CheckBoxSat0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat0900.Size = New System.Drawing.Size(54, 17)
        CheckBoxSat0900.TabIndex = 57
        CheckBoxSat0900.TabStop = False
        CheckBoxSat0900.Text = "09:00"
        CheckBoxSat0900.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0900
        '
        CheckBoxSun0900.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSun0900.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun0900.ForeColor = System.Drawing.Color.Black
        CheckBoxSun0900.Location = New System.Drawing.Point(539, 263)
        CheckBoxSun0900.Name = "CheckBoxSun0900"
        CheckBoxSun0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun0900.Size = New System.Drawing.Size(54, 17)
        CheckBoxSun0900.TabIndex = 56
        CheckBoxSun0900.TabStop = False
        CheckBoxSun0900.Text = "09:00"
        CheckBoxSun0900.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1000
        '
        CheckBoxMon1000.BackColor = System.Drawing.Color.Transparent
        CheckBoxMon1000.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon1000.ForeColor = System.Drawing.Color.Black
        CheckBoxMon1000.Location = New System.Drawing.Point(203, 287)
        CheckBoxMon1000.Name = "CheckBoxMon1000"
        CheckBoxMon1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon1000.Size = New System.Drawing.Size(54, 17)
        CheckBoxMon1000.TabIndex = 55
        CheckBoxMon1000.TabStop = False
        CheckBoxMon1000.Text = "10:00"
        CheckBoxMon1000.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1000
        '
        CheckBoxTue1000.BackColor = System.Drawing.Color.Transparent
        CheckBoxTue1000.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue1000.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue1000.Location = New System.Drawing.Point(259, 287)
        CheckBoxTue1000.Name = "CheckBoxTue1000"
        CheckBoxTue1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue1000.Size = New System.Drawing.Size(54, 17)
        CheckBoxTue1000.TabIndex = 54
        CheckBoxTue1000.TabStop = False
        CheckBoxTue1000.Text = "10:00"
        CheckBoxTue1000.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1000
        '
        CheckBoxWed1000.BackColor = System.Drawing.Color.Transparent
        CheckBoxWed1000.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed1000.ForeColor = System.Drawing.Color.Black
        CheckBoxWed1000.Location = New System.Drawing.Point(315, 287)
        CheckBoxWed1000.Name = "CheckBoxWed1000"
        CheckBoxWed1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed1000.Size = New System.Drawing.Size(54, 17)
        CheckBoxWed1000.TabIndex = 53
        CheckBoxWed1000.TabStop = False
        CheckBoxWed1000.Text = "10:00"
        CheckBoxWed1000.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1000
        '
        CheckBoxThu1000.BackColor = System.Drawing.Color.Transparent
        CheckBoxThu1000.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu1000.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu1000.Location = New System.Drawing.Point(371, 287)
        CheckBoxThu1000.Name = "CheckBoxThu1000"
        CheckBoxThu1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu1000.Size = New System.Drawing.Size(54, 17)
        CheckBoxThu1000.TabIndex = 52
        CheckBoxThu1000.TabStop = False
        CheckBoxThu1000.Text = "10:00"
        CheckBoxThu1000.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1000
        '
        CheckBoxFri1000.BackColor = System.Drawing.Color.Transparent
        CheckBoxFri1000.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri1000.ForeColor = System.Drawing.Color.Black
        CheckBoxFri1000.Location = New System.Drawing.Point(427, 287)
        CheckBoxFri1000.Name = "CheckBoxFri1000"
        CheckBoxFri1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri1000.Size = New System.Drawing.Size(54, 17)
        CheckBoxFri1000.TabIndex = 51
        CheckBoxFri1000.TabStop = False
        CheckBoxFri1000.Text = "10:00"
        CheckBoxFri1000.UseVisualStyleBackColor = False
        '
        'CheckBoxSat1000
        '
        CheckBoxSat1000.BackColor = System.Drawing.Color.Transparent
        CheckBoxSat1000.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat1000.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat1000.Location = New System.Drawing.Point(483, 287)
        CheckBoxSat1000.Name = "CheckBoxSat1000"
        CheckBoxSat1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat1000.Size = New System.Drawing.Size(54, 17)
        CheckBoxSat1000.TabIndex = 50
        CheckBoxSat1000.TabStop = False
        CheckBoxSat1000.Text = "10:00"
        CheckBoxSat1000.UseVisualStyleBackColor = False
        '
        'CheckBoxSun1000
        '
        CheckBoxSun1000.BackColor = System.Drawing.Color.Transparent
        CheckBoxSun1000.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun1000.ForeColor = System.Drawing.Color.Black
        CheckBoxSun1000.Location = New System.Drawing.Point(539, 287)
        CheckBoxSun1000.Name = "CheckBoxSun1000"
        CheckBoxSun1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun1000.Size = New System.Drawing.Size(54, 17)
        CheckBoxSun1000.TabIndex = 49
        CheckBoxSun1000.TabStop = False
        CheckBoxSun1000.Text = "10:00"
        CheckBoxSun1000.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1100
        '
        CheckBoxMon1100.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxMon1100.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxMon1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxMon1100.ForeColor = System.Drawing.Color.Black
        CheckBoxMon1100.Location = New System.Drawing.Point(203, 311)
        CheckBoxMon1100.Name = "CheckBoxMon1100"
        CheckBoxMon1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxMon1100.Size = New System.Drawing.Size(54, 17)
        CheckBoxMon1100.TabIndex = 48
        CheckBoxMon1100.TabStop = False
        CheckBoxMon1100.Text = "11:00"
        CheckBoxMon1100.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1100
        '
        CheckBoxTue1100.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxTue1100.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxTue1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxTue1100.ForeColor = System.Drawing.Color.Blue
        CheckBoxTue1100.Location = New System.Drawing.Point(259, 311)
        CheckBoxTue1100.Name = "CheckBoxTue1100"
        CheckBoxTue1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxTue1100.Size = New System.Drawing.Size(54, 17)
        CheckBoxTue1100.TabIndex = 47
        CheckBoxTue1100.TabStop = False
        CheckBoxTue1100.Text = "11:00"
        CheckBoxTue1100.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1100
        '
        CheckBoxWed1100.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxWed1100.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWed1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWed1100.ForeColor = System.Drawing.Color.Black
        CheckBoxWed1100.Location = New System.Drawing.Point(315, 311)
        CheckBoxWed1100.Name = "CheckBoxWed1100"
        CheckBoxWed1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxWed1100.Size = New System.Drawing.Size(54, 17)
        CheckBoxWed1100.TabIndex = 46
        CheckBoxWed1100.TabStop = False
        CheckBoxWed1100.Text = "11:00"
        CheckBoxWed1100.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1100
        '
        CheckBoxThu1100.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxThu1100.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxThu1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxThu1100.ForeColor = System.Drawing.Color.Blue
        CheckBoxThu1100.Location = New System.Drawing.Point(371, 311)
        CheckBoxThu1100.Name = "CheckBoxThu1100"
        CheckBoxThu1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxThu1100.Size = New System.Drawing.Size(54, 17)
        CheckBoxThu1100.TabIndex = 45
        CheckBoxThu1100.TabStop = False
        CheckBoxThu1100.Text = "11:00"
        CheckBoxThu1100.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1100
        '
        CheckBoxFri1100.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxFri1100.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxFri1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxFri1100.ForeColor = System.Drawing.Color.Black
        CheckBoxFri1100.Location = New System.Drawing.Point(427, 311)
        CheckBoxFri1100.Name = "CheckBoxFri1100"
        CheckBoxFri1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxFri1100.Size = New System.Drawing.Size(54, 17)
        CheckBoxFri1100.TabIndex = 44
        CheckBoxFri1100.TabStop = False
        CheckBoxFri1100.Text = "11:00"
        CheckBoxFri1100.UseVisualStyleBackColor = False
        '
        'CheckBoxSat1100
        '
        CheckBoxSat1100.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSat1100.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSat1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSat1100.ForeColor = System.Drawing.Color.Blue
        CheckBoxSat1100.Location = New System.Drawing.Point(483, 311)
        CheckBoxSat1100.Name = "CheckBoxSat1100"
        CheckBoxSat1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSat1100.Size = New System.Drawing.Size(54, 17)
        CheckBoxSat1100.TabIndex = 43
        CheckBoxSat1100.TabStop = False
        CheckBoxSat1100.Text = "11:00"
        CheckBoxSat1100.UseVisualStyleBackColor = False
        '
        'CheckBoxSun1100
        '
        CheckBoxSun1100.BackColor = System.Drawing.Color.Gainsboro
        CheckBoxSun1100.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxSun1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxSun1100.ForeColor = System.Drawing.Color.Black
        CheckBoxSun1100.Location = New System.Drawing.Point(539, 311)
        CheckBoxSun1100.Name = "CheckBoxSun1100"
        CheckBoxSun1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        CheckBoxSun1100.Size = New System.Drawing.Size(54, 17)
        CheckBoxSun1100.TabIndex = 42
        CheckBoxSun1100.TabStop = False
        CheckBoxSun1100.Text = "11:00"
        CheckBoxSun1100.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday0000
        '
        CheckBoxWeekday0000.BackColor = System.Drawing.Color.Transparent
        CheckBoxWeekday0000.Cursor = System.Windows.Forms.Cursors.Default
        CheckBoxWeekday0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxWeekday0000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        CheckBoxWeekday0000.Location = New System.Drawing.Point(51, 47)
    End Sub

End Class
