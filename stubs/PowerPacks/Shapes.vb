' A plain stand-in for the Visual Basic PowerPacks line and shape controls (Microsoft.VisualBasic.PowerPacks),
' for this program. Shapes live in a ShapeContainer, which paints them in order with the properties
' set on them and hands its mouse events to the topmost visible, enabled shape under the pointer.

Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    ''' <summary>Transparent, Solid, or a two-colour pattern: any value from 2 on is a HatchStyle shifted by 2.</summary>
    Public Enum FillStyle
        Transparent = 0
        Solid = 1
        ''' <summary>
        ''' Only Percent40 has a name here; the library's FillStyle names every pattern, so other
        ''' patterns must be cast from a number.
        ''' </summary>
        Percent40 = HatchStyle.Percent40 + 2
    End Enum

    Public Enum FillGradientStyle
        None = 0
        Horizontal = 1
        Vertical = 2
        Central = 3
    End Enum

    ''' <summary>A line or shape drawn by its ShapeContainer.</summary>
    Public MustInherit Class Shape
        Inherits Component

        Private _parent As ShapeContainer
        Private _visible As Boolean = True
        Private _borderColor As Color = SystemColors.WindowText
        Private _borderStyle As DashStyle = DashStyle.Solid
        Private _borderWidth As Integer = 1

        ''' <summary>
        ''' Shapes here raise only these click, enter, leave and hover events; the library's shapes
        ''' also have mouse-button, mouse-move and key events and can take focus, none of which this
        ''' stub supports.
        ''' </summary>
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event MouseClick As MouseEventHandler
        Public Event MouseDoubleClick As MouseEventHandler
        Public Event MouseEnter As EventHandler
        Public Event MouseLeave As EventHandler
        Public Event MouseHover As EventHandler

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Enabled As Boolean = True
        ''' <summary>
        ''' Stored but never drawn: shapes here never get focus, while the library outlines a
        ''' focused shape in this colour.
        ''' </summary>
        Public Property SelectionColor As Color = SystemColors.Highlight
        ''' <summary>Shown by the container when the shape is right-clicked.</summary>
        Public Property ContextMenuStrip As ContextMenuStrip
        ''' <summary>Kept for the callers that set it; shapes keep their bounds when the container resizes.</summary>
        Public Property Anchor As AnchorStyles = AnchorStyles.Top Or AnchorStyles.Left

        ''' <summary>The container that draws this shape; setting it moves the shape there.</summary>
        Public Property Parent As ShapeContainer
            Get
                Return _parent
            End Get
            Set(value As ShapeContainer)
                If value Is _parent Then Return
                If _parent IsNot Nothing Then _parent.Shapes.Remove(Me)
                If value IsNot Nothing Then value.Shapes.Add(Me)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Invalidate()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The dash style of the border; Custom draws no border.</summary>
        Public Property BorderStyle As DashStyle
            Get
                Return _borderStyle
            End Get
            Set(value As DashStyle)
                _borderStyle = value
                Invalidate()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _borderWidth
            End Get
            Set(value As Integer)
                _borderWidth = value
                Invalidate()
            End Set
        End Property

        Friend Sub Invalidate()
            If _parent IsNot Nothing Then _parent.Invalidate()
        End Sub

        Friend Sub SetParent(container As ShapeContainer)
            _parent = container
        End Sub

        ''' <summary>A pen for the border, or Nothing when no border is drawn.</summary>
        Protected Function BorderPen() As Pen
            If _borderWidth <= 0 OrElse _borderStyle = DashStyle.Custom OrElse _borderColor.A = 0 Then Return Nothing
            Return New Pen(_borderColor, _borderWidth) With {.DashStyle = _borderStyle}
        End Function

        Friend MustOverride Sub Draw(g As Graphics)
        Friend MustOverride Function HitTest(p As Point) As Boolean

        Friend Sub DoClick(e As MouseEventArgs)
            RaiseEvent Click(Me, e)
            RaiseEvent MouseClick(Me, e)
        End Sub
        Friend Sub DoDoubleClick(e As MouseEventArgs)
            RaiseEvent DoubleClick(Me, e)
            RaiseEvent MouseDoubleClick(Me, e)
        End Sub
        Friend Sub DoMouseEnter()
            RaiseEvent MouseEnter(Me, EventArgs.Empty)
        End Sub
        Friend Sub DoMouseLeave()
            RaiseEvent MouseLeave(Me, EventArgs.Empty)
        End Sub
        Friend Sub DoMouseHover()
            RaiseEvent MouseHover(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _parent IsNot Nothing Then _parent.Shapes.Remove(Me)
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A straight line from (X1, Y1) to (X2, Y2).</summary>
    Public Class LineShape
        Inherits Shape

        Private _start As Point
        Private _end As Point

        ''' <summary>
        ''' Private here, whereas the library's LineShape exposes StartPoint and EndPoint publicly;
        ''' callers must set X1, Y1, X2 and Y2.
        ''' </summary>
        Private Property StartPoint As Point
            Get
                Return _start
            End Get
            Set(value As Point)
                _start = value
                Invalidate()
            End Set
        End Property

        Private Property EndPoint As Point
            Get
                Return _end
            End Get
            Set(value As Point)
                _end = value
                Invalidate()
            End Set
        End Property

        Public Property X1 As Integer
            Get
                Return _start.X
            End Get
            Set(value As Integer)
                StartPoint = New Point(value, _start.Y)
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return _start.Y
            End Get
            Set(value As Integer)
                StartPoint = New Point(_start.X, value)
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return _end.X
            End Get
            Set(value As Integer)
                EndPoint = New Point(value, _end.Y)
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return _end.Y
            End Get
            Set(value As Integer)
                EndPoint = New Point(_end.X, value)
            End Set
        End Property

        Friend Overrides Sub Draw(g As Graphics)
            Using pen = BorderPen()
                If pen IsNot Nothing Then g.DrawLine(pen, _start, _end)
            End Using
        End Sub

        ''' <summary>True within half the line width (at least 3 pixels) of the segment.</summary>
        Friend Overrides Function HitTest(p As Point) As Boolean
            Dim dx As Double = _end.X - _start.X, dy As Double = _end.Y - _start.Y
            Dim len2 = dx * dx + dy * dy
            Dim t = If(len2 = 0, 0.0, Math.Max(0.0, Math.Min(1.0, ((p.X - _start.X) * dx + (p.Y - _start.Y) * dy) / len2)))
            Dim ex = _start.X + t * dx - p.X, ey = _start.Y + t * dy - p.Y
            Return Math.Sqrt(ex * ex + ey * ey) <= Math.Max(3.0, BorderWidth / 2.0)
        End Function
    End Class

    ''' <summary>A shape with a bounding rectangle, a background and a fill.</summary>
    Public MustInherit Class SimpleShape
        Inherits Shape

        Private _bounds As New Rectangle(0, 0, 75, 23)
        Private _backColor As Color = SystemColors.Control
        Private _backStyle As BackStyle = BackStyle.Transparent
        Private _backgroundImage As Image
        Private _backgroundImageLayout As ImageLayout = ImageLayout.Tile
        Private _fillColor As Color = Color.Black
        Private _fillStyle As FillStyle = FillStyle.Transparent
        Private _fillGradientColor As Color = Color.LightGray
        Private _fillGradientStyle As FillGradientStyle = FillGradientStyle.None

        Public Property Location As Point
            Get
                Return _bounds.Location
            End Get
            Set(value As Point)
                _bounds.Location = value
                Invalidate()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _bounds.Size
            End Get
            Set(value As Size)
                _bounds.Size = value
                Invalidate()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _bounds.Width
            End Get
            Set(value As Integer)
                _bounds.Width = value
                Invalidate()
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return _bounds.Height
            End Get
            Set(value As Integer)
                _bounds.Height = value
                Invalidate()
            End Set
        End Property

        Friend ReadOnly Property Bounds As Rectangle
            Get
                Return _bounds
            End Get
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Invalidate()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return _backStyle
            End Get
            Set(value As BackStyle)
                _backStyle = value
                Invalidate()
            End Set
        End Property

        Public Property BackgroundImage As Image
            Get
                Return _backgroundImage
            End Get
            Set(value As Image)
                _backgroundImage = value
                Invalidate()
            End Set
        End Property

        Public Property BackgroundImageLayout As ImageLayout
            Get
                Return _backgroundImageLayout
            End Get
            Set(value As ImageLayout)
                _backgroundImageLayout = value
                Invalidate()
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value
                Invalidate()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return _fillStyle
            End Get
            Set(value As FillStyle)
                _fillStyle = value
                Invalidate()
            End Set
        End Property

        Public Property FillGradientColor As Color
            Get
                Return _fillGradientColor
            End Get
            Set(value As Color)
                _fillGradientColor = value
                Invalidate()
            End Set
        End Property

        Public Property FillGradientStyle As FillGradientStyle
            Get
                Return _fillGradientStyle
            End Get
            Set(value As FillGradientStyle)
                _fillGradientStyle = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The outline of the shape within the given rectangle.</summary>
        Protected MustOverride Function Outline(r As Rectangle) As GraphicsPath

        Friend Overrides Function HitTest(p As Point) As Boolean
            Using path = Outline(_bounds)
                Return path.IsVisible(p)
            End Using
        End Function

        Friend Overrides Sub Draw(g As Graphics)
            If _bounds.Width <= 0 OrElse _bounds.Height <= 0 Then Return
            Using path = Outline(_bounds)
                If _backStyle = BackStyle.Opaque Then
                    Using b As New SolidBrush(_backColor)
                        g.FillPath(b, path)
                    End Using
                End If
                If _backgroundImage IsNot Nothing Then DrawImage(g, path)
                Using b = FillBrush()
                    If b IsNot Nothing Then g.FillPath(b, path)
                End Using
                Using pen = BorderPen()
                    If pen IsNot Nothing Then g.DrawPath(pen, path)
                End Using
            End Using
        End Sub

        Private Sub DrawImage(g As Graphics, path As GraphicsPath)
            Dim state = g.Save()
            g.SetClip(path)
            Dim img = _backgroundImage
            Select Case _backgroundImageLayout
                Case ImageLayout.Stretch
                    g.DrawImage(img, _bounds)
                Case ImageLayout.Center
                    g.DrawImage(img, _bounds.X + (_bounds.Width - img.Width) \ 2, _bounds.Y + (_bounds.Height - img.Height) \ 2, img.Width, img.Height)
                Case ImageLayout.Zoom
                    Dim scale = Math.Min(_bounds.Width / img.Width, _bounds.Height / img.Height)
                    Dim w = CInt(img.Width * scale), h = CInt(img.Height * scale)
                    g.DrawImage(img, _bounds.X + (_bounds.Width - w) \ 2, _bounds.Y + (_bounds.Height - h) \ 2, w, h)
                Case ImageLayout.None
                    g.DrawImage(img, _bounds.X, _bounds.Y, img.Width, img.Height)
                Case Else
                    Using tb As New TextureBrush(img)
                        tb.TranslateTransform(_bounds.X, _bounds.Y)
                        g.FillRectangle(tb, _bounds)
                    End Using
            End Select
            g.Restore(state)
        End Sub

        Private Function FillBrush() As Brush
            Select Case _fillStyle
                Case FillStyle.Transparent
                    Return Nothing
                Case FillStyle.Solid
                    Select Case _fillGradientStyle
                        Case FillGradientStyle.Horizontal
                            Return New LinearGradientBrush(_bounds, _fillColor, _fillGradientColor, LinearGradientMode.Horizontal)
                        Case FillGradientStyle.Vertical
                            Return New LinearGradientBrush(_bounds, _fillColor, _fillGradientColor, LinearGradientMode.Vertical)
                        Case FillGradientStyle.Central
                            Dim path As New GraphicsPath()
                            path.AddEllipse(_bounds)
                            Return New PathGradientBrush(path) With {.CenterColor = _fillGradientColor, .SurroundColors = {_fillColor}}
                        Case Else
                            Return New SolidBrush(_fillColor)
                    End Select
                Case Else
                    Dim hatch = CType(_fillStyle - 2, HatchStyle)
                    If Not [Enum].IsDefined(GetType(HatchStyle), hatch) Then Return Nothing
                    Dim back = If(_backStyle = BackStyle.Opaque, _backColor, Color.Transparent)
                    Return New HatchBrush(hatch, _fillColor, back)
            End Select
        End Function
    End Class

    Public Class RectangleShape
        Inherits SimpleShape

        Public Property CornerRadius As Integer

        Protected Overrides Function Outline(r As Rectangle) As GraphicsPath
            Dim path As New GraphicsPath()
            Dim d = Math.Min(CornerRadius * 2, Math.Min(r.Width, r.Height))
            If d <= 0 Then
                path.AddRectangle(r)
            Else
                path.AddArc(r.X, r.Y, d, d, 180, 90)
                path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                path.CloseFigure()
            End If
            Return path
        End Function
    End Class

    Public Class OvalShape
        Inherits SimpleShape

        Protected Overrides Function Outline(r As Rectangle) As GraphicsPath
            Dim path As New GraphicsPath()
            path.AddEllipse(r)
            Return path
        End Function
    End Class

End Namespace
