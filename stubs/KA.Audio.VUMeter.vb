' Stand-in for the third-party KA.Audio.VUMeter control (a peak meter used by the Player's main
' window). A small control with the properties the Player's designer sets; it draws Level as a row
' (or column) of LEDs in three colour bands, on a linear or dB scale.
Namespace KA.Audio

    Public Enum MeterScale
        Analog
        Log10
        dB
    End Enum

    Public Class VUMeter
        Inherits Control

        Private _Level As Integer
        Private _LevelMax As Long = 100

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Public Property AnalogMeter As Boolean
        Public Property DialBackground As Color = Color.White
        Public Property DialTextNegative As Color = Color.Red
        Public Property DialTextPositive As Color = Color.Black
        Public Property DialTextZero As Color = Color.DarkGreen
        Public Property Led1ColorOff As Color = Color.DarkGreen
        Public Property Led1ColorOn As Color = Color.LimeGreen
        Public Property Led1Count As Integer = 6
        Public Property Led2ColorOff As Color = Color.Olive
        Public Property Led2ColorOn As Color = Color.Yellow
        Public Property Led2Count As Integer = 6
        Public Property Led3ColorOff As Color = Color.Maroon
        Public Property Led3ColorOn As Color = Color.Red
        Public Property Led3Count As Integer = 4
        Public Property LedSize As Size = New Size(6, 14)
        Public Property LedSpace As Integer = 3
        Public Property MeterScale As MeterScale = MeterScale.Analog
        Public Property NeedleColor As Color = Color.Black
        Public Property PeakHold As Boolean
        Public Property Peakms As Integer = 1000
        Public Property PeakNeedleColor As Color = Color.Red
        Public Property ShowDialOnly As Boolean
        Public Property ShowLedPeak As Boolean
        Public Property ShowTextInDial As Boolean
        Public Property TextInDial As String() = New String() {}
        Public Property UseLedLight As Boolean
        Public Property VerticalBar As Boolean
        Public Property VUText As String = "VU"

        ''' <summary>The level shown, from 0 to LevelMax.</summary>
        Public Property Level As Integer
            Get
                Return _Level
            End Get
            Set(value As Integer)
                _Level = CInt(Math.Max(0, Math.Min(value, _LevelMax)))
                Invalidate()
            End Set
        End Property

        Public Property LevelMax As Long
            Get
                Return _LevelMax
            End Get
            Set(value As Long)
                _LevelMax = Math.Max(1, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>How many of the LEDs the level lights: on the dB scale -40 dB to +6 dB spans the row.</summary>
        Friend Function LitLeds() As Integer
            Dim count As Integer = Led1Count + Led2Count + Led3Count
            Dim fraction As Double = _Level / CDbl(_LevelMax)
            If MeterScale = MeterScale.dB Then
                fraction = If(fraction <= 0, 0, (20 * Math.Log10(fraction) + 40) / 46)
            ElseIf MeterScale = MeterScale.Log10 Then
                fraction = Math.Log10(1 + 9 * fraction)
            End If
            Return CInt(Math.Round(Math.Max(0, Math.Min(1, fraction)) * count))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            e.Graphics.Clear(BackColor)
            Dim lit As Integer = LitLeds()
            For i As Integer = 0 To Led1Count + Led2Count + Led3Count - 1
                Dim onColor As Color = Led1ColorOn, offColor As Color = Led1ColorOff
                If i >= Led1Count + Led2Count Then
                    onColor = Led3ColorOn : offColor = Led3ColorOff
                ElseIf i >= Led1Count Then
                    onColor = Led2ColorOn : offColor = Led2ColorOff
                End If
                Dim offset As Integer = i * ((If(VerticalBar, LedSize.Height, LedSize.Width)) + LedSpace)
                Dim box As Rectangle = If(VerticalBar,
                    New Rectangle(0, Height - offset - LedSize.Height, LedSize.Width, LedSize.Height),
                    New Rectangle(offset, 0, LedSize.Width, LedSize.Height))
                Using brush As New SolidBrush(If(i < lit, onColor, offColor))
                    e.Graphics.FillRectangle(brush, box)
                End Using
            Next
        End Sub
    End Class

End Namespace
