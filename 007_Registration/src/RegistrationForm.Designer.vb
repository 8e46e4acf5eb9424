<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegistrationForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegistrationForm))
        Me.SplitContainerRegistration = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanelWeb = New System.Windows.Forms.TableLayoutPanel()
        Me.LinkLabelWeb = New System.Windows.Forms.LinkLabel()
        Me.LabelContact = New System.Windows.Forms.Label()
        Me.LabelProductKey = New System.Windows.Forms.Label()
        Me.LabelName = New System.Windows.Forms.Label()
        Me.TextBoxName = New System.Windows.Forms.TextBox()
        Me.TextBoxProductKey = New System.Windows.Forms.TextBox()
        Me.LabelDirections = New System.Windows.Forms.Label()
        Me.LabelTrialDaysRemaining = New System.Windows.Forms.Label()
        Me.LabelDescription = New System.Windows.Forms.Label()
        Me.LabelProduct = New System.Windows.Forms.Label()
        Me.PictureBoxProduct = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanelRegistration = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonActivate = New System.Windows.Forms.Button()
        Me.ButtonContinue = New System.Windows.Forms.Button()
        Me.SplitContainerRegistration.Panel1.SuspendLayout()
        Me.SplitContainerRegistration.Panel2.SuspendLayout()
        Me.SplitContainerRegistration.SuspendLayout()
        Me.TableLayoutPanelWeb.SuspendLayout()
        CType(Me.PictureBoxProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanelRegistration.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainerRegistration
        '
        Me.SplitContainerRegistration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerRegistration.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerRegistration.Name = "SplitContainerRegistration"
        Me.SplitContainerRegistration.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerRegistration.Panel1
        '
        Me.SplitContainerRegistration.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainerRegistration.Panel1.Controls.Add(Me.TableLayoutPanelWeb)
        Me.SplitContainerRegistration.Panel1.Controls.Add(Me.LabelContact)
        Me.SplitContainerRegistration.Panel1.Controls.Add(Me.LabelProductKey)
        Me.SplitContainerRegistration.Panel1.Controls.Add(Me.LabelName)
        Me.SplitContainerRegistration.Panel1.Controls.Add(Me.TextBoxName)
        Me.SplitContainerRegistration.Panel1.Controls.Add(Me.TextBoxProductKey)
        Me.SplitContainerRegistration.Panel1.Controls.Add(Me.LabelDirections)
        Me.SplitContainerRegistration.Panel1.Controls.Add(Me.LabelTrialDaysRemaining)
        Me.SplitContainerRegistration.Panel1.Controls.Add(Me.LabelDescription)
        Me.SplitContainerRegistration.Panel1.Controls.Add(Me.LabelProduct)
        Me.SplitContainerRegistration.Panel1.Controls.Add(Me.PictureBoxProduct)
        '
        'SplitContainerRegistration.Panel2
        '
        Me.SplitContainerRegistration.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainerRegistration.Panel2.Controls.Add(Me.TableLayoutPanelRegistration)
        Me.SplitContainerRegistration.Panel2MinSize = 62
        Me.SplitContainerRegistration.Size = New System.Drawing.Size(490, 342)
        Me.SplitContainerRegistration.SplitterDistance = 259
        Me.SplitContainerRegistration.SplitterWidth = 1
        Me.SplitContainerRegistration.TabIndex = 0
        '
        'TableLayoutPanelWeb
        '
        Me.TableLayoutPanelWeb.ColumnCount = 3
        Me.TableLayoutPanelWeb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelWeb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanelWeb.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelWeb.Controls.Add(Me.LinkLabelWeb, 1, 0)
        Me.TableLayoutPanelWeb.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanelWeb.Location = New System.Drawing.Point(0, 229)
        Me.TableLayoutPanelWeb.Name = "TableLayoutPanelWeb"
        Me.TableLayoutPanelWeb.RowCount = 2
        Me.TableLayoutPanelWeb.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanelWeb.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanelWeb.Size = New System.Drawing.Size(490, 30)
        Me.TableLayoutPanelWeb.TabIndex = 2
        '
        'LinkLabelWeb
        '
        Me.LinkLabelWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabelWeb.AutoSize = True
        Me.LinkLabelWeb.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabelWeb.Location = New System.Drawing.Point(176, 2)
        Me.LinkLabelWeb.Name = "LinkLabelWeb"
        Me.LinkLabelWeb.Size = New System.Drawing.Size(138, 15)
        Me.LinkLabelWeb.TabIndex = 0
        Me.LinkLabelWeb.TabStop = True
        Me.LinkLabelWeb.Text = "http://www.product-site.example"
        '
        'LabelContact
        '
        Me.LabelContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelContact.Location = New System.Drawing.Point(12, 196)
        Me.LabelContact.Name = "LabelContact"
        Me.LabelContact.Size = New System.Drawing.Size(466, 34)
        Me.LabelContact.TabIndex = 3
        Me.LabelContact.Text = "If you want to purchase a Product Key, call Sample Vendor Inc. at 800-555-0" & _
    "199 or visit their website at:"
        '
        'LabelProductKey
        '
        Me.LabelProductKey.AutoSize = True
        Me.LabelProductKey.Location = New System.Drawing.Point(31, 166)
        Me.LabelProductKey.Name = "LabelProductKey"
        Me.LabelProductKey.Size = New System.Drawing.Size(71, 15)
        Me.LabelProductKey.TabIndex = 4
        Me.LabelProductKey.Text = "Product Key"
        '
        'LabelName
        '
        Me.LabelName.AutoSize = True
        Me.LabelName.Location = New System.Drawing.Point(63, 137)
        Me.LabelName.Name = "LabelName"
        Me.LabelName.Size = New System.Drawing.Size(39, 15)
        Me.LabelName.TabIndex = 5
        Me.LabelName.Text = "Name"
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(108, 134)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(351, 23)
        Me.TextBoxName.TabIndex = 0
        '
        'TextBoxProductKey
        '
        Me.TextBoxProductKey.Location = New System.Drawing.Point(108, 163)
        Me.TextBoxProductKey.Name = "TextBoxProductKey"
        Me.TextBoxProductKey.Size = New System.Drawing.Size(351, 23)
        Me.TextBoxProductKey.TabIndex = 1
        '
        'LabelDirections
        '
        Me.LabelDirections.Location = New System.Drawing.Point(12, 92)
        Me.LabelDirections.Name = "LabelDirections"
        Me.LabelDirections.Size = New System.Drawing.Size(466, 34)
        Me.LabelDirections.TabIndex = 6
        Me.LabelDirections.Text = "To register and activate your software, enter or paste your name and product key " & _
    "in the boxes below and press Activate. To continue your trial, press Continue."
        '
        'LabelTrialDaysRemaining
        '
        Me.LabelTrialDaysRemaining.AutoSize = True
        Me.LabelTrialDaysRemaining.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTrialDaysRemaining.ForeColor = System.Drawing.Color.DarkRed
        Me.LabelTrialDaysRemaining.Location = New System.Drawing.Point(102, 65)
        Me.LabelTrialDaysRemaining.Name = "LabelTrialDaysRemaining"
        Me.LabelTrialDaysRemaining.Size = New System.Drawing.Size(354, 18)
        Me.LabelTrialDaysRemaining.TabIndex = 7
        Me.LabelTrialDaysRemaining.Text = "You have 30 days remaining in your FREE trial."
        '
        'LabelDescription
        '
        Me.LabelDescription.AutoSize = True
        Me.LabelDescription.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDescription.Location = New System.Drawing.Point(102, 44)
        Me.LabelDescription.Name = "LabelDescription"
        Me.LabelDescription.Size = New System.Drawing.Size(299, 18)
        Me.LabelDescription.TabIndex = 8
        Me.LabelDescription.Text = "Product Registration and Activation"
        '
        'LabelProduct
        '
        Me.LabelProduct.AutoSize = True
        Me.LabelProduct.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProduct.Location = New System.Drawing.Point(102, 12)
        Me.LabelProduct.Name = "LabelProduct"
        Me.LabelProduct.Size = New System.Drawing.Size(242, 29)
        Me.LabelProduct.TabIndex = 9
        Me.LabelProduct.Text = "Virtual DJ Pro 2013"
        '
        'PictureBoxProduct
        '
        Me.PictureBoxProduct.Location = New System.Drawing.Point(12, 12)
        Me.PictureBoxProduct.Name = "PictureBoxProduct"
        Me.PictureBoxProduct.Size = New System.Drawing.Size(72, 72)
        Me.PictureBoxProduct.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxProduct.TabIndex = 0
        Me.PictureBoxProduct.TabStop = False
        '
        'TableLayoutPanelRegistration
        '
        Me.TableLayoutPanelRegistration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanelRegistration.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanelRegistration.ColumnCount = 3
        Me.TableLayoutPanelRegistration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanelRegistration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanelRegistration.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanelRegistration.Controls.Add(Me.ButtonCancel, 0, 0)
        Me.TableLayoutPanelRegistration.Controls.Add(Me.ButtonActivate, 1, 0)
        Me.TableLayoutPanelRegistration.Controls.Add(Me.ButtonContinue, 2, 0)
        Me.TableLayoutPanelRegistration.Location = New System.Drawing.Point(141, 23)
        Me.TableLayoutPanelRegistration.Name = "TableLayoutPanelRegistration"
        Me.TableLayoutPanelRegistration.RowCount = 1
        Me.TableLayoutPanelRegistration.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanelRegistration.Size = New System.Drawing.Size(337, 37)
        Me.TableLayoutPanelRegistration.TabIndex = 0
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(3, 6)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(106, 25)
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonActivate
        '
        Me.ButtonActivate.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonActivate.Enabled = False
        Me.ButtonActivate.Location = New System.Drawing.Point(115, 6)
        Me.ButtonActivate.Name = "ButtonActivate"
        Me.ButtonActivate.Size = New System.Drawing.Size(106, 25)
        Me.ButtonActivate.TabIndex = 0
        Me.ButtonActivate.Text = "Activate"
        Me.ButtonActivate.UseVisualStyleBackColor = True
        '
        'ButtonContinue
        '
        Me.ButtonContinue.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonContinue.Location = New System.Drawing.Point(227, 6)
        Me.ButtonContinue.Name = "ButtonContinue"
        Me.ButtonContinue.Size = New System.Drawing.Size(107, 25)
        Me.ButtonContinue.TabIndex = 1
        Me.ButtonContinue.Text = "Continue"
        Me.ButtonContinue.UseVisualStyleBackColor = True
        '
        'RegistrationForm
        '
        Me.AcceptButton = Me.ButtonContinue
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(490, 342)
        Me.Controls.Add(Me.SplitContainerRegistration)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegistrationForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Registration and Activation"
        Me.TopMost = True
        Me.SplitContainerRegistration.Panel1.ResumeLayout(False)
        Me.SplitContainerRegistration.Panel1.PerformLayout()
        Me.SplitContainerRegistration.Panel2.ResumeLayout(False)
        Me.SplitContainerRegistration.ResumeLayout(False)
        Me.TableLayoutPanelWeb.ResumeLayout(False)
        Me.TableLayoutPanelWeb.PerformLayout()
        CType(Me.PictureBoxProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanelRegistration.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainerRegistration As SplitContainer
    Friend WithEvents TableLayoutPanelRegistration As TableLayoutPanel
    Friend WithEvents ButtonCancel As Button
    Friend WithEvents ButtonActivate As Button
    Friend WithEvents ButtonContinue As Button
    Friend WithEvents PictureBoxProduct As PictureBox
    Friend WithEvents LabelTrialDaysRemaining As Label
    Friend WithEvents LabelDescription As Label
    Friend WithEvents LabelProduct As Label
    Friend WithEvents LabelDirections As Label
    Friend WithEvents LabelProductKey As Label
    Friend WithEvents LabelName As Label
    Friend WithEvents TextBoxName As TextBox
    Friend WithEvents TextBoxProductKey As TextBox
    Friend WithEvents LabelContact As Label
    Friend WithEvents TableLayoutPanelWeb As TableLayoutPanel
    Friend WithEvents LinkLabelWeb As LinkLabel
End Class
