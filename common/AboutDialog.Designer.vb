<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutDialog
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelProductTitle = New System.Windows.Forms.Label()
        Me.LabelProgram = New System.Windows.Forms.Label()
        Me.LabelCompanyName = New System.Windows.Forms.Label()
        Me.LabelAddress = New System.Windows.Forms.Label()
        Me.LabelCity = New System.Windows.Forms.Label()
        Me.LabelPhoneNumber = New System.Windows.Forms.Label()
        Me.LabelEmailAddress = New System.Windows.Forms.Label()
        Me.LabelWebAddress = New System.Windows.Forms.Label()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.LabelProductTitle.AutoSize = True
        Me.LabelProductTitle.Location = New System.Drawing.Point(16, 16)
        Me.LabelProductTitle.Name = "LabelProductTitle"
        Me.LabelProgram.AutoSize = True
        Me.LabelProgram.Location = New System.Drawing.Point(16, 40)
        Me.LabelProgram.Name = "LabelProgram"
        Me.LabelCompanyName.AutoSize = True
        Me.LabelCompanyName.Location = New System.Drawing.Point(16, 64)
        Me.LabelCompanyName.Name = "LabelCompanyName"
        Me.LabelAddress.AutoSize = True
        Me.LabelAddress.Location = New System.Drawing.Point(16, 88)
        Me.LabelAddress.Name = "LabelAddress"
        Me.LabelCity.AutoSize = True
        Me.LabelCity.Location = New System.Drawing.Point(16, 112)
        Me.LabelCity.Name = "LabelCity"
        Me.LabelPhoneNumber.AutoSize = True
        Me.LabelPhoneNumber.Location = New System.Drawing.Point(16, 136)
        Me.LabelPhoneNumber.Name = "LabelPhoneNumber"
        Me.LabelEmailAddress.AutoSize = True
        Me.LabelEmailAddress.Location = New System.Drawing.Point(16, 160)
        Me.LabelEmailAddress.Name = "LabelEmailAddress"
        Me.LabelWebAddress.AutoSize = True
        Me.LabelWebAddress.Location = New System.Drawing.Point(16, 184)
        Me.LabelWebAddress.Name = "LabelWebAddress"
        Me.LabelProductTitle.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Location = New System.Drawing.Point(252, 216)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Text = "OK"
        Me.AcceptButton = Me.ButtonOK
        Me.CancelButton = Me.ButtonOK
        Me.ClientSize = New System.Drawing.Size(344, 256)
        Me.Controls.Add(Me.LabelProductTitle)
        Me.Controls.Add(Me.LabelProgram)
        Me.Controls.Add(Me.LabelCompanyName)
        Me.Controls.Add(Me.LabelAddress)
        Me.Controls.Add(Me.LabelCity)
        Me.Controls.Add(Me.LabelPhoneNumber)
        Me.Controls.Add(Me.LabelEmailAddress)
        Me.Controls.Add(Me.LabelWebAddress)
        Me.Controls.Add(Me.ButtonOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents LabelProductTitle As System.Windows.Forms.Label
    Friend WithEvents LabelProgram As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents LabelAddress As System.Windows.Forms.Label
    Friend WithEvents LabelCity As System.Windows.Forms.Label
    Friend WithEvents LabelPhoneNumber As System.Windows.Forms.Label
    Friend WithEvents LabelEmailAddress As System.Windows.Forms.Label
    Friend WithEvents LabelWebAddress As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
End Class
