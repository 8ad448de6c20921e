' A plain stand-in for the DevComponents DotNetBar ExpandablePanel, for this program.
' A panel with a title bar; clicking the title folds the body away to the bar, or opens it again.
' The colour-scheme settings are kept but only the plain system colours are drawn.

Namespace DevComponents.DotNetBar

    ''' <summary>
    ''' A Panel whose top 26 pixels are a title bar painted in system caption colours. A click
    ''' inside that bar flips Expanded, which saves the current height and shrinks the panel to the
    ''' bar, then restores the saved height when it reopens. The colour and style objects only hold
    ''' values; painting reads just TitleStyle.Alignment, whether TitleStyle.Border is Etched, and
    ''' whether Style.Border is None.
    ''' </summary>
    Public Enum eDotNetBarStyle
        Office2007
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        Etched
        Raised
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        ItemText
        PanelBorder
        PanelText
    End Enum

    ''' <summary>A colour given either directly or by a part of the colour scheme.</summary>
    Public Class ElementColor
        Public Property Color As Color = Color.Empty
        Public Property ColorSchemePart As eColorSchemePart = eColorSchemePart.None
    End Class

    Public Class ElementStyle
        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public ReadOnly Property BackColor1 As New ElementColor
        Public ReadOnly Property BackColor2 As New ElementColor
        Public ReadOnly Property BorderColor As New ElementColor
        Public ReadOnly Property ForeColor As New ElementColor
        Public Property Border As eBorderType = eBorderType.None
        Public Property GradientAngle As Integer
    End Class

    Public Class ExpandablePanel
        Inherits Panel

        Private Const TitleHeight As Integer = 26
        Private _expanded As Boolean = True
        Private _expandedHeight As Integer
        Private _titleText As String = ""

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
            Padding = New Padding(0, TitleHeight, 0, 0)
        End Sub

        Public Property CanvasColor As Color = SystemColors.Control
        Public Property ColorSchemeStyle As eDotNetBarStyle = eDotNetBarStyle.Office2007
        Public ReadOnly Property Style As New ElementStyle
        Public ReadOnly Property TitleStyle As New ElementStyle

        Public Property TitleText As String
            Get
                Return _titleText
            End Get
            Set(value As String)
                _titleText = If(value, "")
                Invalidate()
            End Set
        End Property

        ''' <summary>False folds the panel to its title bar; True gives it back its height.</summary>
        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                If value = _expanded Then Return
                _expanded = value
                If value Then
                    Height = _expandedHeight
                Else
                    _expandedHeight = Height
                    Height = TitleHeight
                End If
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property TitleBounds As Rectangle
            Get
                Return New Rectangle(0, 0, Width, TitleHeight)
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim title = TitleBounds
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, title)
            If TitleStyle.Border = eBorderType.Etched Then
                ControlPaint.DrawBorder3D(e.Graphics, title, Border3DStyle.Etched)
            End If
            Using sf As New StringFormat With {.Alignment = TitleStyle.Alignment, .LineAlignment = StringAlignment.Center}
                e.Graphics.DrawString(_titleText, Font, SystemBrushes.ActiveCaptionText, title, sf)
            End Using
            ' The chevron on the right: up while open, down while folded.
            Dim cx = Width - 14, cy = TitleHeight \ 2
            Dim pts = If(_expanded,
                         {New Point(cx - 4, cy + 2), New Point(cx, cy - 2), New Point(cx + 4, cy + 2)},
                         {New Point(cx - 4, cy - 2), New Point(cx, cy + 2), New Point(cx + 4, cy - 2)})
            e.Graphics.DrawLines(SystemPens.ActiveCaptionText, pts)
            If Style.Border <> eBorderType.None Then
                e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
            End If
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If TitleBounds.Contains(e.Location) Then Expanded = Not Expanded
        End Sub
    End Class

End Namespace
