' Tests for the barcode-printing form, driving frmPrintBarcode through reflection: protected and
' private members are reached by name, with no user input. Each test first seeds ms_SKU, and
' sometimes ms_Product and config_CustomSetting, through DBType_SQLServer. It then loads the form,
' reads its controls and calls its handlers. The first two tests run the form on a separate STA
' thread and copy results into captured locals, asserting only after Join. The print test stays on
' its own thread and relies on Part015MasterDataTests.ClosingMessages around each print.
Imports System.Windows.Forms
Imports WMS_OP_Barcode

''' <summary>Part 005 (barcode printing): the SKU list a user picks labels from, and the pick list it fills.</summary>
<Collection("Database")>
Public Class Part005Tests

    ''' <summary>
    ''' Uses GetProperty because VB exposes WithEvents control fields as properties. A wrong name
    ''' gives Nothing and then a NullReferenceException on GetValue.
    ''' </summary>
    Private Shared Function Member(Of T)(frm As Object, name As String) As T
        Return CType(frm.GetType().GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(frm), T)
    End Function

    ''' <summary>
    ''' Searches only non-public instance methods, so a Public handler would not be found.
    ''' Exceptions thrown inside arrive wrapped in TargetInvocationException.
    ''' </summary>
    Private Shared Sub Invoke(frm As Object, name As String, ParamArray args As Object())
        frm.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, args)
    End Sub

    <Fact>
    Public Sub PrintBarcode_ListsTheSkus_AndAClickPicksThenUnpicksOne()
        Dim db As New DBType_SQLServer
        ' The NOT EXISTS guard lets reruns against the same database skip the insert instead of
        ' failing on the duplicate key.
        db.SetSQLString = "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Barcode1, status_id) SELECT 'P005SKU000001', 'P005-SKU', N'Label SKU', '8850000000051', 0 " &
                          "WHERE NOT EXISTS (SELECT 1 FROM ms_SKU WHERE Sku_Index = 'P005SKU000001')"
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        db.EXEC_Command()

        ' The starting values -1 and "" make the assertions fail if the thread exits before
        ' assigning them.
        Dim listed As Integer = -1, total As String = "", picked As New List(Of String), afterUnpick As Integer = -1
        Dim failure As Exception = Nothing
        ' The form shows its errors in a message box: run it where a stop can't hold the tests.
        Dim opening As New Threading.Thread(
            Sub()
                Try
                    Using frm As New frmPrintBarcode
                        Invoke(frm, "OnLoad", EventArgs.Empty)
                        Dim grid = Member(Of DataGridView)(frm, "grdSKU")
                        listed = grid.Rows.Count
                        total = Member(Of TextBox)(frm, "txtRowCount").Text
                        ' Column 0, row 0, with a single left click; the same args object is
                        ' reused for the second click.
                        Dim click As New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                        Invoke(frm, "grdSKU_CellMouseClick", grid, click)
                        Dim pickList = Member(Of DataGridView)(frm, "grdListOfSelectedSKU")
                        ' Reads the first pick-list row. The later assertion needs these three
                        ' values to equal the grid row's SKU_ID, its Barcode1 and "1".
                        For Each cell In {"col_SKU_Index", "col_Selected_Barcode", "col_count"}
                            picked.Add(pickList.Rows(0).Cells(cell).Value.ToString)
                        Next
                        picked.Add(grid.Rows(0).Cells("ColumnSKU_ID").Value.ToString)
                        picked.Add(grid.Rows(0).Cells("ColumnBarcode1").Value.ToString)
                        ' A second click on the same cell must empty the pick list, which
                        ' afterUnpick checks.
                        Invoke(frm, "grdSKU_CellMouseClick", grid, click)
                        afterUnpick = pickList.Rows.Count
                    End Using
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        ' WinForms controls need a single-threaded apartment. IsBackground keeps a thread stuck on
        ' a dialog from holding the test process open.
        opening.SetApartmentState(Threading.ApartmentState.STA)
        opening.Start()
        ' Join returns False after 60 seconds if the thread is still running, for example when a
        ' modal box is waiting.
        Assert.True(opening.Join(60000), "frmPrintBarcode stopped (an error message?)")
        Assert.Null(failure)

        ' The first page (50 rows) of all the live SKUs counted.
        Assert.True(CInt(total) >= 1)
        ' With 120 SKUs the grid shows 50 rows; with 3 it shows 3.
        Assert.Equal(Math.Min(CInt(total), 50), listed)
        ' The picked SKU goes to the print list with its barcode and one label; a second click takes it off.
        Assert.Equal({picked(3), picked(4), "1"}, picked.Take(3).ToArray())
        Assert.Equal(0, afterUnpick)
    End Sub

    <Fact>
    Public Sub PrintBarcode_LastPage_HoldsTheRemainder_AndOnlyLeadsBack()
        ' More SKUs than one page (50 rows) holds.
        For i = 1 To 60
            Dim db As New DBType_SQLServer
            ' i.ToString("0000000") pads the key, so i = 7 gives P005PG0000007 and the keys stay
            ' unique within a run.
            db.SetSQLString = "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, status_id) VALUES ('P005PG" & i.ToString("0000000") & "', 'P005-PG" & i & "', N'Paged', 0)"
            db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
            db.EXEC_Command()
        Next

        ' forward starts True and back False, so the assertions below fail unless the thread
        ' overwrites them.
        Dim total = 0, pages = 0, listed = -1, forward = True, back = False, failure As Exception = Nothing
        Dim paging As New Threading.Thread(
            Sub()
                Try
                    Using frm As New frmPrintBarcode
                        Invoke(frm, "OnLoad", EventArgs.Empty)
                        Invoke(frm, "btnPageLast_Click", frm, EventArgs.Empty)
                        total = CInt(Member(Of TextBox)(frm, "txtRowCount").Text)
                        pages = CInt(Member(Of TextBox)(frm, "txtTotalPage").Text)
                        listed = Member(Of DataGridView)(frm, "grdSKU").Rows.Count
                        ' Either forward button enabled counts as forward being possible. The last
                        ' page must leave both off.
                        forward = Member(Of Button)(frm, "btnPageNext").Enabled Or Member(Of Button)(frm, "btnPageLast").Enabled
                        back = Member(Of Button)(frm, "btnPagePrev").Enabled And Member(Of Button)(frm, "btnPageFirst").Enabled
                    End Using
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub) With {.IsBackground = True}
        paging.SetApartmentState(Threading.ApartmentState.STA)
        paging.Start()
        Assert.True(paging.Join(60000), "frmPrintBarcode stopped (an error message?)")
        Assert.Null(failure)

        ' VB's / yields a Double, so Ceiling rounds partial pages up. For 137 SKUs that gives 3
        ' pages, and the last page lists 137 - 2 * 50 = 37 rows.
        Assert.Equal(CInt(Math.Ceiling(total / 50)), pages)
        Assert.Equal(total - (pages - 1) * 50, listed)
        Assert.False(forward)
        Assert.True(back)
    End Sub

    ''' <summary>
    ''' Printing two picked SKUs (the default printer set by the setting, through kernel32 WriteProfileString) gives
    ''' BarTender one label each, with the product's name and the barcode, on the default printer; a missing label
    ''' template is told in a message and prints nothing.
    ''' </summary>
    <Fact>
    Public Sub PrintBarcode_PrintsALabelPerPickedSku_OnTheDefaultPrinter()
        Dim db As New DBType_SQLServer
        db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery
        ' Two products and SKUs share the search key P005PR, so one search lists both.
        ' USE_DEFAULT_PRINTER is switched on, and the template path gets a leading slash.
        db.SetSQLString = "INSERT INTO ms_Product (Product_Index, Product_Id, Product_Name_th, status_id) VALUES ('P005PR1', 'P005-PR1', N'Fish sauce', 0), ('P005PR2', 'P005-PR2', N'Oyster sauce', 0); " &
                          "INSERT INTO ms_SKU (Sku_Index, Sku_Id, Str1, Barcode1, Product_Index, status_id) VALUES ('P005PR1', 'P005-PR1', 'P005PR label', '8850000000101', 'P005PR1', 0), " &
                          "('P005PR2', 'P005-PR2', 'P005PR label', '8850000000102', 'P005PR2', 0); INSERT INTO config_CustomSetting (Config_Key, Config_Value) VALUES ('USE_DEFAULT_PRINTER', '1'); " &
                          "UPDATE config_CustomSetting SET Config_Value = '/SKU_Barcode.btw' WHERE Config_Key = 'DEFAULT_BARCODE_SKU_TEMPLATE'" ' the test host's base folder has no closing /
        db.EXEC_Command()
        ' Deleting the log beforehand means only this run's print lines are compared.
        Dim log = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BarTender.log")
        If IO.File.Exists(log) Then IO.File.Delete(log)
        ' On the test's own thread, as the other parts' screens: a timer closes what message box a print shows.
        Try
            Using frm As New frmPrintBarcode
                Dim printed = Part015MasterDataTests.ClosingMessages(frm, Sub()
                    Invoke(frm, "OnLoad", EventArgs.Empty)
                    ' Index 1 of cboSearch is the search mode the key P005PR must match for both
                    ' seeded SKUs to list.
                    Member(Of ComboBox)(frm, "cboSearch").SelectedIndex = 1
                    Member(Of TextBox)(frm, "txtSearchKey").Text = "P005PR"
                    Invoke(frm, "btnSearch_Click", frm, EventArgs.Empty)
                    Dim grid = Member(Of DataGridView)(frm, "grdSKU")
                    ' Clicking rows 0 and 1 picks both searched SKUs before printing.
                    For row = 0 To 1
                        Invoke(frm, "grdSKU_CellMouseClick", grid, New DataGridViewCellMouseEventArgs(0, row, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                    Next
                    Invoke(frm, "btnPrint_Click", frm, EventArgs.Empty)
                End Sub)
                ' A successful print must leave no message behind.
                Assert.Empty(printed)
                db.SetSQLString = "UPDATE config_CustomSetting SET Config_Value = '/P005-missing.btw' WHERE Config_Key = 'DEFAULT_BARCODE_SKU_TEMPLATE'"
                db.EXEC_Command()
                ' With a template name that has no file, the print must raise exactly one message.
                Assert.Single(Part015MasterDataTests.ClosingMessages(frm, Sub() Invoke(frm, "btnPrint_Click", frm, EventArgs.Empty)))
            End Using
        Finally
            ' Runs even when an assertion fails, removing the printer switch and restoring the
            ' template name so later tests see the usual settings.
            db.SetSQLString = "DELETE FROM config_CustomSetting WHERE Config_Key = 'USE_DEFAULT_PRINTER'; UPDATE config_CustomSetting SET Config_Value = 'SKU_Barcode.btw' WHERE Config_Key = 'DEFAULT_BARCODE_SKU_TEMPLATE'"
            db.EXEC_Command()
        End Try
        ' A new PrinterSettings starts on the system default printer, and the expected lines are
        ' built from that name.
        Dim printer = New Drawing.Printing.PrinterSettings().PrinterName
        ' The label lines are expected in pick order, one per SKU, each naming the template and
        ' carrying the product's Thai-name field and Barcode1.
        Assert.Equal({printer & vbTab & "SKU_Barcode.btw" & vbTab & "lblSKU_Name=Fish sauce" & vbTab & "lblBarcode=8850000000101",
                      printer & vbTab & "SKU_Barcode.btw" & vbTab & "lblSKU_Name=Oyster sauce" & vbTab & "lblBarcode=8850000000102"},
                     IO.File.ReadAllLines(log).Select(Function(l) l.Substring(l.IndexOf(vbTab) + 1)).ToArray)
    End Sub

End Class
