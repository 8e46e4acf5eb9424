Partial Class OptionsDialog
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    'Creates and lays out the controls the dialog's code uses, on three tabs: General (0),
    'Overlap Adjustment (1) and Advanced (2). Each radio group sits in its own container.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.TabControlOptions = New System.Windows.Forms.TabControl() With {.Name = "TabControlOptions", .Location = New System.Drawing.Point(8, 8), .Size = New System.Drawing.Size(584, 452)}
        Me.Controls.Add(Me.TabControlOptions)
        Me.TabPageOptions = New System.Windows.Forms.TabPage() With {.Name = "TabPageOptions", .Text = "General", .UseVisualStyleBackColor = True}
        Me.TabControlOptions.TabPages.Add(Me.TabPageOptions)
        Me.TabPageOverlapAdjustment = New System.Windows.Forms.TabPage() With {.Name = "TabPageOverlapAdjustment", .Text = "Overlap Adjustment", .UseVisualStyleBackColor = True}
        Me.TabControlOptions.TabPages.Add(Me.TabPageOverlapAdjustment)
        Me.TabPageAdvanced = New System.Windows.Forms.TabPage() With {.Name = "TabPageAdvanced", .Text = "Advanced", .UseVisualStyleBackColor = True}
        Me.TabControlOptions.TabPages.Add(Me.TabPageAdvanced)
        Me.GroupBoxOperation = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxOperation", .Location = New System.Drawing.Point(8, 8), .Size = New System.Drawing.Size(270, 200), .Text = "Operation"}
        Me.TabPageOptions.Controls.Add(Me.GroupBoxOperation)
        Me.CheckBoxStartWindows = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxStartWindows", .Location = New System.Drawing.Point(10, 20), .Size = New System.Drawing.Size(250, 22), .Text = "Start with Windows"}
        Me.GroupBoxOperation.Controls.Add(Me.CheckBoxStartWindows)
        Me.CheckBoxStartInTray = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxStartInTray", .Location = New System.Drawing.Point(10, 45), .Size = New System.Drawing.Size(250, 22), .Text = "Start in notification area"}
        Me.GroupBoxOperation.Controls.Add(Me.CheckBoxStartInTray)
        Me.CheckBoxMinNotifyArea = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxMinNotifyArea", .Location = New System.Drawing.Point(10, 70), .Size = New System.Drawing.Size(250, 22), .Text = "Minimize to notification area"}
        Me.GroupBoxOperation.Controls.Add(Me.CheckBoxMinNotifyArea)
        Me.CheckBoxCloseToNotifyArea = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxCloseToNotifyArea", .Location = New System.Drawing.Point(10, 95), .Size = New System.Drawing.Size(250, 22), .Text = "Close to notification area"}
        Me.GroupBoxOperation.Controls.Add(Me.CheckBoxCloseToNotifyArea)
        Me.CheckBoxQuickExit = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxQuickExit", .Location = New System.Drawing.Point(10, 120), .Size = New System.Drawing.Size(250, 22), .Text = "Exit without asking"}
        Me.GroupBoxOperation.Controls.Add(Me.CheckBoxQuickExit)
        Me.CheckBoxLoadNoStart = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxLoadNoStart", .Location = New System.Drawing.Point(10, 145), .Size = New System.Drawing.Size(250, 22), .Text = "Load playlist without starting"}
        Me.GroupBoxOperation.Controls.Add(Me.CheckBoxLoadNoStart)
        Me.CheckBoxEnableBalloonTips = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxEnableBalloonTips", .Location = New System.Drawing.Point(10, 170), .Size = New System.Drawing.Size(250, 22), .Text = "Show balloon tips"}
        Me.GroupBoxOperation.Controls.Add(Me.CheckBoxEnableBalloonTips)
        Me.GroupBoxTime = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxTime", .Location = New System.Drawing.Point(290, 8), .Size = New System.Drawing.Size(276, 100), .Text = "Time and Date"}
        Me.TabPageOptions.Controls.Add(Me.GroupBoxTime)
        Me.CheckBoxDisplayTime = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxDisplayTime", .Location = New System.Drawing.Point(10, 20), .Size = New System.Drawing.Size(220, 22), .Text = "Display time"}
        Me.GroupBoxTime.Controls.Add(Me.CheckBoxDisplayTime)
        Me.CheckBoxDisplayDate = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxDisplayDate", .Location = New System.Drawing.Point(10, 45), .Size = New System.Drawing.Size(220, 22), .Text = "Display date"}
        Me.GroupBoxTime.Controls.Add(Me.CheckBoxDisplayDate)
        Me.CheckBoxLocalTime = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxLocalTime", .Location = New System.Drawing.Point(10, 70), .Size = New System.Drawing.Size(220, 22), .Text = "Use local time (else UTC)"}
        Me.GroupBoxTime.Controls.Add(Me.CheckBoxLocalTime)
        Me.GroupBoxWeatherAndTemperature = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxWeatherAndTemperature", .Location = New System.Drawing.Point(290, 114), .Size = New System.Drawing.Size(276, 130), .Text = "Temperature"}
        Me.TabPageOptions.Controls.Add(Me.GroupBoxWeatherAndTemperature)
        Me.CheckBoxDisplayTemp = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxDisplayTemp", .Location = New System.Drawing.Point(10, 20), .Size = New System.Drawing.Size(220, 22), .Text = "Display temperature"}
        Me.GroupBoxWeatherAndTemperature.Controls.Add(Me.CheckBoxDisplayTemp)
        Me.CheckBoxDisplayDecimalDegree = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxDisplayDecimalDegree", .Location = New System.Drawing.Point(10, 45), .Size = New System.Drawing.Size(220, 22), .Text = "Display decimal degree"}
        Me.GroupBoxWeatherAndTemperature.Controls.Add(Me.CheckBoxDisplayDecimalDegree)
        Me.GroupBoxTemperatureScale = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxTemperatureScale", .Location = New System.Drawing.Point(10, 70), .Size = New System.Drawing.Size(256, 50), .Text = "Scale"}
        Me.GroupBoxWeatherAndTemperature.Controls.Add(Me.GroupBoxTemperatureScale)
        Me.RadioButtonCelsius = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonCelsius", .Location = New System.Drawing.Point(10, 20), .Size = New System.Drawing.Size(110, 22), .Text = "Celsius"}
        Me.GroupBoxTemperatureScale.Controls.Add(Me.RadioButtonCelsius)
        Me.RadioButtonFahrenheit = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonFahrenheit", .Location = New System.Drawing.Point(130, 20), .Size = New System.Drawing.Size(110, 22), .Text = "Fahrenheit"}
        Me.GroupBoxTemperatureScale.Controls.Add(Me.RadioButtonFahrenheit)
        Me.GroupBoxSlogan = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxSlogan", .Location = New System.Drawing.Point(8, 250), .Size = New System.Drawing.Size(558, 80), .Text = "Slogan"}
        Me.TabPageOptions.Controls.Add(Me.GroupBoxSlogan)
        Me.CheckBoxDisplaySlogan = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxDisplaySlogan", .Location = New System.Drawing.Point(10, 20), .Size = New System.Drawing.Size(220, 22), .Text = "Display slogan"}
        Me.GroupBoxSlogan.Controls.Add(Me.CheckBoxDisplaySlogan)
        Me.TextBoxSlogan = New System.Windows.Forms.TextBox() With {.Name = "TextBoxSlogan", .Location = New System.Drawing.Point(10, 47), .Size = New System.Drawing.Size(538, 22), .MaxLength = _LongTextLength}
        Me.GroupBoxSlogan.Controls.Add(Me.TextBoxSlogan)
        Me.GroupBoxLogging = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxLogging", .Location = New System.Drawing.Point(8, 336), .Size = New System.Drawing.Size(558, 60), .Text = "Logging"}
        Me.TabPageOptions.Controls.Add(Me.GroupBoxLogging)
        Me.CheckBoxEnableProgramLogging = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxEnableProgramLogging", .Location = New System.Drawing.Point(10, 22), .Size = New System.Drawing.Size(220, 22), .Text = "Enable program log"}
        Me.GroupBoxLogging.Controls.Add(Me.CheckBoxEnableProgramLogging)
        Me.ButtonClearErrorLog = New System.Windows.Forms.Button() With {.Name = "ButtonClearErrorLog", .Location = New System.Drawing.Point(420, 20), .Size = New System.Drawing.Size(128, 25), .Text = "Clear Error Log"}
        Me.GroupBoxLogging.Controls.Add(Me.ButtonClearErrorLog)
        Me.LabelOverlapDirections = New System.Windows.Forms.Label() With {.Name = "LabelOverlapDirections", .Location = New System.Drawing.Point(8, 6), .Size = New System.Drawing.Size(560, 20), .Text = "Coarse and fine sliders add up to each time (overlaps in milliseconds, cut-over in seconds)."}
        Me.TabPageOverlapAdjustment.Controls.Add(Me.LabelOverlapDirections)
        Me.GroupBoxLongOverlap = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxLongOverlap", .Location = New System.Drawing.Point(8, 30), .Size = New System.Drawing.Size(558, 94), .Text = "Long Overlap (ms)"}
        Me.TabPageOverlapAdjustment.Controls.Add(Me.GroupBoxLongOverlap)
        Me.TrackBarLongOverlap = New System.Windows.Forms.TrackBar() With {.Name = "TrackBarLongOverlap", .Location = New System.Drawing.Point(10, 18), .Size = New System.Drawing.Size(300, 45), .Minimum = 0, .Maximum = 10000, .TickFrequency = 1000, .SmallChange = 100, .LargeChange = 1000}
        Me.GroupBoxLongOverlap.Controls.Add(Me.TrackBarLongOverlap)
        Me.TrackBarLongOverlapFine = New System.Windows.Forms.TrackBar() With {.Name = "TrackBarLongOverlapFine", .Location = New System.Drawing.Point(10, 58), .Size = New System.Drawing.Size(300, 30), .Minimum = -500, .Maximum = 500, .TickStyle = System.Windows.Forms.TickStyle.None}
        Me.GroupBoxLongOverlap.Controls.Add(Me.TrackBarLongOverlapFine)
        Me.SlidingScaleLongOverlap = New TB.Instruments.SlidingScale() With {.Name = "SlidingScaleLongOverlap", .Location = New System.Drawing.Point(320, 22), .Size = New System.Drawing.Size(228, 60), .BackColor = System.Drawing.Color.Black, .ForeColor = System.Drawing.Color.Lime}
        Me.GroupBoxLongOverlap.Controls.Add(Me.SlidingScaleLongOverlap)
        Me.GroupBoxShortOverlap = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxShortOverlap", .Location = New System.Drawing.Point(8, 130), .Size = New System.Drawing.Size(558, 94), .Text = "Short Overlap (ms)"}
        Me.TabPageOverlapAdjustment.Controls.Add(Me.GroupBoxShortOverlap)
        Me.TrackBarShortOverlap = New System.Windows.Forms.TrackBar() With {.Name = "TrackBarShortOverlap", .Location = New System.Drawing.Point(10, 18), .Size = New System.Drawing.Size(300, 45), .Minimum = 0, .Maximum = 2000, .TickFrequency = 250, .SmallChange = 20, .LargeChange = 200}
        Me.GroupBoxShortOverlap.Controls.Add(Me.TrackBarShortOverlap)
        Me.TrackBarShortOverlapFine = New System.Windows.Forms.TrackBar() With {.Name = "TrackBarShortOverlapFine", .Location = New System.Drawing.Point(10, 58), .Size = New System.Drawing.Size(300, 30), .Minimum = -100, .Maximum = 100, .TickStyle = System.Windows.Forms.TickStyle.None}
        Me.GroupBoxShortOverlap.Controls.Add(Me.TrackBarShortOverlapFine)
        Me.SlidingScaleShortOverlap = New TB.Instruments.SlidingScale() With {.Name = "SlidingScaleShortOverlap", .Location = New System.Drawing.Point(320, 22), .Size = New System.Drawing.Size(228, 60), .BackColor = System.Drawing.Color.Black, .ForeColor = System.Drawing.Color.Lime}
        Me.GroupBoxShortOverlap.Controls.Add(Me.SlidingScaleShortOverlap)
        Me.GroupBoxColdOverlap = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxColdOverlap", .Location = New System.Drawing.Point(8, 230), .Size = New System.Drawing.Size(558, 94), .Text = "Cold Overlap (ms)"}
        Me.TabPageOverlapAdjustment.Controls.Add(Me.GroupBoxColdOverlap)
        Me.TrackBarColdOverlap = New System.Windows.Forms.TrackBar() With {.Name = "TrackBarColdOverlap", .Location = New System.Drawing.Point(10, 18), .Size = New System.Drawing.Size(300, 45), .Minimum = 0, .Maximum = 2000, .TickFrequency = 250, .SmallChange = 20, .LargeChange = 200}
        Me.GroupBoxColdOverlap.Controls.Add(Me.TrackBarColdOverlap)
        Me.TrackBarColdOverlapFine = New System.Windows.Forms.TrackBar() With {.Name = "TrackBarColdOverlapFine", .Location = New System.Drawing.Point(10, 58), .Size = New System.Drawing.Size(300, 30), .Minimum = -100, .Maximum = 100, .TickStyle = System.Windows.Forms.TickStyle.None}
        Me.GroupBoxColdOverlap.Controls.Add(Me.TrackBarColdOverlapFine)
        Me.SlidingScaleColdOverlap = New TB.Instruments.SlidingScale() With {.Name = "SlidingScaleColdOverlap", .Location = New System.Drawing.Point(320, 22), .Size = New System.Drawing.Size(228, 60), .BackColor = System.Drawing.Color.Black, .ForeColor = System.Drawing.Color.Lime}
        Me.GroupBoxColdOverlap.Controls.Add(Me.SlidingScaleColdOverlap)
        Me.GroupBoxOverlapCutOver = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxOverlapCutOver", .Location = New System.Drawing.Point(8, 330), .Size = New System.Drawing.Size(558, 94), .Text = "Overlap Cut-Over (seconds)"}
        Me.TabPageOverlapAdjustment.Controls.Add(Me.GroupBoxOverlapCutOver)
        Me.TrackBarOverlapCutOver = New System.Windows.Forms.TrackBar() With {.Name = "TrackBarOverlapCutOver", .Location = New System.Drawing.Point(10, 18), .Size = New System.Drawing.Size(300, 45), .Minimum = 0, .Maximum = 600, .TickFrequency = 30, .SmallChange = 6, .LargeChange = 60}
        Me.GroupBoxOverlapCutOver.Controls.Add(Me.TrackBarOverlapCutOver)
        Me.TrackBarOverlapCutOverFine = New System.Windows.Forms.TrackBar() With {.Name = "TrackBarOverlapCutOverFine", .Location = New System.Drawing.Point(10, 58), .Size = New System.Drawing.Size(300, 30), .Minimum = -10, .Maximum = 10, .TickStyle = System.Windows.Forms.TickStyle.None}
        Me.GroupBoxOverlapCutOver.Controls.Add(Me.TrackBarOverlapCutOverFine)
        Me.SlidingScaleOverlapCutOver = New TB.Instruments.SlidingScale() With {.Name = "SlidingScaleOverlapCutOver", .Location = New System.Drawing.Point(320, 22), .Size = New System.Drawing.Size(228, 60), .BackColor = System.Drawing.Color.Black, .ForeColor = System.Drawing.Color.Lime}
        Me.GroupBoxOverlapCutOver.Controls.Add(Me.SlidingScaleOverlapCutOver)
        Me.GroupBoxAnnounce = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxAnnounce", .Location = New System.Drawing.Point(8, 8), .Size = New System.Drawing.Size(270, 50), .Text = "Announce Time"}
        Me.TabPageAdvanced.Controls.Add(Me.GroupBoxAnnounce)
        Me.RadioButtonAnnLocalTime = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonAnnLocalTime", .Location = New System.Drawing.Point(10, 20), .Size = New System.Drawing.Size(110, 22), .Text = "Local time"}
        Me.GroupBoxAnnounce.Controls.Add(Me.RadioButtonAnnLocalTime)
        Me.RadioButtonAnnounceUTCTime = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonAnnounceUTCTime", .Location = New System.Drawing.Point(130, 20), .Size = New System.Drawing.Size(110, 22), .Text = "UTC time"}
        Me.GroupBoxAnnounce.Controls.Add(Me.RadioButtonAnnounceUTCTime)
        Me.GroupBoxTime12Ext = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxTime12Ext", .Location = New System.Drawing.Point(8, 64), .Size = New System.Drawing.Size(270, 50), .Text = "12-Hour Time Files"}
        Me.TabPageAdvanced.Controls.Add(Me.GroupBoxTime12Ext)
        Me.RadioButton12HrMp3 = New System.Windows.Forms.RadioButton() With {.Name = "RadioButton12HrMp3", .Location = New System.Drawing.Point(10, 20), .Size = New System.Drawing.Size(80, 22), .Text = "MP3"}
        Me.GroupBoxTime12Ext.Controls.Add(Me.RadioButton12HrMp3)
        Me.RadioButton12HrWav = New System.Windows.Forms.RadioButton() With {.Name = "RadioButton12HrWav", .Location = New System.Drawing.Point(95, 20), .Size = New System.Drawing.Size(80, 22), .Text = "WAV"}
        Me.GroupBoxTime12Ext.Controls.Add(Me.RadioButton12HrWav)
        Me.RadioButton12HrWma = New System.Windows.Forms.RadioButton() With {.Name = "RadioButton12HrWma", .Location = New System.Drawing.Point(180, 20), .Size = New System.Drawing.Size(80, 22), .Text = "WMA"}
        Me.GroupBoxTime12Ext.Controls.Add(Me.RadioButton12HrWma)
        Me.GroupBox24HrTimeExt = New System.Windows.Forms.GroupBox() With {.Name = "GroupBox24HrTimeExt", .Location = New System.Drawing.Point(8, 120), .Size = New System.Drawing.Size(270, 50), .Text = "24-Hour Time Files"}
        Me.TabPageAdvanced.Controls.Add(Me.GroupBox24HrTimeExt)
        Me.RadioButton24HrMp3 = New System.Windows.Forms.RadioButton() With {.Name = "RadioButton24HrMp3", .Location = New System.Drawing.Point(10, 20), .Size = New System.Drawing.Size(80, 22), .Text = "MP3"}
        Me.GroupBox24HrTimeExt.Controls.Add(Me.RadioButton24HrMp3)
        Me.RadioButton24HrWav = New System.Windows.Forms.RadioButton() With {.Name = "RadioButton24HrWav", .Location = New System.Drawing.Point(95, 20), .Size = New System.Drawing.Size(80, 22), .Text = "WAV"}
        Me.GroupBox24HrTimeExt.Controls.Add(Me.RadioButton24HrWav)
        Me.RadioButton24HrWma = New System.Windows.Forms.RadioButton() With {.Name = "RadioButton24HrWma", .Location = New System.Drawing.Point(180, 20), .Size = New System.Drawing.Size(80, 22), .Text = "WMA"}
        Me.GroupBox24HrTimeExt.Controls.Add(Me.RadioButton24HrWma)
        Me.GroupBoxCelsiusExt = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxCelsiusExt", .Location = New System.Drawing.Point(8, 176), .Size = New System.Drawing.Size(270, 50), .Text = "Celsius Files"}
        Me.TabPageAdvanced.Controls.Add(Me.GroupBoxCelsiusExt)
        Me.RadioButtonCelsiusMp3 = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonCelsiusMp3", .Location = New System.Drawing.Point(10, 20), .Size = New System.Drawing.Size(80, 22), .Text = "MP3"}
        Me.GroupBoxCelsiusExt.Controls.Add(Me.RadioButtonCelsiusMp3)
        Me.RadioButtonCelsiusWav = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonCelsiusWav", .Location = New System.Drawing.Point(95, 20), .Size = New System.Drawing.Size(80, 22), .Text = "WAV"}
        Me.GroupBoxCelsiusExt.Controls.Add(Me.RadioButtonCelsiusWav)
        Me.RadioButtonCelsiusWma = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonCelsiusWma", .Location = New System.Drawing.Point(180, 20), .Size = New System.Drawing.Size(80, 22), .Text = "WMA"}
        Me.GroupBoxCelsiusExt.Controls.Add(Me.RadioButtonCelsiusWma)
        Me.GroupBoxFahrenheitExt = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxFahrenheitExt", .Location = New System.Drawing.Point(8, 232), .Size = New System.Drawing.Size(270, 50), .Text = "Fahrenheit Files"}
        Me.TabPageAdvanced.Controls.Add(Me.GroupBoxFahrenheitExt)
        Me.RadioButtonFahrenheitMp3 = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonFahrenheitMp3", .Location = New System.Drawing.Point(10, 20), .Size = New System.Drawing.Size(80, 22), .Text = "MP3"}
        Me.GroupBoxFahrenheitExt.Controls.Add(Me.RadioButtonFahrenheitMp3)
        Me.RadioButtonFahrenheitWav = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonFahrenheitWav", .Location = New System.Drawing.Point(95, 20), .Size = New System.Drawing.Size(80, 22), .Text = "WAV"}
        Me.GroupBoxFahrenheitExt.Controls.Add(Me.RadioButtonFahrenheitWav)
        Me.RadioButtonFahrenheitWma = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonFahrenheitWma", .Location = New System.Drawing.Point(180, 20), .Size = New System.Drawing.Size(80, 22), .Text = "WMA"}
        Me.GroupBoxFahrenheitExt.Controls.Add(Me.RadioButtonFahrenheitWma)
        Me.GroupBoxFileTime = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxFileTime", .Location = New System.Drawing.Point(290, 8), .Size = New System.Drawing.Size(276, 134), .Text = "Announcement Lengths (seconds)"}
        Me.TabPageAdvanced.Controls.Add(Me.GroupBoxFileTime)
        Me.Label12HourFiles = New System.Windows.Forms.Label() With {.Name = "Label12HourFiles", .Location = New System.Drawing.Point(10, 22), .Size = New System.Drawing.Size(140, 20), .Text = "12-hour time"}
        Me.GroupBoxFileTime.Controls.Add(Me.Label12HourFiles)
        Me.NumericUpDown12HourFiles = New System.Windows.Forms.NumericUpDown() With {.Name = "NumericUpDown12HourFiles", .Location = New System.Drawing.Point(160, 20), .Size = New System.Drawing.Size(70, 22), .Minimum = 0, .Maximum = 60}
        Me.GroupBoxFileTime.Controls.Add(Me.NumericUpDown12HourFiles)
        Me.Label24HourFiles = New System.Windows.Forms.Label() With {.Name = "Label24HourFiles", .Location = New System.Drawing.Point(10, 49), .Size = New System.Drawing.Size(140, 20), .Text = "24-hour time"}
        Me.GroupBoxFileTime.Controls.Add(Me.Label24HourFiles)
        Me.NumericUpDown24HourFiles = New System.Windows.Forms.NumericUpDown() With {.Name = "NumericUpDown24HourFiles", .Location = New System.Drawing.Point(160, 47), .Size = New System.Drawing.Size(70, 22), .Minimum = 0, .Maximum = 60}
        Me.GroupBoxFileTime.Controls.Add(Me.NumericUpDown24HourFiles)
        Me.LabelCelsiusFiles = New System.Windows.Forms.Label() With {.Name = "LabelCelsiusFiles", .Location = New System.Drawing.Point(10, 76), .Size = New System.Drawing.Size(140, 20), .Text = "Celsius"}
        Me.GroupBoxFileTime.Controls.Add(Me.LabelCelsiusFiles)
        Me.NumericUpDownCelsiusFiles = New System.Windows.Forms.NumericUpDown() With {.Name = "NumericUpDownCelsiusFiles", .Location = New System.Drawing.Point(160, 74), .Size = New System.Drawing.Size(70, 22), .Minimum = 0, .Maximum = 60}
        Me.GroupBoxFileTime.Controls.Add(Me.NumericUpDownCelsiusFiles)
        Me.LabelFahrenheitFiles = New System.Windows.Forms.Label() With {.Name = "LabelFahrenheitFiles", .Location = New System.Drawing.Point(10, 103), .Size = New System.Drawing.Size(140, 20), .Text = "Fahrenheit"}
        Me.GroupBoxFileTime.Controls.Add(Me.LabelFahrenheitFiles)
        Me.NumericUpDownFahrenheitFiles = New System.Windows.Forms.NumericUpDown() With {.Name = "NumericUpDownFahrenheitFiles", .Location = New System.Drawing.Point(160, 101), .Size = New System.Drawing.Size(70, 22), .Minimum = 0, .Maximum = 60}
        Me.GroupBoxFileTime.Controls.Add(Me.NumericUpDownFahrenheitFiles)
        Me.GroupBoxSilence = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxSilence", .Location = New System.Drawing.Point(290, 148), .Size = New System.Drawing.Size(276, 50), .Text = "Silence Detector"}
        Me.TabPageAdvanced.Controls.Add(Me.GroupBoxSilence)
        Me.LabelSilenceDetector = New System.Windows.Forms.Label() With {.Name = "LabelSilenceDetector", .Location = New System.Drawing.Point(10, 22), .Size = New System.Drawing.Size(140, 20), .Text = "Skip after (seconds)"}
        Me.GroupBoxSilence.Controls.Add(Me.LabelSilenceDetector)
        Me.NumericUpDownSilenceInterval = New System.Windows.Forms.NumericUpDown() With {.Name = "NumericUpDownSilenceInterval", .Location = New System.Drawing.Point(160, 20), .Size = New System.Drawing.Size(70, 22), .Minimum = 1, .Maximum = 300}
        Me.GroupBoxSilence.Controls.Add(Me.NumericUpDownSilenceInterval)
        Me.GroupBoxPriority = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxPriority", .Location = New System.Drawing.Point(290, 204), .Size = New System.Drawing.Size(276, 74), .Text = "Process Priority"}
        Me.TabPageAdvanced.Controls.Add(Me.GroupBoxPriority)
        Me.RadioButtonPriorityHigh = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonPriorityHigh", .Location = New System.Drawing.Point(10, 20), .Size = New System.Drawing.Size(120, 22), .Text = "High"}
        Me.GroupBoxPriority.Controls.Add(Me.RadioButtonPriorityHigh)
        Me.RadioButtonPriorityAboveNormal = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonPriorityAboveNormal", .Location = New System.Drawing.Point(140, 20), .Size = New System.Drawing.Size(125, 22), .Text = "Above Normal"}
        Me.GroupBoxPriority.Controls.Add(Me.RadioButtonPriorityAboveNormal)
        Me.RadioButtonPriorityNormal = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonPriorityNormal", .Location = New System.Drawing.Point(10, 45), .Size = New System.Drawing.Size(120, 22), .Text = "Normal"}
        Me.GroupBoxPriority.Controls.Add(Me.RadioButtonPriorityNormal)
        Me.RadioButtonPriorityBelowNormal = New System.Windows.Forms.RadioButton() With {.Name = "RadioButtonPriorityBelowNormal", .Location = New System.Drawing.Point(140, 45), .Size = New System.Drawing.Size(125, 22), .Text = "Below Normal"}
        Me.GroupBoxPriority.Controls.Add(Me.RadioButtonPriorityBelowNormal)
        Me.GroupBoxRDS = New System.Windows.Forms.GroupBox() With {.Name = "GroupBoxRDS", .Location = New System.Drawing.Point(8, 292), .Size = New System.Drawing.Size(558, 104), .Text = "RDS"}
        Me.TabPageAdvanced.Controls.Add(Me.GroupBoxRDS)
        Me.CheckBoxRDS = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxRDS", .Location = New System.Drawing.Point(10, 20), .Size = New System.Drawing.Size(400, 22), .Text = "Enable RDS support (RDS.txt, AlbumArt.jpg)"}
        Me.GroupBoxRDS.Controls.Add(Me.CheckBoxRDS)
        Me.CheckBoxUseDefaultRDSTitle = New System.Windows.Forms.CheckBox() With {.Name = "CheckBoxUseDefaultRDSTitle", .Location = New System.Drawing.Point(10, 45), .Size = New System.Drawing.Size(400, 22), .Text = "Use default RDS title for announcements"}
        Me.GroupBoxRDS.Controls.Add(Me.CheckBoxUseDefaultRDSTitle)
        Me.TextBoxDefaultRDSTitle = New System.Windows.Forms.TextBox() With {.Name = "TextBoxDefaultRDSTitle", .Location = New System.Drawing.Point(10, 72), .Size = New System.Drawing.Size(538, 22), .MaxLength = _ShortTextLength}
        Me.GroupBoxRDS.Controls.Add(Me.TextBoxDefaultRDSTitle)
        Me.ButtonOK = New System.Windows.Forms.Button() With {.Name = "ButtonOK", .Text = "OK", .Location = New System.Drawing.Point(340, 468), .Size = New System.Drawing.Size(80, 26)}
        Me.Controls.Add(Me.ButtonOK)
        Me.ButtonCancel = New System.Windows.Forms.Button() With {.Name = "ButtonCancel", .Text = "Cancel", .Location = New System.Drawing.Point(426, 468), .Size = New System.Drawing.Size(80, 26)}
        Me.Controls.Add(Me.ButtonCancel)
        Me.ButtonApply = New System.Windows.Forms.Button() With {.Name = "ButtonApply", .Text = "Apply", .Location = New System.Drawing.Point(512, 468), .Size = New System.Drawing.Size(80, 26)}
        Me.Controls.Add(Me.ButtonApply)
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(600, 502)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents TextBoxSlogan As System.Windows.Forms.TextBox
    Public WithEvents GroupBoxSlogan As System.Windows.Forms.GroupBox
    Public WithEvents GroupBoxWeatherAndTemperature As System.Windows.Forms.GroupBox
    Public WithEvents GroupBoxAnnounce As System.Windows.Forms.GroupBox
    Public WithEvents GroupBoxRDS As System.Windows.Forms.GroupBox
    Public WithEvents TabPageOptions As System.Windows.Forms.TabPage
    Public WithEvents TrackBarLongOverlap As System.Windows.Forms.TrackBar
    Public WithEvents TabPageOverlapAdjustment As System.Windows.Forms.TabPage
    Public WithEvents PictureBox12HrTimeFiles As System.Windows.Forms.PictureBox
    Public WithEvents GroupBoxTime12Ext As System.Windows.Forms.GroupBox
    Public WithEvents PictureBoxCelsius As System.Windows.Forms.PictureBox
    Public WithEvents GroupBoxCelsiusExt As System.Windows.Forms.GroupBox
    Public WithEvents PictureBox24HrTimeFiles As System.Windows.Forms.PictureBox
    Public WithEvents GroupBox24HrTimeExt As System.Windows.Forms.GroupBox
    Public WithEvents PictureBoxFahrenheit As System.Windows.Forms.PictureBox
    Public WithEvents GroupBoxFahrenheitExt As System.Windows.Forms.GroupBox
    Public WithEvents TabPageAdvanced As System.Windows.Forms.TabPage
    Public WithEvents TabControlOptions As System.Windows.Forms.TabControl
    Public WithEvents ImageListTabPage As System.Windows.Forms.ImageList
End Class
