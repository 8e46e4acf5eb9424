Option Strict On
Option Explicit On
Option Infer Off

''' <summary>
''' How the ColorPicker shows its colour. Value: a swatch of the colour followed by its value (the
''' colour's name, or its RGB components when it has none).
''' </summary>
Public Enum ColorPickerAppearance
    Value = 2
End Enum

''' <summary>
''' Shows a colour; a click lets the user pick another one in the colour dialog, and ColorChanged
''' is raised when the colour changes.
''' </summary>
Public Class ColorPicker
    Inherits Control

    Private _Color As Color = Color.Black
    Private _Appearance As ColorPickerAppearance = ColorPickerAppearance.Value

    Public Event ColorChanged As EventHandler

    Public Sub New()
        MyBase.New()
        SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
        Cursor = Cursors.Hand
    End Sub

    Public Property Color() As Color
        Get
            Return _Color
        End Get
        Set(ByVal value As Color)
            If value = _Color Then Return
            _Color = value
            Invalidate()
            RaiseEvent ColorChanged(Me, EventArgs.Empty)
        End Set
    End Property

    Public Property Appearance() As ColorPickerAppearance
        Get
            Return _Appearance
        End Get
        Set(ByVal value As ColorPickerAppearance)
            _Appearance = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnClick(ByVal e As EventArgs)
        MyBase.OnClick(e)
        Using dialog As New ColorDialog()
            dialog.Color = _Color
            dialog.FullOpen = True
            If dialog.ShowDialog(Me) = DialogResult.OK Then Color = dialog.Color
        End Using
    End Sub

    Protected Overrides Sub OnEnabledChanged(ByVal e As EventArgs)
        MyBase.OnEnabledChanged(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim box As Rectangle = ClientRectangle
        e.Graphics.Clear(If(Enabled, SystemColors.Window, SystemColors.Control))
        ControlPaint.DrawBorder3D(e.Graphics, box, Border3DStyle.Sunken)
        Dim swatch As New Rectangle(4, 4, Math.Max(1, box.Height * 3 \ 2), Math.Max(1, box.Height - 8))
        Using brush As New SolidBrush(_Color)
            e.Graphics.FillRectangle(brush, swatch)
        End Using
        e.Graphics.DrawRectangle(SystemPens.ControlDark, swatch)
        Dim text As String = If(_Color.IsNamedColor, _Color.Name, String.Format("{0}, {1}, {2}", _Color.R, _Color.G, _Color.B))
        Dim textBox As New Rectangle(swatch.Right + 4, 0, Math.Max(0, box.Width - swatch.Right - 6), box.Height)
        TextRenderer.DrawText(e.Graphics, text, Font, textBox, If(Enabled, SystemColors.WindowText, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
    End Sub

End Class
