' A plain stand-in for the SteepValley XP task panel controls, for this program.
' XPTaskPanel is a scrolling panel with a vertical gradient background; XPTaskBox is a panel with a
' header band (icon, text, chevron) that folds its body away when the header is clicked.

Namespace SteepValley.Windows.Forms.ThemedControls

    Public Enum ThemeStyle
        [Default]
        Custom
    End Enum

    ''' <summary>The colours of an XPTaskPanel background, top to bottom.</summary>
    Public Class XPTaskPanelTheme
        Public Property TopColor As Color = SystemColors.InactiveCaption
        Public Property BottomColor As Color = SystemColors.ActiveCaption
    End Class

    ''' <summary>The look of an XPTaskBox: header band, body and chevron pictures.</summary>
    Public Class XPTaskBoxTheme
        Public Property BodyColor As Color = SystemColors.ControlLightLight
        Public Property BodyFont As Font = SystemFonts.DefaultFont
        Public Property BodyTextColor As Color = SystemColors.WindowText
        Public Property BorderColor As Color = Color.White
        Public Property HeaderFont As Font = SystemFonts.DefaultFont
        Public Property HeaderTextColor As Color = SystemColors.InactiveCaptionText
        Public Property HeaderTextHighlightColor As Color = SystemColors.ActiveCaptionText
        Public Property LeftHeaderColor As Color = SystemColors.InactiveCaption
        Public Property RightHeaderColor As Color = SystemColors.InactiveCaption
        Public Property ChevronDown As Bitmap
        Public Property ChevronDownHighlight As Bitmap
        Public Property ChevronUp As Bitmap
        Public Property ChevronUpHighlight As Bitmap
    End Class

    Public Class XPTaskPanel
        Inherits Panel

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public ReadOnly Property ThemeFormat As New XPTaskPanelTheme

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            If ClientRectangle.Width <= 0 OrElse ClientRectangle.Height <= 0 Then Return
            Using b As New Drawing2D.LinearGradientBrush(ClientRectangle, ThemeFormat.TopColor, ThemeFormat.BottomColor, Drawing2D.LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(b, ClientRectangle)
            End Using
        End Sub
    End Class

    Public Class XPTaskBox
        Inherits Panel

        Private _headerText As String = ""
        Private _collapsed As Boolean
        Private _expandedHeight As Integer
        Private _hot As Boolean

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public ReadOnly Property ThemeFormat As New XPTaskBoxTheme
        Public Property Theme As ThemeStyle = ThemeStyle.Default
        Public Property Icon As Icon

        Public Property HeaderText As String
            Get
                Return _headerText
            End Get
            Set(value As String)
                _headerText = If(value, "")
                Invalidate()
            End Set
        End Property

        ''' <summary>The header band is the top padding, less a margin of 19 pixels, as in the designer's 44.</summary>
        Private ReadOnly Property HeaderBounds As Rectangle
            Get
                Dim h = Math.Max(Padding.Top - 19, 20)
                Return New Rectangle(0, Padding.Top - h - 4, Width - 1, h)
            End Get
        End Property

        ''' <summary>Folds the body away to the header band, or unfolds it to its former height.</summary>
        Public Property Collapsed As Boolean
            Get
                Return _collapsed
            End Get
            Set(value As Boolean)
                If value = _collapsed Then Return
                If value Then
                    _expandedHeight = Height
                    _collapsed = True
                    Height = HeaderBounds.Bottom + 1
                Else
                    _collapsed = False
                    Height = _expandedHeight
                End If
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim hb = HeaderBounds
            If hb.Width <= 0 Then Return
            If Not _collapsed Then
                Dim body As New Rectangle(0, hb.Bottom, Width - 1, Height - hb.Bottom - 1)
                Using b As New SolidBrush(ThemeFormat.BodyColor)
                    g.FillRectangle(b, body)
                End Using
                Using p As New Pen(ThemeFormat.BorderColor)
                    g.DrawRectangle(p, body)
                End Using
            End If
            Using b As New Drawing2D.LinearGradientBrush(hb, ThemeFormat.LeftHeaderColor, ThemeFormat.RightHeaderColor, Drawing2D.LinearGradientMode.Horizontal)
                g.FillRectangle(b, hb)
            End Using
            Dim textLeft = hb.Left + 6
            If Icon IsNot Nothing Then
                Dim s = Math.Min(hb.Height, 32)
                g.DrawIcon(Icon, New Rectangle(hb.Left + 2, hb.Bottom - s, s, s))
                textLeft = hb.Left + s + 6
            End If
            Dim chevron = If(_collapsed, If(_hot, ThemeFormat.ChevronDownHighlight, ThemeFormat.ChevronDown), If(_hot, ThemeFormat.ChevronUpHighlight, ThemeFormat.ChevronUp))
            If chevron IsNot Nothing Then g.DrawImage(chevron, hb.Right - chevron.Width - 4, hb.Top + (hb.Height - chevron.Height) \ 2)
            TextRenderer.DrawText(g, _headerText, ThemeFormat.HeaderFont, New Rectangle(textLeft, hb.Top, hb.Right - textLeft - 24, hb.Height),
                                  If(_hot, ThemeFormat.HeaderTextHighlightColor, ThemeFormat.HeaderTextColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim hot = HeaderBounds.Contains(e.Location)
            If hot <> _hot Then
                _hot = hot
                Invalidate(HeaderBounds)
            End If
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            If _hot Then
                _hot = False
                Invalidate(HeaderBounds)
            End If
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button = MouseButtons.Left AndAlso HeaderBounds.Contains(e.Location) Then Collapsed = Not Collapsed
        End Sub
    End Class

End Namespace
