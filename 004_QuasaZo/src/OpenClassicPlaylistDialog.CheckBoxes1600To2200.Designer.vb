Partial Class OpenClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxThu1600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri1600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat1600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun1600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon1700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue1700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed1700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu1700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri1700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat1700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun1700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon1800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue1800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed1800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu1800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri1800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat1800 As System.Windows.Forms.CheckBox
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
End Class
