Partial Class OpenHourlyClockDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OpenHourlyClockDialog))
        '
        'CheckBoxMon2000
        '
        Me.CheckBoxMon2000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon2000.Location = New System.Drawing.Point(13, 222)
        Me.CheckBoxMon2000.Name = "CheckBoxMon2000"
        Me.CheckBoxMon2000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon2000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon2000.TabIndex = 123
        Me.CheckBoxMon2000.TabStop = False
        Me.CheckBoxMon2000.Text = "20:00"
        Me.CheckBoxMon2000.UseVisualStyleBackColor = False
        '
        'CheckBoxTue2000
        '
        Me.CheckBoxTue2000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue2000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue2000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue2000.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue2000.Location = New System.Drawing.Point(69, 222)
        Me.CheckBoxTue2000.Name = "CheckBoxTue2000"
        Me.CheckBoxTue2000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue2000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue2000.TabIndex = 122
        Me.CheckBoxTue2000.TabStop = False
        Me.CheckBoxTue2000.Text = "20:00"
        Me.CheckBoxTue2000.UseVisualStyleBackColor = False
        '
        'CheckBoxWed2000
        '
        Me.CheckBoxWed2000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed2000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed2000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed2000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed2000.Location = New System.Drawing.Point(125, 222)
        Me.CheckBoxWed2000.Name = "CheckBoxWed2000"
        Me.CheckBoxWed2000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed2000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed2000.TabIndex = 121
        Me.CheckBoxWed2000.TabStop = False
        Me.CheckBoxWed2000.Text = "20:00"
        Me.CheckBoxWed2000.UseVisualStyleBackColor = False
        '
        'CheckBoxThu2000
        '
        Me.CheckBoxThu2000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu2000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu2000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu2000.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu2000.Location = New System.Drawing.Point(181, 222)
        Me.CheckBoxThu2000.Name = "CheckBoxThu2000"
        Me.CheckBoxThu2000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu2000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu2000.TabIndex = 120
        Me.CheckBoxThu2000.TabStop = False
        Me.CheckBoxThu2000.Text = "20:00"
        Me.CheckBoxThu2000.UseVisualStyleBackColor = False
        '
        'CheckBoxFri2000
        '
        Me.CheckBoxFri2000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri2000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri2000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri2000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri2000.Location = New System.Drawing.Point(237, 222)
        Me.CheckBoxFri2000.Name = "CheckBoxFri2000"
        Me.CheckBoxFri2000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri2000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri2000.TabIndex = 119
        Me.CheckBoxFri2000.TabStop = False
        Me.CheckBoxFri2000.Text = "20:00"
        Me.CheckBoxFri2000.UseVisualStyleBackColor = False
        '
        'CheckBoxSat2000
        '
        Me.CheckBoxSat2000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSat2000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat2000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat2000.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat2000.Location = New System.Drawing.Point(293, 222)
        Me.CheckBoxSat2000.Name = "CheckBoxSat2000"
        Me.CheckBoxSat2000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat2000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat2000.TabIndex = 118
        Me.CheckBoxSat2000.TabStop = False
        Me.CheckBoxSat2000.Text = "20:00"
        Me.CheckBoxSat2000.UseVisualStyleBackColor = False
        '
        'CheckBoxSun2000
        '
        Me.CheckBoxSun2000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSun2000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun2000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun2000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun2000.Location = New System.Drawing.Point(349, 222)
        Me.CheckBoxSun2000.Name = "CheckBoxSun2000"
        Me.CheckBoxSun2000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun2000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun2000.TabIndex = 117
        Me.CheckBoxSun2000.TabStop = False
        Me.CheckBoxSun2000.Text = "20:00"
        Me.CheckBoxSun2000.UseVisualStyleBackColor = False
        '
        'CheckBoxMon2100
        '
        Me.CheckBoxMon2100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon2100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon2100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon2100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon2100.Location = New System.Drawing.Point(13, 245)
        Me.CheckBoxMon2100.Name = "CheckBoxMon2100"
        Me.CheckBoxMon2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon2100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon2100.TabIndex = 116
        Me.CheckBoxMon2100.TabStop = False
        Me.CheckBoxMon2100.Text = "21:00"
        Me.CheckBoxMon2100.UseVisualStyleBackColor = False
        '
        'CheckBoxTue2100
        '
        Me.CheckBoxTue2100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue2100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue2100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue2100.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue2100.Location = New System.Drawing.Point(69, 245)
        Me.CheckBoxTue2100.Name = "CheckBoxTue2100"
        Me.CheckBoxTue2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue2100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue2100.TabIndex = 115
        Me.CheckBoxTue2100.TabStop = False
        Me.CheckBoxTue2100.Text = "21:00"
        Me.CheckBoxTue2100.UseVisualStyleBackColor = False
        '
        'CheckBoxWed2100
        '
        Me.CheckBoxWed2100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWed2100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed2100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed2100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed2100.Location = New System.Drawing.Point(125, 245)
        Me.CheckBoxWed2100.Name = "CheckBoxWed2100"
        Me.CheckBoxWed2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed2100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed2100.TabIndex = 114
        Me.CheckBoxWed2100.TabStop = False
        Me.CheckBoxWed2100.Text = "21:00"
        Me.CheckBoxWed2100.UseVisualStyleBackColor = False
        '
        'CheckBoxThu2100
        '
        Me.CheckBoxThu2100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxThu2100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu2100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu2100.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu2100.Location = New System.Drawing.Point(181, 245)
        Me.CheckBoxThu2100.Name = "CheckBoxThu2100"
        Me.CheckBoxThu2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu2100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu2100.TabIndex = 113
        Me.CheckBoxThu2100.TabStop = False
        Me.CheckBoxThu2100.Text = "21:00"
        Me.CheckBoxThu2100.UseVisualStyleBackColor = False
        '
        'CheckBoxFri2100
        '
        Me.CheckBoxFri2100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxFri2100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri2100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri2100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri2100.Location = New System.Drawing.Point(237, 245)
        Me.CheckBoxFri2100.Name = "CheckBoxFri2100"
        Me.CheckBoxFri2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri2100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri2100.TabIndex = 112
        Me.CheckBoxFri2100.TabStop = False
        Me.CheckBoxFri2100.Text = "21:00"
        Me.CheckBoxFri2100.UseVisualStyleBackColor = False
        '
        'CheckBoxSat2100
        '
        Me.CheckBoxSat2100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSat2100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat2100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat2100.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat2100.Location = New System.Drawing.Point(293, 245)
        Me.CheckBoxSat2100.Name = "CheckBoxSat2100"
        Me.CheckBoxSat2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat2100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat2100.TabIndex = 111
        Me.CheckBoxSat2100.TabStop = False
        Me.CheckBoxSat2100.Text = "21:00"
        Me.CheckBoxSat2100.UseVisualStyleBackColor = False
        '
        'CheckBoxSun2100
        '
        Me.CheckBoxSun2100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun2100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun2100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun2100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun2100.Location = New System.Drawing.Point(349, 245)
        Me.CheckBoxSun2100.Name = "CheckBoxSun2100"
        Me.CheckBoxSun2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun2100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun2100.TabIndex = 110
        Me.CheckBoxSun2100.TabStop = False
        Me.CheckBoxSun2100.Text = "21:00"
        Me.CheckBoxSun2100.UseVisualStyleBackColor = False
        '
        'CheckBoxMon2200
        '
        Me.CheckBoxMon2200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon2200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon2200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon2200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon2200.Location = New System.Drawing.Point(13, 267)
        Me.CheckBoxMon2200.Name = "CheckBoxMon2200"
        Me.CheckBoxMon2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon2200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon2200.TabIndex = 109
        Me.CheckBoxMon2200.TabStop = False
        Me.CheckBoxMon2200.Text = "22:00"
        Me.CheckBoxMon2200.UseVisualStyleBackColor = False
        '
        'CheckBoxTue2200
        '
        Me.CheckBoxTue2200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue2200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue2200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue2200.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue2200.Location = New System.Drawing.Point(69, 267)
        Me.CheckBoxTue2200.Name = "CheckBoxTue2200"
        Me.CheckBoxTue2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue2200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue2200.TabIndex = 108
        Me.CheckBoxTue2200.TabStop = False
        Me.CheckBoxTue2200.Text = "22:00"
        Me.CheckBoxTue2200.UseVisualStyleBackColor = False
        '
        'CheckBoxWed2200
        '
        Me.CheckBoxWed2200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed2200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed2200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed2200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed2200.Location = New System.Drawing.Point(125, 267)
        Me.CheckBoxWed2200.Name = "CheckBoxWed2200"
        Me.CheckBoxWed2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed2200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed2200.TabIndex = 107
        Me.CheckBoxWed2200.TabStop = False
        Me.CheckBoxWed2200.Text = "22:00"
        Me.CheckBoxWed2200.UseVisualStyleBackColor = False
        '
        'CheckBoxThu2200
        '
        Me.CheckBoxThu2200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu2200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu2200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu2200.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu2200.Location = New System.Drawing.Point(181, 267)
        Me.CheckBoxThu2200.Name = "CheckBoxThu2200"
        Me.CheckBoxThu2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu2200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu2200.TabIndex = 106
        Me.CheckBoxThu2200.TabStop = False
        Me.CheckBoxThu2200.Text = "22:00"
        Me.CheckBoxThu2200.UseVisualStyleBackColor = False
        '
        'CheckBoxFri2200
        '
        Me.CheckBoxFri2200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri2200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri2200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri2200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri2200.Location = New System.Drawing.Point(237, 267)
        Me.CheckBoxFri2200.Name = "CheckBoxFri2200"
        Me.CheckBoxFri2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri2200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri2200.TabIndex = 105
        Me.CheckBoxFri2200.TabStop = False
        Me.CheckBoxFri2200.Text = "22:00"
        Me.CheckBoxFri2200.UseVisualStyleBackColor = False
        '
        'CheckBoxSat2200
        '
        Me.CheckBoxSat2200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSat2200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat2200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat2200.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat2200.Location = New System.Drawing.Point(293, 267)
        Me.CheckBoxSat2200.Name = "CheckBoxSat2200"
        Me.CheckBoxSat2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat2200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat2200.TabIndex = 104
        Me.CheckBoxSat2200.TabStop = False
        Me.CheckBoxSat2200.Text = "22:00"
        Me.CheckBoxSat2200.UseVisualStyleBackColor = False
        '
        'CheckBoxSun2200
        '
        Me.CheckBoxSun2200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSun2200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun2200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun2200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun2200.Location = New System.Drawing.Point(349, 267)
        Me.CheckBoxSun2200.Name = "CheckBoxSun2200"
        Me.CheckBoxSun2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun2200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun2200.TabIndex = 103
        Me.CheckBoxSun2200.TabStop = False
        Me.CheckBoxSun2200.Text = "22:00"
        Me.CheckBoxSun2200.UseVisualStyleBackColor = False
        '
        'CheckBoxMon2300
        '
        Me.CheckBoxMon2300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon2300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon2300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon2300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon2300.Location = New System.Drawing.Point(13, 289)
        Me.CheckBoxMon2300.Name = "CheckBoxMon2300"
        Me.CheckBoxMon2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon2300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon2300.TabIndex = 102
        Me.CheckBoxMon2300.TabStop = False
        Me.CheckBoxMon2300.Text = "23:00"
        Me.CheckBoxMon2300.UseVisualStyleBackColor = False
        '
        'CheckBoxTue2300
        '
        Me.CheckBoxTue2300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue2300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue2300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue2300.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue2300.Location = New System.Drawing.Point(69, 289)
        Me.CheckBoxTue2300.Name = "CheckBoxTue2300"
        Me.CheckBoxTue2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue2300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue2300.TabIndex = 101
        Me.CheckBoxTue2300.TabStop = False
        Me.CheckBoxTue2300.Text = "23:00"
        Me.CheckBoxTue2300.UseVisualStyleBackColor = False
        '
        'CheckBoxWed2300
        '
        Me.CheckBoxWed2300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWed2300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed2300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed2300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed2300.Location = New System.Drawing.Point(125, 289)
        Me.CheckBoxWed2300.Name = "CheckBoxWed2300"
        Me.CheckBoxWed2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed2300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed2300.TabIndex = 100
        Me.CheckBoxWed2300.TabStop = False
        Me.CheckBoxWed2300.Text = "23:00"
        Me.CheckBoxWed2300.UseVisualStyleBackColor = False
        '
        'CheckBoxThu2300
        '
        Me.CheckBoxThu2300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxThu2300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu2300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu2300.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu2300.Location = New System.Drawing.Point(181, 289)
        Me.CheckBoxThu2300.Name = "CheckBoxThu2300"
        Me.CheckBoxThu2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu2300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu2300.TabIndex = 99
        Me.CheckBoxThu2300.TabStop = False
        Me.CheckBoxThu2300.Text = "23:00"
        Me.CheckBoxThu2300.UseVisualStyleBackColor = False
        '
        'CheckBoxFri2300
        '
        Me.CheckBoxFri2300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxFri2300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri2300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri2300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri2300.Location = New System.Drawing.Point(237, 289)
        Me.CheckBoxFri2300.Name = "CheckBoxFri2300"
        Me.CheckBoxFri2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri2300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri2300.TabIndex = 98
        Me.CheckBoxFri2300.TabStop = False
        Me.CheckBoxFri2300.Text = "23:00"
        Me.CheckBoxFri2300.UseVisualStyleBackColor = False
        '
        'CheckBoxSat2300
        '
        Me.CheckBoxSat2300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSat2300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat2300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat2300.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat2300.Location = New System.Drawing.Point(293, 289)
        Me.CheckBoxSat2300.Name = "CheckBoxSat2300"
        Me.CheckBoxSat2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat2300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat2300.TabIndex = 97
        Me.CheckBoxSat2300.TabStop = False
        Me.CheckBoxSat2300.Text = "23:00"
        Me.CheckBoxSat2300.UseVisualStyleBackColor = False
        '
        'CheckBoxSun2300
        '
        Me.CheckBoxSun2300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun2300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun2300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun2300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun2300.Location = New System.Drawing.Point(349, 289)
        Me.CheckBoxSun2300.Name = "CheckBoxSun2300"
        Me.CheckBoxSun2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun2300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun2300.TabIndex = 96
        Me.CheckBoxSun2300.TabStop = False
        Me.CheckBoxSun2300.Text = "23:00"
        Me.CheckBoxSun2300.UseVisualStyleBackColor = False
        '
        'LabelMonPM
        '
        Me.LabelMonPM.AutoSize = True
        Me.LabelMonPM.BackColor = System.Drawing.Color.Transparent
        Me.LabelMonPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMonPM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMonPM.ForeColor = System.Drawing.Color.Black
        Me.LabelMonPM.Location = New System.Drawing.Point(21, 22)
        Me.LabelMonPM.Name = "LabelMonPM"
        Me.LabelMonPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelMonPM.Size = New System.Drawing.Size(32, 15)
        Me.LabelMonPM.TabIndex = 186
        Me.LabelMonPM.Text = "Mon"
        Me.LabelMonPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelTuePM
        '
        Me.LabelTuePM.AutoSize = True
        Me.LabelTuePM.BackColor = System.Drawing.Color.Transparent
        Me.LabelTuePM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTuePM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTuePM.ForeColor = System.Drawing.Color.Blue
        Me.LabelTuePM.Location = New System.Drawing.Point(78, 22)
        Me.LabelTuePM.Name = "LabelTuePM"
        Me.LabelTuePM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTuePM.Size = New System.Drawing.Size(27, 15)
        Me.LabelTuePM.TabIndex = 185
        Me.LabelTuePM.Text = "Tue"
        Me.LabelTuePM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelWedPM
        '
        Me.LabelWedPM.AutoSize = True
        Me.LabelWedPM.BackColor = System.Drawing.Color.Transparent
        Me.LabelWedPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelWedPM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWedPM.ForeColor = System.Drawing.Color.Black
        Me.LabelWedPM.Location = New System.Drawing.Point(131, 22)
        Me.LabelWedPM.Name = "LabelWedPM"
        Me.LabelWedPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelWedPM.Size = New System.Drawing.Size(31, 15)
        Me.LabelWedPM.TabIndex = 184
        Me.LabelWedPM.Text = "Wed"
        Me.LabelWedPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelThuPM
        '
        Me.LabelThuPM.AutoSize = True
        Me.LabelThuPM.BackColor = System.Drawing.Color.Transparent
        Me.LabelThuPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelThuPM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelThuPM.ForeColor = System.Drawing.Color.Blue
        Me.LabelThuPM.Location = New System.Drawing.Point(189, 22)
        Me.LabelThuPM.Name = "LabelThuPM"
        Me.LabelThuPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelThuPM.Size = New System.Drawing.Size(28, 15)
        Me.LabelThuPM.TabIndex = 183
        Me.LabelThuPM.Text = "Thu"
        Me.LabelThuPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelFriPM
        '
        Me.LabelFriPM.AutoSize = True
        Me.LabelFriPM.BackColor = System.Drawing.Color.Transparent
        Me.LabelFriPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelFriPM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFriPM.ForeColor = System.Drawing.Color.Black
        Me.LabelFriPM.Location = New System.Drawing.Point(250, 22)
        Me.LabelFriPM.Name = "LabelFriPM"
        Me.LabelFriPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelFriPM.Size = New System.Drawing.Size(20, 15)
        Me.LabelFriPM.TabIndex = 182
        Me.LabelFriPM.Text = "Fri"
        Me.LabelFriPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSatPM
        '
        Me.LabelSatPM.AutoSize = True
        Me.LabelSatPM.BackColor = System.Drawing.Color.Transparent
        Me.LabelSatPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelSatPM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSatPM.ForeColor = System.Drawing.Color.Blue
        Me.LabelSatPM.Location = New System.Drawing.Point(302, 22)
        Me.LabelSatPM.Name = "LabelSatPM"
        Me.LabelSatPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSatPM.Size = New System.Drawing.Size(23, 15)
        Me.LabelSatPM.TabIndex = 181
        Me.LabelSatPM.Text = "Sat"
        Me.LabelSatPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSunPM
        '
        Me.LabelSunPM.AutoSize = True
        Me.LabelSunPM.BackColor = System.Drawing.Color.Transparent
        Me.LabelSunPM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelSunPM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSunPM.ForeColor = System.Drawing.Color.Black
        Me.LabelSunPM.Location = New System.Drawing.Point(356, 22)
        Me.LabelSunPM.Name = "LabelSunPM"
        Me.LabelSunPM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSunPM.Size = New System.Drawing.Size(27, 15)
        Me.LabelSunPM.TabIndex = 180
        Me.LabelSunPM.Text = "Sun"
        Me.LabelSunPM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelInfo
        '
        Me.LabelInfo.AutoSize = True
        Me.LabelInfo.BackColor = System.Drawing.Color.Transparent
        Me.LabelInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelInfo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelInfo.Location = New System.Drawing.Point(10, 367)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelInfo.Size = New System.Drawing.Size(427, 15)
        Me.LabelInfo.TabIndex = 4
        Me.LabelInfo.Text = "Note: Only those hourly clocks that have previously been saved can be selected."
        '
        'OpenHourlyClockDialog
        '
        Me.AcceptButton = Me.ButtonOpen
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(444, 428)
        Me.Controls.Add(Me.LabelInfo)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOpen)
        Me.Controls.Add(Me.TabControlOpenPlaylist)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OpenHourlyClockDialog"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Open Hourly Clock"
        Me.TabControlOpenPlaylist.ResumeLayout(False)
        Me.TabPageOpenPlaylistAm.ResumeLayout(False)
        Me.PanelAM.ResumeLayout(False)
        Me.PanelAM.PerformLayout()
        Me.TabPageOpenPlaylistPm.ResumeLayout(False)
        Me.PanelPM.ResumeLayout(False)
        Me.PanelPM.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
