Option Strict On
Option Explicit On
Option Infer Off

Imports System.Drawing.Printing

''' <summary>
''' A RichTextBox that prints its text page by page (FormatRange) and sets one font attribute of
''' the selection at a time, keeping the others.
''' </summary>
Public Class ExtendedRichTextBox
    Inherits RichTextBox

    ' Made by the first FormatRange of a print run and released by FormatRangeDone.
    Private _PageFormat As StringFormat

#Region " Printing "

    ''' <summary>
    ''' Lays the characters from charFrom up to charTo into the page's margins, in the font of the
    ''' first of them, and draws them unless measureOnly. Returns the first character that did not
    ''' fit (charTo when all did).
    ''' </summary>
    Public Function FormatRange(ByVal measureOnly As Boolean, ByVal e As PrintPageEventArgs, ByVal charFrom As Integer, ByVal charTo As Integer) As Integer
        If charFrom >= charTo Then Return charTo
        If _PageFormat Is Nothing Then
            _PageFormat = New StringFormat(StringFormat.GenericTypographic)
            _PageFormat.FormatFlags = _PageFormat.FormatFlags Or StringFormatFlags.LineLimit Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.NoClip
        End If
        Dim pageText As String = Text.Substring(charFrom, charTo - charFrom)
        Dim margins As RectangleF = e.MarginBounds
        Dim pageFont As Font = FontAt(charFrom)
        Dim charsFitted As Integer
        Dim linesFilled As Integer
        Dim pageState As Drawing2D.GraphicsState = e.Graphics.Save()
        ' Mono's printing hands over the Graphics of a PostScript page (it has no pixels, so no
        ' visible bounds), which draws and measures text in the screen's pixels, each drawn as one
        ' point, and would clip it to the layout rectangle scaled once more (hence NoClip; LineLimit
        ' keeps to whole lines). Drawn at 72 / dpi, a pixel is 1/dpi inch again, and the margins (in
        ' hundredths of an inch) are turned into pixels.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso e.Graphics.VisibleClipBounds.IsEmpty Then
            Dim dpi As Single
            Using screen As Graphics = CreateGraphics()
                dpi = screen.DpiX
            End Using
            e.Graphics.ScaleTransform(72 / dpi, 72 / dpi)
            margins = New RectangleF(margins.X * dpi / 100, margins.Y * dpi / 100, margins.Width * dpi / 100, margins.Height * dpi / 100)
        End If
        e.Graphics.MeasureString(pageText, pageFont, margins.Size, _PageFormat, charsFitted, linesFilled)
        If charsFitted > 0 AndAlso Not measureOnly Then
            Using brush As New SolidBrush(ForeColor)
                e.Graphics.DrawString(pageText.Substring(0, charsFitted), pageFont, brush, margins, _PageFormat)
            End Using
        End If
        e.Graphics.Restore(pageState)
        ' A page that takes nothing would never end the print run.
        If charsFitted < 1 Then Return charTo
        Return charFrom + charsFitted
    End Function

    ''' <summary>Ends a print run: releases what FormatRange kept between pages.</summary>
    Public Sub FormatRangeDone()
        If _PageFormat IsNot Nothing Then
            _PageFormat.Dispose()
            _PageFormat = Nothing
        End If
    End Sub

    ' The font of one character; the user's selection is kept.
    Private Function FontAt(ByVal index As Integer) As Font
        Dim start As Integer = SelectionStart
        Dim length As Integer = SelectionLength
        [Select](index, 1)
        Dim result As Font = If(SelectionFont, Font)
        [Select](start, length)
        Return result
    End Function

#End Region

#Region " Selection Font "

    Public Sub SetSelectionBold(ByVal bold As Boolean)
        SetSelectionStyle(FontStyle.Bold, bold)
    End Sub

    Public Sub SetSelectionItalic(ByVal italic As Boolean)
        SetSelectionStyle(FontStyle.Italic, italic)
    End Sub

    Public Sub SetSelectionUnderlined(ByVal underlined As Boolean)
        SetSelectionStyle(FontStyle.Underline, underlined)
    End Sub

    Public Sub SetSelectionFont(ByVal fontName As String)
        Dim current As Font = If(SelectionFont, Font)
        SelectionFont = New Font(fontName, current.Size, current.Style)
    End Sub

    Public Sub SetSelectionSize(ByVal size As Integer)
        Dim current As Font = If(SelectionFont, Font)
        SelectionFont = New Font(current.FontFamily, size, current.Style)
    End Sub

    Private Sub SetSelectionStyle(ByVal style As FontStyle, ByVal value As Boolean)
        Dim current As Font = If(SelectionFont, Font)
        Dim newStyle As FontStyle = If(value, current.Style Or style, current.Style And Not style)
        SelectionFont = New Font(current, newStyle)
    End Sub

#End Region

End Class
