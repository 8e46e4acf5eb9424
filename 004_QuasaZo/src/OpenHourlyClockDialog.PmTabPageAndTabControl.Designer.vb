Partial Class OpenHourlyClockDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxWed2200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu2200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri2200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat2200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun2200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon2300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue2300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed2300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu2300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri2300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat2300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun2300 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelMonPM As System.Windows.Forms.Label
    Friend WithEvents LabelTuePM As System.Windows.Forms.Label
    Friend WithEvents LabelWedPM As System.Windows.Forms.Label
    Friend WithEvents LabelThuPM As System.Windows.Forms.Label
    Friend WithEvents LabelFriPM As System.Windows.Forms.Label
    Friend WithEvents LabelSatPM As System.Windows.Forms.Label
    Friend WithEvents LabelSunPM As System.Windows.Forms.Label
    Friend WithEvents PanelPM As System.Windows.Forms.Panel
    Friend WithEvents TabPageOpenPlaylistPm As System.Windows.Forms.TabPage
    Friend WithEvents TabControlOpenPlaylist As System.Windows.Forms.TabControl
End Class
