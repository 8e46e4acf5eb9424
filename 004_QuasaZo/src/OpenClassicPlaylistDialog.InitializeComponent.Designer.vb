Partial Friend Class OpenClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

    'NOTE: Do not modify this code with the code editor. Doing so will almost certainly
    ' cause problems with the forms designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Friend Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOpen = New System.Windows.Forms.Button()
        Me.TabControlOpenPlaylist = New System.Windows.Forms.TabControl()
        Me.TabPageOpenPlaylistAm = New System.Windows.Forms.TabPage()
        Me.PanelAM = New System.Windows.Forms.Panel()
        Me.CheckBoxTue0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0000 = New System.Windows.Forms.CheckBox()
        Me.LabelMonAM = New System.Windows.Forms.Label()
        Me.LabelTueAM = New System.Windows.Forms.Label()
        Me.LabelWedAM = New System.Windows.Forms.Label()
        Me.LabelThuAM = New System.Windows.Forms.Label()
        Me.LabelFriAM = New System.Windows.Forms.Label()
        Me.LabelSatAM = New System.Windows.Forms.Label()
        Me.LabelSunAM = New System.Windows.Forms.Label()
        Me.TabPageOpenPlaylistPm = New System.Windows.Forms.TabPage()
        Me.PanelPM = New System.Windows.Forms.Panel()
        Me.CheckBoxMon1200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue1200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed1200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu1200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri1200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat1200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun1200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon1300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue1300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed1300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu1300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri1300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat1300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun1300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon1400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue1400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed1400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu1400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri1400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat1400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun1400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon1500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue1500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed1500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu1500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri1500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat1500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun1500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon1600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue1600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed1600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu1600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri1600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat1600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun1600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon1700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue1700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed1700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu1700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri1700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat1700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun1700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon1800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue1800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed1800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu1800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri1800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat1800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun1800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon1900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue1900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed1900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu1900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri1900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat1900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun1900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon2100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue2100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed2100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu2100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri2100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat2100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun2100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon2200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue2200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed2200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu2200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri2200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat2200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun2200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon2300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue2300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed2300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu2300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri2300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat2300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun2300 = New System.Windows.Forms.CheckBox()
        Me.LabelMonPM = New System.Windows.Forms.Label()
        Me.LabelTuePM = New System.Windows.Forms.Label()
        Me.LabelWedPM = New System.Windows.Forms.Label()
        Me.LabelThuPM = New System.Windows.Forms.Label()
        Me.LabelFriPM = New System.Windows.Forms.Label()
        Me.LabelSatPM = New System.Windows.Forms.Label()
        Me.LabelSunPM = New System.Windows.Forms.Label()
        Me.TabControlOpenPlaylist.SuspendLayout()
        Me.TabPageOpenPlaylistAm.SuspendLayout()
        Me.PanelAM.SuspendLayout()
        Me.TabPageOpenPlaylistPm.SuspendLayout()
        Me.PanelPM.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonCancel.Location = New System.Drawing.Point(349, 373)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonCancel.Size = New System.Drawing.Size(81, 24)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "&Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOpen
        '
        Me.ButtonOpen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOpen.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonOpen.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonOpen.Location = New System.Drawing.Point(262, 373)
        Me.ButtonOpen.Name = "ButtonOpen"
        Me.ButtonOpen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonOpen.Size = New System.Drawing.Size(81, 24)
        Me.ButtonOpen.TabIndex = 0
        Me.ButtonOpen.Text = "&Open"
        Me.ButtonOpen.UseVisualStyleBackColor = True
        '
        'TabControlOpenPlaylist
        '
        Me.TabControlOpenPlaylist.Controls.Add(Me.TabPageOpenPlaylistAm)
        Me.TabControlOpenPlaylist.Controls.Add(Me.TabPageOpenPlaylistPm)
        Me.TabControlOpenPlaylist.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlOpenPlaylist.ItemSize = New System.Drawing.Size(42, 18)
        Me.TabControlOpenPlaylist.Location = New System.Drawing.Point(10, 11)
        Me.TabControlOpenPlaylist.Name = "TabControlOpenPlaylist"
        Me.TabControlOpenPlaylist.SelectedIndex = 0
        Me.TabControlOpenPlaylist.Size = New System.Drawing.Size(424, 353)
        Me.TabControlOpenPlaylist.TabIndex = 1
        '
        'TabPageOpenPlaylistAm
        '
        Me.TabPageOpenPlaylistAm.Controls.Add(Me.PanelAM)
        Me.TabPageOpenPlaylistAm.Location = New System.Drawing.Point(4, 22)
        Me.TabPageOpenPlaylistAm.Name = "TabPageOpenPlaylistAm"
        Me.TabPageOpenPlaylistAm.Size = New System.Drawing.Size(416, 327)
        Me.TabPageOpenPlaylistAm.TabIndex = 0
        Me.TabPageOpenPlaylistAm.Text = "AM"
        '
        'PanelAM
        '
        Me.PanelAM.BackColor = System.Drawing.Color.White
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0000)
        Me.PanelAM.Controls.Add(Me.LabelMonAM)
        Me.PanelAM.Controls.Add(Me.LabelTueAM)
        Me.PanelAM.Controls.Add(Me.LabelWedAM)
        Me.PanelAM.Controls.Add(Me.LabelThuAM)
        Me.PanelAM.Controls.Add(Me.LabelFriAM)
        Me.PanelAM.Controls.Add(Me.LabelSatAM)
        Me.PanelAM.Controls.Add(Me.LabelSunAM)
        Me.PanelAM.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelAM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAM.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelAM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PanelAM.Location = New System.Drawing.Point(0, 0)
        Me.PanelAM.Name = "PanelAM"
        Me.PanelAM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PanelAM.Size = New System.Drawing.Size(416, 327)
        Me.PanelAM.TabIndex = 3
        Me.PanelAM.TabStop = True
        '
        'CheckBoxTue0000
        '
        Me.CheckBoxTue0000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0000.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0000.Location = New System.Drawing.Point(69, 43)
        Me.CheckBoxTue0000.Name = "CheckBoxTue0000"
        Me.CheckBoxTue0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue0000.TabIndex = 87
        Me.CheckBoxTue0000.TabStop = False
        Me.CheckBoxTue0000.Text = "00:00"
        Me.CheckBoxTue0000.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0000
        '
        Me.CheckBoxWed0000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed0000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed0000.Location = New System.Drawing.Point(125, 43)
        Me.CheckBoxWed0000.Name = "CheckBoxWed0000"
        Me.CheckBoxWed0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed0000.TabIndex = 86
        Me.CheckBoxWed0000.TabStop = False
        Me.CheckBoxWed0000.Text = "00:00"
        Me.CheckBoxWed0000.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0000
        '
        Me.CheckBoxThu0000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu0000.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu0000.Location = New System.Drawing.Point(181, 43)
        Me.CheckBoxThu0000.Name = "CheckBoxThu0000"
        Me.CheckBoxThu0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu0000.TabIndex = 85
        Me.CheckBoxThu0000.TabStop = False
        Me.CheckBoxThu0000.Text = "00:00"
        Me.CheckBoxThu0000.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0000
        '
        Me.CheckBoxFri0000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri0000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri0000.Location = New System.Drawing.Point(237, 43)
        Me.CheckBoxFri0000.Name = "CheckBoxFri0000"
        Me.CheckBoxFri0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri0000.TabIndex = 84
        Me.CheckBoxFri0000.TabStop = False
        Me.CheckBoxFri0000.Text = "00:00"
        Me.CheckBoxFri0000.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0000
        '
        Me.CheckBoxSat0000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSat0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat0000.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat0000.Location = New System.Drawing.Point(293, 43)
        Me.CheckBoxSat0000.Name = "CheckBoxSat0000"
        Me.CheckBoxSat0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat0000.TabIndex = 83
        Me.CheckBoxSat0000.TabStop = False
        Me.CheckBoxSat0000.Text = "00:00"
        Me.CheckBoxSat0000.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0000
        '
        Me.CheckBoxSun0000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSun0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun0000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun0000.Location = New System.Drawing.Point(349, 43)
        Me.CheckBoxSun0000.Name = "CheckBoxSun0000"
        Me.CheckBoxSun0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0000.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun0000.TabIndex = 82
        Me.CheckBoxSun0000.TabStop = False
        Me.CheckBoxSun0000.Text = "00:00"
        Me.CheckBoxSun0000.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0100
        '
        Me.CheckBoxTue0100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue0100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0100.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0100.Location = New System.Drawing.Point(69, 66)
        Me.CheckBoxTue0100.Name = "CheckBoxTue0100"
        Me.CheckBoxTue0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue0100.TabIndex = 81
        Me.CheckBoxTue0100.TabStop = False
        Me.CheckBoxTue0100.Text = "01:00"
        Me.CheckBoxTue0100.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0100
        '
        Me.CheckBoxWed0100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWed0100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed0100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed0100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed0100.Location = New System.Drawing.Point(125, 66)
        Me.CheckBoxWed0100.Name = "CheckBoxWed0100"
        Me.CheckBoxWed0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed0100.TabIndex = 80
        Me.CheckBoxWed0100.TabStop = False
        Me.CheckBoxWed0100.Text = "01:00"
        Me.CheckBoxWed0100.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0100
        '
        Me.CheckBoxThu0100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxThu0100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu0100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu0100.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu0100.Location = New System.Drawing.Point(181, 66)
        Me.CheckBoxThu0100.Name = "CheckBoxThu0100"
        Me.CheckBoxThu0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu0100.TabIndex = 79
        Me.CheckBoxThu0100.TabStop = False
        Me.CheckBoxThu0100.Text = "01:00"
        Me.CheckBoxThu0100.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0100
        '
        Me.CheckBoxFri0100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxFri0100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri0100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri0100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri0100.Location = New System.Drawing.Point(237, 66)
        Me.CheckBoxFri0100.Name = "CheckBoxFri0100"
        Me.CheckBoxFri0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri0100.TabIndex = 78
        Me.CheckBoxFri0100.TabStop = False
        Me.CheckBoxFri0100.Text = "01:00"
        Me.CheckBoxFri0100.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0100
        '
        Me.CheckBoxSat0100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSat0100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat0100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat0100.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat0100.Location = New System.Drawing.Point(293, 66)
        Me.CheckBoxSat0100.Name = "CheckBoxSat0100"
        Me.CheckBoxSat0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat0100.TabIndex = 77
        Me.CheckBoxSat0100.TabStop = False
        Me.CheckBoxSat0100.Text = "01:00"
        Me.CheckBoxSat0100.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0100
        '
        Me.CheckBoxSun0100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun0100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun0100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun0100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun0100.Location = New System.Drawing.Point(349, 66)
        Me.CheckBoxSun0100.Name = "CheckBoxSun0100"
        Me.CheckBoxSun0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0100.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun0100.TabIndex = 76
        Me.CheckBoxSun0100.TabStop = False
        Me.CheckBoxSun0100.Text = "01:00"
        Me.CheckBoxSun0100.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0200
        '
        Me.CheckBoxTue0200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue0200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0200.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0200.Location = New System.Drawing.Point(69, 88)
        Me.CheckBoxTue0200.Name = "CheckBoxTue0200"
        Me.CheckBoxTue0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue0200.TabIndex = 75
        Me.CheckBoxTue0200.TabStop = False
        Me.CheckBoxTue0200.Text = "02:00"
        Me.CheckBoxTue0200.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0200
        '
        Me.CheckBoxWed0200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxWed0200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed0200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed0200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed0200.Location = New System.Drawing.Point(125, 88)
        Me.CheckBoxWed0200.Name = "CheckBoxWed0200"
        Me.CheckBoxWed0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed0200.TabIndex = 74
        Me.CheckBoxWed0200.TabStop = False
        Me.CheckBoxWed0200.Text = "02:00"
        Me.CheckBoxWed0200.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0200
        '
        Me.CheckBoxThu0200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxThu0200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu0200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu0200.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu0200.Location = New System.Drawing.Point(181, 88)
        Me.CheckBoxThu0200.Name = "CheckBoxThu0200"
        Me.CheckBoxThu0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu0200.TabIndex = 73
        Me.CheckBoxThu0200.TabStop = False
        Me.CheckBoxThu0200.Text = "02:00"
        Me.CheckBoxThu0200.UseVisualStyleBackColor = False
        '
        'CheckBoxFri0200
        '
        Me.CheckBoxFri0200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxFri0200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxFri0200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxFri0200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxFri0200.Location = New System.Drawing.Point(237, 88)
        Me.CheckBoxFri0200.Name = "CheckBoxFri0200"
        Me.CheckBoxFri0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri0200.TabIndex = 72
        Me.CheckBoxFri0200.TabStop = False
        Me.CheckBoxFri0200.Text = "02:00"
        Me.CheckBoxFri0200.UseVisualStyleBackColor = False
        '
        'CheckBoxSat0200
        '
        Me.CheckBoxSat0200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSat0200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSat0200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSat0200.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxSat0200.Location = New System.Drawing.Point(293, 88)
        Me.CheckBoxSat0200.Name = "CheckBoxSat0200"
        Me.CheckBoxSat0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat0200.TabIndex = 71
        Me.CheckBoxSat0200.TabStop = False
        Me.CheckBoxSat0200.Text = "02:00"
        Me.CheckBoxSat0200.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0200
        '
        Me.CheckBoxSun0200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxSun0200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxSun0200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSun0200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxSun0200.Location = New System.Drawing.Point(349, 88)
        Me.CheckBoxSun0200.Name = "CheckBoxSun0200"
        Me.CheckBoxSun0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0200.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun0200.TabIndex = 70
        Me.CheckBoxSun0200.TabStop = False
        Me.CheckBoxSun0200.Text = "02:00"
        Me.CheckBoxSun0200.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0300
        '
        Me.CheckBoxTue0300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue0300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0300.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0300.Location = New System.Drawing.Point(69, 110)
        Me.CheckBoxTue0300.Name = "CheckBoxTue0300"
        Me.CheckBoxTue0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue0300.TabIndex = 69
        Me.CheckBoxTue0300.TabStop = False
        Me.CheckBoxTue0300.Text = "03:00"
        Me.CheckBoxTue0300.UseVisualStyleBackColor = False
        '
        'CheckBoxWed0300
        '
        Me.CheckBoxWed0300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxWed0300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxWed0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWed0300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxWed0300.Location = New System.Drawing.Point(125, 110)
        Me.CheckBoxWed0300.Name = "CheckBoxWed0300"
        Me.CheckBoxWed0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed0300.TabIndex = 68
        Me.CheckBoxWed0300.TabStop = False
        Me.CheckBoxWed0300.Text = "03:00"
        Me.CheckBoxWed0300.UseVisualStyleBackColor = False
        '
        'CheckBoxThu0300
        '
        Me.CheckBoxThu0300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxThu0300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxThu0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxThu0300.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxThu0300.Location = New System.Drawing.Point(181, 110)
        Me.CheckBoxThu0300.Name = "CheckBoxThu0300"
        Me.CheckBoxThu0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu0300.TabIndex = 67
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
        Me.CheckBoxFri0300.Location = New System.Drawing.Point(237, 110)
        Me.CheckBoxFri0300.Name = "CheckBoxFri0300"
        Me.CheckBoxFri0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri0300.TabIndex = 66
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
        Me.CheckBoxSat0300.Location = New System.Drawing.Point(293, 110)
        Me.CheckBoxSat0300.Name = "CheckBoxSat0300"
        Me.CheckBoxSat0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat0300.TabIndex = 65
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
        Me.CheckBoxSun0300.Location = New System.Drawing.Point(349, 110)
        Me.CheckBoxSun0300.Name = "CheckBoxSun0300"
        Me.CheckBoxSun0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0300.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun0300.TabIndex = 64
        Me.CheckBoxSun0300.TabStop = False
        Me.CheckBoxSun0300.Text = "03:00"
        Me.CheckBoxSun0300.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0400
        '
        Me.CheckBoxTue0400.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue0400.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0400.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0400.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0400.Location = New System.Drawing.Point(69, 133)
        Me.CheckBoxTue0400.Name = "CheckBoxTue0400"
        Me.CheckBoxTue0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue0400.TabIndex = 63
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
        Me.CheckBoxWed0400.Location = New System.Drawing.Point(125, 133)
        Me.CheckBoxWed0400.Name = "CheckBoxWed0400"
        Me.CheckBoxWed0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed0400.TabIndex = 62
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
        Me.CheckBoxThu0400.Location = New System.Drawing.Point(181, 133)
        Me.CheckBoxThu0400.Name = "CheckBoxThu0400"
        Me.CheckBoxThu0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu0400.TabIndex = 61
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
        Me.CheckBoxFri0400.Location = New System.Drawing.Point(237, 133)
        Me.CheckBoxFri0400.Name = "CheckBoxFri0400"
        Me.CheckBoxFri0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri0400.TabIndex = 60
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
        Me.CheckBoxSat0400.Location = New System.Drawing.Point(293, 133)
        Me.CheckBoxSat0400.Name = "CheckBoxSat0400"
        Me.CheckBoxSat0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat0400.TabIndex = 59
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
        Me.CheckBoxSun0400.Location = New System.Drawing.Point(349, 133)
        Me.CheckBoxSun0400.Name = "CheckBoxSun0400"
        Me.CheckBoxSun0400.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0400.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSun0400.TabIndex = 58
        Me.CheckBoxSun0400.TabStop = False
        Me.CheckBoxSun0400.Text = "04:00"
        Me.CheckBoxSun0400.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0500
        '
        Me.CheckBoxTue0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue0500.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0500.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0500.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0500.Location = New System.Drawing.Point(69, 155)
        Me.CheckBoxTue0500.Name = "CheckBoxTue0500"
        Me.CheckBoxTue0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxTue0500.TabIndex = 57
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
        Me.CheckBoxWed0500.Location = New System.Drawing.Point(125, 155)
        Me.CheckBoxWed0500.Name = "CheckBoxWed0500"
        Me.CheckBoxWed0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxWed0500.TabIndex = 56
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
        Me.CheckBoxThu0500.Location = New System.Drawing.Point(181, 155)
        Me.CheckBoxThu0500.Name = "CheckBoxThu0500"
        Me.CheckBoxThu0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxThu0500.TabIndex = 55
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
        Me.CheckBoxFri0500.Location = New System.Drawing.Point(237, 155)
        Me.CheckBoxFri0500.Name = "CheckBoxFri0500"
        Me.CheckBoxFri0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxFri0500.TabIndex = 54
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
        Me.CheckBoxSat0500.Location = New System.Drawing.Point(293, 155)
        Me.CheckBoxSat0500.Name = "CheckBoxSat0500"
        Me.CheckBoxSat0500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0500.Size = New System.Drawing.Size(54, 16)
        Me.CheckBoxSat0500.TabIndex = 53
        Me.CheckBoxSat0500.TabStop = False
        Me.CheckBoxSat0500.Text = "05:00"
        Me.CheckBoxSat0500.UseVisualStyleBackColor = False
        '
        'CheckBoxSun0500
        '
        Me.CheckBoxSun0500.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxSun0500.Cursor = System.Windows.Forms.Cursors.Default
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
