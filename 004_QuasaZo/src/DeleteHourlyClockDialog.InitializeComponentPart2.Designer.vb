Partial Class DeleteHourlyClockDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'CheckBoxSat0500
        '
        Me.CheckBoxSat0500.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0500
        '
        Me.CheckBoxSun0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun0500.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun0500.Location = New System.Drawing.Point(349, 155)
        Me.CheckBoxSun0500.Name = "CheckBoxSun0500"
        Me.CheckBoxSun0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun0500.TabIndex = 52
        Me.CheckBoxSun0500.TabStop = False
        Me.CheckBoxSun0500.Text = "05:00"
        Me.CheckBoxSun0500.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0600
        '
        Me.CheckBoxTue0600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue0600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0600.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0600.Location = New System.Drawing.Point(69, 177)
        Me.CheckBoxTue0600.Name = "CheckBoxTue0600"
        Me.CheckBoxTue0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue0600.TabIndex = 51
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
        Me.CheckBoxWed0600.Location = New System.Drawing.Point(125, 177)
        Me.CheckBoxWed0600.Name = "CheckBoxWed0600"
        Me.CheckBoxWed0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed0600.TabIndex = 50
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
        Me.CheckBoxThu0600.Location = New System.Drawing.Point(181, 177)
        Me.CheckBoxThu0600.Name = "CheckBoxThu0600"
        Me.CheckBoxThu0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu0600.TabIndex = 49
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
        Me.CheckBoxFri0600.Location = New System.Drawing.Point(237, 177)
        Me.CheckBoxFri0600.Name = "CheckBoxFri0600"
        Me.CheckBoxFri0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri0600.TabIndex = 48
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
        Me.CheckBoxSat0600.Location = New System.Drawing.Point(293, 177)
        Me.CheckBoxSat0600.Name = "CheckBoxSat0600"
        Me.CheckBoxSat0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat0600.TabIndex = 47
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
        Me.CheckBoxSun0600.Location = New System.Drawing.Point(349, 177)
        Me.CheckBoxSun0600.Name = "CheckBoxSun0600"
        Me.CheckBoxSun0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun0600.TabIndex = 46
        Me.CheckBoxSun0600.TabStop = False
        Me.CheckBoxSun0600.Text = "06:00"
        Me.CheckBoxSun0600.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0700
        '
        Me.CheckBoxTue0700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue0700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0700.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0700.Location = New System.Drawing.Point(69, 199)
        Me.CheckBoxTue0700.Name = "CheckBoxTue0700"
        Me.CheckBoxTue0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue0700.TabIndex = 45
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
        Me.CheckBoxWed0700.Location = New System.Drawing.Point(125, 199)
        Me.CheckBoxWed0700.Name = "CheckBoxWed0700"
        Me.CheckBoxWed0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed0700.TabIndex = 44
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
        Me.CheckBoxThu0700.Location = New System.Drawing.Point(181, 199)
        Me.CheckBoxThu0700.Name = "CheckBoxThu0700"
        Me.CheckBoxThu0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu0700.TabIndex = 43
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
        Me.CheckBoxFri0700.Location = New System.Drawing.Point(237, 199)
        Me.CheckBoxFri0700.Name = "CheckBoxFri0700"
        Me.CheckBoxFri0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri0700.TabIndex = 42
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
        Me.CheckBoxSat0700.Location = New System.Drawing.Point(293, 199)
        Me.CheckBoxSat0700.Name = "CheckBoxSat0700"
        Me.CheckBoxSat0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat0700.TabIndex = 41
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
        Me.CheckBoxSun0700.Location = New System.Drawing.Point(349, 199)
        Me.CheckBoxSun0700.Name = "CheckBoxSun0700"
        Me.CheckBoxSun0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun0700.TabIndex = 40
        Me.CheckBoxSun0700.TabStop = False
        Me.CheckBoxSun0700.Text = "07:00"
        Me.CheckBoxSun0700.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0800
        '
        Me.CheckBoxTue0800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue0800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0800.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0800.Location = New System.Drawing.Point(69, 222)
        Me.CheckBoxTue0800.Name = "CheckBoxTue0800"
        Me.CheckBoxTue0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue0800.TabIndex = 39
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
        Me.CheckBoxWed0800.Location = New System.Drawing.Point(125, 222)
        Me.CheckBoxWed0800.Name = "CheckBoxWed0800"
        Me.CheckBoxWed0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed0800.TabIndex = 38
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
        Me.CheckBoxThu0800.Location = New System.Drawing.Point(181, 222)
        Me.CheckBoxThu0800.Name = "CheckBoxThu0800"
        Me.CheckBoxThu0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu0800.TabIndex = 37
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
        Me.CheckBoxFri0800.Location = New System.Drawing.Point(237, 222)
        Me.CheckBoxFri0800.Name = "CheckBoxFri0800"
        Me.CheckBoxFri0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri0800.TabIndex = 36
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
        Me.CheckBoxSat0800.Location = New System.Drawing.Point(293, 222)
        Me.CheckBoxSat0800.Name = "CheckBoxSat0800"
        Me.CheckBoxSat0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat0800.TabIndex = 35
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
        Me.CheckBoxSun0800.Location = New System.Drawing.Point(349, 222)
        Me.CheckBoxSun0800.Name = "CheckBoxSun0800"
        Me.CheckBoxSun0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun0800.TabIndex = 34
        Me.CheckBoxSun0800.TabStop = False
        Me.CheckBoxSun0800.Text = "08:00"
        Me.CheckBoxSun0800.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0900
        '
        Me.CheckBoxTue0900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue0900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0900.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0900.Location = New System.Drawing.Point(69, 244)
        Me.CheckBoxTue0900.Name = "CheckBoxTue0900"
        Me.CheckBoxTue0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue0900.TabIndex = 33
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
        Me.CheckBoxWed0900.Location = New System.Drawing.Point(125, 244)
        Me.CheckBoxWed0900.Name = "CheckBoxWed0900"
        Me.CheckBoxWed0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed0900.TabIndex = 32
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
        Me.CheckBoxThu0900.Location = New System.Drawing.Point(181, 244)
        Me.CheckBoxThu0900.Name = "CheckBoxThu0900"
        Me.CheckBoxThu0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu0900.TabIndex = 31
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
        Me.CheckBoxFri0900.Location = New System.Drawing.Point(237, 244)
        Me.CheckBoxFri0900.Name = "CheckBoxFri0900"
        Me.CheckBoxFri0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri0900.TabIndex = 30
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
        Me.CheckBoxSat0900.Location = New System.Drawing.Point(293, 244)
        Me.CheckBoxSat0900.Name = "CheckBoxSat0900"
        Me.CheckBoxSat0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat0900.TabIndex = 29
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
        Me.CheckBoxSun0900.Location = New System.Drawing.Point(349, 244)
        Me.CheckBoxSun0900.Name = "CheckBoxSun0900"
        Me.CheckBoxSun0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun0900.TabIndex = 28
        Me.CheckBoxSun0900.TabStop = False
        Me.CheckBoxSun0900.Text = "09:00"
        Me.CheckBoxSun0900.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1000
        '
        Me.CheckBoxTue1000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue1000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1000.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1000.Location = New System.Drawing.Point(69, 266)
        Me.CheckBoxTue1000.Name = "CheckBoxTue1000"
        Me.CheckBoxTue1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue1000.TabIndex = 27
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
        Me.CheckBoxWed1000.Location = New System.Drawing.Point(125, 266)
        Me.CheckBoxWed1000.Name = "CheckBoxWed1000"
        Me.CheckBoxWed1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed1000.TabIndex = 26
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
        Me.CheckBoxThu1000.Location = New System.Drawing.Point(181, 266)
        Me.CheckBoxThu1000.Name = "CheckBoxThu1000"
        Me.CheckBoxThu1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu1000.TabIndex = 25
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
        Me.CheckBoxFri1000.Location = New System.Drawing.Point(237, 266)
        Me.CheckBoxFri1000.Name = "CheckBoxFri1000"
        Me.CheckBoxFri1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri1000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri1000.TabIndex = 24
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
        Me.CheckBoxSat1000.Location = New System.Drawing.Point(293, 266)
        Me.CheckBoxSat1000.Name = "CheckBoxSat1000"
        Me.CheckBoxSat1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat1000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat1000.TabIndex = 23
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
        Me.CheckBoxSun1000.Location = New System.Drawing.Point(349, 266)
        Me.CheckBoxSun1000.Name = "CheckBoxSun1000"
        Me.CheckBoxSun1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun1000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun1000.TabIndex = 22
        Me.CheckBoxSun1000.TabStop = False
        Me.CheckBoxSun1000.Text = "10:00"
        Me.CheckBoxSun1000.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1100
        '
        Me.CheckBoxTue1100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue1100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1100.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1100.Location = New System.Drawing.Point(69, 289)
        Me.CheckBoxTue1100.Name = "CheckBoxTue1100"
        Me.CheckBoxTue1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue1100.TabIndex = 21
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
        Me.CheckBoxWed1100.Location = New System.Drawing.Point(125, 289)
        Me.CheckBoxWed1100.Name = "CheckBoxWed1100"
        Me.CheckBoxWed1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed1100.TabIndex = 20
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
        Me.CheckBoxThu1100.Location = New System.Drawing.Point(181, 289)
        Me.CheckBoxThu1100.Name = "CheckBoxThu1100"
        Me.CheckBoxThu1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu1100.TabIndex = 19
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
        Me.CheckBoxFri1100.Location = New System.Drawing.Point(237, 289)
        Me.CheckBoxFri1100.Name = "CheckBoxFri1100"
        Me.CheckBoxFri1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri1100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri1100.TabIndex = 18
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
        Me.CheckBoxSat1100.Location = New System.Drawing.Point(293, 289)
        Me.CheckBoxSat1100.Name = "CheckBoxSat1100"
        Me.CheckBoxSat1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat1100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat1100.TabIndex = 17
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
        Me.CheckBoxSun1100.Location = New System.Drawing.Point(349, 289)
        Me.CheckBoxSun1100.Name = "CheckBoxSun1100"
        Me.CheckBoxSun1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun1100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun1100.TabIndex = 16
        Me.CheckBoxSun1100.TabStop = False
        Me.CheckBoxSun1100.Text = "11:00"
        Me.CheckBoxSun1100.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1100
        '
        Me.CheckBoxMon1100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon1100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1100.Location = New System.Drawing.Point(13, 289)
        Me.CheckBoxMon1100.Name = "CheckBoxMon1100"
        Me.CheckBoxMon1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon1100.TabIndex = 15
        Me.CheckBoxMon1100.TabStop = False
        Me.CheckBoxMon1100.Text = "11:00"
        Me.CheckBoxMon1100.UseVisualStyleBackColor = False
        '
        'CheckBoxMon1000
        '
        Me.CheckBoxMon1000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon1000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1000.Location = New System.Drawing.Point(13, 266)
        Me.CheckBoxMon1000.Name = "CheckBoxMon1000"
        Me.CheckBoxMon1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon1000.TabIndex = 14
        Me.CheckBoxMon1000.TabStop = False
        Me.CheckBoxMon1000.Text = "10:00"
        Me.CheckBoxMon1000.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0900
        '
        Me.CheckBoxMon0900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon0900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0900.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0900.Location = New System.Drawing.Point(13, 244)
        Me.CheckBoxMon0900.Name = "CheckBoxMon0900"
        Me.CheckBoxMon0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0900.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon0900.TabIndex = 13
        Me.CheckBoxMon0900.TabStop = False
        Me.CheckBoxMon0900.Text = "09:00"
        Me.CheckBoxMon0900.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0800
        '
        Me.CheckBoxMon0800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon0800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0800.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0800.Location = New System.Drawing.Point(13, 222)
        Me.CheckBoxMon0800.Name = "CheckBoxMon0800"
        Me.CheckBoxMon0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0800.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon0800.TabIndex = 12
        Me.CheckBoxMon0800.TabStop = False
        Me.CheckBoxMon0800.Text = "08:00"
        Me.CheckBoxMon0800.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0700
        '
        Me.CheckBoxMon0700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon0700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0700.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0700.Location = New System.Drawing.Point(13, 199)
        Me.CheckBoxMon0700.Name = "CheckBoxMon0700"
        Me.CheckBoxMon0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0700.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon0700.TabIndex = 11
        Me.CheckBoxMon0700.TabStop = False
        Me.CheckBoxMon0700.Text = "07:00"
        Me.CheckBoxMon0700.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0600
        '
        Me.CheckBoxMon0600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon0600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0600.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0600.Location = New System.Drawing.Point(13, 177)
        Me.CheckBoxMon0600.Name = "CheckBoxMon0600"
        Me.CheckBoxMon0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0600.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon0600.TabIndex = 10
        Me.CheckBoxMon0600.TabStop = False
        Me.CheckBoxMon0600.Text = "06:00"
        Me.CheckBoxMon0600.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0500
        '
        Me.CheckBoxMon0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0500.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0500.Location = New System.Drawing.Point(13, 155)
        Me.CheckBoxMon0500.Name = "CheckBoxMon0500"
        Me.CheckBoxMon0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon0500.TabIndex = 9
        Me.CheckBoxMon0500.TabStop = False
        Me.CheckBoxMon0500.Text = "05:00"
        Me.CheckBoxMon0500.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0400
        '
        Me.CheckBoxMon0400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon0400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0400.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0400.Location = New System.Drawing.Point(13, 133)
        Me.CheckBoxMon0400.Name = "CheckBoxMon0400"
        Me.CheckBoxMon0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon0400.TabIndex = 8
        Me.CheckBoxMon0400.TabStop = False
        Me.CheckBoxMon0400.Text = "04:00"
        Me.CheckBoxMon0400.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0300
        '
        Me.CheckBoxMon0300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon0300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0300.Location = New System.Drawing.Point(13, 110)
        Me.CheckBoxMon0300.Name = "CheckBoxMon0300"
        Me.CheckBoxMon0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon0300.TabIndex = 7
        Me.CheckBoxMon0300.TabStop = False
        Me.CheckBoxMon0300.Text = "03:00"
        Me.CheckBoxMon0300.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0200
        '
        Me.CheckBoxMon0200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon0200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0200.Location = New System.Drawing.Point(13, 88)
        Me.CheckBoxMon0200.Name = "CheckBoxMon0200"
        Me.CheckBoxMon0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon0200.TabIndex = 6
        Me.CheckBoxMon0200.TabStop = False
        Me.CheckBoxMon0200.Text = "02:00"
        Me.CheckBoxMon0200.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0100
        '
        Me.CheckBoxMon0100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon0100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0100.Location = New System.Drawing.Point(13, 66)
        Me.CheckBoxMon0100.Name = "CheckBoxMon0100"
        Me.CheckBoxMon0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon0100.TabIndex = 5
        Me.CheckBoxMon0100.TabStop = False
        Me.CheckBoxMon0100.Text = "01:00"
        Me.CheckBoxMon0100.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0000
        '
        Me.CheckBoxMon0000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0000.Location = New System.Drawing.Point(13, 43)
        Me.CheckBoxMon0000.Name = "CheckBoxMon0000"
        Me.CheckBoxMon0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxMon0000.TabIndex = 4
        Me.CheckBoxMon0000.TabStop = False
        Me.CheckBoxMon0000.Text = "00:00"
        Me.CheckBoxMon0000.UseVisualStyleBackColor = False
        '
        'LabelMonAM
        '
        Me.LabelMonAM.AutoSize = True
        Me.LabelMonAM.BackColor = System.Drawing.Color.Transparent
        Me.LabelMonAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMonAM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMonAM.ForeColor = System.Drawing.Color.Black
        Me.LabelMonAM.Location = New System.Drawing.Point(19, 21)
        Me.LabelMonAM.Name = "LabelMonAM"
        Me.LabelMonAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelMonAM.Size = New System.Drawing.Size(32, 15)
        Me.LabelMonAM.TabIndex = 94
        Me.LabelMonAM.Text = "Mon"
        Me.LabelMonAM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelTueAM
        '
        Me.LabelTueAM.AutoSize = True
        Me.LabelTueAM.BackColor = System.Drawing.Color.Transparent
        Me.LabelTueAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelTueAM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTueAM.ForeColor = System.Drawing.Color.Blue
        Me.LabelTueAM.Location = New System.Drawing.Point(77, 21)
        Me.LabelTueAM.Name = "LabelTueAM"
        Me.LabelTueAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTueAM.Size = New System.Drawing.Size(27, 15)
        Me.LabelTueAM.TabIndex = 93
        Me.LabelTueAM.Text = "Tue"
        Me.LabelTueAM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelWedAM
        '
        Me.LabelWedAM.AutoSize = True
        Me.LabelWedAM.BackColor = System.Drawing.Color.Transparent
        Me.LabelWedAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelWedAM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWedAM.ForeColor = System.Drawing.Color.Black
        Me.LabelWedAM.Location = New System.Drawing.Point(131, 21)
        Me.LabelWedAM.Name = "LabelWedAM"
        Me.LabelWedAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelWedAM.Size = New System.Drawing.Size(31, 15)
        Me.LabelWedAM.TabIndex = 92
        Me.LabelWedAM.Text = "Wed"
        Me.LabelWedAM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelThuAM
        '
        Me.LabelThuAM.AutoSize = True
        Me.LabelThuAM.BackColor = System.Drawing.Color.Transparent
        Me.LabelThuAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelThuAM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelThuAM.ForeColor = System.Drawing.Color.Blue
        Me.LabelThuAM.Location = New System.Drawing.Point(188, 21)
        Me.LabelThuAM.Name = "LabelThuAM"
        Me.LabelThuAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelThuAM.Size = New System.Drawing.Size(28, 15)
        Me.LabelThuAM.TabIndex = 91
        Me.LabelThuAM.Text = "Thu"
        Me.LabelThuAM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelFriAM
        '
        Me.LabelFriAM.AutoSize = True
        Me.LabelFriAM.BackColor = System.Drawing.Color.Transparent
        Me.LabelFriAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelFriAM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFriAM.ForeColor = System.Drawing.Color.Black
        Me.LabelFriAM.Location = New System.Drawing.Point(250, 21)
        Me.LabelFriAM.Name = "LabelFriAM"
        Me.LabelFriAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelFriAM.Size = New System.Drawing.Size(20, 15)
        Me.LabelFriAM.TabIndex = 90
        Me.LabelFriAM.Text = "Fri"
        Me.LabelFriAM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSatAM
        '
        Me.LabelSatAM.AutoSize = True
        Me.LabelSatAM.BackColor = System.Drawing.Color.Transparent
        Me.LabelSatAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelSatAM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSatAM.ForeColor = System.Drawing.Color.Blue
        Me.LabelSatAM.Location = New System.Drawing.Point(300, 21)
        Me.LabelSatAM.Name = "LabelSatAM"
        Me.LabelSatAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSatAM.Size = New System.Drawing.Size(23, 15)
        Me.LabelSatAM.TabIndex = 89
        Me.LabelSatAM.Text = "Sat"
        Me.LabelSatAM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSunAM
        '
        Me.LabelSunAM.AutoSize = True
        Me.LabelSunAM.BackColor = System.Drawing.Color.Transparent
        Me.LabelSunAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelSunAM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSunAM.ForeColor = System.Drawing.Color.Black
        Me.LabelSunAM.Location = New System.Drawing.Point(356, 21)
        Me.LabelSunAM.Name = "LabelSunAM"
        Me.LabelSunAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSunAM.Size = New System.Drawing.Size(27, 15)
        Me.LabelSunAM.TabIndex = 88
        Me.LabelSunAM.Text = "Sun"
        Me.LabelSunAM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPageOpenPlaylistPm
        '
        Me.TabPageOpenPlaylistPm.Controls.Add(Me.PanelPM)
        Me.TabPageOpenPlaylistPm.Location = New System.Drawing.Point(4, 22)
        Me.TabPageOpenPlaylistPm.Name = "TabPageOpenPlaylistPm"
        Me.TabPageOpenPlaylistPm.Size = New System.Drawing.Size(416, 327)
        Me.TabPageOpenPlaylistPm.TabIndex = 1
        Me.TabPageOpenPlaylistPm.Text = "PM"
        Me.TabPageOpenPlaylistPm.UseVisualStyleBackColor = True
        '
        'PanelPM
        '
        Me.PanelPM.BackColor = System.Drawing.Color.White
        Me.PanelPM.Controls.Add(Me.CheckBoxMon1200)
        Me.PanelPM.Controls.Add(Me.CheckBoxTue1200)
        Me.PanelPM.Controls.Add(Me.CheckBoxWed1200)
        Me.PanelPM.Controls.Add(Me.CheckBoxThu1200)
        Me.PanelPM.Controls.Add(Me.CheckBoxFri1200)
        Me.PanelPM.Controls.Add(Me.CheckBoxSat1200)
        Me.PanelPM.Controls.Add(Me.CheckBoxSun1200)
        Me.PanelPM.Controls.Add(Me.CheckBoxMon1300)
        Me.PanelPM.Controls.Add(Me.CheckBoxTue1300)
        Me.PanelPM.Controls.Add(Me.CheckBoxWed1300)
        Me.PanelPM.Controls.Add(Me.CheckBoxThu1300)
        Me.PanelPM.Controls.Add(Me.CheckBoxFri1300)
        Me.PanelPM.Controls.Add(Me.CheckBoxSat1300)
        Me.PanelPM.Controls.Add(Me.CheckBoxSun1300)
        Me.PanelPM.Controls.Add(Me.CheckBoxMon1400)
        Me.PanelPM.Controls.Add(Me.CheckBoxTue1400)
        Me.PanelPM.Controls.Add(Me.CheckBoxWed1400)
        Me.PanelPM.Controls.Add(Me.CheckBoxThu1400)
        Me.PanelPM.Controls.Add(Me.CheckBoxFri1400)
        Me.PanelPM.Controls.Add(Me.CheckBoxSat1400)
        Me.PanelPM.Controls.Add(Me.CheckBoxSun1400)
        Me.PanelPM.Controls.Add(Me.CheckBoxMon1500)
        Me.PanelPM.Controls.Add(Me.CheckBoxTue1500)
        Me.PanelPM.Controls.Add(Me.CheckBoxWed1500)
        Me.PanelPM.Controls.Add(Me.CheckBoxThu1500)
        Me.PanelPM.Controls.Add(Me.CheckBoxFri1500)
        Me.PanelPM.Controls.Add(Me.CheckBoxSat1500)
        Me.PanelPM.Controls.Add(Me.CheckBoxSun1500)
        Me.PanelPM.Controls.Add(Me.CheckBoxMon1600)
        Me.PanelPM.Controls.Add(Me.CheckBoxTue1600)
        Me.PanelPM.Controls.Add(Me.CheckBoxWed1600)
        Me.PanelPM.Controls.Add(Me.CheckBoxThu1600)
        Me.PanelPM.Controls.Add(Me.CheckBoxFri1600)
        Me.PanelPM.Controls.Add(Me.CheckBoxSat1600)
        Me.PanelPM.Controls.Add(Me.CheckBoxSun1600)
        Me.PanelPM.Controls.Add(Me.CheckBoxMon1700)
        Me.PanelPM.Controls.Add(Me.CheckBoxTue1700)
        Me.PanelPM.Controls.Add(Me.CheckBoxWed1700)
        Me.PanelPM.Controls.Add(Me.CheckBoxThu1700)
        Me.PanelPM.Controls.Add(Me.CheckBoxFri1700)
        Me.PanelPM.Controls.Add(Me.CheckBoxSat1700)
        Me.PanelPM.Controls.Add(Me.CheckBoxSun1700)
        Me.PanelPM.Controls.Add(Me.CheckBoxMon1800)
        Me.PanelPM.Controls.Add(Me.CheckBoxTue1800)
        Me.PanelPM.Controls.Add(Me.CheckBoxWed1800)
        Me.PanelPM.Controls.Add(Me.CheckBoxThu1800)
        Me.PanelPM.Controls.Add(Me.CheckBoxFri1800)
        Me.PanelPM.Controls.Add(Me.CheckBoxSat1800)
        Me.PanelPM.Controls.Add(Me.CheckBoxSun1800)
    End Sub

End Class
