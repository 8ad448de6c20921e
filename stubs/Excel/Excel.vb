' A plain stand-in for Excel automation (Microsoft.Office.Interop.Excel, ProgId "Excel.Application"),
' for this program. It holds the workbooks, sheets and cells the code writes and reads, saves a
' workbook's first sheet as a plain CSV file (SaveAs), and when made Visible shows its workbooks in a
' plain grid window.

Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Private _visible As Boolean
        Private _window As WorkbookWindow

        Public Sub New()
            Workbooks = New Workbooks()
        End Sub

        Public ReadOnly Property Workbooks As Workbooks

        ''' <summary>When True, a window shows the workbooks' sheets and follows what the code writes.</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If value AndAlso (_window Is Nothing OrElse _window.IsDisposed) Then
                    _window = New WorkbookWindow(Me)
                    _window.Show()
                ElseIf Not value AndAlso _window IsNot Nothing Then
                    _window.Close()
                    _window = Nothing
                End If
            End Set
        End Property

        ''' <summary>
        ''' Workbooks are dropped unsaved with no prompt, while Excel's Quit asks about unsaved
        ''' workbooks when DisplayAlerts is True.
        ''' </summary>
        Public Sub Quit()
            Visible = False
            Workbooks.Close()
        End Sub
    End Class

    ''' <summary>The class name the code creates with New; the same application.</summary>
    Public Class ApplicationClass
        Inherits Application
    End Class

    Public Class Workbooks
        Implements IEnumerable

        Private ReadOnly _items As New List(Of Workbook)

        ''' <summary>
        ''' The template is ignored and each workbook gets one sheet; names restart at Book1 after
        ''' Close, whereas Excel keeps counting up.
        ''' </summary>
        Public Function Add(Optional template As Object = Nothing) As Workbook
            Dim wb As New Workbook("Book" & (_items.Count + 1))
            _items.Add(wb)
            Return wb
        End Function

        ''' <summary>
        ''' Drops the workbooks unsaved, without the prompt Excel can show.
        ''' </summary>
        Public Sub Close()
            _items.Clear()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class Workbook
        Friend Sub New(name As String)
            Me.Name = name
            Worksheets = New Sheets()
            Worksheets.Add()
        End Sub

        Public Property Name As String
        Public ReadOnly Property Worksheets As Sheets

        ''' <summary>Writes the first sheet's used cells as CSV (UTF-8) to the file.</summary>
        Public Sub SaveAs(Optional Filename As Object = Nothing, Optional FileFormat As Object = Nothing)
            ' FileFormat is ignored: only the first sheet is written, always as UTF-8 CSV, and
            ' with no name the file is Name plus .csv in the current folder.
            Dim path = Convert.ToString(Filename)
            If String.IsNullOrEmpty(path) Then path = Name & ".csv"
            IO.File.WriteAllText(path, Worksheets(1).ToCsv(), Encoding.UTF8)
            Name = IO.Path.GetFileName(path)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _items As New List(Of Worksheet)

        ''' <summary>The sheet at a 1-based index.</summary>
        Default Public ReadOnly Property Item(index As Integer) As Worksheet
            Get
                ' Only a 1-based number is accepted; Excel's Worksheets also takes a sheet name.
                Return _items(index - 1)
            End Get
        End Property

        Friend Function Add() As Worksheet
            Dim ws As New Worksheet("Sheet" & (_items.Count + 1))
            _items.Add(ws)
            Return ws
        End Function
    End Class

    Public Class Worksheet
        Friend ReadOnly CellsByAddress As New Dictionary(Of Point, Cell)
        Friend ReadOnly ColumnWidths As New Dictionary(Of Integer, Double)
        Friend Property StandardWidth As Double = 8.43
        ''' <summary>Bumped on every change, so a window knows when to show the sheet again.</summary>
        Friend Property Version As Integer

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Name As String

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, Excel.Range.MaxRows, Excel.Range.MaxColumns)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, 1, 1, Excel.Range.MaxRows, Excel.Range.MaxColumns, RangeKind.Columns)
            End Get
        End Property

        ''' <summary>A range by A1 address ("D2", "A1:C3", "B:B"), or from one cell or range to another.</summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Get
                Dim a = ToRange(Cell1)
                If Cell2 Is Nothing Then Return a
                Dim b = ToRange(Cell2)
                Return New Range(Me, Math.Min(a.Row, b.Row), Math.Min(a.Column, b.Column), Math.Max(a.LastRow, b.LastRow), Math.Max(a.LastColumn, b.LastColumn))
            End Get
        End Property

        Private Function ToRange(cell As Object) As Range
            If TypeOf cell Is Range Then Return DirectCast(cell, Range)
            ' Only A1-style addresses work; names, Sheet1!A1 forms and unions, which Excel
            ' accepts, fail here (A1,B2 throws ArgumentException).
            Return Excel.Range.Parse(Me, CStr(cell))
        End Function

        Friend Function GetCell(row As Integer, col As Integer, create As Boolean) As Cell
            Dim c As Cell = Nothing
            If Not CellsByAddress.TryGetValue(New Point(col, row), c) AndAlso create Then
                c = New Cell()
                CellsByAddress.Add(New Point(col, row), c)
            End If
            Return c
        End Function

        ''' <summary>The used cells from A1 to the last used row and column, as text.</summary>
        Friend Function UsedText() As String(,)
            If CellsByAddress.Count = 0 Then Return New String(-1, -1) {}
            Dim rows = CellsByAddress.Keys.Max(Function(p) p.Y), cols = CellsByAddress.Keys.Max(Function(p) p.X)
            Dim text(rows - 1, cols - 1) As String
            For Each kv In CellsByAddress
                text(kv.Key.Y - 1, kv.Key.X - 1) = kv.Value.Text
            Next
            Return text
        End Function

        Friend Function ToCsv() As String
            Dim text = UsedText()
            Dim sb As New StringBuilder()
            For r = 0 To text.GetLength(0) - 1
                For c = 0 To text.GetLength(1) - 1
                    If c > 0 Then sb.Append(","c)
                    Dim v = If(text(r, c), "")
                    If v.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then v = """" & v.Replace("""", """""") & """"
                    sb.Append(v)
                Next
                sb.AppendLine()
            Next
            Return sb.ToString()
        End Function
    End Class

    ''' <summary>One cell's value and format.</summary>
    Friend Class Cell
        Public Value As Object
        Public Bold As Boolean
        Public FontSize As Double = 11
        Public FontColor As Integer
        Public InteriorColor As Integer = &HFFFFFF
        Public NumberFormat As String = "General"

        Public ReadOnly Property Text As String
            Get
                If Value Is Nothing Then Return ""
                ' In Excel's date codes m is the month, and the minutes only after h or before s.
                If NumberFormat <> "General" AndAlso TypeOf Value Is Date Then Return CDate(Value).ToString(System.Text.RegularExpressions.Regex.Replace(NumberFormat, "(?<!h[^a-z]*|m)(?>m+)(?![^a-z]*s)", Function(m) m.Value.ToUpperInvariant()))
                ' Formats go through .NET format strings, which agree with Excel's codes only for
                ' simple ones like 0.00, and Text never shows Excel's #### for a too-narrow
                ' column.
                If NumberFormat <> "General" AndAlso TypeOf Value Is IFormattable Then Return DirectCast(Value, IFormattable).ToString(NumberFormat, Nothing)
                Return Convert.ToString(Value)
            End Get
        End Property
    End Class

    Friend Enum RangeKind
        Cells
        Columns
    End Enum

    ''' <summary>A rectangle of cells (1-based rows and columns, both ends included).</summary>
    Public Class Range
        Friend Const MaxRows As Integer = 1048576
        Friend Const MaxColumns As Integer = 16384

        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _kind As RangeKind
        Friend ReadOnly Row, Column, LastRow, LastColumn As Integer

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer, lastRow As Integer, lastColumn As Integer, Optional kind As RangeKind = RangeKind.Cells)
            _sheet = sheet
            Me.Row = row : Me.Column = column : Me.LastRow = lastRow : Me.LastColumn = lastColumn
            _kind = kind
        End Sub

        ''' <summary>"D2", "A1:C3", "B:B" or "B" (a column), "3:3" (a row).</summary>
        Friend Shared Function Parse(sheet As Worksheet, address As String) As Range
            Dim parts = address.Replace("$", "").Split(":"c)
            Dim a = ParseCell(parts(0), True), b = ParseCell(parts(parts.Length - 1), False)
            Return New Range(sheet, a.Y, a.X, b.Y, b.X)
        End Function

        Private Shared Function ParseCell(text As String, first As Boolean) As Point
            Dim letters = New String(text.TakeWhile(AddressOf Char.IsLetter).ToArray()).ToUpperInvariant()
            Dim digits = text.Substring(letters.Length)
            If letters = "" AndAlso digits = "" Then Throw New ArgumentException("Bad cell address: " & text)
            Dim col = 0
            For Each ch In letters
                col = col * 26 + (AscW(ch) - 64)
            Next
            Dim row = 0
            If digits <> "" AndAlso Not Integer.TryParse(digits, row) Then Throw New ArgumentException("Bad cell address: " & text)
            ' A lone B or 3 becomes the whole column or row here, while Excel rejects it; letters
            ' past XFD are not refused.
            If col = 0 Then col = If(first, 1, MaxColumns)
            If row = 0 Then row = If(first, 1, MaxRows)
            Return New Point(col, row)
        End Function

        ''' <summary>Cells(row, column) within this range; on Columns, Item("B") or Item(2) is a whole column.</summary>
        Default Public ReadOnly Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Range
            Get
                If _kind = RangeKind.Columns AndAlso ColumnIndex Is Nothing Then
                    Dim c = If(TypeOf RowIndex Is String, Parse(_sheet, CStr(RowIndex)).Column, Column + CInt(RowIndex) - 1)
                    Return New Range(_sheet, 1, c, MaxRows, c)
                End If
                Dim rr = Row + CInt(RowIndex) - 1
                Dim cc = Column + If(ColumnIndex Is Nothing, 0, If(TypeOf ColumnIndex Is String, Parse(_sheet, CStr(ColumnIndex)).Column - 1, CInt(ColumnIndex) - 1))
                Return New Range(_sheet, rr, cc, rr, cc)
            End Get
        End Property

        Private ReadOnly Property IsSingleCell As Boolean
            Get
                Return Row = LastRow AndAlso Column = LastColumn
            End Get
        End Property

        ''' <summary>The existing cells of the range, or, for a single cell, that cell (created when asked).</summary>
        Private Function CellsIn(create As Boolean) As IEnumerable(Of Cell)
            If IsSingleCell Then
                Dim c = _sheet.GetCell(Row, Column, create)
                Return If(c Is Nothing, {}, {c})
            End If
            ' Ranges over 100000 cells, such as a whole column, change only existing cells, so
            ' cells written later keep default formats; in Excel the formatting covers them too.
            If create AndAlso CLng(LastRow - Row + 1) * (LastColumn - Column + 1) <= 100000 Then
                Dim list As New List(Of Cell)
                For r = Row To LastRow
                    For c = Column To LastColumn
                        list.Add(_sheet.GetCell(r, c, True))
                    Next
                Next
                Return list
            End If
            Return _sheet.CellsByAddress.Where(Function(kv) kv.Key.Y >= Row AndAlso kv.Key.Y <= LastRow AndAlso kv.Key.X >= Column AndAlso kv.Key.X <= LastColumn).Select(Function(kv) kv.Value).ToList()
        End Function

        Friend Sub Change(action As Action(Of Cell))
            For Each c In CellsIn(True)
                action(c)
            Next
            _sheet.Version += 1
        End Sub

        Private Function First() As Cell
            Return _sheet.GetCell(Row, Column, False)
        End Function

        ''' <summary>The value of the first cell; setting it sets every cell. Text starting with an apostrophe is kept as the text after it.</summary>
        Public Property Value As Object
            Get
                ' Excel returns a 2-D array for a multi-cell range; here only the first cell's
                ' value comes back, and an assigned array is stored whole in each cell.
                Dim c = First()
                Return If(c Is Nothing, Nothing, c.Value)
            End Get
            Set(v As Object)
                If TypeOf v Is String AndAlso CStr(v).StartsWith("'") Then v = CStr(v).Substring(1)
                Change(Sub(c) c.Value = v)
            End Set
        End Property

        ''' <summary>
        ''' Plain alias of Value here; Excel's Value2 returns dates as serial numbers (Double)
        ''' instead of Date.
        ''' </summary>
        Public Property Value2 As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Value = v
            End Set
        End Property

        Public Property NumberFormat As Object
            Get
                Dim c = First()
                Return If(c Is Nothing, "General", c.NumberFormat)
            End Get
            Set(v As Object)
                Change(Sub(c) c.NumberFormat = CStr(v))
            End Set
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public ReadOnly Property Interior As Interior
            Get
                Return New Interior(Me)
            End Get
        End Property

        Friend ReadOnly Property FirstCell As Cell
            Get
                Return If(First(), New Cell())
            End Get
        End Property

        ''' <summary>The width of the range's first column; setting it sets every column of the range.</summary>
        Public Property ColumnWidth As Object
            Get
                Dim w As Double
                Return If(_sheet.ColumnWidths.TryGetValue(Column, w), w, _sheet.StandardWidth)
            End Get
            Set(v As Object)
                If Column = 1 AndAlso LastColumn = MaxColumns Then
                    _sheet.StandardWidth = CDbl(v)
                    _sheet.ColumnWidths.Clear()
                Else
                    For c = Column To LastColumn
                        _sheet.ColumnWidths(c) = CDbl(v)
                    Next
                End If
                _sheet.Version += 1
            End Set
        End Property
    End Class

    Public Class Font
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        Public Property Bold As Object
            Get
                Return _range.FirstCell.Bold
            End Get
            Set(v As Object)
                _range.Change(Sub(c) c.Bold = CBool(v))
            End Set
        End Property

        Public Property Size As Object
            Get
                Return _range.FirstCell.FontSize
            End Get
            Set(v As Object)
                _range.Change(Sub(c) c.FontSize = CDbl(v))
            End Set
        End Property

        ''' <summary>The colour as an RGB number (as RGB() gives it).</summary>
        Public Property Color As Object
            Get
                Return _range.FirstCell.FontColor
            End Get
            Set(v As Object)
                _range.Change(Sub(c) c.FontColor = CInt(v))
            End Set
        End Property
    End Class

    Public Class Interior
        Private ReadOnly _range As Range

        Friend Sub New(range As Range)
            _range = range
        End Sub

        ''' <summary>The fill colour as an RGB number (as RGB() gives it).</summary>
        Public Property Color As Object
            Get
                Return _range.FirstCell.InteriorColor
            End Get
            Set(v As Object)
                _range.Change(Sub(c) c.InteriorColor = CInt(v))
            End Set
        End Property
    End Class

End Namespace
