' Designer-generated partial form that declares a component container, a tooltip, and private
' fields for an initializing flag and a file name.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class OpenClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend ToolTip1 As System.Windows.Forms.ToolTip

    Private _Initializing As Boolean
    Private _FileName As String

End Class
