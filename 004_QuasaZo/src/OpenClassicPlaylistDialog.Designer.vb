Partial Class OpenClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        _Initializing = True
        InitializeComponent()
        _Initializing = False
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOpen As System.Windows.Forms.Button
    Friend WithEvents CheckBoxTue0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0000 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0100 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0200 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0300 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0400 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxThu0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxFri0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSat0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSun0500 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxTue0600 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWed0600 As System.Windows.Forms.CheckBox
End Class
