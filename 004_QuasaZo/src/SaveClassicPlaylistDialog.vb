' Designer-generated Windows Forms dialog class declaring a tooltip and private state: four
' Boolean flags, an Int32 counter and a file name.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class SaveClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope lets any code in the same assembly reach this tooltip.
    ''' </summary>
    Friend ToolTip1 As System.Windows.Forms.ToolTip

    Private _Initializing As Boolean
    Private _Count As Int32
    Private _Result As Boolean
    Private _FileSaved As Boolean
    Private _Abort As Boolean
    Private _FileName As String

End Class
