<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class WeatherForm
    Inherits System.Windows.Forms.Form
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents lblTemperature As System.Windows.Forms.Label
    Public WithEvents lblHumidity As System.Windows.Forms.Label
    Public WithEvents lblDewPoint As System.Windows.Forms.Label
    Public WithEvents lblWind As System.Windows.Forms.Label
    Public WithEvents lblWindGust As System.Windows.Forms.Label
    Public WithEvents lblVisibility As System.Windows.Forms.Label
    Public WithEvents lblStationID As System.Windows.Forms.Label
    Public WithEvents lblBarometer As System.Windows.Forms.Label
    Public WithEvents lblObsTime As System.Windows.Forms.Label
    Public WithEvents picWeather As System.Windows.Forms.Panel
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents lblConditions As System.Windows.Forms.Label
    Public WithEvents lblDisplay As System.Windows.Forms.Label
    Public WithEvents lblObsStation As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WeatherForm))
        Me.picWeather = New System.Windows.Forms.Panel()
        Me.lblTemperature = New System.Windows.Forms.Label()
        Me.lblHumidity = New System.Windows.Forms.Label()
        Me.lblDewPoint = New System.Windows.Forms.Label()
        Me.lblWind = New System.Windows.Forms.Label()
        Me.lblWindGust = New System.Windows.Forms.Label()
        Me.lblVisibility = New System.Windows.Forms.Label()
        Me.lblStationID = New System.Windows.Forms.Label()
        Me.lblBarometer = New System.Windows.Forms.Label()
        Me.lblObsTime = New System.Windows.Forms.Label()
        Me.lblConditions = New System.Windows.Forms.Label()
        Me.lblDisplay = New System.Windows.Forms.Label()
        Me.lblObsStation = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.picConditions = New System.Windows.Forms.PictureBox()
        Me.picWeather.SuspendLayout()
        CType(Me.picConditions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picWeather
        '
        Me.picWeather.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.picWeather.Controls.Add(Me.lblTemperature)
        Me.picWeather.Controls.Add(Me.lblHumidity)
        Me.picWeather.Controls.Add(Me.lblDewPoint)
        Me.picWeather.Controls.Add(Me.lblWind)
        Me.picWeather.Controls.Add(Me.lblWindGust)
        Me.picWeather.Controls.Add(Me.lblVisibility)
        Me.picWeather.Controls.Add(Me.lblStationID)
        Me.picWeather.Controls.Add(Me.lblBarometer)
        Me.picWeather.Controls.Add(Me.lblObsTime)
        Me.picWeather.Cursor = System.Windows.Forms.Cursors.Default
        Me.picWeather.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picWeather.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picWeather.Location = New System.Drawing.Point(85, 88)
        Me.picWeather.Name = "picWeather"
        Me.picWeather.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picWeather.Size = New System.Drawing.Size(308, 149)
        Me.picWeather.TabIndex = 3
        Me.picWeather.TabStop = True
        '
        'lblTemperature
        '
        Me.lblTemperature.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblTemperature.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTemperature.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperature.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTemperature.Location = New System.Drawing.Point(4, 4)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTemperature.Size = New System.Drawing.Size(300, 16)
        Me.lblTemperature.TabIndex = 12
        Me.lblTemperature.Text = "Temperature: 42°F (6°C) , Wind Chill 36°F (2°C)"
        '
        'lblHumidity
        '
        Me.lblHumidity.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblHumidity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHumidity.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHumidity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHumidity.Location = New System.Drawing.Point(4, 20)
        Me.lblHumidity.Name = "lblHumidity"
        Me.lblHumidity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHumidity.Size = New System.Drawing.Size(300, 16)
        Me.lblHumidity.TabIndex = 11
        Me.lblHumidity.Text = "Humidity: 76%"
        '
        'lblDewPoint
        '
        Me.lblDewPoint.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblDewPoint.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDewPoint.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDewPoint.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDewPoint.Location = New System.Drawing.Point(4, 36)
        Me.lblDewPoint.Name = "lblDewPoint"
        Me.lblDewPoint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDewPoint.Size = New System.Drawing.Size(300, 16)
        Me.lblDewPoint.TabIndex = 10
        Me.lblDewPoint.Text = "Dew Point: 35°F (2°C)"
        '
        'lblWind
        '
        Me.lblWind.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblWind.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWind.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWind.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblWind.Location = New System.Drawing.Point(4, 52)
        Me.lblWind.Name = "lblWind"
        Me.lblWind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWind.Size = New System.Drawing.Size(300, 16)
        Me.lblWind.TabIndex = 9
        Me.lblWind.Text = "Wind: Northwest at 12 mph"
        '
        'lblWindGust
        '
        Me.lblWindGust.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblWindGust.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWindGust.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWindGust.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblWindGust.Location = New System.Drawing.Point(4, 68)
        Me.lblWindGust.Name = "lblWindGust"
        Me.lblWindGust.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWindGust.Size = New System.Drawing.Size(300, 16)
        Me.lblWindGust.TabIndex = 8
        Me.lblWindGust.Text = "Wind Gust: 23 mph"
        '
        'lblVisibility
        '
        Me.lblVisibility.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblVisibility.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVisibility.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisibility.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblVisibility.Location = New System.Drawing.Point(4, 100)
        Me.lblVisibility.Name = "lblVisibility"
        Me.lblVisibility.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVisibility.Size = New System.Drawing.Size(300, 16)
        Me.lblVisibility.TabIndex = 7
        Me.lblVisibility.Text = "Visibility: 10 miles"
        '
        'lblStationID
        '
        Me.lblStationID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblStationID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStationID.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStationID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblStationID.Location = New System.Drawing.Point(4, 116)
        Me.lblStationID.Name = "lblStationID"
        Me.lblStationID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStationID.Size = New System.Drawing.Size(300, 16)
        Me.lblStationID.TabIndex = 6
        Me.lblStationID.Text = "Station ID: KHKA"
        '
        'lblBarometer
        '
        Me.lblBarometer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.lblBarometer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBarometer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBarometer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblBarometer.Location = New System.Drawing.Point(4, 84)
        Me.lblBarometer.Name = "lblBarometer"
        Me.lblBarometer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBarometer.Size = New System.Drawing.Size(300, 16)
        Me.lblBarometer.TabIndex = 5
        Me.lblBarometer.Text = "Barometer: 29.92 inches (1013.0 mb)"
        '
        'lblObsTime
        '
        Me.lblObsTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.lblObsTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblObsTime.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObsTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblObsTime.Location = New System.Drawing.Point(4, 132)
        Me.lblObsTime.Name = "lblObsTime"
        Me.lblObsTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblObsTime.Size = New System.Drawing.Size(300, 16)
        Me.lblObsTime.TabIndex = 4
        Me.lblObsTime.Text = "Last Updated on Nov 22, 1:53 am CST"
        '
        'lblConditions
        '
        Me.lblConditions.BackColor = System.Drawing.Color.Transparent
        Me.lblConditions.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblConditions.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConditions.ForeColor = System.Drawing.Color.Black
        Me.lblConditions.Location = New System.Drawing.Point(85, 68)
        Me.lblConditions.Name = "lblConditions"
        Me.lblConditions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblConditions.Size = New System.Drawing.Size(267, 17)
        Me.lblConditions.TabIndex = 2
        Me.lblConditions.Text = "Fair"
        '
        'lblDisplay
        '
        Me.lblDisplay.BackColor = System.Drawing.Color.Transparent
        Me.lblDisplay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDisplay.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisplay.ForeColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lblDisplay.Location = New System.Drawing.Point(16, 44)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDisplay.Size = New System.Drawing.Size(331, 17)
        Me.lblDisplay.TabIndex = 1
        Me.lblDisplay.Text = "Current Conditions:"
        '
        'lblObsStation
        '
        Me.lblObsStation.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.lblObsStation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblObsStation.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblObsStation.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObsStation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblObsStation.Location = New System.Drawing.Point(16, 16)
        Me.lblObsStation.Name = "lblObsStation"
        Me.lblObsStation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblObsStation.Size = New System.Drawing.Size(375, 21)
        Me.lblObsStation.TabIndex = 0
        Me.lblObsStation.Text = " Blytheville Municipal Airport, AR"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(166, 252)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'picConditions
        '
        Me.picConditions.Location = New System.Drawing.Point(16, 88)
        Me.picConditions.Name = "picConditions"
        Me.picConditions.Size = New System.Drawing.Size(58, 60)
        Me.picConditions.TabIndex = 15
        Me.picConditions.TabStop = False
        '
        'WeatherForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(407, 291)
        Me.Controls.Add(Me.picConditions)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.picWeather)
        Me.Controls.Add(Me.lblConditions)
        Me.Controls.Add(Me.lblDisplay)
        Me.Controls.Add(Me.lblObsStation)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(10, 41)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "WeatherForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NWS XML Weather"
        Me.TopMost = True
        Me.picWeather.ResumeLayout(False)
        CType(Me.picConditions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents picConditions As System.Windows.Forms.PictureBox
End Class
