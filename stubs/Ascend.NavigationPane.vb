' Stand-in for the third-party Ascend.Windows.Forms NavigationPane control (used by the Manager's
' main window): a caption with the selected page's text, the selected page below it, and one
' button per page at the bottom. A click on a page's button selects that page and raises
' SelectedIndexChanged. The gradient, colour and image-list properties the designer sets are kept
' but only the plain colours, fonts, texts and images are drawn.
Imports System.ComponentModel

Namespace Ascend.Windows.Forms

    Public Class NavigationPane
        Inherits Panel

        Public Event SelectedIndexChanged As EventHandler

        Private ReadOnly _caption As New Label With {.TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly _buttons As New List(Of Button)
        Private _selected As NavigationPanePage

        Public Sub New()
            NavigationPages = New NavigationPanePageCollection(Me)
            Controls.Add(_caption)
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property NavigationPages As NavigationPanePageCollection

        Public Property AllowAddOrRemove As Boolean
        ''' <summary>
        ''' Every page gets a full-width button in this stub, and VisibleButtonCount and
        ''' FooterHeight are kept but never read, whereas the Ascend control shows only that many
        ''' large buttons and puts the remaining pages in its footer.
        ''' </summary>
        Public Property VisibleButtonCount As Integer = 5
        Public Property FooterHeight As Integer = 30
        Public Property ButtonFont As Font = SystemFonts.DefaultFont
        Public Property ButtonForeColor As Color = SystemColors.ControlText
        Public Property ButtonBorderColor As Color
        Public Property ButtonGradientHighColor As Color
        Public Property ButtonGradientLowColor As Color
        Public Property ButtonActiveGradientHighColor As Color
        Public Property ButtonActiveGradientLowColor As Color
        Public Property ButtonHighlightGradientHighColor As Color
        Public Property ButtonHighlightGradientLowColor As Color
        Public Property CaptionBorderColor As Color
        Public Property CaptionGradientHighColor As Color
        Public Property CaptionGradientLowColor As Color
        Public Property FooterGradientHighColor As Color
        Public Property FooterGradientLowColor As Color
        Public Property FooterHighlightGradientHighColor As Color
        Public Property FooterHighlightGradientLowColor As Color

        Public Property CaptionFont As Font
            Get
                Return _caption.Font
            End Get
            Set(value As Font)
                _caption.Font = value
            End Set
        End Property

        Public Property CaptionForeColor As Color
            Get
                Return _caption.ForeColor
            End Get
            Set(value As Color)
                _caption.ForeColor = value
            End Set
        End Property

        ''' <summary>The page shown; setting another page raises SelectedIndexChanged.</summary>
        <Browsable(False)>
        Public Property SelectedNavigationPage As NavigationPanePage
            Get
                Return _selected
            End Get
            Set(value As NavigationPanePage)
                If value Is _selected Then Return
                ShowPage(value)
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Private Sub ShowPage(page As NavigationPanePage)
            _selected = page
            For Each p As NavigationPanePage In NavigationPages
                p.Visible = p Is page
            Next
            PerformLayout()
        End Sub

        Friend Sub PageAdded(page As NavigationPanePage)
            If Not Controls.Contains(page) Then Controls.Add(page)
            Dim b As New Button With {.TextImageRelation = TextImageRelation.ImageBeforeText,
                .TextAlign = ContentAlignment.MiddleLeft, .Enabled = page.Enabled, .Tag = page}
            AddHandler b.Click, Sub() SelectedNavigationPage = page
            AddHandler page.EnabledChanged, Sub() b.Enabled = page.Enabled
            _buttons.Add(b)
            Controls.Add(b)
            If _selected Is Nothing Then ShowPage(page) Else page.Visible = False
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim w As Integer = ClientSize.Width
            Dim captionHeight As Integer = 27
            Dim buttonHeight As Integer = 32
            _caption.Text = If(_selected Is Nothing, "", _selected.Text)
            If Not CaptionGradientLowColor.IsEmpty Then _caption.BackColor = CaptionGradientLowColor
            _caption.SetBounds(0, 0, w, captionHeight)
            Dim bottom As Integer = ClientSize.Height
            For i As Integer = _buttons.Count - 1 To 0 Step -1
                bottom -= buttonHeight
                Dim page As NavigationPanePage = CType(_buttons(i).Tag, NavigationPanePage)
                _buttons(i).Text = page.Text
                _buttons(i).Image = page.Image
                _buttons(i).ImageAlign = page.ImageAlign
                _buttons(i).Font = page.ButtonFont
                _buttons(i).ForeColor = page.ButtonForeColor
                _buttons(i).BackColor = If(page Is _selected AndAlso Not ButtonActiveGradientLowColor.IsEmpty, ButtonActiveGradientLowColor, SystemColors.Control)
                _buttons(i).SetBounds(0, bottom, w, buttonHeight)
            Next
            For Each p As NavigationPanePage In NavigationPages
                p.SetBounds(1, captionHeight, Math.Max(0, w - 2), Math.Max(0, bottom - captionHeight))
            Next
        End Sub

    End Class

    Public Class NavigationPanePageCollection
        Inherits System.Collections.ObjectModel.Collection(Of NavigationPanePage)

        Private ReadOnly _owner As NavigationPane

        Friend Sub New(owner As NavigationPane)
            _owner = owner
        End Sub

        Public Sub AddRange(pages As NavigationPanePage())
            For Each p As NavigationPanePage In pages
                Add(p)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As NavigationPanePage)
            MyBase.InsertItem(index, item)
            _owner.PageAdded(item)
        End Sub
    End Class

    Public Class NavigationPanePage
        Inherits Panel

        Public Property Key As String
        Public Property ToolTipText As String
        Public Property Image As Image
        Public Property ImageAlign As ContentAlignment = ContentAlignment.MiddleLeft
        Public Property ImageIndex As Integer = -1
        Public Property ImageKey As String
        Public Property ImageList As ImageList
        Public Property ImageFooter As Image
        Public Property ImageIndexFooter As Integer = -1
        Public Property ImageKeyFooter As String
        Public Property ImageListFooter As ImageList
        Public Property TextAlign As ContentAlignment = ContentAlignment.MiddleLeft
        Public Property ButtonFont As Font = SystemFonts.DefaultFont
        Public Property ButtonForeColor As Color = SystemColors.ControlText
        Public Property GradientHighColor As Color
        Public Property GradientLowColor As Color
        Public Property ActiveGradientHighColor As Color
        Public Property ActiveGradientLowColor As Color
        Public Property HighlightGradientHighColor As Color
        Public Property HighlightGradientLowColor As Color

        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

    End Class

End Namespace
