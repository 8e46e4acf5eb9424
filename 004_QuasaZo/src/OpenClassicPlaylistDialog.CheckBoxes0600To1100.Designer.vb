Partial Class OpenClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBoxThu0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue1000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed1000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu1000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri1000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat1000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun1000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue1100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed1100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu1100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri1100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat1100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun1100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon1100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon1000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0900 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0500 As System.Windows.Forms.CheckBox
End Class
