Option Explicit On
Option Strict On

Imports System.Windows.Forms

''' <summary>
''' This is a very simple control that draws a full-width line at its top, useful
''' to seperate a control from the rest of the form.
''' </summary>
''' <remarks>Place on the form and then anchor a control (eg. a blank label), to 
''' the top.</remarks>
Public Class Divider
    Inherits Control

    Public Sub New()
        ' Re-paint when resized
        SetStyle(ControlStyles.ResizeRedraw, True)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)

        ' Only the top side is drawn, so any extra height stays blank below the line.
        ControlPaint.DrawBorder3D(e.Graphics, _
            New Rectangle(0, 0, Me.Width, Me.Height), Border3DStyle.Etched, Border3DSide.Top)
    End Sub
End Class
