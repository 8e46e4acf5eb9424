' Stand-in for the third-party TB.Instruments.SlidingScale control (the ruler that shows an
' overlap time in the Player's options). A small control with a numeric Value: it draws a scale
' that slides under a fixed centre mark, one small tick every 100 units and a labelled tick every
' 1000, with the value written beneath.
Namespace TB.Instruments

    Public Class SlidingScale
        Inherits Control

        Private _Value As Double

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property Value As Double
            Get
                Return _Value
            End Get
            Set(value As Double)
                _Value = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            Dim centre As Integer = Width \ 2
            ' One pixel stands for ten units, so a tick every 100 units is 10 pixels apart.
            Dim first As Integer = CInt(Math.Floor((_Value - centre * 10) / 100)) * 100
            Using pen As New Pen(ForeColor), brush As New SolidBrush(ForeColor)
                For tick As Integer = first To CInt(_Value + centre * 10) Step 100
                    Dim x As Integer = centre + CInt((tick - _Value) / 10)
                    Dim major As Boolean = tick Mod 1000 = 0
                    g.DrawLine(pen, x, 0, x, If(major, Height \ 2, Height \ 4))
                    If major Then g.DrawString(tick.ToString(), Font, brush, x + 1, 0)
                Next
                g.DrawString(_Value.ToString("0"), Font, brush, centre - 12, Height - Font.Height)
            End Using
            Using mark As New Pen(Color.Red, 2)
                g.DrawLine(mark, centre, 0, centre, Height)
            End Using
        End Sub
    End Class

End Namespace
