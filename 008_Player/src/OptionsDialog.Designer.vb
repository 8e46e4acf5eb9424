Partial Class OptionsDialog
    Inherits System.Windows.Forms.Form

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
