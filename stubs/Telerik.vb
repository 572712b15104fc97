' Stand-in for Telerik UI for WinForms: the few controls and elements PribeTix uses (RadForm,
' RadPanorama with its tiles, header, title bar and page elements, RadButton, RadProgressBar,
' RadHScrollBar, RadDesktopAlert, AnimatedPropertySetting), built on plain WinForms controls.
' Theming is not rebuilt: theme names, theme files and theme classes are accepted and ignored.
Imports System.ComponentModel

Namespace Global.Telerik.WinControls

    Public Enum ElementVisibility
        Visible
        Hidden
        Collapsed
    End Enum

    Public Enum GradientStyles
        Solid
        Linear
    End Enum

    Public Class RadProperty
    End Class

    Public Class RadElementCollection
        Inherits ObjectModel.Collection(Of RadElement)
        Private ReadOnly owner As RadElement
        Public Sub New(owner As RadElement)
            Me.owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RadElement)
            item.Parent = owner
            MyBase.InsertItem(index, item)
            owner.Repaint()
        End Sub
        Public Sub AddRange(items As IEnumerable(Of RadElement))
            For Each i In items : Add(i) : Next
        End Sub
    End Class

    ' An element is a painted part of a RadPanorama. Arrange gives it Box, the area its parent placed
    ' it in (shifted by its PositionOffset); it draws inside Box less its Margin.
    Public Class RadElement
        Public Shared ReadOnly PositionOffsetProperty As New RadProperty
        Private _visibility As ElementVisibility, _offset As SizeF, _margin As Padding
        Friend Box As Rectangle, Slot As Point
        Friend Host As Control

        Public Sub New()
            Children = New RadElementCollection(Me)
        End Sub
        Public ReadOnly Property Children As RadElementCollection
        Public Property Parent As RadElement
        Public Property Name As String
        Public Property AccessibleName As String
        Public Property AccessibleDescription As String
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property AutoSize As Boolean = True
        Public Property Bounds As Rectangle
        Public Property Padding As Padding
        Public Property StretchHorizontally As Boolean = True
        Public Property NotifyParentOnMouseInput As Boolean
        Public Property ShouldHandleMouseInput As Boolean = True

        Public Property Visibility As ElementVisibility
            Get
                Return _visibility
            End Get
            Set(value As ElementVisibility)
                _visibility = value : Repaint()
            End Set
        End Property

        Public Property PositionOffset As SizeF
            Get
                Return _offset
            End Get
            Set(value As SizeF)
                _offset = value : Repaint()
            End Set
        End Property

        Public Property Margin As Padding
            Get
                Return _margin
            End Get
            Set(value As Padding)
                _margin = value : Repaint()
            End Set
        End Property

        ' Only PositionOffset is acted on; the form-state properties only matter to themes.
        Public Sub SetValue(prop As RadProperty, value As Object)
            If prop Is PositionOffsetProperty Then PositionOffset = CType(value, SizeF)
        End Sub

        ' Where the parent placed the element, without its PositionOffset.
        Public ReadOnly Property Location As Point
            Get
                Return Slot
            End Get
        End Property

        ' What the element covers on the panorama control, in its coordinates.
        Public ReadOnly Property ControlBoundingRectangle As Rectangle
            Get
                Return New Rectangle(Box.X + _margin.Left, Box.Y + _margin.Top, Math.Max(0, Box.Width - _margin.Horizontal), Math.Max(0, Box.Height - _margin.Vertical))
            End Get
        End Property

        Friend Sub Repaint()
            Dim e As RadElement = Me
            While e.Parent IsNot Nothing : e = e.Parent : End While
            If e.Host IsNot Nothing Then e.Host.Invalidate()
        End Sub

        Friend Overridable Function Measure() As Size
            Return MinSize
        End Function

        Friend Overridable Sub Arrange(area As Rectangle)
            Slot = area.Location
            area.Offset(CInt(_offset.Width), CInt(_offset.Height))
            Box = area
            For Each c In Children : c.Arrange(area) : Next
        End Sub

        Friend Overridable Sub PaintSelf(g As Graphics)
        End Sub

        Friend Sub Paint(g As Graphics)
            If _visibility <> ElementVisibility.Visible Then Return
            PaintSelf(g)
            For Each c In Children : c.Paint(g) : Next
        End Sub

        Friend Overridable Function HitTest(p As Point) As RadElement
            If _visibility <> ElementVisibility.Visible Then Return Nothing
            For i = Children.Count - 1 To 0 Step -1
                Dim r = Children(i).HitTest(p)
                If r IsNot Nothing Then Return r
            Next
            Return If(ShouldHandleMouseInput AndAlso ControlBoundingRectangle.Contains(p), Me, Nothing)
        End Function
    End Class

    Public Class RadItem
        Inherits RadElement
        Private _text As String = "", _back As Color
        Public Event Click As EventHandler
        Public Property Font As Font = Control.DefaultFont
        Public Property ForeColor As Color = Color.White

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value : Repaint()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : Repaint()
            End Set
        End Property
        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Friend Shared Sub PaintText(g As Graphics, s As String, f As Font, c As Color, r As Rectangle, a As ContentAlignment, Optional wrap As Boolean = True)
            Using sf As New StringFormat(), b As New SolidBrush(c)
                sf.Alignment = If((a And &H444) <> 0, StringAlignment.Far, If((a And &H222) <> 0, StringAlignment.Center, StringAlignment.Near))
                sf.LineAlignment = If((a And &H700) <> 0, StringAlignment.Far, If((a And &H70) <> 0, StringAlignment.Center, StringAlignment.Near))
                If Not wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                g.DrawString(s, f, b, r, sf)
            End Using
        End Sub
    End Class

    Public Class RootRadElement
        Public Property ApplyShapeToControl As Boolean
    End Class

    Public Class RadThemeManager
    End Class

    Public NotInheritable Class ThemeResolutionService
        Public Shared Sub LoadPackageFile(fileName As String)
        End Sub
    End Class

    Public Class AnimationStatusEventArgs
        Inherits EventArgs
        Public ReadOnly Property Element As RadElement
        Public Sub New(element As RadElement)
            Me.Element = element
        End Sub
    End Class

    Public Class PanGestureEventArgs
        Inherits EventArgs
        Public Property IsBegin As Boolean
        Public Property IsEnd As Boolean
        Public Property Location As Point
        Public Property Offset As Size
        Public Property Handled As Boolean = True
    End Class

    ' Steps a SizeF property (PositionOffset) from one value to another, one frame per interval ms.
    Public Class AnimatedPropertySetting
        Private ReadOnly prop As RadProperty, fromValue, toValue As SizeF, frames, interval As Integer
        Public Event AnimationFinished As EventHandler(Of AnimationStatusEventArgs)

        Public Sub New(prop As RadProperty, startValue As Object, endValue As Object, frames As Integer, interval As Integer)
            Me.prop = prop : fromValue = CType(startValue, SizeF) : toValue = CType(endValue, SizeF)
            Me.frames = Math.Max(1, frames) : Me.interval = Math.Max(1, interval)
        End Sub

        Public Sub ApplyValue(element As RadElement)
            Dim frame = 0, t As New Timer With {.Interval = interval}
            element.SetValue(prop, fromValue)
            AddHandler t.Tick, Sub()
                                   frame += 1
                                   Dim k = frame / frames
                                   element.SetValue(prop, New SizeF(CSng(fromValue.Width + (toValue.Width - fromValue.Width) * k), CSng(fromValue.Height + (toValue.Height - fromValue.Height) * k)))
                                   If frame < frames Then Return
                                   t.Dispose()
                                   RaiseEvent AnimationFinished(Me, New AnimationStatusEventArgs(element))
                               End Sub
            t.Start()
        End Sub
    End Class

End Namespace

Namespace Global.Telerik.WinControls.Themes
    Public Class TelerikMetroBlueTheme
    End Class
End Namespace

Namespace Global.Telerik.WinControls.UI

    Public Enum HorizontalScrollAlignment
        Bottom
    End Enum

    Public Class LightVisualElement
        Inherits RadItem
        Public Property DrawText As Boolean = True
        Public Property DrawFill As Boolean
        Public Property DrawBorder As Boolean
        Public Property GradientStyle As GradientStyles
        Public Property BorderGradientStyle As GradientStyles
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property BorderColor3 As Color
        Public Property BorderColor4 As Color
        Public Property BackgroundImage As Image
        Public Property ImageAlignment As ContentAlignment
        Public Property ImageLayout As ImageLayout
        Public Property TextAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property TextImageRelation As TextImageRelation
        Public Property TextRenderingHint As Drawing.Text.TextRenderingHint
        Public Property DisabledTextRenderingHint As Drawing.Text.TextRenderingHint
        Public Property TextWrap As Boolean

        Friend Overrides Function Measure() As Size
            Dim s = Size.Empty
            If DrawText AndAlso Text <> "" Then s = TextRenderer.MeasureText(Text, Font) + New Size(Padding.Horizontal + 10, Padding.Vertical)
            If MaxSize.Width > 0 Then s.Width = Math.Min(s.Width, MaxSize.Width)
            If MaxSize.Height > 0 Then s.Height = Math.Min(s.Height, MaxSize.Height)
            Return New Size(Math.Max(s.Width, MinSize.Width), Math.Max(s.Height, MinSize.Height))
        End Function

        ''' <summary>
        ''' Only a solid BackColor fill, a one-colour BorderColor border and the text are painted.
        ''' BackgroundImage, BackColor2, the gradient styles, BorderColor2 to BorderColor4,
        ''' ImageAlignment and TextImageRelation are stored and never drawn, while Telerik's
        ''' LightVisualElement draws images and gradient fills.
        ''' </summary>
        Friend Overrides Sub PaintSelf(g As Graphics)
            Dim r = ControlBoundingRectangle
            If DrawFill AndAlso BackColor <> Color.Empty Then
                Using b As New SolidBrush(BackColor) : g.FillRectangle(b, r) : End Using
            End If
            If DrawBorder AndAlso BorderColor <> Color.Empty Then
                Using p As New Pen(BorderColor) : g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1) : End Using
            End If
            If DrawText AndAlso Text <> "" Then
                g.TextRenderingHint = TextRenderingHint
                Dim t = New Rectangle(r.X + Padding.Left, r.Y + Padding.Top, r.Width - Padding.Horizontal, r.Height - Padding.Vertical)
                PaintText(g, Text, Font, ForeColor, t, TextAlignment, TextWrap)
            End If
        End Sub
    End Class

    ' Lays its visible and hidden children out in a row from its Margin.
    Public Class StackLayoutElement
        Inherits LightVisualElement
        Public Property Orientation As Orientation

        Friend Overrides Function Measure() As Size
            Dim w = 0, h = 0
            For Each c In Children
                If c.Visibility = ElementVisibility.Collapsed Then Continue For
                Dim s = c.Measure()
                w += s.Width + c.Margin.Horizontal : h = Math.Max(h, s.Height + c.Margin.Vertical)
            Next
            Return New Size(w, h)
        End Function

        Friend Overrides Sub Arrange(area As Rectangle)
            Dim s = Measure()
            area.Offset(CInt(PositionOffset.Width), CInt(PositionOffset.Height))
            Box = New Rectangle(area.X, area.Y, s.Width + Margin.Horizontal, s.Height + Margin.Vertical)
            Dim x = area.X + Margin.Left
            For Each c In Children
                If c.Visibility = ElementVisibility.Collapsed Then Continue For
                Dim cs = c.Measure(), full = cs + New Size(c.Margin.Horizontal, c.Margin.Vertical)
                c.Arrange(New Rectangle(x, area.Y + Margin.Top + (s.Height - full.Height) \ 2, full.Width, full.Height))
                x += full.Width
            Next
        End Sub
    End Class

    ' Drawn as a small round "<" back button, or as a title bar glyph when it is one of its buttons.
    Public Class RadButtonElement
        Inherits LightVisualElement
        Friend Glyph As Char = "<"c
        Public ReadOnly Property ButtonFillElement As New RadElement

        Friend Overrides Function Measure() As Size
            Return If(MinSize.IsEmpty, New Size(40, 40), MinSize)
        End Function

        Friend Overrides Sub PaintSelf(g As Graphics)
            Dim r = ControlBoundingRectangle, c = New Point(r.X + r.Width \ 2, r.Y + r.Height \ 2)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using p As New Pen(Color.White, 2)
                Select Case Glyph
                    Case "<"c
                        g.DrawEllipse(p, r.X + 2, r.Y + 2, r.Width - 5, r.Height - 5)
                        g.DrawLines(p, {New Point(c.X + 3, c.Y - 8), New Point(c.X - 5, c.Y), New Point(c.X + 3, c.Y + 8)})
                    Case "_"c : g.DrawLine(p, c.X - 7, c.Y + 6, c.X + 7, c.Y + 6)
                    Case "o"c : g.DrawRectangle(p, c.X - 7, c.Y - 6, 14, 12)
                    Case Else
                        g.DrawLine(p, c.X - 7, c.Y - 7, c.X + 7, c.Y + 7) : g.DrawLine(p, c.X - 7, c.Y + 7, c.X + 7, c.Y - 7)
                End Select
            End Using
        End Sub
    End Class

    ' A strip at the top of the panorama (height from MaxSize) with minimize, maximize and close at
    ' the right. Children: 0 fill, 1 caption, 2 the buttons.
    Public Class RadTitleBarElement
        Inherits LightVisualElement
        Public Event Close As EventHandler
        Public Event Minimize As EventHandler
        Public Event MaximizeRestore As EventHandler
        Public ReadOnly Property FillPrimitive As New RadElement
        Public ReadOnly Property MinimizeButton As New RadButtonElement With {.Glyph = "_"c}
        Public ReadOnly Property MaximizeButton As New RadButtonElement With {.Glyph = "o"c}
        Public ReadOnly Property CloseButton As New RadButtonElement With {.Glyph = "x"c}
        Public Property AllowResize As Boolean

        Public Sub New()
            Dim buttons As New StackLayoutElement
            buttons.Children.AddRange({MinimizeButton, MaximizeButton, CloseButton})
            Children.AddRange({FillPrimitive, New LightVisualElement, buttons})
            AddHandler MinimizeButton.Click, Sub() RaiseEvent Minimize(Me, EventArgs.Empty)
            AddHandler MaximizeButton.Click, Sub() RaiseEvent MaximizeRestore(Me, EventArgs.Empty)
            AddHandler CloseButton.Click, Sub() RaiseEvent Close(Me, EventArgs.Empty)
        End Sub

        Friend Overrides Sub Arrange(area As Rectangle)
            If MaxSize.Height > 0 Then area.Height = Math.Min(area.Height, MaxSize.Height)
            MyBase.Arrange(area)
            Dim w = Children(2).Measure().Width
            Children(2).Arrange(New Rectangle(Box.Right - w, Box.Y, w, Box.Height))
        End Sub
    End Class

    Public Class RadFormElement
        Inherits RadElement
        Public Shared ReadOnly FormWindowStateProperty As New RadProperty
        Public Shared ReadOnly IsFormActiveProperty As New RadProperty
        Public ReadOnly Property TitleBar As New RadTitleBarElement
    End Class

    Public Class FormControlBehavior
    End Class

    Public Class RadFormBehavior
        Inherits FormControlBehavior
        ''' <summary>
        ''' Both arguments are ignored and nothing is attached to the form, so the behavior
        ''' RadForm.New asks for changes nothing. Telerik's RadFormBehavior takes over the form's
        ''' frame and title bar drawing.
        ''' </summary>
        Public Sub New(form As RadForm, shouldCreateChildren As Boolean)
        End Sub
    End Class

    ' A Form; with the title bar hidden (TitleBar.MaxSize height 1) it has no native frame either.
    Public Class RadForm
        Inherits Form
        Implements ISupportInitialize
        ''' <summary>
        ''' FormElement and its TitleBar are never arranged or painted on this form. The window
        ''' keeps its native frame and caption unless the title bar is hidden, whereas Telerik's
        ''' RadForm draws them itself.
        ''' </summary>
        Public ReadOnly Property FormElement As New RadFormElement
        Public ReadOnly Property RootElement As New RootRadElement
        Public Property ThemeName As String

        Public Sub New()
            InitializeFormBehavior()
        End Sub
        Protected Overridable Function InitializeFormBehavior() As FormControlBehavior
            Return New RadFormBehavior(Me, True)
        End Function

        Protected Overrides Sub SetVisibleCore(value As Boolean)
            If value AndAlso Not IsHandleCreated AndAlso FormElement.TitleBar.MaxSize.Height = 1 Then
                Dim s = Size
                FormBorderStyle = FormBorderStyle.None : Size = s
            End If
            MyBase.SetVisibleCore(value)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    Public Class TileGroupElement
        Inherits LightVisualElement
        Public Property CellSize As Size
        ''' <summary>
        ''' RowsCount is stored only. Tiles are placed by their own Row and Column and are never
        ''' rearranged to fit a row count.
        ''' </summary>
        Public Property RowsCount As Integer
        Public ReadOnly Property Items As RadElementCollection
            Get
                Return Children
            End Get
        End Property

        ' Each tile sits at its Row and Column in cells of CellSize from the group's Margin.
        Friend Overrides Sub Arrange(area As Rectangle)
            Box = area
            For Each t As RadTileElement In Children
                Dim x = area.X + Margin.Left + t.Column * CellSize.Width + t.CellPadding.Left, y = area.Y + Margin.Top + t.Row * CellSize.Height + t.CellPadding.Top
                Dim s = If(t.AutoSize, CellSize - New Size(t.CellPadding.Horizontal, t.CellPadding.Vertical), t.Bounds.Size)
                t.Arrange(New Rectangle(x, y, s.Width, s.Height))
            Next
        End Sub

    End Class

    Public Class RadTileElement
        Inherits LightVisualElement
        Public Property Row As Integer
        Public Property Column As Integer
        Public Property CellPadding As Padding
        Public Sub New()
            DrawFill = True
            TextAlignment = ContentAlignment.TopLeft
        End Sub
    End Class

    ''' <summary>
    ''' It only holds Maximum. No scroll bar is drawn or scrolled, and RadPanorama's
    ''' ScrollBarAlignment and ScrollBarThickness are stored only, whereas Telerik's panorama shows
    ''' a horizontal scroll bar.
    ''' </summary>
    Public Class RadScrollBarElement
        Public Property Maximum As Integer
    End Class

    Public Class BackgroundImagePrimitive
        Public Property ImageLayout As ImageLayout
    End Class

    ' Paints the groups' tiles, then Children in order (each given the whole panorama area); a
    ' press on a tile or button element clicks it, any other drag raises PanGesture.
    Public Class RadPanoramaElement
        Inherits LightVisualElement
        Public Event PanGesture As EventHandler(Of PanGestureEventArgs)
        Public ReadOnly Property Groups As RadElementCollection
        ''' <summary>
        ''' Tiles added to Items are never arranged, painted or hit-tested here, since only Groups
        ''' and Children are. Telerik shows the Items tiles when ShowGroups is False.
        ''' </summary>
        Public ReadOnly Property Items As RadElementCollection
        Public ReadOnly Property ScrollBar As New RadScrollBarElement
        Public ReadOnly Property BackgroundImagePrimitive As New BackgroundImagePrimitive

        Public Sub New()
            Groups = New RadElementCollection(Me) : Items = New RadElementCollection(Me)
            DrawFill = True
        End Sub
        ''' <summary>
        ''' This only repaints. No scroll position is kept, so nothing in the view moves.
        ''' </summary>
        Public Sub UpdateViewOnScroll()
            Repaint()
        End Sub

        Friend Sub OnPan(e As PanGestureEventArgs)
            RaiseEvent PanGesture(Me, e)
        End Sub

        Friend Overrides Sub Arrange(area As Rectangle)
            Box = area
            For Each c In Groups.Concat(Children) : c.Arrange(area) : Next
        End Sub

        Friend Overrides Sub PaintSelf(g As Graphics)
            For Each c In Groups : c.Paint(g) : Next
        End Sub

        Friend Overrides Function HitTest(p As Point) As RadElement
            For Each c In Children.Reverse().Concat(Groups.Reverse())
                Dim r = c.HitTest(p)
                If r IsNot Nothing Then Return r
            Next
            Return Me
        End Function
    End Class

    Public Class RadPanorama
        Inherits Control
        Implements ISupportInitialize
        Private _image As Image, pressed As RadElement, panning As Boolean, last As Point
        Public ReadOnly Property PanoramaElement As New RadPanoramaElement With {.Host = Me}
        Public Property ThemeName As String
        ''' <summary>
        ''' ScrollingBackground and PanelImageSize are stored only. OnPaint tiles PanelImage at its
        ''' own size over the whole client area, and it stays fixed while panning.
        ''' </summary>
        Public Property ScrollingBackground As Boolean
        Public Property PanelImageSize As Size
        Public Property ScrollBarAlignment As HorizontalScrollAlignment
        Public Property ScrollBarThickness As Integer
        ''' <summary>
        ''' AutoArrangeNewTiles and RowsCount have no effect, and new tiles are not placed
        ''' automatically. ShowGroups changes nothing either: groups are always drawn.
        ''' </summary>
        Public Property AutoArrangeNewTiles As Boolean
        Public Property RowsCount As Integer
        Public Property ShowGroups As Boolean

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property PanelImage As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : Invalidate()
            End Set
        End Property

        Public ReadOnly Property Groups As RadElementCollection
            Get
                Return PanoramaElement.Groups
            End Get
        End Property

        Public ReadOnly Property Items As RadElementCollection
            Get
                Return PanoramaElement.Items
            End Get
        End Property

        ''' <summary>
        ''' The index is ignored. Every index gives the panorama element, where Telerik's GetChildAt
        ''' returns the root element's child at that index.
        ''' </summary>
        Public Function GetChildAt(index As Integer) As RadElement
            Return PanoramaElement
        End Function

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Using b As New SolidBrush(PanoramaElement.BackColor) : e.Graphics.FillRectangle(b, ClientRectangle) : End Using
            If _image IsNot Nothing Then
                Using t As New TextureBrush(_image) : e.Graphics.FillRectangle(t, ClientRectangle) : End Using
            End If
            PanoramaElement.Arrange(ClientRectangle)
            PanoramaElement.Paint(e.Graphics)
            MyBase.OnPaint(e)
        End Sub

        Private Function HitAt(p As Point) As RadElement
            PanoramaElement.Arrange(ClientRectangle)
            Dim h = PanoramaElement.HitTest(p)
            Return If(TypeOf h Is RadButtonElement OrElse TypeOf h Is RadTileElement, h, Nothing)
        End Function

        Private Sub Pan(p As Point, isBegin As Boolean, isEnd As Boolean)
            Dim now = Cursor.Position
            PanoramaElement.OnPan(New PanGestureEventArgs With {.IsBegin = isBegin, .IsEnd = isEnd, .Location = p, .Offset = New Size(now.X - last.X, now.Y - last.Y)})
            last = now
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button <> MouseButtons.Left Then Return
            pressed = HitAt(e.Location)
            If pressed Is Nothing Then panning = True : last = Cursor.Position : Pan(e.Location, True, False)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If panning Then Pan(e.Location, False, False)
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If panning Then panning = False : Pan(e.Location, False, True)
            Dim p = pressed
            pressed = Nothing
            If p IsNot Nothing AndAlso p Is HitAt(e.Location) Then CType(p, RadItem).PerformClick()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    Public Class RadButton
        Inherits Button
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    Public Class RadProgressBar
        Inherits ProgressBar
        Implements ISupportInitialize
        Public Property ShowProgressIndicators As Boolean
        Public Property Value2 As Integer

        Public Property Value1 As Integer
            Get
                Return Value
            End Get
            Set(v As Integer)
                Value = Math.Min(Maximum, Math.Max(Minimum, v))
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    ' A WinForms scroll bar stops at Maximum - LargeChange + 1; this one reaches Maximum.
    Public Class RadHScrollBar
        Inherits HScrollBar
        Implements ISupportInitialize
        Public Shadows Property Maximum As Integer
            Get
                Return MyBase.Maximum - LargeChange + 1
            End Get
            Set(v As Integer)
                MyBase.Maximum = v + LargeChange - 1
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit : End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit : End Sub
    End Class

    ' Show pops a small top-most window with caption and text at the bottom right of the screen; it
    ' closes when clicked or after five seconds.
    Public Class RadDesktopAlert
        Inherits Component
        Private popup As Form
        Public Property CaptionText As String
        Public Property ContentText As String
        Public Property ThemeName As String

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Private Class AlertForm
            Inherits Form
            Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
                Get
                    Return True
                End Get
            End Property
            Protected Overrides ReadOnly Property CreateParams As CreateParams
                Get
                    Dim cp = MyBase.CreateParams ' WS_POPUP; WS_EX_TOPMOST, TOOLWINDOW, NOACTIVATE
                    cp.Style = &H80000000 : cp.ExStyle = cp.ExStyle Or &H8000088
                    Return cp
                End Get
            End Property
        End Class

        Public Sub Show()
            If popup IsNot Nothing Then popup.Close()
            Dim f As New AlertForm With {.FormBorderStyle = FormBorderStyle.None, .TopMost = True, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual,
                .Size = New Size(330, 110), .BackColor = Color.FromArgb(1, 23, 117), .ForeColor = Color.White, .Padding = New Padding(10)}
            Dim area = Screen.PrimaryScreen.WorkingArea
            f.Location = New Point(area.Right - f.Width - 10, area.Bottom - f.Height - 10)
            f.Controls.Add(New Label With {.Text = ContentText, .Dock = DockStyle.Fill})
            f.Controls.Add(New Label With {.Text = CaptionText, .Dock = DockStyle.Top, .Height = 24, .Font = New Font(Control.DefaultFont, FontStyle.Bold)})
            Dim t As New Timer With {.Interval = 5000}
            Dim close As EventHandler = Sub() f.Close()
            AddHandler t.Tick, close
            AddHandler f.FormClosed, Sub() t.Dispose()
            AddHandler f.Click, close
            For Each c As Control In f.Controls
                AddHandler c.Click, close
            Next
            popup = f
            Dim owner = Form.ActiveForm, back As Control = If(owner?.ActiveControl, owner)
            f.Show()
            back?.Focus() ' Mono gives the new window the keyboard; hand it back
            t.Start()
        End Sub
    End Class

End Namespace
