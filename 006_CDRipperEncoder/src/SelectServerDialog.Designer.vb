<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectServerDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectServerDialog))
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.TextBoxHostName = New System.Windows.Forms.TextBox
        Me.TextBoxUserName = New System.Windows.Forms.TextBox
        Me.LabelHostName = New System.Windows.Forms.Label
        Me.LabelUserName = New System.Windows.Forms.Label
        Me.ComboBoxDefaultServer = New System.Windows.Forms.ComboBox
        Me.LabelServer = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonCancel.Location = New System.Drawing.Point(394, 101)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 23)
        Me.ButtonCancel.TabIndex = 15
        Me.ButtonCancel.Text = "Cancel"
        '
        'ButtonOK
        '
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonOK.Location = New System.Drawing.Point(313, 101)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 23)
        Me.ButtonOK.TabIndex = 14
        Me.ButtonOK.Text = "OK"
        '
        'TextBoxHostName
        '
        Me.TextBoxHostName.AcceptsReturn = True
        Me.TextBoxHostName.Location = New System.Drawing.Point(141, 72)
        Me.TextBoxHostName.Name = "TextBoxHostName"
        Me.TextBoxHostName.Size = New System.Drawing.Size(328, 23)
        Me.TextBoxHostName.TabIndex = 13
        '
        'TextBoxUserName
        '
        Me.TextBoxUserName.AcceptsReturn = True
        Me.TextBoxUserName.Location = New System.Drawing.Point(141, 40)
        Me.TextBoxUserName.Name = "TextBoxUserName"
        Me.TextBoxUserName.Size = New System.Drawing.Size(328, 23)
        Me.TextBoxUserName.TabIndex = 12
        '
        'LabelHostName
        '
        Me.LabelHostName.AutoSize = True
        Me.LabelHostName.Location = New System.Drawing.Point(65, 76)
        Me.LabelHostName.Name = "LabelHostName"
        Me.LabelHostName.Size = New System.Drawing.Size(70, 15)
        Me.LabelHostName.TabIndex = 11
        Me.LabelHostName.Text = "Host Name:"
        Me.LabelHostName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelUserName
        '
        Me.LabelUserName.AutoSize = True
        Me.LabelUserName.Location = New System.Drawing.Point(67, 44)
        Me.LabelUserName.Name = "LabelUserName"
        Me.LabelUserName.Size = New System.Drawing.Size(68, 15)
        Me.LabelUserName.TabIndex = 10
        Me.LabelUserName.Text = "User Name:"
        Me.LabelUserName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ComboBoxDefaultServer
        '
        Me.ComboBoxDefaultServer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDefaultServer.Location = New System.Drawing.Point(141, 8)
        Me.ComboBoxDefaultServer.MaxDropDownItems = 15
        Me.ComboBoxDefaultServer.Name = "ComboBoxDefaultServer"
        Me.ComboBoxDefaultServer.Size = New System.Drawing.Size(328, 23)
        Me.ComboBoxDefaultServer.TabIndex = 9
        '
        'LabelServer
        '
        Me.LabelServer.AutoSize = True
        Me.LabelServer.Location = New System.Drawing.Point(15, 12)
        Me.LabelServer.Name = "LabelServer"
        Me.LabelServer.Size = New System.Drawing.Size(117, 15)
        Me.LabelServer.TabIndex = 8
        Me.LabelServer.Text = "Select Default Server:"
        Me.LabelServer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SelectServerDialog
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(484, 133)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.TextBoxHostName)
        Me.Controls.Add(Me.TextBoxUserName)
        Me.Controls.Add(Me.LabelHostName)
        Me.Controls.Add(Me.LabelUserName)
        Me.Controls.Add(Me.ComboBoxDefaultServer)
        Me.Controls.Add(Me.LabelServer)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SelectServerDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FreeDB Server Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents ButtonCancel As System.Windows.Forms.Button
    Private WithEvents ButtonOK As System.Windows.Forms.Button
    Private WithEvents TextBoxHostName As System.Windows.Forms.TextBox
    Private WithEvents TextBoxUserName As System.Windows.Forms.TextBox
    Private WithEvents LabelHostName As System.Windows.Forms.Label
    Private WithEvents LabelUserName As System.Windows.Forms.Label
    Private WithEvents ComboBoxDefaultServer As System.Windows.Forms.ComboBox
    Private WithEvents LabelServer As System.Windows.Forms.Label

End Class
