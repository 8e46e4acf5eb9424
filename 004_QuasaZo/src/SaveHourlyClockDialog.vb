' Declares the designer-generated part of a dialog form, with its component container, a tooltip
' and private state fields.
#Region " SaveHourlyClock Class "

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class SaveHourlyClockDialog
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend ToolTip1 As System.Windows.Forms.ToolTip

    Private _Initializing As Boolean
    Private _Count As Integer
    Private _EditHeader As String
    ''' <summary>
    ''' Like all Boolean fields here, these navigation flags start as False until assigned.
    ''' </summary>
    Private _NextEnabled As Boolean
    Private _PreviousEnabled As Boolean
    Private _FileName As String
    Private _EditText As String

End Class

#End Region
