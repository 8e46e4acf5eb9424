Partial Class OpenHourlyClockDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxMon0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0000 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelMonAM As System.Windows.Forms.Label
    Friend WithEvents LabelTueAM As System.Windows.Forms.Label
    Friend WithEvents LabelWedAM As System.Windows.Forms.Label
    Friend WithEvents LabelThuAM As System.Windows.Forms.Label
    Friend WithEvents LabelFriAM As System.Windows.Forms.Label
    Friend WithEvents LabelSatAM As System.Windows.Forms.Label
    Friend WithEvents LabelSunAM As System.Windows.Forms.Label
    Friend WithEvents PanelAM As System.Windows.Forms.Panel
    Friend WithEvents TabPageOpenPlaylistAm As System.Windows.Forms.TabPage
    Friend WithEvents CheckBoxMon1200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue1200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed1200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu1200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri1200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat1200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun1200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon1300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue1300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed1300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu1300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri1300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat1300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun1300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon1400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue1400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed1400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu1400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri1400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat1400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun1400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon1500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue1500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed1500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu1500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri1500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat1500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun1500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon1600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue1600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed1600 As System.Windows.Forms.CheckBox

End Class
