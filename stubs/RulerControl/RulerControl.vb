' A stand-in for the outside library Lyquidity.UtilityLibrary.Controls (RulerControl), written from its callers:
' a control that draws a ruler and, with MouseTrackingOn, tracks the mouse and reports the scale value under it.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Lyquidity.UtilityLibrary.Controls

    Public Class RulerControl
        Inherits Control

        ''' <summary>The scale value under the mouse, in ScaleMode units.</summary>
        Public Class HooverValueEventArgs
            Inherits EventArgs

            Public Sub New(value As Double)
                Me.Value = value
            End Sub

            Public ReadOnly Property Value As Double
        End Class

        ''' <summary>Raised on mouse move while MouseTrackingOn is set.</summary>
        Public Event HooverValue(sender As Object, e As HooverValueEventArgs)

        Private _orientation As enumOrientation = enumOrientation.HorizontalOrientation
        Private _alignment As enumRulerAlignment = enumRulerAlignment.BottomOrRightAlignment
        Private _scaleMode As enumScaleMode = enumScaleMode.Inches
        Private _majorInterval As Integer = 1
        Private _divisions As Integer = 10
        Private _divisionMarkFactor As Integer = 5
        Private _middleMarkFactor As Integer = 3
        Private _startValue As Double = 0
        Private _zoomFactor As Double = 1
        Private _verticalNumbers As Boolean
        Private _mouseTrackingOn As Boolean
        Private _mouseAt As Integer = -1 ' pixel along the ruler, -1 when the mouse is not over it

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Orientation As enumOrientation
            Get
                Return _orientation
            End Get
            Set(value As enumOrientation)
                _orientation = value
                Invalidate()
            End Set
        End Property

        Public Property RulerAlignment As enumRulerAlignment
            Get
                Return _alignment
            End Get
            Set(value As enumRulerAlignment)
                _alignment = value
                Invalidate()
            End Set
        End Property

        Public Property ScaleMode As enumScaleMode
            Get
                Return _scaleMode
            End Get
            Set(value As enumScaleMode)
                _scaleMode = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Scale units between two numbered marks.</summary>
        Public Property MajorInterval As Integer
            Get
                Return _majorInterval
            End Get
            Set(value As Integer)
                _majorInterval = Math.Max(1, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>Parts between two numbered marks.</summary>
        Public Property Divisions As Integer
            Get
                Return _divisions
            End Get
            Set(value As Integer)
                _divisions = Math.Max(1, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>A division mark is the ruler's depth divided by this.</summary>
        Public Property DivisionMarkFactor As Integer
            Get
                Return _divisionMarkFactor
            End Get
            Set(value As Integer)
                _divisionMarkFactor = Math.Max(1, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>The middle mark (half way between numbered marks) is the ruler's depth divided by this.</summary>
        Public Property MiddleMarkFactor As Integer
            Get
                Return _middleMarkFactor
            End Get
            Set(value As Integer)
                _middleMarkFactor = Math.Max(1, value)
                Invalidate()
            End Set
        End Property

        ''' <summary>The scale value at the ruler's start.</summary>
        Public Property StartValue As Double
            Get
                Return _startValue
            End Get
            Set(value As Double)
                _startValue = value
                Invalidate()
            End Set
        End Property

        Public Property ZoomFactor As Double
            Get
                Return _zoomFactor
            End Get
            Set(value As Double)
                If value > 0 Then _zoomFactor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Draws the numbers turned a quarter (top to bottom).</summary>
        Public Property VerticalNumbers As Boolean
            Get
                Return _verticalNumbers
            End Get
            Set(value As Boolean)
                _verticalNumbers = value
                Invalidate()
            End Set
        End Property

        Public Property MouseTrackingOn As Boolean
            Get
                Return _mouseTrackingOn
            End Get
            Set(value As Boolean)
                _mouseTrackingOn = value
                If Not value Then _mouseAt = -1
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property Horizontal As Boolean
            Get
                Return _orientation = enumOrientation.HorizontalOrientation
            End Get
        End Property

        ''' <summary>Pixels for one scale unit at this zoom (an inch is dpi pixels, 96 on a usual screen).</summary>
        Private Function PixelsPerUnit(dpi As Single) As Double
            Dim perUnit As Double
            Select Case _scaleMode
                Case enumScaleMode.Pixels : perUnit = 1
                Case enumScaleMode.Points : perUnit = dpi / 72.0
                Case enumScaleMode.Centimetres : perUnit = dpi / 2.54
                Case enumScaleMode.Millimetres : perUnit = dpi / 25.4
                Case Else : perUnit = dpi
            End Select
            Return perUnit * _zoomFactor
        End Function

        ' A point given as (along the ruler, across it).
        Private Function At(along As Single, across As Single) As PointF
            Return If(Horizontal, New PointF(along, across), New PointF(across, along))
        End Function

        ' Draws a mark of the given length across the ruler, from the side RulerAlignment names.
        Private Sub Mark(g As Graphics, pen As Pen, along As Single, length As Single, depth As Single)
            Dim from As Single
            Select Case _alignment
                Case enumRulerAlignment.TopOrLeftAlignment : from = 0
                Case enumRulerAlignment.Middle : from = (depth - length) / 2
                Case Else : from = depth - length
            End Select
            g.DrawLine(pen, At(along, from), At(along, from + length))
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim length As Single = If(Horizontal, Width, Height)
            Dim depth As Single = If(Horizontal, Height, Width)
            Dim majorPx As Double = PixelsPerUnit(g.DpiX) * _majorInterval
            Dim divisionPx As Double = majorPx / _divisions
            ' At a tiny scale only every n-th numbered mark is drawn, so that marks stay at least 4 px apart.
            Dim stepMajors As Integer = CInt(Math.Max(1, Math.Ceiling(4 / majorPx)))

            Using pen As New Pen(ForeColor), brush As New SolidBrush(ForeColor)
                g.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)

                Dim major As Integer = 0
                Do While major * majorPx <= length
                    Dim x As Double = major * majorPx
                    Mark(g, pen, CSng(x), depth, depth)

                    Dim label As String = (_startValue + major * _majorInterval).ToString("0.##")
                    Dim size As SizeF = g.MeasureString(label, Font)
                    If _verticalNumbers Then size = New SizeF(size.Height, size.Width) ' the box of the turned text
                    Dim labelAlong As Single = If(Horizontal, size.Width, size.Height)
                    Dim labelAcross As Single = If(Horizontal, size.Height, size.Width)
                    If labelAlong + 2 < majorPx * stepMajors Then
                        Dim across As Single = If(_alignment = enumRulerAlignment.TopOrLeftAlignment, depth - labelAcross, 0)
                        Dim corner As PointF = At(CSng(x) + 2, across)
                        If _verticalNumbers Then
                            ' Turned with a transform (libgdiplus under Mono draws no DirectionVertical text).
                            Dim saved = g.Save()
                            g.TranslateTransform(corner.X + size.Width, corner.Y)
                            g.RotateTransform(90)
                            g.DrawString(label, Font, brush, 0, 0)
                            g.Restore(saved)
                        Else
                            g.DrawString(label, Font, brush, corner)
                        End If
                    End If

                    If stepMajors = 1 AndAlso divisionPx >= 2 Then
                        For d As Integer = 1 To _divisions - 1
                            Dim isMiddle As Boolean = (_divisions Mod 2 = 0) AndAlso d = _divisions \ 2
                            Dim markLength As Single = depth / If(isMiddle, _middleMarkFactor, _divisionMarkFactor)
                            Mark(g, pen, CSng(x + d * divisionPx), markLength, depth)
                        Next
                    End If
                    major += stepMajors
                Loop

                If _mouseTrackingOn AndAlso _mouseAt >= 0 Then
                    Using tracker As New Pen(Color.Red)
                        g.DrawLine(tracker, At(_mouseAt, 0), At(_mouseAt, depth))
                    End Using
                End If
            End Using
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If Not _mouseTrackingOn Then Return
            _mouseAt = If(Horizontal, e.X, e.Y)
            Invalidate()
            Dim dpi As Single
            Using g As Graphics = CreateGraphics()
                dpi = g.DpiX
            End Using
            RaiseEvent HooverValue(Me, New HooverValueEventArgs(_startValue + _mouseAt / PixelsPerUnit(dpi)))
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            _mouseAt = -1
            Invalidate()
        End Sub

    End Class

End Namespace
