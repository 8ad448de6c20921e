' A plain stand-in for the ComponentOne chart's data and style types (C1.Win.C1Chart), for this program.
' Only the members the program calls are here.

Namespace C1.Win.C1Chart

    ''' <summary>
    ''' Chart enums and plain property holders that keep whatever values the program sets and draw
    ''' nothing themselves. A series' points live in ChartDataArray as untyped objects. Setting
    ''' Length resizes that array and keeps the existing entries. PointAt reads an entry back as a
    ''' PointF, turning a plain number into Y at X = index + 1 and a null or DBNull into Y = 0 at
    ''' that X. ChartDataSeriesCollection sets FilledByCode when AddNewSeries is called, the Friend
    ''' AddSeries leaves the flag as it is, and Clear resets it.
    ''' </summary>
    Public Enum Chart2DTypeEnum
        XYPlot = 0
        Bar = 1
        Pie = 2
    End Enum

    ''' <summary>Show/Hide and Showing/Hidden name the same two states.</summary>
    Public Enum SeriesDisplayEnum
        Show = 0
        Hide = 1
        Showing = Show
        Hidden = Hide
    End Enum

    Public Enum SymbolShapeEnum
        None = 0
        Box = 1
        Dot = 2
        Tri = 3
        Diamond = 4
        Cross = 5
    End Enum

    Public Enum ChartRegionEnum
        Outside = 0
        ChartArea = 1
        PlotArea = 2
        Legend = 3
        Header = 4
        Footer = 5
    End Enum

    Public Enum CompassEnum
        North = 0
        South = 1
        East = 2
        West = 3
    End Enum

    Public Enum LabelCompassEnum
        North = 0
        South = 1
        East = 2
        West = 3
    End Enum

    Public Enum AlignHorzEnum
        Near = 0
        Center = 1
        Far = 2
    End Enum

    Public Enum CoordinateFocusEnum
        XCoord = 0
        YCoord = 1
        XandYCoord = 2
    End Enum

    Public Enum AttachMethodEnum
        Coordinate = 0
        DataIndex = 1
    End Enum

    Public Enum BorderStyleEnum
        None = 0
        Solid = 1
        Rounded = 2
        Raised_Inner = 3
    End Enum

    Public Class Border
        Public Property BorderStyle As BorderStyleEnum = BorderStyleEnum.None
        Public Property Color As Color = Color.Black
        Public Property Thickness As Integer = 1
    End Class

    Public Class Style
        Public Property Font As Font = SystemFonts.DefaultFont
        Public Property BackColor As Color = Color.Transparent
        Friend Property ForeColor As Color = Color.Black
        Public Property HorizontalAlignment As AlignHorzEnum = AlignHorzEnum.Center
        Public ReadOnly Property Border As New Border()
    End Class

    Public Class Area
        Public ReadOnly Property Style As New Style()
    End Class

    Public Class Title
        Public Property Text As String = ""
        ''' <summary>Where the text starts; -1 on an axis centres it on that axis.</summary>
        Public Property LocationDefault As New Point(-1, -1)
        Public Property Visible As Boolean = True
        Public ReadOnly Property Style As New Style()
    End Class

    Public Class LineStyle
        Public Property Color As Color = Color.Empty
    End Class

    Public Class SymbolStyle
        Public Property Color As Color = Color.Empty
        Public Property Shape As SymbolShapeEnum = SymbolShapeEnum.Box
    End Class

    ''' <summary>The points of a series; Length sets how many there are.</summary>
    Public Class ChartDataArray
        Private _items As Object() = {}

        Public Property Length As Integer
            Get
                Return _items.Length
            End Get
            Set(value As Integer)
                Array.Resize(_items, value)
            End Set
        End Property

        Default Public Property Item(index As Integer) As Object
            Get
                Return _items(index)
            End Get
            Set(value As Object)
                _items(index) = value
            End Set
        End Property

        ''' <summary>The point at index as X/Y numbers (a PointF, or a plain number as Y at X = index + 1).</summary>
        Friend Function PointAt(index As Integer) As PointF
            Dim v = _items(index)
            If TypeOf v Is PointF Then Return DirectCast(v, PointF)
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return New PointF(index + 1, 0)
            Return New PointF(index + 1, Convert.ToSingle(v))
        End Function
    End Class

    Public Class ChartDataSeries
        Public Property Label As String = ""
        Public Property Display As SeriesDisplayEnum = SeriesDisplayEnum.Show
        ''' <summary>How far (in pixels) a pie slice is pulled out of the pie.</summary>
        Public Property Offset As Integer
        Public Property Tag As Object
        Public ReadOnly Property PointData As New ChartDataArray()
        Public ReadOnly Property LineStyle As New LineStyle()
        Public ReadOnly Property SymbolStyle As New SymbolStyle()
        ''' <summary>Labels for the points (from a bound table's text column).</summary>
        Friend Property PointLabels As String()
    End Class

    Public Class ChartDataSeriesCollection
        Implements IEnumerable

        Private ReadOnly _items As New List(Of ChartDataSeries)
        Friend Property FilledByCode As Boolean

        Default Public ReadOnly Property Item(index As Integer) As ChartDataSeries
            Get
                Return _items(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Function AddNewSeries() As ChartDataSeries
            FilledByCode = True
            Return AddSeries()
        End Function

        Friend Function AddSeries() As ChartDataSeries
            Dim s As New ChartDataSeries()
            _items.Add(s)
            Return s
        End Function

        Friend Sub RemoveFrom(index As Integer)
            _items.RemoveRange(index, _items.Count - index)
        End Sub

        Public Sub Clear()
            _items.Clear()
            FilledByCode = False
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class ChartData
        Public ReadOnly Property SeriesList As New ChartDataSeriesCollection()

        Default Public ReadOnly Property Item(index As Integer) As ChartDataSeries
            Get
                Return SeriesList(index)
            End Get
        End Property
    End Class

    Public Class PieProperties
        ''' <summary>The angle (degrees, clockwise from 3 o'clock) where the first slice starts.</summary>
        Public Property Start As Integer
        Public Property OtherOffset As Integer
    End Class

    Public Class AttachMethodData
        Public Property GroupIndex As Integer
        Public Property SeriesIndex As Integer
        Public Property PointIndex As Integer
    End Class

    Public Class Label
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property Connected As Boolean
        Public Property Offset As Integer
        Public Property Compass As LabelCompassEnum = LabelCompassEnum.East
        Public Property AttachMethod As AttachMethodEnum = AttachMethodEnum.Coordinate
        Public ReadOnly Property AttachMethodData As New AttachMethodData()
    End Class

    Public Class LabelsCollection
        Implements IEnumerable

        Private ReadOnly _items As New List(Of Label)

        Default Public ReadOnly Property Item(index As Integer) As Label
            Get
                Return _items(index)
            End Get
        End Property

        Public Function AddNewLabel() As Label
            Dim l As New Label()
            _items.Add(l)
            Return l
        End Function

        Public Sub Clear()
            _items.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class ChartLabels
        Public ReadOnly Property DefaultLabelStyle As New Style() With {.BackColor = SystemColors.Info}
        Public ReadOnly Property LabelsCollection As New LabelsCollection()
    End Class

End Namespace
