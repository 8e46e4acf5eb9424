Imports Microsoft.VisualBasic.CompilerServices
Imports System.Drawing

Partial Class SaveHourlyClockDialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'CheckBoxTue2100
        '
        Me.CheckBoxTue2100.Name = "CheckBoxTue2100"
        Me.CheckBoxTue2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue2100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue2100.TabIndex = 189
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
        Me.CheckBoxWed2100.Location = New System.Drawing.Point(315, 263)
        Me.CheckBoxWed2100.Name = "CheckBoxWed2100"
        Me.CheckBoxWed2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed2100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed2100.TabIndex = 188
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
        Me.CheckBoxThu2100.Location = New System.Drawing.Point(371, 263)
        Me.CheckBoxThu2100.Name = "CheckBoxThu2100"
        Me.CheckBoxThu2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu2100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu2100.TabIndex = 187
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
        Me.CheckBoxFri2100.Location = New System.Drawing.Point(427, 263)
        Me.CheckBoxFri2100.Name = "CheckBoxFri2100"
        Me.CheckBoxFri2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri2100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri2100.TabIndex = 186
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
        Me.CheckBoxSat2100.Location = New System.Drawing.Point(483, 263)
        Me.CheckBoxSat2100.Name = "CheckBoxSat2100"
        Me.CheckBoxSat2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat2100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat2100.TabIndex = 185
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
        Me.CheckBoxSun2100.Location = New System.Drawing.Point(539, 263)
        Me.CheckBoxSun2100.Name = "CheckBoxSun2100"
        Me.CheckBoxSun2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun2100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun2100.TabIndex = 184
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
        Me.CheckBoxMon2200.Location = New System.Drawing.Point(203, 287)
        Me.CheckBoxMon2200.Name = "CheckBoxMon2200"
        Me.CheckBoxMon2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon2200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon2200.TabIndex = 183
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
        Me.CheckBoxTue2200.Location = New System.Drawing.Point(259, 287)
        Me.CheckBoxTue2200.Name = "CheckBoxTue2200"
        Me.CheckBoxTue2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue2200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue2200.TabIndex = 182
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
        Me.CheckBoxWed2200.Location = New System.Drawing.Point(315, 287)
        Me.CheckBoxWed2200.Name = "CheckBoxWed2200"
        Me.CheckBoxWed2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed2200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed2200.TabIndex = 181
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
        Me.CheckBoxThu2200.Location = New System.Drawing.Point(371, 287)
        Me.CheckBoxThu2200.Name = "CheckBoxThu2200"
        Me.CheckBoxThu2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu2200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu2200.TabIndex = 180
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
        Me.CheckBoxFri2200.Location = New System.Drawing.Point(427, 287)
        Me.CheckBoxFri2200.Name = "CheckBoxFri2200"
        Me.CheckBoxFri2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri2200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri2200.TabIndex = 179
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
        Me.CheckBoxSat2200.Location = New System.Drawing.Point(483, 287)
        Me.CheckBoxSat2200.Name = "CheckBoxSat2200"
        Me.CheckBoxSat2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat2200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat2200.TabIndex = 178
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
        Me.CheckBoxSun2200.Location = New System.Drawing.Point(539, 287)
        Me.CheckBoxSun2200.Name = "CheckBoxSun2200"
        Me.CheckBoxSun2200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun2200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun2200.TabIndex = 177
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
        Me.CheckBoxMon2300.Location = New System.Drawing.Point(203, 311)
        Me.CheckBoxMon2300.Name = "CheckBoxMon2300"
        Me.CheckBoxMon2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon2300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon2300.TabIndex = 176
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
        Me.CheckBoxTue2300.Location = New System.Drawing.Point(259, 311)
        Me.CheckBoxTue2300.Name = "CheckBoxTue2300"
        Me.CheckBoxTue2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue2300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue2300.TabIndex = 175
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
        Me.CheckBoxWed2300.Location = New System.Drawing.Point(315, 311)
        Me.CheckBoxWed2300.Name = "CheckBoxWed2300"
        Me.CheckBoxWed2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed2300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed2300.TabIndex = 174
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
        Me.CheckBoxThu2300.Location = New System.Drawing.Point(371, 311)
        Me.CheckBoxThu2300.Name = "CheckBoxThu2300"
        Me.CheckBoxThu2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu2300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu2300.TabIndex = 173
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
        Me.CheckBoxFri2300.Location = New System.Drawing.Point(427, 311)
        Me.CheckBoxFri2300.Name = "CheckBoxFri2300"
        Me.CheckBoxFri2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri2300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri2300.TabIndex = 172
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
        Me.CheckBoxSat2300.Location = New System.Drawing.Point(483, 311)
        Me.CheckBoxSat2300.Name = "CheckBoxSat2300"
        Me.CheckBoxSat2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat2300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat2300.TabIndex = 171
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
        Me.CheckBoxSun2300.Location = New System.Drawing.Point(539, 311)
        Me.CheckBoxSun2300.Name = "CheckBoxSun2300"
        Me.CheckBoxSun2300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun2300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun2300.TabIndex = 170
        Me.CheckBoxSun2300.TabStop = False
        Me.CheckBoxSun2300.Text = "23:00"
        Me.CheckBoxSun2300.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday1200
        '
        Me.CheckBoxWeekday1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekday1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday1200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday1200.Location = New System.Drawing.Point(51, 47)
        Me.CheckBoxWeekday1200.Name = "CheckBoxWeekday1200"
        Me.CheckBoxWeekday1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday1200.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday1200.TabIndex = 169
        Me.CheckBoxWeekday1200.TabStop = False
        Me.CheckBoxWeekday1200.Text = "Weekdays"
        Me.CheckBoxWeekday1200.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend1200
        '
        Me.CheckBoxWeekend1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekend1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend1200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend1200.Location = New System.Drawing.Point(125, 47)
        Me.CheckBoxWeekend1200.Name = "CheckBoxWeekend1200"
        Me.CheckBoxWeekend1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend1200.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend1200.TabIndex = 168
        Me.CheckBoxWeekend1200.TabStop = False
        Me.CheckBoxWeekend1200.Text = "Weekend"
        Me.CheckBoxWeekend1200.UseVisualStyleBackColor = False
        '
        'CheckBoxAll1200
        '
        Me.CheckBoxAll1200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAll1200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll1200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll1200.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll1200.Location = New System.Drawing.Point(11, 47)
        Me.CheckBoxAll1200.Name = "CheckBoxAll1200"
        Me.CheckBoxAll1200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll1200.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll1200.TabIndex = 167
        Me.CheckBoxAll1200.TabStop = False
        Me.CheckBoxAll1200.Text = "All"
        Me.CheckBoxAll1200.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday1300
        '
        Me.CheckBoxWeekday1300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekday1300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday1300.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday1300.Location = New System.Drawing.Point(51, 71)
        Me.CheckBoxWeekday1300.Name = "CheckBoxWeekday1300"
        Me.CheckBoxWeekday1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday1300.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday1300.TabIndex = 166
        Me.CheckBoxWeekday1300.TabStop = False
        Me.CheckBoxWeekday1300.Text = "Weekdays"
        Me.CheckBoxWeekday1300.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend1300
        '
        Me.CheckBoxWeekend1300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekend1300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend1300.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend1300.Location = New System.Drawing.Point(125, 71)
        Me.CheckBoxWeekend1300.Name = "CheckBoxWeekend1300"
        Me.CheckBoxWeekend1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend1300.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend1300.TabIndex = 165
        Me.CheckBoxWeekend1300.TabStop = False
        Me.CheckBoxWeekend1300.Text = "Weekend"
        Me.CheckBoxWeekend1300.UseVisualStyleBackColor = False
        '
        'CheckBoxAll1300
        '
        Me.CheckBoxAll1300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxAll1300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll1300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll1300.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll1300.Location = New System.Drawing.Point(11, 71)
        Me.CheckBoxAll1300.Name = "CheckBoxAll1300"
        Me.CheckBoxAll1300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll1300.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll1300.TabIndex = 164
        Me.CheckBoxAll1300.TabStop = False
        Me.CheckBoxAll1300.Text = "All"
        Me.CheckBoxAll1300.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday1400
        '
        Me.CheckBoxWeekday1400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekday1400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday1400.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday1400.Location = New System.Drawing.Point(51, 95)
        Me.CheckBoxWeekday1400.Name = "CheckBoxWeekday1400"
        Me.CheckBoxWeekday1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday1400.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday1400.TabIndex = 163
        Me.CheckBoxWeekday1400.TabStop = False
        Me.CheckBoxWeekday1400.Text = "Weekdays"
        Me.CheckBoxWeekday1400.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend1400
        '
        Me.CheckBoxWeekend1400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekend1400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend1400.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend1400.Location = New System.Drawing.Point(125, 95)
        Me.CheckBoxWeekend1400.Name = "CheckBoxWeekend1400"
        Me.CheckBoxWeekend1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend1400.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend1400.TabIndex = 162
        Me.CheckBoxWeekend1400.TabStop = False
        Me.CheckBoxWeekend1400.Text = "Weekend"
        Me.CheckBoxWeekend1400.UseVisualStyleBackColor = False
        '
        'CheckBoxAll1400
        '
        Me.CheckBoxAll1400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAll1400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll1400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll1400.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll1400.Location = New System.Drawing.Point(11, 95)
        Me.CheckBoxAll1400.Name = "CheckBoxAll1400"
        Me.CheckBoxAll1400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll1400.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll1400.TabIndex = 161
        Me.CheckBoxAll1400.TabStop = False
        Me.CheckBoxAll1400.Text = "All"
        Me.CheckBoxAll1400.UseVisualStyleBackColor = False
        '
        'CheckBoxAll1500
        '
        Me.CheckBoxAll1500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxAll1500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll1500.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll1500.Location = New System.Drawing.Point(11, 119)
        Me.CheckBoxAll1500.Name = "CheckBoxAll1500"
        Me.CheckBoxAll1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll1500.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll1500.TabIndex = 160
        Me.CheckBoxAll1500.TabStop = False
        Me.CheckBoxAll1500.Text = "All"
        Me.CheckBoxAll1500.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend1500
        '
        Me.CheckBoxWeekend1500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekend1500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend1500.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend1500.Location = New System.Drawing.Point(125, 119)
        Me.CheckBoxWeekend1500.Name = "CheckBoxWeekend1500"
        Me.CheckBoxWeekend1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend1500.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend1500.TabIndex = 159
        Me.CheckBoxWeekend1500.TabStop = False
        Me.CheckBoxWeekend1500.Text = "Weekend"
        Me.CheckBoxWeekend1500.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday1500
        '
        Me.CheckBoxWeekday1500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekday1500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday1500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday1500.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday1500.Location = New System.Drawing.Point(51, 119)
        Me.CheckBoxWeekday1500.Name = "CheckBoxWeekday1500"
        Me.CheckBoxWeekday1500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday1500.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday1500.TabIndex = 158
        Me.CheckBoxWeekday1500.TabStop = False
        Me.CheckBoxWeekday1500.Text = "Weekdays"
        Me.CheckBoxWeekday1500.UseVisualStyleBackColor = False
        '
        'CheckBoxAll1600
        '
        Me.CheckBoxAll1600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAll1600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll1600.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll1600.Location = New System.Drawing.Point(11, 143)
        Me.CheckBoxAll1600.Name = "CheckBoxAll1600"
        Me.CheckBoxAll1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll1600.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll1600.TabIndex = 157
        Me.CheckBoxAll1600.TabStop = False
        Me.CheckBoxAll1600.Text = "All"
        Me.CheckBoxAll1600.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend1600
        '
        Me.CheckBoxWeekend1600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekend1600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend1600.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend1600.Location = New System.Drawing.Point(125, 143)
        Me.CheckBoxWeekend1600.Name = "CheckBoxWeekend1600"
        Me.CheckBoxWeekend1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend1600.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend1600.TabIndex = 156
        Me.CheckBoxWeekend1600.TabStop = False
        Me.CheckBoxWeekend1600.Text = "Weekend"
        Me.CheckBoxWeekend1600.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday1600
        '
        Me.CheckBoxWeekday1600.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekday1600.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday1600.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday1600.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday1600.Location = New System.Drawing.Point(51, 143)
        Me.CheckBoxWeekday1600.Name = "CheckBoxWeekday1600"
        Me.CheckBoxWeekday1600.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday1600.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday1600.TabIndex = 155
        Me.CheckBoxWeekday1600.TabStop = False
        Me.CheckBoxWeekday1600.Text = "Weekdays"
        Me.CheckBoxWeekday1600.UseVisualStyleBackColor = False
        '
        'CheckBoxAll1700
        '
        Me.CheckBoxAll1700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxAll1700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll1700.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll1700.Location = New System.Drawing.Point(11, 167)
        Me.CheckBoxAll1700.Name = "CheckBoxAll1700"
        Me.CheckBoxAll1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll1700.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll1700.TabIndex = 154
        Me.CheckBoxAll1700.TabStop = False
        Me.CheckBoxAll1700.Text = "All"
        Me.CheckBoxAll1700.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend1700
        '
        Me.CheckBoxWeekend1700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekend1700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend1700.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend1700.Location = New System.Drawing.Point(125, 167)
        Me.CheckBoxWeekend1700.Name = "CheckBoxWeekend1700"
        Me.CheckBoxWeekend1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend1700.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend1700.TabIndex = 153
        Me.CheckBoxWeekend1700.TabStop = False
        Me.CheckBoxWeekend1700.Text = "Weekend"
        Me.CheckBoxWeekend1700.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday1700
        '
        Me.CheckBoxWeekday1700.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekday1700.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday1700.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday1700.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday1700.Location = New System.Drawing.Point(51, 167)
        Me.CheckBoxWeekday1700.Name = "CheckBoxWeekday1700"
        Me.CheckBoxWeekday1700.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday1700.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday1700.TabIndex = 152
        Me.CheckBoxWeekday1700.TabStop = False
        Me.CheckBoxWeekday1700.Text = "Weekdays"
        Me.CheckBoxWeekday1700.UseVisualStyleBackColor = False
        '
        'CheckBoxAll1800
        '
        Me.CheckBoxAll1800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAll1800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll1800.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll1800.Location = New System.Drawing.Point(11, 191)
        Me.CheckBoxAll1800.Name = "CheckBoxAll1800"
        Me.CheckBoxAll1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll1800.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll1800.TabIndex = 151
        Me.CheckBoxAll1800.TabStop = False
        Me.CheckBoxAll1800.Text = "All"
        Me.CheckBoxAll1800.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend1800
        '
        Me.CheckBoxWeekend1800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekend1800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend1800.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend1800.Location = New System.Drawing.Point(125, 191)
        Me.CheckBoxWeekend1800.Name = "CheckBoxWeekend1800"
        Me.CheckBoxWeekend1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend1800.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend1800.TabIndex = 150
        Me.CheckBoxWeekend1800.TabStop = False
        Me.CheckBoxWeekend1800.Text = "Weekend"
        Me.CheckBoxWeekend1800.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday1800
        '
        Me.CheckBoxWeekday1800.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekday1800.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday1800.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday1800.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday1800.Location = New System.Drawing.Point(51, 191)
        Me.CheckBoxWeekday1800.Name = "CheckBoxWeekday1800"
        Me.CheckBoxWeekday1800.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday1800.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday1800.TabIndex = 149
        Me.CheckBoxWeekday1800.TabStop = False
        Me.CheckBoxWeekday1800.Text = "Weekdays"
        Me.CheckBoxWeekday1800.UseVisualStyleBackColor = False
        '
        'CheckBoxAll1900
        '
        Me.CheckBoxAll1900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxAll1900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll1900.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll1900.Location = New System.Drawing.Point(11, 215)
        Me.CheckBoxAll1900.Name = "CheckBoxAll1900"
        Me.CheckBoxAll1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll1900.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll1900.TabIndex = 148
        Me.CheckBoxAll1900.TabStop = False
        Me.CheckBoxAll1900.Text = "All"
        Me.CheckBoxAll1900.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend1900
        '
        Me.CheckBoxWeekend1900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekend1900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend1900.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend1900.Location = New System.Drawing.Point(125, 215)
        Me.CheckBoxWeekend1900.Name = "CheckBoxWeekend1900"
        Me.CheckBoxWeekend1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend1900.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend1900.TabIndex = 147
        Me.CheckBoxWeekend1900.TabStop = False
        Me.CheckBoxWeekend1900.Text = "Weekend"
        Me.CheckBoxWeekend1900.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday1900
        '
        Me.CheckBoxWeekday1900.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekday1900.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday1900.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday1900.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday1900.Location = New System.Drawing.Point(51, 215)
        Me.CheckBoxWeekday1900.Name = "CheckBoxWeekday1900"
        Me.CheckBoxWeekday1900.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday1900.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday1900.TabIndex = 146
        Me.CheckBoxWeekday1900.TabStop = False
        Me.CheckBoxWeekday1900.Text = "Weekdays"
        Me.CheckBoxWeekday1900.UseVisualStyleBackColor = False
        '
        'CheckBoxAll2000
        '
        Me.CheckBoxAll2000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAll2000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll2000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll2000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll2000.Location = New System.Drawing.Point(11, 239)
        Me.CheckBoxAll2000.Name = "CheckBoxAll2000"
        Me.CheckBoxAll2000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll2000.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll2000.TabIndex = 145
        Me.CheckBoxAll2000.TabStop = False
        Me.CheckBoxAll2000.Text = "All"
        Me.CheckBoxAll2000.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend2000
        '
        Me.CheckBoxWeekend2000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekend2000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend2000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend2000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend2000.Location = New System.Drawing.Point(125, 239)
        Me.CheckBoxWeekend2000.Name = "CheckBoxWeekend2000"
        Me.CheckBoxWeekend2000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend2000.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend2000.TabIndex = 144
        Me.CheckBoxWeekend2000.TabStop = False
        Me.CheckBoxWeekend2000.Text = "Weekend"
        Me.CheckBoxWeekend2000.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday2000
        '
        Me.CheckBoxWeekday2000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWeekday2000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday2000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday2000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday2000.Location = New System.Drawing.Point(51, 239)
        Me.CheckBoxWeekday2000.Name = "CheckBoxWeekday2000"
        Me.CheckBoxWeekday2000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday2000.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday2000.TabIndex = 143
        Me.CheckBoxWeekday2000.TabStop = False
        Me.CheckBoxWeekday2000.Text = "Weekdays"
        Me.CheckBoxWeekday2000.UseVisualStyleBackColor = False
        '
        'CheckBoxAll2100
        '
        Me.CheckBoxAll2100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxAll2100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxAll2100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAll2100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxAll2100.Location = New System.Drawing.Point(11, 263)
        Me.CheckBoxAll2100.Name = "CheckBoxAll2100"
        Me.CheckBoxAll2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxAll2100.Size = New System.Drawing.Size(40, 17)
        Me.CheckBoxAll2100.TabIndex = 142
        Me.CheckBoxAll2100.TabStop = False
        Me.CheckBoxAll2100.Text = "All"
        Me.CheckBoxAll2100.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekend2100
        '
        Me.CheckBoxWeekend2100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekend2100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekend2100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekend2100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.CheckBoxWeekend2100.Location = New System.Drawing.Point(125, 263)
        Me.CheckBoxWeekend2100.Name = "CheckBoxWeekend2100"
        Me.CheckBoxWeekend2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekend2100.Size = New System.Drawing.Size(77, 17)
        Me.CheckBoxWeekend2100.TabIndex = 141
        Me.CheckBoxWeekend2100.TabStop = False
        Me.CheckBoxWeekend2100.Text = "Weekend"
        Me.CheckBoxWeekend2100.UseVisualStyleBackColor = False
        '
        'CheckBoxWeekday2100
        '
        Me.CheckBoxWeekday2100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWeekday2100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWeekday2100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWeekday2100.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBoxWeekday2100.Location = New System.Drawing.Point(51, 263)
        Me.CheckBoxWeekday2100.Name = "CheckBoxWeekday2100"
        Me.CheckBoxWeekday2100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWeekday2100.Size = New System.Drawing.Size(73, 17)
        Me.CheckBoxWeekday2100.TabIndex = 140
        Me.CheckBoxWeekday2100.TabStop = False
        Me.CheckBoxWeekday2100.Text = "Weekdays"
        Me.CheckBoxWeekday2100.UseVisualStyleBackColor = False
        '
        'CheckBoxAll2200
        '
        Me.CheckBoxAll2200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxAll2200.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
End Class
