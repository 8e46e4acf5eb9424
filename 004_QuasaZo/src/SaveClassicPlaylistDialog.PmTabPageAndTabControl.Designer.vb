Partial Class SaveClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxWeekend1800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekday1800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAll1900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekend1900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekday1900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAll2000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekend2000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekday2000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAll2100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekend2100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekday2100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAll2200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekend2200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekday2200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAll2300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekend2300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekday2300 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelMonPM As System.Windows.Forms.Label
    Friend WithEvents LabelTuePM As System.Windows.Forms.Label
    Friend WithEvents LabelWedPM As System.Windows.Forms.Label
    Friend WithEvents LabelThuPM As System.Windows.Forms.Label
    Friend WithEvents LabelFriPM As System.Windows.Forms.Label
    Friend WithEvents LabelSatPM As System.Windows.Forms.Label
    Friend WithEvents LabelSunPM As System.Windows.Forms.Label
    Friend WithEvents PanelPM As System.Windows.Forms.Panel
    Friend WithEvents TabPagePM As System.Windows.Forms.TabPage
    Friend WithEvents TabControlSavePlaylists As System.Windows.Forms.TabControl
End Class
