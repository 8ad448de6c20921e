' A plain stand-in for Crystal Reports' CrystalDecisions.Windows.Forms.CrystalReportViewer, for this program.
' It renders no layout: it shows the report's name and parameters on a line above a plain grid of
' the report's data (the first table of the data source the code set).

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly _grid As New DataGridView()
        Private ReadOnly _caption As New Label()
        Private _reportSource As Object

        Public Sub New()
            _grid.Dock = DockStyle.Fill
            _grid.ReadOnly = True
            _grid.AllowUserToAddRows = False
            _grid.AllowUserToDeleteRows = False
            _caption.Dock = DockStyle.Top
            _caption.AutoSize = False
            _caption.Height = 20
            Controls.Add(_grid)
            Controls.Add(_caption)
        End Sub

        ''' <summary>The report shown: a ReportDocument, an ICachedReport that builds one, or the path of a layout file.</summary>
        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(value As Object)
                _reportSource = value
                ShowReport()
            End Set
        End Property

        Public Property ActiveViewIndex As Integer = -1
        Public Property DisplayGroupTree As Boolean = True
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""

        ''' <summary>Asks for a printer and prints the shown report on it.</summary>
        Public Sub PrintReport()
            Dim report = CurrentReport()
            If report Is Nothing Then Return
            Using dlg As New PrintDialog()
                dlg.UseEXDialog = True
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Return
                report.PrintOptions.PrinterName = dlg.PrinterSettings.PrinterName
                report.PrintToPrinter(dlg.PrinterSettings.Copies, dlg.PrinterSettings.Collate, 0, 0)
            End Using
        End Sub

        ''' <summary>Shows the report's data again.</summary>
        Public Overrides Sub Refresh()
            ShowReport()
            MyBase.Refresh()
        End Sub

        Private Function CurrentReport() As ReportDocument
            If TypeOf _reportSource Is ReportDocument Then Return DirectCast(_reportSource, ReportDocument)
            If TypeOf _reportSource Is ICachedReport Then
                _reportSource = DirectCast(_reportSource, ICachedReport).CreateReport()
                Return DirectCast(_reportSource, ReportDocument)
            End If
            If TypeOf _reportSource Is String Then
                Dim report As New ReportDocument()
                report.Load(DirectCast(_reportSource, String))
                _reportSource = report
                Return report
            End If
            Return Nothing
        End Function

        Private Sub ShowReport()
            Dim report = CurrentReport()
            If report Is Nothing Then
                _caption.Text = ""
                _grid.DataSource = Nothing
                Return
            End If
            Dim header = report.Title
            For Each p As ParameterFieldDefinition In report.DataDefinition.ParameterFields
                header &= "   " & p.Name & ": " & Convert.ToString(p.CurrentValue)
            Next
            _caption.Text = header
            _grid.DataSource = report.Data
        End Sub
    End Class

End Namespace
