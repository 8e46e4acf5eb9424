Partial Class SaveClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ProgressBarSavePlaylists = New System.Windows.Forms.ProgressBar()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonSelectAll = New System.Windows.Forms.Button()
        Me.TabControlSavePlaylists = New System.Windows.Forms.TabControl()
        Me.TabPageAM = New System.Windows.Forms.TabPage()
        Me.PanelAM = New System.Windows.Forms.Panel()
        Me.CheckBoxMon0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxMon1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTue1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWed1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxThu1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxFri1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSat1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSun1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll0000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll0100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll0200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll0300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll0400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll0500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll0600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll0700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll0800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll0900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll1000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend1100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll1100 = New System.Windows.Forms.CheckBox()
        Me.LabelMonAM = New System.Windows.Forms.Label()
        Me.LabelTueAM = New System.Windows.Forms.Label()
        Me.LabelWedAM = New System.Windows.Forms.Label()
        Me.LabelThuAM = New System.Windows.Forms.Label()
        Me.LabelFriAM = New System.Windows.Forms.Label()
        Me.LabelSatAM = New System.Windows.Forms.Label()
        Me.LabelSunAM = New System.Windows.Forms.Label()
        Me.TabPagePM = New System.Windows.Forms.TabPage()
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
        Me.CheckBoxWeekday1200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend1200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll1200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday1300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend1300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll1300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday1400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend1400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll1400 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll1500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend1500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday1500 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll1600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend1600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday1600 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll1700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend1700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday1700 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll1800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend1800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday1800 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll1900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend1900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday1900 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday2000 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll2100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend2100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday2100 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll2200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend2200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday2200 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAll2300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekend2300 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWeekday2300 = New System.Windows.Forms.CheckBox()
        Me.LabelMonPM = New System.Windows.Forms.Label()
        Me.LabelTuePM = New System.Windows.Forms.Label()
        Me.LabelWedPM = New System.Windows.Forms.Label()
        Me.LabelThuPM = New System.Windows.Forms.Label()
        Me.LabelFriPM = New System.Windows.Forms.Label()
        Me.LabelSatPM = New System.Windows.Forms.Label()
        Me.LabelSunPM = New System.Windows.Forms.Label()
        Me.TabControlSavePlaylists.SuspendLayout()
        Me.TabPageAM.SuspendLayout()
        Me.PanelAM.SuspendLayout()
        Me.TabPagePM.SuspendLayout()
        Me.PanelPM.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBarSavePlaylists
        '
        Me.ProgressBarSavePlaylists.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarSavePlaylists.Location = New System.Drawing.Point(8, 394)
        Me.ProgressBarSavePlaylists.Name = "ProgressBarSavePlaylists"
        Me.ProgressBarSavePlaylists.Size = New System.Drawing.Size(610, 17)
        Me.ProgressBarSavePlaylists.TabIndex = 5
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClose.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonClose.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonClose.Location = New System.Drawing.Point(537, 420)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonClose.Size = New System.Drawing.Size(81, 24)
        Me.ButtonClose.TabIndex = 2
        Me.ButtonClose.Text = "&Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'ButtonSave
        '
        Me.ButtonSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSave.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonSave.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonSave.Location = New System.Drawing.Point(425, 420)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonSave.Size = New System.Drawing.Size(81, 24)
        Me.ButtonSave.TabIndex = 1
        Me.ButtonSave.Text = "&Save"
        Me.ButtonSave.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonClear.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonClear.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonClear.Location = New System.Drawing.Point(313, 420)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonClear.Size = New System.Drawing.Size(81, 24)
        Me.ButtonClear.TabIndex = 3
        Me.ButtonClear.Text = "C&lear"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonSelectAll
        '
        Me.ButtonSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonSelectAll.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonSelectAll.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonSelectAll.Location = New System.Drawing.Point(201, 420)
        Me.ButtonSelectAll.Name = "ButtonSelectAll"
        Me.ButtonSelectAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ButtonSelectAll.Size = New System.Drawing.Size(81, 24)
        Me.ButtonSelectAll.TabIndex = 4
        Me.ButtonSelectAll.Text = "Select &All"
        Me.ButtonSelectAll.UseVisualStyleBackColor = True
        '
        'TabControlSavePlaylists
        '
        Me.TabControlSavePlaylists.Controls.Add(Me.TabPageAM)
        Me.TabControlSavePlaylists.Controls.Add(Me.TabPagePM)
        Me.TabControlSavePlaylists.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlSavePlaylists.ItemSize = New System.Drawing.Size(42, 18)
        Me.TabControlSavePlaylists.Location = New System.Drawing.Point(10, 12)
        Me.TabControlSavePlaylists.Name = "TabControlSavePlaylists"
        Me.TabControlSavePlaylists.SelectedIndex = 1
        Me.TabControlSavePlaylists.Size = New System.Drawing.Size(612, 376)
        Me.TabControlSavePlaylists.TabIndex = 0
        '
        'TabPageAM
        '
        Me.TabPageAM.Controls.Add(Me.PanelAM)
        Me.TabPageAM.Location = New System.Drawing.Point(4, 22)
        Me.TabPageAM.Name = "TabPageAM"
        Me.TabPageAM.Size = New System.Drawing.Size(604, 350)
        Me.TabPageAM.TabIndex = 0
        Me.TabPageAM.Text = "AM"
        '
        'PanelAM
        '
        Me.PanelAM.BackColor = System.Drawing.Color.White
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxMon1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxTue1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxWed1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxThu1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxFri1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxSat1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxSun1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekday0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekend0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxAll0000)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekday0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekend0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxAll0100)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekday0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekend0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxAll0200)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekday0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekend0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxAll0300)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekday0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekend0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxAll0400)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekday0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekend0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxAll0500)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekday0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekend0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxAll0600)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekday0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekend0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxAll0700)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekday0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekend0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxAll0800)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekday0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekend0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxAll0900)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekday1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekend1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxAll1000)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekday1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxWeekend1100)
        Me.PanelAM.Controls.Add(Me.CheckBoxAll1100)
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
        Me.PanelAM.Size = New System.Drawing.Size(604, 350)
        Me.PanelAM.TabIndex = 0
        Me.PanelAM.TabStop = True
        '
        'CheckBoxMon0000
        '
        Me.CheckBoxMon0000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0000.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0000.Location = New System.Drawing.Point(203, 47)
        Me.CheckBoxMon0000.Name = "CheckBoxMon0000"
        Me.CheckBoxMon0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon0000.TabIndex = 125
        Me.CheckBoxMon0000.TabStop = False
        Me.CheckBoxMon0000.Text = "00:00"
        Me.CheckBoxMon0000.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0000
        '
        Me.CheckBoxTue0000.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue0000.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0000.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0000.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0000.Location = New System.Drawing.Point(259, 47)
        Me.CheckBoxTue0000.Name = "CheckBoxTue0000"
        Me.CheckBoxTue0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue0000.TabIndex = 124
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
        Me.CheckBoxWed0000.Location = New System.Drawing.Point(315, 47)
        Me.CheckBoxWed0000.Name = "CheckBoxWed0000"
        Me.CheckBoxWed0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed0000.TabIndex = 123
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
        Me.CheckBoxThu0000.Location = New System.Drawing.Point(371, 47)
        Me.CheckBoxThu0000.Name = "CheckBoxThu0000"
        Me.CheckBoxThu0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu0000.TabIndex = 122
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
        Me.CheckBoxFri0000.Location = New System.Drawing.Point(427, 47)
        Me.CheckBoxFri0000.Name = "CheckBoxFri0000"
        Me.CheckBoxFri0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri0000.TabIndex = 121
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
        Me.CheckBoxSat0000.Location = New System.Drawing.Point(483, 47)
        Me.CheckBoxSat0000.Name = "CheckBoxSat0000"
        Me.CheckBoxSat0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat0000.TabIndex = 120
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
        Me.CheckBoxSun0000.Location = New System.Drawing.Point(539, 47)
        Me.CheckBoxSun0000.Name = "CheckBoxSun0000"
        Me.CheckBoxSun0000.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0000.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun0000.TabIndex = 119
        Me.CheckBoxSun0000.TabStop = False
        Me.CheckBoxSun0000.Text = "00:00"
        Me.CheckBoxSun0000.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0100
        '
        Me.CheckBoxMon0100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon0100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0100.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0100.Location = New System.Drawing.Point(203, 71)
        Me.CheckBoxMon0100.Name = "CheckBoxMon0100"
        Me.CheckBoxMon0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon0100.TabIndex = 118
        Me.CheckBoxMon0100.TabStop = False
        Me.CheckBoxMon0100.Text = "01:00"
        Me.CheckBoxMon0100.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0100
        '
        Me.CheckBoxTue0100.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue0100.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0100.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0100.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0100.Location = New System.Drawing.Point(259, 71)
        Me.CheckBoxTue0100.Name = "CheckBoxTue0100"
        Me.CheckBoxTue0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue0100.TabIndex = 117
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
        Me.CheckBoxWed0100.Location = New System.Drawing.Point(315, 71)
        Me.CheckBoxWed0100.Name = "CheckBoxWed0100"
        Me.CheckBoxWed0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed0100.TabIndex = 116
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
        Me.CheckBoxThu0100.Location = New System.Drawing.Point(371, 71)
        Me.CheckBoxThu0100.Name = "CheckBoxThu0100"
        Me.CheckBoxThu0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu0100.TabIndex = 115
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
        Me.CheckBoxFri0100.Location = New System.Drawing.Point(427, 71)
        Me.CheckBoxFri0100.Name = "CheckBoxFri0100"
        Me.CheckBoxFri0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri0100.TabIndex = 114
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
        Me.CheckBoxSat0100.Location = New System.Drawing.Point(483, 71)
        Me.CheckBoxSat0100.Name = "CheckBoxSat0100"
        Me.CheckBoxSat0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat0100.TabIndex = 113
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
        Me.CheckBoxSun0100.Location = New System.Drawing.Point(539, 71)
        Me.CheckBoxSun0100.Name = "CheckBoxSun0100"
        Me.CheckBoxSun0100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0100.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun0100.TabIndex = 112
        Me.CheckBoxSun0100.TabStop = False
        Me.CheckBoxSun0100.Text = "01:00"
        Me.CheckBoxSun0100.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0200
        '
        Me.CheckBoxMon0200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxMon0200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0200.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0200.Location = New System.Drawing.Point(203, 95)
        Me.CheckBoxMon0200.Name = "CheckBoxMon0200"
        Me.CheckBoxMon0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon0200.TabIndex = 111
        Me.CheckBoxMon0200.TabStop = False
        Me.CheckBoxMon0200.Text = "02:00"
        Me.CheckBoxMon0200.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0200
        '
        Me.CheckBoxTue0200.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxTue0200.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0200.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0200.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0200.Location = New System.Drawing.Point(259, 95)
        Me.CheckBoxTue0200.Name = "CheckBoxTue0200"
        Me.CheckBoxTue0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue0200.TabIndex = 110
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
        Me.CheckBoxWed0200.Location = New System.Drawing.Point(315, 95)
        Me.CheckBoxWed0200.Name = "CheckBoxWed0200"
        Me.CheckBoxWed0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed0200.TabIndex = 109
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
        Me.CheckBoxThu0200.Location = New System.Drawing.Point(371, 95)
        Me.CheckBoxThu0200.Name = "CheckBoxThu0200"
        Me.CheckBoxThu0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxThu0200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxThu0200.TabIndex = 108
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
        Me.CheckBoxFri0200.Location = New System.Drawing.Point(427, 95)
        Me.CheckBoxFri0200.Name = "CheckBoxFri0200"
        Me.CheckBoxFri0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxFri0200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxFri0200.TabIndex = 107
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
        Me.CheckBoxSat0200.Location = New System.Drawing.Point(483, 95)
        Me.CheckBoxSat0200.Name = "CheckBoxSat0200"
        Me.CheckBoxSat0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSat0200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSat0200.TabIndex = 106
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
        Me.CheckBoxSun0200.Location = New System.Drawing.Point(539, 95)
        Me.CheckBoxSun0200.Name = "CheckBoxSun0200"
        Me.CheckBoxSun0200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxSun0200.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxSun0200.TabIndex = 105
        Me.CheckBoxSun0200.TabStop = False
        Me.CheckBoxSun0200.Text = "02:00"
        Me.CheckBoxSun0200.UseVisualStyleBackColor = False
        '
        'CheckBoxMon0300
        '
        Me.CheckBoxMon0300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxMon0300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxMon0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxMon0300.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMon0300.Location = New System.Drawing.Point(203, 119)
        Me.CheckBoxMon0300.Name = "CheckBoxMon0300"
        Me.CheckBoxMon0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxMon0300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxMon0300.TabIndex = 104
        Me.CheckBoxMon0300.TabStop = False
        Me.CheckBoxMon0300.Text = "03:00"
        Me.CheckBoxMon0300.UseVisualStyleBackColor = False
        '
        'CheckBoxTue0300
        '
        Me.CheckBoxTue0300.BackColor = System.Drawing.Color.Gainsboro
        Me.CheckBoxTue0300.Cursor = System.Windows.Forms.Cursors.Default
        Me.CheckBoxTue0300.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTue0300.ForeColor = System.Drawing.Color.Blue
        Me.CheckBoxTue0300.Location = New System.Drawing.Point(259, 119)
        Me.CheckBoxTue0300.Name = "CheckBoxTue0300"
        Me.CheckBoxTue0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxTue0300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxTue0300.TabIndex = 103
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
        Me.CheckBoxWed0300.Location = New System.Drawing.Point(315, 119)
        Me.CheckBoxWed0300.Name = "CheckBoxWed0300"
        Me.CheckBoxWed0300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CheckBoxWed0300.Size = New System.Drawing.Size(54, 17)
        Me.CheckBoxWed0300.TabIndex = 102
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
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
