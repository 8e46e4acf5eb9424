' Declares the designer-managed half of a Windows Forms options dialog: the controls it hosts,
' plus private Boolean flags and Integer values that sit beside them. The constructor delegates
' all setup to InitializeComponent, and Dispose releases the component container before letting
' the base form run its own cleanup. Most controls are declared WithEvents, so their events can be
' bound with Handles clauses, and the state fields start at their language defaults until
' something assigns them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class OptionsDialog
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' InitializeComponent is the only work done here, so any setup code that reads the control
	''' fields must run after it returns, or it will see Nothing.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> public sub New()
		InitializeComponent()
	end sub

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> protected overrides sub Dispose (byVal Disposing as boolean)
		' Disposing is True only for an explicit Dispose call; when it is False the call comes
		' from finalization, where other managed objects must not be touched, so the container is
		' skipped.
		if Disposing then
			' The container can still be Nothing, so it is checked before Dispose is called on it.
			if not (components is nothing) then
				components.Dispose()
			end if
		end if
		' The base call runs whether Disposing is True or False, so the form's own resources are
		' always released.
		MyBase.Dispose(Disposing)
	end sub

	'Required by the Windows Form Designer
	private components as System.ComponentModel.IContainer

	''' <summary>
	''' ToolTip1 lacks WithEvents, so no Handles clause can bind to its events.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' With WithEvents, assigning a new object to one of these fields moves any Handles-bound
    ''' handlers from the old object to the new one.
    ''' </summary>
    Public WithEvents ButtonApply As System.Windows.Forms.Button
    Public WithEvents ButtonCancel As System.Windows.Forms.Button
    Public WithEvents ButtonOK As System.Windows.Forms.Button
    Public WithEvents PictureBoxOperation As System.Windows.Forms.PictureBox
    Public WithEvents GroupBoxOperation As System.Windows.Forms.GroupBox
    Public WithEvents PictureBoxLogging As System.Windows.Forms.PictureBox
    Public WithEvents GroupBoxLogging As System.Windows.Forms.GroupBox
    Public WithEvents PictureBoxTime As System.Windows.Forms.PictureBox
    Public WithEvents GroupBoxTime As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Friend restricts these controls to the declaring assembly, unlike the Public buttons,
    ''' picture boxes and group boxes above.
    ''' </summary>
    Friend WithEvents GroupBoxColdOverlap As System.Windows.Forms.GroupBox
    Friend WithEvents LabelColdOverlapTime As System.Windows.Forms.Label
    Friend WithEvents SlidingScaleColdOverlap As TB.Instruments.SlidingScale
    Friend WithEvents GroupBoxShortOverlap As System.Windows.Forms.GroupBox
    Friend WithEvents SlidingScaleShortOverlap As TB.Instruments.SlidingScale
    Friend WithEvents LabelShortOverlapTime As System.Windows.Forms.Label
    Friend WithEvents GroupBoxFileTypes As System.Windows.Forms.GroupBox
    Friend WithEvents LabelCaution As System.Windows.Forms.Label
    Friend WithEvents GroupBoxFileTime As System.Windows.Forms.GroupBox
    Friend WithEvents LabelFahrenheitFiles As System.Windows.Forms.Label
    Friend WithEvents LabelCelsiusFiles As System.Windows.Forms.Label
    Friend WithEvents Label24HourFiles As System.Windows.Forms.Label
    Friend WithEvents Label12HourFiles As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so moving it into one of the Integer fields below needs a
    ''' conversion, which can round or overflow if the control's range allows values outside
    ''' Integer.
    ''' </summary>
    Friend WithEvents NumericUpDownFahrenheitFiles As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCelsiusFiles As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown24HourFiles As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown12HourFiles As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelSeconds4 As System.Windows.Forms.Label
    Friend WithEvents LabelSeconds3 As System.Windows.Forms.Label
    Friend WithEvents LabelSeconds2 As System.Windows.Forms.Label
    Friend WithEvents LabelSeconds1 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSilence As System.Windows.Forms.GroupBox
    Friend WithEvents LabelSilenceDetector As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownSilenceInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' RadioButton13 through RadioButton16 are declared as a run of four, next to GroupBox7.
    ''' </summary>
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Each Boolean field starts as False until something assigns it.
    ''' </summary>
    Private _SetAnnLocalTime As Boolean
    Private _SetAnnUTCTime As Boolean
    Private _SetClearErrorLog As Boolean
    Private _SetCloseToNotifyArea As Boolean
    Private _SetDisplayCelsius As Boolean
    Private _SetDisplayDate As Boolean
    Private _SetDisplayDecimalDegree As Boolean
    Private _SetDisplayFahrenheit As Boolean
    Private _SetDisplaySlogan As Boolean
    Private _SetDisplayTemperature As Boolean
    Private _SetDisplayTime As Boolean
    Private _SetEnableBalloonTips As Boolean
    Private _SetEnableProgramLog As Boolean
    Private _SetEnableRDSSupport As Boolean
    Private _SetLoadNoStart As Boolean
    Private _SetMinToNotifyArea As Boolean
    ''' <summary>
    ''' There are four separate priority flags. Nothing in this code stops more than one of them
    ''' from being True.
    ''' </summary>
    Private _SetPriorityAboveNormal As Boolean
    Private _SetPriorityBelowNormal As Boolean
    Private _SetPriorityHigh As Boolean
    Private _SetPriorityNormal As Boolean
    Private _SetQuickExit As Boolean
    Private _SetStartInTray As Boolean
    Private _SetStartWithWindows As Boolean
    Private _SetSystem12HrMp3 As Boolean
    Private _SetSystem12HrWav As Boolean
    Private _SetSystem12HrWma As Boolean
    Private _SetSystem24HrMp3 As Boolean
    Private _SetSystem24HrWav As Boolean
    Private _SetSystem24HrWma As Boolean
    Private _SetSystemCelsiusMp3 As Boolean
    Private _SetSystemCelsiusWav As Boolean
    Private _SetSystemCelsiusWma As Boolean
    Private _SetSystemFahrenheitMp3 As Boolean
    Private _SetSystemFahrenheitWav As Boolean
    Private _SetSystemFahrenheitWma As Boolean
    Private _SetSystemLocalTime As Boolean
    Private _SetUseDefaultRDSTitle As Boolean
    ''' <summary>
    ''' Each Integer field starts at 0 until something assigns it.
    ''' </summary>
    Private _TempColdOverlapTime As Integer
    Private _TempLongOverlapTime As Integer
    Private _TempOverlapCutOver As Integer
    Private _TempShortOverlapTime As Integer
    Private _Temp12HourFileTime As Integer
    Private _Temp24HourFileTime As Integer
    Private _TempCelsiusFileTime As Integer
    Private _TempFahrenheitFileTime As Integer
    Private _TempSilenceInterval As Integer
    ''' <summary>
    ''' Both lengths are compile-time Short constants, so they are built into every place that uses
    ''' them.
    ''' </summary>
    Private Const _ShortTextLength As Short = 43
    Private Const _LongTextLength As Short = 87
End Class
