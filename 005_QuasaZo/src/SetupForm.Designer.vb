<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetupForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.picHeading = New System.Windows.Forms.PictureBox()
        Me.pnlSelectedStation = New System.Windows.Forms.Panel()
        Me.lblPnlCurSta = New System.Windows.Forms.Label()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.txtStation = New System.Windows.Forms.TextBox()
        Me.pnlChangeStation = New System.Windows.Forms.Panel()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.lvwStations = New System.Windows.Forms.ListView()
        Me.chStation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chLocation = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblState = New System.Windows.Forms.Label()
        Me.cboState = New System.Windows.Forms.ComboBox()
        Me.lblChangeStation = New System.Windows.Forms.Label()
        Me.pnlUpdateStations = New System.Windows.Forms.Panel()
        Me.prgUpdate = New System.Windows.Forms.ProgressBar()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.lblUpdateStations = New System.Windows.Forms.Label()
        Me.pnlIconColor = New System.Windows.Forms.Panel()
        Me.rbtWhite = New System.Windows.Forms.RadioButton()
        Me.rbtYellow = New System.Windows.Forms.RadioButton()
        Me.rbtRed = New System.Windows.Forms.RadioButton()
        Me.rbtMagenta = New System.Windows.Forms.RadioButton()
        Me.rbtGreen = New System.Windows.Forms.RadioButton()
        Me.rbtCyan = New System.Windows.Forms.RadioButton()
        Me.rbtBlue = New System.Windows.Forms.RadioButton()
        Me.rbtBlack = New System.Windows.Forms.RadioButton()
        Me.lblSelectColor = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkStartTray = New System.Windows.Forms.CheckBox()
        Me.chkStartWindows = New System.Windows.Forms.CheckBox()
        Me.lblOptions = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.prgLoading = New System.Windows.Forms.ProgressBar()
        Me.lblLoading = New System.Windows.Forms.Label()
        CType(Me.picHeading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSelectedStation.SuspendLayout()
        Me.pnlChangeStation.SuspendLayout()
        Me.pnlUpdateStations.SuspendLayout()
        Me.pnlIconColor.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'picHeading
        '
        Me.picHeading.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picHeading.Image = My.Resources.Resources.NOAA_small
        Me.picHeading.Location = New System.Drawing.Point(16, 18)
        Me.picHeading.Name = "picHeading"
        Me.picHeading.Size = New System.Drawing.Size(52, 52)
        Me.picHeading.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeading.TabIndex = 0
        Me.picHeading.TabStop = False
        '
        'pnlSelectedStation
        '
        Me.pnlSelectedStation.BackgroundImage = My.Resources.Resources.GrayGradient
        Me.pnlSelectedStation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlSelectedStation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSelectedStation.Controls.Add(Me.lblPnlCurSta)
        Me.pnlSelectedStation.Controls.Add(Me.txtLocation)
        Me.pnlSelectedStation.Controls.Add(Me.txtStation)
        Me.pnlSelectedStation.Location = New System.Drawing.Point(80, 18)
        Me.pnlSelectedStation.Name = "pnlSelectedStation"
        Me.pnlSelectedStation.Size = New System.Drawing.Size(360, 52)
        Me.pnlSelectedStation.TabIndex = 9
        '
        'lblPnlCurSta
        '
        Me.lblPnlCurSta.AutoSize = True
        Me.lblPnlCurSta.BackColor = System.Drawing.Color.Transparent
        Me.lblPnlCurSta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPnlCurSta.ForeColor = System.Drawing.Color.Black
        Me.lblPnlCurSta.Location = New System.Drawing.Point(1, 1)
        Me.lblPnlCurSta.Name = "lblPnlCurSta"
        Me.lblPnlCurSta.Size = New System.Drawing.Size(167, 13)
        Me.lblPnlCurSta.TabIndex = 0
        Me.lblPnlCurSta.Text = "Selected Monitoring Station:"
        '
        'txtLocation
        '
        Me.txtLocation.BackColor = System.Drawing.Color.White
        Me.txtLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLocation.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocation.ForeColor = System.Drawing.Color.Black
        Me.txtLocation.Location = New System.Drawing.Point(76, 20)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.ReadOnly = True
        Me.txtLocation.Size = New System.Drawing.Size(272, 22)
        Me.txtLocation.TabIndex = 0
        Me.txtLocation.TabStop = False
        Me.txtLocation.Text = "Blytheville Municipal Airport, AR"
        Me.txtLocation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStation
        '
        Me.txtStation.BackColor = System.Drawing.Color.White
        Me.txtStation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStation.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStation.ForeColor = System.Drawing.Color.Black
        Me.txtStation.Location = New System.Drawing.Point(8, 20)
        Me.txtStation.Name = "txtStation"
        Me.txtStation.ReadOnly = True
        Me.txtStation.Size = New System.Drawing.Size(60, 22)
        Me.txtStation.TabIndex = 2
        Me.txtStation.TabStop = False
        Me.txtStation.Text = "KHKA"
        Me.txtStation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnlChangeStation
        '
        Me.pnlChangeStation.BackgroundImage = My.Resources.Resources.GrayGradient
        Me.pnlChangeStation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlChangeStation.Controls.Add(Me.lblLocation)
        Me.pnlChangeStation.Controls.Add(Me.lvwStations)
        Me.pnlChangeStation.Controls.Add(Me.lblState)
        Me.pnlChangeStation.Controls.Add(Me.cboState)
        Me.pnlChangeStation.Controls.Add(Me.lblChangeStation)
        Me.pnlChangeStation.Location = New System.Drawing.Point(16, 84)
        Me.pnlChangeStation.Name = "pnlChangeStation"
        Me.pnlChangeStation.Size = New System.Drawing.Size(424, 156)
        Me.pnlChangeStation.TabIndex = 0
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.BackColor = System.Drawing.Color.Transparent
        Me.lblLocation.ForeColor = System.Drawing.Color.Black
        Me.lblLocation.Location = New System.Drawing.Point(80, 24)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(110, 15)
        Me.lblLocation.TabIndex = 7
        Me.lblLocation.Text = "Monitoring Station:"
        '
        'lvwStations
        '
        Me.lvwStations.BackColor = System.Drawing.Color.White
        Me.lvwStations.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lvwStations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chStation, Me.chLocation})
        Me.lvwStations.ForeColor = System.Drawing.Color.Black
        Me.lvwStations.FullRowSelect = True
        Me.lvwStations.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwStations.LabelWrap = False
        Me.lvwStations.Location = New System.Drawing.Point(80, 40)
        Me.lvwStations.MultiSelect = False
        Me.lvwStations.Name = "lvwStations"
        Me.lvwStations.ShowGroups = False
        Me.lvwStations.Size = New System.Drawing.Size(332, 96)
        Me.lvwStations.TabIndex = 0
        Me.lvwStations.UseCompatibleStateImageBehavior = False
        Me.lvwStations.View = System.Windows.Forms.View.Details
        '
        'chStation
        '
        Me.chStation.Text = "Station"
        '
        'chLocation
        '
        Me.chLocation.Text = "Location"
        Me.chLocation.Width = 248
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.BackColor = System.Drawing.Color.Transparent
        Me.lblState.ForeColor = System.Drawing.Color.Black
        Me.lblState.Location = New System.Drawing.Point(16, 24)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(33, 15)
        Me.lblState.TabIndex = 5
        Me.lblState.Text = "State"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboState
        '
        Me.cboState.BackColor = System.Drawing.Color.White
        Me.cboState.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboState.ForeColor = System.Drawing.Color.Black
        Me.cboState.FormattingEnabled = True
        Me.cboState.Location = New System.Drawing.Point(16, 40)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(48, 22)
        Me.cboState.Sorted = True
        Me.cboState.TabIndex = 1
        Me.cboState.TabStop = False
        '
        'lblChangeStation
        '
        Me.lblChangeStation.AutoSize = True
        Me.lblChangeStation.BackColor = System.Drawing.Color.Transparent
        Me.lblChangeStation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChangeStation.ForeColor = System.Drawing.Color.Black
        Me.lblChangeStation.Location = New System.Drawing.Point(1, 1)
        Me.lblChangeStation.Name = "lblChangeStation"
        Me.lblChangeStation.Size = New System.Drawing.Size(160, 13)
        Me.lblChangeStation.TabIndex = 4
        Me.lblChangeStation.Text = "Change Monitoring Station:"
        '
        'pnlUpdateStations
        '
        Me.pnlUpdateStations.BackgroundImage = My.Resources.Resources.GrayGradient
        Me.pnlUpdateStations.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlUpdateStations.Controls.Add(Me.prgUpdate)
        Me.pnlUpdateStations.Controls.Add(Me.btnUpdate)
        Me.pnlUpdateStations.Controls.Add(Me.lblUpdateStations)
        Me.pnlUpdateStations.Location = New System.Drawing.Point(16, 252)
        Me.pnlUpdateStations.Name = "pnlUpdateStations"
        Me.pnlUpdateStations.Size = New System.Drawing.Size(424, 52)
        Me.pnlUpdateStations.TabIndex = 1
        '
        'prgUpdate
        '
        Me.prgUpdate.Location = New System.Drawing.Point(128, 24)
        Me.prgUpdate.Name = "prgUpdate"
        Me.prgUpdate.Size = New System.Drawing.Size(284, 16)
        Me.prgUpdate.TabIndex = 1
        '
        'btnUpdate
        '
        Me.btnUpdate.ForeColor = System.Drawing.Color.Black
        Me.btnUpdate.Location = New System.Drawing.Point(20, 20)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(88, 24)
        Me.btnUpdate.TabIndex = 0
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'lblUpdateStations
        '
        Me.lblUpdateStations.AutoSize = True
        Me.lblUpdateStations.BackColor = System.Drawing.Color.Transparent
        Me.lblUpdateStations.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateStations.ForeColor = System.Drawing.Color.Black
        Me.lblUpdateStations.Location = New System.Drawing.Point(1, 1)
        Me.lblUpdateStations.Name = "lblUpdateStations"
        Me.lblUpdateStations.Size = New System.Drawing.Size(182, 13)
        Me.lblUpdateStations.TabIndex = 4
        Me.lblUpdateStations.Text = "Update Monitoring Station List:"
        '
        'pnlIconColor
        '
        Me.pnlIconColor.BackgroundImage = My.Resources.Resources.GrayGradient
        Me.pnlIconColor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlIconColor.Controls.Add(Me.rbtWhite)
        Me.pnlIconColor.Controls.Add(Me.rbtYellow)
        Me.pnlIconColor.Controls.Add(Me.rbtRed)
        Me.pnlIconColor.Controls.Add(Me.rbtMagenta)
        Me.pnlIconColor.Controls.Add(Me.rbtGreen)
        Me.pnlIconColor.Controls.Add(Me.rbtCyan)
        Me.pnlIconColor.Controls.Add(Me.rbtBlue)
        Me.pnlIconColor.Controls.Add(Me.rbtBlack)
        Me.pnlIconColor.Controls.Add(Me.lblSelectColor)
        Me.pnlIconColor.Location = New System.Drawing.Point(16, 316)
        Me.pnlIconColor.Name = "pnlIconColor"
        Me.pnlIconColor.Size = New System.Drawing.Size(424, 60)
        Me.pnlIconColor.TabIndex = 2
        '
        'rbtWhite
        '
        Me.rbtWhite.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtWhite.BackColor = System.Drawing.Color.White
        Me.rbtWhite.Location = New System.Drawing.Point(359, 24)
        Me.rbtWhite.Name = "rbtWhite"
        Me.rbtWhite.Size = New System.Drawing.Size(36, 20)
        Me.rbtWhite.TabIndex = 7
        Me.rbtWhite.TabStop = True
        Me.rbtWhite.UseVisualStyleBackColor = False
        '
        'rbtYellow
        '
        Me.rbtYellow.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtYellow.BackColor = System.Drawing.Color.Yellow
        Me.rbtYellow.Location = New System.Drawing.Point(312, 24)
        Me.rbtYellow.Name = "rbtYellow"
        Me.rbtYellow.Size = New System.Drawing.Size(36, 20)
        Me.rbtYellow.TabIndex = 6
        Me.rbtYellow.TabStop = True
        Me.rbtYellow.UseVisualStyleBackColor = False
        '
        'rbtRed
        '
        Me.rbtRed.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtRed.BackColor = System.Drawing.Color.Red
        Me.rbtRed.Location = New System.Drawing.Point(265, 24)
        Me.rbtRed.Name = "rbtRed"
        Me.rbtRed.Size = New System.Drawing.Size(36, 20)
        Me.rbtRed.TabIndex = 5
        Me.rbtRed.TabStop = True
        Me.rbtRed.UseVisualStyleBackColor = False
        '
        'rbtMagenta
        '
        Me.rbtMagenta.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtMagenta.BackColor = System.Drawing.Color.Magenta
        Me.rbtMagenta.Location = New System.Drawing.Point(218, 24)
        Me.rbtMagenta.Name = "rbtMagenta"
        Me.rbtMagenta.Size = New System.Drawing.Size(36, 20)
        Me.rbtMagenta.TabIndex = 4
        Me.rbtMagenta.TabStop = True
        Me.rbtMagenta.UseVisualStyleBackColor = False
        '
        'rbtGreen
        '
        Me.rbtGreen.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtGreen.BackColor = System.Drawing.Color.Green
        Me.rbtGreen.Location = New System.Drawing.Point(171, 24)
        Me.rbtGreen.Name = "rbtGreen"
        Me.rbtGreen.Size = New System.Drawing.Size(36, 20)
        Me.rbtGreen.TabIndex = 3
        Me.rbtGreen.TabStop = True
        Me.rbtGreen.UseVisualStyleBackColor = False
        '
        'rbtCyan
        '
        Me.rbtCyan.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtCyan.BackColor = System.Drawing.Color.Cyan
        Me.rbtCyan.Location = New System.Drawing.Point(124, 24)
        Me.rbtCyan.Name = "rbtCyan"
        Me.rbtCyan.Size = New System.Drawing.Size(36, 20)
        Me.rbtCyan.TabIndex = 2
        Me.rbtCyan.TabStop = True
        Me.rbtCyan.UseVisualStyleBackColor = False
        '
        'rbtBlue
        '
        Me.rbtBlue.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtBlue.BackColor = System.Drawing.Color.Blue
        Me.rbtBlue.Location = New System.Drawing.Point(77, 24)
        Me.rbtBlue.Name = "rbtBlue"
        Me.rbtBlue.Size = New System.Drawing.Size(36, 20)
        Me.rbtBlue.TabIndex = 1
        Me.rbtBlue.TabStop = True
        Me.rbtBlue.UseVisualStyleBackColor = False
        '
        'rbtBlack
        '
        Me.rbtBlack.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtBlack.BackColor = System.Drawing.Color.Black
        Me.rbtBlack.Location = New System.Drawing.Point(30, 24)
        Me.rbtBlack.Name = "rbtBlack"
        Me.rbtBlack.Size = New System.Drawing.Size(36, 20)
        Me.rbtBlack.TabIndex = 0
        Me.rbtBlack.TabStop = True
        Me.rbtBlack.UseVisualStyleBackColor = False
        '
        'lblSelectColor
        '
        Me.lblSelectColor.AutoSize = True
        Me.lblSelectColor.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectColor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectColor.ForeColor = System.Drawing.Color.Black
        Me.lblSelectColor.Location = New System.Drawing.Point(1, 1)
        Me.lblSelectColor.Name = "lblSelectColor"
        Me.lblSelectColor.Size = New System.Drawing.Size(134, 13)
        Me.lblSelectColor.TabIndex = 8
        Me.lblSelectColor.Text = "Select Tray Icon Color:"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.GrayGradient
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Controls.Add(Me.chkStartTray)
        Me.Panel1.Controls.Add(Me.chkStartWindows)
        Me.Panel1.Controls.Add(Me.lblOptions)
        Me.Panel1.Location = New System.Drawing.Point(16, 388)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(424, 60)
        Me.Panel1.TabIndex = 3
        '
        'chkStartTray
        '
        Me.chkStartTray.AutoSize = True
        Me.chkStartTray.BackColor = System.Drawing.Color.Transparent
        Me.chkStartTray.ForeColor = System.Drawing.Color.Black
        Me.chkStartTray.Location = New System.Drawing.Point(209, 24)
        Me.chkStartTray.Name = "chkStartTray"
        Me.chkStartTray.Size = New System.Drawing.Size(130, 19)
        Me.chkStartTray.TabIndex = 1
        Me.chkStartTray.Text = "Start in System Tray"
        Me.chkStartTray.UseVisualStyleBackColor = False
        '
        'chkStartWindows
        '
        Me.chkStartWindows.AutoSize = True
        Me.chkStartWindows.BackColor = System.Drawing.Color.Transparent
        Me.chkStartWindows.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStartWindows.ForeColor = System.Drawing.Color.Black
        Me.chkStartWindows.Location = New System.Drawing.Point(85, 24)
        Me.chkStartWindows.Name = "chkStartWindows"
        Me.chkStartWindows.Size = New System.Drawing.Size(119, 17)
        Me.chkStartWindows.TabIndex = 0
        Me.chkStartWindows.Text = "Start with Windows"
        Me.chkStartWindows.UseVisualStyleBackColor = False
        '
        'lblOptions
        '
        Me.lblOptions.AutoSize = True
        Me.lblOptions.BackColor = System.Drawing.Color.Transparent
        Me.lblOptions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptions.ForeColor = System.Drawing.Color.Black
        Me.lblOptions.Location = New System.Drawing.Point(1, 1)
        Me.lblOptions.Name = "lblOptions"
        Me.lblOptions.Size = New System.Drawing.Size(53, 13)
        Me.lblOptions.TabIndex = 5
        Me.lblOptions.Text = "Options:"
        '
        'btnSave
        '
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Location = New System.Drawing.Point(352, 460)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 24)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.ForeColor = System.Drawing.Color.Black
        Me.btnCancel.Location = New System.Drawing.Point(248, 460)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 24)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'prgLoading
        '
        Me.prgLoading.Location = New System.Drawing.Point(16, 472)
        Me.prgLoading.Name = "prgLoading"
        Me.prgLoading.Size = New System.Drawing.Size(212, 12)
        Me.prgLoading.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.prgLoading.TabIndex = 10
        Me.prgLoading.Value = 10
        Me.prgLoading.Visible = False
        '
        'lblLoading
        '
        Me.lblLoading.AutoSize = True
        Me.lblLoading.BackColor = System.Drawing.Color.Transparent
        Me.lblLoading.ForeColor = System.Drawing.Color.Black
        Me.lblLoading.Location = New System.Drawing.Point(16, 456)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Size = New System.Drawing.Size(68, 15)
        Me.lblLoading.TabIndex = 11
        Me.lblLoading.Text = "Loading . . ."
        Me.lblLoading.Visible = False
        '
        'SetupForm
        '
        Me.AcceptButton = Me.btnSave
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(457, 501)
        Me.Controls.Add(Me.lblLoading)
        Me.Controls.Add(Me.prgLoading)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlIconColor)
        Me.Controls.Add(Me.pnlUpdateStations)
        Me.Controls.Add(Me.pnlChangeStation)
        Me.Controls.Add(Me.pnlSelectedStation)
        Me.Controls.Add(Me.picHeading)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetupForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NWS XML Weather Setup"
        Me.TopMost = True
        CType(Me.picHeading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSelectedStation.ResumeLayout(False)
        Me.pnlSelectedStation.PerformLayout()
        Me.pnlChangeStation.ResumeLayout(False)
        Me.pnlChangeStation.PerformLayout()
        Me.pnlUpdateStations.ResumeLayout(False)
        Me.pnlUpdateStations.PerformLayout()
        Me.pnlIconColor.ResumeLayout(False)
        Me.pnlIconColor.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picHeading As System.Windows.Forms.PictureBox
    Friend WithEvents pnlSelectedStation As System.Windows.Forms.Panel
    Friend WithEvents txtLocation As System.Windows.Forms.TextBox
    Friend WithEvents txtStation As System.Windows.Forms.TextBox
    Friend WithEvents pnlChangeStation As System.Windows.Forms.Panel
    Friend WithEvents lblChangeStation As System.Windows.Forms.Label
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblLocation As System.Windows.Forms.Label
    Friend WithEvents lvwStations As System.Windows.Forms.ListView
    Friend WithEvents chStation As System.Windows.Forms.ColumnHeader
    Friend WithEvents chLocation As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlUpdateStations As System.Windows.Forms.Panel
    Friend WithEvents lblUpdateStations As System.Windows.Forms.Label
    Friend WithEvents prgUpdate As System.Windows.Forms.ProgressBar
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents pnlIconColor As System.Windows.Forms.Panel
    Friend WithEvents lblSelectColor As System.Windows.Forms.Label
    Friend WithEvents rbtMagenta As System.Windows.Forms.RadioButton
    Friend WithEvents rbtGreen As System.Windows.Forms.RadioButton
    Friend WithEvents rbtCyan As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBlue As System.Windows.Forms.RadioButton
    Friend WithEvents rbtBlack As System.Windows.Forms.RadioButton
    Friend WithEvents rbtWhite As System.Windows.Forms.RadioButton
    Friend WithEvents rbtYellow As System.Windows.Forms.RadioButton
    Friend WithEvents rbtRed As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblOptions As System.Windows.Forms.Label
    Friend WithEvents chkStartTray As System.Windows.Forms.CheckBox
    Friend WithEvents chkStartWindows As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblPnlCurSta As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents prgLoading As System.Windows.Forms.ProgressBar
    Friend WithEvents lblLoading As System.Windows.Forms.Label
End Class
