<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BrowseCategoriesDialog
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BrowseCategoriesDialog))
        Me.SplitContainerHorizontal = New System.Windows.Forms.SplitContainer()
        Me.SplitContainerVertical = New System.Windows.Forms.SplitContainer()
        Me.ListViewCategories = New System.Windows.Forms.ListView()
        Me.ColumnHeaderCategory = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PanelHeader = New System.Windows.Forms.Panel()
        Me.LabelCategories = New System.Windows.Forms.Label()
        Me.ListViewFolder = New System.Windows.Forms.ListView()
        Me.ColumnHeaderFile = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderPath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PanelNavigation = New System.Windows.Forms.Panel()
        Me.ComboBoxFavorites = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanelBottom = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainerHorizontal.Panel1.SuspendLayout()
        Me.SplitContainerHorizontal.Panel2.SuspendLayout()
        Me.SplitContainerHorizontal.SuspendLayout()
        Me.SplitContainerVertical.Panel1.SuspendLayout()
        Me.SplitContainerVertical.Panel2.SuspendLayout()
        Me.SplitContainerVertical.SuspendLayout()
        Me.PanelHeader.SuspendLayout()
        Me.PanelNavigation.SuspendLayout()
        Me.TableLayoutPanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainerHorizontal
        '
        Me.SplitContainerHorizontal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerHorizontal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SplitContainerHorizontal.IsSplitterFixed = True
        Me.SplitContainerHorizontal.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerHorizontal.Name = "SplitContainerHorizontal"
        Me.SplitContainerHorizontal.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerHorizontal.Panel1
        '
        Me.SplitContainerHorizontal.Panel1.Controls.Add(Me.SplitContainerVertical)
        '
        'SplitContainerHorizontal.Panel2
        '
        Me.SplitContainerHorizontal.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainerHorizontal.Panel2.Controls.Add(Me.TableLayoutPanelBottom)
        Me.SplitContainerHorizontal.Size = New System.Drawing.Size(694, 415)
        Me.SplitContainerHorizontal.SplitterDistance = 366
        Me.SplitContainerHorizontal.SplitterWidth = 1
        Me.SplitContainerHorizontal.TabIndex = 0
        '
        'SplitContainerVertical
        '
        Me.SplitContainerVertical.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerVertical.IsSplitterFixed = True
        Me.SplitContainerVertical.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerVertical.Name = "SplitContainerVertical"
        '
        'SplitContainerVertical.Panel1
        '
        Me.SplitContainerVertical.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainerVertical.Panel1.Controls.Add(Me.ListViewCategories)
        Me.SplitContainerVertical.Panel1.Controls.Add(Me.PanelHeader)
        '
        'SplitContainerVertical.Panel2
        '
        Me.SplitContainerVertical.Panel2.Controls.Add(Me.ListViewFolder)
        Me.SplitContainerVertical.Panel2.Controls.Add(Me.PanelNavigation)
        Me.SplitContainerVertical.Size = New System.Drawing.Size(694, 366)
        Me.SplitContainerVertical.SplitterDistance = 262
        Me.SplitContainerVertical.SplitterWidth = 1
        Me.SplitContainerVertical.TabIndex = 0
        '
        'ListViewCategories
        '
        Me.ListViewCategories.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderCategory})
        Me.ListViewCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewCategories.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewCategories.Location = New System.Drawing.Point(0, 38)
        Me.ListViewCategories.Name = "ListViewCategories"
        Me.ListViewCategories.Size = New System.Drawing.Size(262, 328)
        Me.ListViewCategories.TabIndex = 2
        Me.ListViewCategories.UseCompatibleStateImageBehavior = False
        Me.ListViewCategories.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderCategory
        '
        Me.ColumnHeaderCategory.Text = "Category"
        Me.ColumnHeaderCategory.Width = 255
        '
        'PanelHeader
        '
        Me.PanelHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelHeader.Controls.Add(Me.LabelCategories)
        Me.PanelHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHeader.Location = New System.Drawing.Point(0, 0)
        Me.PanelHeader.Name = "PanelHeader"
        Me.PanelHeader.Size = New System.Drawing.Size(262, 38)
        Me.PanelHeader.TabIndex = 1
        '
        'LabelCategories
        '
        Me.LabelCategories.AutoSize = True
        Me.LabelCategories.Location = New System.Drawing.Point(103, 12)
        Me.LabelCategories.Name = "LabelCategories"
        Me.LabelCategories.Size = New System.Drawing.Size(63, 15)
        Me.LabelCategories.TabIndex = 0
        Me.LabelCategories.Text = "Categories"
        '
        'ListViewFolder
        '
        Me.ListViewFolder.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderFile, Me.ColumnHeaderPath})
        Me.ListViewFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListViewFolder.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewFolder.FullRowSelect = True
        Me.ListViewFolder.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewFolder.Location = New System.Drawing.Point(0, 38)
        Me.ListViewFolder.Name = "ListViewFolder"
        Me.ListViewFolder.Size = New System.Drawing.Size(431, 328)
        Me.ListViewFolder.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListViewFolder.TabIndex = 2
        Me.ListViewFolder.UseCompatibleStateImageBehavior = False
        Me.ListViewFolder.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderFile
        '
        Me.ColumnHeaderFile.Text = "File"
        Me.ColumnHeaderFile.Width = 360
        '
        'ColumnHeaderPath
        '
        Me.ColumnHeaderPath.Text = "Path"
        Me.ColumnHeaderPath.Width = 0
        '
        'PanelNavigation
        '
        Me.PanelNavigation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelNavigation.Controls.Add(Me.ComboBoxFavorites)
        Me.PanelNavigation.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNavigation.Location = New System.Drawing.Point(0, 0)
        Me.PanelNavigation.Name = "PanelNavigation"
        Me.PanelNavigation.Size = New System.Drawing.Size(431, 38)
        Me.PanelNavigation.TabIndex = 0
        '
        'ComboBoxFavorites
        '
        Me.ComboBoxFavorites.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxFavorites.FormattingEnabled = True
        Me.ComboBoxFavorites.Location = New System.Drawing.Point(23, 8)
        Me.ComboBoxFavorites.Name = "ComboBoxFavorites"
        Me.ComboBoxFavorites.Size = New System.Drawing.Size(386, 23)
        Me.ComboBoxFavorites.TabIndex = 0
        '
        'TableLayoutPanelBottom
        '
        Me.TableLayoutPanelBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanelBottom.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanelBottom.ColumnCount = 2
        Me.TableLayoutPanelBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelBottom.Controls.Add(Me.ButtonCancel, 0, 0)
        Me.TableLayoutPanelBottom.Controls.Add(Me.ButtonOK, 1, 0)
        Me.TableLayoutPanelBottom.Location = New System.Drawing.Point(516, 10)
        Me.TableLayoutPanelBottom.Name = "TableLayoutPanelBottom"
        Me.TableLayoutPanelBottom.RowCount = 1
        Me.TableLayoutPanelBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanelBottom.Size = New System.Drawing.Size(168, 30)
        Me.TableLayoutPanelBottom.TabIndex = 0
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(6, 3)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(75, 24)
        Me.ButtonCancel.TabIndex = 0
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonOK.Location = New System.Drawing.Point(90, 3)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(75, 24)
        Me.ButtonOK.TabIndex = 1
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'BrowseCategoriesDialog
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(694, 415)
        Me.Controls.Add(Me.SplitContainerHorizontal)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "BrowseCategoriesDialog"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Browse Categories Dialog"
        Me.SplitContainerHorizontal.Panel1.ResumeLayout(False)
        Me.SplitContainerHorizontal.Panel2.ResumeLayout(False)
        Me.SplitContainerHorizontal.ResumeLayout(False)
        Me.SplitContainerVertical.Panel1.ResumeLayout(False)
        Me.SplitContainerVertical.Panel2.ResumeLayout(False)
        Me.SplitContainerVertical.ResumeLayout(False)
        Me.PanelHeader.ResumeLayout(False)
        Me.PanelHeader.PerformLayout()
        Me.PanelNavigation.ResumeLayout(False)
        Me.TableLayoutPanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainerHorizontal As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanelBottom As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents SplitContainerVertical As System.Windows.Forms.SplitContainer
    Friend WithEvents PanelNavigation As System.Windows.Forms.Panel
    Friend WithEvents ListViewFolder As System.Windows.Forms.ListView
    Friend WithEvents ComboBoxFavorites As System.Windows.Forms.ComboBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ColumnHeaderFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewCategories As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderCategory As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelHeader As System.Windows.Forms.Panel
    Friend WithEvents LabelCategories As System.Windows.Forms.Label
End Class
