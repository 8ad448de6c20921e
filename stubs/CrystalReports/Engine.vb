' A plain stand-in for Crystal Reports' CrystalDecisions.CrystalReports.Engine types, for this program.
' The .rpt layouts are not in the project and no layout is rendered: a report keeps the file or
' resource name it was given, the data source and the parameter values the code sets, and hands
' the data on to the viewer (a plain grid) or to the printer (plain text rows).

Imports System.ComponentModel
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly _dataDefinition As New DataDefinition()
        Private ReadOnly _reportDefinition As New ReportDefinition()
        Private ReadOnly _printOptions As New PrintOptions()
        Private ReadOnly _subreports As New Dictionary(Of String, ReportDocument)(StringComparer.OrdinalIgnoreCase)
        Private _fileName As String = ""
        Private _data As DataTable
        Private _rows As IListSource

        ''' <summary>The layout file given to Load.</summary>
        Friend ReadOnly Property FileName As String
            Get
                Return _fileName
            End Get
        End Property

        ''' <summary>Takes the layout file. The layout itself is not read: only the data set by the code is shown.</summary>
        Public Overridable Sub Load(filename As String)
            _fileName = If(filename, "")
        End Sub

        ''' <summary>Takes the report's data: a DataSet (its first table is shown), a DataTable, a DataView, or a list
        ''' source whose list (a DataView) is read each time the report is shown or printed, as a report reads its
        ''' database then.</summary>
        Public Sub SetDataSource(dataSource As Object)
            _rows = Nothing
            If TypeOf dataSource Is DataSet Then
                Dim ds = DirectCast(dataSource, DataSet)
                _data = If(ds.Tables.Count > 0, ds.Tables(0), Nothing)
            ElseIf TypeOf dataSource Is DataTable Then
                _data = DirectCast(dataSource, DataTable)
            ElseIf TypeOf dataSource Is DataView Then
                _data = DirectCast(dataSource, DataView).ToTable()
            ElseIf TypeOf dataSource Is IListSource Then
                _data = Nothing
                _rows = DirectCast(dataSource, IListSource)
            Else
                Throw New ArgumentException("The report data source must be a DataSet, DataTable, DataView or list source.", NameOf(dataSource))
            End If
        End Sub

        ''' <summary>Sets the value of the named parameter.</summary>
        Public Sub SetParameterValue(name As String, val As Object)
            _dataDefinition.ParameterFields.GetOrAdd(name).CurrentValue = val
        End Sub

        ''' <summary>The named subreport of this report; the code sets its data source.</summary>
        Public Function OpenSubreport(subreportName As String) As ReportDocument
            Dim sub1 As ReportDocument = Nothing
            If Not _subreports.TryGetValue(subreportName, sub1) Then
                sub1 = New ReportDocument()
                sub1._fileName = subreportName
                _subreports.Add(subreportName, sub1)
            End If
            Return sub1
        End Function

        Public ReadOnly Property DataDefinition As DataDefinition
            Get
                Return _dataDefinition
            End Get
        End Property

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return _reportDefinition
            End Get
        End Property

        Public ReadOnly Property PrintOptions As PrintOptions
            Get
                Return _printOptions
            End Get
        End Property

        ''' <summary>Prints the report's data as plain text rows on PrintOptions.PrinterName (or the default printer).</summary>
        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
            Using doc As New Printing.PrintDocument()
                If Not String.IsNullOrEmpty(_printOptions.PrinterName) Then doc.PrinterSettings.PrinterName = _printOptions.PrinterName
                doc.PrinterSettings.Copies = CShort(Math.Max(1, nCopies))
                doc.PrinterSettings.Collate = collated
                doc.DefaultPageSettings.Landscape = (_printOptions.PaperOrientation = PaperOrientation.Landscape)
                doc.DocumentName = Title
                Dim lines = TextLines()
                Dim nextLine = 0
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As Printing.PrintPageEventArgs)
                        Using f As New Font(FontFamily.GenericMonospace, 8)
                            Dim y As Single = e.MarginBounds.Top
                            While nextLine < lines.Count AndAlso y + f.Height <= e.MarginBounds.Bottom
                                e.Graphics.DrawString(lines(nextLine), f, Brushes.Black, e.MarginBounds.Left, y)
                                y += f.Height
                                nextLine += 1
                            End While
                        End Using
                        e.HasMorePages = nextLine < lines.Count
                    End Sub
                doc.Print()
            End Using
        End Sub

        ''' <summary>The name shown for the report: its resource or file name.</summary>
        Friend Overridable ReadOnly Property Title As String
            Get
                Return IO.Path.GetFileNameWithoutExtension(_fileName)
            End Get
        End Property

        ''' <summary>The data set by the code (the first table of the data source; a list source's rows as read now), or Nothing.</summary>
        Friend ReadOnly Property Data As DataTable
            Get
                If _rows IsNot Nothing Then Return DirectCast(_rows.GetList(), DataView).Table
                Return _data
            End Get
        End Property

        ''' <summary>The report as text: its title, its parameters, then its data rows separated by tabs.</summary>
        Friend Function TextLines() As List(Of String)
            Dim lines As New List(Of String) From {Title}
            For Each p As ParameterFieldDefinition In _dataDefinition.ParameterFields
                lines.Add(p.Name & ": " & Convert.ToString(p.CurrentValue))
            Next
            Dim rows = Data
            If rows IsNot Nothing Then
                lines.Add(String.Join(vbTab, rows.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
                For Each row As DataRow In rows.Rows
                    lines.Add(String.Join(vbTab, row.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            End If
            Return lines
        End Function
    End Class

    ''' <summary>Base of the typed report classes generated for each .rpt file.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Private _resourceName As String = ""

        ''' <summary>The name of the embedded layout the typed report stands for.</summary>
        Public Overridable Property ResourceName As String
            Get
                Return _resourceName
            End Get
            Set(value As String)
                _resourceName = value
            End Set
        End Property

        Friend Overrides ReadOnly Property Title As String
            Get
                If Not String.IsNullOrEmpty(FileName) Then Return MyBase.Title
                Return IO.Path.GetFileNameWithoutExtension(If(ResourceName, ""))
            End Get
        End Property
    End Class

    Public Class PrintOptions
        Public Property PaperSize As PaperSize = PaperSize.DefaultPaperSize
        Public Property PaperOrientation As PaperOrientation = PaperOrientation.DefaultPaperOrientation
        Public Property PrinterName As String = ""
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New ParameterFieldDefinitions()
    End Class

    Public Class ParameterFieldDefinitions
        Implements IEnumerable

        Private ReadOnly _items As New List(Of ParameterFieldDefinition)

        Default Public ReadOnly Property Item(index As Integer) As ParameterFieldDefinition
            Get
                Return _items(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As ParameterFieldDefinition
            Get
                Return _items.Find(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property

        Friend Function GetOrAdd(name As String) As ParameterFieldDefinition
            Dim p = Item(name)
            If p Is Nothing Then
                p = New ParameterFieldDefinition(name)
                _items.Add(p)
            End If
            Return p
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String Implements IParameterField.Name

        Public Property CurrentValue As Object
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections()
    End Class

    ''' <summary>The sections of the layout. No layout is read, so it holds none.</summary>
    Public Class Sections
        Private ReadOnly _items As New List(Of Section)

        Default Public ReadOnly Property Item(index As Integer) As Section
            Get
                Return _items(index)
            End Get
        End Property

    End Class

    Public Class Section
    End Class

End Namespace
