' Part of the plain stand-in for Excel automation, for this program: the window a visible
' Application shows, one tab a workbook, a grid of its first sheet's cells with their font and fill.
' It shows the sheet again whenever the code has changed it (checked when the program is idle) and
' can save the workbook as CSV.

Namespace Microsoft.Office.Interop.Excel

    Friend Class WorkbookWindow
        Inherits Form

        Private ReadOnly _app As Application
        Private ReadOnly _tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly _shown As New Dictionary(Of Workbook, Integer)

        Public Sub New(app As Application)
            _app = app
            Text = "Excel"
            Size = New Size(800, 500)
            Dim save As New Button With {.Text = "Save As CSV...", .Dock = DockStyle.Bottom}
            AddHandler save.Click, AddressOf SaveClick
            Controls.Add(_tabs)
            Controls.Add(save)
            AddHandler System.Windows.Forms.Application.Idle, AddressOf OnIdle
        End Sub

        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            RemoveHandler System.Windows.Forms.Application.Idle, AddressOf OnIdle
            MyBase.OnFormClosed(e)
        End Sub

        Private Sub OnIdle(sender As Object, e As EventArgs)
            Dim books = _app.Workbooks.Cast(Of Workbook)().ToList()
            Dim changed = books.Count <> _shown.Count OrElse books.Any(Function(b) Not _shown.ContainsKey(b) OrElse _shown(b) <> b.Worksheets(1).Version)
            If Not changed Then Return
            _tabs.TabPages.Clear()
            _shown.Clear()
            For Each book In books
                ' Only each workbook's first sheet is shown, though Excel's window has a tab for
                ' every sheet.
                Dim sheet = book.Worksheets(1)
                _shown(book) = sheet.Version
                Dim page As New TabPage(book.Name) With {.Tag = book}
                page.Controls.Add(SheetGrid(sheet))
                _tabs.TabPages.Add(page)
            Next
        End Sub

        Private Shared Function SheetGrid(sheet As Worksheet) As DataGridView
            ' The grid is read-only, so nothing typed here reaches the sheet as it would in Excel.
            Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
            Dim text = sheet.UsedText()
            For c = 1 To text.GetLength(1)
                Dim letter = ""
                Dim n = c
                While n > 0
                    letter = ChrW(65 + (n - 1) Mod 26) & letter
                    n = (n - 1) \ 26
                End While
                grid.Columns.Add(letter, letter)
                grid.Columns(c - 1).Width = CInt(CDbl(sheet.Columns(c).ColumnWidth) * 7 + 5)
            Next
            For r = 0 To text.GetLength(0) - 1
                grid.Rows.Add()
                For c = 0 To text.GetLength(1) - 1
                    Dim cell = sheet.GetCell(r + 1, c + 1, False)
                    If cell Is Nothing Then Continue For
                    Dim gc = grid.Rows(r).Cells(c)
                    gc.Value = text(r, c)
                    gc.Style.ForeColor = ColorTranslator.FromOle(cell.FontColor)
                    gc.Style.BackColor = ColorTranslator.FromOle(cell.InteriorColor)
                    gc.Style.Font = New System.Drawing.Font(grid.Font.FontFamily, CSng(cell.FontSize * 0.75), If(cell.Bold, FontStyle.Bold, FontStyle.Regular))
                Next
            Next
            Return grid
        End Function

        Private Sub SaveClick(sender As Object, e As EventArgs)
            If _tabs.SelectedTab Is Nothing Then Return
            Dim book = DirectCast(_tabs.SelectedTab.Tag, Workbook)
            Using dlg As New SaveFileDialog With {.Filter = "CSV file|*.csv", .FileName = book.Name}
                If dlg.ShowDialog(Me) = DialogResult.OK Then book.SaveAs(dlg.FileName)
            End Using
        End Sub
    End Class

End Namespace
