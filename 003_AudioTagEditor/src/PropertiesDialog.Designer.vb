<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PropertiesDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PropertiesDialog))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.TabControlProperties = New System.Windows.Forms.TabControl()
        Me.TabPageGeneral = New System.Windows.Forms.TabPage()
        Me.TextBoxLocation = New System.Windows.Forms.TextBox()
        Me.CheckBoxHidden = New System.Windows.Forms.CheckBox()
        Me.CheckBoxReadOnly = New System.Windows.Forms.CheckBox()
        Me.LabelAttributesDescription = New System.Windows.Forms.Label()
        Me.LabelAccessedDescription = New System.Windows.Forms.Label()
        Me.LabelModifiedDescription = New System.Windows.Forms.Label()
        Me.LabelCreatedDescription = New System.Windows.Forms.Label()
        Me.LabelAccessed = New System.Windows.Forms.Label()
        Me.LabelModified = New System.Windows.Forms.Label()
        Me.LabelCreated = New System.Windows.Forms.Label()
        Me.LabelSize = New System.Windows.Forms.Label()
        Me.LabelSizeDescription = New System.Windows.Forms.Label()
        Me.LabelLocationDescription = New System.Windows.Forms.Label()
        Me.LabelMiddleSeparator = New System.Windows.Forms.Label()
        Me.LabelBottomSeparator = New System.Windows.Forms.Label()
        Me.PictureBoxFile = New System.Windows.Forms.PictureBox()
        Me.TextBoxFileName = New System.Windows.Forms.TextBox()
        Me.LabelTopSeparator = New System.Windows.Forms.Label()
        Me.TabPageSummary = New System.Windows.Forms.TabPage()
        Me.PanelSummary = New System.Windows.Forms.Panel()
        Me.LabelOriginalFilename = New System.Windows.Forms.Label()
        Me.LabelOriginalFilenameDescription = New System.Windows.Forms.Label()
        Me.LabelInternalName = New System.Windows.Forms.Label()
        Me.LabelInternalNameDescription = New System.Windows.Forms.Label()
        Me.LabelTrademark = New System.Windows.Forms.Label()
        Me.LabelTrademarkDescription = New System.Windows.Forms.Label()
        Me.LabelComments = New System.Windows.Forms.Label()
        Me.LabelCommentsDescription = New System.Windows.Forms.Label()
        Me.LabelFileDescription = New System.Windows.Forms.Label()
        Me.LabelFileDescriptionDescription = New System.Windows.Forms.Label()
        Me.LabelFileVersion = New System.Windows.Forms.Label()
        Me.LabelFileVersionDescription = New System.Windows.Forms.Label()
        Me.LabelCopyright = New System.Windows.Forms.Label()
        Me.LabelCopyrightDescription = New System.Windows.Forms.Label()
        Me.LabelProductVersion = New System.Windows.Forms.Label()
        Me.LabelProductVersionDescription = New System.Windows.Forms.Label()
        Me.LabelProductName = New System.Windows.Forms.Label()
        Me.LabelProductNameDescription = New System.Windows.Forms.Label()
        Me.LabelCompanyName = New System.Windows.Forms.Label()
        Me.LabelCompanyNameDescription = New System.Windows.Forms.Label()
        Me.TabPageAudioProperties = New System.Windows.Forms.TabPage()
        Me.PanelAudioProperties = New System.Windows.Forms.Panel()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.LabelTitleDescription = New System.Windows.Forms.Label()
        Me.LabelArtist = New System.Windows.Forms.Label()
        Me.LabelArtistDescription = New System.Windows.Forms.Label()
        Me.LabelTrack = New System.Windows.Forms.Label()
        Me.LabelTrackDescription = New System.Windows.Forms.Label()
        Me.LabelAlbum = New System.Windows.Forms.Label()
        Me.LabelAlbumDescription = New System.Windows.Forms.Label()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelVersionDescription = New System.Windows.Forms.Label()
        Me.LabelVbr = New System.Windows.Forms.Label()
        Me.LabelVbrDescription = New System.Windows.Forms.Label()
        Me.LabelBitRate = New System.Windows.Forms.Label()
        Me.LabelBitRateDescription = New System.Windows.Forms.Label()
        Me.LabelTags = New System.Windows.Forms.Label()
        Me.LabelTagsDescription = New System.Windows.Forms.Label()
        Me.LabelEncodedBy = New System.Windows.Forms.Label()
        Me.LabelEncodedByDescription = New System.Windows.Forms.Label()
        Me.LabelFrequency = New System.Windows.Forms.Label()
        Me.LabelFrequencyDescription = New System.Windows.Forms.Label()
        Me.LabelDuration = New System.Windows.Forms.Label()
        Me.LabelDurationDescription = New System.Windows.Forms.Label()
        Me.LabelChannelMode = New System.Windows.Forms.Label()
        Me.LabelChannelModeDescription = New System.Windows.Forms.Label()
        Me.LabelChannels = New System.Windows.Forms.Label()
        Me.LabelChannelsDescription = New System.Windows.Forms.Label()
        Me.LabelAudioFormat = New System.Windows.Forms.Label()
        Me.LabelAudioFormatDescription = New System.Windows.Forms.Label()
        Me.TabPageAlbumArt = New System.Windows.Forms.TabPage()
        Me.PictureBoxAlbumArt = New System.Windows.Forms.PictureBox()
        Me.ImageListIconConverter = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControlProperties.SuspendLayout()
        Me.TabPageGeneral.SuspendLayout()
        CType(Me.PictureBoxFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageSummary.SuspendLayout()
        Me.PanelSummary.SuspendLayout()
        Me.TabPageAudioProperties.SuspendLayout()
        Me.PanelAudioProperties.SuspendLayout()
        Me.TabPageAlbumArt.SuspendLayout()
        CType(Me.PictureBoxAlbumArt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonOk, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonCancel, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(243, 413)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 30)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'ButtonOk
        '
        Me.ButtonOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonOk.Location = New System.Drawing.Point(3, 3)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(67, 24)
        Me.ButtonOk.TabIndex = 0
        Me.ButtonOk.Text = "OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(76, 3)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(67, 24)
        Me.ButtonCancel.TabIndex = 1
        Me.ButtonCancel.Text = "Cancel"
        '
        'TabControlProperties
        '
        Me.TabControlProperties.Controls.Add(Me.TabPageGeneral)
        Me.TabControlProperties.Controls.Add(Me.TabPageSummary)
        Me.TabControlProperties.Controls.Add(Me.TabPageAudioProperties)
        Me.TabControlProperties.Controls.Add(Me.TabPageAlbumArt)
        Me.TabControlProperties.Location = New System.Drawing.Point(7, 11)
        Me.TabControlProperties.Name = "TabControlProperties"
        Me.TabControlProperties.SelectedIndex = 0
        Me.TabControlProperties.Size = New System.Drawing.Size(382, 390)
        Me.TabControlProperties.TabIndex = 1
        '
        'TabPageGeneral
        '
        Me.TabPageGeneral.Controls.Add(Me.TextBoxLocation)
        Me.TabPageGeneral.Controls.Add(Me.CheckBoxHidden)
        Me.TabPageGeneral.Controls.Add(Me.CheckBoxReadOnly)
        Me.TabPageGeneral.Controls.Add(Me.LabelAttributesDescription)
        Me.TabPageGeneral.Controls.Add(Me.LabelAccessedDescription)
        Me.TabPageGeneral.Controls.Add(Me.LabelModifiedDescription)
        Me.TabPageGeneral.Controls.Add(Me.LabelCreatedDescription)
        Me.TabPageGeneral.Controls.Add(Me.LabelAccessed)
        Me.TabPageGeneral.Controls.Add(Me.LabelModified)
        Me.TabPageGeneral.Controls.Add(Me.LabelCreated)
        Me.TabPageGeneral.Controls.Add(Me.LabelSize)
        Me.TabPageGeneral.Controls.Add(Me.LabelSizeDescription)
        Me.TabPageGeneral.Controls.Add(Me.LabelLocationDescription)
        Me.TabPageGeneral.Controls.Add(Me.LabelMiddleSeparator)
        Me.TabPageGeneral.Controls.Add(Me.LabelBottomSeparator)
        Me.TabPageGeneral.Controls.Add(Me.PictureBoxFile)
        Me.TabPageGeneral.Controls.Add(Me.TextBoxFileName)
        Me.TabPageGeneral.Controls.Add(Me.LabelTopSeparator)
        Me.TabPageGeneral.Location = New System.Drawing.Point(4, 24)
        Me.TabPageGeneral.Name = "TabPageGeneral"
        Me.TabPageGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageGeneral.Size = New System.Drawing.Size(374, 362)
        Me.TabPageGeneral.TabIndex = 0
        Me.TabPageGeneral.Text = "General"
        Me.TabPageGeneral.UseVisualStyleBackColor = True
        '
        'TextBoxLocation
        '
        Me.TextBoxLocation.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxLocation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxLocation.Location = New System.Drawing.Point(83, 87)
        Me.TextBoxLocation.Name = "TextBoxLocation"
        Me.TextBoxLocation.ReadOnly = True
        Me.TextBoxLocation.Size = New System.Drawing.Size(274, 16)
        Me.TextBoxLocation.TabIndex = 23
        '
        'CheckBoxHidden
        '
        Me.CheckBoxHidden.AutoSize = True
        Me.CheckBoxHidden.Location = New System.Drawing.Point(178, 307)
        Me.CheckBoxHidden.Name = "CheckBoxHidden"
        Me.CheckBoxHidden.Size = New System.Drawing.Size(65, 19)
        Me.CheckBoxHidden.TabIndex = 22
        Me.CheckBoxHidden.Text = "&Hidden"
        Me.CheckBoxHidden.UseVisualStyleBackColor = True
        '
        'CheckBoxReadOnly
        '
        Me.CheckBoxReadOnly.AutoSize = True
        Me.CheckBoxReadOnly.Location = New System.Drawing.Point(86, 307)
        Me.CheckBoxReadOnly.Name = "CheckBoxReadOnly"
        Me.CheckBoxReadOnly.Size = New System.Drawing.Size(82, 19)
        Me.CheckBoxReadOnly.TabIndex = 21
        Me.CheckBoxReadOnly.Text = "&Read-Only"
        Me.CheckBoxReadOnly.UseVisualStyleBackColor = True
        '
        'LabelAttributesDescription
        '
        Me.LabelAttributesDescription.AutoSize = True
        Me.LabelAttributesDescription.Location = New System.Drawing.Point(17, 308)
        Me.LabelAttributesDescription.Name = "LabelAttributesDescription"
        Me.LabelAttributesDescription.Size = New System.Drawing.Size(62, 15)
        Me.LabelAttributesDescription.TabIndex = 18
        Me.LabelAttributesDescription.Text = "Attributes:"
        '
        'LabelAccessedDescription
        '
        Me.LabelAccessedDescription.AutoSize = True
        Me.LabelAccessedDescription.Location = New System.Drawing.Point(17, 247)
        Me.LabelAccessedDescription.Name = "LabelAccessedDescription"
        Me.LabelAccessedDescription.Size = New System.Drawing.Size(59, 15)
        Me.LabelAccessedDescription.TabIndex = 17
        Me.LabelAccessedDescription.Text = "Accessed:"
        '
        'LabelModifiedDescription
        '
        Me.LabelModifiedDescription.AutoSize = True
        Me.LabelModifiedDescription.Location = New System.Drawing.Point(17, 214)
        Me.LabelModifiedDescription.Name = "LabelModifiedDescription"
        Me.LabelModifiedDescription.Size = New System.Drawing.Size(58, 15)
        Me.LabelModifiedDescription.TabIndex = 16
        Me.LabelModifiedDescription.Text = "Modified:"
        '
        'LabelCreatedDescription
        '
        Me.LabelCreatedDescription.AutoSize = True
        Me.LabelCreatedDescription.Location = New System.Drawing.Point(17, 181)
        Me.LabelCreatedDescription.Name = "LabelCreatedDescription"
        Me.LabelCreatedDescription.Size = New System.Drawing.Size(51, 15)
        Me.LabelCreatedDescription.TabIndex = 15
        Me.LabelCreatedDescription.Text = "Created:"
        '
        'LabelAccessed
        '
        Me.LabelAccessed.AutoEllipsis = True
        Me.LabelAccessed.Location = New System.Drawing.Point(83, 247)
        Me.LabelAccessed.Name = "LabelAccessed"
        Me.LabelAccessed.Size = New System.Drawing.Size(274, 16)
        Me.LabelAccessed.TabIndex = 14
        '
        'LabelModified
        '
        Me.LabelModified.AutoEllipsis = True
        Me.LabelModified.Location = New System.Drawing.Point(83, 214)
        Me.LabelModified.Name = "LabelModified"
        Me.LabelModified.Size = New System.Drawing.Size(274, 16)
        Me.LabelModified.TabIndex = 13
        '
        'LabelCreated
        '
        Me.LabelCreated.AutoEllipsis = True
        Me.LabelCreated.Location = New System.Drawing.Point(83, 181)
        Me.LabelCreated.Name = "LabelCreated"
        Me.LabelCreated.Size = New System.Drawing.Size(274, 16)
        Me.LabelCreated.TabIndex = 12
        '
        'LabelSize
        '
        Me.LabelSize.AutoEllipsis = True
        Me.LabelSize.Location = New System.Drawing.Point(83, 120)
        Me.LabelSize.Name = "LabelSize"
        Me.LabelSize.Size = New System.Drawing.Size(274, 16)
        Me.LabelSize.TabIndex = 11
        '
        'LabelSizeDescription
        '
        Me.LabelSizeDescription.AutoSize = True
        Me.LabelSizeDescription.Location = New System.Drawing.Point(17, 120)
        Me.LabelSizeDescription.Name = "LabelSizeDescription"
        Me.LabelSizeDescription.Size = New System.Drawing.Size(30, 15)
        Me.LabelSizeDescription.TabIndex = 9
        Me.LabelSizeDescription.Text = "Size:"
        '
        'LabelLocationDescription
        '
        Me.LabelLocationDescription.AutoSize = True
        Me.LabelLocationDescription.Location = New System.Drawing.Point(17, 88)
        Me.LabelLocationDescription.Name = "LabelLocationDescription"
        Me.LabelLocationDescription.Size = New System.Drawing.Size(56, 15)
        Me.LabelLocationDescription.TabIndex = 8
        Me.LabelLocationDescription.Text = "Location:"
        '
        'LabelMiddleSeparator
        '
        Me.LabelMiddleSeparator.BackColor = System.Drawing.Color.Gray
        Me.LabelMiddleSeparator.Location = New System.Drawing.Point(17, 158)
        Me.LabelMiddleSeparator.Name = "LabelMiddleSeparator"
        Me.LabelMiddleSeparator.Size = New System.Drawing.Size(340, 1)
        Me.LabelMiddleSeparator.TabIndex = 7
        '
        'LabelBottomSeparator
        '
        Me.LabelBottomSeparator.BackColor = System.Drawing.Color.Gray
        Me.LabelBottomSeparator.Location = New System.Drawing.Point(17, 285)
        Me.LabelBottomSeparator.Name = "LabelBottomSeparator"
        Me.LabelBottomSeparator.Size = New System.Drawing.Size(340, 1)
        Me.LabelBottomSeparator.TabIndex = 6
        '
        'PictureBoxFile
        '
        Me.PictureBoxFile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBoxFile.Location = New System.Drawing.Point(17, 15)
        Me.PictureBoxFile.Name = "PictureBoxFile"
        Me.PictureBoxFile.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxFile.TabIndex = 5
        Me.PictureBoxFile.TabStop = False
        '
        'TextBoxFileName
        '
        Me.TextBoxFileName.Location = New System.Drawing.Point(65, 20)
        Me.TextBoxFileName.Name = "TextBoxFileName"
        Me.TextBoxFileName.Size = New System.Drawing.Size(292, 23)
        Me.TextBoxFileName.TabIndex = 4
        '
        'LabelTopSeparator
        '
        Me.LabelTopSeparator.BackColor = System.Drawing.Color.Gray
        Me.LabelTopSeparator.Location = New System.Drawing.Point(17, 65)
        Me.LabelTopSeparator.Name = "LabelTopSeparator"
        Me.LabelTopSeparator.Size = New System.Drawing.Size(340, 1)
        Me.LabelTopSeparator.TabIndex = 3
        '
        'TabPageSummary
        '
        Me.TabPageSummary.BackColor = System.Drawing.Color.White
        Me.TabPageSummary.Controls.Add(Me.PanelSummary)
        Me.TabPageSummary.Location = New System.Drawing.Point(4, 24)
        Me.TabPageSummary.Name = "TabPageSummary"
        Me.TabPageSummary.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSummary.Size = New System.Drawing.Size(374, 362)
        Me.TabPageSummary.TabIndex = 1
        Me.TabPageSummary.Text = "Summary"
        Me.TabPageSummary.UseVisualStyleBackColor = True
        '
        'PanelSummary
        '
        Me.PanelSummary.BackColor = System.Drawing.Color.White
        Me.PanelSummary.Controls.Add(Me.LabelOriginalFilename)
        Me.PanelSummary.Controls.Add(Me.LabelOriginalFilenameDescription)
        Me.PanelSummary.Controls.Add(Me.LabelInternalName)
        Me.PanelSummary.Controls.Add(Me.LabelInternalNameDescription)
        Me.PanelSummary.Controls.Add(Me.LabelTrademark)
        Me.PanelSummary.Controls.Add(Me.LabelTrademarkDescription)
        Me.PanelSummary.Controls.Add(Me.LabelComments)
        Me.PanelSummary.Controls.Add(Me.LabelCommentsDescription)
        Me.PanelSummary.Controls.Add(Me.LabelFileDescription)
        Me.PanelSummary.Controls.Add(Me.LabelFileDescriptionDescription)
        Me.PanelSummary.Controls.Add(Me.LabelFileVersion)
        Me.PanelSummary.Controls.Add(Me.LabelFileVersionDescription)
        Me.PanelSummary.Controls.Add(Me.LabelCopyright)
        Me.PanelSummary.Controls.Add(Me.LabelCopyrightDescription)
        Me.PanelSummary.Controls.Add(Me.LabelProductVersion)
        Me.PanelSummary.Controls.Add(Me.LabelProductVersionDescription)
        Me.PanelSummary.Controls.Add(Me.LabelProductName)
        Me.PanelSummary.Controls.Add(Me.LabelProductNameDescription)
        Me.PanelSummary.Controls.Add(Me.LabelCompanyName)
        Me.PanelSummary.Controls.Add(Me.LabelCompanyNameDescription)
        Me.PanelSummary.Location = New System.Drawing.Point(3, 3)
        Me.PanelSummary.Name = "PanelSummary"
        Me.PanelSummary.Size = New System.Drawing.Size(368, 356)
        Me.PanelSummary.TabIndex = 1
        '
        'LabelOriginalFilename
        '
        Me.LabelOriginalFilename.AutoEllipsis = True
        Me.LabelOriginalFilename.Location = New System.Drawing.Point(108, 170)
        Me.LabelOriginalFilename.Name = "LabelOriginalFilename"
        Me.LabelOriginalFilename.Size = New System.Drawing.Size(245, 16)
        Me.LabelOriginalFilename.TabIndex = 44
        '
        'LabelOriginalFilenameDescription
        '
        Me.LabelOriginalFilenameDescription.AutoSize = True
        Me.LabelOriginalFilenameDescription.Location = New System.Drawing.Point(12, 170)
        Me.LabelOriginalFilenameDescription.Name = "LabelOriginalFilenameDescription"
        Me.LabelOriginalFilenameDescription.Size = New System.Drawing.Size(87, 15)
        Me.LabelOriginalFilenameDescription.TabIndex = 43
        Me.LabelOriginalFilenameDescription.Text = "Original Name:"
        '
        'LabelInternalName
        '
        Me.LabelInternalName.AutoEllipsis = True
        Me.LabelInternalName.Location = New System.Drawing.Point(108, 147)
        Me.LabelInternalName.Name = "LabelInternalName"
        Me.LabelInternalName.Size = New System.Drawing.Size(245, 16)
        Me.LabelInternalName.TabIndex = 42
        '
        'LabelInternalNameDescription
        '
        Me.LabelInternalNameDescription.AutoSize = True
        Me.LabelInternalNameDescription.Location = New System.Drawing.Point(12, 147)
        Me.LabelInternalNameDescription.Name = "LabelInternalNameDescription"
        Me.LabelInternalNameDescription.Size = New System.Drawing.Size(85, 15)
        Me.LabelInternalNameDescription.TabIndex = 41
        Me.LabelInternalNameDescription.Text = "Internal Name:"
        '
        'LabelTrademark
        '
        Me.LabelTrademark.AutoEllipsis = True
        Me.LabelTrademark.Location = New System.Drawing.Point(108, 101)
        Me.LabelTrademark.Name = "LabelTrademark"
        Me.LabelTrademark.Size = New System.Drawing.Size(245, 16)
        Me.LabelTrademark.TabIndex = 40
        '
        'LabelTrademarkDescription
        '
        Me.LabelTrademarkDescription.AutoSize = True
        Me.LabelTrademarkDescription.Location = New System.Drawing.Point(12, 101)
        Me.LabelTrademarkDescription.Name = "LabelTrademarkDescription"
        Me.LabelTrademarkDescription.Size = New System.Drawing.Size(67, 15)
        Me.LabelTrademarkDescription.TabIndex = 39
        Me.LabelTrademarkDescription.Text = "Trademark:"
        '
        'LabelComments
        '
        Me.LabelComments.AutoEllipsis = True
        Me.LabelComments.Location = New System.Drawing.Point(108, 271)
        Me.LabelComments.Name = "LabelComments"
        Me.LabelComments.Size = New System.Drawing.Size(245, 61)
        Me.LabelComments.TabIndex = 38
        '
        'LabelCommentsDescription
        '
        Me.LabelCommentsDescription.AutoSize = True
        Me.LabelCommentsDescription.Location = New System.Drawing.Point(12, 271)
        Me.LabelCommentsDescription.Name = "LabelCommentsDescription"
        Me.LabelCommentsDescription.Size = New System.Drawing.Size(69, 15)
        Me.LabelCommentsDescription.TabIndex = 37
        Me.LabelCommentsDescription.Text = "Comments:"
        '
        'LabelFileDescription
        '
        Me.LabelFileDescription.AutoEllipsis = True
        Me.LabelFileDescription.Location = New System.Drawing.Point(108, 193)
        Me.LabelFileDescription.Name = "LabelFileDescription"
        Me.LabelFileDescription.Size = New System.Drawing.Size(245, 61)
        Me.LabelFileDescription.TabIndex = 36
        '
        'LabelFileDescriptionDescription
        '
        Me.LabelFileDescriptionDescription.AutoSize = True
        Me.LabelFileDescriptionDescription.Location = New System.Drawing.Point(12, 193)
        Me.LabelFileDescriptionDescription.Name = "LabelFileDescriptionDescription"
        Me.LabelFileDescriptionDescription.Size = New System.Drawing.Size(91, 15)
        Me.LabelFileDescriptionDescription.TabIndex = 35
        Me.LabelFileDescriptionDescription.Text = "File Description:"
        '
        'LabelFileVersion
        '
        Me.LabelFileVersion.AutoEllipsis = True
        Me.LabelFileVersion.Location = New System.Drawing.Point(108, 124)
        Me.LabelFileVersion.Name = "LabelFileVersion"
        Me.LabelFileVersion.Size = New System.Drawing.Size(245, 16)
        Me.LabelFileVersion.TabIndex = 34
        '
        'LabelFileVersionDescription
        '
        Me.LabelFileVersionDescription.AutoSize = True
        Me.LabelFileVersionDescription.Location = New System.Drawing.Point(12, 124)
        Me.LabelFileVersionDescription.Name = "LabelFileVersionDescription"
        Me.LabelFileVersionDescription.Size = New System.Drawing.Size(70, 15)
        Me.LabelFileVersionDescription.TabIndex = 33
        Me.LabelFileVersionDescription.Text = "File Version:"
        '
        'LabelCopyright
        '
        Me.LabelCopyright.AutoEllipsis = True
        Me.LabelCopyright.Location = New System.Drawing.Point(108, 78)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(245, 16)
        Me.LabelCopyright.TabIndex = 32
        '
        'LabelCopyrightDescription
        '
        Me.LabelCopyrightDescription.AutoSize = True
        Me.LabelCopyrightDescription.Location = New System.Drawing.Point(12, 78)
        Me.LabelCopyrightDescription.Name = "LabelCopyrightDescription"
        Me.LabelCopyrightDescription.Size = New System.Drawing.Size(63, 15)
        Me.LabelCopyrightDescription.TabIndex = 31
        Me.LabelCopyrightDescription.Text = "Copyright:"
        '
        'LabelProductVersion
        '
        Me.LabelProductVersion.AutoEllipsis = True
        Me.LabelProductVersion.Location = New System.Drawing.Point(108, 55)
        Me.LabelProductVersion.Name = "LabelProductVersion"
        Me.LabelProductVersion.Size = New System.Drawing.Size(245, 16)
        Me.LabelProductVersion.TabIndex = 30
        '
        'LabelProductVersionDescription
        '
        Me.LabelProductVersionDescription.AutoSize = True
        Me.LabelProductVersionDescription.Location = New System.Drawing.Point(12, 55)
        Me.LabelProductVersionDescription.Name = "LabelProductVersionDescription"
        Me.LabelProductVersionDescription.Size = New System.Drawing.Size(94, 15)
        Me.LabelProductVersionDescription.TabIndex = 29
        Me.LabelProductVersionDescription.Text = "Product Version:"
        '
        'LabelProductName
        '
        Me.LabelProductName.AutoEllipsis = True
        Me.LabelProductName.Location = New System.Drawing.Point(108, 32)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(245, 16)
        Me.LabelProductName.TabIndex = 28
        '
        'LabelProductNameDescription
        '
        Me.LabelProductNameDescription.AutoSize = True
        Me.LabelProductNameDescription.Location = New System.Drawing.Point(12, 32)
        Me.LabelProductNameDescription.Name = "LabelProductNameDescription"
        Me.LabelProductNameDescription.Size = New System.Drawing.Size(87, 15)
        Me.LabelProductNameDescription.TabIndex = 27
        Me.LabelProductNameDescription.Text = "Product Name:"
        '
        'LabelCompanyName
        '
        Me.LabelCompanyName.AutoEllipsis = True
        Me.LabelCompanyName.Location = New System.Drawing.Point(108, 9)
        Me.LabelCompanyName.Name = "LabelCompanyName"
        Me.LabelCompanyName.Size = New System.Drawing.Size(245, 16)
        Me.LabelCompanyName.TabIndex = 26
        '
        'LabelCompanyNameDescription
        '
        Me.LabelCompanyNameDescription.AutoSize = True
        Me.LabelCompanyNameDescription.Location = New System.Drawing.Point(12, 9)
        Me.LabelCompanyNameDescription.Name = "LabelCompanyNameDescription"
        Me.LabelCompanyNameDescription.Size = New System.Drawing.Size(62, 15)
        Me.LabelCompanyNameDescription.TabIndex = 25
        Me.LabelCompanyNameDescription.Text = "Company:"
        '
        'TabPageAudioProperties
        '
        Me.TabPageAudioProperties.Controls.Add(Me.PanelAudioProperties)
        Me.TabPageAudioProperties.Location = New System.Drawing.Point(4, 24)
        Me.TabPageAudioProperties.Name = "TabPageAudioProperties"
        Me.TabPageAudioProperties.Size = New System.Drawing.Size(374, 362)
        Me.TabPageAudioProperties.TabIndex = 2
        Me.TabPageAudioProperties.Text = "Audio Properties"
        Me.TabPageAudioProperties.UseVisualStyleBackColor = True
        '
        'PanelAudioProperties
        '
        Me.PanelAudioProperties.BackColor = System.Drawing.Color.White
        Me.PanelAudioProperties.Controls.Add(Me.LabelTitle)
        Me.PanelAudioProperties.Controls.Add(Me.LabelTitleDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelArtist)
        Me.PanelAudioProperties.Controls.Add(Me.LabelArtistDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelTrack)
        Me.PanelAudioProperties.Controls.Add(Me.LabelTrackDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelAlbum)
        Me.PanelAudioProperties.Controls.Add(Me.LabelAlbumDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelVersion)
        Me.PanelAudioProperties.Controls.Add(Me.LabelVersionDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelVbr)
        Me.PanelAudioProperties.Controls.Add(Me.LabelVbrDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelBitRate)
        Me.PanelAudioProperties.Controls.Add(Me.LabelBitRateDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelTags)
        Me.PanelAudioProperties.Controls.Add(Me.LabelTagsDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelEncodedBy)
        Me.PanelAudioProperties.Controls.Add(Me.LabelEncodedByDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelFrequency)
        Me.PanelAudioProperties.Controls.Add(Me.LabelFrequencyDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelDuration)
        Me.PanelAudioProperties.Controls.Add(Me.LabelDurationDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelChannelMode)
        Me.PanelAudioProperties.Controls.Add(Me.LabelChannelModeDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelChannels)
        Me.PanelAudioProperties.Controls.Add(Me.LabelChannelsDescription)
        Me.PanelAudioProperties.Controls.Add(Me.LabelAudioFormat)
        Me.PanelAudioProperties.Controls.Add(Me.LabelAudioFormatDescription)
        Me.PanelAudioProperties.Location = New System.Drawing.Point(3, 3)
        Me.PanelAudioProperties.Name = "PanelAudioProperties"
        Me.PanelAudioProperties.Size = New System.Drawing.Size(368, 356)
        Me.PanelAudioProperties.TabIndex = 2
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoEllipsis = True
        Me.LabelTitle.Location = New System.Drawing.Point(108, 263)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(245, 16)
        Me.LabelTitle.TabIndex = 52
        '
        'LabelTitleDescription
        '
        Me.LabelTitleDescription.AutoSize = True
        Me.LabelTitleDescription.Location = New System.Drawing.Point(12, 263)
        Me.LabelTitleDescription.Name = "LabelTitleDescription"
        Me.LabelTitleDescription.Size = New System.Drawing.Size(33, 15)
        Me.LabelTitleDescription.TabIndex = 51
        Me.LabelTitleDescription.Text = "Title:"
        '
        'LabelArtist
        '
        Me.LabelArtist.AutoEllipsis = True
        Me.LabelArtist.Location = New System.Drawing.Point(108, 240)
        Me.LabelArtist.Name = "LabelArtist"
        Me.LabelArtist.Size = New System.Drawing.Size(245, 16)
        Me.LabelArtist.TabIndex = 50
        '
        'LabelArtistDescription
        '
        Me.LabelArtistDescription.AutoSize = True
        Me.LabelArtistDescription.Location = New System.Drawing.Point(12, 240)
        Me.LabelArtistDescription.Name = "LabelArtistDescription"
        Me.LabelArtistDescription.Size = New System.Drawing.Size(38, 15)
        Me.LabelArtistDescription.TabIndex = 49
        Me.LabelArtistDescription.Text = "Artist:"
        '
        'LabelTrack
        '
        Me.LabelTrack.AutoEllipsis = True
        Me.LabelTrack.Location = New System.Drawing.Point(108, 309)
        Me.LabelTrack.Name = "LabelTrack"
        Me.LabelTrack.Size = New System.Drawing.Size(245, 16)
        Me.LabelTrack.TabIndex = 48
        '
        'LabelTrackDescription
        '
        Me.LabelTrackDescription.AutoSize = True
        Me.LabelTrackDescription.Location = New System.Drawing.Point(12, 309)
        Me.LabelTrackDescription.Name = "LabelTrackDescription"
        Me.LabelTrackDescription.Size = New System.Drawing.Size(39, 15)
        Me.LabelTrackDescription.TabIndex = 47
        Me.LabelTrackDescription.Text = "Track:"
        '
        'LabelAlbum
        '
        Me.LabelAlbum.AutoEllipsis = True
        Me.LabelAlbum.Location = New System.Drawing.Point(108, 286)
        Me.LabelAlbum.Name = "LabelAlbum"
        Me.LabelAlbum.Size = New System.Drawing.Size(245, 16)
        Me.LabelAlbum.TabIndex = 46
        '
        'LabelAlbumDescription
        '
        Me.LabelAlbumDescription.AutoSize = True
        Me.LabelAlbumDescription.Location = New System.Drawing.Point(12, 286)
        Me.LabelAlbumDescription.Name = "LabelAlbumDescription"
        Me.LabelAlbumDescription.Size = New System.Drawing.Size(46, 15)
        Me.LabelAlbumDescription.TabIndex = 45
        Me.LabelAlbumDescription.Text = "Album:"
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoEllipsis = True
        Me.LabelVersion.Location = New System.Drawing.Point(108, 170)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(245, 16)
        Me.LabelVersion.TabIndex = 44
        '
        'LabelVersionDescription
        '
        Me.LabelVersionDescription.AutoSize = True
        Me.LabelVersionDescription.Location = New System.Drawing.Point(12, 170)
        Me.LabelVersionDescription.Name = "LabelVersionDescription"
        Me.LabelVersionDescription.Size = New System.Drawing.Size(49, 15)
        Me.LabelVersionDescription.TabIndex = 43
        Me.LabelVersionDescription.Text = "Version:"
        '
        'LabelVbr
        '
        Me.LabelVbr.AutoEllipsis = True
        Me.LabelVbr.Location = New System.Drawing.Point(108, 147)
        Me.LabelVbr.Name = "LabelVbr"
        Me.LabelVbr.Size = New System.Drawing.Size(245, 16)
        Me.LabelVbr.TabIndex = 42
        '
        'LabelVbrDescription
        '
        Me.LabelVbrDescription.AutoSize = True
        Me.LabelVbrDescription.Location = New System.Drawing.Point(12, 147)
        Me.LabelVbrDescription.Name = "LabelVbrDescription"
        Me.LabelVbrDescription.Size = New System.Drawing.Size(95, 15)
        Me.LabelVbrDescription.TabIndex = 41
        Me.LabelVbrDescription.Text = "Variable Bit Rate:"
        '
        'LabelBitRate
        '
        Me.LabelBitRate.AutoEllipsis = True
        Me.LabelBitRate.Location = New System.Drawing.Point(108, 101)
        Me.LabelBitRate.Name = "LabelBitRate"
        Me.LabelBitRate.Size = New System.Drawing.Size(245, 16)
        Me.LabelBitRate.TabIndex = 40
        '
        'LabelBitRateDescription
        '
        Me.LabelBitRateDescription.AutoSize = True
        Me.LabelBitRateDescription.Location = New System.Drawing.Point(12, 101)
        Me.LabelBitRateDescription.Name = "LabelBitRateDescription"
        Me.LabelBitRateDescription.Size = New System.Drawing.Size(50, 15)
        Me.LabelBitRateDescription.TabIndex = 39
        Me.LabelBitRateDescription.Text = "Bit Rate:"
        '
        'LabelTags
        '
        Me.LabelTags.AutoEllipsis = True
        Me.LabelTags.Location = New System.Drawing.Point(108, 216)
        Me.LabelTags.Name = "LabelTags"
        Me.LabelTags.Size = New System.Drawing.Size(245, 16)
        Me.LabelTags.TabIndex = 38
        '
        'LabelTagsDescription
        '
        Me.LabelTagsDescription.AutoSize = True
        Me.LabelTagsDescription.Location = New System.Drawing.Point(12, 216)
        Me.LabelTagsDescription.Name = "LabelTagsDescription"
        Me.LabelTagsDescription.Size = New System.Drawing.Size(35, 15)
        Me.LabelTagsDescription.TabIndex = 37
        Me.LabelTagsDescription.Text = "Tags:"
        '
        'LabelEncodedBy
        '
        Me.LabelEncodedBy.AutoEllipsis = True
        Me.LabelEncodedBy.Location = New System.Drawing.Point(108, 193)
        Me.LabelEncodedBy.Name = "LabelEncodedBy"
        Me.LabelEncodedBy.Size = New System.Drawing.Size(245, 16)
        Me.LabelEncodedBy.TabIndex = 36
        '
        'LabelEncodedByDescription
        '
        Me.LabelEncodedByDescription.AutoSize = True
        Me.LabelEncodedByDescription.Location = New System.Drawing.Point(12, 193)
        Me.LabelEncodedByDescription.Name = "LabelEncodedByDescription"
        Me.LabelEncodedByDescription.Size = New System.Drawing.Size(72, 15)
        Me.LabelEncodedByDescription.TabIndex = 35
        Me.LabelEncodedByDescription.Text = "Encoded By:"
        '
        'LabelFrequency
        '
        Me.LabelFrequency.AutoEllipsis = True
        Me.LabelFrequency.Location = New System.Drawing.Point(108, 124)
        Me.LabelFrequency.Name = "LabelFrequency"
        Me.LabelFrequency.Size = New System.Drawing.Size(245, 16)
        Me.LabelFrequency.TabIndex = 34
        '
        'LabelFrequencyDescription
        '
        Me.LabelFrequencyDescription.AutoSize = True
        Me.LabelFrequencyDescription.Location = New System.Drawing.Point(12, 124)
        Me.LabelFrequencyDescription.Name = "LabelFrequencyDescription"
        Me.LabelFrequencyDescription.Size = New System.Drawing.Size(65, 15)
        Me.LabelFrequencyDescription.TabIndex = 33
        Me.LabelFrequencyDescription.Text = "Frequency:"
        '
        'LabelDuration
        '
        Me.LabelDuration.AutoEllipsis = True
        Me.LabelDuration.Location = New System.Drawing.Point(108, 78)
        Me.LabelDuration.Name = "LabelDuration"
        Me.LabelDuration.Size = New System.Drawing.Size(245, 16)
        Me.LabelDuration.TabIndex = 32
        '
        'LabelDurationDescription
        '
        Me.LabelDurationDescription.AutoSize = True
        Me.LabelDurationDescription.Location = New System.Drawing.Point(12, 78)
        Me.LabelDurationDescription.Name = "LabelDurationDescription"
        Me.LabelDurationDescription.Size = New System.Drawing.Size(56, 15)
        Me.LabelDurationDescription.TabIndex = 31
        Me.LabelDurationDescription.Text = "Duration:"
        '
        'LabelChannelMode
        '
        Me.LabelChannelMode.AutoEllipsis = True
        Me.LabelChannelMode.Location = New System.Drawing.Point(108, 55)
        Me.LabelChannelMode.Name = "LabelChannelMode"
        Me.LabelChannelMode.Size = New System.Drawing.Size(245, 16)
        Me.LabelChannelMode.TabIndex = 30
        '
        'LabelChannelModeDescription
        '
        Me.LabelChannelModeDescription.AutoSize = True
        Me.LabelChannelModeDescription.Location = New System.Drawing.Point(12, 55)
        Me.LabelChannelModeDescription.Name = "LabelChannelModeDescription"
        Me.LabelChannelModeDescription.Size = New System.Drawing.Size(88, 15)
        Me.LabelChannelModeDescription.TabIndex = 29
        Me.LabelChannelModeDescription.Text = "Channel Mode:"
        '
        'LabelChannels
        '
        Me.LabelChannels.AutoEllipsis = True
        Me.LabelChannels.Location = New System.Drawing.Point(108, 32)
        Me.LabelChannels.Name = "LabelChannels"
        Me.LabelChannels.Size = New System.Drawing.Size(245, 16)
        Me.LabelChannels.TabIndex = 28
        '
        'LabelChannelsDescription
        '
        Me.LabelChannelsDescription.AutoSize = True
        Me.LabelChannelsDescription.Location = New System.Drawing.Point(12, 32)
        Me.LabelChannelsDescription.Name = "LabelChannelsDescription"
        Me.LabelChannelsDescription.Size = New System.Drawing.Size(59, 15)
        Me.LabelChannelsDescription.TabIndex = 27
        Me.LabelChannelsDescription.Text = "Channels:"
        '
        'LabelAudioFormat
        '
        Me.LabelAudioFormat.AutoEllipsis = True
        Me.LabelAudioFormat.Location = New System.Drawing.Point(108, 9)
        Me.LabelAudioFormat.Name = "LabelAudioFormat"
        Me.LabelAudioFormat.Size = New System.Drawing.Size(245, 16)
        Me.LabelAudioFormat.TabIndex = 26
        '
        'LabelAudioFormatDescription
        '
        Me.LabelAudioFormatDescription.AutoSize = True
        Me.LabelAudioFormatDescription.Location = New System.Drawing.Point(12, 9)
        Me.LabelAudioFormatDescription.Name = "LabelAudioFormatDescription"
        Me.LabelAudioFormatDescription.Size = New System.Drawing.Size(83, 15)
        Me.LabelAudioFormatDescription.TabIndex = 25
        Me.LabelAudioFormatDescription.Text = "Audio Format:"
        '
        'TabPageAlbumArt
        '
        Me.TabPageAlbumArt.Controls.Add(Me.PictureBoxAlbumArt)
        Me.TabPageAlbumArt.Location = New System.Drawing.Point(4, 24)
        Me.TabPageAlbumArt.Name = "TabPageAlbumArt"
        Me.TabPageAlbumArt.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAlbumArt.Size = New System.Drawing.Size(374, 362)
        Me.TabPageAlbumArt.TabIndex = 3
        Me.TabPageAlbumArt.Text = "Album Art"
        Me.TabPageAlbumArt.UseVisualStyleBackColor = True
        '
        'PictureBoxAlbumArt
        '
        Me.PictureBoxAlbumArt.BackColor = System.Drawing.Color.White
        Me.PictureBoxAlbumArt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxAlbumArt.ImageLocation = ""
        Me.PictureBoxAlbumArt.Location = New System.Drawing.Point(22, 16)
        Me.PictureBoxAlbumArt.Name = "PictureBoxAlbumArt"
        Me.PictureBoxAlbumArt.Size = New System.Drawing.Size(330, 330)
        Me.PictureBoxAlbumArt.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAlbumArt.TabIndex = 8
        Me.PictureBoxAlbumArt.TabStop = False
        Me.PictureBoxAlbumArt.Visible = False
        '
        'ImageListIconConverter
        '
        Me.ImageListIconConverter.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageListIconConverter.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageListIconConverter.TransparentColor = System.Drawing.Color.Transparent
        '
        'PropertiesDialog
        '
        Me.AcceptButton = Me.ButtonOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(401, 454)
        Me.Controls.Add(Me.TabControlProperties)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PropertiesDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Properties"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControlProperties.ResumeLayout(False)
        Me.TabPageGeneral.ResumeLayout(False)
        Me.TabPageGeneral.PerformLayout()
        CType(Me.PictureBoxFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageSummary.ResumeLayout(False)
        Me.PanelSummary.ResumeLayout(False)
        Me.PanelSummary.PerformLayout()
        Me.TabPageAudioProperties.ResumeLayout(False)
        Me.PanelAudioProperties.ResumeLayout(False)
        Me.PanelAudioProperties.PerformLayout()
        Me.TabPageAlbumArt.ResumeLayout(False)
        CType(Me.PictureBoxAlbumArt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ButtonOk As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents TabControlProperties As System.Windows.Forms.TabControl
    Friend WithEvents TabPageGeneral As System.Windows.Forms.TabPage
    Friend WithEvents LabelSize As System.Windows.Forms.Label
    Friend WithEvents LabelSizeDescription As System.Windows.Forms.Label
    Friend WithEvents LabelLocationDescription As System.Windows.Forms.Label
    Friend WithEvents LabelMiddleSeparator As System.Windows.Forms.Label
    Friend WithEvents LabelBottomSeparator As System.Windows.Forms.Label
    Friend WithEvents PictureBoxFile As System.Windows.Forms.PictureBox
    Friend WithEvents TextBoxFileName As System.Windows.Forms.TextBox
    Friend WithEvents LabelTopSeparator As System.Windows.Forms.Label
    Friend WithEvents TabPageSummary As System.Windows.Forms.TabPage
    Friend WithEvents LabelAccessed As System.Windows.Forms.Label
    Friend WithEvents LabelModified As System.Windows.Forms.Label
    Friend WithEvents LabelCreated As System.Windows.Forms.Label
    Friend WithEvents LabelAccessedDescription As System.Windows.Forms.Label
    Friend WithEvents LabelModifiedDescription As System.Windows.Forms.Label
    Friend WithEvents LabelCreatedDescription As System.Windows.Forms.Label
    Friend WithEvents CheckBoxReadOnly As System.Windows.Forms.CheckBox
    Friend WithEvents LabelAttributesDescription As System.Windows.Forms.Label
    Friend WithEvents CheckBoxHidden As System.Windows.Forms.CheckBox
    Friend WithEvents ImageListIconConverter As System.Windows.Forms.ImageList
    Friend WithEvents TabPageAudioProperties As TabPage
    Friend WithEvents TextBoxLocation As TextBox
    Friend WithEvents PanelSummary As System.Windows.Forms.Panel
    Friend WithEvents LabelOriginalFilename As System.Windows.Forms.Label
    Friend WithEvents LabelOriginalFilenameDescription As System.Windows.Forms.Label
    Friend WithEvents LabelInternalName As System.Windows.Forms.Label
    Friend WithEvents LabelInternalNameDescription As System.Windows.Forms.Label
    Friend WithEvents LabelTrademark As System.Windows.Forms.Label
    Friend WithEvents LabelTrademarkDescription As System.Windows.Forms.Label
    Friend WithEvents LabelComments As System.Windows.Forms.Label
    Friend WithEvents LabelCommentsDescription As System.Windows.Forms.Label
    Friend WithEvents LabelFileDescription As System.Windows.Forms.Label
    Friend WithEvents LabelFileDescriptionDescription As System.Windows.Forms.Label
    Friend WithEvents LabelFileVersion As System.Windows.Forms.Label
    Friend WithEvents LabelFileVersionDescription As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents LabelCopyrightDescription As System.Windows.Forms.Label
    Friend WithEvents LabelProductVersion As System.Windows.Forms.Label
    Friend WithEvents LabelProductVersionDescription As System.Windows.Forms.Label
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelProductNameDescription As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyNameDescription As System.Windows.Forms.Label
    Friend WithEvents PanelAudioProperties As Panel
    Friend WithEvents LabelTitle As Label
    Friend WithEvents LabelTitleDescription As Label
    Friend WithEvents LabelArtist As Label
    Friend WithEvents LabelArtistDescription As Label
    Friend WithEvents LabelTrack As Label
    Friend WithEvents LabelTrackDescription As Label
    Friend WithEvents LabelAlbum As Label
    Friend WithEvents LabelAlbumDescription As Label
    Friend WithEvents LabelVersion As Label
    Friend WithEvents LabelVersionDescription As Label
    Friend WithEvents LabelVbr As Label
    Friend WithEvents LabelVbrDescription As Label
    Friend WithEvents LabelBitRate As Label
    Friend WithEvents LabelBitRateDescription As Label
    Friend WithEvents LabelTags As Label
    Friend WithEvents LabelTagsDescription As Label
    Friend WithEvents LabelEncodedBy As Label
    Friend WithEvents LabelEncodedByDescription As Label
    Friend WithEvents LabelFrequency As Label
    Friend WithEvents LabelFrequencyDescription As Label
    Friend WithEvents LabelDuration As Label
    Friend WithEvents LabelDurationDescription As Label
    Friend WithEvents LabelChannelMode As Label
    Friend WithEvents LabelChannelModeDescription As Label
    Friend WithEvents LabelChannels As Label
    Friend WithEvents LabelChannelsDescription As Label
    Friend WithEvents LabelAudioFormat As Label
    Friend WithEvents LabelAudioFormatDescription As Label
    Friend WithEvents TabPageAlbumArt As TabPage
    Friend WithEvents PictureBoxAlbumArt As PictureBox
End Class
