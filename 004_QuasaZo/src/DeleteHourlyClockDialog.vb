' Declares the designer-managed controls and private state of a Windows Forms dialog, including
' counters for clock and backup files and a string list of clocks to delete, with the Imports
' supplying that list's generic Collection type.
Imports System.Collections.ObjectModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class DeleteHourlyClockDialog
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents lets handlers bind to this timer's Tick event through Handles clauses.
    ''' </summary>
    Friend WithEvents TimerDeleteEnable As System.Windows.Forms.Timer
    Friend WithEvents ButtonSelectAll As System.Windows.Forms.Button
    Friend WithEvents CheckBoxDeleteBackupFiles As System.Windows.Forms.CheckBox

#Region "Fields"

    Private _Initializing As Boolean
    Private _DeleteBackupFiles As Boolean
    Private _ClockFileCount As Integer
    Private _BackupFileCount As Integer 'Number of backup clocks that are selected to be deleted
    ''' <summary>
    ''' Starts as Nothing, so it must be assigned a new Collection before items are added.
    ''' </summary>
    Private _ClocksToDelete As Collection(Of String)

#End Region 'Fields

End Class
