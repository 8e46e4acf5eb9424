Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel

''' <summary>
''' A GroupBox whose caption folds it: collapsed it shows only its caption, expanded its
''' FullHeight. A click on the caption (with its +/- sign) switches between the two.
''' </summary>
Public Class CollapsibleGroupBox
    Inherits GroupBox

    Private _Collapsed As Boolean
    Private _FullHeight As Integer = 100

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal container As IContainer)
        Me.New()
        container.Add(Me)
    End Sub

    Public Property Collapsed() As Boolean
        Get
            Return _Collapsed
        End Get
        Set(ByVal value As Boolean)
            _Collapsed = value
            Height = If(_Collapsed, CaptionHeight, _FullHeight)
            Invalidate()
        End Set
    End Property

    ''' <summary>The height when expanded.</summary>
    Public Property FullHeight() As Integer
        Get
            Return _FullHeight
        End Get
        Set(ByVal value As Integer)
            _FullHeight = value
            If Not _Collapsed Then Height = _FullHeight
        End Set
    End Property

    Private ReadOnly Property CaptionHeight() As Integer
        Get
            Return Font.Height + 6
        End Get
    End Property

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        If e.Button = MouseButtons.Left AndAlso e.Y < CaptionHeight Then Collapsed = Not _Collapsed
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The sign sits at the left of the caption, where the frame's text begins.
        Dim sign As New Rectangle(0, Math.Max(0, (Font.Height - 9) \ 2), 9, 9)
        e.Graphics.FillRectangle(SystemBrushes.Control, sign.X, sign.Y, sign.Width + 1, sign.Height + 1)
        e.Graphics.DrawRectangle(SystemPens.ControlDark, sign)
        e.Graphics.DrawLine(SystemPens.ControlText, sign.X + 2, sign.Y + 4, sign.X + 6, sign.Y + 4)
        If _Collapsed Then e.Graphics.DrawLine(SystemPens.ControlText, sign.X + 4, sign.Y + 2, sign.X + 4, sign.Y + 6)
    End Sub

End Class
