Partial Class SaveHourlyClockDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxWeekend1800 As CheckBox
    Friend WithEvents CheckBoxWeekday1800 As CheckBox
    Friend WithEvents CheckBoxAll1900 As CheckBox
    Friend WithEvents CheckBoxWeekend1900 As CheckBox
    Friend WithEvents CheckBoxWeekday1900 As CheckBox
    Friend WithEvents CheckBoxAll2000 As CheckBox
    Friend WithEvents CheckBoxWeekend2000 As CheckBox
    Friend WithEvents CheckBoxWeekday2000 As CheckBox
    Friend WithEvents CheckBoxAll2100 As CheckBox
    Friend WithEvents CheckBoxWeekend2100 As CheckBox
    Friend WithEvents CheckBoxWeekday2100 As CheckBox
    Friend WithEvents CheckBoxAll2200 As CheckBox
    Friend WithEvents CheckBoxWeekend2200 As CheckBox
    Friend WithEvents CheckBoxWeekday2200 As CheckBox
    Friend WithEvents CheckBoxAll2300 As CheckBox
    Friend WithEvents CheckBoxWeekend2300 As CheckBox
    Friend WithEvents CheckBoxWeekday2300 As CheckBox
    Friend WithEvents LabelMonPM As Label
    Friend WithEvents LabelTuePM As Label
    Friend WithEvents LabelWedPM As Label
    Friend WithEvents LabelThuPM As Label
    Friend WithEvents LabelFriPM As Label
    Friend WithEvents LabelSatPM As Label
    Friend WithEvents LabelSunPM As Label
    Friend WithEvents PanelPM As Panel
    Friend WithEvents TabPagePM As TabPage
    Friend WithEvents TabControlSaveAsHourlyClock As TabControl
End Class
