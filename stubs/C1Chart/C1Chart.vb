' A plain stand-in for the ComponentOne chart control (C1.Win.C1Chart.C1Chart), for this program.
' It holds the series the code fills (or, when only bound through DataSource, one series per numeric
' column of the first table) and draws them simply: pie slices, bars or lines, with a header, a footer
' and a legend. The designer's PropBag (the saved layout) is kept but not read.

Imports System.ComponentModel

Namespace C1.Win.C1Chart

    Public Class C1Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod,
            Color.MediumPurple, Color.DarkOrange, Color.Teal, Color.SlateGray}

        Private _dataSource As Object
        Private _boundTable As DataTable

        Public Sub New()
            ChartGroups = New ChartGroups(Me)
            Legend = New Legend(Me)
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property PropBag As String = ""
        Public ReadOnly Property ChartGroups As ChartGroups
        Public ReadOnly Property ChartArea As New Area()
        Public ReadOnly Property Header As New Title()
        Public ReadOnly Property Footer As New Title()
        Public ReadOnly Property Legend As Legend
        Public ReadOnly Property ChartLabels As New ChartLabels()
        Public ReadOnly Property Style As New Style()

        ''' <summary>A DataSet (its first table), DataTable or DataView whose numeric columns are charted when the code adds no series.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Bind()
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Public Function ChartRegionFromCoord(x As Integer, y As Integer) As ChartRegionEnum
            Dim p As New Point(x, y)
            If Not ClientRectangle.Contains(p) Then Return ChartRegionEnum.Outside
            Dim g = Measure()
            If g.LegendRect.Contains(p) Then Return ChartRegionEnum.Legend
            If g.HeaderRect.Contains(p) Then Return ChartRegionEnum.Header
            If g.FooterRect.Contains(p) Then Return ChartRegionEnum.Footer
            If g.PlotRect.Contains(p) Then Return ChartRegionEnum.PlotArea
            Return ChartRegionEnum.ChartArea
        End Function

        ''' <summary>The chart drawn on a bitmap of the control's size.</summary>
        Public Function GetImage() As Image
            Dim bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
            Using g = Graphics.FromImage(bmp)
                g.Clear(BackColor)
                Render(g)
            End Using
            Return bmp
        End Function

        Public Sub SaveImage(fileName As String, format As Imaging.ImageFormat)
            Using img = GetImage()
                img.Save(fileName, format)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Render(e.Graphics)
        End Sub

#Region "Bound data"
        Private Sub Bind()
            If _boundTable IsNot Nothing Then
                RemoveHandler _boundTable.RowChanged, AddressOf TableChanged
                RemoveHandler _boundTable.RowDeleted, AddressOf TableChanged
                RemoveHandler _boundTable.TableCleared, AddressOf TableCleared
            End If
            _boundTable = Nothing
            If TypeOf _dataSource Is DataSet AndAlso DirectCast(_dataSource, DataSet).Tables.Count > 0 Then
                _boundTable = DirectCast(_dataSource, DataSet).Tables(0)
            ElseIf TypeOf _dataSource Is DataTable Then
                _boundTable = DirectCast(_dataSource, DataTable)
            ElseIf TypeOf _dataSource Is DataView Then
                _boundTable = DirectCast(_dataSource, DataView).Table
            End If
            If _boundTable IsNot Nothing Then
                AddHandler _boundTable.RowChanged, AddressOf TableChanged
                AddHandler _boundTable.RowDeleted, AddressOf TableChanged
                AddHandler _boundTable.TableCleared, AddressOf TableCleared
            End If
        End Sub

        Private Sub TableChanged(sender As Object, e As DataRowChangeEventArgs)
            Invalidate()
        End Sub

        Private Sub TableCleared(sender As Object, e As DataTableClearEventArgs)
            Invalidate()
        End Sub

        ''' <summary>Fills group 0 from the bound table: one series per numeric column, labelled by the first text column.</summary>
        Private Sub SyncBoundSeries()
            If _boundTable Is Nothing AndAlso _dataSource IsNot Nothing Then Bind() ' a DataSet still in its designer's init gets its tables at EndInit
            If _boundTable Is Nothing Then Return
            Dim list = ChartGroups(0).ChartData.SeriesList
            If list.FilledByCode Then Return
            Dim rows = _boundTable.Select()
            Dim textCol = _boundTable.Columns.Cast(Of DataColumn)().FirstOrDefault(Function(c) c.DataType Is GetType(String) OrElse c.DataType Is GetType(Date))
            Dim labels = rows.Select(Function(r) If(textCol Is Nothing, "", Convert.ToString(r(textCol)))).ToArray()
            Dim n = 0
            For Each col As DataColumn In _boundTable.Columns
                If Not IsNumeric(col.DataType) Then Continue For
                Dim s = If(n < list.Count, list(n), list.AddSeries())
                s.Label = col.ColumnName
                s.PointData.Length = rows.Length
                For i = 0 To rows.Length - 1
                    s.PointData(i) = New PointF(i + 1, If(rows(i).IsNull(col), 0.0F, Convert.ToSingle(rows(i)(col))))
                Next
                s.PointLabels = labels
                n += 1
            Next
            If n < list.Count Then list.RemoveFrom(n)
        End Sub

        Private Shared Function IsNumeric(t As Type) As Boolean
            Select Case Type.GetTypeCode(t)
                Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function
#End Region

#Region "Layout and drawing"
        Friend Class Geometry
            Public HeaderRect, FooterRect, LegendRect, PlotRect As Rectangle
            Public ReadOnly LegendEntries As New List(Of KeyValuePair(Of Integer, Rectangle))
            ' Pie: series index, start angle, sweep, centre, radius.
            Public ReadOnly Slices As New List(Of Tuple(Of Integer, Single, Single, PointF, Single))
            ' Bars and points: series index, point index, rectangle (a point gets a small square).
            Public ReadOnly Marks As New List(Of Tuple(Of Integer, Integer, RectangleF))
        End Class

        Friend Function SeriesColor(index As Integer, s As ChartDataSeries) As Color
            Return If(s.LineStyle.Color.IsEmpty OrElse s.LineStyle.Color.A = 0, Palette(index Mod Palette.Length), s.LineStyle.Color)
        End Function

        Friend Function Measure() As Geometry
            SyncBoundSeries()
            Dim g As New Geometry()
            Dim r = ClientRectangle
            r.Inflate(-4, -4)
            If Header.Visible AndAlso Header.Text <> "" Then
                Dim h = TextRenderer.MeasureText(Header.Text, Header.Style.Font).Height + 4
                g.HeaderRect = New Rectangle(r.X, r.Y, r.Width, h)
                r = Rectangle.FromLTRB(r.Left, r.Top + h, r.Right, r.Bottom)
            End If
            If Footer.Visible AndAlso Footer.Text <> "" Then
                Dim h = TextRenderer.MeasureText(Footer.Text, Footer.Style.Font).Height + 4
                g.FooterRect = New Rectangle(r.X, r.Bottom - h, r.Width, h)
                r = Rectangle.FromLTRB(r.Left, r.Top, r.Right, r.Bottom - h)
            End If
            ' Only group 0 is measured and drawn, so series put in ChartGroups(1) never appear.
            ' C1Chart, by contrast, also plots its second chart group against the Y2 axis.
            Dim list = ChartGroups(0).ChartData.SeriesList
            If Legend.Visible AndAlso list.Count > 0 Then
                Dim lineH = TextRenderer.MeasureText("Ag", Legend.Style.Font).Height + 2
                Dim w = 0
                For Each s As ChartDataSeries In list
                    w = Math.Max(w, TextRenderer.MeasureText(s.Label, Legend.Style.Font).Width)
                Next
                w += lineH + 8
                Dim titleH = If(Legend.Text <> "", lineH, 0)
                Dim h = titleH + lineH * list.Count + 4
                Dim lx As Integer, ly As Integer
                Select Case Legend.Compass
                    Case CompassEnum.West
                        lx = r.Left : ly = r.Top + Math.Max(0, (r.Height - h) \ 2)
                        r = Rectangle.FromLTRB(r.Left + w + 4, r.Top, r.Right, r.Bottom)
                    Case CompassEnum.North
                        lx = r.Left + Math.Max(0, (r.Width - w) \ 2) : ly = r.Top
                        r = Rectangle.FromLTRB(r.Left, r.Top + h + 4, r.Right, r.Bottom)
                    Case CompassEnum.South
                        lx = r.Left + Math.Max(0, (r.Width - w) \ 2) : ly = r.Bottom - h
                        r = Rectangle.FromLTRB(r.Left, r.Top, r.Right, r.Bottom - h - 4)
                    Case Else
                        lx = r.Right - w : ly = r.Top + Math.Max(0, (r.Height - h) \ 2)
                        r = Rectangle.FromLTRB(r.Left, r.Top, r.Right - w - 4, r.Bottom)
                End Select
                g.LegendRect = New Rectangle(lx, ly, w, h)
                For i = 0 To list.Count - 1
                    g.LegendEntries.Add(New KeyValuePair(Of Integer, Rectangle)(i, New Rectangle(lx, ly + titleH + 2 + i * lineH, w, lineH)))
                Next
            End If
            g.PlotRect = r
            MeasurePlot(g, list)
            Return g
        End Function

        Private Sub MeasurePlot(g As Geometry, list As ChartDataSeriesCollection)
            Dim group = ChartGroups(0)
            Dim shown = Enumerable.Range(0, list.Count).Where(Function(i) list(i).Display = SeriesDisplayEnum.Show AndAlso list(i).PointData.Length > 0).ToList()
            Dim r = g.PlotRect
            If shown.Count = 0 OrElse r.Width < 10 OrElse r.Height < 10 Then Return
            If group.ChartType = Chart2DTypeEnum.Pie Then
                ' Each shown series gives one slice, taken from its first point only, and its
                ' other points are ignored. C1Chart instead draws one pie per point index when the
                ' series hold several points.
                Dim values = shown.Select(Function(i) Math.Max(0.0F, list(i).PointData.PointAt(0).Y)).ToList()
                Dim total = values.Sum()
                If total <= 0 Then Return
                Dim maxOffset = shown.Max(Function(i) list(i).Offset)
                Dim radius = Math.Max(5.0F, Math.Min(r.Width, r.Height) / 2.0F - 6 - maxOffset)
                Dim angle As Single = group.Pie.Start
                For k = 0 To shown.Count - 1
                    Dim sweep = CSng(360.0 * values(k) / total)
                    Dim mid = (angle + sweep / 2) * Math.PI / 180
                    Dim off = list(shown(k)).Offset
                    Dim c As New PointF(CSng(r.X + r.Width / 2 + off * Math.Cos(mid)), CSng(r.Y + r.Height / 2 + off * Math.Sin(mid)))
                    g.Slices.Add(Tuple.Create(shown(k), angle, sweep, c, radius))
                    angle += sweep
                Next
            Else
                Dim maxPoints = shown.Max(Function(i) list(i).PointData.Length)
                Dim allY = shown.SelectMany(Function(i) Enumerable.Range(0, list(i).PointData.Length).Select(Function(p) list(i).PointData.PointAt(p).Y)).ToList()
                Dim top = Math.Max(0.0F, allY.Max()), bottom = Math.Min(0.0F, allY.Min())
                If top = bottom Then top = bottom + 1
                Dim plot = Rectangle.FromLTRB(r.Left + 40, r.Top + 4, r.Right - 4, r.Bottom - 20)
                g.PlotRect = plot
                Dim slot = plot.Width / CSng(maxPoints)
                Dim yOf = Function(v As Single) CSng(plot.Bottom - (v - bottom) / (top - bottom) * plot.Height)
                For k = 0 To shown.Count - 1
                    Dim s = list(shown(k))
                    For p = 0 To s.PointData.Length - 1
                        Dim v = s.PointData.PointAt(p).Y
                        If group.ChartType = Chart2DTypeEnum.Bar Then
                            Dim bw = slot * 0.8F / shown.Count
                            Dim x = plot.Left + p * slot + slot * 0.1F + k * bw
                            Dim y0 = yOf(0), y1 = yOf(v)
                            g.Marks.Add(Tuple.Create(shown(k), p, New RectangleF(x, Math.Min(y0, y1), bw, Math.Abs(y1 - y0))))
                        Else
                            ' Points are placed by their index, evenly across the plot, and their
                            ' X values are never read. Every chart type other than Pie and Bar is
                            ' drawn this way, as markers joined by a line. C1Chart, by contrast,
                            ' places an XYPlot's points at their X coordinates on the axis and
                            ' draws other types, such as area charts, in their own form.
                            Dim x = plot.Left + p * slot + slot / 2
                            g.Marks.Add(Tuple.Create(shown(k), p, New RectangleF(x - 3, yOf(v) - 3, 6, 6)))
                        End If
                    Next
                Next
            End If
        End Sub

        Private Sub Render(gr As Graphics)
            Dim g = Measure()
            Dim list = ChartGroups(0).ChartData.SeriesList
            gr.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            DrawTitle(gr, Header, g.HeaderRect)
            DrawTitle(gr, Footer, g.FooterRect)
            If ChartGroups(0).ChartType = Chart2DTypeEnum.Pie Then
                For Each sl In g.Slices
                    Dim box As New RectangleF(sl.Item4.X - sl.Item5, sl.Item4.Y - sl.Item5, sl.Item5 * 2, sl.Item5 * 2)
                    Using b As New SolidBrush(SeriesColor(sl.Item1, list(sl.Item1)))
                        If sl.Item3 >= 360 Then gr.FillEllipse(b, box) Else gr.FillPie(b, box.X, box.Y, box.Width, box.Height, sl.Item2, sl.Item3)
                    End Using
                    gr.DrawPie(Pens.White, box.X, box.Y, box.Width, box.Height, sl.Item2, Math.Max(0.01F, sl.Item3))
                Next
                DrawLabels(gr, g)
            ElseIf g.Marks.Count > 0 Then
                Dim plot = g.PlotRect
                ' The axes are bare grey lines with no scale, tick marks or gridlines, unlike
                ' C1Chart, which annotates its axes with values.
                gr.DrawLine(Pens.Gray, plot.Left, plot.Top, plot.Left, plot.Bottom)
                gr.DrawLine(Pens.Gray, plot.Left, plot.Bottom, plot.Right, plot.Bottom)
                For Each grp In g.Marks.GroupBy(Function(m) m.Item1)
                    Dim s = list(grp.Key)
                    Dim c = SeriesColor(grp.Key, s)
                    Using b As New SolidBrush(c), pen As New Pen(c, 2)
                        If ChartGroups(0).ChartType = Chart2DTypeEnum.Bar Then
                            For Each m In grp
                                gr.FillRectangle(b, m.Item3)
                            Next
                        Else
                            Dim pts = grp.Select(Function(m) New PointF(m.Item3.X + 3, m.Item3.Y + 3)).ToArray()
                            If pts.Length > 1 Then gr.DrawLines(pen, pts)
                            Using sb As New SolidBrush(If(s.SymbolStyle.Color.IsEmpty, c, s.SymbolStyle.Color))
                                For Each m In grp
                                    DrawSymbol(gr, sb, s.SymbolStyle.Shape, m.Item3)
                                Next
                            End Using
                        End If
                    End Using
                Next
                Dim first = list(g.Marks(0).Item1)
                If first.PointLabels IsNot Nothing Then
                    Dim slot = plot.Width / CSng(Math.Max(1, first.PointLabels.Length))
                    For p = 0 To first.PointLabels.Length - 1
                        TextRenderer.DrawText(gr, first.PointLabels(p), Font, New Rectangle(CInt(plot.Left + p * slot), plot.Bottom + 2, CInt(slot), 16), ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.EndEllipsis)
                    Next
                End If
            End If
            DrawLegend(gr, g, list)
        End Sub

        Private Shared Sub DrawSymbol(gr As Graphics, b As Brush, shape As SymbolShapeEnum, r As RectangleF)
            Select Case shape
                Case SymbolShapeEnum.Box
                    gr.FillRectangle(b, r)
                Case SymbolShapeEnum.Dot
                    gr.FillEllipse(b, r)
                Case SymbolShapeEnum.Tri
                    gr.FillPolygon(b, {New PointF(r.X + r.Width / 2, r.Y), New PointF(r.Right, r.Bottom), New PointF(r.X, r.Bottom)})
                Case SymbolShapeEnum.Diamond
                    gr.FillPolygon(b, {New PointF(r.X + r.Width / 2, r.Y), New PointF(r.Right, r.Y + r.Height / 2), New PointF(r.X + r.Width / 2, r.Bottom), New PointF(r.X, r.Y + r.Height / 2)})
                Case SymbolShapeEnum.Cross
                    Using p As New Pen(b, 2)
                        gr.DrawLine(p, r.Left, r.Top, r.Right, r.Bottom)
                        gr.DrawLine(p, r.Left, r.Bottom, r.Right, r.Top)
                    End Using
            End Select
        End Sub

        Private Sub DrawTitle(gr As Graphics, t As Title, r As Rectangle)
            If r.IsEmpty Then Return
            If t.Style.BackColor.A > 0 Then
                Using b As New SolidBrush(t.Style.BackColor)
                    gr.FillRectangle(b, r)
                End Using
            End If
            Dim flags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter
            If t.LocationDefault.X >= 0 Then
                r = Rectangle.FromLTRB(t.LocationDefault.X, r.Top, r.Right, r.Bottom)
                flags = TextFormatFlags.Left Or TextFormatFlags.VerticalCenter
            End If
            If t.LocationDefault.Y >= 0 Then r.Y = t.LocationDefault.Y
            TextRenderer.DrawText(gr, t.Text, t.Style.Font, r, t.Style.ForeColor, flags)
        End Sub

        ''' <summary>Labels attached by data index are drawn beside their pie slice.</summary>
        Private Sub DrawLabels(gr As Graphics, g As Geometry)
            Dim st = ChartLabels.DefaultLabelStyle
            For Each l As Label In ChartLabels.LabelsCollection
                ' Only visible labels attached by data index are drawn, and only beside a pie
                ' slice found by the label's series index; its point index is ignored. Labels
                ' attached by coordinate or data coordinate, and any label on a bar or line chart,
                ' are skipped here, whereas C1Chart draws them all.
                If Not l.Visible OrElse l.AttachMethod <> AttachMethodEnum.DataIndex Then Continue For
                Dim sl = g.Slices.FirstOrDefault(Function(x) x.Item1 = l.AttachMethodData.SeriesIndex)
                If sl Is Nothing Then Continue For
                Dim mid = (sl.Item2 + sl.Item3 / 2) * Math.PI / 180
                Dim dist = sl.Item5 * 0.6F + l.Offset
                Dim size = TextRenderer.MeasureText(l.Text, st.Font)
                Dim at As New Point(CInt(sl.Item4.X + dist * Math.Cos(mid) - size.Width / 2), CInt(sl.Item4.Y + dist * Math.Sin(mid) - size.Height / 2))
                Dim box As New Rectangle(at, size)
                If st.BackColor.A > 0 Then
                    Using b As New SolidBrush(st.BackColor)
                        gr.FillRectangle(b, box)
                    End Using
                End If
                If st.Border.BorderStyle <> BorderStyleEnum.None Then gr.DrawRectangle(Pens.Gray, box)
                TextRenderer.DrawText(gr, l.Text, st.Font, box, st.ForeColor)
            Next
        End Sub

        Private Sub DrawLegend(gr As Graphics, g As Geometry, list As ChartDataSeriesCollection)
            If g.LegendRect.IsEmpty Then Return
            If Legend.Text <> "" Then
                TextRenderer.DrawText(gr, Legend.Text, Legend.Style.Font, New Rectangle(g.LegendRect.X, g.LegendRect.Y, g.LegendRect.Width, g.LegendEntries(0).Value.Height), ForeColor)
            End If
            For Each entry In g.LegendEntries
                Dim s = list(entry.Key)
                Dim r = entry.Value
                Dim box As New Rectangle(r.X + 2, r.Y + 2, r.Height - 4, r.Height - 4)
                Using b As New SolidBrush(SeriesColor(entry.Key, s))
                    gr.FillRectangle(b, box)
                End Using
                Dim color = If(s.Display = SeriesDisplayEnum.Show, ForeColor, SystemColors.GrayText)
                TextRenderer.DrawText(gr, s.Label, Legend.Style.Font, New Point(box.Right + 4, r.Y), color)
            Next
        End Sub
#End Region
    End Class

    Public Class ChartGroups
        Private ReadOnly _groups As ChartGroup()

        Friend Sub New(owner As C1Chart)
            _groups = {New ChartGroup(owner), New ChartGroup(owner)}
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As ChartGroup
            Get
                Return _groups(index)
            End Get
        End Property

        Public ReadOnly Property Group0 As ChartGroup
            Get
                Return _groups(0)
            End Get
        End Property

    End Class

    Public Class ChartGroup
        Private ReadOnly _owner As C1Chart
        Private _chartType As Chart2DTypeEnum = Chart2DTypeEnum.XYPlot

        Friend Sub New(owner As C1Chart)
            _owner = owner
        End Sub

        Public ReadOnly Property ChartData As New ChartData()
        Public ReadOnly Property Pie As New PieProperties()
        ''' <summary>
        ''' Use3D is stored but never read, so the group is always drawn flat here, while C1Chart
        ''' draws the group with depth when it is set.
        ''' </summary>
        Public Property Use3D As Boolean

        Public Property ChartType As Chart2DTypeEnum
            Get
                Return _chartType
            End Get
            Set(value As Chart2DTypeEnum)
                _chartType = value
                _owner.Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The series and point nearest to (x, y); distance is 0 inside a slice or bar, else the pixel
        ''' distance along the focus axis (or both axes). False when nothing is drawn.
        ''' </summary>
        Public Function CoordToDataIndex(x As Integer, y As Integer, focus As CoordinateFocusEnum, ByRef series As Integer, ByRef point As Integer, ByRef distance As Integer) As Boolean
            If _owner.ChartGroups(0) IsNot Me Then Return False
            Dim g = _owner.Measure()
            If _chartType = Chart2DTypeEnum.Pie Then
                If g.Slices.Count = 0 Then Return False
                Dim best As Tuple(Of Integer, Single, Single, PointF, Single) = Nothing
                Dim bestDist = Double.MaxValue
                For Each sl In g.Slices
                    Dim dx = x - sl.Item4.X, dy = y - sl.Item4.Y
                    Dim a = (Math.Atan2(dy, dx) * 180 / Math.PI - sl.Item2) Mod 360
                    If a < 0 Then a += 360
                    Dim r = Math.Sqrt(dx * dx + dy * dy)
                    If a <= sl.Item3 Then
                        Dim d = Math.Max(0, r - sl.Item5)
                        If d < bestDist Then bestDist = d : best = sl
                    End If
                Next
                If best Is Nothing Then Return False
                series = best.Item1 : point = 0 : distance = CInt(bestDist)
                Return True
            End If
            If g.Marks.Count = 0 Then Return False
            Dim nearest = g.Marks.OrderBy(Function(m) MarkDistance(m.Item3, x, y, focus)).First()
            series = nearest.Item1 : point = nearest.Item2 : distance = CInt(MarkDistance(nearest.Item3, x, y, focus))
            Return True
        End Function

        Private Shared Function MarkDistance(r As RectangleF, x As Integer, y As Integer, focus As CoordinateFocusEnum) As Double
            Dim dx = If(x < r.Left, r.Left - x, If(x > r.Right, x - r.Right, 0))
            Dim dy = If(y < r.Top, r.Top - y, If(y > r.Bottom, y - r.Bottom, 0))
            Select Case focus
                Case CoordinateFocusEnum.XCoord : Return dx
                Case CoordinateFocusEnum.YCoord : Return dy
                Case Else : Return Math.Sqrt(dx * dx + dy * dy)
            End Select
        End Function
    End Class

    Public Class Legend
        Private ReadOnly _owner As C1Chart

        Friend Sub New(owner As C1Chart)
            _owner = owner
        End Sub

        Public Property Text As String = ""
        Public Property Visible As Boolean
        Public Property Compass As CompassEnum = CompassEnum.East
        Public ReadOnly Property Style As New Style()

        ''' <summary>The legend entry at (x, y): its position in the legend and its series index.</summary>
        Public Function SeriesFromCoord(x As Integer, y As Integer, ByRef legendIndex As Integer, ByRef seriesIndex As Integer) As Boolean
            Dim g = _owner.Measure()
            For i = 0 To g.LegendEntries.Count - 1
                If g.LegendEntries(i).Value.Contains(x, y) Then
                    legendIndex = i
                    seriesIndex = g.LegendEntries(i).Key
                    Return True
                End If
            Next
            Return False
        End Function
    End Class

End Namespace
