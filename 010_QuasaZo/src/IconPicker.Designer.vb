Option Strict On
Option Explicit On
Option Infer Off

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IconPicker
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Not (components Is Nothing) Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ListViewIcons = New System.Windows.Forms.ListView()
        Me.ImageListLargeIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListSmallIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'ListViewIcons
        '
        Me.ListViewIcons.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewIcons.LargeImageList = Me.ImageListLargeIcons
        Me.ListViewIcons.Location = New System.Drawing.Point(0, 0)
        Me.ListViewIcons.Name = "ListViewIcons"
        Me.ListViewIcons.Size = New System.Drawing.Size(300, 200)
        Me.ListViewIcons.SmallImageList = Me.ImageListSmallIcons
        Me.ListViewIcons.TabIndex = 0
        Me.ListViewIcons.UseCompatibleStateImageBehavior = False
        '
        'ImageListLargeIcons
        '
        Me.ImageListLargeIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListLargeIcons.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageListLargeIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageListSmallIcons
        '
        Me.ImageListSmallIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListSmallIcons.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageListSmallIcons.TransparentColor = System.Drawing.Color.Transparent
        '
        'IconPicker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ListViewIcons)
        Me.Name = "IconPicker"
        Me.Size = New System.Drawing.Size(300, 200)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListViewIcons As System.Windows.Forms.ListView
    Friend WithEvents ImageListLargeIcons As System.Windows.Forms.ImageList
    Friend WithEvents ImageListSmallIcons As System.Windows.Forms.ImageList

End Class
