' Stand-in for the gTrackBar fader control library: a plain vertical fader (value box on top,
' track with ticks, slider) with Value from 0 to MaxValue and a ValueChanged event. The
' Designer's appearance settings are accepted; only a few colours and fonts are used.
Imports System.Drawing.Drawing2D

Namespace Global.gTrackBar

    Public Class ColorPack
        Public Property Border As Color
        Public Property Face As Color
        Public Property Highlight As Color
    End Class

    Public Class ColorLinearGradient
        Public Property ColorA As Color
        Public Property ColorB As Color
    End Class

    Public Class gTrackBar
        Inherits Control
        Public Enum eBrushStyle
            SolidFacial
        End Enum
        Public Enum eShape
            Rectangle
        End Enum
        Public Enum eTickType
            Edge_Both
        End Enum
        Public Enum eValueBox
            Top
            Right
        End Enum
        Public Enum eValueDivisor
            None
        End Enum
        Private _value As Integer, dragging As Boolean
        Public Event ValueChanged As EventHandler
        Public Property MaxValue As Integer = 100
        ''' <summary>
        ''' Painting and mouse tracking in this stub always treat the fader as vertical, whatever
        ''' this property holds, unlike the library's control, which also lays itself out
        ''' horizontally.
        ''' </summary>
        Public Property Orientation As Orientation = Orientation.Vertical
        Public Property SliderSize As Size = New Size(25, 15)
        Public Property TickInterval As Integer = 10
        Public Property TickColor As Color = Color.Black
        Public Property ColorUp As New ColorPack With {.Border = Color.DimGray, .Face = Color.Black, .Highlight = Color.Red}
        Public Property ColorDown As New ColorPack With {.Border = Color.WhiteSmoke, .Face = Color.Black, .Highlight = Color.Lime}
        Public Property ColorHover As ColorPack
        Public Property SliderColorHigh As New ColorLinearGradient With {.ColorA = Color.LawnGreen}
        Public Property SliderColorLow As ColorLinearGradient
        ''' <summary>
        ''' The value box is always drawn above the track in this stub, whatever this property
        ''' holds, unlike the library, which also places it at the side.
        ''' </summary>
        Public Property ValueBox As eValueBox
        Public Property ValueBoxFont As Font = Control.DefaultFont
        Public Property ValueBoxFontColor As Color = Color.Black
        Public Property ValueBoxBorder As Color = Color.Black
        Public Property BorderShow As Boolean
        Public Property BorderColor As Color
        Public Property BrushDirection As LinearGradientMode
        Public Property BrushStyle As eBrushStyle
        Public Property FloatValueFont As Font
        Public Property FloatValueFontColor As Color
        Public Property JumpToMouse As Boolean
        Public Property Label As String
        Public Property LabelFont As Font
        Public Property ShowFocus As Boolean
        Public Property SliderFocalPt As PointF
        Public Property SliderHighlightPt As PointF
        Public Property SliderShape As eShape
        Public Property SliderWidthHigh As Single
        Public Property SliderWidthLow As Single
        Public Property TickOffset As Integer
        Public Property TickThickness As Single
        Public Property TickType As eTickType
        Public Property TickWidth As Integer
        Public Property ValueAdjusted As Single
        Public Property ValueDivisor As eValueDivisor
        Public Property ValueStrFormat As String

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(v As Integer)
                v = Math.Max(0, Math.Min(MaxValue, v))
                If v = _value Then Return
                _value = v
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ' The track runs from bottom (0) to top (MaxValue) below a value box of BoxHeight.
        Private ReadOnly Property BoxHeight As Integer
            Get
                Return ValueBoxFont.Height + 6
            End Get
        End Property

        Private Function TrackTop() As Integer
            Return BoxHeight + SliderSize.Height \ 2 + 4
        End Function

        Private Function TrackBottom() As Integer
            Return Height - SliderSize.Height \ 2 - 4
        End Function

        Private Function YOf(v As Integer) As Integer
            Return TrackBottom() - CInt((TrackBottom() - TrackTop()) * v / Math.Max(1, MaxValue))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics, cx = Width \ 2, y = YOf(_value)
            Dim box As New Rectangle(2, 1, Width - 5, BoxHeight - 3)
            g.FillRectangle(Brushes.White, box)
            Using p As New Pen(ValueBoxBorder) : g.DrawRectangle(p, box) : End Using
            TextRenderer.DrawText(g, _value.ToString(), ValueBoxFont, box, ValueBoxFontColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Using p As New Pen(TickColor)
                For v = 0 To MaxValue Step Math.Max(1, TickInterval)
                    g.DrawLine(p, 2, YOf(v), 8, YOf(v)) : g.DrawLine(p, Width - 9, YOf(v), Width - 3, YOf(v))
                Next
            End Using
            g.FillRectangle(Brushes.DimGray, cx - 2, TrackTop(), 4, TrackBottom() - TrackTop())
            Using b As New SolidBrush(SliderColorHigh.ColorA) : g.FillRectangle(b, cx - 2, y, 4, TrackBottom() - y) : End Using
            Dim pack = If(dragging, ColorDown, ColorUp), s As New Rectangle(cx - SliderSize.Width \ 2, y - SliderSize.Height \ 2, SliderSize.Width, SliderSize.Height)
            Using b As New SolidBrush(pack.Face), p As New Pen(pack.Border), h As New Pen(pack.Highlight, 2)
                g.FillRectangle(b, s) : g.DrawRectangle(p, s) : g.DrawLine(h, s.Left + 2, y, s.Right - 2, y)
            End Using
            MyBase.OnPaint(e)
        End Sub

        Private Sub Track(y As Integer)
            Value = CInt((TrackBottom() - y) * MaxValue / Math.Max(1, TrackBottom() - TrackTop()))
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            dragging = True : Track(e.Y) : Invalidate()
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If dragging Then Track(e.Y)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            dragging = False : Invalidate()
        End Sub
    End Class

End Namespace
