' Declares a tooltip, an info label and private state for a time label, an edit header, next and
' previous enabled flags, a file name and rich-text loading settings.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class OpenHourlyClockDialog
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' WithEvents lets methods bind to this label's events with Handles clauses.
    ''' </summary>
    Friend WithEvents LabelInfo As Label

    Friend _Initializing As Boolean
    Private _TimeLabel As String
    Private _TimeLabelEnabled As Boolean

    Private _EditHeader As String

    Private _NextEnabled As Boolean
    Private _PreviousEnabled As Boolean

    Private _FileName As String

    Private _RichTextClear As Boolean
    Private _RichTextFileName As String
    ''' <summary>
    ''' Holds a RichTextBox stream format value, such as plain text or RTF.
    ''' </summary>
    Private _RichTextStreamType As RichTextBoxStreamType
    Private _RichTextSelectionStart As Integer

End Class
