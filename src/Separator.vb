Option Explicit On
Option Strict On

Imports System.Windows.Forms

''' <summary>
''' A plain separator line, drawn along the top (Horizontal) or the left side (Vertical) of the
''' control.
''' </summary>
Public Class Separator
    Inherits Control

    Public Enum enmOrientation
        Horizontal
        Vertical
    End Enum

    Private _orientation As enmOrientation = enmOrientation.Horizontal

    Public Sub New()
        ' Re-paint when resized
        SetStyle(ControlStyles.ResizeRedraw, True)
    End Sub

    Public Property Orientation() As enmOrientation
        Get
            Return _orientation
        End Get
        Set(ByVal value As enmOrientation)
            _orientation = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)

        Dim side As Border3DSide = Border3DSide.Top
        If _orientation = enmOrientation.Vertical Then side = Border3DSide.Left
        ControlPaint.DrawBorder3D(e.Graphics, _
            New Rectangle(0, 0, Me.Width, Me.Height), Border3DStyle.Etched, side)
    End Sub
End Class
