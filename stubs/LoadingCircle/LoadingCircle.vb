' A plain stand-in for the MRG LoadingCircle control, for this program.
' While Active it draws a circle of spokes whose bright spoke steps round every RotationSpeed ms.

Namespace MRG.Controls.UI

    Public Class LoadingCircle
        Inherits Control

        Public Enum StylePresets
            MacOSX
            Custom
        End Enum

        Private ReadOnly _timer As New Timer
        Private _active As Boolean
        Private _step As Integer

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint, True)
            _timer.Interval = 100
            AddHandler _timer.Tick, Sub()
                                        _step = (_step + 1) Mod Math.Max(1, NumberSpoke)
                                        Invalidate()
                                    End Sub
        End Sub

        Public Property Color As Color = Color.DarkGray
        Public Property InnerCircleRadius As Integer = 5
        Public Property OuterCircleRadius As Integer = 11
        Public Property NumberSpoke As Integer = 12
        Public Property SpokeThickness As Integer = 2
        ''' <summary>
        ''' Stored only: choosing a preset changes no other property here, whereas the library
        ''' control's presets set the spoke count, spoke thickness and radii.
        ''' </summary>
        Public Property StylePreset As StylePresets = StylePresets.Custom

        ''' <summary>Milliseconds between two steps of the spin.</summary>
        Public Property RotationSpeed As Integer
            Get
                Return _timer.Interval
            End Get
            Set(value As Integer)
                _timer.Interval = Math.Max(1, value)
            End Set
        End Property

        Public Property Active As Boolean
            Get
                Return _active
            End Get
            Set(value As Boolean)
                _active = value
                _timer.Enabled = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If NumberSpoke < 1 Then Return
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim cx = Width / 2.0F, cy = Height / 2.0F
            For i = 0 To NumberSpoke - 1
                ' The current spoke is full colour; the ones behind it fade out.
                Dim age = (_step - i + NumberSpoke) Mod NumberSpoke
                Dim alpha = If(_active, 255 - age * 200 \ NumberSpoke, 60)
                Dim angle = i * 2 * Math.PI / NumberSpoke
                Dim c = CSng(Math.Cos(angle)), s = CSng(Math.Sin(angle))
                Using pen As New Pen(Color.FromArgb(alpha, Color), SpokeThickness)
                    pen.StartCap = Drawing2D.LineCap.Round
                    pen.EndCap = Drawing2D.LineCap.Round
                    e.Graphics.DrawLine(pen, cx + InnerCircleRadius * c, cy + InnerCircleRadius * s,
                                        cx + OuterCircleRadius * c, cy + OuterCircleRadius * s)
                End Using
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
