#Region "Imports Statements"

Imports System.Collections.Generic


#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen
    Inherits System.Windows.Forms.Form

    'FORM OVERRIDES dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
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
        Me.PanelSplash = New System.Windows.Forms.Panel
        Me.LabelCopyright = New System.Windows.Forms.Label
        Me.LabelVersion = New System.Windows.Forms.Label
        Me.ProgressBarSplash = New System.Windows.Forms.ProgressBar
        Me.LabelWait = New System.Windows.Forms.Label
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.PictureBoxProduct = New System.Windows.Forms.PictureBox
        Me.PanelSplash.SuspendLayout()
        CType(Me.PictureBoxProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelSplash
        '
        Me.PanelSplash.BackColor = System.Drawing.Color.White
        Me.PanelSplash.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelSplash.Controls.Add(Me.LabelCopyright)
        Me.PanelSplash.Controls.Add(Me.LabelVersion)
        Me.PanelSplash.Controls.Add(Me.ProgressBarSplash)
        Me.PanelSplash.Controls.Add(Me.LabelWait)
        Me.PanelSplash.Controls.Add(Me.LabelTitle)
        Me.PanelSplash.Controls.Add(Me.PictureBoxProduct)
        Me.PanelSplash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSplash.Location = New System.Drawing.Point(0, 0)
        Me.PanelSplash.Name = "PanelSplash"
        Me.PanelSplash.Size = New System.Drawing.Size(457, 208)
        Me.PanelSplash.TabIndex = 0
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoSize = True
        Me.LabelCopyright.Location = New System.Drawing.Point(142, 99)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(235, 15)
        Me.LabelCopyright.TabIndex = 5
        Me.LabelCopyright.Text = "Copyright © John Example 2008"
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Location = New System.Drawing.Point(142, 74)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(121, 15)
        Me.LabelVersion.TabIndex = 4
        Me.LabelVersion.Text = "Version 3.0 Build 3000"
        '
        'ProgressBarSplash
        '
        Me.ProgressBarSplash.Location = New System.Drawing.Point(103, 165)
        Me.ProgressBarSplash.MarqueeAnimationSpeed = 50
        Me.ProgressBarSplash.Name = "ProgressBarSplash"
        Me.ProgressBarSplash.Size = New System.Drawing.Size(248, 23)
        Me.ProgressBarSplash.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBarSplash.TabIndex = 3
        '
        'LabelWait
        '
        Me.LabelWait.AutoSize = True
        Me.LabelWait.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWait.Location = New System.Drawing.Point(101, 132)
        Me.LabelWait.Name = "LabelWait"
        Me.LabelWait.Size = New System.Drawing.Size(252, 20)
        Me.LabelWait.TabIndex = 2
        Me.LabelWait.Text = "Please wait. Checking category files..."
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitle.Location = New System.Drawing.Point(142, 33)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(299, 32)
        Me.LabelTitle.TabIndex = 1
        Me.LabelTitle.Text = "Virtual DJ Playlist Manager"
        '
        'PictureBoxProduct
        '
        Me.PictureBoxProduct.Image = Global.QuasaZo.My.Resources.Resources.Manager_96x96
        Me.PictureBoxProduct.Location = New System.Drawing.Point(31, 24)
        Me.PictureBoxProduct.Name = "PictureBoxProduct"
        Me.PictureBoxProduct.Size = New System.Drawing.Size(96, 96)
        Me.PictureBoxProduct.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxProduct.TabIndex = 0
        Me.PictureBoxProduct.TabStop = False
        '
        'SplashScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(457, 208)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelSplash)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PanelSplash.ResumeLayout(False)
        Me.PanelSplash.PerformLayout()
        CType(Me.PictureBoxProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSplash As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxProduct As System.Windows.Forms.PictureBox
    Friend WithEvents LabelWait As System.Windows.Forms.Label
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents ProgressBarSplash As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label

End Class
