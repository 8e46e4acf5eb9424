Partial Class SaveHourlyClockDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        _Initializing = True
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        _Initializing = False

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Friend WithEvents ProgressBarSaveClocks As System.Windows.Forms.ProgressBar
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonSave As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button
    Friend WithEvents ButtonSelectAll As System.Windows.Forms.Button
    Friend WithEvents CheckBoxMon0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0700 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxMon0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0800 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0800 As System.Windows.Forms.CheckBox
End Class
