Partial Class SaveClassicPlaylistDialog
	Inherits System.Windows.Forms.Form
   
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'CheckBoxThu0300
        '
        Me.CheckBoxThu0300.Location = New System.Drawing.Point(371, 119)
        Me.CheckBoxThu0300.Name = "CheckBoxThu0300"
        Me.CheckBoxThu0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu0300.TabIndex = 101
        Me.CheckBoxThu0300.TabStop = False
        Me.CheckBoxThu0300.Text = "03:00"
        Me.CheckBoxThu0300.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0300
        '
        Me.CheckBoxFri0300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxFri0300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri0300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri0300.Location = New System.Drawing.Point(427, 119)
        Me.CheckBoxFri0300.Name = "CheckBoxFri0300"
        Me.CheckBoxFri0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri0300.TabIndex = 100
        Me.CheckBoxFri0300.TabStop = False
        Me.CheckBoxFri0300.Text = "03:00"
        Me.CheckBoxFri0300.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0300
        '
        Me.CheckBoxSat0300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSat0300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat0300.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat0300.Location = New System.Drawing.Point(483, 119)
        Me.CheckBoxSat0300.Name = "CheckBoxSat0300"
        Me.CheckBoxSat0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat0300.TabIndex = 99
        Me.CheckBoxSat0300.TabStop = False
        Me.CheckBoxSat0300.Text = "03:00"
        Me.CheckBoxSat0300.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0300
        '
        Me.CheckBoxSun0300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun0300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun0300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun0300.Location = New System.Drawing.Point(539, 119)
        Me.CheckBoxSun0300.Name = "CheckBoxSun0300"
        Me.CheckBoxSun0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun0300.TabIndex = 98
        Me.CheckBoxSun0300.TabStop = False
        Me.CheckBoxSun0300.Text = "03:00"
        Me.CheckBoxSun0300.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0400
        '
        Me.CheckBoxMon0400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon0400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0400.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0400.Location = New System.Drawing.Point(203, 143)
        Me.CheckBoxMon0400.Name = "CheckBoxMon0400"
        Me.CheckBoxMon0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0400.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon0400.TabIndex = 97
        Me.CheckBoxMon0400.TabStop = False
        Me.CheckBoxMon0400.Text = "04:00"
        Me.CheckBoxMon0400.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0400
        '
        Me.CheckBoxTue0400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue0400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0400.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0400.Location = New System.Drawing.Point(259, 143)
        Me.CheckBoxTue0400.Name = "CheckBoxTue0400"
        Me.CheckBoxTue0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0400.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue0400.TabIndex = 96
        Me.CheckBoxTue0400.TabStop = False
        Me.CheckBoxTue0400.Text = "04:00"
        Me.CheckBoxTue0400.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0400
        '
        Me.CheckBoxWed0400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed0400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed0400.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed0400.Location = New System.Drawing.Point(315, 143)
        Me.CheckBoxWed0400.Name = "CheckBoxWed0400"
        Me.CheckBoxWed0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0400.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed0400.TabIndex = 95
        Me.CheckBoxWed0400.TabStop = False
        Me.CheckBoxWed0400.Text = "04:00"
        Me.CheckBoxWed0400.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0400
        '
        Me.CheckBoxThu0400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu0400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu0400.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu0400.Location = New System.Drawing.Point(371, 143)
        Me.CheckBoxThu0400.Name = "CheckBoxThu0400"
        Me.CheckBoxThu0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0400.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu0400.TabIndex = 94
        Me.CheckBoxThu0400.TabStop = False
        Me.CheckBoxThu0400.Text = "04:00"
        Me.CheckBoxThu0400.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0400
        '
        Me.CheckBoxFri0400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri0400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri0400.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri0400.Location = New System.Drawing.Point(427, 143)
        Me.CheckBoxFri0400.Name = "CheckBoxFri0400"
        Me.CheckBoxFri0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0400.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri0400.TabIndex = 93
        Me.CheckBoxFri0400.TabStop = False
        Me.CheckBoxFri0400.Text = "04:00"
        Me.CheckBoxFri0400.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0400
        '
        Me.CheckBoxSat0400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSat0400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat0400.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat0400.Location = New System.Drawing.Point(483, 143)
        Me.CheckBoxSat0400.Name = "CheckBoxSat0400"
        Me.CheckBoxSat0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0400.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat0400.TabIndex = 92
        Me.CheckBoxSat0400.TabStop = False
        Me.CheckBoxSat0400.Text = "04:00"
        Me.CheckBoxSat0400.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0400
        '
        Me.CheckBoxSun0400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSun0400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun0400.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun0400.Location = New System.Drawing.Point(539, 143)
        Me.CheckBoxSun0400.Name = "CheckBoxSun0400"
        Me.CheckBoxSun0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0400.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun0400.TabIndex = 91
        Me.CheckBoxSun0400.TabStop = False
        Me.CheckBoxSun0400.Text = "04:00"
        Me.CheckBoxSun0400.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0500
        '
        Me.CheckBoxMon0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0500.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0500.Location = New System.Drawing.Point(203, 167)
        Me.CheckBoxMon0500.Name = "CheckBoxMon0500"
        Me.CheckBoxMon0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0500.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon0500.TabIndex = 90
        Me.CheckBoxMon0500.TabStop = False
        Me.CheckBoxMon0500.Text = "05:00"
        Me.CheckBoxMon0500.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0500
        '
        Me.CheckBoxTue0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0500.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0500.Location = New System.Drawing.Point(259, 167)
        Me.CheckBoxTue0500.Name = "CheckBoxTue0500"
        Me.CheckBoxTue0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0500.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue0500.TabIndex = 89
        Me.CheckBoxTue0500.TabStop = False
        Me.CheckBoxTue0500.Text = "05:00"
        Me.CheckBoxTue0500.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0500
        '
        Me.CheckBoxWed0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWed0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed0500.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed0500.Location = New System.Drawing.Point(315, 167)
        Me.CheckBoxWed0500.Name = "CheckBoxWed0500"
        Me.CheckBoxWed0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0500.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed0500.TabIndex = 88
        Me.CheckBoxWed0500.TabStop = False
        Me.CheckBoxWed0500.Text = "05:00"
        Me.CheckBoxWed0500.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0500
        '
        Me.CheckBoxThu0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxThu0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu0500.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu0500.Location = New System.Drawing.Point(371, 167)
        Me.CheckBoxThu0500.Name = "CheckBoxThu0500"
        Me.CheckBoxThu0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0500.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu0500.TabIndex = 87
        Me.CheckBoxThu0500.TabStop = False
        Me.CheckBoxThu0500.Text = "05:00"
        Me.CheckBoxThu0500.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0500
        '
        Me.CheckBoxFri0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxFri0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri0500.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri0500.Location = New System.Drawing.Point(427, 167)
        Me.CheckBoxFri0500.Name = "CheckBoxFri0500"
        Me.CheckBoxFri0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0500.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri0500.TabIndex = 86
        Me.CheckBoxFri0500.TabStop = False
        Me.CheckBoxFri0500.Text = "05:00"
        Me.CheckBoxFri0500.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0500
        '
        Me.CheckBoxSat0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSat0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat0500.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat0500.Location = New System.Drawing.Point(483, 167)
        Me.CheckBoxSat0500.Name = "CheckBoxSat0500"
        Me.CheckBoxSat0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0500.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat0500.TabIndex = 85
        Me.CheckBoxSat0500.TabStop = False
        Me.CheckBoxSat0500.Text = "05:00"
        Me.CheckBoxSat0500.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0500
        '
        Me.CheckBoxSun0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun0500.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun0500.Location = New System.Drawing.Point(539, 167)
        Me.CheckBoxSun0500.Name = "CheckBoxSun0500"
        Me.CheckBoxSun0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0500.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun0500.TabIndex = 84
        Me.CheckBoxSun0500.TabStop = False
        Me.CheckBoxSun0500.Text = "05:00"
        Me.CheckBoxSun0500.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0600
        '
        Me.CheckBoxMon0600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon0600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0600.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0600.Location = New System.Drawing.Point(203, 191)
        Me.CheckBoxMon0600.Name = "CheckBoxMon0600"
        Me.CheckBoxMon0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0600.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon0600.TabIndex = 83
        Me.CheckBoxMon0600.TabStop = False
        Me.CheckBoxMon0600.Text = "06:00"
        Me.CheckBoxMon0600.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0600
        '
        Me.CheckBoxTue0600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue0600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0600.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0600.Location = New System.Drawing.Point(259, 191)
        Me.CheckBoxTue0600.Name = "CheckBoxTue0600"
        Me.CheckBoxTue0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0600.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue0600.TabIndex = 82
        Me.CheckBoxTue0600.TabStop = False
        Me.CheckBoxTue0600.Text = "06:00"
        Me.CheckBoxTue0600.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0600
        '
        Me.CheckBoxWed0600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed0600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed0600.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed0600.Location = New System.Drawing.Point(315, 191)
        Me.CheckBoxWed0600.Name = "CheckBoxWed0600"
        Me.CheckBoxWed0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0600.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed0600.TabIndex = 81
        Me.CheckBoxWed0600.TabStop = False
        Me.CheckBoxWed0600.Text = "06:00"
        Me.CheckBoxWed0600.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0600
        '
        Me.CheckBoxThu0600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu0600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu0600.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu0600.Location = New System.Drawing.Point(371, 191)
        Me.CheckBoxThu0600.Name = "CheckBoxThu0600"
        Me.CheckBoxThu0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0600.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu0600.TabIndex = 80
        Me.CheckBoxThu0600.TabStop = False
        Me.CheckBoxThu0600.Text = "06:00"
        Me.CheckBoxThu0600.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0600
        '
        Me.CheckBoxFri0600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri0600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri0600.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri0600.Location = New System.Drawing.Point(427, 191)
        Me.CheckBoxFri0600.Name = "CheckBoxFri0600"
        Me.CheckBoxFri0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0600.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri0600.TabIndex = 79
        Me.CheckBoxFri0600.TabStop = False
        Me.CheckBoxFri0600.Text = "06:00"
        Me.CheckBoxFri0600.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0600
        '
        Me.CheckBoxSat0600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSat0600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat0600.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat0600.Location = New System.Drawing.Point(483, 191)
        Me.CheckBoxSat0600.Name = "CheckBoxSat0600"
        Me.CheckBoxSat0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0600.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat0600.TabIndex = 78
        Me.CheckBoxSat0600.TabStop = False
        Me.CheckBoxSat0600.Text = "06:00"
        Me.CheckBoxSat0600.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0600
        '
        Me.CheckBoxSun0600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSun0600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun0600.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun0600.Location = New System.Drawing.Point(539, 191)
        Me.CheckBoxSun0600.Name = "CheckBoxSun0600"
        Me.CheckBoxSun0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0600.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun0600.TabIndex = 77
        Me.CheckBoxSun0600.TabStop = False
        Me.CheckBoxSun0600.Text = "06:00"
        Me.CheckBoxSun0600.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0700
        '
        Me.CheckBoxMon0700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon0700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0700.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0700.Location = New System.Drawing.Point(203, 215)
        Me.CheckBoxMon0700.Name = "CheckBoxMon0700"
        Me.CheckBoxMon0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0700.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon0700.TabIndex = 76
        Me.CheckBoxMon0700.TabStop = False
        Me.CheckBoxMon0700.Text = "07:00"
        Me.CheckBoxMon0700.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0700
        '
        Me.CheckBoxTue0700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue0700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0700.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0700.Location = New System.Drawing.Point(259, 215)
        Me.CheckBoxTue0700.Name = "CheckBoxTue0700"
        Me.CheckBoxTue0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0700.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue0700.TabIndex = 75
        Me.CheckBoxTue0700.TabStop = False
        Me.CheckBoxTue0700.Text = "07:00"
        Me.CheckBoxTue0700.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0700
        '
        Me.CheckBoxWed0700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWed0700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed0700.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed0700.Location = New System.Drawing.Point(315, 215)
        Me.CheckBoxWed0700.Name = "CheckBoxWed0700"
        Me.CheckBoxWed0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0700.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed0700.TabIndex = 74
        Me.CheckBoxWed0700.TabStop = False
        Me.CheckBoxWed0700.Text = "07:00"
        Me.CheckBoxWed0700.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0700
        '
        Me.CheckBoxThu0700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxThu0700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu0700.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu0700.Location = New System.Drawing.Point(371, 215)
        Me.CheckBoxThu0700.Name = "CheckBoxThu0700"
        Me.CheckBoxThu0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0700.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu0700.TabIndex = 73
        Me.CheckBoxThu0700.TabStop = False
        Me.CheckBoxThu0700.Text = "07:00"
        Me.CheckBoxThu0700.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0700
        '
        Me.CheckBoxFri0700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxFri0700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri0700.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri0700.Location = New System.Drawing.Point(427, 215)
        Me.CheckBoxFri0700.Name = "CheckBoxFri0700"
        Me.CheckBoxFri0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0700.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri0700.TabIndex = 72
        Me.CheckBoxFri0700.TabStop = False
        Me.CheckBoxFri0700.Text = "07:00"
        Me.CheckBoxFri0700.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0700
        '
        Me.CheckBoxSat0700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSat0700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat0700.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat0700.Location = New System.Drawing.Point(483, 215)
        Me.CheckBoxSat0700.Name = "CheckBoxSat0700"
        Me.CheckBoxSat0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0700.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat0700.TabIndex = 71
        Me.CheckBoxSat0700.TabStop = False
        Me.CheckBoxSat0700.Text = "07:00"
        Me.CheckBoxSat0700.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0700
        '
        Me.CheckBoxSun0700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun0700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun0700.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun0700.Location = New System.Drawing.Point(539, 215)
        Me.CheckBoxSun0700.Name = "CheckBoxSun0700"
        Me.CheckBoxSun0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0700.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun0700.TabIndex = 70
        Me.CheckBoxSun0700.TabStop = False
        Me.CheckBoxSun0700.Text = "07:00"
        Me.CheckBoxSun0700.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0800
        '
        Me.CheckBoxMon0800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon0800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0800.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0800.Location = New System.Drawing.Point(203, 239)
        Me.CheckBoxMon0800.Name = "CheckBoxMon0800"
        Me.CheckBoxMon0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0800.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon0800.TabIndex = 69
        Me.CheckBoxMon0800.TabStop = False
        Me.CheckBoxMon0800.Text = "08:00"
        Me.CheckBoxMon0800.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0800
        '
        Me.CheckBoxTue0800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue0800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0800.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0800.Location = New System.Drawing.Point(259, 239)
        Me.CheckBoxTue0800.Name = "CheckBoxTue0800"
        Me.CheckBoxTue0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0800.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue0800.TabIndex = 68
        Me.CheckBoxTue0800.TabStop = False
        Me.CheckBoxTue0800.Text = "08:00"
        Me.CheckBoxTue0800.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0800
        '
        Me.CheckBoxWed0800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed0800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed0800.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed0800.Location = New System.Drawing.Point(315, 239)
        Me.CheckBoxWed0800.Name = "CheckBoxWed0800"
        Me.CheckBoxWed0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0800.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed0800.TabIndex = 67
        Me.CheckBoxWed0800.TabStop = False
        Me.CheckBoxWed0800.Text = "08:00"
        Me.CheckBoxWed0800.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0800
        '
        Me.CheckBoxThu0800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu0800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu0800.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu0800.Location = New System.Drawing.Point(371, 239)
        Me.CheckBoxThu0800.Name = "CheckBoxThu0800"
        Me.CheckBoxThu0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0800.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu0800.TabIndex = 66
        Me.CheckBoxThu0800.TabStop = False
        Me.CheckBoxThu0800.Text = "08:00"
        Me.CheckBoxThu0800.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0800
        '
        Me.CheckBoxFri0800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri0800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri0800.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri0800.Location = New System.Drawing.Point(427, 239)
        Me.CheckBoxFri0800.Name = "CheckBoxFri0800"
        Me.CheckBoxFri0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0800.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri0800.TabIndex = 65
        Me.CheckBoxFri0800.TabStop = False
        Me.CheckBoxFri0800.Text = "08:00"
        Me.CheckBoxFri0800.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0800
        '
        Me.CheckBoxSat0800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSat0800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat0800.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat0800.Location = New System.Drawing.Point(483, 239)
        Me.CheckBoxSat0800.Name = "CheckBoxSat0800"
        Me.CheckBoxSat0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0800.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat0800.TabIndex = 64
        Me.CheckBoxSat0800.TabStop = False
        Me.CheckBoxSat0800.Text = "08:00"
        Me.CheckBoxSat0800.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0800
        '
        Me.CheckBoxSun0800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSun0800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun0800.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun0800.Location = New System.Drawing.Point(539, 239)
        Me.CheckBoxSun0800.Name = "CheckBoxSun0800"
        Me.CheckBoxSun0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0800.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun0800.TabIndex = 63
        Me.CheckBoxSun0800.TabStop = False
        Me.CheckBoxSun0800.Text = "08:00"
        Me.CheckBoxSun0800.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0900
        '
        Me.CheckBoxMon0900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon0900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0900.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0900.Location = New System.Drawing.Point(203, 263)
        Me.CheckBoxMon0900.Name = "CheckBoxMon0900"
        Me.CheckBoxMon0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0900.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon0900.TabIndex = 62
        Me.CheckBoxMon0900.TabStop = False
        Me.CheckBoxMon0900.Text = "09:00"
        Me.CheckBoxMon0900.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0900
        '
        Me.CheckBoxTue0900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue0900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0900.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0900.Location = New System.Drawing.Point(259, 263)
        Me.CheckBoxTue0900.Name = "CheckBoxTue0900"
        Me.CheckBoxTue0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0900.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue0900.TabIndex = 61
        Me.CheckBoxTue0900.TabStop = False
        Me.CheckBoxTue0900.Text = "09:00"
        Me.CheckBoxTue0900.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0900
        '
        Me.CheckBoxWed0900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWed0900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed0900.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed0900.Location = New System.Drawing.Point(315, 263)
        Me.CheckBoxWed0900.Name = "CheckBoxWed0900"
        Me.CheckBoxWed0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0900.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed0900.TabIndex = 60
        Me.CheckBoxWed0900.TabStop = False
        Me.CheckBoxWed0900.Text = "09:00"
        Me.CheckBoxWed0900.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0900
        '
        Me.CheckBoxThu0900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxThu0900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu0900.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu0900.Location = New System.Drawing.Point(371, 263)
        Me.CheckBoxThu0900.Name = "CheckBoxThu0900"
        Me.CheckBoxThu0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0900.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu0900.TabIndex = 59
        Me.CheckBoxThu0900.TabStop = False
        Me.CheckBoxThu0900.Text = "09:00"
        Me.CheckBoxThu0900.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0900
        '
        Me.CheckBoxFri0900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxFri0900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri0900.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri0900.Location = New System.Drawing.Point(427, 263)
        Me.CheckBoxFri0900.Name = "CheckBoxFri0900"
        Me.CheckBoxFri0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0900.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri0900.TabIndex = 58
        Me.CheckBoxFri0900.TabStop = False
        Me.CheckBoxFri0900.Text = "09:00"
        Me.CheckBoxFri0900.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0900
        '
        Me.CheckBoxSat0900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSat0900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat0900.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat0900.Location = New System.Drawing.Point(483, 263)
        Me.CheckBoxSat0900.Name = "CheckBoxSat0900"
        Me.CheckBoxSat0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0900.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat0900.TabIndex = 57
        Me.CheckBoxSat0900.TabStop = False
        Me.CheckBoxSat0900.Text = "09:00"
        Me.CheckBoxSat0900.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0900
        '
        Me.CheckBoxSun0900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun0900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun0900.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun0900.Location = New System.Drawing.Point(539, 263)
        Me.CheckBoxSun0900.Name = "CheckBoxSun0900"
        Me.CheckBoxSun0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0900.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun0900.TabIndex = 56
        Me.CheckBoxSun0900.TabStop = False
        Me.CheckBoxSun0900.Text = "09:00"
        Me.CheckBoxSun0900.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1000
        '
        Me.CheckBoxMon1000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon1000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1000.Location = New System.Drawing.Point(203, 287)
        Me.CheckBoxMon1000.Name = "CheckBoxMon1000"
        Me.CheckBoxMon1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon1000.TabIndex = 55
        Me.CheckBoxMon1000.TabStop = False
        Me.CheckBoxMon1000.Text = "10:00"
        Me.CheckBoxMon1000.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1000
        '
        Me.CheckBoxTue1000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue1000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1000.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1000.Location = New System.Drawing.Point(259, 287)
        Me.CheckBoxTue1000.Name = "CheckBoxTue1000"
        Me.CheckBoxTue1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue1000.TabIndex = 54
        Me.CheckBoxTue1000.TabStop = False
        Me.CheckBoxTue1000.Text = "10:00"
        Me.CheckBoxTue1000.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1000
        '
        Me.CheckBoxWed1000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed1000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed1000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed1000.Location = New System.Drawing.Point(315, 287)
        Me.CheckBoxWed1000.Name = "CheckBoxWed1000"
        Me.CheckBoxWed1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed1000.TabIndex = 53
        Me.CheckBoxWed1000.TabStop = False
        Me.CheckBoxWed1000.Text = "10:00"
        Me.CheckBoxWed1000.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1000
        '
        Me.CheckBoxThu1000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu1000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu1000.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu1000.Location = New System.Drawing.Point(371, 287)
        Me.CheckBoxThu1000.Name = "CheckBoxThu1000"
        Me.CheckBoxThu1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu1000.TabIndex = 52
        Me.CheckBoxThu1000.TabStop = False
        Me.CheckBoxThu1000.Text = "10:00"
        Me.CheckBoxThu1000.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1000
        '
        Me.CheckBoxFri1000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri1000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri1000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri1000.Location = New System.Drawing.Point(427, 287)
        Me.CheckBoxFri1000.Name = "CheckBoxFri1000"
        Me.CheckBoxFri1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri1000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri1000.TabIndex = 51
        Me.CheckBoxFri1000.TabStop = False
        Me.CheckBoxFri1000.Text = "10:00"
        Me.CheckBoxFri1000.UseVisualStyleBackColor = False
        '
        'CheckBoxSat1000
        '
        Me.CheckBoxSat1000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSat1000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat1000.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat1000.Location = New System.Drawing.Point(483, 287)
        Me.CheckBoxSat1000.Name = "CheckBoxSat1000"
        Me.CheckBoxSat1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat1000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat1000.TabIndex = 50
        Me.CheckBoxSat1000.TabStop = False
        Me.CheckBoxSat1000.Text = "10:00"
        Me.CheckBoxSat1000.UseVisualStyleBackColor = False
        '
        'CheckBoxSun1000
        '
        Me.CheckBoxSun1000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSun1000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun1000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun1000.Location = New System.Drawing.Point(539, 287)
        Me.CheckBoxSun1000.Name = "CheckBoxSun1000"
        Me.CheckBoxSun1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun1000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun1000.TabIndex = 49
        Me.CheckBoxSun1000.TabStop = False
        Me.CheckBoxSun1000.Text = "10:00"
        Me.CheckBoxSun1000.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1100
        '
        Me.CheckBoxMon1100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon1100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1100.Location = New System.Drawing.Point(203, 311)
        Me.CheckBoxMon1100.Name = "CheckBoxMon1100"
        Me.CheckBoxMon1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon1100.TabIndex = 48
        Me.CheckBoxMon1100.TabStop = False
        Me.CheckBoxMon1100.Text = "11:00"
        Me.CheckBoxMon1100.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1100
        '
        Me.CheckBoxTue1100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue1100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1100.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1100.Location = New System.Drawing.Point(259, 311)
        Me.CheckBoxTue1100.Name = "CheckBoxTue1100"
        Me.CheckBoxTue1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue1100.TabIndex = 47
        Me.CheckBoxTue1100.TabStop = False
        Me.CheckBoxTue1100.Text = "11:00"
        Me.CheckBoxTue1100.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1100
        '
        Me.CheckBoxWed1100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWed1100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed1100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed1100.Location = New System.Drawing.Point(315, 311)
        Me.CheckBoxWed1100.Name = "CheckBoxWed1100"
        Me.CheckBoxWed1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed1100.TabIndex = 46
        Me.CheckBoxWed1100.TabStop = False
        Me.CheckBoxWed1100.Text = "11:00"
        Me.CheckBoxWed1100.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1100
        '
        Me.CheckBoxThu1100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxThu1100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu1100.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu1100.Location = New System.Drawing.Point(371, 311)
        Me.CheckBoxThu1100.Name = "CheckBoxThu1100"
        Me.CheckBoxThu1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu1100.TabIndex = 45
        Me.CheckBoxThu1100.TabStop = False
        Me.CheckBoxThu1100.Text = "11:00"
        Me.CheckBoxThu1100.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1100
        '
        Me.CheckBoxFri1100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxFri1100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri1100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri1100.Location = New System.Drawing.Point(427, 311)
        Me.CheckBoxFri1100.Name = "CheckBoxFri1100"
        Me.CheckBoxFri1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri1100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri1100.TabIndex = 44
        Me.CheckBoxFri1100.TabStop = False
        Me.CheckBoxFri1100.Text = "11:00"
        Me.CheckBoxFri1100.UseVisualStyleBackColor = False
        '
        'CheckBoxSat1100
        '
        Me.CheckBoxSat1100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSat1100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat1100.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat1100.Location = New System.Drawing.Point(483, 311)
        Me.CheckBoxSat1100.Name = "CheckBoxSat1100"
        Me.CheckBoxSat1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat1100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat1100.TabIndex = 43
        Me.CheckBoxSat1100.TabStop = False
        Me.CheckBoxSat1100.Text = "11:00"
        Me.CheckBoxSat1100.UseVisualStyleBackColor = False
        '
        'CheckBoxSun1100
        '
        Me.CheckBoxSun1100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun1100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun1100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun1100.Location = New System.Drawing.Point(539, 311)
        Me.CheckBoxSun1100.Name = "CheckBoxSun1100"
        Me.CheckBoxSun1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun1100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun1100.TabIndex = 42
        Me.CheckBoxSun1100.TabStop = False
        Me.CheckBoxSun1100.Text = "11:00"
        Me.CheckBoxSun1100.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday0000
        '
        Me.CheckBoxWeekday0000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekday0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday0000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday0000.Location = New System.Drawing.Point(51, 47)

    End Sub

End Class
