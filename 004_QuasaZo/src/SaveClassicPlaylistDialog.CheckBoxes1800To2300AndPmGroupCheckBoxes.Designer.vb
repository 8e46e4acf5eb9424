Partial Class SaveClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

#Region " Declarations "

    Friend WithEvents CheckBoxSun1800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon1900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue1900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed1900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu1900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri1900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat1900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun1900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon2000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue2000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed2000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu2000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri2000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat2000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun2000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon2100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue2100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed2100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu2100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri2100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat2100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun2100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon2200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue2200 As System.Windows.Forms.CheckBox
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
    Friend WithEvents CheckBoxWeekday1200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekend1200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAll1200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekday1300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekend1300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAll1300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekday1400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekend1400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAll1400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAll1500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekend1500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekday1500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAll1600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekend1600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekday1600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAll1700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekend1700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWeekday1700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxAll1800 As System.Windows.Forms.CheckBox
#End Region

End Class
