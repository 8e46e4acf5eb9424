Partial Class SaveClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'CheckBoxWeekday0000
        '
        Me.CheckBoxWeekday0000.Name = "CheckBoxWeekday0000"
        Me.CheckBoxWeekday0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday0000.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday0000.TabIndex = 41
        Me.CheckBoxWeekday0000.TabStop = False
        Me.CheckBoxWeekday0000.Text = "Weekdays"
        Me.CheckBoxWeekday0000.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend0000
        '
        Me.CheckBoxWeekend0000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekend0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend0000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend0000.Location = New System.Drawing.Point(125, 47)
        Me.CheckBoxWeekend0000.Name = "CheckBoxWeekend0000"
        Me.CheckBoxWeekend0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend0000.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend0000.TabIndex = 40
        Me.CheckBoxWeekend0000.TabStop = False
        Me.CheckBoxWeekend0000.Text = "Weekend"
        Me.CheckBoxWeekend0000.UseVisualStyleBackColor = False
        '
        'CheckBoxAll0000
        '
        Me.CheckBoxAll0000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAll0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll0000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll0000.Location = New System.Drawing.Point(11, 47)
        Me.CheckBoxAll0000.Name = "CheckBoxAll0000"
        Me.CheckBoxAll0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll0000.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll0000.TabIndex = 39
        Me.CheckBoxAll0000.TabStop = False
        Me.CheckBoxAll0000.Text = "All"
        Me.CheckBoxAll0000.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday0100
        '
        Me.CheckBoxWeekday0100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekday0100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday0100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday0100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday0100.Location = New System.Drawing.Point(51, 71)
        Me.CheckBoxWeekday0100.Name = "CheckBoxWeekday0100"
        Me.CheckBoxWeekday0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday0100.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday0100.TabIndex = 38
        Me.CheckBoxWeekday0100.TabStop = False
        Me.CheckBoxWeekday0100.Text = "Weekdays"
        Me.CheckBoxWeekday0100.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend0100
        '
        Me.CheckBoxWeekend0100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekend0100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend0100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend0100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend0100.Location = New System.Drawing.Point(125, 71)
        Me.CheckBoxWeekend0100.Name = "CheckBoxWeekend0100"
        Me.CheckBoxWeekend0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend0100.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend0100.TabIndex = 37
        Me.CheckBoxWeekend0100.TabStop = False
        Me.CheckBoxWeekend0100.Text = "Weekend"
        Me.CheckBoxWeekend0100.UseVisualStyleBackColor = False
        '
        'CheckBoxAll0100
        '
        Me.CheckBoxAll0100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxAll0100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll0100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll0100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll0100.Location = New System.Drawing.Point(11, 71)
        Me.CheckBoxAll0100.Name = "CheckBoxAll0100"
        Me.CheckBoxAll0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll0100.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll0100.TabIndex = 36
        Me.CheckBoxAll0100.TabStop = False
        Me.CheckBoxAll0100.Text = "All"
        Me.CheckBoxAll0100.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday0200
        '
        Me.CheckBoxWeekday0200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekday0200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday0200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday0200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday0200.Location = New System.Drawing.Point(51, 95)
        Me.CheckBoxWeekday0200.Name = "CheckBoxWeekday0200"
        Me.CheckBoxWeekday0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday0200.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday0200.TabIndex = 35
        Me.CheckBoxWeekday0200.TabStop = False
        Me.CheckBoxWeekday0200.Text = "Weekdays"
        Me.CheckBoxWeekday0200.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend0200
        '
        Me.CheckBoxWeekend0200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekend0200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend0200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend0200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend0200.Location = New System.Drawing.Point(125, 95)
        Me.CheckBoxWeekend0200.Name = "CheckBoxWeekend0200"
        Me.CheckBoxWeekend0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend0200.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend0200.TabIndex = 34
        Me.CheckBoxWeekend0200.TabStop = False
        Me.CheckBoxWeekend0200.Text = "Weekend"
        Me.CheckBoxWeekend0200.UseVisualStyleBackColor = False
        '
        'CheckBoxAll0200
        '
        Me.CheckBoxAll0200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAll0200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll0200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll0200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll0200.Location = New System.Drawing.Point(11, 95)
        Me.CheckBoxAll0200.Name = "CheckBoxAll0200"
        Me.CheckBoxAll0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll0200.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll0200.TabIndex = 33
        Me.CheckBoxAll0200.TabStop = False
        Me.CheckBoxAll0200.Text = "All"
        Me.CheckBoxAll0200.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday0300
        '
        Me.CheckBoxWeekday0300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekday0300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday0300.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday0300.Location = New System.Drawing.Point(51, 119)
        Me.CheckBoxWeekday0300.Name = "CheckBoxWeekday0300"
        Me.CheckBoxWeekday0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday0300.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday0300.TabIndex = 32
        Me.CheckBoxWeekday0300.TabStop = False
        Me.CheckBoxWeekday0300.Text = "Weekdays"
        Me.CheckBoxWeekday0300.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend0300
        '
        Me.CheckBoxWeekend0300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekend0300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend0300.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend0300.Location = New System.Drawing.Point(125, 119)
        Me.CheckBoxWeekend0300.Name = "CheckBoxWeekend0300"
        Me.CheckBoxWeekend0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend0300.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend0300.TabIndex = 31
        Me.CheckBoxWeekend0300.TabStop = False
        Me.CheckBoxWeekend0300.Text = "Weekend"
        Me.CheckBoxWeekend0300.UseVisualStyleBackColor = False
        '
        'CheckBoxAll0300
        '
        Me.CheckBoxAll0300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxAll0300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll0300.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll0300.Location = New System.Drawing.Point(11, 119)
        Me.CheckBoxAll0300.Name = "CheckBoxAll0300"
        Me.CheckBoxAll0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll0300.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll0300.TabIndex = 30
        Me.CheckBoxAll0300.TabStop = False
        Me.CheckBoxAll0300.Text = "All"
        Me.CheckBoxAll0300.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday0400
        '
        Me.CheckBoxWeekday0400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekday0400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday0400.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday0400.Location = New System.Drawing.Point(51, 143)
        Me.CheckBoxWeekday0400.Name = "CheckBoxWeekday0400"
        Me.CheckBoxWeekday0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday0400.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday0400.TabIndex = 29
        Me.CheckBoxWeekday0400.TabStop = False
        Me.CheckBoxWeekday0400.Text = "Weekdays"
        Me.CheckBoxWeekday0400.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend0400
        '
        Me.CheckBoxWeekend0400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekend0400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend0400.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend0400.Location = New System.Drawing.Point(125, 143)
        Me.CheckBoxWeekend0400.Name = "CheckBoxWeekend0400"
        Me.CheckBoxWeekend0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend0400.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend0400.TabIndex = 28
        Me.CheckBoxWeekend0400.TabStop = False
        Me.CheckBoxWeekend0400.Text = "Weekend"
        Me.CheckBoxWeekend0400.UseVisualStyleBackColor = False
        '
        'CheckBoxAll0400
        '
        Me.CheckBoxAll0400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAll0400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll0400.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll0400.Location = New System.Drawing.Point(11, 143)
        Me.CheckBoxAll0400.Name = "CheckBoxAll0400"
        Me.CheckBoxAll0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll0400.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll0400.TabIndex = 27
        Me.CheckBoxAll0400.TabStop = False
        Me.CheckBoxAll0400.Text = "All"
        Me.CheckBoxAll0400.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday0500
        '
        Me.CheckBoxWeekday0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekday0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday0500.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday0500.Location = New System.Drawing.Point(51, 167)
        Me.CheckBoxWeekday0500.Name = "CheckBoxWeekday0500"
        Me.CheckBoxWeekday0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday0500.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday0500.TabIndex = 26
        Me.CheckBoxWeekday0500.TabStop = False
        Me.CheckBoxWeekday0500.Text = "Weekdays"
        Me.CheckBoxWeekday0500.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend0500
        '
        Me.CheckBoxWeekend0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekend0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend0500.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend0500.Location = New System.Drawing.Point(125, 167)
        Me.CheckBoxWeekend0500.Name = "CheckBoxWeekend0500"
        Me.CheckBoxWeekend0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend0500.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend0500.TabIndex = 25
        Me.CheckBoxWeekend0500.TabStop = False
        Me.CheckBoxWeekend0500.Text = "Weekend"
        Me.CheckBoxWeekend0500.UseVisualStyleBackColor = False
        '
        'CheckBoxAll0500
        '
        Me.CheckBoxAll0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxAll0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll0500.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll0500.Location = New System.Drawing.Point(11, 167)
        Me.CheckBoxAll0500.Name = "CheckBoxAll0500"
        Me.CheckBoxAll0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll0500.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll0500.TabIndex = 24
        Me.CheckBoxAll0500.TabStop = False
        Me.CheckBoxAll0500.Text = "All"
        Me.CheckBoxAll0500.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday0600
        '
        Me.CheckBoxWeekday0600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekday0600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday0600.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday0600.Location = New System.Drawing.Point(51, 191)
        Me.CheckBoxWeekday0600.Name = "CheckBoxWeekday0600"
        Me.CheckBoxWeekday0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday0600.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday0600.TabIndex = 23
        Me.CheckBoxWeekday0600.TabStop = False
        Me.CheckBoxWeekday0600.Text = "Weekdays"
        Me.CheckBoxWeekday0600.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend0600
        '
        Me.CheckBoxWeekend0600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekend0600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend0600.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend0600.Location = New System.Drawing.Point(125, 191)
        Me.CheckBoxWeekend0600.Name = "CheckBoxWeekend0600"
        Me.CheckBoxWeekend0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend0600.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend0600.TabIndex = 22
        Me.CheckBoxWeekend0600.TabStop = False
        Me.CheckBoxWeekend0600.Text = "Weekend"
        Me.CheckBoxWeekend0600.UseVisualStyleBackColor = False
        '
        'CheckBoxAll0600
        '
        Me.CheckBoxAll0600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAll0600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll0600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll0600.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll0600.Location = New System.Drawing.Point(11, 191)
        Me.CheckBoxAll0600.Name = "CheckBoxAll0600"
        Me.CheckBoxAll0600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll0600.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll0600.TabIndex = 21
        Me.CheckBoxAll0600.TabStop = False
        Me.CheckBoxAll0600.Text = "All"
        Me.CheckBoxAll0600.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday0700
        '
        Me.CheckBoxWeekday0700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekday0700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday0700.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday0700.Location = New System.Drawing.Point(51, 215)
        Me.CheckBoxWeekday0700.Name = "CheckBoxWeekday0700"
        Me.CheckBoxWeekday0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday0700.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday0700.TabIndex = 20
        Me.CheckBoxWeekday0700.TabStop = False
        Me.CheckBoxWeekday0700.Text = "Weekdays"
        Me.CheckBoxWeekday0700.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend0700
        '
        Me.CheckBoxWeekend0700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekend0700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend0700.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend0700.Location = New System.Drawing.Point(125, 215)
        Me.CheckBoxWeekend0700.Name = "CheckBoxWeekend0700"
        Me.CheckBoxWeekend0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend0700.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend0700.TabIndex = 19
        Me.CheckBoxWeekend0700.TabStop = False
        Me.CheckBoxWeekend0700.Text = "Weekend"
        Me.CheckBoxWeekend0700.UseVisualStyleBackColor = False
        '
        'CheckBoxAll0700
        '
        Me.CheckBoxAll0700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxAll0700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll0700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll0700.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll0700.Location = New System.Drawing.Point(11, 215)
        Me.CheckBoxAll0700.Name = "CheckBoxAll0700"
        Me.CheckBoxAll0700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll0700.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll0700.TabIndex = 18
        Me.CheckBoxAll0700.TabStop = False
        Me.CheckBoxAll0700.Text = "All"
        Me.CheckBoxAll0700.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday0800
        '
        Me.CheckBoxWeekday0800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekday0800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday0800.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday0800.Location = New System.Drawing.Point(51, 239)
        Me.CheckBoxWeekday0800.Name = "CheckBoxWeekday0800"
        Me.CheckBoxWeekday0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday0800.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday0800.TabIndex = 17
        Me.CheckBoxWeekday0800.TabStop = False
        Me.CheckBoxWeekday0800.Text = "Weekdays"
        Me.CheckBoxWeekday0800.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend0800
        '
        Me.CheckBoxWeekend0800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekend0800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend0800.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend0800.Location = New System.Drawing.Point(125, 239)
        Me.CheckBoxWeekend0800.Name = "CheckBoxWeekend0800"
        Me.CheckBoxWeekend0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend0800.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend0800.TabIndex = 16
        Me.CheckBoxWeekend0800.TabStop = False
        Me.CheckBoxWeekend0800.Text = "Weekend"
        Me.CheckBoxWeekend0800.UseVisualStyleBackColor = False
        '
        'CheckBoxAll0800
        '
        Me.CheckBoxAll0800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAll0800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll0800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll0800.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll0800.Location = New System.Drawing.Point(11, 239)
        Me.CheckBoxAll0800.Name = "CheckBoxAll0800"
        Me.CheckBoxAll0800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll0800.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll0800.TabIndex = 15
        Me.CheckBoxAll0800.TabStop = False
        Me.CheckBoxAll0800.Text = "All"
        Me.CheckBoxAll0800.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday0900
        '
        Me.CheckBoxWeekday0900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekday0900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday0900.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday0900.Location = New System.Drawing.Point(51, 263)
        Me.CheckBoxWeekday0900.Name = "CheckBoxWeekday0900"
        Me.CheckBoxWeekday0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday0900.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday0900.TabIndex = 14
        Me.CheckBoxWeekday0900.TabStop = False
        Me.CheckBoxWeekday0900.Text = "Weekdays"
        Me.CheckBoxWeekday0900.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend0900
        '
        Me.CheckBoxWeekend0900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekend0900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend0900.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend0900.Location = New System.Drawing.Point(125, 263)
        Me.CheckBoxWeekend0900.Name = "CheckBoxWeekend0900"
        Me.CheckBoxWeekend0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend0900.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend0900.TabIndex = 13
        Me.CheckBoxWeekend0900.TabStop = False
        Me.CheckBoxWeekend0900.Text = "Weekend"
        Me.CheckBoxWeekend0900.UseVisualStyleBackColor = False
        '
        'CheckBoxAll0900
        '
        Me.CheckBoxAll0900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxAll0900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll0900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll0900.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll0900.Location = New System.Drawing.Point(11, 263)
        Me.CheckBoxAll0900.Name = "CheckBoxAll0900"
        Me.CheckBoxAll0900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll0900.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll0900.TabIndex = 12
        Me.CheckBoxAll0900.TabStop = False
        Me.CheckBoxAll0900.Text = "All"
        Me.CheckBoxAll0900.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday1000
        '
        Me.CheckBoxWeekday1000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekday1000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday1000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday1000.Location = New System.Drawing.Point(51, 287)
        Me.CheckBoxWeekday1000.Name = "CheckBoxWeekday1000"
        Me.CheckBoxWeekday1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday1000.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday1000.TabIndex = 11
        Me.CheckBoxWeekday1000.TabStop = False
        Me.CheckBoxWeekday1000.Text = "Weekdays"
        Me.CheckBoxWeekday1000.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend1000
        '
        Me.CheckBoxWeekend1000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekend1000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend1000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend1000.Location = New System.Drawing.Point(125, 287)
        Me.CheckBoxWeekend1000.Name = "CheckBoxWeekend1000"
        Me.CheckBoxWeekend1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend1000.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend1000.TabIndex = 10
        Me.CheckBoxWeekend1000.TabStop = False
        Me.CheckBoxWeekend1000.Text = "Weekend"
        Me.CheckBoxWeekend1000.UseVisualStyleBackColor = False
        '
        'CheckBoxAll1000
        '
        Me.CheckBoxAll1000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAll1000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll1000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll1000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll1000.Location = New System.Drawing.Point(11, 287)
        Me.CheckBoxAll1000.Name = "CheckBoxAll1000"
        Me.CheckBoxAll1000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll1000.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll1000.TabIndex = 9
        Me.CheckBoxAll1000.TabStop = False
        Me.CheckBoxAll1000.Text = "All"
        Me.CheckBoxAll1000.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday1100
        '
        Me.CheckBoxWeekday1100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekday1100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday1100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday1100.Location = New System.Drawing.Point(51, 311)
        Me.CheckBoxWeekday1100.Name = "CheckBoxWeekday1100"
        Me.CheckBoxWeekday1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday1100.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday1100.TabIndex = 8
        Me.CheckBoxWeekday1100.TabStop = False
        Me.CheckBoxWeekday1100.Text = "Weekdays"
        Me.CheckBoxWeekday1100.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend1100
        '
        Me.CheckBoxWeekend1100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekend1100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend1100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend1100.Location = New System.Drawing.Point(125, 311)
        Me.CheckBoxWeekend1100.Name = "CheckBoxWeekend1100"
        Me.CheckBoxWeekend1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend1100.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend1100.TabIndex = 7
        Me.CheckBoxWeekend1100.TabStop = False
        Me.CheckBoxWeekend1100.Text = "Weekend"
        Me.CheckBoxWeekend1100.UseVisualStyleBackColor = False
        '
        'CheckBoxAll1100
        '
        Me.CheckBoxAll1100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxAll1100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll1100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll1100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll1100.Location = New System.Drawing.Point(11, 311)
        Me.CheckBoxAll1100.Name = "CheckBoxAll1100"
        Me.CheckBoxAll1100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll1100.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll1100.TabIndex = 6
        Me.CheckBoxAll1100.TabStop = False
        Me.CheckBoxAll1100.Text = "All"
        Me.CheckBoxAll1100.UseVisualStyleBackColor = False
        '
        'LabelMonAM
        '
        Me.LabelMonAM.AutoSize = True
        Me.LabelMonAM.BackColor = System.Drawing.Color.Transparent
        Me.LabelMonAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelMonAM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMonAM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelMonAM.Location = New System.Drawing.Point(209, 23)
        Me.LabelMonAM.Name = "LabelMonAM"
        Me.LabelMonAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelMonAM.Size = New System.Drawing.Size(32, 15)
        Me.LabelMonAM.TabIndex = 132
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
        Me.LabelTueAM.Location = New System.Drawing.Point(266, 23)
        Me.LabelTueAM.Name = "LabelTueAM"
        Me.LabelTueAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelTueAM.Size = New System.Drawing.Size(30, 15)
        Me.LabelTueAM.TabIndex = 131
        Me.LabelTueAM.Text = " Tue"
        Me.LabelTueAM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelWedAM
        '
        Me.LabelWedAM.AutoSize = True
        Me.LabelWedAM.BackColor = System.Drawing.Color.Transparent
        Me.LabelWedAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelWedAM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWedAM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelWedAM.Location = New System.Drawing.Point(324, 23)
        Me.LabelWedAM.Name = "LabelWedAM"
        Me.LabelWedAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelWedAM.Size = New System.Drawing.Size(31, 15)
        Me.LabelWedAM.TabIndex = 130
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
        Me.LabelThuAM.Location = New System.Drawing.Point(378, 23)
        Me.LabelThuAM.Name = "LabelThuAM"
        Me.LabelThuAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelThuAM.Size = New System.Drawing.Size(28, 15)
        Me.LabelThuAM.TabIndex = 129
        Me.LabelThuAM.Text = "Thu"
        Me.LabelThuAM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelFriAM
        '
        Me.LabelFriAM.AutoSize = True
        Me.LabelFriAM.BackColor = System.Drawing.Color.Transparent
        Me.LabelFriAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelFriAM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFriAM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelFriAM.Location = New System.Drawing.Point(436, 23)
        Me.LabelFriAM.Name = "LabelFriAM"
        Me.LabelFriAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelFriAM.Size = New System.Drawing.Size(20, 15)
        Me.LabelFriAM.TabIndex = 128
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
        Me.LabelSatAM.Location = New System.Drawing.Point(490, 23)
        Me.LabelSatAM.Name = "LabelSatAM"
        Me.LabelSatAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSatAM.Size = New System.Drawing.Size(23, 15)
        Me.LabelSatAM.TabIndex = 127
        Me.LabelSatAM.Text = "Sat"
        Me.LabelSatAM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSunAM
        '
        Me.LabelSunAM.AutoSize = True
        Me.LabelSunAM.BackColor = System.Drawing.Color.Transparent
        Me.LabelSunAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelSunAM.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSunAM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelSunAM.Location = New System.Drawing.Point(545, 23)
        Me.LabelSunAM.Name = "LabelSunAM"
        Me.LabelSunAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelSunAM.Size = New System.Drawing.Size(27, 15)
        Me.LabelSunAM.TabIndex = 126
        Me.LabelSunAM.Text = "Sun"
        Me.LabelSunAM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabPagePM
        '
        Me.TabPagePM.Controls.Add(Me.PanelPM)
        Me.TabPagePM.Location = New System.Drawing.Point(4, 22)
        Me.TabPagePM.Name = "TabPagePM"
        Me.TabPagePM.Size = New System.Drawing.Size(604, 350)
        Me.TabPagePM.TabIndex = 1
        Me.TabPagePM.Text = "PM"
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
        Me.PanelPM.Controls.Add(Me.CheckBoxMon1900)
        Me.PanelPM.Controls.Add(Me.CheckBoxTue1900)
        Me.PanelPM.Controls.Add(Me.CheckBoxWed1900)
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
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekday1200)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekend1200)
        Me.PanelPM.Controls.Add(Me.CheckBoxAll1200)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekday1300)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekend1300)
        Me.PanelPM.Controls.Add(Me.CheckBoxAll1300)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekday1400)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekend1400)
        Me.PanelPM.Controls.Add(Me.CheckBoxAll1400)
        Me.PanelPM.Controls.Add(Me.CheckBoxAll1500)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekend1500)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekday1500)
        Me.PanelPM.Controls.Add(Me.CheckBoxAll1600)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekend1600)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekday1600)
        Me.PanelPM.Controls.Add(Me.CheckBoxAll1700)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekend1700)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekday1700)
        Me.PanelPM.Controls.Add(Me.CheckBoxAll1800)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekend1800)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekday1800)
        Me.PanelPM.Controls.Add(Me.CheckBoxAll1900)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekend1900)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekday1900)
        Me.PanelPM.Controls.Add(Me.CheckBoxAll2000)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekend2000)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekday2000)
        Me.PanelPM.Controls.Add(Me.CheckBoxAll2100)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekend2100)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekday2100)
        Me.PanelPM.Controls.Add(Me.CheckBoxAll2200)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekend2200)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekday2200)
        Me.PanelPM.Controls.Add(Me.CheckBoxAll2300)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekend2300)
        Me.PanelPM.Controls.Add(Me.CheckBoxWeekday2300)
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
        Me.PanelPM.Size = New System.Drawing.Size(604, 350)
        Me.PanelPM.TabIndex = 133
        Me.PanelPM.TabStop = True
        '
        'CheckBoxMon1200
        '
        Me.CheckBoxMon1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon1200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon1200.Location = New System.Drawing.Point(203, 47)
        Me.CheckBoxMon1200.Name = "CheckBoxMon1200"
        Me.CheckBoxMon1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon1200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon1200.TabIndex = 253
        Me.CheckBoxMon1200.TabStop = False
        Me.CheckBoxMon1200.Text = "12:00"
        Me.CheckBoxMon1200.UseVisualStyleBackColor = False
        '
        'CheckBoxTue1200
        '
        Me.CheckBoxTue1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue1200.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue1200.Location = New System.Drawing.Point(259, 47)
        Me.CheckBoxTue1200.Name = "CheckBoxTue1200"
        Me.CheckBoxTue1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue1200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue1200.TabIndex = 252
        Me.CheckBoxTue1200.TabStop = False
        Me.CheckBoxTue1200.Text = "12:00"
        Me.CheckBoxTue1200.UseVisualStyleBackColor = False
        '
        'CheckBoxWed1200
        '
        Me.CheckBoxWed1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed1200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed1200.Location = New System.Drawing.Point(315, 47)
        Me.CheckBoxWed1200.Name = "CheckBoxWed1200"
        Me.CheckBoxWed1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed1200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed1200.TabIndex = 251
        Me.CheckBoxWed1200.TabStop = False
        Me.CheckBoxWed1200.Text = "12:00"
        Me.CheckBoxWed1200.UseVisualStyleBackColor = False
        '
        'CheckBoxThu1200
        '
        Me.CheckBoxThu1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu1200.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu1200.Location = New System.Drawing.Point(371, 47)
        Me.CheckBoxThu1200.Name = "CheckBoxThu1200"
        Me.CheckBoxThu1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu1200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu1200.TabIndex = 250
        Me.CheckBoxThu1200.TabStop = False
        Me.CheckBoxThu1200.Text = "12:00"
        Me.CheckBoxThu1200.UseVisualStyleBackColor = False
        '
        'CheckBoxFri1200
        '
        Me.CheckBoxFri1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri1200.ForeColor = System.Drawing.Color.Black
    End Sub
End Class
